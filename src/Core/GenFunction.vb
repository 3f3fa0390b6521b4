Imports System.Configuration
Imports System.Globalization
Imports System.IO

Namespace Cylaza.Mediware.CAS.Core
    Public Class GenFunction
        ' Runs the script in the browser after a full or an async postback; startup scripts run after the form's controls.
        Public Sub RunScript(ByVal page As Page, ByVal script As String, ByVal startup As Boolean)
            If startup Then
                ScriptManager.RegisterStartupScript(page, page.GetType(), Guid.NewGuid().ToString(), script, True)
            Else
                ScriptManager.RegisterClientScriptBlock(page, page.GetType(), Guid.NewGuid().ToString(), script, True)
            End If
        End Sub

        ' Appends a dated entry with the exception to the log file that the setting LogFilePath names.
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal userCode As String, ByVal moduleName As String)
            Dim path As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ConfigurationManager.AppSettings("LogFilePath"))
            File.AppendAllText(path, Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & userCode & " " & moduleName & " " & message & Environment.NewLine & Convert.ToString(ex) & Environment.NewLine)
        End Sub

        ' Parses the text exactly in the format; leaves the date as it was when it can't.
        Public Function ConvertToDate(ByVal text As String, ByRef value As Date, ByVal format As String) As Boolean
            Dim parsed As Date
            If Not Date.TryParseExact(text, format, CultureInfo.InvariantCulture, DateTimeStyles.None, parsed) Then Return False
            value = parsed
            Return True
        End Function

        Public Function GetDateString(ByVal value As Date, ByVal format As String) As String
            Return value.ToString(format, CultureInfo.InvariantCulture)
        End Function
    End Class
End Namespace
