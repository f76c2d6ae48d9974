Imports System.IO
Imports System.Web.Configuration

Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' Page helpers shared by the EMR pages: the session check, the error log and client scripts.
    ''' </summary>
    Public Class GenFunction

        ''' <summary>
        ''' Sends a visitor who has not signed in (no Session("UserName")) to the sign-in page that
        ''' web.config names.
        ''' </summary>
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If context.Session("UserName") Is Nothing Then
                context.Response.Redirect(WebConfigurationManager.AppSettings("SignInUrl"), True)
            End If
        End Sub

        ''' <summary>
        ''' Appends the message and the exception to the log file that web.config names.
        ''' </summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal module1 As String, ByVal module2 As String)
            Dim logFile As String = HttpContext.Current.Server.MapPath(WebConfigurationManager.AppSettings("LogFile"))
            SyncLock GetType(GenFunction)
                File.AppendAllText(logFile, DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message & vbCrLf & ex.ToString() & vbCrLf)
            End SyncLock
        End Sub

        ''' <summary>
        ''' Registers the script on the page; with addScriptTag it runs once the document is ready.
        ''' </summary>
        Public Sub RunScript(ByVal page As Page, ByVal script As String, Optional ByVal addScriptTag As Boolean = False)
            If addScriptTag Then
                script = "$(document).ready(function() {   " + script + "});"
            End If
            ScriptManager.RegisterClientScriptBlock(page, page.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & CStr(Rnd(1500)), script, True)
        End Sub

    End Class
End Namespace
