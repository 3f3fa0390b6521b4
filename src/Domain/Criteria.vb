Namespace Cylaza.Mediware.CAS.Domain
    Public Class Criteria
        ' Each item: field, operator, value, and the word that joins it to the item before.
        Friend ReadOnly Items As New List(Of Object())

        Public Sub Clear()
            Items.Clear()
        End Sub

        Public Sub Add(ByVal field As String, ByVal [operator] As String, ByVal value As Object, ByVal conjunction As String)
            Items.Add(New Object() {field, [operator], value, If(conjunction = "", "AND", conjunction)})
        End Sub
    End Class
End Namespace
