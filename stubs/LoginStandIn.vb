' Stand-in for the hospital system's CRM sign-in page (~/Login.aspx), which is not part of this
' project. It signs in any user name, keeps the CRM patient number that the CRM would have open,
' and returns to the page that asked.
Option Explicit On

Public Class LoginStandIn
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim userName As String = context.Request.Form("UserName")
        If Not String.IsNullOrEmpty(userName) Then
            context.Session("CRMUser") = userName
            context.Session("CRMPtno") = context.Request.Form("PatientNo")
            Dim returnUrl As String = context.Request.QueryString("ReturnUrl")
            context.Response.Redirect(If(String.IsNullOrEmpty(returnUrl), "~/", returnUrl))
            Return
        End If
        context.Response.ContentType = "text/html"
        context.Response.Write("<!DOCTYPE html><html><head><title>CRM sign-in (stand-in)</title></head><body>" &
            "<form method=""post"" action=""" & HttpUtility.HtmlAttributeEncode(context.Request.RawUrl) & """>" &
            "<p>User name <input id=""UserName"" name=""UserName"" /></p>" &
            "<p>Patient No. <input id=""PatientNo"" name=""PatientNo"" /></p>" &
            "<p><input type=""submit"" id=""SignIn"" value=""Sign in"" /></p></form></body></html>")
    End Sub
End Class
