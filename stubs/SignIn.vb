' Stand-in for the hospital system's sign-in, which is not part of this page and is not rebuilt.
' SignIn.aspx?UserCode=...&Date=dd/MM/yyyy stores the user code in Session("UserCode") and sends
' the browser on to the radiology appointment search, passing its Date through.
Imports System.Web
Imports System.Web.SessionState

Public Class SignIn
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        context.Session("UserCode") = context.Request("UserCode")
        context.Response.Redirect("Radiology/SearchRadioAppointment.aspx?Date=" & HttpUtility.UrlEncode(context.Request("Date")))
    End Sub
End Class
