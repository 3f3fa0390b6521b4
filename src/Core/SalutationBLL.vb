Imports Cylaza.Mediware.CAS.Domain

Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' With no items it returns every salutation.
    ''' </summary>
    Public Class SalutationBLL
        Public Function RetrieveAsDt(ByVal criteria As Criteria) As DataTable
            Dim sql As String = "SELECT * FROM salutation"
            Dim values As New List(Of Object)
            For Each item As Object() In criteria.Items
                ' The first item opens WHERE and its conjunction is ignored; later ones join with
                ' theirs. For example, (SaCode, =, X, AND) and (SaName, =, Y, OR) give WHERE
                ' SaCode = @p0 OR SaName = @p1.
                sql &= If(values.Count = 0, " WHERE ", " " & item(3) & " ") & item(0) & " " & item(1) & " @p" & values.Count
                values.Add(item(2))
            Next
            Return Fill(sql & " ORDER BY sacode", values.ToArray())
        End Function
    End Class
End Namespace
