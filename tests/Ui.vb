Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the tests' steps on one STA thread with a message loop, the thread that owns MainFrm's
''' default instance, as the program's own start does.
''' </summary>
Friend Module Ui
    Private Invoker As Control
    Private Quitting As Boolean

    ''' <summary>
    ''' Runs body on the UI thread and rethrows what it threw.
    ''' </summary>
    Sub Run(body As Action)
        If Invoker Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim uiThread As New Thread(Sub()
                                           Invoker = New Control()
                                           Invoker.CreateControl()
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
                                             Try
                                                 body()
                                             Catch ex As Exception
                                                 failure = ex
                                             End Try
                                         End Sub))
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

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
''' Answers the modal dialogs that open while it runs, one answer each, in order, and keeps what
''' each one said (a message box's text, or another form's title).
''' </summary>
Friend Class Dialogs
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private ReadOnly Answered As New List(Of Form)
    Private WithEvents Clock As New System.Windows.Forms.Timer With {.Interval = 50}

    Public Shared ReadOnly Yes As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Yes
    Public Shared ReadOnly No As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.No
    Public Shared ReadOnly Ok As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.OK
    Public Shared ReadOnly Cancel As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Cancel

    Sub New(ParamArray answers() As Action(Of Form))
        For Each answer In answers
            Me.Answers.Enqueue(answer)
        Next
        Clock.Start()
    End Sub

    Private Sub Clock_Tick(sender As Object, e As EventArgs) Handles Clock.Tick
        Answered.RemoveAll(Function(f) Not f.Visible)
        For Each f As Form In Application.OpenForms
            If f.Modal AndAlso f.Visible AndAlso Not Answered.Contains(f) AndAlso Answers.Count > 0 Then
                Clock.Stop()
                Answered.Add(f)
                Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Seen.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                Answers.Dequeue()(f)
                Clock.Start()
                Exit For
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Clock.Dispose()
    End Sub
End Class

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
