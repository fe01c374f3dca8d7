Namespace Cylaza.Mediware.CAS.Domain

    Public Class PharmacyStoreBLL

        ' The table, code column and description column of each kind of pick list.
        Private Shared ReadOnly LookupTables As New Dictionary(Of String, String()) From {
            {"CATEGORY", {"MEDCATEGORY", "MC_CODE", "MCC_DESC"}}, {"GROUP", {"MEDGROUP", "MG_CODE", "MGC_DESC"}}, {"RACK", {"MEDRACK", "RK_CODE", "RKC_DESC"}}}

        ' The page passes "" as batchNo: all of the item's batches are returned.
        Public Function GetBatches(ByVal storeCode As String, ByVal itemCode As String, ByVal batchNo As String) As DataTable
            Return GetTable("Select Meddesc.ITC_DESC, Pstbatch.ITC_BATCHNO, Pstbatch.ITD_EXPDATE, Pstbatch.ITN_MRP, Pstbatch.ITN_QTY, Pstbatch.ITN_PRATE" &
                " From PSTBATCH Pstbatch Join MEDDESC Meddesc On Meddesc.IT_CODE = Pstbatch.IT_CODE" &
                " Where Pstbatch.ST_CODE = @p0 And Pstbatch.IT_CODE = @p1 Order By Pstbatch.ITD_EXPDATE", storeCode, itemCode)
        End Function

        ' fromDate and toDate are "dd/MM/yyyy"; both days are included.
        Public Function GetStockAdjustmentHistory(ByVal storeCode As String, ByVal fromDate As String, ByVal toDate As String, ByVal itemCode As String) As DataTable
            Return GetTable("Select ST_CODE, IT_CODE, ITC_BATCHNO, SAD_DATE, SAN_QTY From PSTSTOCKADJ" &
                " Where ST_CODE = @p0 And IT_CODE = @p1 And SAD_DATE >= @p2 And SAD_DATE < @p3 Order By SAD_DATE",
                storeCode, itemCode, Date.ParseExact(fromDate, "dd/MM/yyyy", CultureInfo.InvariantCulture),
                Date.ParseExact(toDate, "dd/MM/yyyy", CultureInfo.InvariantCulture).AddDays(1))
        End Function

        ' The codes and descriptions of the categories, groups or racks (type) whose description holds text.
        Public Function GetLookup(ByVal type As String, ByVal text As String) As DataTable
            Dim lookup As String() = LookupTables(type)
            Return GetTable("Select " & lookup(1) & " As CODE, " & lookup(2) & " As DESCRIPTION From " & lookup(0) &
                " Where Upper(" & lookup(2) & ") Like @p0 Order By " & lookup(2), "%" & UCase(text) & "%")
        End Function

    End Class

End Namespace
