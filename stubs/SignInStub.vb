' Stand-in for the sign-in of the larger ERP that this page belongs to; the real sign-in is not rebuilt here.
' It checks no password: it puts the user and head office code it is given into the session (Session "UserCode"
' and "HoCode", as the ERP's sign-in does) and sends the browser back to ReturnUrl. Without both it shows a form.
Public Class SignInStub
    Implements IHttpHandler, SessionState.IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim user As String = context.Request("user"), hoCode As String = context.Request("ho")
        Dim returnUrl As String = If(context.Request("ReturnUrl"), "/FAInterface/SaleAndTaxMarking.aspx")
        If String.IsNullOrEmpty(user) OrElse String.IsNullOrEmpty(hoCode) Then
            context.Response.ContentType = "text/html"
            context.Response.Write("<form method=""get"">User <input name=""user"" /> Head office <input name=""ho"" value=""1"" />" &
                "<input type=""hidden"" name=""ReturnUrl"" value=""" & HttpUtility.HtmlAttributeEncode(returnUrl) & """ />" &
                "<input type=""submit"" value=""Sign in"" /></form>")
            Return
        End If
        context.Session("UserCode") = user
        context.Session("HoCode") = hoCode
        context.Response.Redirect(returnUrl)
    End Sub
End Class
