''' <summary>
''' Lists the candidate moves from PossibleMoves, copies the dice faces shown on MainFrm, and lets
''' the player pick one move. Selecting a row stores its zero-based index in MoveIndex and places a
''' marker over each die named in that row's members column. The move button closes the form and
''' leaves MoveIndex as it is, while the exit button sets it to -1 before closing. Markers are
''' always parked and hidden before a new selection is drawn.
''' </summary>
Public Class MovesFrm
    Private Sub MovesFrm_Load(sender As Object, e As EventArgs) Handles Me.Load

        Vul_LV()

    End Sub
    Private Sub Vul_LV()
        lv.Items.Clear()

        ' The move button starts disabled so it cannot be pressed until a row selection has set
        ' MoveIndex.
        btn_move.Enabled = False

        '
        ' Dice
        '
        Select Case NumberOfDice
            ' Two dice use the separate Die1a/Die2a boxes and hide the three-die boxes; a
            ' NumberOfDice other than 2 or 3 leaves images and visibility unchanged.
            Case 2

                Die1a.Image = MainFrm.Die1.Image
                Die2a.Image = MainFrm.Die2.Image

                Die1a.Visible = True
                Die2a.Visible = True

                Die1.Visible = False
                Die2.Visible = False
                Die3.Visible = False

            Case 3
                Die1.Image = MainFrm.Die1.Image
                Die2.Image = MainFrm.Die2.Image
                Die3.Image = MainFrm.Die3.Image

                Die1a.Visible = False
                Die2a.Visible = False

                Die1.Visible = True
                Die2.Visible = True
                Die3.Visible = True

        End Select
        '
        ' Listview
        '
        For x As Integer = 0 To PossibleMoves.Length - 1
            Dim lvi As ListViewItem = New ListViewItem

            With lvi
                ' Row text is the 1-based position, so lv_SelectedIndexChanged subtracts 1 to
                ' reach PossibleMoves; for example, row "3" gives MoveIndex 2.
                .Text = (x + 1).ToString
                .SubItems.Add(PossibleMoves(x).SourceDescription)
                .SubItems.Add(PossibleMoves(x).DestinationDescription)
                .SubItems.Add(CStr(PossibleMoves(x).NumberOfMoves))
                ' DoneAsStack is shown as "Pile", otherwise "Single".
                If PossibleMoves(x).DoneAsStack Then
                    .SubItems.Add("Pile")
                Else
                    .SubItems.Add("Single")
                End If
                .SubItems.Add(CStr(PossibleMoves(x).Profit))
                ' Members ends up at sub-item index 6, which the selection handler splits to place
                ' the dice markers.
                .SubItems.Add(PossibleMoves(x).Members)
            End With

            lv.Items.Add(lvi)
        Next
    End Sub
    Private Sub btn_move_Click(sender As Object, e As EventArgs) Handles btn_move.Click
        ' MoveIndex keeps the value set by the last row selection.
        Close()
    End Sub
    Private Sub lv_MouseUp(sender As Object, e As MouseEventArgs) Handles lv.MouseUp
        ' A click that leaves nothing selected disables the move button and hides the markers.
        If lv.SelectedItems.Count = 0 Then btn_move.Enabled = False : ParkMarkers() : Exit Sub
        btn_move.Enabled = True
    End Sub
    Private Sub lv_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv.SelectedIndexChanged
        ' Parking first clears markers left by the previous selection before new ones are placed.
        ParkMarkers()
        Select Case lv.SelectedItems.Count
            Case 0
                btn_move.Enabled = False
                Exit Sub

            Case 1
                Dim SelectedLVI As ListViewItem = lv.SelectedItems(0)

                btn_move.Enabled = True

                ' This depends on the row text still being the 1-based number written in Vul_LV.
                MoveIndex = CInt(SelectedLVI.Text) - 1

                ' For example, members "A,C" with three dice marks Die1 and Die3. With two dice,
                ' "C" matches no case and is ignored.
                Dim Adds() As String = SelectedLVI.SubItems(6).Text.Split(","c)   ' extract the members of the pile. members in ascending order
                Select Case NumberOfDice
                    Case 2
                        For Each a As String In Adds
                            Select Case a
                                Case "A"
                                    dice_marker_1.Parent = Die1a
                                    ' Location is relative to the new parent, so (0, 0) puts the
                                    ' marker at the die's top-left corner.
                                    dice_marker_1.Location = New Point(0, 0)
                                    dice_marker_1.Visible = True
                                    dice_marker_1.BringToFront()
                                Case "B"
                                    dice_marker_2.Parent = Die2a
                                    dice_marker_2.Location = New Point(0, 0)
                                    dice_marker_2.Visible = True
                                    dice_marker_2.BringToFront()
                            End Select
                        Next
                    Case 3
                        For Each a As String In Adds
                            Select Case a
                                Case "A"
                                    dice_marker_1.Parent = Die1
                                    dice_marker_1.Location = New Point(0, 0)
                                    dice_marker_1.Visible = True
                                    dice_marker_1.BringToFront()
                                Case "B"
                                    dice_marker_2.Parent = Die2
                                    dice_marker_2.Location = New Point(0, 0)
                                    dice_marker_2.Visible = True
                                    dice_marker_2.BringToFront()
                                Case "C"
                                    dice_marker_3.Parent = Die3
                                    dice_marker_3.Location = New Point(0, 0)
                                    dice_marker_3.Visible = True
                                    dice_marker_3.BringToFront()
                            End Select
                        Next
                End Select
        End Select

    End Sub
    Private Sub ParkMarkers()
        ' Each marker goes back under park at its origin and is hidden, which undoes any placement
        ' over a die.
        dice_marker_1.Parent = park
        dice_marker_1.Location = New Point(0, 0)
        dice_marker_1.Visible = False
        dice_marker_2.Parent = park
        dice_marker_2.Location = New Point(0, 0)
        dice_marker_2.Visible = False
        dice_marker_3.Parent = park
        dice_marker_3.Location = New Point(0, 0)
        dice_marker_3.Visible = False
    End Sub
    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click

        ' -1 tells the caller that no move was chosen.
        MoveIndex = -1

        Close()

    End Sub
End Class
