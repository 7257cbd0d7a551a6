Namespace Cylaza
    ''' <summary>
    ''' Helpers that the hospital system's pages share: client scripts, the error log and the sign-in check.
    ''' </summary>
    Public Class GenFunction

        Public Sub RunScript(ByVal page As Page, ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
            ' When set, the script is wrapped in a jQuery document-ready handler, so it runs only
            ' after the page markup exists.
            If addScriptTag Then
                Script = "$(document).ready(function() {   " & Script & "});"
            End If
            ' ScriptManager skips a second block registered under the same type and key, so each key
            ' is the current second plus a Rnd value. Calls made in the same second then still get
            ' different keys, and every script is emitted.
            ScriptManager.RegisterClientScriptBlock(page, page.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & CStr(Rnd(1500)), Script, True)
        End Sub

        ''' <summary>
        ''' Appends a dated entry to App_Data/ErrorLog.txt.
        ''' </summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal text1 As String, ByVal text2 As String)
            Dim entry As String = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message & Environment.NewLine &
                ex.ToString() & Environment.NewLine & text1 & " " & text2 & Environment.NewLine
            SyncLock GetType(GenFunction)
                File.AppendAllText(Hosting.HostingEnvironment.MapPath("~/App_Data/ErrorLog.txt"), entry)
            End SyncLock
        End Sub

        ''' <summary>
        ''' Sends the browser to the sign-in page, with a way back, when nobody is signed in.
        ''' </summary>
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If context.Session("UserCode") Is Nothing Then
                context.Response.Redirect("~/Login.aspx?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl))
            End If
        End Sub
    End Class
End Namespace
