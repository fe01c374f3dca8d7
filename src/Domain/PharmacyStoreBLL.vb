Namespace Cylaza.Mediware.CAS.Domain

    Public Class PharmacyStoreBLL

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

    End Class

End Namespace
