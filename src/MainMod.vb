' Runs the turn cycle and board interaction of a two-player race game played with marbles on
' picture-box cells. SwapPlayers hands the turn over, and ProcessThisTurn either performs a
' computer player's first analysed move or prepares a human's options. The mouse and drag handlers
' let a human pick a cell, see the legal targets and drop onto one. DoMoveFromStart marks legal
' targets by setting AllowDrop and writing the letters of the paying dice into each target's Tag;
' DoBoardDragDrop reads those letters back to mark the dice used, strikes enemy pieces, updates
' the Pawns array and animates the move. A cell's Tag therefore holds either its owner color or,
' while a move is pending, die letters, and the order in which Tags are read and overwritten
' matters. State is shared through module-level globals such as CurrentPlayer, PlayerSequence,
' Pawns, Score, PossibleMoves, NumberOfPieces2Move and MoveStack.
Imports System.Drawing.Point
Imports System.Drawing
Imports System.Threading.Thread
Imports System.Windows.Forms
Imports System.Windows.Forms.TextRenderer

Module MainMod
    ''' <summary>
    ''' Hands the turn to the other player and resets the dice, leaving only the cast button
    ''' enabled. For a computer player it casts the dice at once by calling the cast button's click
    ''' handler, so a computer turn starts without any user input.
    ''' </summary>
    Public Sub SwapPlayers()
        ' Set first so the wait-for-dice state is already in place if the computer branch at the
        ' end calls the cast handler.
        Waiting4Dice = True
        ResetDice()
        ' CurrentPlayer cycles 0, 1, 0: from 1 it becomes 2 and wraps back to 0.
        CurrentPlayer = CurrentPlayer + 1
        If CurrentPlayer = 2 Then
            CurrentPlayer = 0
        End If
        ' Player 0 is shown with the green marble and player 1 with the red one; MoveFromA2B uses
        ' the same index-to-color mapping.
        Select Case CurrentPlayer
            Case 0
                MainFrm.pctCurrPlayer.Image = graphics.marble_green.Image
            Case 1
                MainFrm.pctCurrPlayer.Image = graphics.marble_red.Image
        End Select

        Bericht("Turn goes to " & PlayerSequence(CurrentPlayer).myAlias)
        ' Clearing Waiting4Selection makes DoBoardMouseDown ignore board clicks until
        ' ProcessThisTurn sets it again.
        Waiting4Selection = False
        DiceClickBeingProcessed = False
        MainFrm.move_options.Image = graphics.moves_disabled.Image
        MainFrm.move_options.Enabled = False
        MainFrm.pb_cast.Enabled = True
        MainFrm.pb_cast.Image = graphics.pb_cast_enabled.Image
        MainFrm.pctCurrPlayer.Select()
        With PlayerSequence(CurrentPlayer)
            Select Case .myTypeOfPlayer
                Case HumanOpponent
                    MainFrm.txt_info.Text = PlayerSequence(CurrentPlayer).myAlias & ", throw the dice."
                    Bericht(PlayerSequence(CurrentPlayer).myAlias & ", throw the dice.")
                Case ComputerOpponent
                    MainFrm.txt_info.Text = "Computer Opponent " & PlayerSequence(CurrentPlayer).myAlias & " casts the dice."
                    Log("Computer Opponent " & PlayerSequence(CurrentPlayer).myAlias & " casts the die.")
                    Bericht("Computer Opponent " & PlayerSequence(CurrentPlayer).myAlias & " casts the die.")
                    ' The handler is called directly, so for a computer player SwapPlayers does
                    ' not return until that handler returns.
                    MainFrm.pb_cast_Click(vbNull, Nothing)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Called once the dice have a score; it enables the move options and then branches on player
    ''' type. A computer player analyses its moves by color and performs the first entry of
    ''' PossibleMoves through DoBoardDragDrop. DoBoardDragDrop calls back here while dice remain, so
    ''' a whole computer turn runs as a chain of nested calls. For a human player only the list of
    ''' possible moves is computed; the actual move arrives through the mouse and drag handlers.
    ''' </summary>
    Public Sub ProcessThisTurn()
        Try

            ' Checked first so that an abandoned game leaves both the cast button and the move
            ' options disabled and stops the turn chain.
            If UserBreaksOffGame Then
                '
                ' player wants to stop game (maybe because of out of desperation )))
                '
                ' Game Stage set to Idle
                '
                GameStage = "Idle"
                Bericht("User has ended this Game")
                Log("User has ended this Game")
                Info("Game Idle")
                MainFrm.pb_cast.Image = graphics.pb_cast_disabled.Image
                MainFrm.move_options.Image = graphics.moves_disabled.Image
                ' DoEvents processes pending messages so the disabled image is drawn before the
                ' control is disabled.
                Application.DoEvents()
                MainFrm.pb_cast.Enabled = False
                MainFrm.move_options.Enabled = False
                Waiting4Selection = False
                Exit Sub
            End If
            ' The score is refreshed before any analysis, since the moves are computed from it.
            UpDateScore()
            ' From here on, board clicks are accepted by DoBoardMouseDown.
            Waiting4Selection = True
            MainFrm.pb_cast.Image = graphics.pb_cast_disabled.Image
            Application.DoEvents()
            MainFrm.pb_cast.Enabled = False
            DiceClickBeingProcessed = False

            MainFrm.move_options.Enabled = True
            MainFrm.move_options.Image = graphics.moves_enabled.Image

            If PlayerSequence(CurrentPlayer).myTypeOfPlayer = ComputerOpponent Then
                Bericht("Computer Opponent " & PlayerSequence(CurrentPlayer).myAlias & " analyses possible moves.")
                Select Case PlayerSequence(CurrentPlayer).myColor
                    Case "Green"
                        AnalyseGreenMoves()
                    Case "Red"
                        AnalyseRedMoves()

                End Select
                If PossibleMoves Is Nothing Then
                    ' AnalyseGreenMoves / AnalyseRedMoves have already passed the turn.
                    Exit Sub
                End If
                Application.DoEvents()

                ' pick next move to perform 
                MoveIndex = 0
                ' MoveIndex is fixed at 0, so the computer always takes the first candidate and
                ' the order in which the analysis fills PossibleMoves decides its move.
                Dim Ik As PictureBox = PossibleMoves(MoveIndex).Source
                Dim Target As PictureBox = PossibleMoves(MoveIndex).Destination
                Dim Sender As Object = Target
                MoveStack = PossibleMoves(MoveIndex).DoneAsStack
                ' For a stack move every piece in the source cell travels together;
                ' DoBoardDragDrop moves exactly NumberOfPieces2Move pawns of the current color.
                If MoveStack Then
                    NumberOfPieces2Move = GetNumberOfPiecesInCell(Ik)
                Else
                    NumberOfPieces2Move = 1
                End If
                ' The target's Tag receives the die letters of this move, as DoMoveFromStart does
                ' for a human. DoBoardDragDrop reads them to mark the dice used before it replaces
                ' the Tag with the player's color.
                Target.Tag = PossibleMoves(MoveIndex).Members
                ' Target is passed as the sender and no drag arguments are supplied;
                ' DoBoardDragDrop works from the two picture boxes.
                DoBoardDragDrop(Sender, Nothing, Ik, Target)
            Else
                ' For a human the list is built only to learn whether any move exists; the
                ' concrete targets are marked later in DoMoveFromStart when a cell is pressed.
                GetPossibleMoves()
                If PossibleMoves Is Nothing Then
                    Bericht(PlayerSequence(CurrentPlayer).myAlias & " has no possible moves. Turn goes to next player.")
                    SwapPlayers()
                    Exit Sub
                End If
                Bericht(PlayerSequence(CurrentPlayer).myAlias & " make your moves.")
            End If
            Exit Sub
        Catch ex As Exception
            ' The error dump goes to the debug log only when Debugrun is set, while the message
            ' box appears in every case; the other handlers in this module follow the same
            ' pattern.
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))
            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog(ex.InnerException?.Message)
            If Debugrun Then WriteLog(ex.InnerException?.Source)
            If Debugrun Then WriteLog("----------------------")
            MsgBox("[ProcessThisTurn] Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a drag from a cell pressed with the left button. DoBoardMouseDown sets MouseIsDown
    ''' only for a cell of the current player's color, so other cells never start a drag.
    ''' </summary>
    Public Sub DoBoardMouseMove(ByRef sender As Object, ByRef e As System.Windows.Forms.MouseEventArgs)
        Try
            ' make sure we don't come here by accident
            If sender.tag = "" Then
                MouseIsDown = False
                Exit Sub
            End If
            If e.Button = MouseButtons.Left And MouseIsDown Then
                ' DoDragDrop runs until the drop completes or is cancelled, with the cell itself
                ' as the dragged data; Copy matches the effect DoBoardDragEnter grants on targets.
                sender.DoDragDrop(sender, DragDropEffects.Copy)
            End If
            ' Cleared after every move event, so one press starts at most one drag.
            MouseIsDown = False
        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))
            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog(ex.InnerException?.Message)
            If Debugrun Then WriteLog(ex.InnerException?.Source)
            If Debugrun Then WriteLog("----------------------")
            MsgBox("[DoBoardMouseMove] Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Begins a human move. A left click on a cell of the current player's color decides whether
    ''' one piece or the whole stack moves and, through DoMoveFromStart, opens the legal target
    ''' cells for dropping. The first letter of the cell name chooses the kind of start: c for a
    ''' board cell, S for a start area, g or r for an entry-row cell. In debug runs a right click
    ''' shows the cell's state and the board evaluation instead.
    ''' </summary>
    Public Sub DoBoardMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            Dim Ik As PictureBox = sender
            Dim Prefix As String = ""
            ' Clicks are ignored until ProcessThisTurn has prepared the moves.
            If Not Waiting4Selection Then Exit Sub

            Try
                ' if we're a bit slow in clicking the CTRL-key we still want to have stack move
                If GetAsyncKeyState(Keys.ControlKey) < 0 Then
                    MoveStack = True
                Else
                    MoveStack = False
                End If
                ' UI loading and the like make getting the state of the CTRL-key realiable without USER32.DLL
                ' if this call fails to get the status of the CTRL-key we switch MoveStacks off
            Catch ex As Exception
                Log("USER32.DLL not found or unable to load, can't trap state of Control-Key")
                MoveStack = False
            End Try
            If e.Button = MouseButtons.Left Then
                ' Called before any target is opened, so each selection starts from restored cell
                ' tags.
                RestoreAllTags()
                ' only players can MOVE pieces
                If GameStage = "Idle" Then
                    ' Clicking on a cell does not trigger drag/drop stuff when nobody is playing
                    Exit Sub
                End If
                ' Only a cell whose Tag equals the current player's color can be picked; empty
                ' cells have an empty Tag and enemy cells carry the other color.
                If PlayerSequence(CurrentPlayer).myColor = Ik.Tag Then
                    MouseIsDown = True
                    ' All drops are closed first so that only the targets DoMoveFromStart opens
                    ' below accept the piece.
                    DisAllowDropOnAll()
                    Select Case Left(Ik.Name, 1)
                        Case "c"
                            Prefix = "c"
                            DoMoveFromStart(sender, Prefix)
                        Case "S"
                            ' pick either R or G from color
                            Prefix = Left(LCase(PlayerSequence(CurrentPlayer).myColor), 1)
                            DoMoveFromStart(sender, Prefix)
                        Case "g", "r"
                            ' Entry-row cells use prefix e.
                            Prefix = "e"
                            DoMoveFromStart(sender, Prefix)
                    End Select
                End If
                ' end of: if left button
            ElseIf e.Button = MouseButtons.Right And Debugrun Then
                ' display some debug info
                ReDim SimPawns(Pawns.Length - 1)
                ' Fills SimPawns from Pawns element by element before GetSimBoardvalues computes
                ' the GreenValue and RedValue shown in the box.
                For i = 0 To Pawns.Length - 1
                    SimPawns(i) = Pawns(i)
                Next
                GetSimBoardvalues()
                If Ik.Tag = "" Then
                    MsgBox("Empty Cell:" & vbCrLf &
                           "Location Clicked :" & Ik.Name & vbCrLf &
                           "Allow DragDrop : " & Ik.AllowDrop & vbCrLf &
                           "Green Value: " & GreenValue & vbCrLf &
                           "Red Value: " & RedValue & vbCrLf,
                           MsgBoxStyle.Information,
                           "Game says")
                Else
                    MsgBox("Cell:" & vbCrLf &
                           "Location Clicked :" & Ik.Name & vbCrLf &
                           "Allow DragDrop : " & Ik.AllowDrop & vbCrLf &
                           "Tag : " & Ik.Tag & vbCrLf &
                           "Green Value: " & GreenValue & vbCrLf &
                           "Red Value: " & RedValue & vbCrLf,
                           MsgBoxStyle.Information,
                           "Game says")
                End If
            End If
        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))
            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog(ex.InnerException?.Message)
            If Debugrun Then WriteLog(ex.InnerException?.Source)
            If Debugrun Then WriteLog("----------------------")
            MsgBox("[DoBoardMouseDown] Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the cells a picked piece or stack may be dropped on. Each reachable target gets
    ''' AllowDrop set, and its Tag is replaced by the Members of the score entry that pays for it,
    ''' the die letters DoBoardDragEnter and DoBoardDragDrop later read. Every entry in Score is
    ''' tried in turn, so several scores can open several targets, and a later entry reaching the
    ''' same cell overwrites the earlier one's letters. Prefix selects the rule: g or r for leaving
    ''' a start area, e for an entry-row cell, anything else for a board cell.
    ''' </summary>
    Public Sub DoMoveFromStart(ByVal sender As Object, ByVal Prefix As String)
        Try
            Dim Ik As PictureBox = sender
            If Debugrun Then WriteLog("[DoMoveFromStart] Ik=" & Ik.Name & " for prefix=" & Prefix)
            Dim A As PictureBox = Nothing
            Dim Pcs2Move As Integer = 0
            Dim StackMove As Boolean = False
            Dim Steps As Integer = 0
            Dim Valid As Boolean = True
            Dim TargetCell As Integer = -1
            ' Reset to a single piece; only a successful stack check below raises it.
            NumberOfPieces2Move = 1
            ' With no score left the turn cannot continue, so it passes to the other player.
            If Score Is Nothing Then
                Info(PlayerSequence(CurrentPlayer).myAlias & " has used all the score so this turn ends.")
                SwapPlayers()
                Exit Sub
            End If
            ' check if pieces are being moved as stack
            If MoveStack Then
                ' in stack mode you cannot select a score that does not get the entire stack moved
                ' the code below tests if the score will move the entire stack in one turn
                Pcs2Move = GetNumberOfPiecesInCell(Ik)
                ' A stack of n pieces travels the score divided by n cells, so only scores that
                ' are multiples of n qualify. Example: for a stack of 3 with scores 6 and 4, 6 Mod
                ' 3 = 0 gives Steps = 2, while 4 Mod 3 = 1 is skipped.
                For Each Action In Score
                    If Action.Score Mod Pcs2Move = 0 Then
                        Steps = Action.Score / Pcs2Move
                        ' InStr finds the cell name within the list, so g1 to g6 match. An
                        ' entry-row stack may move along its own row while the result stays at or
                        ' below 6; for example, g2 with 2 steps opens g4.
                        If InStr("g1,g2,g3,g4,g5,g6", Ik.Name) Then
                            TargetCell = CInt(Right(Ik.Name, 1)) + Steps
                            If TargetCell <= 6 Then
                                StackMove = True
                                A = MainFrm.Controls("g" & TargetCell)
                                A.AllowDrop = True
                                A.Tag = Action.Members
                            End If
                        End If
                        If InStr("r1,r2,r3,r4,r5,r6", Ik.Name) Then
                            TargetCell = CInt(Right(Ik.Name, 1)) + Steps
                            If TargetCell <= 6 Then
                                StackMove = True
                                A = MainFrm.Controls("r" & TargetCell)
                                A.AllowDrop = True
                                A.Tag = Action.Members
                            End If
                        End If
                        ' ValidateMove writes its own destination back into TargetCell and A
                        ' through ByRef, so after this call A is the cell it computed, which may
                        ' differ from the entry-row cell opened just above.
                        Valid = ValidateMove(Ik, Steps, Pcs2Move, TargetCell, A)
                        If Valid Then
                            StackMove = True
                            A.AllowDrop = True
                            A.Tag = Action.Members
                        End If
                    End If
                Next
                ' No score moves the whole stack, so the player is told and all drops are closed
                ' again.
                If Not StackMove Then
                    MsgBox("No combination of your dice can move all the pieces in the selected stack." & vbCrLf &
                           "Entire stacks can only be moved with a score that is a multitude of the number of pieces in the stack.",
                           MsgBoxStyle.Exclamation,
                           "Game says:")
                    DisAllowDropOnAll()
                    Exit Sub
                End If
                ' The stack size becomes the count DoBoardDragDrop moves, and it also skips the
                ' single-piece loop below.
                NumberOfPieces2Move = Pcs2Move
            End If


            ' now get the start position  "Ik" (e/g/r)  regardless of stack move, it is always one pawn
            If NumberOfPieces2Move = 1 Then
                ' all the previous checks have determined in the analyze procedure and are of no effect in this routine
                For Each Action In Score
                    Select Case Prefix
                        ' For an entry-row piece, the same score may open both the next cell in
                        ' its own row and, if ValidateMove accepts it, the board cell that
                        ' ValidateMove computes.
                        Case "e"
                            Steps = Action.Score
                            If InStr("g1,g2,g3,g4,g5,g6", Ik.Name) Then
                                TargetCell = CInt(Right(Ik.Name, 1)) + Steps
                                If TargetCell <= 6 Then
                                    A = MainFrm.Controls("g" & TargetCell)
                                    A.AllowDrop = True
                                    A.Tag = Action.Members
                                End If
                            End If
                            If InStr("r1,r2,r3,r4,r5,r6", Ik.Name) Then
                                TargetCell = CInt(Right(Ik.Name, 1)) + Steps
                                If TargetCell <= 6 Then
                                    A = MainFrm.Controls("r" & TargetCell)
                                    A.AllowDrop = True
                                    A.Tag = Action.Members
                                End If
                            End If
                            Steps = Action.Score
                            Valid = ValidateMove(Ik, Steps, NumberOfPieces2Move, TargetCell, A)
                            If Debugrun Then WriteLog("[DoMoveFromStart] Entryrow: move from " & Ik.Name & " valid=" & Valid)
                            If Valid Then
                                If Debugrun Then WriteLog("[DoMoveFromStart] entryrow: allowing drop on " & A.Name & " using score of " & Action.Score)
                                A.AllowDrop = True
                                A.Tag = Action.Members
                            End If
                        Case "g", "r"
                            ' Leaving a start area lands on the entry-row cell numbered by the
                            ' score; for example, Green with a score of 4 opens g4, and scores
                            ' above 6 open nothing.
                            If Action.Score <= 6 Then
                                A = MainFrm.Controls(Prefix & Action.Score.ToString)
                                A.AllowDrop = True
                                A.Tag = Action.Members
                            End If
                        Case Else
                            Steps = Action.Score
                            ' For a board cell, ValidateMove adds the score to the cell number; 25
                            ' means the player's park and anything higher is rejected.
                            Valid = ValidateMove(Ik, Steps, NumberOfPieces2Move, TargetCell, A)
                            If Debugrun Then WriteLog("[DoMoveFromStart] ELSE: move from " & Ik.Name & " valid=" & Valid)
                            If Valid Then
                                If Debugrun Then WriteLog("[DoMoveFromStart] ELSE: allowing drop on " & A.Name & " using score of " & Action.Score)
                                A.AllowDrop = True
                                A.Tag = Action.Members
                            End If
                    End Select

                Next
            End If

            Exit Sub
        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))
            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog(ex.InnerException?.Message)
            If Debugrun Then WriteLog(ex.InnerException?.Source)
            If Debugrun Then WriteLog("----------------------")
            MsgBox("[DoMoveFromStart] Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Completes a move from pb_source to pb_sender, the drop target, for the current player. It
    ''' strikes enemy pieces on the target, moves NumberOfPieces2Move pawns, animates, marks the
    ''' paying dice used and fixes both cells' Tags before deciding whether the turn continues. It
    ''' is reached both from a human drop and directly from ProcessThisTurn for a computer move. The
    ''' die letters must be read from the target's Tag before that Tag is overwritten with the
    ''' player's color.
    ''' </summary>
    Public Sub DoBoardDragDrop(ByRef sender As Object, ByRef e As System.Windows.Forms.DragEventArgs, pb_source As PictureBox, pb_sender As PictureBox)
        Try
            If UserBreaksOffGame Then Exit Sub
            If MainFrm.focus_kader.Visible Then
                MainFrm.focus_kader.Visible = False
                MainFrm.focus_kader.Parent = MainFrm.park
            End If
            ' Dropping back onto the start cell changes nothing and uses no dice.
            If pb_sender.Name = pb_source.Name Then
                Exit Sub
            End If
            Dim Done As Integer = 0
            Dim KleurTeVerwijderen As String = ""
            Dim Suffix As String = ""
            ' source cell can be a playerpicutrebox like g1 or r2
            ' dest cell cab be a playerpicutrebox namend g1  or r2
            ' or a normal cell which is named  c1..c24
            ' the routine processes when a marble is dropped to the target cell.
            ' if the target is occupied by an enemy disk with only one marble
            ' then that piece is striked and the players is warned.
            '
            ' if the target cell is either free or holds one or more pieces of same
            ' colour then the move will proceed.
            ' and the appropriate houskeeping operations will take place.


            Select Case PlayerSequence(CurrentPlayer).myColor
                Case "Green"
                    KleurTeVerwijderen = "Red"
                Case "Red"
                    KleurTeVerwijderen = "Green"
            End Select

            ' find number of pieces in source cell
            ' check if the target cell has an enemy piece
            ' need to use NumberOfPieces2Move

            If NumberOfPieces2Move = 1 Then
                Suffix = " strikes piece(s) on "
            Else
                Suffix = " strikes pile of " & NumberOfPieces2Move & " pieces on "
            End If

            ' now check the striking part
            ' if someone else on that cell dude from the other player then
            ' strike his sorry butt from the board.
            For i = 0 To Pawns.Length - 1
                ' Any one enemy pawn on the target triggers StrikeCell, which sends every enemy
                ' pawn there back to its start area, so the search stops after the first hit. For
                ' human moves, ValidateMove opens an enemy cell only when it holds no more pieces
                ' than are moving.
                If Pawns(i).MyColor = KleurTeVerwijderen And Pawns(i).MyCurrentLocation = pb_sender.Name Then
                    Bericht(PlayerSequence(CurrentPlayer).myAlias & Suffix & Cell2Verbose(pb_sender))
                    StrikeCell(KleurTeVerwijderen, pb_sender)
                    Exit For
                    ' done striking jump out and do the rest for moving
                End If
            Next

            If NumberOfPieces2Move = 1 Then
                Suffix = " moves a piece from " & Cell2Verbose(pb_source) & " to "
            Else
                Suffix = " moves a pile of " & NumberOfPieces2Move & " pieces from " & Cell2Verbose(pb_source) & " to "
            End If
            ' number of pieces to be moved is contained in NumberOfPieces2Move
            ' is filled when dragging starts, with value from "GetNumberOfPiecesInCell"
            ' which returns zero if the cell (sourcecell) is empty, otherwise
            ' it returns the amout of pieces to be moved.
            '
            ' we just need to do a loop until NumberOfPieces2Move has been met and then
            ' exit that loop and that should do.
            ' Done pertains to the number ofpieces identified as being moved
            For i = 0 To Pawns.Length - 1
                ' Relocates the first NumberOfPieces2Move pawns of the current color found on the
                ' source. With a stack of 3 and NumberOfPieces2Move of 3, all three move; with 1,
                ' only the first one found moves.
                If Pawns(i).MyCurrentLocation = pb_source.Name And Pawns(i).MyColor = PlayerSequence(CurrentPlayer).myColor Then
                    Pawns(i).MyCurrentLocation = pb_sender.Name
                    Done += 1
                    If Done = NumberOfPieces2Move Then
                        Bericht(PlayerSequence(CurrentPlayer).myAlias & Suffix & Cell2Verbose(pb_sender))
                        Exit For
                    End If
                End If
            Next

            ' Pawns already holds the new locations when MoveFromA2B and SetCellImage run.
            MoveFromA2B(pb_source, pb_sender)
            SetCellImage(pb_sender)
            MainFrm.dice_marker_1.Visible = False
            MainFrm.dice_marker_2.Visible = False
            MainFrm.dice_marker_3.Visible = False
            MainFrm.dice_marker_1.Parent = MainFrm.dice_kader_park
            MainFrm.dice_marker_2.Parent = MainFrm.dice_kader_park
            MainFrm.dice_marker_3.Parent = MainFrm.dice_kader_park
            ' Members is a comma-separated list of die letters, with A, B and C standing for Die1
            ' to Die3; a Tag of A,C greys out Die1 and Die3.
            For Each DieLetter As String In CType(pb_sender.Tag.split(","), String())
                Select Case DieLetter
                    Case "A"
                        MainFrm.Die1.Image = graphics.pb_dice_used.Image
                        MainFrm.Die1.Enabled = False
                    Case "B"
                        MainFrm.Die2.Image = graphics.pb_dice_used.Image
                        MainFrm.Die2.Enabled = False
                    Case "C"
                        MainFrm.Die3.Image = graphics.pb_dice_used.Image
                        MainFrm.Die3.Enabled = False
                End Select
            Next
            ' correct Tags
            pb_sender.Tag = PlayerSequence(CurrentPlayer).myColor

            ' A source left empty gets an empty Tag, which DoBoardMouseMove and DoBoardMouseDown
            ' treat as a cell with nothing to pick.
            If GetNumberOfPiecesInCell(pb_source) = 0 Then
                pb_source.Tag = ""
            Else
                pb_source.Tag = CellPopulationColor
            End If

            ' Tags are restored before the win check, which ends the move without any further turn
            ' handling.
            RestoreAllTags()

            ' if all parking full then reset game and announce the winner
            If Check4Win() Then Exit Sub

            ' See If there ARE per turn any moves left.

            Select Case NumberOfDice
                ' The turn ends when every die in use is disabled; with 2 dice, Die3 is not
                ' checked.
                Case 2
                    If Not MainFrm.Die1.Enabled And Not MainFrm.Die2.Enabled Then
                        SwapPlayers()
                        Exit Sub
                    End If
                Case 3
                    If Not MainFrm.Die1.Enabled And Not MainFrm.Die2.Enabled And Not MainFrm.Die3.Enabled Then
                        SwapPlayers()
                        Exit Sub
                    End If
            End Select
            ' before handing over we should give a try for the
            ' next move as well... or NOT !!!
            ' its to let the play currently playing a bit think or sufer along

            ' if we do, code below for getting a new set of moves
            ' hands control over to ProcessThisTurn, wich here takes care of the next move
            Call UpDateScore()
            ' The remaining dice may still allow no legal move, in which case the turn passes at
            ' once.
            Call GetPossibleMoves()
            If PossibleMoves Is Nothing Then
                Bericht(PlayerSequence(CurrentPlayer).myAlias & " has no more possible moves. Turn goes to next player.")
                SwapPlayers()
                Exit Sub
            End If
            ' if we get here then it was a simple move, no striking, but more moves are to be performed
            ' controle given back to current player,  unless a computer opponent
            Select Case PlayerSequence(CurrentPlayer).myTypeOfPlayer
                Case HumanOpponent
                    MainFrm.txt_info.Text = PlayerSequence(CurrentPlayer).myAlias & ", choose your next move(s)."
                    Bericht(PlayerSequence(CurrentPlayer).myAlias & ", choose your next move(s).")
                Case ComputerOpponent
                    MainFrm.txt_info.Text = "Computer Opponent " & PlayerSequence(CurrentPlayer).myAlias & " analyses remaining move(s)."
                    Bericht("Computer Opponent " & PlayerSequence(CurrentPlayer).myAlias & " analyses remaining move(s).")
                    ' For a computer player this re-enters ProcessThisTurn, which performs the
                    ' next move and calls back here until the dice are used up, no move remains or
                    ' the game is won.
                    ProcessThisTurn()
            End Select
            Exit Sub
        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))
            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog(ex.InnerException?.Message)
            If Debugrun Then WriteLog(ex.InnerException?.Source)
            If Debugrun Then WriteLog("----------------------")
            MsgBox("[DoBoardDragDrop] Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Declares the current player the winner when that player's park holds NumberOfPieces pieces,
    ''' sets the game to Idle and disables the cast, move and stop controls; it returns True only in
    ''' that case.
    ''' </summary>
    Function Check4Win() As Boolean
        Check4Win = False
        Dim Cnt As Integer = 0
        Select Case PlayerSequence(CurrentPlayer).myColor
            Case "Green"
                Cnt = GetNumberOfPiecesInCell(MainFrm.park_green)
            Case "Red"
                Cnt = GetNumberOfPiecesInCell(MainFrm.park_red)
        End Select
        If Cnt = NumberOfPieces Then
            'Game is Won.
            MsgBox(PlayerSequence(CurrentPlayer).myAlias & " has born off al pieces and wins the Game!", MsgBoxStyle.Exclamation, "Game Over")
            Bericht("Game over, " & PlayerSequence(CurrentPlayer).myAlias & " wins the Game.")
            Log("Game over, " & PlayerSequence(CurrentPlayer).myAlias & " wins the Game.")
            Info(PlayerSequence(CurrentPlayer).myAlias & " has won.")
            GameStage = "Idle"
            Check4Win = True
            MainFrm.pb_crown.Visible = True
            MainFrm.pb_crown.BringToFront()
            MainFrm.pb_cast.Image = graphics.pb_cast_disabled.Image
            MainFrm.move_options.Image = graphics.moves_disabled.Image
            Application.DoEvents()
            MainFrm.pb_cast.Enabled = False
            MainFrm.move_options.Enabled = False
            MainFrm.StopGame.Enabled = False
        End If
    End Function

    ''' <summary>
    ''' Computes the destination of moving MovenPlaces cells from Pb_source, returns it through the
    ''' ByRef BestemmingNummer and Pb, and then decides legality. A start area lands on the player's
    ''' entry-row cell numbered by the score, rejected above 6. A board cell cN lands on c(N +
    ''' score), where 25 means the player's park and more than 25 is rejected; an entry-row cell
    ''' lands on the board cell numbered by the score. The move is also rejected when the
    ''' destination carries the opponent's color with more pieces than AantalInStack.
    ''' </summary>
    Public Function ValidateMove(ByRef Pb_source As PictureBox, ByRef MovenPlaces As Integer, ByRef AantalInStack As Integer, ByRef BestemmingNummer As Integer, ByRef Pb As PictureBox) As Boolean
        ValidateMove = True
        Dim Tegenstander As String = ""
        Select Case Left(Pb_source.Name, 1)
            Case "S"
                BestemmingNummer = MovenPlaces
                If BestemmingNummer > 6 Then
                    ValidateMove = False
                    Exit Function
                End If
                Select Case PlayerSequence(CurrentPlayer).myColor
                    Case "Green"
                        Pb = MainFrm.Controls("g" & MovenPlaces.ToString)
                    Case "Red"
                        Pb = MainFrm.Controls("r" & MovenPlaces.ToString)
                End Select

            Case "c"
                ' Example: c20 with a score of 5 gives 25, the park; with 6 it gives 26 and the
                ' move is refused.
                BestemmingNummer = CInt(Replace(Pb_source.Name, "c", ""))
                BestemmingNummer = BestemmingNummer + MovenPlaces
                If BestemmingNummer > 25 Then
                    ValidateMove = False
                    Exit Function
                End If
                If BestemmingNummer = 25 Then
                    Select Case PlayerSequence(CurrentPlayer).myColor
                        Case "Green"
                            Pb = MainFrm.park_green
                        Case "Red"
                            Pb = MainFrm.park_red
                    End Select
                Else
                    Pb = MainFrm.Controls("c" & BestemmingNummer.ToString)
                End If

            Case "r", "g"
                BestemmingNummer = MovenPlaces
                Pb = MainFrm.Controls("c" & MovenPlaces.ToString)
        End Select
        Select Case PlayerSequence(CurrentPlayer).myColor
            Case "Green"
                Tegenstander = "Red"
            Case "Red"
                Tegenstander = "Green"
        End Select
        ' nvl turns an empty or missing Tag into X, which never equals a color, so only cells
        ' tagged with the opponent's color are counted. A single piece may hit one enemy piece and
        ' a stack of 2 up to 2, while 3 enemy pieces block both.
        If nvl(Pb.Tag, "X") = Tegenstander Then
            If GetNumberOfPiecesInCell(Pb) > AantalInStack Then
                ValidateMove = False
                Exit Function
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns X unless it is Nothing or of zero length, in which case Z is returned; any exception
    ''' while testing also yields Z.
    ''' </summary>
    Public Function nvl(ByRef X As String, Z As String) As String
        'Validatie op inhoud van Y, en indien Y Null of leeg dan
        'vervangingswaarde Z gebruiken  (als Y dus gevuld dan X=Y) Anders X=Z.)
        Dim Y As String = ""
        Try
            If X Is Nothing Then
                Y = Z
            Else
                If Len(X) = 0 Then
                    Y = Z
                Else
                    Y = X
                End If
            End If
        Catch ex As Exception
            Y = Z
        Finally
            nvl = Y
        End Try
    End Function

    ''' <summary>
    ''' Shows which dice the hovered target would use. Each die letter in the target's Tag places
    ''' the matching marker over Die1, Die2 or Die3, and the focus frame is laid over the cell.
    ''' Windows Forms raises drag events only on controls with AllowDrop set, so this runs over
    ''' opened targets, whose Tags hold die letters.
    ''' </summary>
    Public Sub DoBoardDragEnter(ByRef sender As Object, ByRef e As System.Windows.Forms.DragEventArgs, pb As PictureBox)
        Try
            Dim Ik As PictureBox = sender
            ' Copy matches the effect offered by DoBoardMouseMove, which lets the drop be
            ' accepted.
            e.Effect = DragDropEffects.Copy
            For Each DieLetter As String In CType(pb.Tag.split(","), String())
                Select Case DieLetter
                    Case "A"
                        MainFrm.dice_marker_1.Parent = MainFrm.Die1
                        MainFrm.dice_marker_1.Location = New System.Drawing.Point(0, 0)
                        MainFrm.dice_marker_1.Visible = True
                        MainFrm.dice_marker_1.BringToFront()
                    Case "B"
                        MainFrm.dice_marker_2.Parent = MainFrm.Die2
                        MainFrm.dice_marker_2.Location = New System.Drawing.Point(0, 0)
                        MainFrm.dice_marker_2.Visible = True
                        MainFrm.dice_marker_2.BringToFront()
                    Case "C"
                        MainFrm.dice_marker_3.Parent = MainFrm.Die3
                        MainFrm.dice_marker_3.Location = New System.Drawing.Point(0, 0)
                        MainFrm.dice_marker_3.Visible = True
                        MainFrm.dice_marker_3.BringToFront()
                End Select
            Next

            MainFrm.focus_kader.Parent = Ik
            MainFrm.focus_kader.Location = New System.Drawing.Point(0, 0)
            MainFrm.focus_kader.Visible = True
            MainFrm.focus_kader.BringToFront()

        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))
            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog(ex.InnerException?.Message)
            If Debugrun Then WriteLog(ex.InnerException?.Source)
            If Debugrun Then WriteLog("----------------------")
            MsgBox("[DoBoardDragEnter] Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Undoes DoBoardDragEnter: the markers go back, hidden, to their parking control, and the
    ''' focus frame returns to the park.
    ''' </summary>
    Public Sub DoBoardDragLeave(ByRef sender As Object, ByRef e As System.EventArgs, ByRef pb As PictureBox)
        Try
            MainFrm.dice_marker_1.Visible = False
            MainFrm.dice_marker_2.Visible = False
            MainFrm.dice_marker_3.Visible = False
            MainFrm.dice_marker_1.Parent = MainFrm.dice_kader_park
            MainFrm.dice_marker_2.Parent = MainFrm.dice_kader_park
            MainFrm.dice_marker_3.Parent = MainFrm.dice_kader_park
            If MainFrm.focus_kader.Visible Then
                MainFrm.focus_kader.Visible = False
                MainFrm.focus_kader.Parent = MainFrm.park
            End If
            Exit Sub
        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))
            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog(ex.InnerException?.Message)
            If Debugrun Then WriteLog(ex.InnerException?.Source)
            If Debugrun Then WriteLog("----------------------")
            MsgBox("[DoBoardDragLeave] Error: " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Only clears the ZetMetMuisToegestaan flag whenever the pointer enters a cell.
    ''' </summary>
    Public Sub DoBoardMouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        ZetMetMuisToegestaan = False
        Exit Sub
    End Sub

    ''' <summary>
    ''' Hides the focus frame when the pointer leaves a cell, but only while a move selection is
    ''' pending.
    ''' </summary>
    Public Sub DoBoardMouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        If Waiting4Selection Then
            MainFrm.focus_kader.Visible = False
            MainFrm.focus_kader.Parent = MainFrm.park
            MainFrm.focus_kader.Location = New System.Drawing.Point(0, 0)
        End If
    End Sub

    ''' <summary>
    ''' A click on the check mark parks it; clicks on other cells do nothing here.
    ''' </summary>
    Public Sub DoBoardCellClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If CType(sender, PictureBox).Name = "vink" Then ParkVink()
    End Sub


    ''' <summary>
    ''' Animates a piece or stack travelling from Bron to Bestemming by moving the pb_temp picture
    ''' across the form, then gives the destination that picture's image. KillAction marks the
    ''' return of struck pieces, which belong to the other player, so a single piece is drawn in the
    ''' opponent's marble color. For a stack, the source's current image is copied before
    ''' SetCellImage redraws the source, which is why that call comes after the image choice.
    ''' </summary>
    Public Sub MoveFromA2B(ByRef Bron As PictureBox, ByRef Bestemming As PictureBox, Optional ByVal KillAction As Boolean = False)
        Try

            If KillAction Then
                If NumberOfPieces2Move = 1 Then
                    Select Case CurrentPlayer
                        Case 0
                            MainFrm.pb_temp.Image = graphics.marble_red.Image
                        Case 1
                            MainFrm.pb_temp.Image = graphics.marble_green.Image
                    End Select
                Else
                    MainFrm.pb_temp.Image = Bron.Image
                End If
            Else
                If NumberOfPieces2Move = 1 Then
                    Select Case CurrentPlayer
                        Case 0
                            MainFrm.pb_temp.Image = graphics.marble_green.Image
                        Case 1
                            MainFrm.pb_temp.Image = graphics.marble_red.Image
                    End Select
                Else
                    MainFrm.pb_temp.Image = Bron.Image
                End If

            End If

            ' set cell image to reflect the number of pieces Left in the cell
            Call SetCellImage(Bron)

            ' images are ready, start animation

            MainFrm.pb_temp.Parent = MainFrm
            ' pb_temp is a child of the form, so the source and destination Locations are used as
            ' form coordinates.
            MainFrm.pb_temp.Location = Bron.Location
            Application.DoEvents()
            MainFrm.pb_temp.Visible = True
            Dim Xinc As Single
            Dim Yinc As Single
            Dim Dif As Single
            Dim Stp As Long
            Dim WaitTime As Integer = 10
            Dim Step1 As Integer = 50
            MainFrm.pb_temp.BringToFront()
            Dim Xpos As Long = MainFrm.pb_temp.Location.X
            Dim Ypos As Long = MainFrm.pb_temp.Location.Y
            Dim XDest As Long = Bestemming.Location.X
            Dim YDest As Long = Bestemming.Location.Y

            ' Cells on the same row slide 4 pixels every 10 ms; otherwise the picture steps 10
            ' pixels vertically every 50 ms, with X advanced in proportion.
            If Ypos = YDest Then
                'move horizontal direction
                Dif = 1
                If XDest > Xpos Then
                    Stp = 4
                Else
                    Stp = -4
                End If
                Yinc = Ypos
                For Xinc = Xpos To XDest Step (Stp * Dif)
                    MainFrm.pb_temp.Location = New System.Drawing.Point(Xinc, Yinc)
                    Application.DoEvents()
                    Sleep(WaitTime)
                    MainFrm.pb_temp.BringToFront()
                Next
                ' The loop steps by 4 and can stop short of the exact X, so the final position is
                ' set directly.
                MainFrm.pb_temp.Left = Bestemming.Left

            Else
                If YDest > Ypos Then
                    Stp = 10
                Else
                    Stp = -10
                End If
                ' Dif is the X change per vertical pixel: from (100, 200) to (160, 260) it is 60 /
                ' 60 = 1, so each 10-pixel step in Y also adds 10 to X.
                Dif = (XDest - Xpos) / Math.Abs(Ypos - YDest)
                Xinc = Xpos
                For Yinc = Ypos To YDest Step Stp
                    Xinc += (Dif * Math.Abs(Stp))
                    MainFrm.pb_temp.Location = New System.Drawing.Point(Xinc, Yinc)
                    Application.DoEvents()
                    Sleep(Step1)
                    MainFrm.pb_temp.BringToFront()
                Next
                ' The final position is set to the destination exactly, whatever position the
                ' stepped loop reached.
                MainFrm.pb_temp.Left = Bestemming.Left
                MainFrm.pb_temp.Top = Bestemming.Top
            End If
            MainFrm.pb_temp.BringToFront()
            Bestemming.BringToFront()
            ' The destination keeps the moving image until it is redrawn, for example by
            ' SetCellImage in DoBoardDragDrop or by the count image in StrikeCell.
            Bestemming.Image = MainFrm.pb_temp.Image
            MainFrm.pb_temp.Visible = False
            MainFrm.pb_temp.Location = New System.Drawing.Point(0, 0)

            Exit Sub
        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog("[MoveFromA2B] Error")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))
            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog("----------------------")
            MsgBox("[MoveFromA2B] Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the opponent's pieces on Bestemming back to that color's start area. It updates Pawns,
    ''' flashes the highlight for one second and animates the return, then shows the start area's
    ''' new count image.
    ''' </summary>
    Public Sub StrikeCell(ByVal KleurTeVerwijderen As String, ByVal Bestemming As PictureBox)
        Try
            Dim Restant As PictureBox = Nothing
            Dim i As Integer = 0
            Dim Struck As Integer = 0
            Select Case KleurTeVerwijderen
                Case "Green"
                    Restant = MainFrm.Start_Green
                Case "Red"
                    Restant = MainFrm.Start_Red
            End Select

            ' first we reset the pawn's "status" (what cell is it on)
            ' every pawn on the destination cell is now set to ON-THE-RESTANT cell
            For i = 0 To Pawns.Length - 1
                ' The first pass moves only pawns of the struck color and counts them for the log
                ' message.
                If Pawns(i).MyColor = KleurTeVerwijderen And Pawns(i).MyCurrentLocation = Bestemming.Name Then
                    Pawns(i).MyCurrentLocation = Restant.Name
                    Struck += 1
                End If
            Next
            If Struck = 1 Then
                Log("Striking a " & KleurTeVerwijderen & " piece on destination.")
            Else
                Log("Striking a " & KleurTeVerwijderen & " stack of pieces on destination.")
            End If
            Application.DoEvents()
            MainFrm.highlight.Parent = Bestemming
            MainFrm.highlight.Location = New System.Drawing.Point(0, 0)
            MainFrm.highlight.BringToFront()
            MainFrm.highlight.Visible = True
            Application.DoEvents()
            Sleep(1000)
            MainFrm.highlight.Visible = False
            MainFrm.highlight.Parent = MainFrm.park

            ' now move all pieces form destination to target Restant cell
            For i = 0 To Pawns.Length - 1
                ' The second pass moves any pawn still recorded on the destination, whatever its
                ' color.
                If Pawns(i).MyCurrentLocation = Bestemming.Name Then
                    Pawns(i).MyCurrentLocation = Restant.Name
                End If
            Next

            ' KillAction set to True makes the animation use the struck color's marble for a
            ' single piece.
            MoveFromA2B(Bestemming, Restant, True)

            ' naar restant kopieren
            Restant.Tag = KleurTeVerwijderen

            ' het aantal Restant stukken aftellen
            Dim CellPop As Integer = GetNumberOfPiecesInCell(Restant)

            ' en uitlezen
            Dim PicToShow As PictureBox = Nothing
            ' The count image is found by name: the color in lower case, an underscore, then the
            ' count padded to two digits, so 3 Green pieces give green_03 and 12 give green_12.
            PicToShow = graphics.Controls(LCase(KleurTeVerwijderen) & "_" & Right("0" & CellPop.ToString, 2))

            ' toekennen
            Restant.Image = PicToShow.Image
            PicToShow = Nothing
            LeegStatus()
            Exit Sub
        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog("[MoveFromA2B] Error")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))
            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog("----------------------")
            MsgBox("[StrikeCell] Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the check mark and reparents it to the park control, recording the park as its
    ''' location.
    ''' </summary>
    Public Sub ParkVink()
        MainFrm.vink.Visible = False
        MainFrm.vink.Parent = MainFrm.park
        MainFrm.vink.Location = New System.Drawing.Point(0, 0)
        VinkLocation = MainFrm.park
    End Sub

    Public Sub Info(ByVal tekst As String)
        MainFrm.txt_info.Text = tekst
    End Sub
    Public Sub Clear_Info()
        MainFrm.txt_info.Text = ""
    End Sub

    ''' <summary>
    ''' Appends one line to DebugLogFile, creating LogDir first if needed, and the Using block
    ''' closes the file after each line. Failures are shown in a message box rather than thrown to
    ''' the caller.
    ''' </summary>
    Public Sub WriteLog(ByVal Msg As String)
        Try
            If Not IO.Directory.Exists(LogDir) Then IO.Directory.CreateDirectory(LogDir)
            Using sw As IO.StreamWriter = IO.File.AppendText(DebugLogFile)
                sw.Write(Msg & vbCrLf)
                sw.Flush()
            End Using
        Catch ex As Exception
            MsgBox("[WriteLog] error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the status bar text and processes pending messages so it repaints at once.
    ''' </summary>
    Public Sub LeegStatus()
        MainFrm.lbl_status.Items("status").Text = ""
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Shows Bericht in the status item named status; DoEvents repaints it even while an animation
    ''' or computer turn keeps the UI thread busy.
    ''' </summary>
    Public Sub MeldStatus(ByVal Bericht As String)
        MainFrm.lbl_status.Items("status").Text = Bericht
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Log messages reach only the status bar; WriteLog is the routine that writes the debug file.
    ''' </summary>
    Public Sub Log(ByVal Txt As String)
        MeldStatus(Txt)
    End Sub

    ''' <summary>
    ''' Frame 0 of a stack trace built from the exception is the method where it was thrown, and its
    ''' line number reads 0 when no debug symbols are available.
    ''' </summary>
    Public Function GetErrorLineNumber(ByRef ex As Exception) As String
        Dim FileAndLineNumber As String
        Dim st As New StackTrace(ex, True)
        FileAndLineNumber = "Error at Line: " & st.GetFrame(0).GetFileLineNumber.ToString
        GetErrorLineNumber = FileAndLineNumber
    End Function

    ''' <summary>
    ''' Returns MyString shortened to fit Width in the given font. With ModifyString, MeasureText
    ''' writes the shortened text into the string it receives, so a copy is measured and the
    ''' caller's string is left unchanged.
    ''' </summary>
    Public Function CompactString(MyString As String, Width As Integer, Font As Drawing.Font, FormatFlags As TextFormatFlags) As String
        Dim s1 As String = String.Copy(MyString)
        MeasureText(s1, Font, New Drawing.Size(Width, 0), FormatFlags Or TextFormatFlags.ModifyString)
        Return s1
    End Function

    ''' <summary>
    ''' Adds Txt at index 0 of the move list, so the newest message appears at the top.
    ''' </summary>
    Sub Bericht(ByRef Txt As String, Optional ByRef Mode As Integer = 1)
        MainFrm.lst_log.Items.Insert(0, Txt)
    End Sub

End Module
