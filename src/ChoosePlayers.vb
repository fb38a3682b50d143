Option Explicit On
Public Class ChoosePlayers

    ''' <summary>
    ''' Fills the boxes from the stored entries, so the dialog opens showing the current players.
    ''' </summary>
    Private Sub ChoosePlayers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Index 0 is Green and 1 is Red, as InitPlayers sets them.
        txt_green.Text = PlayerSequence(0).myAlias
        cb_green.SelectedItem = PlayerSequence(0).myTypeOfPlayer
        txt_red.Text = PlayerSequence(1).myAlias
        cb_red.SelectedItem = PlayerSequence(1).myTypeOfPlayer
    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        PlayerSequence(0).myAlias = txt_green.Text
        PlayerSequence(0).myTypeOfPlayer = cb_green.SelectedItem
        PlayerSequence(1).myAlias = txt_red.Text
        PlayerSequence(1).myTypeOfPlayer = cb_red.SelectedItem
        ' CancelWasPressed stays unchanged here, so the new-game handler goes on to SetupNewGame.
        Me.Close()
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        ' Cancel writes nothing back; the new-game handler reads this flag after ShowDialog
        ' returns and clears it.
        CancelWasPressed = True
        Me.Close()
    End Sub
End Class
