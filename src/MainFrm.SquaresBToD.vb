Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

    ' Board Pictureboxes

    Private Sub pb_D1_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_D1.MouseMove
        ' MouseMove fires repeatedly while the pointer is over the square, whether or not a button
        ' is held, so DoBoardMouseMove runs at pointer-move rate.
        DoBoardMouseMove(sender, e)
    End Sub

    ''' <summary>
    ''' Every square forwards its events unchanged to the same shared routines, so those routines
    ''' can tell squares apart only through sender and the arguments passed with it.
    ''' </summary>
    Private Sub pb_D1_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_D1.MouseDown
        ' Nothing is checked before forwarding, so a press anywhere on pb_D1, with any mouse
        ' button, reaches DoBoardMouseDown. Telling a left press from a right one, or an empty
        ' square from an occupied one, is left to that routine through e.Button and sender.
        DoBoardMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' The Handles clause binds the event, not the method name, so this name having no underscore
    ''' before MouseLeave changes nothing.
    ''' </summary>
    Private Sub pb_D1MouseLeave(sender As Object, e As EventArgs) Handles pb_D1.MouseLeave
        ' MouseLeave carries plain EventArgs with no position or button state, so
        ' DoBoardMouseLeave learns only which square the pointer left, and it learns that through
        ' sender.
        DoBoardMouseLeave(sender, e)
    End Sub

    ''' <summary>
    ''' For this Handles clause to compile, pb_D1 must be declared WithEvents, and so must every
    ''' square named in a Handles clause below.
    ''' </summary>
    Private Sub pb_D1_DragLeave(sender As Object, e As EventArgs) Handles pb_D1.DragLeave
        ' sender and pb_D1 are the same control here, because this handler is bound only to pb_D1.
        DoBoardDragLeave(sender, e, pb_D1)
    End Sub

    ''' <summary>
    ''' A square reports to the shared logic only the events it has a handler for in this class, so
    ''' each kind of event must be wired per square.
    ''' </summary>
    Private Sub pb_D2_MouseUp(sender As Object, e As MouseEventArgs) Handles pb_D2.MouseUp
        ' e.X and e.Y are measured from pb_D2 itself, not from the form. A release at the centre
        ' of a square W pixels wide reports an e.X of about W / 2, wherever that square sits on
        ' the board.
        DoBoardMouseUp(sender, e)
    End Sub

    ''' <summary>
    ''' DragEnter and DragDrop are only raised on a square whose AllowDrop is True.
    ''' </summary>
    Private Sub pb_D2_DragEnter(sender As Object, e As DragEventArgs) Handles pb_D2.DragEnter
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        ' A drop is accepted only if DragEventArgs.Effect is something other than None when the
        ' button is released. The Effect that DoBoardDragEnter sets here, together with any later
        ' DragOver change, therefore decides whether pb_D2's DragDrop can fire at all.
        DoBoardDragEnter(sender, e, DropTarget)
    End Sub

    ''' <summary>
    ''' A drag begun on pb_D2 and released on pb_D2 gives SourceSquare and DropTarget as the same
    ''' control, so in that case DoBoardDragDrop receives a source equal to its destination.
    ''' </summary>
    Private Sub pb_D2_DragDrop(sender As Object, e As DragEventArgs) Handles pb_D2.DragDrop
        ' GetData returns Nothing when the drag carries no PictureBox, such as files or text
        ' dragged in from outside, so SourceSquare can be Nothing. DirectCast passes Nothing
        ' through without throwing.
        Dim SourceSquare As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        ' DirectCast throws InvalidCastException if sender is not a PictureBox. That cannot happen
        ' while this handler is bound only to a PictureBox field.
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        ' For a real drop e is never Nothing. The listed-move path in move_options_Click passes
        ' Nothing for e and the destination square as sender, so on both paths sender is the
        ' destination. Here e.X and e.Y are screen coordinates, not positions within pb_D2.
        DoBoardDragDrop(sender, e, SourceSquare, DropTarget)
    End Sub

    Private Sub pb_D2_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_D2.MouseMove
        ' e gives the pointer position relative to pb_D2 and the buttons held in e.Button, so
        ' DoBoardMouseMove can tell a plain hover from a press-and-move with this one event.
        DoBoardMouseMove(sender, e)
    End Sub

    Private Sub pb_D2_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_D2.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub pb_D2MouseLeave(sender As Object, e As EventArgs) Handles pb_D2.MouseLeave
        ' While a drag is running, hovering over a square is reported through DragEnter and
        ' DragLeave rather than through MouseLeave. That is why both pairs of events lead into the
        ' shared routines.
        DoBoardMouseLeave(sender, e)
    End Sub

    ''' <summary>
    ''' DragLeave also fires when the drag is cancelled over this square, not only when the cursor
    ''' moves off it. After DragEnter, a square gets either DragDrop or DragLeave, so
    ''' DoBoardDragLeave is the only signal a hovered square receives when no drop follows.
    ''' </summary>
    Private Sub pb_D2_DragLeave(sender As Object, e As EventArgs) Handles pb_D2.DragLeave
        ' DragLeave carries plain EventArgs, so DoBoardDragLeave can see neither the dragged data
        ' nor the pointer position. Whatever it undoes on pb_D2 after DragEnter is keyed by the
        ' square alone.
        DoBoardDragLeave(sender, e, pb_D2)
    End Sub

    Private Sub pb_D4_MouseUp(sender As Object, e As MouseEventArgs) Handles pb_D4.MouseUp
        ' When two methods handle the same event, both run. A second handler for pb_D4.MouseUp
        ' anywhere in MainFrm would call DoBoardMouseUp twice per release, so each square and
        ' event pair is wired exactly once across the partial classes.
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub pb_D4_DragEnter(sender As Object, e As DragEventArgs) Handles pb_D4.DragEnter
        ' The sender is passed both as sender and as the target square, so both arguments always
        ' refer to the same control.
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, DropTarget)
    End Sub
    Private Sub pb_D4_DragDrop(sender As Object, e As DragEventArgs) Handles pb_D4.DragDrop
        ' Every square reads the drag data back only as a PictureBox. Whatever starts a drag must
        ' therefore store the source square itself, as a PictureBox, in the data object, or no
        ' square will find a source.
        Dim SourceSquare As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, SourceSquare, DropTarget)
    End Sub

    Private Sub pb_D4_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_D4.MouseMove
        ' MouseMove is raised as soon as the pointer crosses onto pb_D4, so DoBoardMouseMove
        ' already runs on entry, not only after further movement inside the square.
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub pb_D4_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_D4.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub pb_D4MouseLeave(sender As Object, e As EventArgs) Handles pb_D4.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub pb_D4_DragLeave(sender As Object, e As EventArgs) Handles pb_D4.DragLeave
        DoBoardDragLeave(sender, e, pb_D4)
    End Sub
    Private Sub pb_D5_MouseUp(sender As Object, e As MouseEventArgs) Handles pb_D5.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub pb_D5_DragEnter(sender As Object, e As DragEventArgs) Handles pb_D5.DragEnter
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        ' DragEnter fires again each time a drag re-enters pb_D5. A drag that crosses this square
        ' twice calls DoBoardDragEnter twice, with a DragLeave in between.
        DoBoardDragEnter(sender, e, DropTarget)
    End Sub
    Private Sub pb_D5_DragDrop(sender As Object, e As DragEventArgs) Handles pb_D5.DragDrop
        Dim SourceSquare As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, SourceSquare, DropTarget)
    End Sub
    Private Sub pb_D5_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_D5.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub pb_D5_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_D5.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub pb_D5MouseLeave(sender As Object, e As EventArgs) Handles pb_D5.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub pb_D5_DragLeave(sender As Object, e As EventArgs) Handles pb_D5.DragLeave
        DoBoardDragLeave(sender, e, pb_D5)
    End Sub
    Private Sub pb_D6_MouseUp(sender As Object, e As MouseEventArgs) Handles pb_D6.MouseUp
        ' SetUpTestPosition clears every PictureBox whose Name starts with "pb_". A square renamed
        ' away from that prefix would keep its Image and Tag when that position is set up.
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub pb_D6_DragEnter(sender As Object, e As DragEventArgs) Handles pb_D6.DragEnter
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, DropTarget)
    End Sub

    Private Sub pb_D6_DragDrop(sender As Object, e As DragEventArgs) Handles pb_D6.DragDrop
        Dim SourceSquare As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, SourceSquare, DropTarget)
    End Sub

    Private Sub pb_D6_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_D6.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub pb_D6_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_D6.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub pb_D6MouseLeave(sender As Object, e As EventArgs) Handles pb_D6.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub pb_D6_DragLeave(sender As Object, e As EventArgs) Handles pb_D6.DragLeave
        DoBoardDragLeave(sender, e, pb_D6)
    End Sub
    Private Sub pb_D3_MouseUp(sender As Object, e As MouseEventArgs) Handles pb_D3.MouseUp
        ' Handlers here are grouped by square, not in board order. Their order in the source has
        ' no effect, since each one is bound to its event by its own Handles clause.
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub pb_D3_DragEnter(sender As Object, e As DragEventArgs) Handles pb_D3.DragEnter
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, DropTarget)
    End Sub

    Private Sub pb_D3_DragDrop(sender As Object, e As DragEventArgs) Handles pb_D3.DragDrop
        Dim SourceSquare As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, SourceSquare, DropTarget)
    End Sub

    Private Sub pb_D3_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_D3.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub pb_D3_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_D3.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub pb_D3MouseLeave(sender As Object, e As EventArgs) Handles pb_D3.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub pb_D3_DragLeave(sender As Object, e As EventArgs) Handles pb_D3.DragLeave
        DoBoardDragLeave(sender, e, pb_D3)
    End Sub

    Private Sub pb_C2_MouseUp(sender As Object, e As MouseEventArgs) Handles pb_C2.MouseUp
        ' MouseUp's e.Button names the button that was released, so a right-button release on
        ' pb_C2 reaches DoBoardMouseUp just as a left-button release does.
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub pb_C2_DragEnter(sender As Object, e As DragEventArgs) Handles pb_C2.DragEnter
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, DropTarget)
    End Sub

    Private Sub pb_C2_DragDrop(sender As Object, e As DragEventArgs) Handles pb_C2.DragDrop
        Dim SourceSquare As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        ' sender and DropTarget are the same control here, so SourceSquare is the only argument
        ' that tells DoBoardDragDrop something sender does not.
        DoBoardDragDrop(sender, e, SourceSquare, DropTarget)
    End Sub

    Private Sub pb_C2_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_C2.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub pb_C2_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_C2.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub pb_C2MouseLeave(sender As Object, e As EventArgs) Handles pb_C2.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub pb_C2_DragLeave(sender As Object, e As EventArgs) Handles pb_C2.DragLeave
        DoBoardDragLeave(sender, e, pb_C2)
    End Sub
    Private Sub pb_C4_MouseUp(sender As Object, e As MouseEventArgs) Handles pb_C4.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub pb_C4_DragEnter(sender As Object, e As DragEventArgs) Handles pb_C4.DragEnter
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, DropTarget)
    End Sub
    Private Sub pb_C4_DragDrop(sender As Object, e As DragEventArgs) Handles pb_C4.DragDrop
        Dim SourceSquare As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        ' The handler itself changes neither the Image nor the Tag of either square. Every board
        ' update for a drop on pb_C4 happens inside DoBoardDragDrop.
        DoBoardDragDrop(sender, e, SourceSquare, DropTarget)

    End Sub

    Private Sub pb_C4_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_C4.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub pb_C4_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_C4.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub pb_C4MouseLeave(sender As Object, e As EventArgs) Handles pb_C4.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub pb_C4_DragLeave(sender As Object, e As EventArgs) Handles pb_C4.DragLeave
        DoBoardDragLeave(sender, e, pb_C4)
    End Sub
    Private Sub pb_C5_MouseUp(sender As Object, e As MouseEventArgs) Handles pb_C5.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub pb_C5_DragEnter(sender As Object, e As DragEventArgs) Handles pb_C5.DragEnter
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        ' If DoBoardDragEnter leaves Effect at None, the cursor shows no-drop over pb_C5.
        ' Releasing the button there then raises DragLeave instead of DragDrop, so the drop never
        ' reaches DoBoardDragDrop.
        DoBoardDragEnter(sender, e, DropTarget)
    End Sub

    Private Sub pb_C5_DragDrop(sender As Object, e As DragEventArgs) Handles pb_C5.DragDrop
        Dim SourceSquare As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, SourceSquare, DropTarget)
    End Sub

    Private Sub pb_C5_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_C5.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub pb_C5_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_C5.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub pb_C5MouseLeave(sender As Object, e As EventArgs) Handles pb_C5.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub pb_C5_DragLeave(sender As Object, e As EventArgs) Handles pb_C5.DragLeave
        DoBoardDragLeave(sender, e, pb_C5)
    End Sub
    Private Sub pb_C6_MouseUp(sender As Object, e As MouseEventArgs) Handles pb_C6.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub pb_C6_DragEnter(sender As Object, e As DragEventArgs) Handles pb_C6.DragEnter
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, DropTarget)
    End Sub

    Private Sub pb_C6_DragDrop(sender As Object, e As DragEventArgs) Handles pb_C6.DragDrop
        Dim SourceSquare As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, SourceSquare, DropTarget)
    End Sub

    Private Sub pb_C6_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_C6.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub pb_C6_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_C6.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub pb_C6MouseLeave(sender As Object, e As EventArgs) Handles pb_C6.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub pb_C6_DragLeave(sender As Object, e As EventArgs) Handles pb_C6.DragLeave
        DoBoardDragLeave(sender, e, pb_C6)
    End Sub
    Private Sub pb_C3_MouseUp(sender As Object, e As MouseEventArgs) Handles pb_C3.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub pb_C3_DragEnter(sender As Object, e As DragEventArgs) Handles pb_C3.DragEnter
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, DropTarget)
    End Sub

    Private Sub pb_C3_DragDrop(sender As Object, e As DragEventArgs) Handles pb_C3.DragDrop
        Dim SourceSquare As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, SourceSquare, DropTarget)
    End Sub

    Private Sub pb_C3_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_C3.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub pb_C3_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_C3.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub pb_C3MouseLeave(sender As Object, e As EventArgs) Handles pb_C3.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub pb_C3_DragLeave(sender As Object, e As EventArgs) Handles pb_C3.DragLeave
        DoBoardDragLeave(sender, e, pb_C3)
    End Sub

    Private Sub pb_B1_MouseUp(sender As Object, e As MouseEventArgs) Handles pb_B1.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub pb_B1_DragEnter(sender As Object, e As DragEventArgs) Handles pb_B1.DragEnter
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, DropTarget)
    End Sub

    Private Sub pb_B1_DragDrop(sender As Object, e As DragEventArgs) Handles pb_B1.DragDrop
        Dim SourceSquare As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, SourceSquare, DropTarget)
    End Sub

    Private Sub pb_B1_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_B1.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub pb_B1_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_B1.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub pb_B1MouseLeave(sender As Object, e As EventArgs) Handles pb_B1.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub pb_B1_DragLeave(sender As Object, e As EventArgs) Handles pb_B1.DragLeave
        ' If this block is copied for a new square, this field must change together with the
        ' Handles clause. A leftover pb_B1 would hand DoBoardDragLeave a square other than sender.
        DoBoardDragLeave(sender, e, pb_B1)
    End Sub
    Private Sub pb_B2_MouseUp(sender As Object, e As MouseEventArgs) Handles pb_B2.MouseUp
        ' pb_B2's Name is also used as data, because LogReversedLoopRoute looks up a route by the
        ' string 'pb_B2'. Renaming this control would stop that query from matching this square.
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub pb_B2_DragEnter(sender As Object, e As DragEventArgs) Handles pb_B2.DragEnter
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, DropTarget)
    End Sub

    Private Sub pb_B2_DragDrop(sender As Object, e As DragEventArgs) Handles pb_B2.DragDrop
        Dim SourceSquare As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, SourceSquare, DropTarget)
    End Sub

    Private Sub pb_B2_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_B2.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub pb_B2_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_B2.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub pb_B2MouseLeave(sender As Object, e As EventArgs) Handles pb_B2.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub pb_B2_DragLeave(sender As Object, e As EventArgs) Handles pb_B2.DragLeave
        DoBoardDragLeave(sender, e, pb_B2)
    End Sub

    Private Sub pb_B4_MouseUp(sender As Object, e As MouseEventArgs) Handles pb_B4.MouseUp
        ' Each of pb_B1 to pb_B6 has the same seven handlers: MouseUp, DragEnter, DragDrop,
        ' MouseMove, MouseDown, MouseLeave and DragLeave. A new square modelled on them needs all
        ' seven.
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub pb_B4_DragEnter(sender As Object, e As DragEventArgs) Handles pb_B4.DragEnter
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, DropTarget)
    End Sub

    Private Sub pb_B4_DragDrop(sender As Object, e As DragEventArgs) Handles pb_B4.DragDrop
        Dim SourceSquare As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, SourceSquare, DropTarget)
    End Sub

    Private Sub pb_B4_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_B4.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub pb_B4_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_B4.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub pb_B4MouseLeave(sender As Object, e As EventArgs) Handles pb_B4.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub pb_B4_DragLeave(sender As Object, e As EventArgs) Handles pb_B4.DragLeave
        DoBoardDragLeave(sender, e, pb_B4)
    End Sub
    Private Sub pb_B5_MouseUp(sender As Object, e As MouseEventArgs) Handles pb_B5.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub pb_B5_DragEnter(sender As Object, e As DragEventArgs) Handles pb_B5.DragEnter
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, DropTarget)
    End Sub

    Private Sub pb_B5_DragDrop(sender As Object, e As DragEventArgs) Handles pb_B5.DragDrop
        Dim SourceSquare As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, SourceSquare, DropTarget)
    End Sub

    Private Sub pb_B5_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_B5.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub pb_B5_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_B5.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub pb_B5MouseLeave(sender As Object, e As EventArgs) Handles pb_B5.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub pb_B5_DragLeave(sender As Object, e As EventArgs) Handles pb_B5.DragLeave
        DoBoardDragLeave(sender, e, pb_B5)
    End Sub
    Private Sub pb_B6_MouseUp(sender As Object, e As MouseEventArgs) Handles pb_B6.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub pb_B6_DragEnter(sender As Object, e As DragEventArgs) Handles pb_B6.DragEnter
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, DropTarget)
    End Sub
    Private Sub pb_B6_DragDrop(sender As Object, e As DragEventArgs) Handles pb_B6.DragDrop
        Dim SourceSquare As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        ' On any drop target the source square is whatever the drag data holds. A square that is
        ' also being dragged from, like pb_B6, can therefore appear here as SourceSquare for a
        ' drop on itself.
        DoBoardDragDrop(sender, e, SourceSquare, DropTarget)

    End Sub

    Private Sub pb_B6_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_B6.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub pb_B6_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_B6.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub pb_B6MouseLeave(sender As Object, e As EventArgs) Handles pb_B6.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub pb_B6_DragLeave(sender As Object, e As EventArgs) Handles pb_B6.DragLeave
        DoBoardDragLeave(sender, e, pb_B6)
    End Sub
    Private Sub pb_B3_MouseUp(sender As Object, e As MouseEventArgs) Handles pb_B3.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub pb_B3_DragEnter(sender As Object, e As DragEventArgs) Handles pb_B3.DragEnter
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, DropTarget)
    End Sub

    Private Sub pb_B3_DragDrop(sender As Object, e As DragEventArgs) Handles pb_B3.DragDrop
        Dim SourceSquare As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, SourceSquare, DropTarget)
    End Sub

    Private Sub pb_B3_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_B3.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub pb_B3_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_B3.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub pb_B3MouseLeave(sender As Object, e As EventArgs) Handles pb_B3.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub pb_B3_DragLeave(sender As Object, e As EventArgs) Handles pb_B3.DragLeave
        DoBoardDragLeave(sender, e, pb_B3)
    End Sub
    ''' <summary>
    ''' pb_A1's MouseLeave and DragLeave handlers are in the other partial class of MainFrm, the one
    ''' with the menu handlers, while these five are here. Together they give pb_A1 the same seven
    ''' events as the B squares, so changes to pb_A1's wiring touch both places.
    ''' </summary>
    Private Sub pb_A1_MouseUp(sender As Object, e As MouseEventArgs) Handles pb_A1.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub pb_A1_DragEnter(sender As Object, e As DragEventArgs) Handles pb_A1.DragEnter
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, DropTarget)
    End Sub

    Private Sub pb_A1_DragDrop(sender As Object, e As DragEventArgs) Handles pb_A1.DragDrop
        Dim SourceSquare As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim DropTarget As PictureBox = DirectCast(sender, PictureBox)
        ' A move listed in move_options_Click that ends on pb_A1 and a dragged drop onto pb_A1
        ' both enter DoBoardDragDrop with pb_A1 as sender and destination. The two differ only in
        ' whether e is Nothing.
        DoBoardDragDrop(sender, e, SourceSquare, DropTarget)
    End Sub

    Private Sub pb_A1_MouseMove(sender As Object, e As MouseEventArgs) Handles pb_A1.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub

    Private Sub pb_A1_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_A1.MouseDown
        ' sender is passed on unchanged, so DoBoardMouseDown identifies pb_A1 by the control
        ' reference and not by this handler's name.
        DoBoardMouseDown(sender, e)
    End Sub
End Class
