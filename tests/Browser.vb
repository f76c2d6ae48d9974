Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' A user's browser against the started site (http://127.0.0.1:8080): keeps the session cookie,
''' reads the form of the page it was given and posts it back as a browser would, with the fields
''' a user changed.
''' </summary>
Public Class Browser
    Public Const Site As String = "http://127.0.0.1:8080"
    ''' <summary>
    ''' One container per instance, so the session cookie set at sign-in goes with every later
    ''' request from the same Browser.
    ''' </summary>
    Private ReadOnly _cookies As New CookieContainer()
    ''' <summary>
    ''' Html and Url hold the last page received: Post reads the form from Html and posts it back to
    ''' Url.
    ''' </summary>
    Public Html As String = ""
    Public Url As String = ""

    ''' <summary>Signs in through the sign-in stand-in and lands on the settings page.</summary>
    Public Shared Function SignedIn(ByVal userName As String, Optional ByVal query As String = "") As Browser
        Dim b As New Browser()
        ' The four values are posted straight to the sign-in page, and the redirect it answers
        ' with is followed by Send.
        b.Send(Site & "/Login.aspx", "UserName=" & userName & "&UserCode=U001&DoCode=D001&HoCode=H001")
        ' With a query the settings page is opened again with that query string, and without one
        ' the browser stays on the page the redirect led to.
        If query <> "" Then b.Open("/EMR/Settings.aspx?" & query)
        Return b
    End Function

    Public Function Open(ByVal path As String) As String
        Return Send(Site & path, Nothing)
    End Function

    ''' <summary>
    ''' Posts the page's form back. changes sets fields (Nothing removes one, as an unticked box);
    ''' target names the control whose server event runs (__doPostBack), or a submit or image button.
    ''' </summary>
    Public Function Post(ByVal target As String, ParamArray ByVal changes As String()) As String
        Dim fields As Dictionary(Of String, String) = FormFields()
        ' changes is read as name and value pairs, so it must hold an even count.
        For i As Integer = 0 To changes.Length - 1 Step 2
            If changes(i + 1) Is Nothing Then fields.Remove(changes(i)) Else fields(changes(i)) = changes(i + 1)
        Next
        ' The target's input tag is found by exact name, and when none matches, tag is empty and
        ' the target is sent as __EVENTTARGET.
        Dim tag As String = Regex.Match(Html, "<input[^>]*\bname=""" & Regex.Escape(target) & """[^>]*>").Value
        ' A submit button is posted by its name and an image button by click coordinates, which is
        ' how ASP.NET tells which button was pressed.
        If tag.Contains("type=""submit""") Then
            fields(target) = "submit"
        ElseIf tag.Contains("type=""image""") Then
            fields(target & ".x") = "1"
            fields(target & ".y") = "1"
        Else
            fields("__EVENTTARGET") = target
        End If
        Dim body As String = String.Join("&", fields.Select(Function(f) WebUtility.UrlEncode(f.Key) & "=" & WebUtility.UrlEncode(f.Value)))
        Return Send(Url, body)
    End Function

    ''' <summary>The value the page shows in a field: a box's text, a ticked box's value, a list's choice.</summary>
    Public Function Field(ByVal name As String) As String
        Dim value As String = Nothing
        ' A field the form does not post, such as an unticked box, gives Nothing, which makes
        ' Ticked return False.
        FormFields().TryGetValue(name, value)
        Return value
    End Function

    Public Function Ticked(ByVal name As String) As Boolean
        Return Field(name) IsNot Nothing
    End Function

    Private Function FormFields() As Dictionary(Of String, String)
        Dim fields As New Dictionary(Of String, String)
        For Each m As Match In Regex.Matches(Html, "<input\b[^>]*>", RegexOptions.IgnoreCase)
            Dim a As Dictionary(Of String, String) = Attributes(m.Value)
            If Not a.ContainsKey("name") Then Continue For
            ' An input with no type counts as a text box.
            Dim type As String = If(a.ContainsKey("type"), a("type").ToLower(), "text")
            If type = "submit" OrElse type = "button" OrElse type = "image" Then Continue For
            ' Unchecked boxes and radios are left out, as a browser leaves them out of a post.
            If (type = "checkbox" OrElse type = "radio") AndAlso Not a.ContainsKey("checked") Then Continue For
            ' A checked box with no value posts "on", and a text box with no value posts "".
            fields(a("name")) = If(a.ContainsKey("value"), a("value"), If(type = "checkbox" OrElse type = "radio", "on", ""))
        Next
        For Each m As Match In Regex.Matches(Html, "<select\b([^>]*)>(.*?)</select>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            Dim a As Dictionary(Of String, String) = Attributes(m.Groups(1).Value)
            Dim options As List(Of Dictionary(Of String, String)) = Regex.Matches(m.Groups(2).Value, "<option\b[^>]*>", RegexOptions.IgnoreCase).Cast(Of Match).Select(Function(o) Attributes(o.Value)).ToList()
            If options.Count = 0 OrElse Not a.ContainsKey("name") Then Continue For
            ' The first option marked selected wins, and with none marked the first option is
            ' used, as a browser shows such a list.
            Dim chosen As Dictionary(Of String, String) = If(options.FirstOrDefault(Function(o) o.ContainsKey("selected")), options(0))
            fields(a("name")) = If(chosen.ContainsKey("value"), chosen("value"), "")
        Next
        Return fields
    End Function

    Private Shared Function Attributes(ByVal tag As String) As Dictionary(Of String, String)
        Dim a As New Dictionary(Of String, String)
        For Each m As Match In Regex.Matches(tag, "([\w:-]+)(?:\s*=\s*(?:""([^""]*)""|'([^']*)'))?")
            ' Names are lowercased and quoted values decoded, and an attribute written bare, such
            ' as checked or selected, is stored with "", so ContainsKey still finds it.
            a(m.Groups(1).Value.ToLower()) = WebUtility.HtmlDecode(m.Groups(2).Value & m.Groups(3).Value)
        Next
        Return a
    End Function

    ''' <summary>GET (body Nothing) or form POST, following redirects; the answer becomes the page.</summary>
    Public Function Send(ByVal address As String, ByVal body As String, Optional ByVal contentType As String = "application/x-www-form-urlencoded") As String
        Dim request As HttpWebRequest = CType(WebRequest.Create(address), HttpWebRequest)
        request.CookieContainer = _cookies
        ' Redirects are followed by hand, so cookies set on a redirect response land in _cookies
        ' and the next request is a GET.
        request.AllowAutoRedirect = False
        If body IsNot Nothing Then
            request.Method = "POST"
            request.ContentType = contentType
            Dim bytes As Byte() = Encoding.UTF8.GetBytes(body)
            Using s As Stream = request.GetRequestStream()
                s.Write(bytes, 0, bytes.Length)
            End Using
        End If
        Using response As HttpWebResponse = GetResponse(request)
            Dim location As String = response.Headers("Location")
            ' Any 3xx answer with a Location is followed, the location being resolved against the
            ' current address, so a path such as "/EMR/Settings.aspx" joins the site root.
            If CInt(response.StatusCode) \ 100 = 3 AndAlso location IsNot Nothing Then
                Return Send(New Uri(New Uri(address), location).ToString(), Nothing)
            End If
            Using reader As New StreamReader(response.GetResponseStream())
                Html = reader.ReadToEnd()
            End Using
            ' Url is set only for the final page of a redirect chain, so Post goes back to the
            ' page actually shown.
            Url = address
            Return Html
        End Using
    End Function

    Private Shared Function GetResponse(ByVal request As HttpWebRequest) As HttpWebResponse
        Try
            Return CType(request.GetResponse(), HttpWebResponse)
        Catch ex As WebException When ex.Response IsNot Nothing
            Return CType(ex.Response, HttpWebResponse)
        End Try
    End Function
End Class
