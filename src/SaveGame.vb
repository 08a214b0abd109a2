''' <summary>
''' Dialog that stores the running game in the database under a new game id and a typed description.
''' Loading takes the id from SQL.GME_SEQ1_NEXTVAL. The save button then writes five steps through
''' the SQL module in order: meta data, players, pawns, and, when present, move history and removed
''' pawns. Each step is reported in the status strip. Exit and cancel close the shared Connect
''' connection if it is open.
''' </summary>
Public Class SaveGame

    Private Sub Savegame_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call InitControls()
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click

        If Connect.State = ConnectionState.Open Then
            'if we have used a save button already, then close the connection
            Connect.Close()
        End If
        txt_description.Text = ""
        Me.Close()
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click

        If Connect.State = ConnectionState.Open Then
            'if we have used a save button already, then close the connection
            Connect.Close()
        End If
        ' This flag is the only difference between cancel and exit; InitControls resets it to
        ' False on every load.
        CancelWasPressed = True

        txt_description.Text = ""
        Me.Close()
    End Sub

    Private Sub Meld(txt As String)
        lbl_status.Items("status").Text = txt
        ' DoEvents lets the status text repaint between the save steps, which all run on the UI
        ' thread inside btn_save_Click.
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub InitControls()
        btn_cancel.Enabled = True
        btn_exit.Enabled = True
        btn_save.Enabled = True
        CancelWasPressed = False
        ' Every write in btn_save_Click uses this id, read back from the text box with CInt.
        txt_game_id.Text = SQL.GME_SEQ1_NEXTVAL()
        txt_description.Select()
    End Sub

    Private Sub btn_save_Click(sender As Object, e As EventArgs) Handles btn_save.Click
        Dim bError As Boolean = False
        If Len(txt_description.Text) = 0 Then
            MsgBox("Please give this save game a description first.", vbExclamation, "Surakarta says:")
            txt_description.Select()
            Exit Sub
        End If
        Cursor = System.Windows.Forms.Cursors.AppStarting
        btn_cancel.Enabled = False
        btn_exit.Enabled = False

        Call Meld("Step1: Save Meta Game Data")

        ' A step 1 failure returns at once: no rollback runs, later steps are skipped, and
        ' btn_save stays enabled so the user can try again.
        If SQL.WriteToSaveGames(CInt(txt_game_id.Text), txt_description.Text) Then
            Call Meld("Step 1 complete")
        Else
            bError = True
            Cursor = System.Windows.Forms.Cursors.Default
            MsgBox("Could not save Meta Game Data")
            Call Meld("Cannot continue save without correctly Stored Meta Game data.")
            btn_exit.Enabled = True
            btn_cancel.Enabled = True
            Exit Sub
        End If

        Call Meld("Step2: Saving Player Information")
        ' From step 2 on, a failure only sets bError and the remaining steps still run; the
        ' rollback waits until all steps have been tried.
        If SQL.WritePlayer(CInt(txt_game_id.Text)) Then
            Call Meld("Step 2 complete")
        Else
            Cursor = System.Windows.Forms.Cursors.Default
            bError = True
            MsgBox("Could not save Player Information")
            Call Meld("")
        End If

        Call Meld("Step3: Saving Pawn Information")
        If SQL.WritePawns(CInt(txt_game_id.Text)) Then
            Call Meld("Step 3 complete")
        Else
            Cursor = System.Windows.Forms.Cursors.Default
            bError = True
            MsgBox("Could not save Pawn Information")
            Call Meld("")
        End If

        ' Steps 4 and 5 are skipped when MoveHistory or KilledPawns is Nothing, and a skipped step
        ' counts as success.
        If Not MoveHistory Is Nothing Then
            Call Meld("Step 4: Saving Moves History")
            If SQL.WriteMovesHistory(CInt(txt_game_id.Text)) Then
                Call Meld("Step 4 complete")
            Else
                Cursor = System.Windows.Forms.Cursors.Default
                bError = True
                MsgBox("Could not save Moves History")
                Call Meld("")
            End If
        End If

        If Not KilledPawns Is Nothing Then
            Call Meld("Step 5: Saving Removed Pawns Information")
            If SQL.WriteKilledPawns(CInt(txt_game_id.Text)) Then
                Call Meld("Step 5 complete")
            Else
                Cursor = System.Windows.Forms.Cursors.Default
                bError = True
                MsgBox("Could not save Removed Pawns Information")
                Call Meld("")
            End If
        End If

        ' After a rollback, save stays disabled so a new attempt needs the form reopened; on
        ' success, cancel stays disabled and only exit leads back.
        If bError Then
            Cursor = System.Windows.Forms.Cursors.Default
            SQL.doRollBack()

            btn_save.Enabled = False
            btn_exit.Enabled = True
            btn_cancel.Enabled = True
        Else
            Call Meld("Game succesfully saved with ID " + txt_game_id.Text + ". Press Exit to return to the game.")
            btn_save.Enabled = False
            btn_exit.Enabled = True
            Cursor = System.Windows.Forms.Cursors.Default
        End If

    End Sub
End Class
