' STAND-IN: the print report of a bed sores entry comes from a report renderer that is not rebuilt
' here. This plain handler, mapped in web.config to the URL that the page's Preview opens, shows only
' which PT_NO, DoCode and IP_NO it was asked to print.
Public Class ReportStandIn
    Implements IHttpHandler

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        context.Response.ContentType = "text/html"
        context.Response.Write("<!DOCTYPE html><html><head><title>Bed Sores Report</title></head><body>" &
            "<h1>Bed Sores Report (stand-in)</h1><p>PT_NO: <span id=""PT_NO"">" & HttpUtility.HtmlEncode(context.Request("PT_NO")) &
            "</span></p><p>DoCode: <span id=""DoCode"">" & HttpUtility.HtmlEncode(context.Request("DoCode")) &
            "</span></p><p>IP_NO: <span id=""IP_NO"">" & HttpUtility.HtmlEncode(context.Request("IP_NO")) & "</span></p></body></html>")
    End Sub
End Class
