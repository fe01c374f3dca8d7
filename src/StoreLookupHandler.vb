' The page's pick lists: StoreLookup.ashx?type=CATEGORY, GROUP or RACK&text=... answers, as JSON, the codes and
' descriptions of the entries whose description holds the text.
Public Class StoreLookupHandler
    Implements IHttpHandler, SessionState.IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Call New GenFunction().CheckSession()
        Dim entries = From row As DataRow In New PharmacyStoreBLL().GetLookup(context.Request("type"), Trim(context.Request("text"))).Rows
                      Select New With {.Code = row("CODE"), .Description = row("DESCRIPTION")}
        context.Response.ContentType = "application/json"
        context.Response.Write(New Script.Serialization.JavaScriptSerializer().Serialize(entries.ToArray()))
    End Sub

End Class
