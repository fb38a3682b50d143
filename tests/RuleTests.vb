''' <summary>
''' The rules of play, on positions set up in a new game between two persons.
''' </summary>
<Collection("Game")>
Public Class RuleTests

    <Fact>
    Public Sub ValidateMove_RefusesPast25_BearsOffAtExactly25_RefusesMoreEnemiesThanAreMoving()
        Ui.Run(Sub()
                   Dim frm As MainFrm = NewBoard()
                   Put(frm.c5, "Red", 2)
                   Dim target As PictureBox = Nothing
                   ' The arguments are the source, the score and the number of moving pieces, and
                   ' target is filled in by reference. From c22, a 4 overshoots and a 3 reaches
                   ' park_green exactly. The two Red pieces on c5 refuse one mover and accept two.
                   ' A 7 from Start is refused, while g4 plus 3 reaches c3.
                   Assert.False(ValidateMove(frm.c22, 4, 1, 0, target))
                   Assert.True(ValidateMove(frm.c22, 3, 1, 0, target))
                   Assert.Same(frm.park_green, target)
                   Assert.False(ValidateMove(frm.c3, 2, 1, 0, target))
                   Assert.True(ValidateMove(frm.c3, 2, 2, 0, target))
                   Assert.Same(frm.c5, target)
                   Assert.False(ValidateMove(frm.Start_Green, 7, 1, 0, target))
                   Assert.True(ValidateMove(frm.g4, 3, 1, 0, target))
                   Assert.Same(frm.c3, target)
               End Sub)
    End Sub

    <Fact>
    Public Sub UpDateScore_GivesEveryTotalOfTheEnabledDice_HighestFirst()
        Ui.Run(Sub()
                   Dim frm As MainFrm = NewBoard()
                   ' With A = 5 and B = 3 the totals are 8 (A,B), 5 (A) and 3 (B), highest first.
                   ' Disabling Die1 leaves only B's 3. With three dice showing 6, 1 and 4, every
                   ' non-empty set gives 11, 10, 7, 6, 5, 4 and 1.
                   frm.Die1.Tag = 5 : frm.Die2.Tag = 3
                   UpDateScore()
                   Assert.Equal({"8 A,B", "5 A", "3 B"}, Score.Select(Function(s) s.Score & " " & s.Members))
                   frm.Die1.Enabled = False
                   UpDateScore()
                   Assert.Equal({"3 B"}, Score.Select(Function(s) s.Score & " " & s.Members))
                   NumberOfDice = 3
                   SetDice()
                   frm.Die1.Tag = 6 : frm.Die2.Tag = 1 : frm.Die3.Tag = 4
                   UpDateScore()
                   Assert.Equal({11, 10, 7, 6, 5, 4, 1}, Score.Select(Function(s) s.Score))
               End Sub)
    End Sub

    <Fact>
    Public Sub GetPossibleMoves_OffersPilesOnlyForScoresThePileDivides_AndDropsDuplicates()
        Ui.Run(Sub()
                   Dim frm As MainFrm = NewBoard()
                   ' The dice give scores of 8, 5 and 3. A pile of two moves only on a score it
                   ' divides, so 8 moves each piece 4 cells (c3 to c7) and the odd 5 and 3 give no
                   ' pile move. A 2 and 2 give the score 2 twice, yet the single move from c3 to
                   ' c5 appears once.
                   Put(frm.c3, "Green", 2)
                   frm.Die1.Tag = 3 : frm.Die2.Tag = 5
                   GetPossibleMoves()
                   Dim piles = PossibleMoves.Where(Function(m) m.DoneAsStack And m.Source Is frm.c3)
                   Assert.Equal({"c7 8"}, piles.Select(Function(m) m.Destination.Name & " " & m.NumberOfMoves))
                   frm.Die1.Tag = 2 : frm.Die2.Tag = 2
                   GetPossibleMoves()
                   Assert.Single(PossibleMoves, Function(m) m.Source Is frm.c3 And m.Destination Is frm.c5 And Not m.DoneAsStack)
               End Sub)
    End Sub

    <Fact>
    Public Sub StrikeCell_SendsThePileBackToItsStart_WithThePictureForTheNewCount()
        Ui.Run(Sub()
                   Dim frm As MainFrm = NewBoard()
                   ' Both struck pieces return, so Start_Red goes from 4 to 6 and c5 is emptied.
                   ' The picture is the red_06 image held on the graphics form.
                   Put(frm.c5, "Red", 2)
                   StrikeCell("Red", frm.c5)
                   Assert.Equal(6, GetNumberOfPiecesInCell(frm.Start_Red))
                   Assert.Equal(0, GetNumberOfPiecesInCell(frm.c5))
                   Assert.Equal("Red", frm.Start_Red.Tag)
                   Assert.Same(Global.Duodecim_Scripta.My.MyProject.Forms.graphics.red_06.Image, frm.Start_Red.Image)
               End Sub)
    End Sub

    <Fact>
    Public Sub Check4Win_WithAPieceStillOut_GoesOn()
        Ui.Run(Sub()
                   Dim frm As MainFrm = NewBoard()
                   ' Five pieces are parked and one is still at Start, so there is no win and the
                   ' stage stays Running.
                   Put(frm.park_green, "Green", 5)
                   Assert.False(Check4Win())
                   Assert.Equal("Running", GameStage)
               End Sub)
    End Sub

    <Fact>
    Public Sub Cell2Verbose_NamesCellsInRomanNumbers()
        Ui.Run(Sub()
                   Dim frm As MainFrm = Ui.Start()
                   ' Track cells read "Racetrack" plus the Roman numeral of their number, an entry
                   ' cell reads "Entry" plus its numeral, and a Start cell gives "Start " with a
                   ' trailing space.
                   Assert.Equal({"Racetrack IV", "Racetrack IX", "Racetrack XIV", "Racetrack XXIV", "Entry III", "Start "},
                                {frm.c4, frm.c9, frm.c14, frm.c24, frm.r3, frm.Start_Green}.Select(Function(c) Cell2Verbose(c)))
               End Sub)
    End Sub

    <Fact>
    Public Sub Computer_PlaysTheHighestProfitFirst()
        Ui.Run(Sub()
                   Dim frm As MainFrm = NewBoard()
                   ' AnalyseGreenMoves leaves PossibleMoves sorted by Profit, highest first, and
                   ' the strike on c5 with the 2 ranks top. When the same 2 and 6 are rolled for a
                   ' computer Green, it plays that strike, which brings Start_Red back to 6.
                   Put(frm.c3, "Green", 1)
                   Put(frm.c5, "Red", 1)
                   frm.Die1.Tag = 2 : frm.Die2.Tag = 6
                   AnalyseGreenMoves()
                   Assert.Equal(PossibleMoves.Select(Function(m) m.Profit).OrderByDescending(Function(p) p), PossibleMoves.Select(Function(m) m.Profit))
                   Assert.Same(frm.c5, PossibleMoves(0).Destination)
                   PlayerSequence(0).myTypeOfPlayer = ComputerOpponent
                   Roll(frm, 2, 6)
                   Assert.Equal(6, GetNumberOfPiecesInCell(frm.Start_Red))
               End Sub)
    End Sub
End Class
