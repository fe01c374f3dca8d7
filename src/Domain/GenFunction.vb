Namespace Cylaza.Mediware.CAS.Domain

    Public Class GenFunction

        ''' <summary>
        ''' A missing or blank StoreCounter means signed out; Redirect ends the response, so callers
        ''' stop here, and ReturnUrl carries the path and query to come back to.
        ''' </summary>
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If Trim(context.Session("StoreCounter")) = "" Then
                context.Response.Redirect("~/Login.aspx?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl))
            End If
        End Sub

        ''' <summary>
        ''' The folder is created first, since AppendAllText creates only the file; each call adds a
        ''' stamped line, then the exception's full text.
        ''' </summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal userName As String, ByVal moduleName As String)
            Dim path As String = HostingEnvironment.MapPath("~/App_Data/ErrorLog.txt")
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
            IO.File.AppendAllText(path, Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & userName & " " & moduleName & " " & message & vbCrLf & ex.ToString() & vbCrLf)
        End Sub

        ''' <summary>
        ''' The script is also its key, so a script registered twice on one page runs once.
        ''' </summary>
        Public Sub RunScript(ByVal page As Page, ByVal script As String, ByVal addScriptTags As Boolean)
            ScriptManager.RegisterStartupScript(page, page.GetType(), script, script, addScriptTags)
        End Sub

        Public Function GetDateString(ByVal value As Date, ByVal format As String) As String
            Return value.ToString(format, CultureInfo.InvariantCulture)
        End Function

    End Class

End Namespace
