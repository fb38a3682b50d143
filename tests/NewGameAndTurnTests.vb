''' <summary>
''' Checks what must carry over, or be reset, between games and turns. The first test stops a game
''' after a Green piece has passed g4 and reached c1, starts a new one, and expects both cells empty
''' (no Image, Tag ""). The second test wins with a 1 and 2 (c22 plus the total of 3 reaches the
''' park), and the new game must enable both dice again. The third makes Green a computer that has
''' no move (c22 plus 5, 6 or 11 overshoots the park). The turn must pass to Red exactly once: Red
''' waits for dice, and no "no possible moves" line is logged for Red.
''' </summary>
<Collection("Game")>
Public Class NewGameAndTurnTests

    <Fact>
    Public Sub NewGame_AfterStop_ClearsEveryBoardCell()
        Ui.Run(Sub()
                   Dim frm As MainFrm = NewBoard()
                   Roll(frm, 4, 1)
                   Drag(frm.Start_Green, frm.g4)
                   Drag(frm.g4, frm.c1)
                   frm.StopGame.PerformClick()
                   NewGame(frm, HumanOpponent, HumanOpponent)
                   For Each cell In {frm.c1, frm.g4}
                       Assert.Null(cell.Image)
                       Assert.Equal("", cell.Tag)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub NewGame_AfterAWinThatSpentTheDice_StartsWithAllDiceEnabled()
        Ui.Run(Sub()
                   Dim frm As MainFrm = NewBoard()
                   Put(frm.park_green, "Green", 5)
                   Put(frm.c22, "Green", 1)
                   Roll(frm, 1, 2)
                   Ui.Answer(Ui.Ok)
                   Drag(frm.c22, frm.park_green)
                   Assert.Equal("Idle", GameStage)
                   NewGame(frm, HumanOpponent, HumanOpponent)
                   Assert.True(frm.Die1.Enabled And frm.Die2.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ComputerWithoutAMove_PassesTheTurnOnce()
        Ui.Run(Sub()
                   Dim frm As MainFrm = NewBoard()
                   PlayerSequence(0).myTypeOfPlayer = ComputerOpponent
                   Put(frm.park_green, "Green", 5)
                   Put(frm.c22, "Green", 1)
                   Roll(frm, 5, 6)
                   Assert.Equal(1, CurrentPlayer)
                   Assert.True(Waiting4Dice)
                   Assert.DoesNotContain("Player Red has no possible moves. Turn goes to next player.", frm.lst_log.Items.Cast(Of String))
               End Sub)
    End Sub
End Class
