Namespace Cylaza.Mediware.CAS.Domain

    ' Runs the data layer's SQL against the database that the connection string "Pharmacy" in web.config names.
    Friend Module DataAccess

        Function GetTable(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
            Dim dt As New DataTable
            ' The connection is left closed: Fill opens it and closes it afterwards, and Using
            ' disposes it even when Fill throws.
            Using con As New MySqlConnection(ConfigurationManager.ConnectionStrings("Pharmacy").ConnectionString)
                Using cmd As New MySqlCommand(sql, con)
                    For i As Integer = 0 To values.Length - 1
                        cmd.Parameters.AddWithValue("@p" & i, values(i))
                    Next
                    Using da As New MySqlDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                End Using
            End Using
            Return dt
        End Function

    End Module

End Namespace
