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

End Class
