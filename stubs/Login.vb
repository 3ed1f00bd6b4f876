''' <summary>
''' Stand-in for the wider program's sign-in, which is not part of this project. It asks for a
''' hospital code only, keeps it in the session as HoCode and sends the user back to ReturnUrl.
''' Mapped at ~/Login.aspx in Web.config.
''' </summary>
Public Class LoginStandIn
    Implements IHttpHandler, System.Web.SessionState.IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim returnUrl As String = context.Request.QueryString("ReturnUrl")
        If String.IsNullOrEmpty(returnUrl) Then returnUrl = "~/PAssessment/PreviousAssHistory.aspx"
        If context.Request.HttpMethod = "POST" AndAlso context.Request.Form("HoCode") <> "" Then
            context.Session("HoCode") = context.Request.Form("HoCode").Trim
            context.Response.Redirect(returnUrl)
        End If
        context.Response.ContentType = "text/html"
        context.Response.Write("<!DOCTYPE html><html><head><title>Sign in (stand-in)</title></head><body><form method=""post"">" &
                               "<label>Hospital code <input name=""HoCode"" autofocus></label> <input type=""submit"" value=""Sign in""></form></body></html>")
    End Sub

End Class
