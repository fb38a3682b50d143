''' <summary>
''' Checks the board that a fresh start shows before any game: Game Idle, six pawns in each park,
''' and two enabled dice with the third hidden, which are the six-piece defaults that MenuTests puts
''' back.
''' </summary>
<Collection("Game")>
Public Class StartTests

    <Fact>
    Public Sub Start_ShowsGameIdleWithPawnsInTheParksAndTwoDice()
        Ui.Run(Sub()
                   Dim frm As MainFrm = Ui.Start()
                   Assert.Equal("Game Idle", frm.txt_info.Text)
                   Assert.Equal(6, GetNumberOfPiecesInCell(frm.park_green))
                   Assert.Equal(6, GetNumberOfPiecesInCell(frm.park_red))
                   Assert.Equal(2, NumberOfDice)
                   Assert.True(frm.Die1.Enabled And frm.Die2.Enabled)
                   Assert.False(frm.Die3.Visible)
               End Sub)
    End Sub
End Class
