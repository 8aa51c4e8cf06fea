' Stand-in for the larger program's sign-in page, which is not part of this project: it asks only for the
' hospital code, stores it in Session("HoCode") and goes back to the page that sent the user here.
' No password check and no user list.
Public Class SignInStub
    Implements IHttpHandler, System.Web.SessionState.IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        If context.Request.HttpMethod = "POST" AndAlso context.Request.Form("HoCode") <> "" Then
            context.Session("HoCode") = context.Request.Form("HoCode")
            context.Response.Redirect(If(context.Request.QueryString("ReturnUrl"), "/Collection/RefundRequest.aspx"))
        End If
        context.Response.ContentType = "text/html"
        context.Response.Write("<!DOCTYPE html><html><head><title>Sign in</title></head><body><form method=""post"">" &
                               "<label for=""HoCode"">Hospital code</label> <input id=""HoCode"" name=""HoCode"" /> <input type=""submit"" value=""Sign in"" />" &
                               "</form></body></html>")
    End Sub

End Class
