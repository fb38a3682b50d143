' Forwards drag-and-drop events from the board's PictureBox cells and from Start_Green and
' Start_Red to three shared helpers: DoBoardDragEnter, DoBoardDragDrop and DoBoardDragLeave. Each
' handler only works out which boxes are involved and then passes on the original sender and event
' arguments. On DragEnter the box handed over is the one under the cursor. On DragDrop the helper
' gets two boxes: the dragged box, taken from the drag payload, and the box it lands on. On
' DragLeave the box is read from the form field of the same name. For a given box, WinForms raises
' enter first, then either drop or leave.
Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

#Region "Board_Events"

    ''' <summary>
    ''' Handles c18.DragDrop binds this method to c18's drop event, which requires c18 to be a
    ''' WithEvents field of the form. WinForms raises DragDrop here only when the box accepts drops
    ''' (AllowDrop) and the enter or over step left e.Effect at something other than None.
    ''' </summary>
    Private Sub c18_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c18.DragDrop
        ' GetData with the PictureBox type as format key pulls the dragged box out of the data
        ' object. If the payload holds no PictureBox, it yields Nothing, and that Nothing reaches
        ' DoBoardDragDrop unchecked. Assigning the Object result straight to a PictureBox compiles
        ' only with Option Strict Off.
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        ' sender is the box whose DragDrop fired, so it is the destination, the opposite role to
        ' PB. DropOn gives the helper the same object again, typed as a PictureBox.
        Dim DropOn As PictureBox = sender
        ' Argument order matters: the dragged box comes third and the target fourth. Swapping PB
        ' and DropOn when copying this pattern would reverse source and destination for the
        ' helper.
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    ''' <summary>
    ''' On DragEnter the payload is not read here, and PB is the box being entered, not the dragged
    ''' box as in the drop handlers. DoBoardDragEnter receives e, so whatever it sets in e.Effect
    ''' decides whether c17 can later get a DragDrop.
    ''' </summary>
    Private Sub c17_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c17.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    ''' <summary>
    ''' Worked case: if the data object holds c13 and the user releases over c17, then PB is c13 and
    ''' DropOn is c17. Both are handed to DoBoardDragDrop.
    ''' </summary>
    Private Sub c17_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c17.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    ''' <summary>
    ''' DragEnter fires each time the cursor crosses into c16 during a drag. Moving out and back in
    ''' raises it again, so DoBoardDragEnter can be called several times during one drag.
    ''' </summary>
    Private Sub c16_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c16.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    ''' <summary>
    ''' e is passed through unchanged. Any e.Effect value the helper sets during the drop is what
    ''' the drag source's DoDragDrop call returns.
    ''' </summary>
    Private Sub c16_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c16.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    ''' <summary>
    ''' sender and PB refer to the same object here. The helper receives it twice, once untyped and
    ''' once as a PictureBox.
    ''' </summary>
    Private Sub c15_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c15.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    ''' <summary>
    ''' DragDrop runs on the UI thread while the source's DoDragDrop call is still blocked waiting.
    ''' A slow helper here therefore holds up the whole drag operation until it returns.
    ''' </summary>
    Private Sub c15_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c15.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    Private Sub c14_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c14.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub c14_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c14.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    Private Sub c13_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c13.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    ''' <summary>
    ''' If the payload is c13 itself and it is released over c13, PB and DropOn are the same object.
    ''' No check here separates that case, so DoBoardDragDrop sees it as an ordinary drop.
    ''' </summary>
    Private Sub c13_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c13.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub


    ''' <summary>
    ''' The c7 to c12 handlers repeat the pairing used for c13 to c17. Wiring another box means
    ''' adding an enter, drop and leave method whose Handles clauses name that box's field.
    ''' </summary>
    Private Sub c7_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c7.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub c7_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c7.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    Private Sub c8_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c8.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub c8_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c8.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    Private Sub c9_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c9.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub c9_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c9.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    Private Sub c10_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c10.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub c10_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c10.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    Private Sub c11_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c11.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub c11_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c11.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    ''' <summary>
    ''' DragEnter also carries e.Data, but this handler leaves the payload to DoBoardDragEnter.
    ''' Because the helper receives e, it can inspect the data before choosing an effect.
    ''' </summary>
    Private Sub c12_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c12.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub c12_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c12.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    ''' <summary>
    ''' The method name is only a label. The Handles clause alone decides which control's event runs
    ''' it, so a renamed method keeps working while a wrong field in Handles silently rewires it.
    ''' </summary>
    Private Sub c1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c1.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub c1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c1.DragDrop
        ' The PictureBox format key means the drag must have been started with a PictureBox object
        ' as its data. Dragging files or text from another program gives Nothing for PB here.
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    Private Sub c2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c2.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    ''' <summary>
    ''' e.X and e.Y are screen coordinates and travel to the helper inside e. DropOn already
    ''' identifies the destination box, so no hit-testing happens at this level.
    ''' </summary>
    Private Sub c2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c2.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    Private Sub c3_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c3.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub c3_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c3.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    Private Sub c4_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c4.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub c4_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c4.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    Private Sub c5_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c5.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub c5_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c5.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    Private Sub c6_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c6.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub c6_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c6.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub


    ''' <summary>
    ''' The g boxes are wired from g6 down to g1 with the same pattern as the c boxes. Apart from
    ''' the PictureBox itself, DoBoardDragEnter gets no indication of which group a box belongs to.
    ''' </summary>
    Private Sub g6_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles g6.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    ''' <summary>
    ''' DropOn comes from sender rather than from the g6 field. For this handler both are the same
    ''' object, since only g6.DragDrop is listed.
    ''' </summary>
    Private Sub g6_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles g6.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    Private Sub g5_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles g5.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub g5_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles g5.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    Private Sub g4_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles g4.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub g4_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles g4.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    Private Sub g3_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles g3.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub g3_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles g3.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    Private Sub g2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles g2.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub g2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles g2.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    Private Sub g1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles g1.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub g1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles g1.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub


    ''' <summary>
    ''' r6 to r1 follow the g group's layout, with an enter handler and a drop handler per box, each
    ''' forwarding to the same helpers.
    ''' </summary>
    Private Sub r6_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles r6.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub r6_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles r6.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    Private Sub r5_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles r5.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub r5_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles r5.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    Private Sub r4_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles r4.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub r4_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles r4.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    Private Sub r3_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles r3.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub r3_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles r3.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    Private Sub r2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles r2.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub r2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles r2.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    Private Sub r1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles r1.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    ''' <summary>
    ''' The same routing applies to r1 as to every cell above: payload box third, r1 fourth.
    ''' </summary>
    Private Sub r1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles r1.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    ''' <summary>
    ''' Start_Green goes through exactly the same helpers as the board cells. Nothing in these
    ''' handlers marks it as different, so any distinct treatment would have to come from the
    ''' helpers comparing the PictureBox they receive.
    ''' </summary>
    Private Sub Start_Green_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Start_Green.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub Start_Green_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Start_Green.DragDrop
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub

    Private Sub Start_Red_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Start_Red.DragEnter
        Dim PB As PictureBox = sender
        DoBoardDragEnter(sender, e, PB)
    End Sub

    Private Sub Start_Red_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Start_Red.DragDrop
        ' Worked case: with r1 in the payload and the release over Start_Red, PB is r1 and DropOn
        ' is Start_Red.
        Dim PB As PictureBox = e.Data.GetData(GetType(PictureBox))
        Dim DropOn As PictureBox = sender
        DoBoardDragDrop(sender, e, PB, DropOn)
    End Sub


    ''' <summary>
    ''' DragLeave supplies plain EventArgs with no Data, so the box is taken straight from the c24
    ''' field instead of casting sender. The field and sender are the same control, because Handles
    ''' lists only c24.DragLeave.
    ''' </summary>
    Private Sub c24_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c24.DragLeave
        Dim PB As PictureBox = c24
        ' WinForms raises DragLeave when the cursor leaves c24 or the drag is cancelled, for
        ' example with Escape. It is not raised after a drop, where DragDrop takes its place, so a
        ' box that receives a drop never gets this call for that drag.
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub c23_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c23.DragLeave
        Dim PB As PictureBox = c23
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub c22_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c22.DragLeave
        Dim PB As PictureBox = c22
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub c21_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c21.DragLeave
        Dim PB As PictureBox = c21
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub c20_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c20.DragLeave
        Dim PB As PictureBox = c20
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub c19_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c19.DragLeave
        Dim PB As PictureBox = c19
        DoBoardDragLeave(sender, e, PB)
    End Sub

    ''' <summary>
    ''' Because c18 is hard-coded rather than read from sender, copying this method for another box
    ''' means changing both the Handles clause and this assignment. Leaving the old field in place
    ''' would pass the wrong box to DoBoardDragLeave.
    ''' </summary>
    Private Sub c18_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c18.DragLeave
        Dim PB As PictureBox = c18
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub c17_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c17.DragLeave
        Dim PB As PictureBox = c17
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub c16_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c16.DragLeave
        Dim PB As PictureBox = c16
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub c15_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c15.DragLeave
        Dim PB As PictureBox = c15
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub c14_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c14.DragLeave
        Dim PB As PictureBox = c14
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub c13_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c13.DragLeave
        Dim PB As PictureBox = c13
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub c7_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c7.DragLeave
        Dim PB As PictureBox = c7
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub c8_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c8.DragLeave
        Dim PB As PictureBox = c8
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub c9_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c9.DragLeave
        Dim PB As PictureBox = c9
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub c10_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c10.DragLeave
        Dim PB As PictureBox = c10
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub c11_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c11.DragLeave
        Dim PB As PictureBox = c11
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub c12_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c12.DragLeave
        Dim PB As PictureBox = c12
        DoBoardDragLeave(sender, e, PB)
    End Sub


    ''' <summary>
    ''' e here is System.EventArgs, not DragEventArgs, so DoBoardDragLeave cannot read a payload or
    ''' set an effect through it. Its only drag-specific input is which box was left.
    ''' </summary>
    Private Sub c1_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c1.DragLeave
        Dim PB As PictureBox = c1
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub c2_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c2.DragLeave
        Dim PB As PictureBox = c2
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub c3_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c3.DragLeave
        Dim PB As PictureBox = c3
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub c4_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c4.DragLeave
        Dim PB As PictureBox = c4
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub c5_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c5.DragLeave
        Dim PB As PictureBox = c5
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub c6_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c6.DragLeave
        Dim PB As PictureBox = c6
        DoBoardDragLeave(sender, e, PB)
    End Sub

    ''' <summary>
    ''' DragLeave carries no cursor position, so the helper cannot tell where the cursor went, only
    ''' that it left g6.
    ''' </summary>
    Private Sub g6_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles g6.DragLeave
        Dim PB As PictureBox = g6
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub g5_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles g5.DragLeave
        Dim PB As PictureBox = g5
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub g4_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles g4.DragLeave
        Dim PB As PictureBox = g4
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub g3_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles g3.DragLeave
        Dim PB As PictureBox = g3
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub g2_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles g2.DragLeave
        Dim PB As PictureBox = g2
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub g1_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles g1.DragLeave
        Dim PB As PictureBox = g1
        DoBoardDragLeave(sender, e, PB)
    End Sub


    ''' <summary>
    ''' When the cursor moves from one box to a neighbour, leave for the old box is raised before
    ''' enter for the new one. For example, moving from r6 onto r5 gives enter r6, leave r6, enter
    ''' r5.
    ''' </summary>
    Private Sub r6_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles r6.DragLeave
        Dim PB As PictureBox = r6
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub r5_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles r5.DragLeave
        Dim PB As PictureBox = r5
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub r4_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles r4.DragLeave
        Dim PB As PictureBox = r4
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub r3_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles r3.DragLeave
        Dim PB As PictureBox = r3
        DoBoardDragLeave(sender, e, PB)
    End Sub

    Private Sub r2_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles r2.DragLeave
        Dim PB As PictureBox = r2
        DoBoardDragLeave(sender, e, PB)
    End Sub

    ''' <summary>
    ''' Like every leave handler here, this one only forwards. Changes to leave behaviour belong in
    ''' DoBoardDragLeave rather than in these per-box methods.
    ''' </summary>
    Private Sub r1_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles r1.DragLeave
        Dim PB As PictureBox = r1
        DoBoardDragLeave(sender, e, PB)
    End Sub

#End Region


End Class
