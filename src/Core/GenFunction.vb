Imports System.Configuration
Imports System.IO
Imports System.Web
Imports System.Web.Hosting
Imports System.Web.UI

Namespace Cylaza.Mediware.CAS.Core
    Public Class GenFunction
        ''' <summary>
        ''' Without a signed-in user in the session, sends the browser to the sign-in page named by
        ''' the setting LoginPage, with ReturnUrl = the requested URL, and ends the response.
        ''' </summary>
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If CStr(context.Session("UserId")) = "" Then
                context.Response.Redirect(VirtualPathUtility.ToAbsolute(ConfigurationManager.AppSettings("LoginPage")) &
                    "?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl), True)
            End If
        End Sub

        ''' <summary>Appends the time, the message, the exception and the two strings to the file named by the setting LogFile.</summary>
        Public Sub AddToLogFile(message As String, ex As Exception, s3 As String, s4 As String)
            Dim text As String = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message
            If ex IsNot Nothing Then text &= vbCrLf & ex.ToString()
            If s3 <> "" Then text &= vbCrLf & s3
            If s4 <> "" Then text &= vbCrLf & s4
            Dim path As String = HostingEnvironment.MapPath(ConfigurationManager.AppSettings("LogFile"))
            Directory.CreateDirectory(System.IO.Path.GetDirectoryName(path))
            File.AppendAllText(path, text & vbCrLf)
        End Sub

        ''' <summary>Registers the script on the page, wrapped in the document ready handler when addScriptTag is True.</summary>
        Public Sub RunScript(page As Page, Script As String, Optional addScriptTag As Boolean = False)
            If addScriptTag = True Then
                Script = "$(document).ready(function() {   " + Script + "});"
            End If
            ' The key is the time to the second plus a random fraction, so that two blocks of one
            ' request keep apart.
            ScriptManager.RegisterClientScriptBlock(page, page.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & Rnd(1500), Script, True)
        End Sub
    End Class
End Namespace
