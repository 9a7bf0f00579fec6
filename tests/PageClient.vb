''' <summary>
''' Uses the running page over HTTP as a browser does: one cookie jar (so one session), the form's
''' fields posted back as they came with the changes given, and the page method called as JSON.
''' </summary>
Public Class PageClient

    Public Const Site As String = "http://127.0.0.1:8086/"
    Public Const PagePath As String = "FAInterface/SaleAndVatHeadMarking.aspx"

    Private ReadOnly _cookies As New CookieContainer
    Public Property LastUrl As Uri

    Public Function GetPage(ByVal path As String) As String
        Return Send(WebRequest.Create(Site & path), Nothing)
    End Function

    ''' <summary>Signs in through the sign-in page and returns the marking page it goes on to.</summary>
    Public Function SignIn(ByVal hoCode As String) As String
        Return PostBack(GetPage("Login.aspx"), "Login.aspx", "", "txtUserCode", "tester", "txtHoCode", hoCode, "btSignIn", "Sign in")
    End Function

    ''' <summary>Posts the form of page back with __EVENTTARGET target and the name/value pairs given.</summary>
    Public Function PostBack(ByVal page As String, ByVal path As String, ByVal target As String, ByVal ParamArray changes() As String) As String
        Dim fields As Dictionary(Of String, String) = FormFields(page)
        fields("__EVENTTARGET") = target
        For i As Integer = 0 To changes.Length - 1 Step 2
            fields(changes(i)) = changes(i + 1)
        Next
        Dim body As String = String.Join("&", fields.Select(Function(f) HttpUtility.UrlEncode(f.Key) & "=" & HttpUtility.UrlEncode(f.Value)))
        Return Send(WebRequest.Create(Site & path), "application/x-www-form-urlencoded", body)
    End Function

    Public Function Marking(ByVal page As String, ByVal target As String, ByVal ParamArray changes() As String) As String
        Return PostBack(page, PagePath, target, changes)
    End Function

    ''' <summary>Calls the page method LoadAjax and returns the HTML it answers.</summary>
    Public Function LoadAjax(ByVal filter As String) As String
        Dim json As New Script.Serialization.JavaScriptSerializer
        Dim body As String = json.Serialize(New With {.paramData = New Dictionary(Of String, String) From {{"Type", "Purchase"}, {"sFilter", filter}, {"CtrlId", "box"}}})
        Dim answer As String = Send(WebRequest.Create(Site & PagePath & "/LoadAjax"), "application/json; charset=utf-8", body)
        Return json.Deserialize(Of Dictionary(Of String, String))(answer)("d")
    End Function

    Private Function Send(ByVal request As HttpWebRequest, ByVal contentType As String, Optional ByVal body As String = Nothing) As String
        request.CookieContainer = _cookies
        If body IsNot Nothing Then
            request.Method = "POST"
            request.ContentType = contentType
            Using writer As New StreamWriter(request.GetRequestStream())
                writer.Write(body)
            End Using
        End If
        Using response As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
            LastUrl = response.ResponseUri
            Using reader As New StreamReader(response.GetResponseStream())
                Return reader.ReadToEnd()
            End Using
        End Using
    End Function

    ''' <summary>The values that the page's form posts: its inputs (not its buttons) and its selects.</summary>
    Public Shared Function FormFields(ByVal page As String) As Dictionary(Of String, String)
        Dim fields As New Dictionary(Of String, String)
        For Each input As Match In Regex.Matches(page, "<input\b[^>]*>")
            If Regex.IsMatch(input.Value, "type=""(button|submit)""") Then Continue For
            fields(Attribute(input.Value, "name")) = Attribute(input.Value, "value")
        Next
        For Each sel As Match In Regex.Matches(page, "<select[^>]*name=""([^""]*)""[^>]*>(.*?)</select>", RegexOptions.Singleline)
            fields(sel.Groups(1).Value) = Regex.Match(sel.Groups(2).Value, "selected=""selected"" value=""([^""]*)""").Groups(1).Value
        Next
        Return fields
    End Function

    Public Shared Function Field(ByVal page As String, ByVal name As String) As String
        Return FormFields(page)(name)
    End Function

    Private Shared Function Attribute(ByVal tag As String, ByVal name As String) As String
        Return HttpUtility.HtmlDecode(Regex.Match(tag, "\b" & name & "=""([^""]*)""").Groups(1).Value)
    End Function

End Class
