Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Of the mouse events, r1 routes only Click here, so the shared logic sees r1 only through
    ''' DoBoardCellClick.
    ''' </summary>
    Private Sub r1_Click(ByVal sender As Object, ByVal e As MouseEventArgs) Handles r1.Click
        ' Only Click is routed for r1, so DoBoardMouseDown is not run for r1 before this call,
        ' unlike the starting areas and points below. DoBoardCellClick therefore reaches r1
        ' without that earlier step for the same press.
        DoBoardCellClick(sender, e)
    End Sub

    ''' <summary>
    ''' Both starting areas and every point send the same five mouse events to shared routines, so
    ''' the shared code can tell the cells apart only through sender. Extra work added to one
    ''' handler would make that cell behave unlike the others.
    ''' </summary>
    Private Sub Start_Green_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Start_Green.MouseMove
        ' MouseMove is raised again on every pointer movement over the area, so DoBoardMouseMove
        ' runs far more often than the other shared routines.
        Call DoBoardMouseMove(sender, e)

    End Sub

    ''' <summary>
    ''' One press raises MouseDown before Click, so DoBoardMouseDown sees the press before
    ''' DoBoardCellClick does.
    ''' </summary>
    Private Sub Start_Green_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Start_Green.MouseDown
        ' e.Button is passed on without any filter, so left, right and middle presses all reach
        ' DoBoardMouseDown, and any choice by button is made there. e.X and e.Y are measured from
        ' Start_Green's own top-left corner, not from the form.
        DoBoardMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' Raised once as the pointer enters this area; the matching MouseLeave below goes to
    ''' DoBoardMouseLeave.
    ''' </summary>
    Private Sub Start_GreenMouseEnter(sender As Object, e As System.EventArgs) Handles Start_Green.MouseEnter
        ' MouseEnter carries a plain EventArgs with no position, so DoBoardMouseEnter can learn
        ' only which control was entered, and it learns that from sender.
        DoBoardMouseEnter(sender, e)
    End Sub

    ''' <summary>
    ''' The name has no underscore, unlike the MouseMove and MouseDown handlers. VB binds the method
    ''' to the event only through the Handles clause, so the name can change without any effect at
    ''' run time.
    ''' </summary>
    Private Sub Start_GreenMouseLeave(sender As Object, e As System.EventArgs) Handles Start_Green.MouseLeave
        ' Like MouseEnter, MouseLeave gives only a plain EventArgs, so the area being left is
        ' known only from sender.
        DoBoardMouseLeave(sender, e)
    End Sub

    ''' <summary>
    ''' A press and release on the same area ends here, after DoBoardMouseDown has already run for
    ''' that press.
    ''' </summary>
    Private Sub Start_Green_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Start_Green.Click
        ' sender here is Start_Green itself, the same object DoBoardMouseDown received on the
        ' press. The two calls for one press can therefore be matched by reference.
        DoBoardCellClick(sender, e)
    End Sub

    ''' <summary>
    ''' The red starting area uses exactly the same routines as the green one, so which side was
    ''' touched is known only from sender.
    ''' </summary>
    Private Sub Start_Red_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Start_Red.MouseMove
        ' As with the green area, e.Location is in Start_Red's own client coordinates. The same
        ' offset, for example (5, 5), means the same spot inside either area, even though the two
        ' areas sit at different places on the form.
        Call DoBoardMouseMove(sender, e)

    End Sub

    ''' <summary>
    ''' Only the Handles clause ties this method to Start_Red. If the Start_Red field is set to a
    ''' different control at run time, VB moves this handler to the new control, together with the
    ''' other four.
    ''' </summary>
    Private Sub Start_Red_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Start_Red.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' MouseEnter is raised once on each arrival, not on each movement. Any one-off work on
    ''' entering Start_Red is therefore reached here, while continuous tracking comes through the
    ''' MouseMove handler above.
    ''' </summary>
    Private Sub Start_RedMouseEnter(sender As Object, e As System.EventArgs) Handles Start_Red.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub Start_RedMouseLeave(sender As Object, e As System.EventArgs) Handles Start_Red.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub Start_Red_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Start_Red.Click
        DoBoardCellClick(sender, e)
    End Sub


    ''' <summary>
    ''' Each point repeats this block of five handlers. A new point must have all five events wired,
    ''' or it will skip the shared mouse handling for the events left out.
    ''' </summary>
    Private Sub c24_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c24.MouseMove
        ' Through this call, DoBoardMouseMove receives c24 as sender, with coordinates measured
        ' from c24's own top-left corner. To compare positions across points, these would have to
        ' be converted, for example with PointToScreen.
        Call DoBoardMouseMove(sender, e)

    End Sub

    ''' <summary>
    ''' As with the starting areas, DoBoardMouseDown runs for this point before DoBoardCellClick on
    ''' the same press.
    ''' </summary>
    Private Sub c24_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c24.MouseDown
        ' ByVal is the default for VB parameters. It makes no difference that this handler writes
        ' it out while the MouseMove handler above does not.
        DoBoardMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' c24MouseEnter and c24MouseLeave are named without the underscore that the other three
    ''' handlers use. Binding comes only from Handles c24.MouseEnter and c24.MouseLeave, so renaming
    ''' either method changes nothing at run time.
    ''' </summary>
    Private Sub c24MouseEnter(sender As Object, e As System.EventArgs) Handles c24.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c24MouseLeave(sender As Object, e As System.EventArgs) Handles c24.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    ''' <summary>
    ''' Deleting the Handles c24.Click clause would still compile, but clicks on c24 would then
    ''' never reach DoBoardCellClick, because nothing else in this file routes them.
    ''' </summary>
    Private Sub c24_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c24.Click
        DoBoardCellClick(sender, e)
    End Sub


    ''' <summary>
    ''' The Call keyword before a Sub invocation is optional in VB and changes nothing. The
    ''' MouseMove handlers reach their shared routine in exactly the same way as the other handlers.
    ''' </summary>
    Private Sub c23_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c23.MouseMove
        Call DoBoardMouseMove(sender, e)

    End Sub

    Private Sub c23_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c23.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' Between this MouseEnter and the matching MouseLeave, each MouseMove raised by c23 has c23 as
    ''' sender. The shared routines therefore see an enter, any number of moves and then a leave,
    ''' all for the same control.
    ''' </summary>
    Private Sub c23MouseEnter(sender As Object, e As System.EventArgs) Handles c23.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c23MouseLeave(sender As Object, e As System.EventArgs) Handles c23.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    ''' <summary>
    ''' sender is typed Object, so DoBoardCellClick receives c23 without any cast here. Any
    ''' conversion to a control type has to happen inside the shared routine.
    ''' </summary>
    Private Sub c23_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c23.Click
        DoBoardCellClick(sender, e)
    End Sub


    ''' <summary>
    ''' Each c22 handler passes sender through untouched. The shared routines can therefore compare
    ''' it by reference against the c22 field to tell this point apart from the others.
    ''' </summary>
    Private Sub c22_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c22.MouseMove
        Call DoBoardMouseMove(sender, e)

    End Sub

    Private Sub c22_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c22.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c22MouseEnter(sender As Object, e As System.EventArgs) Handles c22.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c22MouseLeave(sender As Object, e As System.EventArgs) Handles c22.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c22_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c22.Click
        DoBoardCellClick(sender, e)
    End Sub


    ''' <summary>
    ''' On MouseMove, e.Button reports the buttons held during the move. A drag-like move across c21
    ''' with a button held is therefore visible to DoBoardMouseMove through the same e.
    ''' </summary>
    Private Sub c21_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c21.MouseMove
        Call DoBoardMouseMove(sender, e)

    End Sub

    ''' <summary>
    ''' e.Clicks counts consecutive presses made within the system double-click time. A quick second
    ''' press on c21 arrives here with e.Clicks equal to 2.
    ''' </summary>
    Private Sub c21_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c21.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c21MouseEnter(sender As Object, e As System.EventArgs) Handles c21.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c21MouseLeave(sender As Object, e As System.EventArgs) Handles c21.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c21_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c21.Click
        DoBoardCellClick(sender, e)
    End Sub


    ''' <summary>
    ''' None of these handlers catch exceptions. An exception thrown inside DoBoardMouseMove for c20
    ''' leaves this handler and goes up to the Windows Forms message loop.
    ''' </summary>
    Private Sub c20_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c20.MouseMove
        Call DoBoardMouseMove(sender, e)

    End Sub

    Private Sub c20_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c20.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c20MouseEnter(sender As Object, e As System.EventArgs) Handles c20.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c20MouseLeave(sender As Object, e As System.EventArgs) Handles c20.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    ''' <summary>
    ''' Click follows MouseDown and comes only after the button is released over c20. A press that
    ''' is released off c20 raises no Click on it.
    ''' </summary>
    Private Sub c20_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c20.Click
        DoBoardCellClick(sender, e)
    End Sub


    ''' <summary>
    ''' e.Delta is zero here, as it is in all these move, press and click events, because only wheel
    ''' events set it.
    ''' </summary>
    Private Sub c19_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c19.MouseMove
        Call DoBoardMouseMove(sender, e)

    End Sub

    Private Sub c19_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c19.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c19MouseEnter(sender As Object, e As System.EventArgs) Handles c19.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c19MouseLeave(sender As Object, e As System.EventArgs) Handles c19.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c19_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c19.Click
        DoBoardCellClick(sender, e)
    End Sub


    ''' <summary>
    ''' The blocks for different points differ only in the control named in each Handles clause. If
    ''' a block is copied for a new point and one clause is left unchanged, that event stays bound
    ''' to the old point, where it runs the shared routine twice, and the new point never gets it.
    ''' </summary>
    Private Sub c18_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c18.MouseMove
        Call DoBoardMouseMove(sender, e)

    End Sub

    Private Sub c18_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c18.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c18MouseEnter(sender As Object, e As System.EventArgs) Handles c18.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c18MouseLeave(sender As Object, e As System.EventArgs) Handles c18.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c18_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c18.Click
        DoBoardCellClick(sender, e)
    End Sub


    Private Sub c17_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c17.MouseMove
        Call DoBoardMouseMove(sender, e)

    End Sub

    ''' <summary>
    ''' MouseDown is raised for the press even if the pointer leaves c17 before the release.
    ''' DoBoardMouseDown can therefore run for a press whose Click never comes.
    ''' </summary>
    Private Sub c17_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c17.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c17MouseEnter(sender As Object, e As System.EventArgs) Handles c17.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c17MouseLeave(sender As Object, e As System.EventArgs) Handles c17.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c17_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c17.Click
        DoBoardCellClick(sender, e)
    End Sub


    ''' <summary>
    ''' Moving from c16 to a neighbouring point raises c16's MouseLeave and then the neighbour's
    ''' MouseEnter. Both are routed to the same shared pair, each with its own sender.
    ''' </summary>
    Private Sub c16_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c16.MouseMove
        Call DoBoardMouseMove(sender, e)

    End Sub

    Private Sub c16_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c16.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c16MouseEnter(sender As Object, e As System.EventArgs) Handles c16.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c16MouseLeave(sender As Object, e As System.EventArgs) Handles c16.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c16_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c16.Click
        DoBoardCellClick(sender, e)
    End Sub


    Private Sub c15_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c15.MouseMove
        Call DoBoardMouseMove(sender, e)

    End Sub

    ''' <summary>
    ''' e.Clicks is 1 on a single press. A fast second press on c15 arrives with e.Clicks equal to
    ''' 2, which DoBoardMouseDown can use to tell the two apart.
    ''' </summary>
    Private Sub c15_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c15.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c15MouseEnter(sender As Object, e As System.EventArgs) Handles c15.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c15MouseLeave(sender As Object, e As System.EventArgs) Handles c15.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c15_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c15.Click
        DoBoardCellClick(sender, e)
    End Sub


    Private Sub c14_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c14.MouseMove
        Call DoBoardMouseMove(sender, e)

    End Sub

    Private Sub c14_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c14.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' Enter and leave for c14 carry no coordinates. If a shared routine needs the pointer position
    ''' here, it has to read it from somewhere else, such as Control.MousePosition.
    ''' </summary>
    Private Sub c14MouseEnter(sender As Object, e As System.EventArgs) Handles c14.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c14MouseLeave(sender As Object, e As System.EventArgs) Handles c14.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c14_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c14.Click
        DoBoardCellClick(sender, e)
    End Sub


    Private Sub c13_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c13.MouseMove
        Call DoBoardMouseMove(sender, e)

    End Sub

    Private Sub c13_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c13.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c13MouseEnter(sender As Object, e As System.EventArgs) Handles c13.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c13MouseLeave(sender As Object, e As System.EventArgs) Handles c13.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c13_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c13.Click
        DoBoardCellClick(sender, e)
    End Sub


    Private Sub c7_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c7.MouseMove
        Call DoBoardMouseMove(sender, e)

    End Sub

    Private Sub c7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c7.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c7MouseEnter(sender As Object, e As System.EventArgs) Handles c7.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c7MouseLeave(sender As Object, e As System.EventArgs) Handles c7.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    ''' <summary>
    ''' For this Click, sender is c7 itself, so a shared routine can pick out this point by
    ''' comparing sender by reference with the c7 field.
    ''' </summary>
    Private Sub c7_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c7.Click
        DoBoardCellClick(sender, e)
    End Sub


    Private Sub c8_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c8.MouseMove
        Call DoBoardMouseMove(sender, e)

    End Sub

    Private Sub c8_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c8.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' MouseEnter for c8 is raised once on arrival, even if the pointer then rests on c8 without
    ''' moving.
    ''' </summary>
    Private Sub c8MouseEnter(sender As Object, e As System.EventArgs) Handles c8.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c8MouseLeave(sender As Object, e As System.EventArgs) Handles c8.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c8_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c8.Click
        DoBoardCellClick(sender, e)
    End Sub


    Private Sub c9_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c9.MouseMove
        Call DoBoardMouseMove(sender, e)

    End Sub

    Private Sub c9_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c9.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c9MouseEnter(sender As Object, e As System.EventArgs) Handles c9.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c9MouseLeave(sender As Object, e As System.EventArgs) Handles c9.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    ''' <summary>
    ''' Clicking c9 and then c10 gives DoBoardCellClick two separate calls with different senders.
    ''' Any pairing of a first and a second cell has to be kept by the shared routine between calls,
    ''' because these handlers store nothing.
    ''' </summary>
    Private Sub c9_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c9.Click
        DoBoardCellClick(sender, e)
    End Sub


    Private Sub c10_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c10.MouseMove
        Call DoBoardMouseMove(sender, e)

    End Sub

    Private Sub c10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c10.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c10MouseEnter(sender As Object, e As System.EventArgs) Handles c10.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c10MouseLeave(sender As Object, e As System.EventArgs) Handles c10.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c10_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c10.Click
        DoBoardCellClick(sender, e)
    End Sub


    Private Sub c11_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c11.MouseMove
        Call DoBoardMouseMove(sender, e)

    End Sub

    ''' <summary>
    ''' The handler passes e itself, so DoBoardMouseDown reads e.Button, e.Clicks and e.Location
    ''' from the same object that Windows Forms raised.
    ''' </summary>
    Private Sub c11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c11.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c11MouseEnter(sender As Object, e As System.EventArgs) Handles c11.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c11MouseLeave(sender As Object, e As System.EventArgs) Handles c11.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c11_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c11.Click
        DoBoardCellClick(sender, e)
    End Sub


    Private Sub c12_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c12.MouseMove
        Call DoBoardMouseMove(sender, e)

    End Sub

    Private Sub c12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c12.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c12MouseEnter(sender As Object, e As System.EventArgs) Handles c12.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c12MouseLeave(sender As Object, e As System.EventArgs) Handles c12.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c12_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c12.Click
        DoBoardCellClick(sender, e)
    End Sub


    ''' <summary>
    ''' The points are wired in the order c24 to c13, c7 to c12, then c1 to c6. The shared routines
    ''' get only sender, so this order has no effect on behaviour.
    ''' </summary>
    Private Sub c1_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c1.MouseMove
        Call DoBoardMouseMove(sender, e)

    End Sub

    Private Sub c1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c1.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c1MouseEnter(sender As Object, e As System.EventArgs) Handles c1.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c1MouseLeave(sender As Object, e As System.EventArgs) Handles c1.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    ''' <summary>
    ''' For DoBoardCellClick, a click on c1 differs from a click on c24 only in sender, because e
    ''' gives positions relative to each control's own corner.
    ''' </summary>
    Private Sub c1_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c1.Click
        DoBoardCellClick(sender, e)
    End Sub


    ''' <summary>
    ''' A press on c2 that is released elsewhere produces MouseMove and MouseDown calls for c2, but
    ''' no Click here, because Click needs the release to land on c2.
    ''' </summary>
    Private Sub c2_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c2.MouseMove
        Call DoBoardMouseMove(sender, e)

    End Sub

    Private Sub c2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c2.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c2MouseEnter(sender As Object, e As System.EventArgs) Handles c2.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c2MouseLeave(sender As Object, e As System.EventArgs) Handles c2.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c2_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c2.Click
        DoBoardCellClick(sender, e)
    End Sub


    Private Sub c3_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c3.MouseMove
        Call DoBoardMouseMove(sender, e)

    End Sub

    Private Sub c3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c3.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' Windows Forms raises enter and leave for c3 from its own tracking of which control is under
    ''' the pointer. No handler here has to detect the crossing itself.
    ''' </summary>
    Private Sub c3MouseEnter(sender As Object, e As System.EventArgs) Handles c3.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c3MouseLeave(sender As Object, e As System.EventArgs) Handles c3.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c3_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c3.Click
        DoBoardCellClick(sender, e)
    End Sub


    Private Sub c4_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c4.MouseMove
        Call DoBoardMouseMove(sender, e)

    End Sub

    ''' <summary>
    ''' For a right-button press on c4, e.Button is MouseButtons.Right, and the handler forwards it
    ''' exactly as it forwards a left press.
    ''' </summary>
    Private Sub c4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c4.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c4MouseEnter(sender As Object, e As System.EventArgs) Handles c4.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c4MouseLeave(sender As Object, e As System.EventArgs) Handles c4.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c4_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c4.Click
        DoBoardCellClick(sender, e)
    End Sub


    Private Sub c5_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c5.MouseMove
        ' While the pointer is inside c5, e.Location runs from (0, 0) at its top-left corner to
        ' one less than its width and height at the opposite corner.
        Call DoBoardMouseMove(sender, e)

    End Sub

    Private Sub c5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c5.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c5MouseEnter(sender As Object, e As System.EventArgs) Handles c5.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c5MouseLeave(sender As Object, e As System.EventArgs) Handles c5.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c5_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c5.Click
        DoBoardCellClick(sender, e)
    End Sub


    ''' <summary>
    ''' The five c6 handlers contain no logic specific to the point, so how c6 behaves is decided
    ''' entirely by the shared routines.
    ''' </summary>
    Private Sub c6_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c6.MouseMove
        Call DoBoardMouseMove(sender, e)

    End Sub

    Private Sub c6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c6.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c6MouseEnter(sender As Object, e As System.EventArgs) Handles c6.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub c6MouseLeave(sender As Object, e As System.EventArgs) Handles c6.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c6_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles c6.Click
        DoBoardCellClick(sender, e)
    End Sub


    ''' <summary>
    ''' DoBoardDragEnter decides through e.Effect whether this point accepts the drop; if e.Effect
    ''' stays None, DragDrop is never raised for this point.
    ''' </summary>
    Private Sub c24_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles c24.DragEnter
        ' On DragEnter, sender is the point under the pointer, so pbox and sender are the same
        ' control; the dragged piece is not taken out of e.Data here.
        Dim pbox As PictureBox = CType(sender, PictureBox)
        ' CType throws InvalidCastException if c24 is not a PictureBox, and DoBoardDragEnter is
        ' then never reached. Passing the same object a second time, already typed, lets the
        ' shared routine use PictureBox members without its own cast.
        DoBoardDragEnter(sender, e, pbox)
    End Sub

    ''' <summary>
    ''' DragDrop reaches a control only when its AllowDrop is set and the drag handling left
    ''' e.Effect other than None, and DragEnter is always raised on the same control first.
    ''' </summary>
    Private Sub c24_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles c24.DragDrop
        ' The dragged piece comes from the drag data, not from sender. GetData returns Nothing
        ' when the data holds no PictureBox, and CType of Nothing gives Nothing, so pbox is
        ' Nothing in that case and DoBoardDragDrop receives it that way.
        Dim pbox As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        ' Here sender is the point being dropped onto, so parentPlace and pbox are different
        ' controls: the target point and the piece being moved onto it.
        Dim parentPlace As PictureBox = CType(sender, PictureBox)
        ' Argument order matters here. The third parameter is the piece being moved and the fourth
        ' is the point it lands on, so swapping them would treat c24 as the piece.
        DoBoardDragDrop(sender, e, pbox, parentPlace)
    End Sub

    ''' <summary>
    ''' Same split as for c24: the hovered point is passed as both sender and pbox.
    ''' </summary>
    Private Sub c23_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles c23.DragEnter
        ' This cast requires c23 to be a PictureBox at run time. If it is not,
        ' InvalidCastException is thrown before DoBoardDragEnter runs.
        Dim pbox As PictureBox = CType(sender, PictureBox)
        ' DragEnter runs once, as the drag crosses into c23. Further movement over c23 raises
        ' DragOver instead, and none of these handlers receive that event.
        DoBoardDragEnter(sender, e, pbox)
    End Sub

    ''' <summary>
    ''' Same split as for c24: the piece comes from e.Data and the target point from sender.
    ''' </summary>
    Private Sub c23_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles c23.DragDrop
        ' GetData looks up the data using the PictureBox type as its format. The piece is found
        ' only if it was placed in the drag data under that format.
        Dim pbox As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        ' sender is c23, the point under the pointer when the button is released.
        Dim parentPlace As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, pbox, parentPlace)
    End Sub

    Private Sub c22_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles c22.DragEnter
        Dim pbox As PictureBox = CType(sender, PictureBox)
        ' DragEventArgs is a class and e is passed on as the same object. Any e.Effect that
        ' DoBoardDragEnter sets is the value Windows Forms reads after this handler returns.
        DoBoardDragEnter(sender, e, pbox)
    End Sub

    Private Sub c22_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles c22.DragDrop
        ' e.Data holds the data object for the current drag. Reading it with GetData leaves it in
        ' place, so the shared routine can still read it again.
        Dim pbox As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim parentPlace As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, pbox, parentPlace)
    End Sub

    ''' <summary>
    ''' For example, when a piece is dragged from c24 onto c21, this DragEnter sees c21 as both
    ''' sender and pbox. The piece itself stays inside e.Data until the DragDrop handler below reads
    ''' it.
    ''' </summary>
    Private Sub c21_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles c21.DragEnter
        Dim pbox As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, pbox)
    End Sub

    Private Sub c21_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles c21.DragDrop
        Dim pbox As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim parentPlace As PictureBox = CType(sender, PictureBox)
        ' To continue that example, pbox is the piece read from the drag data and parentPlace is
        ' c21, the point it is dropped on.
        DoBoardDragDrop(sender, e, pbox, parentPlace)
    End Sub

    ''' <summary>
    ''' In DragEventArgs, e.X and e.Y are screen coordinates, unlike the client coordinates in the
    ''' mouse handlers above. A position check inside DoBoardDragEnter would first need
    ''' PointToClient.
    ''' </summary>
    Private Sub c20_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles c20.DragEnter
        Dim pbox As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, pbox)
    End Sub

    Private Sub c20_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles c20.DragDrop
        ' e.KeyState carries the state of the mouse buttons and modifier keys at the moment of the
        ' drop, and the shared routine can read it if needed.
        Dim pbox As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim parentPlace As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, pbox, parentPlace)
    End Sub

    Private Sub c19_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles c19.DragEnter
        Dim pbox As PictureBox = CType(sender, PictureBox)
        ' DoBoardDragEnter can read e.AllowedEffect to see which effects the drag source offers
        ' before it chooses e.Effect.
        DoBoardDragEnter(sender, e, pbox)
    End Sub

    Private Sub c19_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles c19.DragDrop
        Dim pbox As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim parentPlace As PictureBox = CType(sender, PictureBox)
        ' This handler does nothing after the call, so any outcome of the drop has to be produced
        ' by DoBoardDragDrop itself.
        DoBoardDragDrop(sender, e, pbox, parentPlace)
    End Sub

    ''' <summary>
    ''' DragEnter routing for c18 uses the same pattern as c24, with the hovered point passed as
    ''' both sender and pbox.
    ''' </summary>
    Private Sub c18_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles c18.DragEnter
        ' For example, for a piece dragged from c19 across c18, this handler runs as the pointer
        ' crosses c18's edge, with c18 passed as both sender and pbox.
        Dim pbox As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, pbox)
    End Sub


End Class
