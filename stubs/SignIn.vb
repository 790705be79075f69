' Stand-in for the hospital system's sign-in page, which is not part of this code. It checks no
' password: with UserId in the request it stores UserId and HoCode in the session and sends the
' browser back to ReturnUrl; without it, it answers a plain form asking for both.
Imports System.Web
Imports System.Web.SessionState

Public Class SignIn
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim request As HttpRequest = context.Request
        If request("UserId") <> "" Then
            context.Session("UserId") = request("UserId")
            context.Session("HoCode") = request("HoCode")
            context.Response.Redirect(request("ReturnUrl"), False)
            Return
        End If
        context.Response.ContentType = "text/html"
        ' The form posts back to this URL, ReturnUrl included.
        context.Response.Write("<html><body><form method=""post"">" &
            "User id <input name=""UserId""> Hospital code <input name=""HoCode""> <input type=""submit"" value=""Sign in"">" &
            "</form></body></html>")
    End Sub
End Class
