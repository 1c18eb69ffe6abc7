''' <summary>
''' Checks that ClsCards keeps the number and suit from its constructor, a state, and five indexed
''' slots 0 to 4, and how out-of-range slot indexes behave.
''' </summary>
Public Class ClsCardsTests

    <Fact>
    Sub CardKeepsNumberSuitSlotsAndState()
        Dim card As New ClsCards(7, 2)
        For n = 0 To 4
            card(n) = n + 10
        Next
        card.State = ClsCards.stateCards.OMOTE

        Assert.Equal(7, card.No)
        Assert.Equal(2, card.Suit)
        For n = 0 To 4
            Assert.Equal(n + 10, card(n))
        Next
        Assert.Equal(ClsCards.stateCards.OMOTE, card.State)
    End Sub

    <Fact>
    Sub OutOfRangeSlotReadsSlotZeroAndDropsWrites()
        Dim card As New ClsCards(1, 1)
        card(0) = 3
        card(4) = 8
        card(-1) = 99
        card(5) = 99

        ' Reads outside 0 to 4 fall back to slot 0, so these give 3.
        Assert.Equal(3, card(-1))
        Assert.Equal(3, card(5))
        Assert.Equal(3, card(0))
        Assert.Equal(8, card(4))
    End Sub

End Class
