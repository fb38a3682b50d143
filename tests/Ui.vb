Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the tests' steps on one STA thread with a message loop, the thread that owns MainFrm's
''' default instance, as the program's own start does. Modal dialogs that open meanwhile are
''' answered from a timer: with the answers a test gives, in order, else closed and reported.
''' </summary>
Friend Module Ui
    Private Invoker As Control
    Private Quitting As Boolean
    Private WithEvents Clock As System.Windows.Forms.Timer
    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private ReadOnly Unexpected As New List(Of String)
    Private ReadOnly Answered As New List(Of Form)

    ''' <summary>
    ''' What each dialog answered in this step said: a message box's text, else the form's title.
    ''' </summary>
    Public ReadOnly Seen As New List(Of String)

    Public ReadOnly Yes As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Yes
    Public ReadOnly No As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.No
    Public ReadOnly Ok As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.OK
    Public ReadOnly Cancel As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Cancel

    ''' <summary>
    ''' Runs body on the UI thread and rethrows what it threw.
    ''' </summary>
    Sub Run(body As Action)
        If Invoker Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim uiThread As New Thread(Sub()
                                           Invoker = New Control()
                                           Invoker.CreateControl()
                                           Clock = New System.Windows.Forms.Timer With {.Interval = 50}
                                           Clock.Start()
                                           ready.Set()
                                           Do Until Quitting
                                               Application.DoEvents()
                                               Thread.Sleep(5)
                                           Loop
                                       End Sub)
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.IsBackground = True
            uiThread.Start()
            ready.WaitOne()
        End If
        Dim failure As Exception = Nothing
        Invoker.Invoke(New MethodInvoker(Sub()
                                             Answers.Clear() : Seen.Clear() : Unexpected.Clear()
                                             Try
                                                 body()
                                             Catch ex As Exception
                                                 failure = ex
                                             End Try
                                         End Sub))
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
        If Unexpected.Count > 0 Then Throw New Exception("Unexpected dialog: " & String.Join(" | ", Unexpected))
    End Sub

    ''' <summary>
    ''' The answers for the next dialogs, one each, in order.
    ''' </summary>
    Sub Answer(ParamArray dialogAnswers() As Action(Of Form))
        For Each a In dialogAnswers
            Answers.Enqueue(a)
        Next
    End Sub

    Private Sub Clock_Tick(sender As Object, e As EventArgs) Handles Clock.Tick
        For Each f As Form In Application.OpenForms
            If f.Modal AndAlso f.Visible AndAlso Not Answered.Contains(f) Then
                Clock.Stop()
                ' Answered once each time it is shown: hiding it forgets the answer.
                Answered.Add(f)
                AddHandler f.VisibleChanged, AddressOf Forget
                Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Dim said As String = If(text Is Nothing, f.Text, CStr(text.GetValue(f)))
                If Answers.Count > 0 Then
                    Seen.Add(said)
                    Answers.Dequeue()(f)
                Else
                    Unexpected.Add(said)
                    f.DialogResult = DialogResult.Cancel
                End If
                Clock.Start()
                Exit For
            End If
        Next
    End Sub

    Private Sub Forget(sender As Object, e As EventArgs)
        Dim f As Form = DirectCast(sender, Form)
        If Not f.Visible Then
            Answered.Remove(f)
            RemoveHandler f.VisibleChanged, AddressOf Forget
        End If
    End Sub

    ''' <summary>
    ''' Lets the message loop run until done says True, or fails after the given seconds.
    ''' </summary>
    Sub WaitFor(done As Func(Of Boolean), Optional seconds As Integer = 30)
        Dim limit As Date = Date.Now.AddSeconds(seconds)
        Do Until done()
            Assert.True(Date.Now < limit, "Timed out waiting")
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Clicks a control through its Click event, as a person's click does.
    ''' </summary>
    Sub Click(target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' A stand-in for the CHM viewer that MONO_HELP_VIEWER names: a script that writes what it was
    ''' handed to the file whose name this returns.
    ''' </summary>
    Function HelpViewer() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "duodecim-tests")
        Dim viewer As String = Path.Combine(folder, "viewer")
        Dim handed As String = Path.Combine(folder, "handed.txt")
        Directory.CreateDirectory(folder)
        File.WriteAllText(viewer, "#!/bin/sh" & vbLf & "echo ""$@"" > " & handed & ".tmp && mv " & handed & ".tmp " & handed & vbLf)
        Process.Start("chmod", "+x " & viewer).WaitForExit()
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
        File.Delete(handed)
        Return handed
    End Function

    ''' <summary>
    ''' Disposes MainFrm (closing it would end the process) and ends the message loop.
    ''' </summary>
    Sub Quit()
        Run(Sub()
                Global.Duodecim_Scripta.My.MyProject.Forms.MainFrm = Nothing
                Quitting = True
            End Sub)
    End Sub

    ''' <summary>
    ''' A new default instance of MainFrm, loaded and shown as at the program's start.
    ''' </summary>
    Function Start() As MainFrm
        GameStage = "Idle"
        Global.Duodecim_Scripta.My.MyProject.Forms.MainFrm = Nothing
        Dim frm As MainFrm = Global.Duodecim_Scripta.My.MyProject.Forms.MainFrm
        frm.Show()
        Return frm
    End Function
End Module

''' <summary>
''' Positions and moves made as the program makes them.
''' </summary>
Friend Module Board

    ''' <summary>
    ''' File > New Game ... (Yes to stop a running game), with the players chosen in ChoosePlayers.
    ''' </summary>
    Sub NewGame(frm As MainFrm, green As String, red As String, Optional greenName As String = "Player Green")
        If GameStage = "Running" Then Ui.Answer(Ui.Yes)
        Ui.Answer(Sub(f)
                      Dim choose As ChoosePlayers = DirectCast(f, ChoosePlayers)
                      choose.txt_green.Text = greenName
                      choose.cb_green.SelectedItem = green
                      choose.cb_red.SelectedItem = red
                      choose.btn_ok.PerformClick()
                  End Sub)
        frm.NewGameToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' A new start, then a new game between two persons.
    ''' </summary>
    Function NewBoard() As MainFrm
        Dim frm As MainFrm = Ui.Start()
        NewGame(frm, HumanOpponent, HumanOpponent)
        Return frm
    End Function

    ''' <summary>
    ''' Moves count pieces of the colour from their Start onto the cell, as earlier moves would.
    ''' </summary>
    Sub Put(cell As PictureBox, color As String, count As Integer)
        For i = 0 To Pawns.Length - 1
            If count > 0 AndAlso Pawns(i).MyColor = color AndAlso Pawns(i).MyCurrentLocation.StartsWith("Start_") Then
                Pawns(i).MyCurrentLocation = cell.Name
                count -= 1
            End If
        Next
        cell.Tag = color
    End Sub

    ''' <summary>
    ''' A roll with known faces, handed on as Timer_Tick hands on its roll.
    ''' </summary>
    Sub Roll(frm As MainFrm, ParamArray faces() As Integer)
        Dim dice() As PictureBox = {frm.Die1, frm.Die2, frm.Die3}
        For i = 0 To faces.Length - 1
            dice(i).Tag = faces(i)
        Next
        Waiting4Dice = False
        ProcessThisTurn()
    End Sub

    ''' <summary>
    ''' A press on the source and a drop on the target, as the cells' MouseDown and DragDrop
    ''' handlers pass them on; the drop happens only where the press opened the target.
    ''' </summary>
    Sub Drag(source As PictureBox, target As PictureBox)
        DoBoardMouseDown(source, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.True(target.AllowDrop, target.Name & " is not open for the drop")
        DoBoardDragDrop(target, Nothing, source, target)
    End Sub
End Module

''' <summary>
''' All tests share one collection: they run one after another on the one UI thread.
''' </summary>
<CollectionDefinition("Game")>
Public Class GameCollection
    Implements ICollectionFixture(Of UiFixture)
End Class

Public Class UiFixture
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Quit()
    End Sub
End Class
