' Saves and restores game state in an SQLite database through the shared connection Connect, which
' each routine opens when it finds it closed. The Get_ loaders run a query passed in by the
' caller, bind @GME_ID when a game ID is given, and copy each row into module-level arrays (Pawns,
' PlayerSequence, MoveHistory, KilledPawns, SaveGameArray). They turn stored control names back
' into PictureBox controls on MainFrm. The Write routines do the reverse: each array element
' becomes one row keyed by its array index and the game ID, and each control is stored by its
' Name. GME_SEQ1_NEXTVAL hands out new game IDs, and every routine catches its own exceptions and
' shows them in a message box.
Imports System.Data.SQLite

Module SQL

    ''' <summary>
    ''' Fills the list view on Restoregame with every saved game, highest ID first, then preselects
    ''' the top entry and copies its fields into the form's text boxes.
    ''' </summary>
    Friend Sub Vul_lv()

        ' The casts let all three columns be read with GetString in the loop below, whatever type
        ' ID and TIMESTAMP are stored as.
        Dim sql As String = "select cast(ID as text), cast(TIMESTAMP as text), DESCRIPTION from SaveGames order by id DESC"

        Try
            ' Clearing first means a repeated call rebuilds the list instead of appending
            ' duplicate rows.
            Restoregame.lv.Items.Clear()
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim Cmd As SQLiteCommand = Connect.CreateCommand()
            Cmd.CommandText = sql
            Dim reader As SQLiteDataReader = Cmd.ExecuteReader()

            While reader.Read()
                Dim thisRow As New ListViewItem
                Dim id As String = reader.GetString(0)
                Dim datum As String = reader.GetString(1)
                Dim omschrijving As String = reader.GetString(2)
                ' Column 0 of the item holds the ID and sub-items 1 and 2 hold date and
                ' description; the block below reads them back by those indexes.
                thisRow.Text = id
                With thisRow
                    .SubItems.Add(datum)
                    .SubItems.Add(omschrijving)
                End With

                Restoregame.lv.Items.Add(thisRow)

            End While
            reader.Close()
            Cmd.Dispose()
            ' Only when at least one save exists is the first row, which is the newest ID because
            ' of the DESC order, selected and the restore button enabled. With an empty table the
            ' button and text boxes keep whatever state they had.
            If Restoregame.lv.Items.Count >= 1 Then
                Dim thisRow As New ListViewItem
                Restoregame.lv.Items.Item(0).Selected = True
                thisRow = Restoregame.lv.Items.Item(0)
                Restoregame.txt_game_id.Text = thisRow.Text
                Restoregame.txt_date.Text = thisRow.SubItems(1).Text
                ' The description is shortened by CompactString, which is given a 200 width, the
                ' text box font and PathEllipsis, so long descriptions fit the box.
                Restoregame.txt_description.Text = CompactString(thisRow.SubItems(2).Text, 200, Restoregame.txt_description.Font, TextFormatFlags.PathEllipsis)
                Restoregame.btn_restore.Text = "Restore Game " & Restoregame.txt_game_id.Text
                Restoregame.btn_restore.Enabled = True
            End If
        Catch ex As Exception
            If Debugrun Then WriteLog("[Vul_lv] error: " & ex.Message)
            MsgBox("[Vul_lv] error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs any statement that returns no rows. The result is True only when ExecuteNonQuery
    ''' finishes without an exception; the Finally block copies Succes so a failure returns False
    ''' after the message box.
    ''' </summary>
    Friend Function ExecuteSQL(ByVal SQLCmd As String) As Boolean

        ' kan IN ALLE Gevallen worden gebruikt
        ExecuteSQL = False
        Dim Succes As Boolean = False
        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim Cmd As SQLiteCommand = Connect.CreateCommand()
            Cmd.CommandText = SQLCmd
            Cmd.ExecuteNonQuery()
            Cmd.Dispose()
            Succes = True
        Catch ex As Exception
            If Debugrun Then WriteLog("[ExecuteSQL] error: " & ex.Message)
            MsgBox("[ExecuteSQL] error: " & ex.Message, MsgBoxStyle.Exclamation, "The Game says:")
        Finally
            ExecuteSQL = Succes
        End Try
    End Function

    Friend Function RemoveSaveGame(ByVal SQLCmd As String, Optional ByVal GameId As Integer = -1) As Boolean

        ' kan IN ALLE Gevallen worden gebruikt
        RemoveSaveGame = False
        Dim Succes As Boolean = False
        Try
            ' Closes and reopens even an open connection, so the delete runs on a fresh open and
            ' not on one that may still hold an earlier reader.
            If Connect.State = ConnectionState.Open Then Connect.Close()
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim Cmd As SQLiteCommand = Connect.CreateCommand()
            Cmd.CommandText = SQLCmd
            If GameId <> -1 Then Cmd.Parameters.AddWithValue("@GME_ID", GameId)
            Cmd.ExecuteNonQuery()
            Cmd.Dispose()
            Succes = True
        Catch ex As Exception
            If Debugrun Then WriteLog("[RemoveSaveGame] error: " & ex.Message)
            MsgBox("[RemoveSaveGame] error: " & ex.Message, MsgBoxStyle.Exclamation, "Alquerque says:")
        Finally
            RemoveSaveGame = Succes
        End Try
    End Function

    ''' <summary>
    ''' Overwrites elements of Pawns from the query's rows. The INX column picks the element, so
    ''' Pawns must already be sized to hold every INX returned. The result is True only if at least
    ''' one row with a non-null first column was read.
    ''' </summary>
    Friend Function Get_Pawns(ByVal MySQL As String, Optional ByVal GameId As Integer = -1) As Boolean

        Dim Succes As Boolean = False
        Dim INX As Integer
        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim Cmd As SQLiteCommand = Connect.CreateCommand()
            Cmd.CommandText = MySQL
            If GameId <> -1 Then Cmd.Parameters.AddWithValue("@GME_ID", GameId)
            Dim R As SQLiteDataReader = Cmd.ExecuteReader()

            While R.Read()
                ' Inside the loop HasRows is true, so this test in effect skips rows whose first
                ' column is null.
                If R.HasRows AndAlso Not (IsDBNull(R(0))) Then
                    Succes = True
                    ' The query must return columns with the names used below, which are the
                    ' column names WritePawns inserts.
                    INX = R.GetInt32(R.GetOrdinal("INX"))

                    ' Locations are stored as control names. A name that matches no control on
                    ' MainFrm, or a control that is not a PictureBox, leaves the location as
                    ' Nothing.
                    Pawns(INX).MyCurrentLocation = TryCast(MainFrm.Controls(R.GetString(R.GetOrdinal("MyCurrentLocation"))), PictureBox)
                    Pawns(INX).MyBaseLocation = TryCast(MainFrm.Controls(R.GetString(R.GetOrdinal("MyBaseLocation"))), PictureBox)
                    Pawns(INX).MyColor = R.GetString(R.GetOrdinal("MyColour"))
                    Pawns(INX).CanMove = R.GetBoolean(R.GetOrdinal("CanMove"))
                    Pawns(INX).Destinations = R.GetString(R.GetOrdinal("Destinations"))
                    Pawns(INX).KillRoute = R.GetString(R.GetOrdinal("KillRoute"))

                End If
            End While

            Cmd.Dispose()
            R.Close()
            R.Dispose()
        Catch ex As Exception
            Succes = False
            If Debugrun Then WriteLog("[Get_Pawns] error: " & ex.Message)
            MsgBox("[Get_Pawns] error: " & ex.Message, MsgBoxStyle.Exclamation, "Alquerque says:")
        End Try
        Get_Pawns = Succes
    End Function

    ''' <summary>
    ''' Rebuilds MoveHistory from the query's rows, using RecNum both as the array index and as the
    ''' new upper bound. Rows must arrive in ascending RecNum order: RecNum 0, 1, 2 grow the array
    ''' to lengths 1, 2, 3, while a lower RecNum after a higher one would shrink it and drop the
    ''' later entries.
    ''' </summary>
    Friend Function Get_MoveHistory(ByVal MySQL As String, Optional ByVal GameId As Integer = -1) As Boolean
        Dim Succes As Boolean = False
        Dim INX As Integer
        Dim MySource As PictureBox = Nothing
        Dim MyDestination As PictureBox = Nothing
        Dim MySource_String As String = ""
        Dim MyDestination_String As String = ""
        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim Cmd As SQLiteCommand = Connect.CreateCommand()
            Cmd.CommandText = MySQL
            If GameId <> -1 Then Cmd.Parameters.AddWithValue("@GME_ID", GameId)
            ' Dropping the old array keeps no moves from a previous game. If the query returns no
            ' rows, MoveHistory stays Nothing.
            If IsNothing(MoveHistory) = False Then MoveHistory = Nothing
            Dim R As SQLiteDataReader = Cmd.ExecuteReader()

            While R.Read()
                If R.HasRows AndAlso Not (IsDBNull(R(0))) Then
                    Succes = True
                    INX = R.GetInt32(R.GetOrdinal("RecNum"))
                    If IsNothing(MoveHistory) Then
                        ReDim MoveHistory(INX)
                    Else
                        'anders =redim preserve
                        ReDim Preserve MoveHistory(INX)
                    End If

                    ReDim Preserve MoveHistory(INX)

                    MySource_String = R.GetString(R.GetOrdinal("Source"))
                    MyDestination_String = R.GetString(R.GetOrdinal("Destination"))
                    ' Source and Destination are looked up by name among MainFrm's controls; an
                    ' unknown name gives Nothing.
                    MySource = TryCast(MainFrm.Controls.Item(MySource_String), PictureBox)
                    MyDestination = TryCast(MainFrm.Controls(MyDestination_String), PictureBox)

                    MoveHistory(INX).RecNum = INX
                    MoveHistory(INX).PlayerInx = R.GetInt32(R.GetOrdinal("PlayerInx"))
                    MoveHistory(INX).MoveNumber = R.GetInt32(R.GetOrdinal("MoveNumber"))
                    MoveHistory(INX).PawnInx = R.GetInt32(R.GetOrdinal("PawnInx"))
                    MoveHistory(INX).Source = MySource
                    MoveHistory(INX).Destination = MyDestination
                    MoveHistory(INX).KillCount = R.GetInt32(R.GetOrdinal("Killcount"))
                End If
            End While

            Cmd.Dispose()
            R.Close()
            R.Dispose()

            ' Succes is set here regardless of the loop, so this function returns True even for
            ' zero rows, unlike Get_Pawns and Get_player.
            Succes = True
        Catch ex As Exception
            Succes = False
            If Debugrun Then WriteLog("[Get_MoveHistory] error: " & ex.Message)
            MsgBox("[Get_MoveHistory] error: " & ex.Message, MsgBoxStyle.Exclamation, "Fox and Geese says:")
        End Try
        Get_MoveHistory = Succes

    End Function

    ''' <summary>
    ''' Rebuilds KilledPawns the same way Get_MoveHistory rebuilds MoveHistory, indexing by RecNum.
    ''' MoveInx in each entry refers to an index in MoveHistory.
    ''' </summary>
    Friend Function Get_KilledPawns(ByVal MySQL As String, Optional ByVal GameId As Integer = -1) As Boolean

        Dim Succes As Boolean = False
        Dim INX As Integer
        Dim MyKillingField As PictureBox = Nothing
        Dim MyKillingField_String As String = ""

        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim Cmd As SQLiteCommand = Connect.CreateCommand()
            Cmd.CommandText = MySQL
            If GameId <> -1 Then Cmd.Parameters.AddWithValue("@GME_ID", GameId)
            If IsNothing(KilledPawns) = False Then KilledPawns = Nothing
            Dim R As SQLiteDataReader = Cmd.ExecuteReader()

            While R.Read()
                If R.HasRows AndAlso Not (IsDBNull(R(0))) Then
                    Succes = True
                    INX = R.GetInt32(R.GetOrdinal("RecNum"))
                    If IsNothing(KilledPawns) Then
                        ReDim KilledPawns(INX)
                    Else
                        ReDim Preserve KilledPawns(INX)
                    End If

                    ReDim Preserve KilledPawns(INX)

                    MyKillingField_String = R.GetString(R.GetOrdinal("KillingField"))

                    ' The killing field is stored as a control name and resolved back to a
                    ' PictureBox on MainFrm, or Nothing if none matches.
                    MyKillingField = TryCast(MainFrm.Controls(MyKillingField_String), PictureBox)

                    KilledPawns(INX).RecNum = INX
                    KilledPawns(INX).MoveInx = R.GetInt32(R.GetOrdinal("MoveInx"))
                    KilledPawns(INX).PawnInx = R.GetInt32(R.GetOrdinal("PawnInx"))
                    KilledPawns(INX).KillingField = MyKillingField
                End If
            End While

            ' As in Get_MoveHistory, a query with no rows still returns True and leaves
            ' KilledPawns as Nothing.
            Succes = True

            Cmd.Dispose()
            R.Close()
            R.Dispose()

        Catch ex As Exception
            Succes = False
            If Debugrun Then WriteLog("[Get_KilledPawns] error: " & ex.Message)
            MsgBox("[Get_KilledPawns] error: " & ex.Message, MsgBoxStyle.Exclamation, "Backgammon says:")
        End Try
        Get_KilledPawns = Succes
    End Function

    ''' <summary>
    ''' Fills existing PlayerSequence elements chosen by the INX column; the array must already hold
    ''' every INX the query returns. The result is True only if at least one row was read.
    ''' </summary>
    Friend Function Get_player(ByVal MySQL As String, Optional ByVal GameId As Integer = -1) As Boolean

        Dim Succes As Boolean = False
        Dim INX As Integer
        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim Cmd As SQLiteCommand = Connect.CreateCommand()
            Cmd.CommandText = MySQL
            If GameId <> -1 Then Cmd.Parameters.AddWithValue("@GME_ID", GameId)
            Dim R As SQLiteDataReader = Cmd.ExecuteReader()

            While R.Read()
                If R.HasRows AndAlso Not (IsDBNull(R(0))) Then
                    Succes = True

                    INX = R.GetInt32(R.GetOrdinal("INX"))
                    PlayerSequence(INX).myAlias = R.GetString(R.GetOrdinal("MyAlias"))
                    PlayerSequence(INX).myTypeOfPlayer = R.GetString(R.GetOrdinal("myTypeOfPlayer"))
                    PlayerSequence(INX).myColor = R.GetString(R.GetOrdinal("myColor"))
                    PlayerSequence(INX).DobbelstenenTotaal = R.GetInt32(R.GetOrdinal("DobbelstenenTotaal"))

                End If
            End While

            Cmd.Dispose()
            R.Close()
            R.Dispose()
        Catch ex As Exception
            Succes = False
            If Debugrun Then WriteLog("[Get_player] error  " & ex.Message)
            MsgBox("[Get_player] error " & ex.Message, MsgBoxStyle.Exclamation, "The Game says:")
        End Try
        Get_player = Succes
    End Function

    ''' <summary>
    ''' Reads only the first row of the query into SaveGameArray(0) and returns that element,
    ''' reporting the outcome through the ByRef Succes. With no row, a null first column or an
    ''' error, SaveGameArray(0) keeps its earlier contents but is still returned, so callers must
    ''' check Succes.
    ''' </summary>
    Friend Function Get_SaveGames(ByVal MySQL As String, ByRef Succes As Boolean, Optional ByVal GameId As Integer = -1) As SavegamesRecord
        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim Cmd As SQLiteCommand = Connect.CreateCommand()
            Cmd.CommandText = MySQL
            If GameId <> -1 Then Cmd.Parameters.AddWithValue("@GME_ID", GameId)
            Dim R As SQLiteDataReader = Cmd.ExecuteReader()
            ' One Read moves to the first row; HasRows below tells whether there was one.
            R.Read()

            If R.HasRows Then
                If Not (IsDBNull(R(0))) Then
                    Succes = True
                    SaveGameArray(0).ID = R.GetInt32(R.GetOrdinal("ID"))
                    SaveGameArray(0).GAMESTAGE = R.GetString(R.GetOrdinal("GAMESTAGE"))
                    SaveGameArray(0).CURRENT_PLAYER = R.GetInt32(R.GetOrdinal("CURRENT_PLAYER"))
                    SaveGameArray(0).TXT_INFO = R.GetString(R.GetOrdinal("TXT_INFO"))
                    SaveGameArray(0).DESCRIPTION = R.GetString(R.GetOrdinal("DESCRIPTION"))
                Else
                    Succes = False
                End If
            Else
                Succes = False
            End If


            Cmd.Dispose()
            R.Close()
            R.Dispose()
        Catch ex As Exception
            Succes = False
            If Debugrun Then WriteLog("[Get_SaveGames] error: " & ex.Message)
            MsgBox("[Get_SaveGames] error: " & ex.Message, MsgBoxStyle.Exclamation, "The Game says:")
        End Try
        Get_SaveGames = SaveGameArray(0)
    End Function

    ''' <summary>
    ''' Returns the first column of the first row as a string. No row, a null value or an error all
    ''' give "". The connection is closed before the query and again afterwards, so the query runs
    ''' on a fresh open.
    ''' </summary>
    Friend Function Get_String(ByVal MySQL As String) As String
        Dim Result As String = ""
        If Debugrun Then WriteLog("[Get_String] start")
        Try
            Connect.Close()
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim Cmd As SQLiteCommand = Connect.CreateCommand()
            Cmd.CommandText = MySQL
            Dim R As SQLiteDataReader = Cmd.ExecuteReader()
            R.Read()

            If R.HasRows Then
                If Not (IsDBNull(R(0))) Then
                    ' CType converts a non-null value of another type, such as a number, to its
                    ' string form.
                    Result = CType(R(0), String)
                Else
                    Result = ""
                End If
            Else
                Result = ""
            End If

            Cmd.Dispose()
            R.Close()
            R.Dispose()

            R = Nothing

            Connect.Close()

        Catch ex As Exception
            MsgBox("[Get_String] error " & ex.Message, MsgBoxStyle.Exclamation, "SQL says:")
            Result = ""
        Finally
            If Debugrun Then WriteLog("[Get_String] einde")
            Get_String = Result
        End Try
    End Function

    ''' <summary>
    ''' Deletes the SaveGames row whose ID is shown in SaveGame.txt_game_id. Only that table is
    ''' touched here; rows stored under the same ID in the other tables are left alone.
    ''' </summary>
    Friend Sub doRollBack()

        ' deze SUB is voor het wegschrijven van een spel er is een Automatische 
        ' rollback functie ingebouwd

        'id ophalen
        Dim ID As Integer
        ' The CInt conversion is outside the Try, so text that is not a number raises its
        ' exception to the caller instead of showing the message box.
        ID = CInt(SaveGame.txt_game_id.Text)
        Try

            If Connect.State = ConnectionState.Open Then Connect.Close()
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim Cmd As SQLiteCommand = Connect.CreateCommand()
            Dim SQLTekst As String = "delete from SaveGames where ID =" & CStr(ID)

            Cmd.CommandText = SQLTekst
            Cmd.ExecuteNonQuery()


            Cmd.Dispose()
        Catch ex As Exception
            MsgBox("[doRollBack] error " & ex.Message, MsgBoxStyle.Exclamation, "The Game says:")
            ' Bericht is al gegeven
        End Try

    End Sub

    ''' <summary>
    ''' Collects every LoopRoute stored for StartingPoint into KillRoutes, one element per row. The
    ''' result is True after a successful run, even with no rows, and in that case KillRoutes stays
    ''' Nothing.
    ''' </summary>
    Friend Function Get_Killroutes(ByRef StartingPoint As String)

        ' laat het huiswerk via Database doorgeven
        Dim Succes As Boolean = False

        Dim MySql As String = "PRAGMA read_uncommitted = 1; " &
                                "select LoopRoute from LoopRoutes where " &
                                " StartingPoint= @StartingPoint"
        Dim i As Integer = 0

        If IsNothing(KillRoutes) = False Then KillRoutes = Nothing


        Try

            If Connect.State = ConnectionState.Closed Then Connect.Open()

            Dim Cmd As SQLiteCommand = Connect.CreateCommand()
            Cmd.CommandText = MySql
            ' A null StartingPoint is bound as "", so it matches only rows whose StartingPoint is
            ' empty.
            Cmd.Parameters.AddWithValue("@StartingPoint", If(StartingPoint, ""))
            Dim R As SQLiteDataReader = Cmd.ExecuteReader()

            While R.Read()
                If R.HasRows Then

                    If IsNothing(KillRoutes) Then
                        ReDim KillRoutes(0)
                        i = 0
                    Else
                        ' The current length is the next free index. With 2 routes stored, i
                        ' becomes 2 and ReDim Preserve to upper bound 2 gives 3 slots.
                        i = KillRoutes.Length
                        ReDim Preserve KillRoutes(i)
                    End If
                    KillRoutes(i) = R.GetString(R.GetOrdinal("LoopRoute"))

                End If
            End While
            Cmd.Dispose()
            Cmd = Nothing
            R.Close()
            R.Dispose()
            R = Nothing
            ' The connection is closed at the end of this routine.
            Connect.Close()
            Succes = True
        Catch ex As Exception
            Succes = False
            If Debugrun Then WriteLog("[Get_Killroutes] error: " & ex.Message)
            MsgBox("[Get_Killroutes] error: " & ex.Message, MsgBoxStyle.Exclamation, "Surakarta says:")
        End Try
        Get_Killroutes = Succes
    End Function


    ''' <summary>
    ''' Emulates a sequence in a table: it reads the largest NEXTVAL, adds 1, inserts that value,
    ''' then deletes every lower value so the table keeps only the latest one. An empty table or a
    ''' null max gives 1. With a stored max of 7 it returns 8 and leaves just 8. On any error it
    ''' returns -1 and closes nothing further.
    ''' </summary>
    Friend Function GME_SEQ1_NEXTVAL() As Integer
        ' SEQ emuleren in sqlite
        Dim Currentval As Integer = -1
        Dim NexTval As Integer = -1

        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim Cmd As SQLiteCommand = Connect.CreateCommand()
            Cmd.CommandText = "select max(NEXTVAL) from GME_SEQ1"

            Dim R As SQLiteDataReader = Cmd.ExecuteReader()
            R.Read()
            If R.HasRows Then
                If Not (IsDBNull(R(0))) Then
                    Currentval = CType(R(0), Integer)
                Else
                    Currentval = 0
                End If
            Else
                Currentval = 0
            End If

            ' Currentval falls back to 0 so that the first call returns 1.
            NexTval = Currentval + 1

            ' The reader must be closed before the same command is reused for the insert.
            R.Close()

            Cmd.CommandText = "insert into GME_SEQ1 (NEXTVAL) values (" & CStr(NexTval) & ");"
            Cmd.ExecuteNonQuery()

            R.Close()

            R.Dispose()

            ' The connection is closed and reopened between the insert and the delete, and it is
            ' closed again at the end of the routine.
            Connect.Close()
            If Connect.State = ConnectionState.Closed Then Connect.Open()

            'opschonen
            Cmd.CommandText = "delete from GME_SEQ1 where NEXTVAL < " & CStr(NexTval) & ";"
            Cmd.ExecuteNonQuery()


            Cmd.Dispose()
            If Connect.State = ConnectionState.Open Then Connect.Close()

        Catch ex As Exception
            MsgBox("[GME_SEQ1_NEXTVAL] error: " & ex.Message, MsgBoxStyle.Exclamation, "The Game says:")
            NexTval = -1
        End Try

        Return NexTval
    End Function

    ''' <summary>
    ''' Inserts one Player row for each PlayerSequence element, with the element's index as INX and
    ''' ID as GME_ID, so Get_player can put each player back in the same slot. The first failing
    ''' insert ends the loop; rows already inserted remain in the table.
    ''' </summary>
    Friend Function WritePlayer(ByRef ID As Integer) As Boolean
        Dim Succes As Boolean = False
        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()

            Dim Cmd As SQLiteCommand = Connect.CreateCommand()

            Dim My_QRY As String
            Dim QRYPart1 As String
            Dim QRYPart2 As String
            ' SQL insert met velden 
            QRYPart1 = "insert into Player (INX , GME_ID ,myAlias ,myTypeOfPlayer ,myColor ,DobbelstenenTotaal) " & _
                 " VALUES ("

            For I As Integer = 0 To PlayerSequence.Length - 1 Step 1

                QRYPart2 = CStr(I) & "," & _
                        CStr(ID) & "," & _
                        "@myAlias," & _
                        "@myTypeOfPlayer," & _
                        "@myColor," & _
                        CStr(PlayerSequence(I).DobbelstenenTotaal) & ");"

                My_QRY = QRYPart1 & QRYPart2
                Cmd.CommandText = My_QRY
                ' One command is reused for every player, so its parameters are cleared before the
                ' same names are added again with this player's values.
                Cmd.Parameters.Clear()
                ' Null strings are bound as "", which GetString in Get_player can read back.
                Cmd.Parameters.AddWithValue("@myAlias", If(PlayerSequence(I).myAlias, ""))
                Cmd.Parameters.AddWithValue("@myTypeOfPlayer", If(PlayerSequence(I).myTypeOfPlayer, ""))
                Cmd.Parameters.AddWithValue("@myColor", If(PlayerSequence(I).myColor, ""))
                Cmd.ExecuteNonQuery()

            Next

            Cmd.Dispose()
            Succes = True
        Catch ex As Exception
            MsgBox("[WritePlayer] error: " & ex.Message, MsgBoxStyle.Exclamation, "The Game says:")
            ' Bericht is al gegeven
        Finally
            WritePlayer = Succes
        End Try
    End Function


    ''' <summary>
    ''' Inserts one Pawns row for each element of Pawns, keyed by index and game ID. Locations are
    ''' stored by control Name, matching the lookup in Get_Pawns. Both MyCurrentLocation and
    ''' MyBaseLocation must be set, because their Name is read directly.
    ''' </summary>
    Friend Function WritePawns(ByRef ID As Integer) As Boolean
        Dim Succes As Boolean = False
        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()

            Dim Cmd As SQLiteCommand = Connect.CreateCommand()

            Dim My_QRY As String
            Dim QRYPart1 As String
            Dim QRYPart2 As String
            ' SQL insert met velden en pawns
            QRYPart1 = "insert into Pawns (INX , GME_ID ,MyCurrentLocation ,MyBaseLocation, MyColour, CanMove," &
                    " Destinations, KillRoute ) " &
                    " VALUES ("

            For I As Integer = 0 To Pawns.Length - 1 Step 1
                QRYPart2 = CStr(I) & "," &
                                CStr(ID) & "," &
                                "@MyCurrentLocation," &
                                "@MyBaseLocation," &
                                "@MyColour," &
                                CStr(Pawns(I).CanMove) & "," &
                                "@Destinations," &
                                "@KillRoute);"

                My_QRY = QRYPart1 & QRYPart2

                If Debugrun Then WriteLog(My_QRY)
                Cmd.CommandText = My_QRY
                ' Clearing lets the same parameter names be bound again for each pawn on the
                ' reused command.
                Cmd.Parameters.Clear()
                Cmd.Parameters.AddWithValue("@MyCurrentLocation", Pawns(I).MyCurrentLocation.Name)
                Cmd.Parameters.AddWithValue("@MyBaseLocation", Pawns(I).MyBaseLocation.Name)
                Cmd.Parameters.AddWithValue("@MyColour", If(Pawns(I).MyColor, ""))
                Cmd.Parameters.AddWithValue("@Destinations", If(Pawns(I).Destinations, ""))
                Cmd.Parameters.AddWithValue("@KillRoute", If(Pawns(I).KillRoute, ""))
                Cmd.ExecuteNonQuery()

            Next

            Cmd.Dispose()
            Succes = True
        Catch ex As Exception
            MsgBox("[WritePawns] error: " & ex.Message, MsgBoxStyle.Exclamation, "The Game says:")
            ' Bericht is al gegeven
        Finally
            WritePawns = Succes
        End Try
    End Function

    ''' <summary>
    ''' Writes every MoveHistory entry as one row whose RecNum is the array index, which
    ''' Get_MoveHistory uses to put it back in the same slot. MoveHistory must not be Nothing, since
    ''' its Length is read, and each entry needs its Source and Destination controls set.
    ''' </summary>
    Friend Function WriteMovesHistory(ByRef ID As Integer) As Boolean

        ' Movehistory bevat de bewegende pion
        ' inx is volgnummer geheel zelfde als in MoveHistory()

        Dim Succes As Boolean = False
        Dim MySource As String = ""
        Dim MyDestination As String = ""
        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()

            Dim Cmd As SQLiteCommand = Connect.CreateCommand()

            Dim My_QRY As String
            Dim QRYPart1 As String
            Dim QRYPart2 As String

            ' SQL insert met movehistory

            QRYPart1 = "insert into MoveHistory (RecNum , GME_ID , PlayerInx ,MoveNumber ,PawnInx, Source, Destination, KillCount) " &
                    " VALUES ("

            For I As Integer = 0 To MoveHistory.Length - 1 Step 1

                ' Only the control names are stored; Get_MoveHistory resolves them back to
                ' controls on MainFrm.
                MySource = MoveHistory(I).Source.Name
                MyDestination = MoveHistory(I).Destination.Name

                QRYPart2 = CStr(I) & "," &
                        CStr(ID) & "," &
                        CStr(MoveHistory(I).PlayerInx) & "," &
                        CStr(MoveHistory(I).MoveNumber) & "," &
                        CStr(MoveHistory(I).PawnInx) & "," &
                        "@Source," &
                        "@Destination," &
                        CStr(MoveHistory(I).KillCount) & ");"

                My_QRY = QRYPart1 & QRYPart2

                If Debugrun Then WriteLog(My_QRY)
                Cmd.CommandText = My_QRY
                Cmd.Parameters.Clear()
                Cmd.Parameters.AddWithValue("@Source", MySource)
                Cmd.Parameters.AddWithValue("@Destination", MyDestination)
                Cmd.ExecuteNonQuery()


            Next

            Cmd.Dispose()
            Succes = True
        Catch ex As Exception
            MsgBox("[WriteMovesHistory] error: " & ex.Message, MsgBoxStyle.Exclamation, "The Game says:")
            ' Bericht is al gegeven
        Finally
            WriteMovesHistory = Succes
        End Try
    End Function

    ''' <summary>
    ''' Writes every KilledPawns entry as one row whose RecNum is the array index, with MoveInx
    ''' linking it to a MoveHistory row. KilledPawns must not be Nothing when this runs.
    ''' </summary>
    Friend Function WriteKilledPawns(ByRef ID As Integer) As Boolean

        ' In Alquerque staat een Killingfield iets verwijderd van de to-be killpawn
        ' bij Fox en Geese is dat wel degelijk het geval
        Dim Succes As Boolean = False
        Dim SQLTXT As String = ""
        Dim MySource As String = ""
        Dim MyDestination As String = ""

        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()

            Dim Cmd As SQLiteCommand = Connect.CreateCommand()

            Dim My_QRY As String
            Dim QRYPart1 As String
            Dim QRYPart2 As String

            ' SQL insert met KilledPawns

            QRYPart1 = "insert into KilledPawns (RecNum , MoveInx , GME_ID ,PawnInx ,KillingField) " &
                    " VALUES ("
            For I As Integer = 0 To KilledPawns.Length - 1 Step 1

                ' These lookups need KilledPawns(I).MoveInx to be a valid index in MoveHistory,
                ' with Source and Destination set for that move. Otherwise the exception ends the
                ' save and Succes stays False.
                MySource = MoveHistory(KilledPawns(I).MoveInx).Source.Name
                MyDestination = MoveHistory(KilledPawns(I).MoveInx).Destination.Name

                QRYPart2 = CStr(I) & "," &
                        CStr(KilledPawns(I).MoveInx) & "," &
                        CStr(ID) & "," &
                        CStr(KilledPawns(I).PawnInx) & "," &
                        "@KillingField);"

                My_QRY = QRYPart1 & QRYPart2

                ' The last statement built is kept so the error dump in the Catch block can log
                ' it.
                SQLTXT = My_QRY

                Cmd.CommandText = My_QRY
                Cmd.Parameters.Clear()
                ' The killing field is stored by control name, matching the lookup in
                ' Get_KilledPawns.
                Cmd.Parameters.AddWithValue("@KillingField", KilledPawns(I).KillingField.Name)
                Cmd.ExecuteNonQuery()

            Next

            Cmd.Dispose()
            Succes = True
        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog("[WriteKilledPawns] Error")
            If Debugrun Then WriteLog("SQL-statement: " & SQLTXT)
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))
            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog("----------------------")
            MsgBox("[WriteKilledPawns] Error (check dump) : " & ex.Message)
            ' Bericht is al gegeven
        Finally
            WriteKilledPawns = Succes
        End Try
    End Function

    ''' <summary>
    ''' Inserts the header row of a save. The ID is the game ID shared with the Player, Pawns,
    ''' MoveHistory and KilledPawns rows, and the timestamp is local time as text. It also stores
    ''' the game stage, current player, info text and description. Vul_lv lists these rows and
    ''' Get_SaveGames reads them back.
    ''' </summary>
    Friend Function WriteToSaveGames(ByRef ID As Integer, ByRef Description As String) As Boolean

        Dim sqlQRY As String

        Dim DateAsString As String
        DateAsString = Now.ToString("yyyy-MM-dd HH:mm:ss") ' een sqlite datum 2014-09-08 20:11:22
        Dim Succes As Boolean = False

        Try

            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim Cmd As SQLiteCommand = Connect.CreateCommand()

            ' ID, timestamp and CurrentPlayer are placed in the SQL text directly; the three text
            ' fields are bound as parameters.
            sqlQRY = "insert into SaveGames " &
                     "(ID, TIMESTAMP, GAMESTAGE,CURRENT_PLAYER,TXT_INFO,DESCRIPTION) " &
                     "VALUES (" & CStr(ID) & ",'" &
                     DateAsString & "'," &
                     "@GameStage," &
                     CStr(CurrentPlayer) & "," &
                     "@TxtInfo," &
                     "@Description);"

            If Debugrun Then WriteLog(sqlQRY)

            Cmd.CommandText = sqlQRY
            ' Null GameStage and Description values are stored as "", so GetString in
            ' Get_SaveGames can read them back.
            Cmd.Parameters.AddWithValue("@GameStage", If(GameStage, ""))
            Cmd.Parameters.AddWithValue("@TxtInfo", MainFrm.txt_info.Text)
            Cmd.Parameters.AddWithValue("@Description", If(Description, ""))
            Cmd.ExecuteNonQuery()
            Cmd.Dispose()
            Succes = True
        Catch ex As Exception
            MsgBox("[WriteToSaveGames] error: " & ex.Message, MsgBoxStyle.Exclamation, "The Game says:")
            ' Bericht is al gegeven
        Finally
            WriteToSaveGames = Succes
        End Try
    End Function

End Module
