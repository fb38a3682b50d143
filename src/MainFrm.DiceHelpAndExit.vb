' Handles the dice roll and the menu, toolbar and close actions of the main game form. A timer
' tick rolls two or three dice, shows their faces, sums them into DobbelstenenTotaal and hands
' control to ProcessThisTurn. The move-options button lets the player pick one of the analysed
' PossibleMoves and replays it through DoBoardDragDrop as if it had been dragged. Drag events on
' the two park boxes are forwarded to the shared board drag routines. The shared flags
' Waiting4Dice, Waiting4Selection and GameStage decide whether the timer rolls, how the move
' button looks and whether closing asks for confirmation.
Imports System.IO

Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rolls only while Waiting4Dice is set; a tick that arrives after the roll has been taken just
    ''' stops the timer. Each face comes from Int(6 * Rnd()) + 1. Rnd gives a value from 0 up to but
    ''' not including 1, so a draw of 0.7 gives 4.2, Int makes it 4 and the face is 5, which keeps
    ''' every face in 1..6.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick

        If Not Waiting4Dice Then
            Timer.Enabled = False : Exit Sub
        End If
        DiceClickBeingProcessed = True

        Dim DiceFace As Integer
        Randomize()
        'Dice 1
        DiceFace = CInt(Int(6 * Rnd())) + 1

        ' Each die gets both the matching face image and its number in Tag, so the rolled value
        ' can be read from the control as well as seen.
        Select Case DiceFace
            Case 1 : Die1.Image = graphics.pb_dice_1.Image : Die1.Tag = 1
            Case 2 : Die1.Image = graphics.pb_dice_2.Image : Die1.Tag = 2
            Case 3 : Die1.Image = graphics.pb_dice_3.Image : Die1.Tag = 3
            Case 4 : Die1.Image = graphics.pb_dice_4.Image : Die1.Tag = 4
            Case 5 : Die1.Image = graphics.pb_dice_5.Image : Die1.Tag = 5
            Case 6 : Die1.Image = graphics.pb_dice_6.Image : Die1.Tag = 6
        End Select

        ' DobbelstenenTotaal restarts from the first die on every roll. With two dice it ends in
        ' 2..12, and with three in 3..18; for example 5 + 2 + 6 = 13.
        DobbelstenenTotaal = DiceFace
        'Dice 2
        DiceFace = CInt(Int(6 * Rnd())) + 1

        Select Case DiceFace
            Case 1 : Die2.Image = graphics.pb_dice_1.Image : Die2.Tag = 1
            Case 2 : Die2.Image = graphics.pb_dice_2.Image : Die2.Tag = 2
            Case 3 : Die2.Image = graphics.pb_dice_3.Image : Die2.Tag = 3
            Case 4 : Die2.Image = graphics.pb_dice_4.Image : Die2.Tag = 4
            Case 5 : Die2.Image = graphics.pb_dice_5.Image : Die2.Tag = 5
            Case 6 : Die2.Image = graphics.pb_dice_6.Image : Die2.Tag = 6
        End Select
        DobbelstenenTotaal = DobbelstenenTotaal + DiceFace
        'Dice 3, optional
        If NumberOfDice = 3 Then
            DiceFace = CInt(Int(6 * Rnd())) + 1

            Select Case DiceFace
                Case 1 : Die3.Image = graphics.pb_dice_1.Image : Die3.Tag = 1
                Case 2 : Die3.Image = graphics.pb_dice_2.Image : Die3.Tag = 2
                Case 3 : Die3.Image = graphics.pb_dice_3.Image : Die3.Tag = 3
                Case 4 : Die3.Image = graphics.pb_dice_4.Image : Die3.Tag = 4
                Case 5 : Die3.Image = graphics.pb_dice_5.Image : Die3.Tag = 5
                Case 6 : Die3.Image = graphics.pb_dice_6.Image : Die3.Tag = 6
            End Select
            DobbelstenenTotaal = DobbelstenenTotaal + DiceFace
        End If
        'Disable
        Timer.Enabled = False : Waiting4Dice = False

        ' The timer is disabled and Waiting4Dice cleared before this, so later ticks do not roll
        ' again. ProcessThisTurn then works with the fresh total and die Tags.
        Info(PlayerSequence(CurrentPlayer).myAlias & " choose your moves")
        'Now show the options
        ProcessThisTurn()
    End Sub

    ''' <summary>
    ''' Any drag over the form itself hides the three dice markers and parks them back in
    ''' dice_kader_park.
    ''' </summary>
    Private Sub MainFrm_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragEnter
        dice_marker_1.Visible = False
        dice_marker_2.Visible = False
        dice_marker_3.Visible = False
        dice_marker_1.Parent = dice_kader_park
        dice_marker_2.Parent = dice_kader_park
        dice_marker_3.Parent = dice_kader_park
    End Sub

    Private Sub GameRulesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GameRulesToolStripMenuItem.Click
        ' The rules file is looked for next to the executable, whose path is taken from the first
        ' command-line argument, rather than in the current working directory.
        Dim CompleteHelpFileName As String = Path.GetDirectoryName(System.Environment.GetCommandLineArgs(0)) & "\Rules.chm"
        System.Windows.Forms.Help.ShowHelp(Me, CompleteHelpFileName)
    End Sub

    Private Sub AboutDuodecimScriptaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutDuodecimScriptaToolStripMenuItem.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub HistoryOfDuodecimScriptawwwancientgamesorgToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistoryOfDuodecimScriptawwwancientgamesorgToolStripMenuItem.Click
        ' Opens the history page with the system's default handler. A failure to start it is shown
        ' in a message box instead of escaping the handler.
        Try
            System.Diagnostics.Process.Start("https://www.ancientgames.org/ludus-duodecim-scriptorum-duodecim-scripta-the-game-of-twelve-inscriptions/")

        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error while surfing to website.")
        End Try
    End Sub

    Private Sub AboutTheLatinInscriptionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutTheLatinInscriptionToolStripMenuItem.Click
        Inscription.ShowDialog()
    End Sub

    ''' <summary>
    ''' Both park boxes share the board drag routines, with the box under the cursor passed as the
    ''' target.
    ''' </summary>
    Private Sub park_green_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles park_green.DragEnter
        Dim PB As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub park_red_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles park_red.DragEnter
        Dim PB As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, PB)
    End Sub

    ''' <summary>
    ''' On leaving, g3 is passed rather than the sender, the same as in park_red_DragLeave.
    ''' </summary>
    Private Sub park_green_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles park_green.DragLeave
        Dim PB As PictureBox = g3
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub park_red_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles park_red.DragLeave
        Dim PB As PictureBox = g3
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub park_green_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles park_green.DragDrop
        ' The dragged piece is read back from the drag data as a PictureBox, and the park box that
        ' raised the event is the drop target.
        Dim PB As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropOn As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    Private Sub park_red_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles park_red.DragDrop
        Dim PB As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropOn As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    Private Sub move_options_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles move_options.Click
        ' Only Green and Red lead to an analysis and the moves dialog; any other colour goes
        ' straight to the MoveIndex check.
        Select Case PlayerSequence(CurrentPlayer).myColor
            Case "Green"
                AnalyseGreenMoves()
                MovesFrm.ShowDialog()
            Case "Red"
                AnalyseRedMoves()
                MovesFrm.ShowDialog()
        End Select
        Application.DoEvents()
        'We have presumably a move selected
        If MoveIndex = -1 Then Exit Sub
        Dim a As PictureBox = PossibleMoves(MoveIndex).Source
        Dim b As PictureBox = PossibleMoves(MoveIndex).Destination
        'Faking a dragdrop
        Dim fakeSender As Object = b
        MoveStack = PossibleMoves(MoveIndex).DoneAsStack
        ' A stack move carries every piece in the source cell, so 3 pieces there gives
        ' NumberOfPieces2Move 3; otherwise one piece moves.
        If MoveStack Then
            NumberOfPieces2Move = GetNumberOfPiecesInCell(a)
        Else
            NumberOfPieces2Move = 1
        End If
        ' The chosen move's Members go into the destination's Tag before the call. DoBoardDragDrop
        ' then gets the destination as sender and Nothing as drag arguments, so it runs the same
        ' drop logic as a real drag.
        b.Tag = PossibleMoves(MoveIndex).Members
        Dim fakeArgs As System.Windows.Forms.DragEventArgs = Nothing
        DoBoardDragDrop(fakeSender, fakeArgs, a, b)
    End Sub

    ''' <summary>
    ''' The highlighted image appears only while a move selection is awaited; MouseLeave restores
    ''' the matching enabled or disabled image.
    ''' </summary>
    Private Sub move_options_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles move_options.MouseEnter
        If Waiting4Selection Then
            move_options.Image = graphics.moves_gotfocus.Image
        Else
            move_options.Image = graphics.moves_disabled.Image
        End If
    End Sub

    Private Sub move_options_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles move_options.MouseLeave
        If Waiting4Selection Then
            move_options.Image = graphics.moves_enabled.Image
        Else
            move_options.Image = graphics.moves_disabled.Image
        End If
    End Sub

    Private Sub MainFrm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Only a running game asks for confirmation. Yes lets the close go on, while No or Cancel
        ' sets e.Cancel and returns so the form stays open. Every other path reaches End, which
        ' stops the whole process at once.
        If GameStage = "Running" Then
            Dim UsersWhishes As MsgBoxResult = MsgBox("Do you whish to abandon the current game?", _
                                      MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "Game interrupted by User")
            Select Case UsersWhishes
                Case MsgBoxResult.Ok, MsgBoxResult.Yes
                    e.Cancel = False
                Case Else
                    e.Cancel = True
                    Exit Sub
            End Select
        End If
        End ' End hard, called when dialog asks to abandon game
    End Sub

    Private Sub ExitGameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitGameToolStripMenuItem.Click
        'Throw away game
        If GameStage = "Running" Then
            ' OK sets GameStage to Idle before closing, so the Closing handler does not ask a
            ' second time. Cancel logs the choice and the game continues.
            Dim UsersWhishes As MsgBoxResult = MsgBox(" Please confirm to Stop and Exit this game.", _
                                           MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "DuodecimScripta asks:")
            Select Case UsersWhishes
                Case MsgBoxResult.Ok, MsgBoxResult.Yes
                    GameStage = "Idle"
                    Me.Close()
                    Application.Exit()
                    End ' End hard
                Case Else : Log("Game continues..") : Exit Sub
            End Select
        Else
            ' With no game running the form closes straight away, and the Closing handler skips
            ' its question.
            Me.Close()
            Application.Exit()
            End ' End hard
        End If
    End Sub

    Private Sub StopGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopGame.Click
        ' UserBreaksOffGame and the Idle stage are set before the controls are touched. After
        ' that, the cast and moves buttons are greyed, selection waiting ends, and the focus frame
        ' is hidden and returned to park.
        UserBreaksOffGame = True
        GameStage = "Idle"

        Bericht("User has ended this Game", 1)
        Log("User has ended this Game") : Info("Game Idle")
        'Disable Go/Throw/Reset
        GameStage = "Idle"
        pb_cast.Image = graphics.pb_cast_disabled.Image
        move_options.Image = graphics.moves_disabled.Image
        ' DoEvents lets the disabled images repaint before the two buttons are disabled.
        Application.DoEvents()
        pb_cast.Enabled = False
        move_options.Enabled = False
        Waiting4Selection = False
        If focus_kader.Visible Then
            focus_kader.Visible = False
            focus_kader.Parent = park
        End If
        StopGame.Enabled = False

    End Sub

End Class
