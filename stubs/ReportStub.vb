' STAND-IN, not the real thing: the hospital system's report renderer belongs to the larger program
' and is not rebuilt here. Served by the same site at /Reports/MedicineRequestApproval.aspx (see
' web.config), where the hospital settings' HMS path points: it shows which report was asked for
' and the parameters that it received, and renders no report.
Public Class ReportStub
    Implements IHttpHandler

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim page As New Text.StringBuilder("<html><body><h3>Report (stand-in): " & HttpUtility.HtmlEncode(context.Request.Path) & "</h3><table>")
        For Each name As String In context.Request.QueryString
            page.AppendFormat("<tr><th>{0}</th><td>{1}</td></tr>", HttpUtility.HtmlEncode(name), HttpUtility.HtmlEncode(context.Request.QueryString(name)))
        Next
        context.Response.Write(page.Append("</table></body></html>").ToString())
    End Sub
End Class
