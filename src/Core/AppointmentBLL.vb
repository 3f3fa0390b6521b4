Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' This declaration adds no members, so it runs no queries and holds no state.
    ''' </summary>
    Public Class AppointmentBLL
    End Class
End Namespace
