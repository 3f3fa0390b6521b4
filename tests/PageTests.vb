' One test a job of the page, through the running site as a browser posts its form.
Public Class PageTests
    ''' <summary>
    ''' This is passed through sign-in as the page's Date parameter; the pick test's bookings fall
    ''' on either side of it.
    ''' </summary>
    Private Const ScreenDate As String = "01/06/2030"

    Private Shared Function SignedIn() As Browser
        Dim browser As New Browser
        ' The sign-in handler stores the user code in the session and redirects; Browser follows
        ' with the session cookie, so Html is the search page.
        browser.Open("SignIn.aspx?UserCode=TESTER&Date=" & ScreenDate)
        Return browser
    End Function

    <Fact>
    Public Sub OpenScreen_SignedIn_KeepsTheDateAndFocusesPatientId()
        Dim browser As Browser = SignedIn()
        ' The screen date comes back in a hidden heading.
        Assert.Contains("<h1 id=""lblAppDate"" style=""display: none"">" & ScreenDate & "</h1>", browser.Html)
        Assert.Contains("WebForm_AutoFocus('txtSearchPatientID')", browser.Html)
        Assert.Contains("dateload();", browser.Html)
    End Sub

    <Fact>
    Public Sub OpenScreen_NotSignedIn_RedirectsToTheErrorForm()
        Dim browser As New Browser
        ' Without sign-in there is no session; follow is False so that the redirect's Location can
        ' be read.
        browser.Open("Radiology/SearchRadioAppointment.aspx?Date=" & ScreenDate, follow:=False)
        Assert.Equal("/Radiology/ErrorForm.aspx?Message=Session Expired.", browser.Location)
    End Sub

    <Fact>
    Public Sub Search_ListsTheMatchingAppointments()
        ' A birth date exactly thirty years back shows as 30Y, and Nothing leaves Address2 NULL.
        Dim patientNo As String = NewPatient("SEARCH", Date.Today.AddYears(-30), Nothing)
        NewBooking(patientNo, New Date(2030, 6, 5, 10, 0, 0), "Fasting")
        Dim browser As Browser = SignedIn()

        ' The lower-case number and gender check that the page upper-cases what was typed;
        ' __EVENTTARGET names the search button.
        browser.Post("__EVENTTARGET", "btnSearch", "txtSearchPatientID", patientNo.ToLower(), "txtSearchGender", "m")
        Assert.Equal(patientNo, browser.Inputs()("txtSearchPatientID"))
        ' The cells are joined by single spaces: number, alias glued to name, salutation code, age
        ' and gender, mobile 98 plus code, email, procedure, date and remarks.
        Assert.Equal(patientNo & " Mr.SEARCH " & patientNo.Substring(1) & " 30Y / M 98" & patientNo.Substring(1) & " " &
                     patientNo.Substring(1).ToLower() & "@example.org Test X-Ray 05/06/2030 Fasting", browser.Rows().Single())
    End Sub

    <Fact>
    Public Sub Search_WarnsOfNoCriterionBadDateAndNothingFound()
        Dim browser As Browser = SignedIn()
        ' Only the page's own inputs are posted, so no criterion is given.
        browser.Post("__EVENTTARGET", "btnSearch")
        Assert.Contains("ShowError('Warning','Give atleast one criteria')", browser.Html)

        ' A day that does not exist triggers the date warning.
        browser.Post("__EVENTTARGET", "btnSearch", "txtSearchDOB", "31/02/1990")
        Assert.Contains("ShowError('Warning','Invalid Date Format')", browser.Html)

        ' A fresh GUID in the name keeps any row from matching.
        browser.Post("__EVENTTARGET", "btnSearch", "txtSearchDOB", "17/05/1980", "txtSearchFullName", "NOBODY" & Guid.NewGuid().ToString("N"))
        Assert.Contains("ShowError('Warning','No patient found in given criteria')", browser.Html)
        Assert.Empty(browser.Rows())
    End Sub

    <Fact>
    Public Sub Paging_ShowsTheSecondPage()
        Dim patientNo As String = NewPatient("PAGING", New Date(1975, 3, 4), Nothing)
        For day As Integer = 1 To 3
            NewBooking(patientNo, New Date(2030, 6, day, 9, 0, 0), "Visit " & day)
        Next
        Dim browser As Browser = SignedIn()

        ' hidHeight 2 makes the grid show two rows a page, so the third booking goes to page two.
        browser.Post("__EVENTTARGET", "btnSearch", "txtSearchPatientID", patientNo, "hidHeight", "2")
        Assert.Equal(2, browser.Rows().Count)
        ' Page$2 is the GridView paging argument that its pager links post back.
        browser.Post("__EVENTTARGET", "grdPatients", "__EVENTARGUMENT", "Page$2")
        Assert.EndsWith("Visit 3", browser.Rows().Single())
    End Sub

    <Fact>
    Public Sub Pick_ShowsThePatientAndTheFutureAppointments()
        Dim pastOnly As String = NewPatient("PAST", New Date(1960, 1, 1), Nothing)
        Dim pastBooking As Integer = NewBooking(pastOnly, New Date(2030, 5, 1, 9, 0, 0), "Long ago")
        Dim patientNo As String = NewPatient("PICK", New Date(1985, 1, 1), "Hill Side")
        Dim booking As Integer = NewBooking(patientNo, New Date(2030, 5, 20, 9, 0, 0), "Earlier")
        NewBooking(patientNo, New Date(2030, 6, 10, 9, 0, 0), "Upcoming")
        Dim browser As Browser = SignedIn()

        browser.Post("__EVENTTARGET", "btnSearch", "txtSearchPatientID", pastOnly)
        ' hdnPatientId carries a BK_SLNO; btnRowClick is named with an empty value because Inputs
        ' leaves submit buttons out.
        browser.Post("hdnPatientId", CStr(pastBooking), "btnRowClick", "")
        ' The only booking lies before the screen date, so no future ones are listed.
        Assert.Contains("No Future Appointments Found Here", browser.Html)

        browser.Post("__EVENTTARGET", "btnSearch", "txtSearchPatientID", patientNo)
        browser.Post("hdnPatientId", CStr(booking), "btnRowClick", "")
        Assert.Contains("""SmallValues"">" & patientNo & "</h2>", browser.Html)
        Assert.Contains("""SmallValues"">Mr.PICK " & patientNo.Substring(1) & "</h2>", browser.Html)
        ' Address1 and Address2 are joined with a comma.
        Assert.Contains("""SmallValues"">7 Lake Road, Hill Side</h2>", browser.Html)
        ' Upcoming falls after the screen date. Earlier, the picked booking, falls before it and
        ' does not appear.
        Assert.Contains("<td align=""left"">Upcoming</td>", browser.Html)
        Assert.DoesNotContain("Earlier", browser.Html)
        Assert.DoesNotContain("No Future Appointments Found Here", browser.Html)
    End Sub

    <Fact>
    Public Sub Clear_EmptiesTheSearch()
        Dim patientNo As String = NewPatient("CLEAR", New Date(1999, 9, 9), Nothing)
        NewBooking(patientNo, New Date(2030, 6, 3, 9, 0, 0), "")
        Dim browser As Browser = SignedIn()
        browser.Post("__EVENTTARGET", "btnSearch", "txtSearchPatientID", patientNo, "txtSearchFullName", "CLEAR")
        Assert.NotEmpty(browser.Rows())

        browser.Post("__EVENTTARGET", "btnClear")
        Assert.Equal("", browser.Inputs()("txtSearchPatientID"))
        Assert.Equal("", browser.Inputs()("txtSearchFullName"))
        ' The grid's container is gone from the page, not just emptied.
        Assert.DoesNotContain("SearchListDiv", browser.Html)
    End Sub
End Class
