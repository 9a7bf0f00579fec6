Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>
    ''' What the pages share: the session check, the log file and scripts run after a postback.
    ''' </summary>
    Public Class GenFunction

        Private Shared ReadOnly _logLock As New Object

        ''' <summary>
        ''' Sends the browser to the sign-in page when nobody is signed in. The redirect ends the
        ''' request, so nothing after this call runs for such a user.
        ''' </summary>
        Public Sub CheckSession()
            If Len(HttpContext.Current.Session("UserCode")) <= 0 Then
                HttpContext.Current.Response.Redirect("~/Login.aspx")
            End If
        End Sub

        ''' <summary>
        ''' Appends a dated line to the log file that the LogFile setting names, with the exception's
        ''' detail when one is given.
        ''' </summary>
        Public Sub AddToLogFile(ByVal message As String, Optional ByVal ex As Exception = Nothing)
            Dim logPath As String = Hosting.HostingEnvironment.MapPath(ConfigurationManager.AppSettings("LogFile"))
            Dim line As String = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message
            If ex IsNot Nothing Then line &= Environment.NewLine & ex.ToString()
            SyncLock _logLock
                Directory.CreateDirectory(Path.GetDirectoryName(logPath))
                File.AppendAllText(logPath, line & Environment.NewLine)
            End SyncLock
        End Sub

        ''' <summary>
        ''' Has the browser run the script once the page is back, after a full postback and after an
        ''' UpdatePanel's partial one alike. Mono's ScriptManager writes every startup script into one
        ''' block, so the script is closed with a semicolon before the next one starts.
        ''' </summary>
        Public Sub RunScript(ByVal page As Page, ByVal script As String, Optional ByVal addScriptTags As Boolean = True)
            ScriptManager.RegisterStartupScript(page, page.GetType(), script, script & ";", addScriptTags)
        End Sub

    End Class

End Namespace
