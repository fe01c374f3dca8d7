''' <summary>
''' For each kind of pick list, the lookup is asked for the test's store code in lower case, and it
''' must answer, as JSON, exactly the one entry whose description holds that code, coded as the item
''' code plus C, G or R.
''' </summary>
Public Class LookupTests

    <Fact>
    Public Sub AnswersTheEntriesThatHoldTheTextTyped()
        Dim data As New StoreData()
        Dim item As String = data.AddItem("Insulin", "Hormone " & data.Store, "Vials " & data.Store, "Cold room " & data.Store)
        Dim browser As New PageClient()
        browser.SignIn(data.Store)
        For Each lookup In {("CATEGORY", "C", "Hormone "), ("GROUP", "G", "Vials "), ("RACK", "R", "Cold room ")}
            Assert.Equal("[{""Code"":""" & item & lookup.Item2 & """,""Description"":""" & lookup.Item3 & data.Store & """}]",
                         browser.Open("/PharmacyStore/StoreLookup.ashx?type=" & lookup.Item1 & "&text=" & data.Store.ToLower()))
        Next
    End Sub

End Class
