Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' Helpers that the pages share: session check, error log, client script and date text.
    ''' </summary>
    Public Class GenFunction
        ''' <summary>
        ''' Sends the browser to the sign-in page when the session holds no signed-in user.
        ''' </summary>
        Public Sub CheckSession()
            Dim context = HttpContext.Current
            If String.IsNullOrEmpty(Convert.ToString(context.Session("Username"))) Then
                context.Response.Redirect("~/Login.aspx")
            End If
        End Sub

        ''' <summary>
        ''' Appends the message and the exception to the log file that the "LogFile" setting names.
        ''' </summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal userName As String, ByVal formName As String)
            Dim path = Hosting.HostingEnvironment.MapPath(ConfigurationManager.AppSettings("LogFile"))
            IO.File.AppendAllText(path, String.Format("{0:yyyy-MM-dd HH:mm:ss} {1} {2} {3}{4}{5}{4}", Now, userName, formName, message, Environment.NewLine, ex))
        End Sub

        ''' <summary>
        ''' Registers the script with the page's ScriptManager, so that it runs in the browser after
        ''' a full or a partial postback: as a startup script, or else as a script block.
        ''' </summary>
        Public Sub RunScript(ByVal page As UI.Page, ByVal script As String, ByVal isStartupScript As Boolean)
            If isStartupScript Then
                UI.ScriptManager.RegisterStartupScript(page, page.GetType(), "RunScript", script, True)
            Else
                UI.ScriptManager.RegisterClientScriptBlock(page, page.GetType(), "RunScript", script, True)
            End If
        End Sub

        Public Function GetDateString(ByVal value As Date, ByVal format As String) As String
            Return value.ToString(format, Globalization.CultureInfo.InvariantCulture)
        End Function
    End Class
End Namespace
