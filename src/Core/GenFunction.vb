Imports System.Globalization
Imports System.IO
Imports System.Web
Imports System.Web.UI

Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>
    ''' The helpers that every page of the program shares: the session check, scripts for the
    ''' browser, date parsing, the error log and the client's address.
    ''' </summary>
    Public Class GenFunction

        ''' <summary>
        ''' Sends a request that has no signed-in user to the sign-in page, which returns to the page
        ''' it came from.
        ''' </summary>
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If context.Session("UserCode") Is Nothing Then
                context.Response.Redirect("~/Login.aspx?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl), True)
            End If
        End Sub

        ''' <summary>
        ''' Hands the script to the browser through the ScriptManager, so that it runs on full loads
        ''' and on partial postbacks alike: as a startup script, after the page body, or as a client
        ''' script block, before it. The script is its own key, so the same script runs once.
        ''' </summary>
        Public Sub RunScript(ByVal page As Page, ByVal script As String, ByVal startup As Boolean)
            If startup Then
                ScriptManager.RegisterStartupScript(page, page.GetType(), script, script, True)
            Else
                ScriptManager.RegisterClientScriptBlock(page, page.GetType(), script, script, True)
            End If
        End Sub

        ''' <summary>
        ''' Parses text in exactly the given format into value. Text that does not fit leaves value
        ''' as it was.
        ''' </summary>
        Public Sub ConvertToDate(ByVal text As String, ByRef value As Date, ByVal format As String)
            Dim parsed As Date
            If Date.TryParseExact(text, format, CultureInfo.InvariantCulture, DateTimeStyles.None, parsed) Then
                value = parsed
            End If
        End Sub

        ''' <summary>
        ''' Appends the message, the details given and the exception to App_Data/ErrorLog.txt.
        ''' </summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal details As String, ByVal userCode As String)
            Dim path As String = HttpContext.Current.Server.MapPath("~/App_Data/ErrorLog.txt")
            File.AppendAllText(path, Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message & " " & details & " " & userCode & Environment.NewLine & ex.ToString() & Environment.NewLine)
        End Sub

        Public Function GetClientIPAddress() As String
            Return HttpContext.Current.Request.UserHostAddress
        End Function

    End Class

End Namespace
