Imports System.Configuration
Imports System.Globalization
Imports System.IO
Imports System.Web
Imports System.Web.UI

Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' Helpers that the pages share: the session check, startup scripts, dates and the log file.
    ''' </summary>
    Public Class GenFunction

        ''' <summary>
        ''' Sends a request without a signed-in user (an empty Session("UserCode")) to the sign-in
        ''' page named by the SignInPage setting, and ends the request there.
        ''' </summary>
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If Len(context.Session("UserCode")) <= 0 Then
                context.Response.Redirect(ConfigurationManager.AppSettings("SignInPage"), True)
            End If
        End Sub

        ''' <summary>
        ''' Registers the script through the ScriptManager, so it runs after a full postback and after
        ''' a partial one of an UpdatePanel. Each call gets its own key, so every call's script runs.
        ''' The script is always sent inside script tags; the flag is kept for the callers.
        ''' </summary>
        Public Sub RunScript(ByVal page As Page, ByVal script As String, ByVal addScriptTags As Boolean)
            ScriptManager.RegisterStartupScript(page, page.GetType(), Guid.NewGuid().ToString(), script, True)
        End Sub

        ''' <summary>
        ''' Parses the text exactly in the given format with the invariant culture.
        ''' </summary>
        Public Function ConvertToDate(ByVal text As String, ByRef value As DateTime, ByVal format As String) As Boolean
            Return DateTime.TryParseExact(text, format, CultureInfo.InvariantCulture, DateTimeStyles.None, value)
        End Function

        Public Function GetDateString(ByVal value As DateTime, ByVal format As String) As String
            Return value.ToString(format, CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' Appends the message, the two notes and the exception to the file named by the LogFile setting.
        ''' </summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal reference As String, ByVal details As String)
            Dim logFile As String = ConfigurationManager.AppSettings("LogFile")
            Dim line As String = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & " " & message &
                " " & reference & " " & details & Environment.NewLine & Convert.ToString(ex) & Environment.NewLine
            File.AppendAllText(logFile, line)
        End Sub
    End Class
End Namespace
