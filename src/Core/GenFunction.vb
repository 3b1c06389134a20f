Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>The helpers that the page's handlers share: the session check, client script and the log file.</summary>
    Public Class GenFunction
        ''' <summary>
        ''' Sends a browser whose session holds no user (Session "UserCode") to the sign-in page of the web.config
        ''' setting "SignInUrl", with the way back to this page in ReturnUrl.
        ''' </summary>
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If Len(context.Session("UserCode")) <= 0 Then
                context.Response.Redirect(ConfigurationManager.AppSettings("SignInUrl") & "?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl))
            End If
        End Sub

        ''' <summary>
        ''' Runs the script in the browser once the page, or the UpdatePanel's asynchronous postback, is back.
        ''' A script registered twice under one key runs once: with alwaysRun False the script is its own key, so a
        ''' warning raised by both grids' loads shows once; with True every call gets a key of its own.
        ''' </summary>
        Public Sub RunScript(ByVal page As Page, ByVal script As String, ByVal alwaysRun As Boolean)
            ScriptManager.RegisterStartupScript(page, page.GetType(), If(alwaysRun, Guid.NewGuid().ToString(), script), script, True)
        End Sub

        ''' <summary>
        ''' Appends one dated line to the log file of the web.config setting "LogFile": the message, the exception's
        ''' type and stack trace when one is given, and the two strings when not empty. A failure to write is ignored.
        ''' </summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal s1 As String, ByVal s2 As String)
            Try
                Dim line As New StringBuilder(DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss ") & message)
                If ex IsNot Nothing Then line.Append(" | " & ex.GetType().FullName & ": " & ex.StackTrace)
                For Each extra As String In {s1, s2}
                    If Not String.IsNullOrEmpty(extra) Then line.Append(" | " & extra)
                Next
                Dim file As String = HostingEnvironment.MapPath(ConfigurationManager.AppSettings("LogFile"))
                Directory.CreateDirectory(Path.GetDirectoryName(file))
                System.IO.File.AppendAllText(file, line.Replace(vbCr, "").Replace(vbLf, " ").ToString() & Environment.NewLine)
            Catch
            End Try
        End Sub
    End Class
End Namespace
