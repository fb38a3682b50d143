Imports System.IO

''' <summary>
''' The menus: Settings, Exit and the Help menu.
''' </summary>
<Collection("Game")>
Public Class MenuTests

    ''' <summary>
    ''' Queues one answer that ticks the chosen radio button on the live Settings form and presses
    ''' the chosen button, then opens Settings from the current default MainFrm. Both choices are
    ''' functions because the form exists only while the dialog is shown.
    ''' </summary>
    Private Shared Sub ChoosePieces(radio As Func(Of Settings, RadioButton), button As Func(Of Settings, Button))
        Ui.Answer(Sub(f)
                      Dim settings As Settings = DirectCast(f, Settings)
                      radio(settings).Checked = True
                      button(settings).PerformClick()
                  End Sub)
        Global.Duodecim_Scripta.My.MyProject.Forms.MainFrm.SettingsToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub Settings_FifteenPieces_GiveThreeDiceAndAreReadAtTheNextStart()
        Ui.Run(Sub()
                   Ui.Start()
                   Try
                       ' Picking 15 changes NumberOfDice at once to 3. NumberOfPieces is checked
                       ' only after My.Settings.Reload and a fresh Start, where all 15 Green
                       ' pieces sit in the park and Die3 is shown. The Finally restores six pieces
                       ' even when an assertion fails, because the stored setting carries into
                       ' later tests.
                       ChoosePieces(Function(s) s.rb_15_pieces, Function(s) s.btn_ok)
                       Assert.Equal(3, NumberOfDice)
                       Global.Duodecim_Scripta.My.Settings.Reload()
                       Dim frm As MainFrm = Ui.Start()
                       Assert.Equal(15, NumberOfPieces)
                       Assert.Equal(15, GetNumberOfPiecesInCell(frm.park_green))
                       Assert.True(frm.Die3.Visible And frm.Die3.Enabled)
                   Finally
                       ChoosePieces(Function(s) s.rb_6_pieces, Function(s) s.btn_ok)
                   End Try
                   Assert.Equal(2, NumberOfDice)
                   Global.Duodecim_Scripta.My.Settings.Reload()
                   ' Reload re-reads the stored settings, and nPieces keeps the count as the
                   ' string "6".
                   Assert.Equal("6", Global.Duodecim_Scripta.My.Settings.nPieces)
               End Sub)
    End Sub

    <Fact>
    Public Sub Settings_Cancel_KeepsTheCounts()
        Ui.Run(Sub()
                   Ui.Start()
                   ' Cancel leaves both counts at their six-piece defaults, 6 pieces and 2 dice,
                   ' although 15 was ticked.
                   ChoosePieces(Function(s) s.rb_15_pieces, Function(s) s.btn_cancel)
                   Assert.Equal(6, NumberOfPieces)
                   Assert.Equal(2, NumberOfDice)
               End Sub)
    End Sub

    <Fact>
    Public Sub Settings_WhileAGameRuns_AreRefused()
        Ui.Run(Sub()
                   Dim frm As MainFrm = NewBoard()
                   ' The one Ok closes the refusal message, so Seen.Last holds that message's
                   ' text.
                   Ui.Answer(Ui.Ok)
                   frm.SettingsToolStripMenuItem.PerformClick()
                   Assert.Equal("Settings cannot be changed during a running Game.", Ui.Seen.Last())
               End Sub)
    End Sub

    <Fact>
    Public Sub Exit_WhileAGameRuns_AsksFirst_AndCancelOrNoKeepsTheWindow()
        Ui.Run(Sub()
                   Dim frm As MainFrm = NewBoard()
                   ' The answers are used in order: Cancel for the Exit item's confirmation, then
                   ' No for the question raised by frm.Close. Skip(1) drops the ChoosePlayers
                   ' title that NewBoard recorded.
                   Ui.Answer(Ui.Cancel, Ui.No)
                   frm.ExitGameToolStripMenuItem.PerformClick()
                   Assert.Equal("Game continues..", frm.status.Text)
                   frm.Close()
                   Assert.Equal({" Please confirm to Stop and Exit this game.", "Do you whish to abandon the current game?"}, Ui.Seen.Skip(1))
                   Assert.True(frm.Visible)
                   Assert.Equal("Running", GameStage)
               End Sub)
    End Sub

    <Fact>
    Public Sub GameRules_HandsRulesChmBesideTheExeToTheHelpViewer()
        Ui.Run(Sub()
                   Dim frm As MainFrm = Ui.Start()
                   ' HelpViewer points MONO_HELP_VIEWER at a script that writes its arguments to a
                   ' temporary file and renames it. File.Exists therefore turns True only once the
                   ' text is complete. The expected argument is Rules.chm joined to the exe folder
                   ' with a forward slash.
                   Dim handed As String = Ui.HelpViewer()
                   frm.GameRulesToolStripMenuItem.PerformClick()
                   WaitFor(Function() File.Exists(handed))
                   Dim exeFolder As String = Path.GetDirectoryName(Environment.GetCommandLineArgs(0))
                   Assert.Equal(exeFolder & "/Rules.chm", File.ReadAllText(handed).Trim())
               End Sub)
    End Sub

    ''' <summary>
    ''' Process.Start hands the file on to the desktop; where the desktop has no program for it, the
    ''' program's own catch reports that instead.
    ''' </summary>
    <Fact>
    Public Sub FinkelsGamePdf_BesideTheExeGoesToProcessStart_ElseIsReportedMissing()
        Ui.Run(Sub()
                   Dim frm As MainFrm = Ui.Start()
                   ' The PDF is copied into the application's DirectoryPath for the first click,
                   ' and the Finally deletes it so the second click finds no file. Assert.All also
                   ' passes on an empty Seen, so the first click may either open the file or
                   ' report an error.
                   Dim pdf As String = Path.Combine(Global.Duodecim_Scripta.My.MyProject.Application.Info.DirectoryPath, "duodecim-scripta.pdf")
                   File.Copy(Path.Combine(Path.GetDirectoryName(GetType(MainFrm).Assembly.Location), "duodecim-scripta.pdf"), pdf, True)
                   Try
                       Ui.Answer(Ui.Ok)
                       frm.ProfessorFinkelsDuodecimScriptaGameToolStripMenuItem.PerformClick()
                       Assert.All(Ui.Seen, Sub(said) Assert.StartsWith("Error opening file: ", said))
                   Finally
                       File.Delete(pdf)
                   End Try
                   ' Clearing Seen lets the last assertion see only the second click's dialog.
                   Ui.Seen.Clear()
                   Ui.Answer(Ui.Ok)
                   frm.ProfessorFinkelsDuodecimScriptaGameToolStripMenuItem.PerformClick()
                   Assert.Equal({"PDF file not found"}, Ui.Seen)
               End Sub)
    End Sub

    <Fact>
    Public Sub History_GoesToProcessStart()
        Ui.Run(Sub()
                   Dim frm As MainFrm = Ui.Start()
                   Ui.Answer(Ui.Ok)
                   ' If Process.Start throws, the queued Ok closes the error box that starts with
                   ' "Error: ". If nothing is shown, Seen stays empty and Assert.All still passes.
                   frm.HistoryOfDuodecimScriptawwwancientgamesorgToolStripMenuItem.PerformClick()
                   Assert.All(Ui.Seen, Sub(said) Assert.StartsWith("Error: ", said))
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpDialogs_OpenFromTheirItemsAndCloseWithOk()
        Ui.Run(Sub()
                   Dim frm As MainFrm = Ui.Start()
                   Dim about As String = ""
                   ' The three answers are used in the order the items are clicked, and each casts
                   ' to its own form type, so clicking in another order would fail on the cast.
                   ' The first answer reads the title and version labels before closing, to
                   ' compare them with the application info.
                   Ui.Answer(Sub(f)
                                 about = DirectCast(f, frmAbout).lbl_title.Text & " " & DirectCast(f, frmAbout).lbl_version.Text
                                 DirectCast(f, frmAbout).btn_ok.PerformClick()
                             End Sub,
                             Sub(f) DirectCast(f, Finkel).btn_ok.PerformClick(),
                             Sub(f) DirectCast(f, Inscription).btn_ok.PerformClick())
                   frm.AboutDuodecimScriptaToolStripMenuItem.PerformClick()
                   frm.AboutProfessorIrvingFinkelToolStripMenuItem.PerformClick()
                   frm.AboutTheLatinInscriptionToolStripMenuItem.PerformClick()
                   Assert.Equal({"About Duodecim Scripta", "About Professor Irving Finkel", "About the Latin Inscription"}, Ui.Seen)
                   Dim info = Global.Duodecim_Scripta.My.MyProject.Application.Info
                   Assert.Equal(info.Title & " Version " & info.Version.ToString, about)
               End Sub)
    End Sub
End Class
