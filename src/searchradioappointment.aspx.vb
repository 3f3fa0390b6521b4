Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.Core

''' <summary>
''' Page code for searching patients by several criteria, listing the matches in a paged grid and,
''' when a row is chosen, showing that patient's details together with an appointment history grid.
''' </summary>
Public Class SearchRadioAppointment
    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Page-level helper used by btnSearch_ServerClick; btnRowClick_Click and SearchPatient each
    ''' declare a local _genFun that hides this field.
    ''' </summary>
    Dim _genFun As New GenFunction()

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Len of a missing session value is 0, so a request with no UserCode is sent to the error
        ' page before any other work.
        If Len(Session("UserCode")) <= 0 Then
            Response.Redirect("ErrorForm.aspx?Message=Session Expired.")
        End If
        ' The history panel is hidden on every request with view state off, so it shows only in
        ' the response where btnRowClick_Click turns it on; any other postback hides it again.
        AppHistoryDiv.Visible = False
        AppHistoryDiv.EnableViewState = False

        RunScript("dateload();")
        If Not IsPostBack Then
            Dim _docBll As New DoctorBLL
            Dim _apoBll As New AppointmentBLL
            Dim Schbll As New ScheduleBLL
            Dim Dt_Doc As New DataTable
            Dim Dt_App As New DataTable
            Dim _splBll As New SpecialityBLL
            Dim _critera As New Criteria
            Dim salb As New SalutationBLL
            Dim gen As New GenFunction
            Try
                ' The Date query value is kept in lblAppDate and is later parsed as dd/MM/yyyy to
                ' set the booking date that limits the history lookup.
                lblAppDate.InnerText = Request("Date")


                lblPtDetails.InnerText = ""
                lblPatientID.InnerText = ""
                lblName.InnerText = ""
                lblAddress.InnerText = ""
                lblMobile.InnerText = ""
                lblEmail.InnerText = ""

                AppSearch.Visible = True
                txtSearchPatientID.Focus()

            Catch ex As Exception
                gen.AddToLogFile("Method : " & System.Reflection.MethodInfo.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & Web.HttpContext.Current.Request.RawUrl, ex, "", "")
                Response.Redirect("ErrorForm.aspx?Message=Failed to Load Search Appointment Details.")
            Finally
                Dt_Doc.Dispose()
                Dt_App.Dispose()
            End Try
        End If

    End Sub
    Protected Sub btnSearch_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.ServerClick
        ShowMessage("")
        ' At least one search box must hold non-blank text before SearchPatient runs; otherwise a
        ' warning is shown and focus returns to the patient ID box.
        If txtSearchPatientID.Value.Trim.Length > 0 Or txtSearchMobile.Value.Trim.Length > 0 Or txtSearchFullName.Value.Trim.Length > 0 Or txtSearchGender.Value.Trim.Length > 0 Or txtSearchDOB.Value.Trim.Length > 0 Or txtSearchEmail.Value.Trim.Length > 0 Then
            SearchPatient()
        Else
            _genFun.RunScript(Me, "ShowError('Warning','Give atleast one criteria')", False)
            txtSearchPatientID.Focus()
        End If
    End Sub

    Protected Sub grdPatients_PageIndexChanging(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewPageEventArgs) Handles grdPatients.PageIndexChanging
        grdPatients.PageIndex = e.NewPageIndex
        ' hidHeight supplies a page size from the browser; Val gives 0 for non-numeric text, so
        ' only values above 1 replace the grid's page size, e.g. "12" gives 12 rows per page.
        If Val(hidHeight.Value) > 1 Then grdPatients.PageSize = Val(hidHeight.Value)
        ' The grid's data is not kept between requests, so the search is run again to bind the new
        ' page.
        SearchPatient()
    End Sub
    Protected Sub btnRowClick_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRowClick.Click
        Dim ptbll As New PatientBLL
        Dim _critera As New Criteria
        Dim pt As New DataTable
        Dim csbll As New CssdBll
        Dim _radioappointment As New RadiologyDTO
        Dim salb As New SalutationBLL
        Dim dt As New DataTable
        Dim dt2 As New DataTable
        Dim _genFun As New GenFunction
        Try
            ' The selected row's patient key from hdnPatientId loads the appointment record that
            ' fills the detail labels.
            _radioappointment = csbll.GetAppoinmentDTO(hdnPatientId.Value)
            AppContentDiv.Visible = True
            AppContentDiv.Style("Display") = "block"

            SearchListDiv.Visible = False
            SearchListDiv.Style("Display") = "none"
            _critera.Clear()

            _critera.Add("SaCode", "=", _radioappointment.SalutationCode, "")

            dt2 = salb.RetrieveAsDt(_critera)

            lblPatientID.InnerText = _radioappointment.PatientNo
            ' Takes the first salutation row, so an unknown code throws and ends in the error
            ' message below; doubled dots are collapsed, e.g. SaName "Dr." with name "NAME" gives
            ' "Dr..NAME", which becomes "Dr.NAME".
            lblName.InnerText = Replace((dt2.Rows(0)("SaName")) & "." & _radioappointment.PatientName, "..", ".")
            lblPtDetails.InnerText = "Patient Details"
            lblPtDetails.Visible = True
            lblMobile.InnerText = _radioappointment.Mobile
            lblEmail.InnerText = _radioappointment.Email
            txtPatientId.Value = _radioappointment.PatientNo
            ' Joins the two address lines with ", " and skips blank ones, e.g. "A" and "" gives
            ' "A", while "A" and "B" gives "A, B".
            Dim Address As String = ""
            If _radioappointment.Address1.Trim.Length > 0 Then Address = _radioappointment.Address1.Trim()
            If _radioappointment.Address2.Trim.Length > 0 Then
                If Address.Length > 0 Then
                    Address &= ", " & _radioappointment.Address2.Trim()
                Else
                    Address = _radioappointment.Address2.Trim()
                End If
            End If
            lblAddress.InnerText = Address
            ''past history
            If _radioappointment.PatientNo.Trim.Length > 0 Then

                ' Parses the page's appointment date into BookDate; the result is not checked
                ' here, unlike in SearchPatient.
                _genFun.ConvertToDate(lblAppDate.InnerText, _radioappointment.BookDate, "dd/MM/yyyy")

                dt = csbll.GetRadioAppointmentHistory(_radioappointment.PatientNo, _radioappointment.BookDate, 500, True)

                AppHistoryGrid.DataSource = dt
                AppHistoryGrid.DataBind()
                If dt.Rows.Count > 0 Then
                    AppHistoryDiv.Visible = True

                Else
                    ' With no rows, the panel's content is replaced by a text message, so the
                    ' panel is still shown, just without the grid.
                    AppHistoryDiv.InnerHtml = "<div class='AppStatus' style='text-align:center;margin-left: 10px;font-size:15px;'>Sorry!..., No Future Appointments Found Here</div>"
                    AppHistoryDiv.Visible = True
                End If
            Else
                AppHistoryDiv.Visible = False

            End If

        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodInfo.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            _genFun.RunScript(Me, "ShowError('Error','Failed to Load Patient Details')", False)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a filter string from each non-blank search box, fetches matching patients into
    ''' grdPatients and switches the page from the detail panel to the result list.
    ''' </summary>
    Private Sub SearchPatient()
        Dim ptbll As New PatientBLL
        Dim _critera As New Criteria
        Dim pt As New DataTable
        Dim _genFun As New GenFunction
        Dim csbll As New CssdBll
        Dim dt As Date
        Dim strSql As String = ""
        Try
            _critera.Clear()

            If txtSearchPatientID.Value.Trim.Length > 0 Then
                Dim convertBll As New PatientBLL
                ' The typed patient number is normalised, written back to the field and also
                ' pushed to the browser box, so the user sees the value actually searched.
                txtSearchPatientID.Value = convertBll.PatientNumberConvert(txtSearchPatientID.Value.Trim())
                RunScript("$('#txtSearchPatientID').val('" & System.Web.HttpUtility.JavaScriptStringEncode(txtSearchPatientID.Value) & "')")
                ' Every clause begins with AND; text values go through SqlText so embedded quotes
                ' are doubled.
                strSql = strSql & " AND PT_NO='" & SqlText(txtSearchPatientID.Value.Trim()) & "'  "
            End If

            If txtSearchMobile.Value.Trim.Length > 0 Then
                strSql = strSql & " AND PTC_MOBILE LIKE '%" & SqlText(txtSearchMobile.Value.Trim()) & "%'  "
            End If
            If txtSearchFullName.Value.Trim.Length > 0 Then
                ' Name and gender are upper-cased before comparing; name, mobile and email match
                ' anywhere in the stored text.
                strSql = strSql & " AND PTC_NAME LIKE '%" & SqlText(txtSearchFullName.Value.Trim().ToUpper) & "%'  "
            End If
            If txtSearchGender.Value.Trim.Length > 0 Then
                strSql = strSql & " AND PTC_SEX='" & SqlText(txtSearchGender.Value.Trim().ToUpper) & "'  "
            End If
            If txtSearchDOB.Value.Trim.Length > 0 Then
                If _genFun.ConvertToDate(txtSearchDOB.Value, dt, "dd/MM/yyyy") Then
                    ' The date is written back out as dd/MM/yyyy and compared with the time part
                    ' of PTC_DOB cut off, e.g. "31/12/1990" matches any time on that day.
                    strSql = strSql & "AND trunc(PTC_DOB)=to_date('" & _genFun.GetDateString(dt, "dd/MM/yyyy") & "','dd/MM/yyyy') "
                Else
                    ' A bad date only warns; the search still runs on the other criteria.
                    _genFun.RunScript(Me, "ShowError('Warning','Invalid Date Format')", False)
                End If
            End If
            If txtSearchEmail.Value.Trim.Length > 0 Then
                strSql = strSql & " AND PTC_EMAIL LIKE '%" & SqlText(txtSearchEmail.Value.Trim()) & "%'  "
            End If
            ' An empty filter is reachable when the only criterion was an unparsable date, or when
            ' paging runs with all boxes cleared.
            If strSql.Trim.Length = 0 Then
                AppContentDiv.Visible = False
                AppContentDiv.Style("Display") = "none"
                SearchListDiv.Visible = True
                SearchListDiv.Style("Display") = "block"
                _genFun.RunScript(Me, "ShowError('Warning','Give atleast one criteria')", False)
                txtSearchPatientID.Focus()
                Exit Sub
            End If
            pt = csbll.RetrieveAppoinmentAsDt(strSql)
            If Val(hidHeight.Value) > 1 Then grdPatients.PageSize = Val(hidHeight.Value)
            grdPatients.DataSource = pt
            grdPatients.DataBind()
            If pt.Rows.Count = 0 Then
                _genFun.RunScript(Me, "ShowError('Warning','No patient found in given criteria')", False)
            End If

            ' The result list is shown even when no rows matched, so the empty grid appears next
            ' to the warning.
            AppContentDiv.Visible = False
            AppContentDiv.Style("Display") = "none"
            SearchListDiv.Visible = True
            SearchListDiv.Style("Display") = "block"

        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodInfo.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            grdPatients.DataSource = Nothing
            grdPatients.DataBind()
            _genFun.RunScript(Me, "ShowError('Error','Failed to Search Patient Details')", False)
            pt.Dispose()
        End Try
    End Sub

    Private Function SqlText(ByVal value As String) As String
        ' Doubles single quotes for use inside a quoted SQL literal, e.g. a'b becomes a''b.
        Return Replace(value, "'", "''")
    End Function

    Private Sub RunScript(ByVal Script As String)
        ' The key joins the current second with the script text, so different scripts in one
        ' request each register, while the same script twice within one second registers once.
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), Date.Now.ToString("yyyyMMddHHmmss") & Script, Script, True)
    End Sub
    Private Sub ShowMessage(ByVal sMessage As String, Optional bAutoHide As Boolean = True)
        Dim Script As String
        If sMessage = "" Then
            Script = "$('#divMessage').html('').hide();"
        Else
            ' The message text is placed into divMessage as HTML; with bAutoHide it fades out
            ' after a 6000 ms delay.
            Script = "$('#divMessage').html('" & sMessage & "');$('#divMessage').show();"
            If bAutoHide Then Script &= "$('#divMessage').delay(6000).fadeOut('slow');"
        End If
        ' Rnd adds a random part to the key so that repeated calls within one second do not
        ' collide.
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), Date.Now.ToString("yyyyMMddHHmmss") & (Rnd(500)), Script, True)
    End Sub
    Private Sub ControlLock(ByVal Disabled As Boolean)

    End Sub
    ''' <summary>
    ''' Empties every search box, hides the result list and detail panel and unbinds the history
    ''' grid; AppContentDiv is hidden only through its display style, and its Visible flag is left
    ''' as it was.
    ''' </summary>
    Protected Sub btnClear_ServerClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnClear.ServerClick
        txtSearchDOB.Value = ""
        txtSearchEmail.Value = ""
        txtSearchFullName.Value = ""
        txtSearchGender.Value = ""
        txtSearchMobile.Value = ""
        txtSearchPatientID.Value = ""
        SearchListDiv.Visible = False
        SearchListDiv.Style("Display") = "none"
        AppContentDiv.Style("Display") = "none"
        txtSearchPatientID.Focus()
        AppHistoryGrid.DataSource = Nothing
        AppHistoryGrid.DataBind()
    End Sub
End Class
