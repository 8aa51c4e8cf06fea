Namespace Cylaza.Sysatro.CAS

    ''' <summary>
    ''' Stateless helpers for invariant-culture dates, client script blocks, the log file and the
    ''' sign-in check.
    ''' </summary>
    Public Class GenFunction

        ''' <summary>
        ''' Returns False when the text does not follow the format exactly or names an impossible
        ''' day, so "31/02/2026" with "dd/MM/yyyy" fails.
        ''' </summary>
        Public Function ConvertToDate(ByVal dateText As String, ByRef result As DateTime, ByVal format As String) As Boolean
            Return DateTime.TryParseExact(dateText, format, CultureInfo.InvariantCulture, DateTimeStyles.None, result)
        End Function

        ''' <summary>
        ''' The invariant culture keeps "/" as the separator whatever the server culture is, so the
        ''' fifth of March with "dd/MM/yyyy" gives "05/03/2026".
        ''' </summary>
        Public Function GetDateString(ByVal value As DateTime, ByVal format As String) As String
            Return value.ToString(format, CultureInfo.InvariantCulture)
        End Function

        Public Sub RunScript(ByVal page As Page, ByVal script As String, Optional ByVal addScriptTag As Boolean = False)
            If addScriptTag Then
                ' Uses jQuery's $, so the page must load it.
                script = "$(document).ready(function() {   " & script & "});"
            End If
            ' The key joins the time to the second with a random number, so blocks registered in
            ' the same request get different keys and are not dropped as repeats. The last
            ' argument True always adds script tags; addScriptTag only chooses the ready wrapper.
            ScriptManager.RegisterClientScriptBlock(page, page.GetType, DateTime.Now.ToString("yyyyMMddHHmmss") & CStr(Rnd(1500)), script, True)
        End Sub

        ''' <summary>Appends the message and the exception to the log file named by the LogFile setting.</summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal userName As String, ByVal moduleName As String)
            ' This needs a current HTTP request to map the setting to a disk path.
            Dim logFile As String = HttpContext.Current.Server.MapPath(ConfigurationManager.AppSettings("LogFile"))
            ' ex must be set. The first line holds the time, user, module and message, followed by
            ' ex.ToString().
            File.AppendAllText(logFile, DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & " " & userName & " " & moduleName & " " & message & Environment.NewLine & ex.ToString() & Environment.NewLine)
        End Sub

        ''' <summary>Sends a user who has not signed in to a hospital to the sign-in page, to come back here after.</summary>
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            ' Session("HoCode") is set at sign-in. The encoded RawUrl keeps this page's query
            ' string so the user can come back to it.
            If context.Session("HoCode") Is Nothing Then
                context.Response.Redirect(ConfigurationManager.AppSettings("SignInPage") & "?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl))
            End If
        End Sub

    End Class

End Namespace
