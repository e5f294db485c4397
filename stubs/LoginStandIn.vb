''' <summary>
''' STAND-IN for the hospital's sign-in service, which is not part of this page and is not
''' rebuilt here. web.config maps ~/Login.aspx to this handler. It checks no password: it shows a
''' form for the user code, user name and head-office code, puts them into Session (UserCode,
''' UserName, HoCode) and returns to ReturnUrl.
''' </summary>
Public Class LoginStandIn
    Implements IHttpHandler, SessionState.IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim returnUrl As String = If(context.Request.QueryString("ReturnUrl"), "~/Radiology/RadiologyResultDelivery.aspx?Module=RAD")
        If context.Request.HttpMethod = "POST" Then
            context.Session("UserCode") = context.Request.Form("UserCode")
            context.Session("UserName") = context.Request.Form("UserName")
            context.Session("HoCode") = context.Request.Form("HoCode")
            context.Response.Redirect(returnUrl)
        End If
        context.Response.ContentType = "text/html"
        context.Response.Write("<!DOCTYPE html><html><head><title>Sign in (stand-in)</title><link rel=""icon"" href=""data:,"" /></head><body>" &
            "<h3>Sign in (stand-in for the hospital's sign-in service)</h3><form method=""post"">" &
            "<p>User code <input name=""UserCode"" value=""U001"" /></p>" &
            "<p>User name <input name=""UserName"" value=""Asha Menon"" /></p>" &
            "<p>Head office <input name=""HoCode"" value=""HO1"" /></p>" &
            "<p><input type=""submit"" value=""Sign in"" /></p></form></body></html>")
    End Sub
End Class
