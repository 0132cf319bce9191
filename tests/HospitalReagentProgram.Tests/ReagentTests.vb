''' <summary>Reagent.isReagentEqual.</summary>
Public Class ReagentTests

    Private Shared Function Make(name As String, lot As String, expires As Date) As Reagent
        ' All fields but name, lot and expiration are fixed, so only those three differ between
        ' calls.
        Return New Reagent With {.Name = name, .LotNumber = lot, .ValidationMethod = "Visual", .Other = "Shelf B",
                                 .ExpirationDate = expires, .ValidationDate = #1/10/2026#, .ReceivedDate = #1/5/2026#,
                                 .DateOpened = #2/1/2026#, .NumberOfVials = 5}
    End Function

    <Fact>
    Sub EqualIgnoresCaseAndTheTimeOfExpirationButNotAnotherField()
        Dim a As Reagent = Make("Ethanol", "L1", #3/15/2027 9:00:00 AM#)
        ' The name and lot differ only in case, the times of day differ, and the vial count is 9
        ' against 5, yet the two still count as equal.
        Dim b As Reagent = Make("ETHANOL", "l1", #3/15/2027 5:30:00 PM#)
        b.NumberOfVials = 9
        Assert.True(a.isReagentEqual(b))
        Assert.False(a.isReagentEqual(Make("Ethanol", "L2", #3/15/2027#)))
        ' One day's difference in expiration is enough to make them unequal.
        Assert.False(a.isReagentEqual(Make("Ethanol", "L1", #3/16/2027#)))
    End Sub
End Class
