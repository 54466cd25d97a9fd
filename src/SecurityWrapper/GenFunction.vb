Imports System.IO
Imports System.Web
Imports System.Web.UI

Namespace CYLAZA_SecurityWrapper
    Public Class GenFunction

        '' Runs a script in the browser after this postback, full or partial: a startup script,
        '' or else a script block, as the page's ShowMessage registers its messages
        Public Sub RunScript(ByVal page As Page, ByVal sScript As String, ByVal bStartupScript As Boolean)
            Dim sKey As String = Guid.NewGuid.ToString
            If bStartupScript Then
                ScriptManager.RegisterStartupScript(page, page.GetType, sKey, sScript, True)
            Else
                ScriptManager.RegisterClientScriptBlock(page, page.GetType, sKey, sScript, True)
            End If
        End Sub

        '' Appends a message and its exception to the site's log file
        Public Sub AddToLogFile(ByVal sMessage As String, ByVal ex As Exception, ByVal sUser As String, ByVal sModule As String)
            File.AppendAllText(HttpContext.Current.Server.MapPath("~/App_Data/Log.txt"),
                DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & sUser & " " & sModule & " " & sMessage & Environment.NewLine & ex.ToString & Environment.NewLine)
        End Sub
    End Class
End Namespace
