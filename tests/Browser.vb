Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions

' Opens the running site's pages and posts their form as a browser does: the form's inputs
' (view state and event validation among them) carried over, cookies kept.
Public Class Browser
    ''' <summary>
    ''' When SITE_URL is set it replaces the local address; it must end with a slash because page
    ''' paths are appended directly.
    ''' </summary>
    Private Shared ReadOnly Site As String = If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:8080/")
    Private ReadOnly _cookies As New CookieContainer
    ''' <summary>
    ''' This is the address of the last response after any redirects. Post sends the form there, so
    ''' a page must be opened first.
    ''' </summary>
    Private _url As String
    Public Html As String = ""
    ''' <summary>
    ''' This is the Location header of the last response; it is useful with follow set to False,
    ''' when the redirect itself is returned.
    ''' </summary>
    Public Location As String

    Public Sub Open(ByVal path As String, Optional ByVal follow As Boolean = True)
        Send(CType(WebRequest.Create(Site & path), HttpWebRequest), follow)
    End Sub

    ' Posts the form with the given name/value pairs over its own inputs (submit buttons only when given).
    Public Sub Post(ByVal ParamArray fields() As String)
        Dim values As Dictionary(Of String, String) = Inputs()
        ' An odd count of fields fails on the missing value, and a later pair overrides an earlier
        ' one with the same name.
        For i As Integer = 0 To fields.Length - 1 Step 2
            values(fields(i)) = fields(i + 1)
        Next
        Dim request As HttpWebRequest = CType(WebRequest.Create(_url), HttpWebRequest)
        request.Method = "POST"
        request.ContentType = "application/x-www-form-urlencoded"
        Using writer As New StreamWriter(request.GetRequestStream())
            writer.Write(String.Join("&", values.Select(Function(v) Uri.EscapeDataString(v.Key) & "=" & Uri.EscapeDataString(v.Value))))
        End Using
        Send(request, True)
    End Sub

    Public Function Inputs() As Dictionary(Of String, String)
        Dim values As New Dictionary(Of String, String)
        ' Only double-quoted name and value attributes are read; an input without a value posts as
        ' an empty string.
        For Each input As Match In Regex.Matches(Html, "<input\s[^>]*>")
            Dim name As Match = Regex.Match(input.Value, "\sname=""([^""]*)""")
            If name.Success AndAlso Not input.Value.Contains("type=""submit""") Then
                ' HtmlDecode undoes the attribute encoding, so view state posts back as the server
                ' wrote it.
                values(name.Groups(1).Value) = WebUtility.HtmlDecode(Regex.Match(input.Value, "\svalue=""([^""]*)""").Groups(1).Value)
            End If
        Next
        Return values
    End Function

    ' The texts of the rows of the result grid.
    Public Function Rows() As List(Of String)
        ' Rows of class grdItemStyle or grdAltItemStyle DocRow are matched, tags become spaces and
        ' whitespace collapses: <td>A</td><td>B</td> becomes A B.
        Return Regex.Matches(Html, "<tr class=""grd(Alt)?ItemStyle DocRow"">(.*?)</tr>", RegexOptions.Singleline).Cast(Of Match)().
            Select(Function(m) Regex.Replace(Regex.Replace(m.Groups(2).Value, "<[^>]*>", " "), "\s+", " ").Trim()).ToList()
    End Function

    Private Sub Send(ByVal request As HttpWebRequest, ByVal follow As Boolean)
        request.CookieContainer = _cookies
        request.AllowAutoRedirect = follow
        request.UserAgent = "Mozilla/5.0 (X11; Linux x86_64) AppleWebKit/537.36 (KHTML, like Gecko) Chrome/120.0 Safari/537.36"
        ' GetResponse throws a WebException on an error status, so a failing page fails the test
        ' here.
        Using response As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
            _url = response.ResponseUri.ToString()
            Location = response.Headers("Location")
            Html = New StreamReader(response.GetResponseStream()).ReadToEnd()
        End Using
    End Sub
End Class
