' STAND-IN, not the real thing: the hospital system's sign-in belongs to the larger program and is
' not part of this project. Served by the same site at /Login.aspx (see web.config): a form that
' takes the values the approval page writes into its script, keeps them in the session and returns
' to the page. It checks no password.
Public Class SignInStub
    Implements IHttpHandler, SessionState.IRequiresSessionState

    Private Shared ReadOnly SessionNames() As String = {"Username", "UserCode", "HoCode", "MarginBased"}

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        If context.Request.HttpMethod = "POST" Then
            For Each name In SessionNames
                context.Session(name) = context.Request.Form(name)
            Next
            context.Response.Redirect("~/PharmacyStore/MedicineRequestApproval.aspx")
            Return
        End If
        context.Response.Write("<html><body><h3>Sign in (stand-in)</h3><form method=""post"">")
        For Each name In SessionNames
            context.Response.Write(String.Format("<p><label>{0} <input name=""{0}"" /></label></p>", name))
        Next
        context.Response.Write("<input type=""submit"" value=""Sign in"" /></form></body></html>")
    End Sub
End Class
