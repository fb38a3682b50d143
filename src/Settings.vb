' Lets the player switch between a 6-piece game with 2 dice and a 15-piece game with 3 dice. The
' form snapshots the Init counts when it is created and checks the matching radio button on load.
' OK writes the new counts to Init, swaps MainFrm's park images, rebuilds pawns and dice and saves
' the piece count. Cancel writes the snapshot back.
Option Explicit On
Public Class Settings
    ''' <summary>
    ''' Snapshot of Init's counts, taken when the form instance is built; Cancel restores Init from
    ''' these fields.
    ''' </summary>
    Dim nDice As Integer = Init.NumberOfDice
    Dim nPieces As Integer = Init.NumberOfPieces

    Private Sub Settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetRadioButtons()
    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        ' Select Case True runs the first branch whose radio button is checked; with neither
        ' checked, Init keeps its counts but pawns and dice are still rebuilt.
        Select Case True
            Case rb_6_pieces.Checked
                Init.NumberOfPieces = 6
                Init.NumberOfDice = 2
                With MainFrm
                    .park_green.Image = graphics.green_06.Image
                    .park_red.Image = graphics.red_06.Image

                End With


            Case rb_15_pieces.Checked
                Init.NumberOfPieces = 15
                Init.NumberOfDice = 3
                With MainFrm
                    .park_green.Image = graphics.green_15.Image
                    .park_red.Image = graphics.red_15.Image
                End With



        End Select
        ' Pawns and dice are rebuilt only after the new counts are in Init, so they use the chosen
        ' size.
        Init.InitPawns()
        Init.SetDice()


        My.Settings.nPieces = Init.NumberOfPieces.ToString
        My.Settings.Save()

        nPieces = Init.NumberOfPieces
        nDice = Init.NumberOfDice

        Me.Close()
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        Init.NumberOfPieces = nPieces
        Init.NumberOfDice = nDice
        Me.Close()
    End Sub

    Private Sub SetRadioButtons()
        ' Any count other than 6 or 15 leaves both radio buttons as the designer set them.
        Select Case nPieces
            Case 6
                rb_6_pieces.Checked = True
                rb_15_pieces.Checked = False
            Case 15
                rb_15_pieces.Checked = True
                rb_6_pieces.Checked = False
           
        End Select

    End Sub
End Class
