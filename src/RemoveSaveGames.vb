Imports System.Data.SQLite

''' <summary>
''' Dialog that lists the saved games, newest first, and removes the chosen one from SaveGames,
''' Player, Pawns, MoveHistory and KilledPawns.
''' </summary>
Public Class RemoveSaveGames

    Private Sub RemoveSaveGames_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FillList()
    End Sub

    ''' <summary>
    ''' Lists the saves as SQL.Vul_lv does for Restoregame and chooses the first row. With no saves
    ''' the remove button is disabled.
    ''' </summary>
    Private Sub FillList()
        lv.Items.Clear()
        btn_remove.Text = "Remove Game"
        btn_remove.Enabled = False
        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim Cmd As SQLiteCommand = Connect.CreateCommand()
            Cmd.CommandText = "select cast(ID as text), cast(TIMESTAMP as text), DESCRIPTION from SaveGames order by ID DESC"
            Dim R As SQLiteDataReader = Cmd.ExecuteReader()
            While R.Read()
                Dim thisRow As New ListViewItem(R.GetString(0))
                thisRow.SubItems.Add(R.GetString(1))
                thisRow.SubItems.Add(R.GetString(2))
                lv.Items.Add(thisRow)
            End While
            R.Close()
            Cmd.Dispose()
        Catch ex As Exception
            MsgBox("[RemoveSaveGames] error: " & ex.Message, MsgBoxStyle.Exclamation, "Surakarta says:")
        End Try
        If lv.Items.Count >= 1 Then lv.Items(0).Selected = True
    End Sub

    Private Sub lv_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv.SelectedIndexChanged
        If lv.SelectedItems.Count = 0 Then Exit Sub
        btn_remove.Text = "Remove Game " & lv.SelectedItems(0).Text
        btn_remove.Enabled = True
    End Sub

    Private Sub btn_remove_Click(sender As Object, e As EventArgs) Handles btn_remove.Click
        If lv.SelectedItems.Count = 0 Then Exit Sub
        Dim GameId As Integer = CInt(lv.SelectedItems(0).Text)
        ' RemoveSaveGame runs one statement per call, so each table gets its own call.
        SQL.RemoveSaveGame("delete from SaveGames where ID = @GME_ID", GameId)
        SQL.RemoveSaveGame("delete from Player where GME_ID = @GME_ID", GameId)
        SQL.RemoveSaveGame("delete from Pawns where GME_ID = @GME_ID", GameId)
        SQL.RemoveSaveGame("delete from MoveHistory where GME_ID = @GME_ID", GameId)
        SQL.RemoveSaveGame("delete from KilledPawns where GME_ID = @GME_ID", GameId)
        FillList()
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub
End Class
