Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports Cylaza.Mediware.CAS.Domain

Public Class PharmacyStore_StoreItemSearch
    Inherits System.Web.UI.Page

    Protected WithEvents Head1 As Global.System.Web.UI.HtmlControls.HtmlHead
    Protected WithEvents ScriptManager1 As Global.System.Web.UI.ScriptManager
    Protected WithEvents divLoadMessage As Global.System.Web.UI.UpdateProgress
    Protected WithEvents hdnExcel As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents DivRightCloseButton As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents txtItemName As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hidItemCode As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtCategory As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hidCateory As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtGroup As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hidGroup As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtRackName As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hidRack As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents txtRecCount As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtPageNo As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents divheader As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents txtAdjDays As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents Div3 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents btnSearch As Global.System.Web.UI.HtmlControls.HtmlInputButton
    Protected WithEvents Div1 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents btnClear As Global.System.Web.UI.HtmlControls.HtmlInputButton
    Protected WithEvents Div2 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents divStock As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents grdItemwiseSearch As Global.System.Web.UI.WebControls.GridView
    Protected WithEvents UpdatePanel1 As Global.System.Web.UI.UpdatePanel
    Protected WithEvents divStatus As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents btnClose As Global.System.Web.UI.HtmlControls.HtmlInputButton
    Protected WithEvents btnExcel As Global.System.Web.UI.HtmlControls.HtmlInputButton
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    Private _dtBatch As New DataTable
    Private _genfun As New GenFunction
    Private strStore As String
    ''' <summary>
    ''' On the first load the adjustment window defaults to 30 days. On every load the status
    ''' caption is rebuilt from txtAdjDays, and the typed value is HTML-encoded before it goes into
    ''' InnerHtml, so it keeps up with whatever the user typed on the last postback.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            _genfun.CheckSession()
            If IsPostBack = False Then
                txtAdjDays.Value = 30
                divStatus.InnerHtml = "Stock Adjusted within " & HttpUtility.HtmlEncode(txtAdjDays.Value.Trim) & " Days"
            Else
                divStatus.InnerHtml = "Stock Adjusted within " & HttpUtility.HtmlEncode(txtAdjDays.Value.Trim) & " Days"
            End If
            ' The page object, and _dtBatch with it, is new on each request, so these columns are
            ' added on every load. That guarantees they exist before RowDataBound builds a
            ' placeholder row; RowDataBound fills all of them except ITD_EXPDATE.
            _dtBatch.Columns.Add("ITC_DESC")
            _dtBatch.Columns.Add("ITC_BATCHNO")
            _dtBatch.Columns.Add("ITD_EXPDATE")
            _dtBatch.Columns.Add("ITN_MRP")
            _dtBatch.Columns.Add("ITN_QTY")
            _dtBatch.Columns.Add("ITN_PRATE")
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub


    ''' <summary>
    ''' Clearing the export flag makes RowDataBound bind only real batch rows and never build the
    ''' empty-batch placeholder used for Excel.
    ''' </summary>
    Protected Sub btnSearch_ServerClick(sender As Object, e As EventArgs) Handles btnSearch.ServerClick
        Try
            hdnExcel.Value = ""
            GetData()

        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' txtPageNo is kept one-based next to the grid's zero-based index because GetData reapplies it
    ''' after rebinding. For example, NewPageIndex 2 stores "3", which GetData turns back into index
    ''' 2.
    ''' </summary>
    Protected Sub grdItemwiseSearch_PageIndexChanging(sender As Object, e As GridViewPageEventArgs) Handles grdItemwiseSearch.PageIndexChanging
        grdItemwiseSearch.PageIndex = e.NewPageIndex
        txtPageNo.Value = e.NewPageIndex + 1
        GetData()
    End Sub
    ''' <summary>
    ''' GetData turns the filter boxes into a condition string whose clauses each begin with " And
    ''' ". It passes that string to ItemWiseSearch with the store code and the literal "SA", then
    ''' binds the result to the grid. It also sets strStore, which RowDataBound reads for every row
    ''' during that bind.
    ''' </summary>
    Sub GetData()
        Dim _objbo As New ItemWiseSearchBLL
        Dim condition As String = ""
        Dim dt As DataTable
        Dim pageCount As Integer
        Try
            If Len(Trim(txtItemName.Value.Trim)) > 0 Then
                ' The item text matches either the description or the alias, and both sides are
                ' uppercased so case is ignored. Single quotes are doubled so that a name like
                ' O'Neil stays inside the quoted literal.
                condition = " And (Upper(Meddesc.Itc_Desc) Like '%" + txtItemName.Value.ToUpper.Replace("'", "''") + "%' Or Upper(Meddesc.Itc_Alias) Like '%" + txtItemName.Value.ToUpper.Replace("'", "''") + "%') "
            End If
            ' A code picked from the lookup, held in the hidden field, wins over typed text. Typed
            ' category text becomes a partial-match filter only when no code is present, and the
            ' group filter below follows the same rule.
            If Len(Trim(hidCateory.Value.Trim)) > 0 Then
                condition += " And Medcategory.Mc_Code = '" + Trim(hidCateory.Value).Replace("'", "''") + "' "
            Else
                If Len(Trim(txtCategory.Value)) > 0 Then
                    condition += " And Upper(Medcategory.Mcc_Desc) Like '%" + UCase(Trim(txtCategory.Value)).Replace("'", "''") + "%' "
                End If
            End If

            If Len(Trim(hidGroup.Value.Trim)) > 0 Then
                condition += " And Medgroup.Mg_Code = '" + Trim(hidGroup.Value).Replace("'", "''") + "' "
            Else
                If Len(Trim(txtGroup.Value)) > 0 Then
                    condition += " And Upper(Medgroup.Mgc_Desc) Like '%" + UCase(Trim(txtGroup.Value)).Replace("'", "''") + "%' "
                End If
            End If
            ' Rack filters only by the hidden code, so rack text typed without picking a code adds
            ' nothing.
            If Len(Trim(hidRack.Value.Trim)) > 0 Then
                condition += " And Pstmeddetl.Rk_Code = '" + Trim(hidRack.Value).Replace("'", "''") + "' "
            End If
            ' The record count is checked only after some other criterion exists, so a count alone
            ' never starts a search. Val gives 0 for blank or non-numeric text, so "", "abc" and
            ' "0" are rejected along with anything above 100. For example, "150" fails and "25"
            ' appends " And Rownum <= 25".
            If Len(condition) = 0 Then
                _genfun.RunScript(Me, "ShowError('Warning','Please enter any search criteria');", True)
                txtItemName.Focus()
                Exit Sub
            Else
                If Val(txtRecCount.Value) = 0 Or Val(txtRecCount.Value) > 100 Then
                    _genfun.RunScript(Me, "ShowError('Warning','Please enter any number less than or equal to 100');", True)
                    txtRecCount.Value = ""
                    Exit Sub
                End If
                If Len(Trim(txtRecCount.Value)) > 0 Then
                    condition += " And Rownum <= " + CStr(CInt(Val(txtRecCount.Value)))
                End If
            End If
            ' The store counter in the session takes precedence, and the StCode request value is
            ' the fallback.
            strStore = Trim(Session("StoreCounter"))
            If strStore = "" Then
                strStore = Request("StCode")
            End If
            If condition = "" Then
                _genfun.RunScript(Me, "ShowError('Warning','Please enter atleast one search criteria');", True)
            End If
            dt = _objbo.ItemWiseSearch(condition, strStore, "SA")
            ' The row count divided by PageSize is stored in an Integer, so the result is rounded.
            ' For example, 45 rows with PageSize 10 gives 4.5, which becomes 4. A stored page
            ' number is applied only when its index does not exceed pageCount; otherwise the grid
            ' keeps its current PageIndex. With no rows, PageIndex is left as it was.
            pageCount = 0
            If dt.Rows.Count > 0 Then
                pageCount = dt.Rows.Count / grdItemwiseSearch.PageSize
                If txtPageNo.Value.Trim <> "" Then
                    If pageCount >= Val(txtPageNo.Value) - 1 Then
                        grdItemwiseSearch.PageIndex = Val(txtPageNo.Value) - 1
                    End If
                Else
                    grdItemwiseSearch.PageIndex = 0
                End If
            End If
            ' DataBind raises RowDataBound once per row, and each of those calls fetches batches
            ' and adjustment history for its item.
            grdItemwiseSearch.DataSource = dt
            grdItemwiseSearch.DataBind()
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' For each data row, this fills the nested grdBatch with that item's batches for strStore. It
    ''' also colours the row DarkSeaGreen when the item has any stock adjustment history inside the
    ''' txtAdjDays window.
    ''' </summary>
    Protected Sub grdItemwiseSearch_RowDataBound(sender As Object, e As System.Web.UI.WebControls.GridViewRowEventArgs) Handles grdItemwiseSearch.RowDataBound
        Try

            Dim dtBatch As DataTable
            Dim dtAdjustment As DataTable
            Dim strFromdate, ItemCode, todate As String
            If e.Row.RowType = DataControlRowType.DataRow Then
                ' The window runs from today minus txtAdjDays days up to today, and both ends are
                ' passed as dd/MM/yyyy strings. With 30, an item adjusted 31 days ago stays
                ' unshaded; a blank value gives 0, which limits the window to today.
                Dim fromdate As Date = Date.Now.Date.AddDays(-Val(txtAdjDays.Value))
                strFromdate = _genfun.GetDateString(fromdate, "dd/MM/yyyy")
                todate = _genfun.GetDateString(Date.Now.Date, "dd/MM/yyyy")
                ItemCode = CType(e.Row.FindControl("hidItemCode"), HtmlInputHidden).Value
                dtBatch = New PharmacyStoreBLL().GetBatches(strStore, ItemCode, "")
                Dim grdBatch As GridView = DirectCast(e.Row.FindControl("grdBatch"), GridView)
                ' Only during export, an item with no batches still gets one row holding its name
                ' with blank batch fields, so the item still appears in the spreadsheet. _dtBatch
                ' is shared across rows, so it is cleared first to hold just this item.
                If dtBatch.Rows.Count = 0 And hdnExcel.Value = "Y" Then
                    _dtBatch.Clear()
                    Dim dr As DataRow
                    dr = _dtBatch.NewRow()
                    dr("ITC_DESC") = CType(e.Row.FindControl("hidItname"), HtmlInputHidden).Value
                    dr("ITC_BATCHNO") = ""
                    dr("ITN_MRP") = ""
                    dr("ITN_QTY") = ""
                    dr("ITN_PRATE") = ""
                    _dtBatch.Rows.Add(dr)
                    _dtBatch.AcceptChanges()
                    grdBatch.DataSource = _dtBatch
                    grdBatch.DataBind()
                Else
                    grdBatch.DataSource = dtBatch
                    grdBatch.DataBind()
                End If
                dtAdjustment = New PharmacyStoreBLL().GetStockAdjustmentHistory(strStore, strFromdate, todate, ItemCode)
                ' A missing or empty history table leaves the row style unchanged.
                If Not IsNothing(dtAdjustment) Then
                    If dtAdjustment.Rows.Count > 0 Then

                        e.Row.BackColor = System.Drawing.Color.DarkSeaGreen
                    End If
                End If

            End If
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Clear resets every filter and lookup code, restores the record count to 50 and empties the
    ''' grid, but keeps txtAdjDays. Any exception here is dropped without logging.
    ''' </summary>
    Protected Sub btnClear_ServerClick(sender As Object, e As EventArgs) Handles btnClear.ServerClick
        Try
            txtItemName.Value = ""
            txtCategory.Value = ""
            hidCateory.Value = ""
            txtGroup.Value = ""
            hidGroup.Value = ""
            txtRackName.Value = ""
            hidRack.Value = ""
            txtRecCount.Value = "50"
            txtPageNo.Value = ""
            grdItemwiseSearch.DataSource = Nothing
            grdItemwiseSearch.DataBind()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' This streams the grid's rendered HTML as an .xls attachment. The export flag is set before
    ''' GetData so RowDataBound creates placeholder rows for items without batches.
    ''' </summary>
    Protected Sub btnExcel_ServerClick(sender As Object, e As EventArgs) Handles btnExcel.ServerClick
        Dim htmlWriter As System.Web.UI.HtmlTextWriter
        Try


            Response.Clear()
            Response.Buffer = True
            Response.AddHeader("content-disposition", "attachment;filename=StockVerificationBatches_ " & DateTime.Today.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture) & ".xls")
            Response.Charset = ""
            Response.ContentType = "application/vnd.ms-excel"
            Dim sw As New System.IO.StringWriter()

            htmlWriter = New System.Web.UI.HtmlTextWriter(sw)

            ' Paging has to be off before GetData binds; otherwise only one page of results would
            ' reach the file.
            grdItemwiseSearch.AllowPaging = False
            hdnExcel.Value = "Y"
            divheader.Visible = False
            divLoadMessage.Visible = False
            divStock.Visible = False
            divStatus.Visible = False

            GetData()

            ' HeaderRow exists only after binding, so it is hidden here rather than before
            ' GetData.
            If grdItemwiseSearch.HeaderRow IsNot Nothing Then grdItemwiseSearch.HeaderRow.Visible = False


            ' Only the column at index 1 stays visible in the export. The grid needs at least nine
            ' columns, or Columns(8) throws and the catch logs the error.
            grdItemwiseSearch.Columns(0).Visible = False
            grdItemwiseSearch.Columns(1).Visible = True
            grdItemwiseSearch.Columns(2).Visible = False
            grdItemwiseSearch.Columns(3).Visible = False
            grdItemwiseSearch.Columns(4).Visible = False
            grdItemwiseSearch.Columns(5).Visible = False
            grdItemwiseSearch.Columns(6).Visible = False
            grdItemwiseSearch.Columns(7).Visible = False
            grdItemwiseSearch.Columns(8).Visible = False

            grdItemwiseSearch.RowStyle.VerticalAlign = VerticalAlign.Top
            grdItemwiseSearch.RenderControl(htmlWriter)
            Response.Output.Write(sw.ToString())

            ' Flush sends the buffered HTML, and End stops the page so no normal page markup is
            ' appended to the file.
            Response.Flush()
            Response.End()
        Catch ex As Exception
            _genfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
End Class
