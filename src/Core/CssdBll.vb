Imports Cylaza.Mediware.CAS.Domain

Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' Read-only queries over radio_booking joined to patient; each call goes through
    ''' Database.Fill, which opens its own connection, so nothing is kept between calls.
    ''' </summary>
    Public Class CssdBll
        ' The radiology appointments with their patients; criteria is SQL of the page, each part starting with AND.
        Public Function RetrieveAppoinmentAsDt(ByVal criteria As String) As DataTable
            ' WHERE 1=1 lets an empty criteria string still give valid SQL, and it is why each
            ' part must begin with AND. Ages come from age(ptc_dob) split into year, month and day
            ' parts as text, each 0 when the birth date is null.
            Return Fill("SELECT b.bk_slno AS ""BK_SLNO"", p.pt_no AS ""PT_NO"", coalesce(s.saalias, '') AS ""SAC_ALIAS"", p.ptc_name AS ""PTC_NAME""," &
                " coalesce(date_part('year', age(p.ptc_dob)), 0)::int::text AS ""PTN_YEARAGE""," &
                " coalesce(date_part('month', age(p.ptc_dob)), 0)::int::text AS ""PTN_MONTHAGE""," &
                " coalesce(date_part('day', age(p.ptc_dob)), 0)::int::text AS ""PTN_DAYAGE""," &
                " coalesce(p.ptc_sex, '') AS ""Gender"", p.ptc_mobile AS ""PTC_MOBILE"", p.ptc_email AS ""PTC_EMAIL""," &
                " r.pdc_desc AS ""PDC_DESC"", b.book_date AS ""BOOK_DATE"", b.remarks AS ""REMARKS""" &
                " FROM radio_booking b JOIN patient p ON p.pt_no = b.bk_ptno" &
                " LEFT JOIN salutation s ON s.sacode = p.pt_sacode" &
                " LEFT JOIN procedure_master r ON r.pd_code = b.bk_pdcode" &
                " WHERE 1=1 " & criteria & " ORDER BY b.book_date, b.bk_slno")
        End Function

        ' The appointment with that BK_SLNO and its patient.
        Public Function GetAppoinmentDTO(ByVal bookingNo As String) As RadiologyDTO
            Dim dto As New RadiologyDTO
            ' CInt throws on a booking number that is not numeric, before any query runs.
            Dim table As DataTable = Fill("SELECT p.pt_sacode, p.pt_no, p.ptc_name, p.ptc_mobile, p.ptc_email, p.ptc_address1, p.ptc_address2, b.book_date" &
                " FROM radio_booking b JOIN patient p ON p.pt_no = b.bk_ptno WHERE b.bk_slno = @p0", CInt(bookingNo))
            ' With no matching row the DTO comes back with its empty-string defaults and BookDate
            ' at the default Date.
            If table.Rows.Count > 0 Then
                Dim row As DataRow = table.Rows(0)
                ' Convert.ToString turns a NULL column (DBNull) into an empty string, so missing
                ' patient fields read as "".
                dto.SalutationCode = Convert.ToString(row("pt_sacode"))
                dto.PatientNo = Convert.ToString(row("pt_no"))
                dto.PatientName = Convert.ToString(row("ptc_name"))
                dto.Mobile = Convert.ToString(row("ptc_mobile"))
                dto.Email = Convert.ToString(row("ptc_email"))
                dto.Address1 = Convert.ToString(row("ptc_address1"))
                dto.Address2 = Convert.ToString(row("ptc_address2"))
                dto.BookDate = CDate(row("book_date"))
            End If
            Return dto
        End Function

        ' The patient's radiology appointments from that date's day on (future) or before it, at most maxRows, by date.
        Public Function GetRadioAppointmentHistory(ByVal patientNo As String, ByVal fromDate As Date, ByVal maxRows As Integer, ByVal future As Boolean) As DataTable
            ' The comparison is with midnight of fromDate, so a booking at 08:00 on that day
            ' counts as future even when fromDate is noon. The past half also sorts ascending, so
            ' when LIMIT cuts it, the oldest rows are kept.
            Return Fill("SELECT b.book_date AS ""Ptd_datetime"", m.mc_name AS ""MechName"", b.status AS ""Status"", b.remarks AS ""remarks""," &
                " b.bk_slno AS ""val"", d.doc_name AS ""DOC_NAME""" &
                " FROM radio_booking b LEFT JOIN machine m ON m.mc_code = b.bk_mccode LEFT JOIN doctor d ON d.doc_code = b.bk_doccode" &
                " WHERE b.bk_ptno = @p0 AND b.book_date " & If(future, ">=", "<") & " @p1 ORDER BY b.book_date LIMIT @p2",
                patientNo, fromDate.Date, maxRows)
        End Function
    End Class
End Namespace
