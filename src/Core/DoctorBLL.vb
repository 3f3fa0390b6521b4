Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' This declaration adds no members, so it holds no state.
    ''' </summary>
    Public Class DoctorBLL
    End Class
End Namespace
