''' <summary>
''' Checks how the page is entered and reset, through PageClient. A browser that has not signed in
''' is sent to /Login.aspx, and signing in returns it to the search page, which opens with 50 as the
''' row count. Clear, after a search that filled the grid and set the count to 9, must empty the
''' grid and the item, category and page fields, and put the count back to 50.
''' </summary>
Public Class PageTests

    <Fact>
    Public Sub OpensOnlyForAStoreSignedIn()
        Dim browser As New PageClient()
        browser.Open(PageClient.PagePath)
        Assert.Equal("/Login.aspx", browser.Response.RequestMessage.RequestUri.AbsolutePath)
        Dim page As String = browser.SignIn("S1")
        Assert.Equal(PageClient.PagePath, browser.Response.RequestMessage.RequestUri.AbsolutePath)
        Assert.Matches("<input name=""txtRecCount""[^>]*value=""50""", page)
        Assert.Contains("Stock Adjusted within 30 Days", page)
        Assert.Contains("Item Name / Code", page)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheFormAndTheGrid()
        Dim data As New StoreData()
        data.AddItem("Dextrose 5%")
        Dim browser As New PageClient()
        browser.SignIn(data.Store)
        Assert.Single(browser.Search("txtItemName", "dextrose", "txtCategory", "x", "hidCateory", data.Store & "1C", "txtPageNo", "1", "txtRecCount", "9"))
        browser.PostBack("btnClear")
        Assert.Empty(browser.Items())
        Assert.DoesNotMatch("<input name=""(txtItemName|txtCategory|hidCateory|txtPageNo)""[^>]*value=""[^""]", browser.Html)
        Assert.Matches("<input name=""txtRecCount""[^>]*value=""50""", browser.Html)
    End Sub

End Class
