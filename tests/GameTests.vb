''' <summary>
''' A game: new game, cast, moves, strike, piles, move list, computer, win, stop, log.
''' </summary>
<Collection("Game")>
Public Class GameTests

    <Fact>
    Public Sub NewGame_ChoosePlayersOk_StartsTheGame()
        Ui.Run(Sub()
                   Dim frm As MainFrm = Ui.Start()
                   ' NewGame queues a single ChoosePlayers answer here, with no Yes first, because
                   ' Ui.Start has just reset GameStage to Idle. Red is the second argument, so
                   ' PlayerSequence(1) must come out as ComputerOpponent.
                   NewGame(frm, HumanOpponent, ComputerOpponent, "Ann")
                   Assert.Equal("Running", GameStage)
                   Assert.Equal({"Ann, cast the dice.", "Game on"}, frm.lst_log.Items.Cast(Of String))
                   Assert.Equal(ComputerOpponent, PlayerSequence(1).myTypeOfPlayer)
                   ' Ui.Start shows the six pieces in park_green, so a new game has moved all six
                   ' into Start_Green.
                   Assert.Equal(6, GetNumberOfPiecesInCell(frm.Start_Green))
               End Sub)
    End Sub

    <Fact>
    Public Sub NewGame_Cancel_StartsNothing()
        Ui.Run(Sub()
                   Dim frm As MainFrm = Ui.Start()
                   ' Cancelling answers exactly one dialog, recorded by its title, and the stage
                   ' stays Idle. CancelWasPressed is expected back at False once the menu click
                   ' returns.
                   Ui.Answer(Sub(f) DirectCast(f, ChoosePlayers).btn_cancel.PerformClick())
                   frm.NewGameToolStripMenuItem.PerformClick()
                   Assert.Equal({"New Game: Choose Players"}, Ui.Seen)
                   Assert.Equal("Idle", GameStage)
                   Assert.False(CancelWasPressed)
               End Sub)
    End Sub

    <Fact>
    Public Sub NewGame_WhileRunning_AsksFirst_NoKeepsTheGame()
        Ui.Run(Sub()
                   Dim frm As MainFrm = NewBoard()
                   ' A 1 and 2 on the dice let Green put one piece on g1, so there is something a
                   ' reset would lose. The single No answers the confirmation, and the piece still
                   ' on g1 shows that the board was left untouched.
                   Roll(frm, 1, 2)
                   Drag(frm.Start_Green, frm.g1)
                   Ui.Answer(Ui.No)
                   frm.NewGameToolStripMenuItem.PerformClick()
                   Assert.Equal("Realy stop current game and reset board?", Ui.Seen.Last())
                   Assert.Equal("Game continues..", frm.status.Text)
                   Assert.Equal(1, GetNumberOfPiecesInCell(frm.g1))
               End Sub)
    End Sub

    <Fact>
    Public Sub NewGamePicture_OpensChoosePlayersAsTheMenuDoes()
        Ui.Run(Sub()
                   Dim frm As MainFrm = Ui.Start()
                   Ui.Answer(Sub(f) DirectCast(f, ChoosePlayers).btn_ok.PerformClick())
                   ' Ui.Click calls the protected OnClick, so the picture box's Click handlers run
                   ' as for a real click. One queued OK for ChoosePlayers is enough because the
                   ' game is idle.
                   Ui.Click(frm.pb_new_game)
                   Assert.Equal("Running", GameStage)
               End Sub)
    End Sub

    <Fact>
    Public Sub Cast_RollsTheDiceAndTellsThePersonToMove()
        Ui.Run(Sub()
                   Dim frm As MainFrm = NewBoard()
                   ' Casting only starts frm.Timer. WaitFor pumps the message loop until
                   ' Waiting4Selection turns True, and only then do both dice Tags hold faces from
                   ' 1 to 6.
                   Ui.Click(frm.pb_cast)
                   Assert.True(frm.Timer.Enabled)
                   WaitFor(Function() Waiting4Selection)
                   Assert.InRange(CInt(frm.Die1.Tag), 1, 6)
                   Assert.InRange(CInt(frm.Die2.Tag), 1, 6)
                   Assert.Equal("Player Green make your moves.", frm.lst_log.Items(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub Cast_WithoutAMove_PassesTheTurn()
        Ui.Run(Sub()
                   Dim frm As MainFrm = NewBoard()
                   ' Five parked pieces and one on c24 leave a single piece to bear off, and it
                   ' needs exactly 1 to reach 25. The 3 and 4 give the totals 7, 4 and 3, which
                   ' all overshoot (24 + 3 = 27), so the turn passes to player index 1.
                   Put(frm.park_green, "Green", 5)
                   Put(frm.c24, "Green", 1)
                   Roll(frm, 3, 4)
                   Assert.Contains("Player Green has no possible moves. Turn goes to next player.", frm.lst_log.Items.Cast(Of String))
                   Assert.Equal(1, CurrentPlayer)
               End Sub)
    End Sub

    <Fact>
    Public Sub Move_FromStartIntoTheRowAlongItAndOntoTheTrack_SpendsTheDiceAndEndsTheTurn()
        Ui.Run(Sub()
                   Dim frm As MainFrm = NewBoard()
                   ' The 2 takes Green from Start to g2 and spends Die1, while Die2 stays enabled
                   ' and the turn stays with index 0. The 3 then takes the piece from g2 to g5.
                   ' With no dice left, the turn goes to Red (index 1) and is logged.
                   Roll(frm, 2, 3)
                   Drag(frm.Start_Green, frm.g2)
                   Assert.False(frm.Die1.Enabled)
                   Assert.True(frm.Die2.Enabled)
                   Assert.Equal(0, CurrentPlayer)
                   Drag(frm.g2, frm.g5)
                   Assert.Equal(1, GetNumberOfPiecesInCell(frm.g5))
                   Assert.Equal(1, CurrentPlayer)
                   Assert.Equal("Turn goes to Player Red", frm.lst_log.Items(1))
                   Roll(frm, 1, 4)
                   Drag(frm.Start_Red, frm.r1)
                   ' Red's 4 carries its piece from r1 onto the shared track at c4, so the cell's
                   ' Tag takes Red's colour, and with both dice spent the turn returns to Green.
                   Drag(frm.r1, frm.c4)
                   Assert.Equal(1, GetNumberOfPiecesInCell(frm.c4))
                   Assert.Equal("Red", frm.c4.Tag)
                   Assert.Equal(0, CurrentPlayer)
               End Sub)
    End Sub

    <Fact>
    Public Sub Strike_SendsTheEnemyPieceBackToItsStart()
        Ui.Run(Sub()
                   Dim frm As MainFrm = NewBoard()
                   ' Put moves one piece of each colour out of its Start, leaving Red five there.
                   ' Green's 2 from c3 lands on the lone Red piece at c5, so the strike brings
                   ' Start_Red back to 6 and c5 changes colour.
                   Put(frm.c3, "Green", 1)
                   Put(frm.c5, "Red", 1)
                   Roll(frm, 2, 6)
                   Drag(frm.c3, frm.c5)
                   Assert.Equal(6, GetNumberOfPiecesInCell(frm.Start_Red))
                   Assert.Equal("Red", frm.Start_Red.Tag)
                   Assert.Equal("Green", frm.c5.Tag)
               End Sub)
    End Sub

    <Fact>
    Public Sub PileDrag_UnderMonoWithoutUser32_MovesOnePiece()
        Ui.Run(Sub()
                   Dim frm As MainFrm = NewBoard()
                   ' Two Green pieces on c3 form a pile. The status text says the Control-key
                   ' state cannot be read, and without it the drag carries only one piece, leaving
                   ' one on each cell.
                   Put(frm.c3, "Green", 2)
                   Roll(frm, 2, 5)
                   Drag(frm.c3, frm.c5)
                   Assert.Equal("USER32.DLL not found or unable to load, can't trap state of Control-Key", frm.status.Text)
                   Assert.Equal(1, GetNumberOfPiecesInCell(frm.c3))
                   Assert.Equal(1, GetNumberOfPiecesInCell(frm.c5))
               End Sub)
    End Sub

    <Fact>
    Public Sub MoveList_PerformSelectedMove_CarriesItOut_ExitCarriesOutNone()
        Ui.Run(Sub()
                   Dim frm As MainFrm = NewBoard()
                   Roll(frm, 2, 3)
                   ' The first answer presses Exit, and Start_Green still holding six shows that
                   ' nothing moved. The second answer selects the first row and reads
                   ' PossibleMoves(MoveIndex).Destination before pressing Move, so the check
                   ' follows the move the form actually chose.
                   Ui.Answer(Sub(f) DirectCast(f, MovesFrm).btn_exit.PerformClick())
                   Ui.Click(frm.move_options)
                   Assert.Equal(6, GetNumberOfPiecesInCell(frm.Start_Green))
                   Dim chosen As PictureBox = Nothing
                   Ui.Answer(Sub(f)
                                 Dim moves As MovesFrm = DirectCast(f, MovesFrm)
                                 moves.lv.Items(0).Selected = True
                                 chosen = PossibleMoves(MoveIndex).Destination
                                 moves.btn_move.PerformClick()
                             End Sub)
                   Ui.Click(frm.move_options)
                   Assert.Equal(1, GetNumberOfPiecesInCell(chosen))
                   Assert.Equal(5, GetNumberOfPiecesInCell(frm.Start_Green))
               End Sub)
    End Sub

    <Fact>
    Public Sub Computer_PlaysItsWholeTurnByItself()
        Ui.Run(Sub()
                   Dim frm As MainFrm = Ui.Start()
                   ' Green is the computer, so no test input follows. WaitFor allows up to 60
                   ' seconds for Red (index 1) to be waiting for dice, and fewer than six pieces
                   ' at Start_Green shows the computer moved at least one.
                   NewGame(frm, ComputerOpponent, HumanOpponent)
                   WaitFor(Function() CurrentPlayer = 1 And Waiting4Dice, 60)
                   Assert.True(GetNumberOfPiecesInCell(frm.Start_Green) < 6)
                   Assert.Contains("Turn goes to Player Red", frm.lst_log.Items.Cast(Of String))
               End Sub)
    End Sub

    <Fact>
    Public Sub Win_LastPieceBorneOff_CrownsTheWinnerAndIdlesTheGame()
        Ui.Run(Sub()
                   Dim frm As MainFrm = NewBoard()
                   ' c22 plus the 3 is exactly 25, the park, so this drag bears off Green's last
                   ' piece. The queued Ok closes the win message, whose text Ui reads from
                   ' msgbox_text.
                   Put(frm.park_green, "Green", 5)
                   Put(frm.c22, "Green", 1)
                   Roll(frm, 3, 1)
                   Ui.Answer(Ui.Ok)
                   Drag(frm.c22, frm.park_green)
                   Assert.Equal("Player Green has born off al pieces and wins the Game!", Ui.Seen.Last())
                   Assert.True(frm.pb_crown.Visible)
                   Assert.Equal("Idle", GameStage)
               End Sub)
    End Sub

    <Fact>
    Public Sub Stop_IdlesTheGameAndTurnsOffCastAndMoves()
        Ui.Run(Sub()
                   Dim frm As MainFrm = NewBoard()
                   ' No answer is queued, so if stopping raised any dialog, Run would fail the
                   ' test with an unexpected dialog.
                   frm.StopGame.PerformClick()
                   Assert.Equal("Idle", GameStage)
                   Assert.Equal("Game Idle", frm.txt_info.Text)
                   Assert.False(frm.pb_cast.Enabled Or frm.move_options.Enabled Or frm.StopGame.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClearButton_EmptiesTheGameLog()
        Ui.Run(Sub()
                   Dim frm As MainFrm = NewBoard()
                   frm.btn_clear.PerformClick()
                   Assert.Empty(frm.lst_log.Items)
               End Sub)
    End Sub
End Class
