' Sets up a two-player board game form and routes the players' input into shared routines. Loading
' holds Init.FormIsStartingUp True while the debug log path is built, the players, pawns and board
' are initialised and the hint checkbox is restored from My.Settings.Hint. The draw and yield
' buttons work only when GameStage is not "Idle": they ask the players through message boxes, then
' update the current-player picture, the crown and the info text. Every board square's mouse and
' drag events go to the same MainMod routines, which receive the square itself so that one set of
' routines serves all squares.
Imports System.Data.SQLite
Imports System.IO

Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Start-up order: the flag goes up first and comes down last, so every step between, including
    ''' setting chk_hint.Checked, which raises CheckedChanged in Windows Forms, runs while
    ''' Init.FormIsStartingUp is True. Moving a step below the final assignment would run it with
    ''' the flag False.
    ''' </summary>
    Private Sub MainFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'trigger event handlers
        Init.FormIsStartingUp = True

        'INIT debug logging
        LogDir = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "log")
        ' The log name is "Debugrun_" followed by year, month, day, hour, minute and second with
        ' no zero padding. For example, month 1 with day 12 and month 11 with day 2 both give
        ' "112" in that part of the name. Only the path is computed here; this line writes nothing
        ' to disk.
        DebugLogFile = System.IO.Path.Combine(LogDir, "Debugrun_" & DateTime.Now.Year.ToString & DateTime.Now.Month.ToString & DateTime.Now.Day.ToString & DateTime.Now.Hour.ToString & DateTime.Now.Minute.ToString & DateTime.Now.Second.ToString & ".log")

        ' The three init routines run in this order, after the log path is set and while the
        ' start-up flag is still True.
        Initplayers()
        InitPawns()
        InitBuren()
        'related to My.Settings.Hint
        Select Case My.Settings.Hint
            ' My.Settings.Hint is compared as the strings "0" and "1". Any other value matches
            ' neither case, so chk_hint and Init.GiveHint keep whatever values they already had.
            Case "0"
                chk_hint.Checked = False
                Init.GiveHint = False
            Case "1"
                chk_hint.Checked = True
                Init.GiveHint = True
        End Select

        'trigger event handlers
        Init.FormIsStartingUp = False

    End Sub

    ''' <summary>
    ''' Handles a draw offer by the current seat. The question names both players on two lines. A
    ''' Yes answer marks the game as drawn only by showing the grey picture and the info text;
    ''' GameStage and CurrentPlayer are not changed here.
    ''' </summary>
    Private Sub draw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles draw.Click

        Dim Query As String
        Dim OtherPlayer As Integer
        Dim msgAnswer As MsgBoxResult

        ' Any value of GameStage other than exactly "Idle" lets the offer go ahead, not only
        ' "Running".
        If GameStage <> "Idle" Then

            'build message
            Query = PlayerSequence(CurrentPlayer).myAlias & " offers a Draw."

            'familiarize other player
            Select Case CurrentPlayer
                ' OtherPlayer is the other seat of two. A CurrentPlayer outside 0 and 1 matches
                ' neither case and leaves OtherPlayer at 0, so the offer would be put to player 0.
                Case 0
                    OtherPlayer = 1
                Case 1
                    OtherPlayer = 0
            End Select

            'addmessage
            Query = Query & vbCrLf & PlayerSequence(OtherPlayer).myAlias & ", do you accept a draw?"

            'present message
            msgAnswer = MsgBox(Query, MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel, "The game asks:")

            'return action
            If msgAnswer = MsgBoxResult.Ok OrElse msgAnswer = MsgBoxResult.Yes Then
                ' A YesNoCancel box returns only Yes, No or Cancel, so in practice Yes is the only
                ' answer that reaches this branch.
                pctCurrPlayer.Image = graphics.pb_grey_75.Image
                txt_info.Text = "Game ended in draw."
            Else
                ' No and Cancel both end up here and leave the game state untouched.
                MsgBox("Draw has been denied, the Game continues.")
            End If

        End If

    End Sub

    ''' <summary>
    ''' The highlight image appears only while GameStage is "Running". In any other stage, hovering
    ''' leaves the current image in place.
    ''' </summary>
    Private Sub draw_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles draw.MouseEnter

        If GameStage = "Running" Then
            draw.Image = graphics.pb_draw_gotfocus.Image
        End If

    End Sub

    ''' <summary>
    ''' Leaving the button resets its image from GameStage: the active image while "Running",
    ''' otherwise the inactive one. A stage change made while the pointer was over the button shows
    ''' up here.
    ''' </summary>
    Private Sub draw_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles draw.MouseLeave

        If GameStage = "Running" Then
            draw.Image = graphics.pb_draw_active.Image
        Else
            draw.Image = graphics.pb_draw_inactive.Image
        End If

    End Sub

    ''' <summary>
    ''' Handles a surrender by the current seat. The prompt names the current player, and Yes ends
    ''' the game for display purposes: the winner's picture, the crown and a two-line info text. No,
    ''' Cancel or an "Idle" stage change nothing.
    ''' </summary>
    Private Sub yield_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles [yield].Click

        Dim Query As String
        Dim Winner As String
        Dim msgAnswer As MsgBoxResult

        If GameStage <> "Idle" Then

            'build message
            Query = PlayerSequence(CurrentPlayer).myAlias & ", do you surrender this game?"

            'present message
            msgAnswer = MsgBox(Query, MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel, "The game asks:")

            'return action
            If msgAnswer = MsgBoxResult.Ok OrElse msgAnswer = MsgBoxResult.Yes Then
                ' The winner is the other seat, and the picture shows the winner's colour. The
                ' colour test is an exact match on "Yellow".
                Winner = PlayerSequence(1 - CurrentPlayer).myAlias & " has won."
                ' A current player whose colour is exactly "Yellow" gets the green picture, and
                ' every other colour string gets the yellow picture. Both branches then show the
                ' crown in the same way.
                If PlayerSequence(CurrentPlayer).myColor = "Yellow" Then
                    pctCurrPlayer.Image = graphics.pb_green_75.Image
                    ' BringToFront moves the crown to the top of its container's z-order, so it
                    ' draws above any controls that overlap it.
                    crown.BringToFront()
                    crown.Visible = True
                Else
                    pctCurrPlayer.Image = graphics.pb_yellow_75.Image
                    crown.BringToFront()
                    crown.Visible = True
                End If
                ' The info text has two lines. For example, if seat 0 surrenders, the text reads
                ' "<seat 0 alias> has surrendered." followed by "<seat 1 alias> has won.", built
                ' earlier in Winner.
                txt_info.Text = PlayerSequence(CurrentPlayer).myAlias & " has surrendered." & vbCrLf & Winner
            Else
                ' No and Cancel both keep the game going and change no state.
                MsgBox("Yield has been cancelled, the Game continues.")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Works like the draw button: the highlight shows only while GameStage is "Running".
    ''' </summary>
    Private Sub yield_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles [yield].MouseEnter

        If GameStage = "Running" Then
            [yield].Image = graphics.pb_yield_gotfocus.Image
        End If

    End Sub

    ''' <summary>
    ''' Restores the active or inactive yield image from GameStage, just as the draw button's leave
    ''' handler does.
    ''' </summary>
    Private Sub yield_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles [yield].MouseLeave

        If GameStage = "Running" Then
            [yield].Image = graphics.pb_yield_active.Image
        Else
            [yield].Image = graphics.pb_yield_inactive.Image
        End If

    End Sub

#Region "Yield"
    ''' <summary>
    ''' The pb_yield picture box is wired to the same seven board routines as the board squares.
    ''' Drops onto it therefore go through MainMod.DoBoardDragDrop, just like drops onto a square.
    ''' </summary>
    Private Sub pb_yield_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_yield.MouseUp

        ' Mouse-up passes only the sender and the event arguments, so MainMod has to find the
        ' square from sender.
        MainMod.DoBoardMouseUp(sender, e)

    End Sub

    Private Sub pb_yield_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_yield.DragEnter

        ' The sender goes in twice: once untyped and once cast to PictureBox as the target square.
        ' The cast throws InvalidCastException if the handler is ever bound to a control that is
        ' not a PictureBox.
        Call MainMod.DoBoardDragEnter(sender, e, CType(sender, PictureBox))

    End Sub

    Private Sub pb_yield_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_yield.DragDrop

        ' The dragged piece is read back from the drag data as a PictureBox and passed with the
        ' drop target. If the data holds no PictureBox, GetData returns Nothing and Nothing is
        ' passed on as the dragged piece.
        Call MainMod.DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))

    End Sub

    Private Sub pb_yield_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_yield.MouseMove

        ' Every mouse move over the control goes to the shared routine, which has to decide for
        ' itself whether a drag should start.
        Call MainMod.DoBoardMouseMove(sender, e)

    End Sub

    Private Sub pb_yield_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_yield.MouseDown

        ' Mouse-down is forwarded unchanged, and MainMod receives the sender to tell which square
        ' was pressed.
        Call MainMod.DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_yieldMouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_yield.MouseLeave

        ' The handler name has no underscore before MouseLeave; only the Handles clause decides
        ' which event it serves.
        Call MainMod.DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_yield_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_yield.DragLeave

        ' DragLeave passes the named control rather than sender. The two are the same object
        ' because this handler is bound only to pb_yield.
        Call MainMod.DoBoardDragLeave(sender, e, pb_yield)

    End Sub
#End Region

#Region "F1"
    ''' <summary>
    ''' Square F1 repeats the pb_yield wiring. A square's name appears only in its Handles clauses
    ''' and in DragLeave's third argument, so adding a square means copying a block and changing
    ''' both.
    ''' </summary>
    Private Sub pb_F1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F1.MouseUp

        MainMod.DoBoardMouseUp(sender, e)

    End Sub

    Private Sub pb_F1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F1.DragEnter

        Call MainMod.DoBoardDragEnter(sender, e, CType(sender, PictureBox))

    End Sub

    Private Sub pb_F1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F1.DragDrop

        ' As with every square, the drop target is the sender and the dragged piece comes from the
        ' drag data, not from any stored selection in this form.
        Call MainMod.DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))

    End Sub

    Private Sub pb_F1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F1.MouseMove

        Call MainMod.DoBoardMouseMove(sender, e)

    End Sub

    Private Sub pb_F1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F1.MouseDown

        Call MainMod.DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_F1MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_F1.MouseLeave

        Call MainMod.DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_F1_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_F1.DragLeave

        Call MainMod.DoBoardDragLeave(sender, e, pb_F1)

    End Sub
#End Region

#Region "F2"
    ''' <summary>
    ''' Square F2 has the same seven forwards as F1.
    ''' </summary>
    Private Sub pb_F2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F2.MouseUp

        MainMod.DoBoardMouseUp(sender, e)

    End Sub

    Private Sub pb_F2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F2.DragEnter

        Call MainMod.DoBoardDragEnter(sender, e, CType(sender, PictureBox))

    End Sub

    Private Sub pb_F2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F2.DragDrop

        Call MainMod.DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))

    End Sub

    Private Sub pb_F2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F2.MouseMove

        Call MainMod.DoBoardMouseMove(sender, e)

    End Sub

    Private Sub pb_F2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F2.MouseDown

        Call MainMod.DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_F2MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_F2.MouseLeave

        Call MainMod.DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_F2_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_F2.DragLeave

        ' The control named here must match the Handles clause, or MainMod would receive a
        ' different square from the one the drag left.
        Call MainMod.DoBoardDragLeave(sender, e, pb_F2)

    End Sub
#End Region

#Region "F4"
    ''' <summary>
    ''' Square F4 has the same seven forwards. The regions are not in board order (F3 comes after
    ''' F6), and the order has no effect on behaviour.
    ''' </summary>
    Private Sub pb_F4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F4.MouseUp

        MainMod.DoBoardMouseUp(sender, e)

    End Sub

    Private Sub pb_F4_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F4.DragEnter

        Call MainMod.DoBoardDragEnter(sender, e, CType(sender, PictureBox))

    End Sub

    Private Sub pb_F4_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F4.DragDrop

        Call MainMod.DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))

    End Sub

    Private Sub pb_F4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F4.MouseMove

        Call MainMod.DoBoardMouseMove(sender, e)

    End Sub

    Private Sub pb_F4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F4.MouseDown

        Call MainMod.DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_F4MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_F4.MouseLeave

        Call MainMod.DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_F4_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_F4.DragLeave

        Call MainMod.DoBoardDragLeave(sender, e, pb_F4)

    End Sub
#End Region

#Region "F5"
    ''' <summary>
    ''' Square F5 forwards every event unchanged to the shared MainMod routines.
    ''' </summary>
    Private Sub pb_F5_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F5.MouseUp

        MainMod.DoBoardMouseUp(sender, e)

    End Sub

    Private Sub pb_F5_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F5.DragEnter

        Call MainMod.DoBoardDragEnter(sender, e, CType(sender, PictureBox))

    End Sub

    Private Sub pb_F5_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F5.DragDrop

        Call MainMod.DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))

    End Sub

    Private Sub pb_F5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F5.MouseMove

        Call MainMod.DoBoardMouseMove(sender, e)

    End Sub

    Private Sub pb_F5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F5.MouseDown

        Call MainMod.DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_F5MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_F5.MouseLeave

        Call MainMod.DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_F5_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_F5.DragLeave

        Call MainMod.DoBoardDragLeave(sender, e, pb_F5)

    End Sub
#End Region

#Region "F6"
    ''' <summary>
    ''' Square F6 has the same wiring; only the square's name changes.
    ''' </summary>
    Private Sub pb_F6_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F6.MouseUp

        MainMod.DoBoardMouseUp(sender, e)

    End Sub

    Private Sub pb_F6_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F6.DragEnter

        Call MainMod.DoBoardDragEnter(sender, e, CType(sender, PictureBox))

    End Sub

    Private Sub pb_F6_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F6.DragDrop

        Call MainMod.DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))

    End Sub

    Private Sub pb_F6_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F6.MouseMove

        Call MainMod.DoBoardMouseMove(sender, e)

    End Sub

    Private Sub pb_F6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F6.MouseDown

        Call MainMod.DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_F6MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_F6.MouseLeave

        Call MainMod.DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_F6_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_F6.DragLeave

        Call MainMod.DoBoardDragLeave(sender, e, pb_F6)

    End Sub
#End Region

#Region "F3"
    ''' <summary>
    ''' Square F3 has the same seven forwards, placed after F6 in this class.
    ''' </summary>
    Private Sub pb_F3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F3.MouseUp

        MainMod.DoBoardMouseUp(sender, e)

    End Sub

    Private Sub pb_F3_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F3.DragEnter

        Call MainMod.DoBoardDragEnter(sender, e, CType(sender, PictureBox))

    End Sub

    Private Sub pb_F3_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_F3.DragDrop

        Call MainMod.DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))

    End Sub

    Private Sub pb_F3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F3.MouseMove

        Call MainMod.DoBoardMouseMove(sender, e)

    End Sub

    Private Sub pb_F3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_F3.MouseDown

        Call MainMod.DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_F3MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_F3.MouseLeave

        Call MainMod.DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_F3_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_F3.DragLeave

        Call MainMod.DoBoardDragLeave(sender, e, pb_F3)

    End Sub
#End Region

#Region "E1"
    ''' <summary>
    ''' Square E1 begins the E row, with the same seven forwards as the F squares.
    ''' </summary>
    Private Sub pb_E1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E1.MouseUp

        MainMod.DoBoardMouseUp(sender, e)

    End Sub

    Private Sub pb_E1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E1.DragEnter

        Call MainMod.DoBoardDragEnter(sender, e, CType(sender, PictureBox))

    End Sub

    Private Sub pb_E1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E1.DragDrop

        Call MainMod.DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))

    End Sub

    Private Sub pb_E1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E1.MouseMove

        Call MainMod.DoBoardMouseMove(sender, e)

    End Sub

    Private Sub pb_E1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E1.MouseDown

        Call MainMod.DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_E1MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_E1.MouseLeave

        Call MainMod.DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_E1_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_E1.DragLeave

        Call MainMod.DoBoardDragLeave(sender, e, pb_E1)

    End Sub
#End Region

#Region "E2"
    ''' <summary>
    ''' Square E2 forwards mouse and drag events to MainMod exactly as E1 does.
    ''' </summary>
    Private Sub pb_E2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E2.MouseUp

        MainMod.DoBoardMouseUp(sender, e)

    End Sub

    Private Sub pb_E2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E2.DragEnter

        Call MainMod.DoBoardDragEnter(sender, e, CType(sender, PictureBox))

    End Sub

    Private Sub pb_E2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E2.DragDrop

        Call MainMod.DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))

    End Sub

    Private Sub pb_E2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E2.MouseMove

        Call MainMod.DoBoardMouseMove(sender, e)

    End Sub

    Private Sub pb_E2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E2.MouseDown

        Call MainMod.DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_E2MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_E2.MouseLeave

        Call MainMod.DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_E2_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_E2.DragLeave

        Call MainMod.DoBoardDragLeave(sender, e, pb_E2)

    End Sub
#End Region

#Region "E4"
    ''' <summary>
    ''' Square E4 has the same wiring; its DragLeave passes pb_E4 by name.
    ''' </summary>
    Private Sub pb_E4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E4.MouseUp

        MainMod.DoBoardMouseUp(sender, e)

    End Sub

    Private Sub pb_E4_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E4.DragEnter

        Call MainMod.DoBoardDragEnter(sender, e, CType(sender, PictureBox))

    End Sub

    Private Sub pb_E4_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E4.DragDrop

        Call MainMod.DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))

    End Sub

    Private Sub pb_E4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E4.MouseMove

        Call MainMod.DoBoardMouseMove(sender, e)

    End Sub

    Private Sub pb_E4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E4.MouseDown

        Call MainMod.DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_E4MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_E4.MouseLeave

        Call MainMod.DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_E4_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_E4.DragLeave

        Call MainMod.DoBoardDragLeave(sender, e, pb_E4)

    End Sub
#End Region

#Region "E5"
    ''' <summary>
    ''' Square E5 forwards each event unchanged.
    ''' </summary>
    Private Sub pb_E5_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E5.MouseUp

        MainMod.DoBoardMouseUp(sender, e)

    End Sub

    Private Sub pb_E5_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E5.DragEnter

        Call MainMod.DoBoardDragEnter(sender, e, CType(sender, PictureBox))

    End Sub

    Private Sub pb_E5_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E5.DragDrop

        Call MainMod.DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))

    End Sub

    Private Sub pb_E5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E5.MouseMove

        Call MainMod.DoBoardMouseMove(sender, e)

    End Sub

    Private Sub pb_E5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E5.MouseDown

        Call MainMod.DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_E5MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_E5.MouseLeave

        Call MainMod.DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_E5_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_E5.DragLeave

        Call MainMod.DoBoardDragLeave(sender, e, pb_E5)

    End Sub
#End Region

#Region "E6"
    ''' <summary>
    ''' Square E6 has the same seven forwards as the other E squares.
    ''' </summary>
    Private Sub pb_E6_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E6.MouseUp

        MainMod.DoBoardMouseUp(sender, e)

    End Sub

    Private Sub pb_E6_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E6.DragEnter

        Call MainMod.DoBoardDragEnter(sender, e, CType(sender, PictureBox))

    End Sub

    Private Sub pb_E6_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E6.DragDrop

        Call MainMod.DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))

    End Sub

    Private Sub pb_E6_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E6.MouseMove

        Call MainMod.DoBoardMouseMove(sender, e)

    End Sub

    Private Sub pb_E6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E6.MouseDown

        Call MainMod.DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_E6MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_E6.MouseLeave

        Call MainMod.DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_E6_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_E6.DragLeave

        Call MainMod.DoBoardDragLeave(sender, e, pb_E6)

    End Sub
#End Region

#Region "E3"
    ''' <summary>
    ''' Square E3 is placed after E6, just as F3 follows F6.
    ''' </summary>
    Private Sub pb_E3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E3.MouseUp

        MainMod.DoBoardMouseUp(sender, e)

    End Sub

    Private Sub pb_E3_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E3.DragEnter

        Call MainMod.DoBoardDragEnter(sender, e, CType(sender, PictureBox))

    End Sub

    Private Sub pb_E3_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_E3.DragDrop

        Call MainMod.DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))

    End Sub

    Private Sub pb_E3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E3.MouseMove

        Call MainMod.DoBoardMouseMove(sender, e)

    End Sub

    Private Sub pb_E3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_E3.MouseDown

        Call MainMod.DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_E3MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_E3.MouseLeave

        Call MainMod.DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_E3_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_E3.DragLeave

        Call MainMod.DoBoardDragLeave(sender, e, pb_E3)

    End Sub
#End Region

#Region "D1"
    ''' <summary>
    ''' Only three of D1's events are wired here: mouse-up, drag-enter and drag-drop. Every other
    ''' square in this class wires seven.
    ''' </summary>
    Private Sub pb_D1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_D1.MouseUp

        MainMod.DoBoardMouseUp(sender, e)

    End Sub

    Private Sub pb_D1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_D1.DragEnter

        Call MainMod.DoBoardDragEnter(sender, e, CType(sender, PictureBox))

    End Sub

    Private Sub pb_D1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles pb_D1.DragDrop

        ' A drop onto D1 reaches MainMod.DoBoardDragDrop with the dragged PictureBox and pb_D1 as
        ' the target, just as it does on the other squares.
        Call MainMod.DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))

    End Sub
#End Region

End Class
