' Runs the main form's start-up, its menu commands, the cast-dice picture button and the mouse
' events of the board cells g1 to g6 and r1 to r6. Load reads the piece count from settings,
' derives the dice count and park images from it, then calls SetDice, InitPlayers and InitPawns in
' that order while StartingUp is True. Menu handlers branch on GameStage being exactly "Running":
' settings are refused, and a new game first asks for confirmation. Both new-game paths show
' ChoosePlayers and read the shared CancelWasPressed flag before calling SetupNewGame. The cell
' handlers hold no logic and pass sender and arguments to MainMod, so a single set of routines
' serves every cell.
Imports System.IO
Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

    Private Sub MainFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' StartingUp is raised before any initialization and lowered only at the very end, so if
        ' any step below throws, it stays True.
        StartingUp = True

        ' The log folder sits next to the executable, for example "<app dir>\log".
        LogDir = Path.Combine(My.Application.Info.DirectoryPath, "log")
        ' The date and time parts are zero-padded, so no two moments share a file name and the
        ' names sort by time. Only the path is built here; no file or folder is created.
        DebugLogFile = Path.Combine(LogDir, "Debugrun_" & _
                                    Date.Now.Year.ToString() & _
                                    Date.Now.Month.ToString("00") & _
                                    Date.Now.Day.ToString("00") & _
                                    Date.Now.Hour.ToString("00") & _
                                    Date.Now.Minute.ToString("00") & _
                                    Date.Now.Second.ToString("00") & _
                                        ".log")
        ' CInt turns the stored setting into a number, for example "15" into 15; a value it cannot
        ' convert throws here, before any dice or players are set up.
        NumberOfPieces = CInt(My.Settings.nPieces)
        ' Only 6 and 15 are handled; any other count leaves NumberOfDice and both park images
        ' unchanged. For example, nPieces = 15 gives 3 dice and the 15-piece park images.
        Select Case NumberOfPieces
            Case 6
                NumberOfDice = 2
                park_green.Image = graphics.green_06.Image
                park_red.Image = graphics.red_06.Image
            Case 15
                NumberOfDice = 3
                park_green.Image = graphics.green_15.Image
                park_red.Image = graphics.red_15.Image
        End Select

        ' These run after NumberOfPieces and NumberOfDice are assigned, so any use of those fields
        ' inside them sees the values taken from settings.
        SetDice()
        InitPlayers()
        InitPawns()

        Info("Game Idle")
        ' The cast button gets keyboard focus once the board is ready.
        pb_cast.Select()

        StartingUp = False

    End Sub

    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles _
        SettingsToolStripMenuItem.Click

        ' The comparison is an exact, case-sensitive string match, so any other stage text lets
        ' the dialog open.
        If GameStage = "Running" Then
            ' OK and Cancel both only close the box; its result is not read.
            MsgBox("Settings cannot be changed during a running Game.", _
                   vbOKCancel + vbInformation, "Game says:")
        Else
            ' ShowDialog is modal, so the main form waits until the settings dialog closes.
            Settings.ShowDialog()
        End If

    End Sub

    Private Sub NewGameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles _
        NewGameToolStripMenuItem.Click

        ' When a game is running, the user must confirm with Yes before the player dialog appears;
        ' otherwise it opens at once.
        If GameStage = "Running" Then

            ' With Yes/No buttons only these two results are possible, so neither branch can be
            ' skipped.
            Select Case MsgBox("Realy stop current game and reset board?", _
                               vbYesNo + vbQuestion, _
                               "Game interrupted by user")
                Case MsgBoxResult.Yes
                    ChoosePlayers.ShowDialog()
                    ' ChoosePlayers reports Cancel through the shared flag, not through a dialog
                    ' result. The flag is reset before returning, so the next opening of the
                    ' dialog does not look cancelled.
                    If CancelWasPressed Then
                        CancelWasPressed = False
                        Exit Sub ' Cancel button was pressed
                    End If
                    ' SetupNewGame is reached only after players were chosen and not cancelled.
                    SetupNewGame()
                Case MsgBoxResult.No
                    ' Answering No logs a note and returns, leaving the running game untouched.
                    Log("Game continues..")
                    Exit Sub
            End Select

        Else

            ' No confirmation is needed here, because no game is in progress to lose.
            ChoosePlayers.ShowDialog()
            If CancelWasPressed Then
                CancelWasPressed = False
                Exit Sub ' Cancel button was pressed
            End If
            SetupNewGame()

        End If


    End Sub


    Private Sub AboutProfessorIrvingFinkelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles _
        AboutProfessorIrvingFinkelToolStripMenuItem.Click

        ' The dialog is modal and its result is ignored.
        Finkel.ShowDialog()


    End Sub

    Private Sub ProfessorFinkelsDuodecimScriptaGameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles _
        ProfessorFinkelsDuodecimScriptaGameToolStripMenuItem.Click

        Try
            ' The PDF is looked up only in the application folder, and its absence gets its own
            ' message instead of an exception.
            If IO.File.Exists(Path.Combine(My.Application.Info.DirectoryPath, "duodecim-scripta.pdf")) Then
                ' Passing a document path to Process.Start asks the shell to open it with its
                ' associated viewer; a failure, such as no viewer being registered, lands in the
                ' Catch below.
                System.Diagnostics.Process.Start(Path.Combine(My.Application.Info.DirectoryPath, "duodecim-scripta.pdf"))
            Else
                MsgBox("PDF file not found", vbInformation, "The game says:")
            End If

        Catch ex As Exception
            MsgBox("Error opening file: " & ex.Message, vbExclamation, "The Game says:")
        End Try


    End Sub

    Private Sub btn_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clear.Click
        ' Only the on-screen log list is emptied; the debug log file path is not touched.
        lst_log.Items.Clear()
    End Sub

    Private Sub pb_new_game_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_new_game.Click
        ' The menu handler ignores its arguments, so passing Nothing gives exactly the same
        ' confirmation and setup flow as the menu item.
        NewGameToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub pb_new_game_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_new_game.MouseEnter
        ' The hover image is swapped in on enter, and MouseLeave below puts the normal image back.
        pb_new_game.Image = graphics.pb_new_gotfocus.Image
    End Sub

    Private Sub pb_new_game_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_new_game.MouseLeave
        pb_new_game.Image = graphics.pb_new.Image
    End Sub

    ''' <summary>
    ''' The handler is Public, so code outside the form can trigger a throw as if the button had
    ''' been clicked.
    ''' </summary>
    Public Sub pb_cast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_cast.Click

        ' This guard keeps a second click from starting another throw while one is animating.
        If DiceClickBeingProcessed Then Exit Sub
        ' Clicks outside the dice-waiting phase are ignored without a message.
        If Not Waiting4Dice Then Exit Sub

        ' The flag stays True after this handler returns, so further clicks are dropped until
        ' other code clears it.
        DiceClickBeingProcessed = True

        ' The animated image shows on each die in use, and the third die changes only in the
        ' 15-piece, three-dice setup.
        Die1.Image = graphics.dice_gif.Image
        Die2.Image = graphics.dice_gif.Image
        If NumberOfDice = 3 Then Die3.Image = graphics.dice_gif.Image

        ' Enabling the timer starts its Tick events on the UI thread once this handler has
        ' returned; this handler sets no result.
        Timer.Enabled = True

    End Sub

    Private Sub pb_cast_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_cast.MouseEnter
        ' The highlight appears only when a throw is allowed, so the button never invites a click
        ' that would be ignored.
        If (GameStage = "Running" And Waiting4Dice) Then pb_cast.Image = graphics.pb_cast_gotfocus.Image
    End Sub

    Private Sub pb_cast_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_cast.MouseLeave
        ' On leaving, the button shows the enabled or disabled image to match the current state
        ' rather than simply undoing the hover.
        If (GameStage = "Running" And Waiting4Dice) Then
            pb_cast.Image = graphics.pb_cast_enabled.Image
        Else
            pb_cast.Image = graphics.pb_cast_disabled.Image
        End If

    End Sub



    Private Sub g6_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles g6.MouseMove
        ' Every board cell forwards its events unchanged. The shared MainMod routines receive the
        ' cell control as sender, which is how they know which cell moved, was pressed or was
        ' clicked.
        MainMod.DoBoardMouseMove(sender, e)
    End Sub

    Private Sub g6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles g6.MouseDown
        ' WinForms raises MouseDown before Click for the same press, so MainMod sees the press
        ' first.
        MainMod.DoBoardMouseDown(sender, e)
    End Sub


    Private Sub g6MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles g6.MouseEnter
        ' MouseEnter arrives before the first MouseMove over this cell, and MouseLeave after the
        ' last.
        MainMod.DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub g6MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles g6.MouseLeave
        MainMod.DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub g6_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles g6.Click
        ' Click is routed to a separate MainMod routine from MouseDown, so press handling and
        ' click handling can differ.
        MainMod.DoBoardCellClick(sender, e)
    End Sub


    ' g5
    Private Sub g5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles g5.MouseMove
        ' The g5 handlers forward exactly as the g6 handlers do, with only the sender changing.
        MainMod.DoBoardMouseMove(sender, e)
    End Sub

    Private Sub g5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles g5.MouseDown
        MainMod.DoBoardMouseDown(sender, e)
    End Sub


    Private Sub g5MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles g5.MouseEnter
        MainMod.DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub g5MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles g5.MouseLeave
        MainMod.DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub g5_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles g5.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    ' g4
    Private Sub g4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles g4.MouseMove
        ' g4 forwards the same four pointer events and Click to MainMod.
        MainMod.DoBoardMouseMove(sender, e)
    End Sub

    Private Sub g4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles g4.MouseDown
        MainMod.DoBoardMouseDown(sender, e)
    End Sub


    Private Sub g4MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles g4.MouseEnter
        MainMod.DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub g4MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles g4.MouseLeave
        MainMod.DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub g4_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles g4.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    ' g3
    Private Sub g3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles g3.MouseMove
        ' g3 reuses the same MainMod routines, so any change there affects every cell at once.
        MainMod.DoBoardMouseMove(sender, e)
    End Sub

    Private Sub g3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles g3.MouseDown
        MainMod.DoBoardMouseDown(sender, e)
    End Sub


    Private Sub g3MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles g3.MouseEnter
        MainMod.DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub g3MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles g3.MouseLeave
        MainMod.DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub g3_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles g3.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    ' g2
    Private Sub g2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles g2.MouseMove
        ' g2 routes its events the same way as the other green cells.
        MainMod.DoBoardMouseMove(sender, e)
    End Sub

    Private Sub g2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles g2.MouseDown
        MainMod.DoBoardMouseDown(sender, e)
    End Sub


    Private Sub g2MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles g2.MouseEnter
        MainMod.DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub g2MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles g2.MouseLeave
        MainMod.DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub g2_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles g2.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    ' g1
    Private Sub g1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles g1.MouseMove
        ' g1 is the last green cell, and its handlers follow the same pattern.
        MainMod.DoBoardMouseMove(sender, e)
    End Sub

    Private Sub g1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles g1.MouseDown
        MainMod.DoBoardMouseDown(sender, e)
    End Sub


    Private Sub g1MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles g1.MouseEnter
        MainMod.DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub g1MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles g1.MouseLeave
        MainMod.DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub g1_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles g1.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    ' r6
    Private Sub r6_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles r6.MouseMove
        ' The red cells call the same MainMod routines as the green ones, so MainMod must tell the
        ' sides apart from the sender.
        MainMod.DoBoardMouseMove(sender, e)
    End Sub

    Private Sub r6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles r6.MouseDown
        MainMod.DoBoardMouseDown(sender, e)
    End Sub


    Private Sub r6MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles r6.MouseEnter
        MainMod.DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub r6MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles r6.MouseLeave
        MainMod.DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub r6_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles r6.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    ' r5
    Private Sub r5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles r5.MouseMove
        ' r5 forwards its events unchanged, like r6.
        MainMod.DoBoardMouseMove(sender, e)
    End Sub

    Private Sub r5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles r5.MouseDown
        MainMod.DoBoardMouseDown(sender, e)
    End Sub


    Private Sub r5MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles r5.MouseEnter
        MainMod.DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub r5MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles r5.MouseLeave
        MainMod.DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub r5_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles r5.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    ' r4
    Private Sub r4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles r4.MouseMove
        ' r4 forwards the same events to MainMod.
        MainMod.DoBoardMouseMove(sender, e)
    End Sub

    Private Sub r4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles r4.MouseDown
        MainMod.DoBoardMouseDown(sender, e)
    End Sub


    Private Sub r4MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles r4.MouseEnter
        MainMod.DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub r4MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles r4.MouseLeave
        MainMod.DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub r4_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles r4.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    ' r3
    Private Sub r3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles r3.MouseMove
        ' r3 follows the same forwarding pattern.
        MainMod.DoBoardMouseMove(sender, e)
    End Sub

    Private Sub r3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles r3.MouseDown
        MainMod.DoBoardMouseDown(sender, e)
    End Sub


    Private Sub r3MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles r3.MouseEnter
        MainMod.DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub r3MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles r3.MouseLeave
        MainMod.DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub r3_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles r3.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    ' r2
    Private Sub r2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles r2.MouseMove
        ' r2 forwards its pointer events and Click like the other red cells.
        MainMod.DoBoardMouseMove(sender, e)
    End Sub

    Private Sub r2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles r2.MouseDown
        MainMod.DoBoardMouseDown(sender, e)
    End Sub


    Private Sub r2MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles r2.MouseEnter
        MainMod.DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub r2MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles r2.MouseLeave
        MainMod.DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub r2_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles r2.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    ' r1
    Private Sub r1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles r1.MouseMove
        ' r1 forwards MouseMove, MouseDown, MouseEnter and MouseLeave to MainMod, the same as the
        ' other cells.
        MainMod.DoBoardMouseMove(sender, e)
    End Sub

    Private Sub r1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles r1.MouseDown
        MainMod.DoBoardMouseDown(sender, e)
    End Sub


    Private Sub r1MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles r1.MouseEnter
        MainMod.DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub r1MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles r1.MouseLeave
        MainMod.DoBoardMouseLeave(sender, e)
    End Sub

End Class
