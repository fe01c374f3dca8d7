' Stand-in for the sign-in page of the larger program, which this project does not hold: it asks for a
' store code, puts it into Session("StoreCounter") and returns to the page that sent the user here.
Public Class SignInStub
    Implements IHttpHandler, SessionState.IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        If context.Request.HttpMethod = "POST" AndAlso Trim(context.Request.Form("StCode")) <> "" Then
            context.Session("StoreCounter") = Trim(context.Request.Form("StCode"))
            context.Response.Redirect(If(context.Request.QueryString("ReturnUrl"), "~/PharmacyStore/StoreItemSearch.aspx"))
        Else
            context.Response.Write("<!DOCTYPE html><html><head><title>Sign in</title></head><body><form method=""post"">" &
                "Store code <input name=""StCode"" autofocus> <input type=""submit"" value=""Sign in""></form></body></html>")
        End If
    End Sub

End Class
