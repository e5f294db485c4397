Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' The screens' shared helpers: the session check, startup scripts, date parsing and the
    ''' error log.
    ''' </summary>
    Public Class GenFunction
        ''' <summary>
        ''' Sends a request without a signed-in user to the sign-in page, which returns to the
        ''' requested address.
        ''' </summary>
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If IsNothing(context.Session("UserCode")) Then
                context.Response.Redirect("~/Login.aspx?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl))
            End If
        End Sub

        ''' <summary>
        ''' Registers the script to run when the page, or its UpdatePanel refresh, has loaded. Each
        ''' call has a key of its own, so every script registered in a request runs.
        ''' </summary>
        Public Sub RunScript(ByVal page As UI.Page, ByVal script As String, ByVal addScriptTags As Boolean)
            Dim count As Integer = CInt(If(page.Items("RunScriptCount"), 0)) + 1
            page.Items("RunScriptCount") = count
            UI.ScriptManager.RegisterStartupScript(page, page.GetType(), "RunScript" & count, script, addScriptTags)
        End Sub

        ''' <summary>
        ''' True, with the date in result, when the text is a date in exactly that format.
        ''' </summary>
        Public Function ConvertToDate(ByVal text As String, ByRef result As DateTime, ByVal format As String) As Boolean
            Return DateTime.TryParseExact(text, format, CultureInfo.InvariantCulture, DateTimeStyles.None, result)
        End Function

        ''' <summary>
        ''' Appends the time, the message, the two other notes and the exception to
        ''' App_Data/ErrorLog.txt.
        ''' </summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal note1 As String, ByVal note2 As String)
            Dim folder As String = HttpContext.Current.Server.MapPath("~/App_Data")
            Directory.CreateDirectory(folder)
            File.AppendAllText(Path.Combine(folder, "ErrorLog.txt"),
                DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & " " & message & " " & note1 & " " & note2 & Environment.NewLine & Convert.ToString(ex) & Environment.NewLine)
        End Sub
    End Class
End Namespace
