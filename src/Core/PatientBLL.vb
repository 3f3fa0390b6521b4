Namespace Cylaza.Mediware.CAS.Core
    Public Class PatientBLL
        ' The typed patient number in the form that PT_NO holds.
        Public Function PatientNumberConvert(ByVal patientNo As String) As String
            Return patientNo.Trim().ToUpper()
        End Function
    End Class
End Namespace
