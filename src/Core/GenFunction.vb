Namespace Cylaza.Sysatro.CAS.Core
    Public Class GenFunction
        ' Sends a request with no signed-in user to the sign-in page.
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If Convert.ToString(context.Session("UserCode")) = "" Then
                context.Response.Redirect("~/Login.aspx")
            End If
        End Sub

        ' Appends the message and the exception to the log file that the setting LogFilePath names.
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception)
            Dim path As String = System.Web.Hosting.HostingEnvironment.MapPath(System.Configuration.ConfigurationManager.AppSettings("LogFilePath"))
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
            IO.File.AppendAllText(path, DateTime.Now.ToString("dd/MM/yyyy HH:mm:ss") & " " & message & Environment.NewLine & Convert.ToString(ex) & Environment.NewLine)
        End Sub

        ' Registers a start-up script that runs after full and partial postbacks; onReady waits for the document.
        Public Sub RunScript(ByVal page As Page, ByVal script As String, Optional ByVal onReady As Boolean = False)
            If onReady Then script = "$(function () { " & script & " });"
            ScriptManager.RegisterStartupScript(page, page.GetType(), script, script, True)
        End Sub

        ' Reads dd/MM/yyyy, with or without the time that a date prints under the site's culture.
        Public Function ConvertToDate(ByVal text As String, ByRef value As Date) As Boolean
            Return Date.TryParseExact(Convert.ToString(text).Trim(), {"dd/MM/yyyy", "dd/MM/yyyy HH:mm:ss"}, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, value)
        End Function

        Public Function GetDateString(ByVal value As Date, Optional ByVal format As String = "dd/MM/yyyy") As String
            Return value.ToString(format, Globalization.CultureInfo.InvariantCulture)
        End Function
    End Class
End Namespace
