' The rules the page's jobs rest on, against the database with rows the tests make.
Public Class CoreTests
    ''' <summary>
    ''' xUnit makes a new instance for each fact, so this CssdBll is not shared between tests.
    ''' </summary>
    Private ReadOnly _bll As New CssdBll

    <Fact>
    Public Sub SearchByDateOfBirth_AsThePageWritesIt()
        Dim patientNo As String = NewPatient("DOB", New Date(1980, 5, 17))
        NewBooking(patientNo, New Date(2030, 6, 1, 10, 30, 0), "Scan")
        ' The criterion is written as the page writes it, each part starting with AND. Unquoted
        ' names such as PT_NO fold to lower case in PostgreSQL and so match the columns.
        Dim criterion As String = " AND PT_NO='" & patientNo & "'  AND trunc(PTC_DOB)=to_date('17/05/1980','dd/MM/yyyy') "

        Dim found As DataTable = _bll.RetrieveAppoinmentAsDt(criterion)
        Assert.Equal(1, found.Rows.Count)
        ' Mr. is the alias NewPatient gives its own salutation; Test X-Ray is the procedure
        ' TestData makes for every booking.
        Assert.Equal("Mr.", found.Rows(0)("SAC_ALIAS"))
        Assert.Equal("Test X-Ray", found.Rows(0)("PDC_DESC"))
        ' Moving the birth date by one day must drop the row, which shows that the date part
        ' filters.
        Assert.Equal(0, _bll.RetrieveAppoinmentAsDt(criterion.Replace("17/05", "18/05")).Rows.Count)
    End Sub

    <Fact>
    Public Sub History_FutureAndPastHalves_AtMostMaxRows()
        Dim patientNo As String = NewPatient("HISTORY", New Date(1970, 1, 1))
        NewBooking(patientNo, New Date(2030, 5, 31, 23, 0, 0), "Before")
        NewBooking(patientNo, New Date(2030, 6, 2, 9, 0, 0), "Later")
        NewBooking(patientNo, New Date(2030, 6, 1, 8, 0, 0), "Same day")
        ' The screen time is noon. The 08:00 booking on the screen day is still future because the
        ' query compares with the start of the day, and 23:00 the day before is past.
        Dim screenDate As New Date(2030, 6, 1, 12, 0, 0)

        Dim future As DataTable = _bll.GetRadioAppointmentHistory(patientNo, screenDate, 500, True)
        Assert.Equal({"Same day", "Later"}, future.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("remarks"))))
        Assert.Equal("Test Room", future.Rows(0)("MechName"))
        Assert.Equal("DR. TEST", future.Rows(0)("DOC_NAME"))
        Dim past As DataTable = _bll.GetRadioAppointmentHistory(patientNo, screenDate, 500, False)
        Assert.Equal("Before", past.Rows.Cast(Of DataRow)().Single()("remarks"))
        ' maxRows caps the rows: there are two future bookings and one is returned.
        Assert.Equal(1, _bll.GetRadioAppointmentHistory(patientNo, screenDate, 1, True).Rows.Count)
    End Sub

    <Fact>
    Public Sub Appointment_ReadBackAsDto()
        Dim patientNo As String = NewPatient("DTO", New Date(1990, 2, 3))
        Dim bookingNo As Integer = NewBooking(patientNo, New Date(2030, 7, 8, 9, 15, 0), "")

        Dim dto As RadiologyDTO = _bll.GetAppoinmentDTO(CStr(bookingNo))
        Assert.Equal(patientNo, dto.PatientNo)
        ' NewPatient returns T followed by the salutation code, so dropping the first character
        ' gives the code.
        Assert.Equal(patientNo.Substring(1), dto.SalutationCode)
        Assert.StartsWith("DTO ", dto.PatientName)
        Assert.Equal("7 Lake Road", dto.Address1)
        ' Address2 was stored as NULL and reads back as an empty string.
        Assert.Equal("", dto.Address2)
        Assert.Equal(New Date(2030, 7, 8, 9, 15, 0), dto.BookDate)
    End Sub

    <Fact>
    Public Sub Salutation_FoundByItsCode()
        Dim code As String = NewPatient("SALUTATION", New Date(1990, 1, 1)).Substring(1)
        Dim criteria As New Criteria
        criteria.Add("SaCode", "=", code, "")

        Dim found As DataTable = New SalutationBLL().RetrieveAsDt(criteria)
        ' The salutation made for this patient is the only row with its run-unique code.
        Assert.Equal("Mr", found.Rows.Cast(Of DataRow)().Single()("SaName"))
    End Sub

    <Fact>
    Public Sub ConvertToDate_BadDate_LeavesTheDate()
        Dim value As New Date(2030, 1, 2)
        Dim genFun As New GenFunction

        ' An impossible day and a wrong layout both fail, and the date keeps its earlier value.
        Assert.False(genFun.ConvertToDate("31/02/2030", value, "dd/MM/yyyy"))
        Assert.False(genFun.ConvertToDate("2030-03-04", value, "dd/MM/yyyy"))
        Assert.Equal(New Date(2030, 1, 2), value)
        Assert.True(genFun.ConvertToDate("04/03/2030", value, "dd/MM/yyyy"))
        Assert.Equal(New Date(2030, 3, 4), value)
    End Sub

    <Fact>
    Public Sub PatientNumberConvert_TrimsAndUpperCases()
        Assert.Equal("AB123", New PatientBLL().PatientNumberConvert(" ab123 "))
    End Sub
End Class
