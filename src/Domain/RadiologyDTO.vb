Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' CssdBll.GetAppoinmentDTO fills this. The strings start empty, so an appointment that is not
    ''' found still gives non-null text, while BookDate keeps the default Date.
    ''' </summary>
    Public Class RadiologyDTO
        Public Property SalutationCode As String = ""
        Public Property PatientNo As String = ""
        Public Property PatientName As String = ""
        Public Property Mobile As String = ""
        Public Property Email As String = ""
        Public Property Address1 As String = ""
        Public Property Address2 As String = ""
        Public Property BookDate As Date
    End Class
End Namespace
