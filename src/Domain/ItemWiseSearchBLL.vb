Namespace Cylaza.Mediware.CAS.Domain

    Public Class ItemWiseSearchBLL

        ' The page passes "SA" as searchType, its only kind of search. The condition's Rownum takes the first items
        ' found, as in Oracle; the outer query sorts them (MariaDB returns no rows for Rownum with Order By on a join).
        Public Function ItemWiseSearch(ByVal condition As String, ByVal storeCode As String, ByVal searchType As String) As DataTable
            Return GetTable("Select * From (Select Meddesc.IT_CODE, Meddesc.ITC_ALIAS, Meddesc.ITC_DESC, Medcategory.MCC_DESC, Medgroup.MGC_DESC, Medgeneric.CMC_DESC, Medmanufacturer.MFC_DESC, Medrack.RKC_DESC" &
                " From PSTMEDDETL Pstmeddetl Join MEDDESC Meddesc On Meddesc.IT_CODE = Pstmeddetl.IT_CODE" &
                " Left Join MEDCATEGORY Medcategory On Medcategory.MC_CODE = Meddesc.MC_CODE" &
                " Left Join MEDGROUP Medgroup On Medgroup.MG_CODE = Meddesc.MG_CODE" &
                " Left Join MEDGENERIC Medgeneric On Medgeneric.CM_CODE = Meddesc.CM_CODE" &
                " Left Join MEDMANUFACTURER Medmanufacturer On Medmanufacturer.MF_CODE = Meddesc.MF_CODE" &
                " Left Join MEDRACK Medrack On Medrack.RK_CODE = Pstmeddetl.RK_CODE" &
                " Where Pstmeddetl.ST_CODE = @p0 " & condition & ") Items Order By ITC_DESC", storeCode)
        End Function

    End Class

End Namespace
