Imports System.Web

Namespace Cylaza.Sysatro.CAS.Domain

    Public Class GenFunction

        ' Keyed by the script itself, so the same script registered twice in one request runs once.
        Public Sub RunScript(ByVal page As System.Web.UI.Page, ByVal script As String, ByVal addScriptTags As Boolean)
            System.Web.UI.ScriptManager.RegisterStartupScript(page, page.GetType(), script, script, addScriptTags)
        End Sub

        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal note1 As String, ByVal note2 As String)
            ' The folder is under the application root, and CreateDirectory does nothing if the
            ' folder already exists.
            Dim folder As String = HttpRuntime.AppDomainAppPath & "App_Data"
            System.IO.Directory.CreateDirectory(folder)
            ' Each entry is a timestamp and the message, then the exception's full text (type name
            ' first), then both notes, ended by a blank line. Lines end with vbLf alone.
            System.IO.File.AppendAllText(folder & "/ErrorLog.txt", Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message & vbLf & ex.ToString() & vbLf & note1 & " " & note2 & vbLf & vbLf)
        End Sub

    End Class

End Namespace
