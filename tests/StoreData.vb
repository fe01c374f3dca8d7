' Puts a test's own rows into the page's database, in a store of the test's own.
Public Class StoreData

    Public Const ConnectionString As String = "Server=127.0.0.1;Port=3307;Database=pharmacy;User ID=root;Password="
    Public ReadOnly Store As String = "T" & Guid.NewGuid().ToString("N").Substring(0, 5)
    Private _items As Integer

    Public Sub Run(ByVal sql As String, ByVal ParamArray values() As Object)
        Using con As New MySqlConnection(ConnectionString)
            con.Open()
            Using cmd As New MySqlCommand(sql, con)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ' Adds an item to the store, with a category, group and rack of its own (codes: the item's code and C, G or R).
    Public Function AddItem(ByVal name As String, Optional ByVal category As String = "General", Optional ByVal group As String = "General",
                            Optional ByVal rack As String = "Shelf", Optional ByVal itemAlias As String = Nothing) As String
        _items += 1
        Dim code As String = Store & _items
        Run("Insert Into MEDCATEGORY Values (@p0, @p1)", code & "C", category)
        Run("Insert Into MEDGROUP Values (@p0, @p1)", code & "G", group)
        Run("Insert Into MEDRACK Values (@p0, @p1)", code & "R", rack)
        Run("Insert Into MEDDESC (IT_CODE, ITC_ALIAS, ITC_DESC, MC_CODE, MG_CODE) Values (@p0, @p1, @p2, @p0 || 'C', @p0 || 'G')", code, If(itemAlias, code), name)
        Run("Insert Into PSTMEDDETL Values (@p0, @p1, @p1 || 'R')", Store, code)
        Return code
    End Function

End Class
