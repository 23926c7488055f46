' Stand-in for the sign-in service of the larger program that this page belongs to: it signs in
' the user, hospital and IP counter that web.config's appSettings name (UserCode, HoCode,
' IpCounter), with no password, and returns to the page given in ReturnUrl.
Imports System.Configuration
Imports System.Web
Imports System.Web.SessionState

Public Class LoginHandler
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        context.Session("UserCode") = ConfigurationManager.AppSettings("UserCode")
        context.Session("HoCode") = ConfigurationManager.AppSettings("HoCode")
        context.Session("IpCounter") = ConfigurationManager.AppSettings("IpCounter")
        Dim returnUrl As String = context.Request.QueryString("ReturnUrl")
        If String.IsNullOrEmpty(returnUrl) Then
            returnUrl = "~/IP/OPBillsTransfer.aspx"
        End If
        context.Response.Redirect(returnUrl, False)
    End Sub

End Class
