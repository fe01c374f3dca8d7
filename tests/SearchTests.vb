''' <summary>
''' Each test seeds its own store through StoreData, and an item in another store must not appear.
''' Names match description or alias in any case, category and group match their descriptions, rack
''' matches its hidden code, and the count caps the rows. No criteria, or a count of 0 or 101,
''' brings a warning script, even in an UpdatePanel reply. Items adjusted since the start of the day
''' 30 days back are starred; with the days field blank, only today's is. Export answers an .xls
''' attachment of batches, with &amp;nbsp; where an item has none, and no form; pages hold 15 rows,
''' reached by a grid click or a typed page number.
''' </summary>
Public Class SearchTests

    <Fact>
    Public Sub FindsTheStoresItemsByEachCriterion()
        Dim data As New StoreData()
        data.AddItem("Paracetamol 500", "Analgesic", "Tablets", "Front shelf", "PCM500")
        Dim amoxicillin As String = data.AddItem("Amoxicillin 250", "Antibiotic", "Capsules", "Back shelf", "AMX250")
        Call New StoreData().AddItem("Paracetamol 650", "Analgesic", "Tablets")
        Dim browser As New PageClient()
        browser.SignIn(data.Store)
        Assert.Equal({"Paracetamol 500"}, browser.Search("txtItemName", "cetamol"))
        Assert.Equal({"Amoxicillin 250"}, browser.Search("txtItemName", "amx2"))
        Assert.Equal({"Paracetamol 500"}, browser.Search("txtCategory", "analg"))
        Assert.Equal({"Amoxicillin 250"}, browser.Search("txtGroup", "capsu"))
        Assert.Equal({"Amoxicillin 250"}, browser.Search("hidRack", amoxicillin & "R"))
    End Sub

    <Fact>
    Public Sub NoOfItemsCapsTheRows()
        Dim data As New StoreData()
        For Each name As String In {"Cetirizine", "Citalopram", "Clonazepam"}
            data.AddItem(name)
        Next
        Dim browser As New PageClient()
        browser.SignIn(data.Store)
        Assert.Equal(2, browser.Search("txtItemName", "c", "txtRecCount", "2").Length)
    End Sub

    <Fact>
    Public Sub WarnsForNoCriteriaAndForACountOutOfRange()
        Dim browser As New PageClient()
        browser.SignIn(New StoreData().Store)
        browser.Search()
        Assert.Contains("ShowError('Warning','Please enter any search criteria');", browser.Html)
        browser.Search("txtItemName", "a", "txtRecCount", "0")
        Assert.Contains("ShowError('Warning','Please enter any number less than or equal to 100');", browser.Html)
        ' An UpdatePanel postback, as the browser sends it, gets the warning in its script block.
        browser.Open(PageClient.PagePath)
        browser.Search("txtItemName", "a", "txtRecCount", "101", "ScriptManager1", "UpdatePanel1|btnSearch", "__ASYNCPOST", "true")
        Assert.Matches("\|scriptStartupBlock\|ScriptContentNoTags\|ShowError\('Warning','Please enter any number less than or equal to 100'\);\|", browser.Html)
    End Sub

    <Fact>
    Public Sub HighlightsItemsAdjustedWithinTheDays()
        Dim data As New StoreData()
        For Each adjusted In {("Adjusted today", Date.Now), ("Adjusted 30 days ago", Date.Today.AddDays(-30)), ("Adjusted 31 days ago", Date.Today.AddDays(-30).AddSeconds(-1))}
            data.Run("Insert Into PSTSTOCKADJ Values (@p0, @p1, 'B1', @p2, -1)", data.Store, data.AddItem(adjusted.Item1), adjusted.Item2)
        Next
        data.AddItem("Never adjusted")
        Dim browser As New PageClient()
        browser.SignIn(data.Store)
        Assert.Equal({"Adjusted 30 days ago *", "Adjusted 31 days ago", "Adjusted today *", "Never adjusted"}, browser.Search("txtItemName", "adjusted"))
        Assert.Equal({"Adjusted 30 days ago", "Adjusted 31 days ago", "Adjusted today *", "Never adjusted"}, browser.Search("txtItemName", "adjusted", "txtAdjDays", ""))
    End Sub

    <Fact>
    Public Sub ExportsTheBatchesToExcel()
        Dim data As New StoreData()
        Dim item As String = data.AddItem("Ibuprofen 400")
        data.AddItem("Ibuprofen gel")
        data.Run("Insert Into PSTBATCH Values (@p0, @p1, 'IB-01', @p2, 12.50, 100, 9.75)", data.Store, item, New Date(2027, 3, 31))
        Dim browser As New PageClient()
        browser.SignIn(data.Store)
        browser.Search("txtItemName", "ibuprofen")
        Dim sheet As String = browser.PostBack("btnExcel")
        Assert.Matches("(?i)content-disposition: attachment;filename=[^\r\n]*\.xls\r", browser.Response.Content.Headers.ToString())
        Assert.Matches("<td align=""left"">Ibuprofen 400</td><td align=""left"">IB-01</td><td>\s*<label id=""lblExpDate"">\s*31/03/2027\s*</label>\s*</td>" &
                       "<td align=""right"">12.50</td><td align=""right"">100.00</td><td>\s*</td><td align=""right"">9.75</td>", sheet)
        Assert.Matches("<td align=""left"">Ibuprofen gel</td><td align=""left"">&nbsp;</td>", sheet)
        Assert.DoesNotContain("<form", sheet)
    End Sub

    <Fact>
    Public Sub ShowsThePageClickedOrTypedBeforeSearch()
        Dim data As New StoreData()
        For i As Integer = 1 To 20
            data.AddItem("Item " & i.ToString("00"))
        Next
        Dim secondPage As String() = {"Item 16", "Item 17", "Item 18", "Item 19", "Item 20"}
        Dim browser As New PageClient()
        browser.SignIn(data.Store)
        Assert.Equal(15, browser.Search("txtItemName", "item").Length)
        browser.PostBack("grdItemwiseSearch", "Page$2")
        Assert.Equal(secondPage, browser.Items())
        browser.Open(PageClient.PagePath)
        Assert.Equal(secondPage, browser.Search("txtItemName", "item", "txtPageNo", "2"))
    End Sub

End Class
