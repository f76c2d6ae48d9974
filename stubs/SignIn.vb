Imports System.Web.SessionState

''' <summary>
''' Stand-in for the hospital's sign-in service, which is not part of this program: a plain page
''' that takes the signed-in user's name and codes, keeps them in the session as the real sign-in
''' does (UserName, UserCode, DoCode, HoCode) and goes on to the settings page.
''' </summary>
Public Class SignIn
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        If context.Request.HttpMethod = "POST" Then
            For Each key As String In New String() {"UserName", "UserCode", "DoCode", "HoCode"}
                context.Session(key) = context.Request.Form(key)
            Next
            context.Response.Redirect("~/EMR/Settings.aspx", False)
            Return
        End If
        context.Response.ContentType = "text/html"
        context.Response.Write("<html><body><h3>Sign in</h3><form method=""post"">" &
            "User name <input name=""UserName"" value=""DSOFT""/> User code <input name=""UserCode"" value=""U001""/> " &
            "Doctor code <input name=""DoCode"" value=""D001""/> Hospital code <input name=""HoCode"" value=""H001""/> " &
            "<input type=""submit"" value=""Sign in""/></form></body></html>")
    End Sub

End Class
