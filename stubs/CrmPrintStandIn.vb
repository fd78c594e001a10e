' Stand-in for the hospital system's CRM report viewer (~/CRM/CrmPrint.aspx), which renders the
' reports with Crystal Reports and is not part of this project. It shows the report's name and
' each parameter it received.
Option Explicit On

Public Class CrmPrintStandIn
    Implements IHttpHandler

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim query As NameValueCollection = context.Request.QueryString
        context.Response.ContentType = "text/html"
        context.Response.Write("<!DOCTYPE html><html><head><title>Report viewer (stand-in)</title></head><body>" &
            "<h1 id=""ReportName"">" & HttpUtility.HtmlEncode(query("Page")) & "</h1><dl>")
        For Each name As String In query.AllKeys
            context.Response.Write("<dt>" & HttpUtility.HtmlEncode(name) & "</dt><dd id=""" & HttpUtility.HtmlAttributeEncode(name) & """>" & HttpUtility.HtmlEncode(query(name)) & "</dd>")
        Next
        context.Response.Write("</dl></body></html>")
    End Sub
End Class
