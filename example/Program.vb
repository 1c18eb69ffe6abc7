''' <summary>
''' dotnet run --project example -- WIDTH HEIGHT SCORE [Right|Left]
''' </summary>
Module Program

    Sub Main(args As String())
        Dim size As New ClsDisplaySize()
        ' Arguments 0 and 1 are the window size, and CInt throws on non-numeric text.
        size.Check(CInt(args(0)), CInt(args(1)))
        Console.WriteLine("Layout: {0}x{1}, type {2}, zoom {3}", size.Width, size.Height, size.Type, size.Zoom)

        Dim dat As New ClsDatFile()
        If dat.LoadData() Then
            Console.WriteLine("Stored: high score {0}, style {1}", dat.gameHiScore, dat.frmStyle)
        Else
            Console.WriteLine("No data yet")
        End If
        ' A missing file leaves the score at 0, so argument 2 is kept unless the stored high score
        ' beats it.
        dat.gameHiScore = Math.Max(dat.gameHiScore, CInt(args(2)))
        ' The optional fourth argument must name a UserStyle exactly; Enum.Parse is case-sensitive
        ' here and throws on any other text.
        If args.Length > 3 Then dat.frmStyle = [Enum].Parse(Of UserStyle)(args(3))
        dat.SaveData()
        Console.WriteLine("Saved: {0},{1}", dat.gameHiScore, dat.frmStyle)

        Dim card As New ClsCards(7, 2)
        card.State = ClsCards.stateCards.OMOTE
        Console.WriteLine("Card: number {0}, suit {1}, state {2}", card.No, card.Suit, card.State)
    End Sub

End Module
