' Rows that the tests make in the database through the page's own query helper, each run under its own codes.
Public Module TestData
    Private ReadOnly Run As String = Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper()
    Private _count As Integer

    ' The procedure, machine and doctor that every booking of the tests names, made once a run.
    Sub New()
        Fill("INSERT INTO procedure_master VALUES ('TXR', 'Test X-Ray') ON CONFLICT DO NOTHING")
        Fill("INSERT INTO machine VALUES ('TM1', 'Test Room') ON CONFLICT DO NOTHING")
        Fill("INSERT INTO doctor VALUES ('TD1', 'DR. TEST') ON CONFLICT DO NOTHING")
    End Sub

    ' A new patient, with a salutation of its own (code, "Mr" name, "Mr." alias); returns its PT_NO.
    Public Function NewPatient(ByVal name As String, ByVal dob As Date, Optional ByVal address2 As String = Nothing) As String
        Dim code As String = Run & Threading.Interlocked.Increment(_count)
        Fill("INSERT INTO salutation VALUES (@p0, 'Mr', 'Mr.')", code)
        Fill("INSERT INTO patient VALUES ('T' || @p0, @p0, @p1, 'M', @p2, @p3, @p4, '7 Lake Road', @p5)",
             code, name & " " & code, dob, "98" & code, code.ToLower() & "@example.org", If(address2, CObj(DBNull.Value)))
        Return "T" & code
    End Function

    ' A new radiology appointment of the patient; returns its BK_SLNO.
    Public Function NewBooking(ByVal patientNo As String, ByVal bookDate As Date, ByVal remarks As String) As Integer
        Return CInt(Fill("INSERT INTO radio_booking (bk_ptno, book_date, bk_pdcode, bk_mccode, bk_doccode, status, remarks)" &
                         " VALUES (@p0, @p1, 'TXR', 'TM1', 'TD1', 'Booked', @p2) RETURNING bk_slno", patientNo, bookDate, remarks).Rows(0)(0))
    End Function
End Module
