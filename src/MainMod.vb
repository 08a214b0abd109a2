' Runs a two-colour board game on MainFrm, where board cells are PictureBoxes looked up by name
' and a cell's Tag holds the name of its pawn's base cell, or "" when the cell is empty.
' GetPossibleMoves rebuilds PossibleMoves and each pawn's Destinations, KillRoute and CanMove for
' one colour, using the neighbour list from Get_Aangrenzend for plain steps and Check4Kill for
' captures. A human turn runs DoBoardMouseDown (MarkDestinations or SetAllowedDestinations enables
' targets), then DoBoardMouseMove starts the drag, and DoBoardDragDrop records MoveHistory,
' animates with MoveFromA2B or DoCircuitKill, rewrites Tags and calls SwapPlayers. SwapPlayers
' recomputes moves for the next colour and, for a computer player, calls DoBestMove, which feeds
' back into DoBoardDragDrop. The shared arrays (Pawns, PossibleMoves, MarkedCells, MoveHistory,
' KilledPawns, Aangrenzend) and the sprite pb_temp tie the steps together. Every animation runs on
' the UI thread by pairing Application.DoEvents with Thread.Sleep.
Imports System.IO
Imports System.Threading

Module MainMod

#Region "Private Subs"

    ''' <summary>
    ''' Copies Source's picture onto the sprite pb_temp and clears Source, then reparents the sprite
    ''' onto the controls named "Lobe_Left_Upper_Outside1" through "Lobe_Left_Upper_Outside9" in
    ''' that order. Each step waits 20 ms after DoEvents so every position gets painted.
    ''' </summary>
    Public Sub Do_Lobe_Left_Upper_Outside_Clockwise(Source As PictureBox)
        Dim pctTarget As PictureBox = Nothing
        ' The image is copied before Source.Image is cleared at the end of this block, so the
        ' picture survives on the sprite.
        MainFrm.pb_temp.Image = Source.Image
        MainFrm.pb_temp.Parent = Source
        MainFrm.pb_temp.Location = New Point(0, 0)
        MainFrm.pb_temp.BringToFront()
        MainFrm.pb_temp.Visible = True
        Source.Image = Nothing


        For i = 1 To 9
            pctTarget = TryCast(MainFrm.Controls("Lobe_Left_Upper_Outside" & i.ToString()), PictureBox)
            MainFrm.pb_temp.Parent = pctTarget
            MainFrm.pb_temp.Location = New Point(0, 0)
            MainFrm.pb_temp.BringToFront()
            Application.DoEvents()
            Thread.Sleep(20)
        Next
    End Sub

    ''' <summary>
    ''' Appends a cell name to the comma-separated Destinations list, with no leading comma on the
    ''' first entry: adding X to "" gives "X", then adding Y gives "X,Y". Duplicates are not
    ''' filtered out. Any added destination also makes the pawn movable.
    ''' </summary>
    Public Sub Add2Destinations(Inx As Integer, Destination As String)
        If Pawns(Inx).Destinations.Length = 0 Then
            Pawns(Inx).Destinations = Destination
        Else
            Pawns(Inx).Destinations = Pawns(Inx).Destinations & "," & Destination
        End If
        Pawns(Inx).CanMove = True
    End Sub
    ''' <summary>
    ''' Works in three passes: it resets every pawn, adds a plain move for each empty neighbour of
    ''' each live pawn of colour Kleur, then adds at most one capture per pawn with Profit 1000.
    ''' When no move is found, PossibleMoves stays Nothing, and SwapPlayers treats that as a loss
    ''' for this colour.
    ''' </summary>
    Public Sub GetPossibleMoves(Kleur As String)
        If Debugrun Then WriteLog("[GetPossibleMoves] start")
        ' PmInx is set to the current Length before each growth, so the new slot is always the
        ' last one: with Length 3, PmInx becomes 3 and ReDim Preserve extends the array to 0..3.
        Dim PmInx As Integer = 0
        Dim i As Integer

        ' Moves left over from the other player's turn must not carry into this list.
        If PossibleMoves IsNot Nothing Then PossibleMoves = Nothing
        ' The reset covers pawns of both colours, so after this call only pawns of Kleur can have
        ' CanMove True, and DoBoardMouseDown relies on that flag.
        For i = 0 To Pawns.Length - 1
            Pawns(i).CanMove = False
            Pawns(i).Destinations = ""
            Pawns(i).KillRoute = ""
            Pawns(i).PawnOnDestinationInx = -1
        Next

        For i = 0 To Pawns.Length - 1
            ' Struck pawns sit in WasteBin (StrikePawn puts them there), so they never produce
            ' moves.
            If Pawns(i).MyColor = Kleur And Pawns(i).MyCurrentLocation.Name <> "WasteBin" Then
                Get_Aangrenzend(Pawns(i).MyCurrentLocation.Name)
                If Aangrenzend IsNot Nothing Then
                    For Each MyCell In Aangrenzend
                        ' Only cells whose Tag is "" become plain destinations; occupied cells can
                        ' be reached only through the capture pass below.
                        If MyCell.Cell.Tag = "" Then
                            Add2Destinations(i, MyCell.Cell.Name)
                            If PossibleMoves Is Nothing Then
                                ReDim PossibleMoves(PmInx)
                            Else
                                PmInx = PossibleMoves.Length
                                ReDim Preserve PossibleMoves(PmInx)
                            End If
                            PossibleMoves(PmInx).PawnID = i
                            PossibleMoves(PmInx).Source = Pawns(i).MyCurrentLocation
                            PossibleMoves(PmInx).Destination = MyCell.Cell
                            PossibleMoves(PmInx).KillRoute = ""
                            PossibleMoves(PmInx).PawnOnDestinationInx = -1
                            PossibleMoves(PmInx).Profit = 0
                        End If
                    Next
                End If
            End If
        Next

        If Debugrun Then WriteLog("[GetPossibleMoves] looking voor a kill")
        For i = 0 To Pawns.Length - 1
            If Pawns(i).MyColor = Kleur And Pawns(i).MyCurrentLocation.Name <> "WasteBin" Then
                ' KillRoutes is read right after this call for the pawn's current cell, and
                ' Check4Kill walks it.
                SQL.Get_Killroutes(Pawns(i).MyCurrentLocation.Name)
                If KillRoutes IsNot Nothing Then
                    Check4Kill(i)
                    ' GetPossibleMoves cleared KillRoute to "" above, so a longer value means
                    ' Check4Kill found a capture for this pawn.
                    If Pawns(i).KillRoute.Length > 1 Then
                        If PossibleMoves Is Nothing Then
                            ReDim PossibleMoves(PmInx)
                        Else
                            PmInx = PossibleMoves.Length
                            ReDim Preserve PossibleMoves(PmInx)
                        End If
                        PossibleMoves(PmInx).PawnID = i
                        PossibleMoves(PmInx).Source = Pawns(i).MyCurrentLocation
                        ' The kill destination is the victim's cell, which is also the last name
                        ' in KillRoute because Check4Kill builds the route up to and including the
                        ' cell where it records the victim.
                        PossibleMoves(PmInx).Destination = Pawns(Pawns(i).PawnOnDestinationInx).MyCurrentLocation
                        PossibleMoves(PmInx).KillRoute = Pawns(i).KillRoute
                        PossibleMoves(PmInx).PawnOnDestinationInx = Pawns(i).PawnOnDestinationInx
                        PossibleMoves(PmInx).Profit = 1000 ' Puts a kill at the HIGHEST PRIORITY of all
                    End If
                End If
            End If
        Next

        ' ValuePossibleMoves runs only on a non-empty list. The move_options picture shows whether
        ' the player has any move at all.
        If PossibleMoves IsNot Nothing Then
            ValuePossibleMoves(Kleur)
            MainFrm.move_options.Image = graphics.pb_moves_enabled.Image
        Else
            MainFrm.move_options.Image = graphics.pb_moves_disabled.Image
        End If
    End Sub
    ''' <summary>
    ''' Scans every route in KillRoutes, a comma-separated list of cell names, from its first cell.
    ''' A route becomes a capture once it has passed a cell whose name starts with "Lobe" and then
    ''' reaches an occupied cell that is not the mover's colour. The first capture found is stored
    ''' in the pawn; a later one replaces it only when its route string is shorter.
    ''' </summary>
    Public Sub Check4Kill(ByRef i As Integer)
        Dim CellCount As Integer = 0
        Dim EnemyFound As Boolean = False
        Dim HitLocation As PictureBox = Nothing
        Dim VictimPawnInx = -1
        Dim VictimColor As String = ""
        Dim SaveKillRoute As String = ""
        ' Only Green and Yellow have an opponent colour. For any other colour VictimColor stays
        ' "", so the victim-before-Lobe test never fires.
        Select Case Pawns(i).MyColor
            Case "Green" : VictimColor = "Yellow"
            Case "Yellow" : VictimColor = "Green"
        End Select


        ' Pawns(i).KillRoute carries the best route across all entries of KillRoutes, because it
        ' starts empty for this call.
        For KR = 0 To KillRoutes.Length - 1
            CellCount = 0
            EnemyFound = False
            SaveKillRoute = ""
            For Each cel In KillRoutes(KR).Split(",")
                ' The current cell is added before it is tested, so a recorded route ends at the
                ' victim: for cells A, Lobe1, B with an opponent on B, the result is "A,Lobe1,B".
                If SaveKillRoute = "" Then
                    SaveKillRoute = cel
                Else
                    SaveKillRoute = SaveKillRoute & "," & cel
                End If
                HitLocation = TryCast(MainFrm.Controls(cel), PictureBox)
                ' EnemyFound is set by passing a cell whose name starts with "Lobe", not by
                ' meeting a pawn. Because the next test is an ElseIf, Lobe cells are never checked
                ' for occupants.
                If Left(HitLocation.Name, 4) = "Lobe" Then
                    EnemyFound = True
                ElseIf HitLocation.Tag <> "" Then
                    ' CellPopulationColor is compared right after GetPawnInx for this cell. A pawn
                    ' of the mover's own colour ends the route, and so does an opponent met before
                    ' any Lobe cell.
                    VictimPawnInx = GetPawnInx(HitLocation)
                    If CellPopulationColor = Pawns(i).MyColor Then Exit For
                    If CellPopulationColor = VictimColor And EnemyFound = False Then Exit For
                    If EnemyFound Then
                        If Debugrun Then WriteLog(Pawns(i).MyCurrentLocation.Name & " can hit " & Pawns(VictimPawnInx).MyCurrentLocation.Name & " in " & CellCount & " steps.")
                        If Pawns(i).KillRoute.Length = 0 Then
                            Pawns(i).KillRoute = SaveKillRoute
                            Pawns(i).PawnOnDestinationInx = VictimPawnInx
                            Pawns(i).CanMove = True
                            Exit For
                        Else
                            ' "Shorter" is measured in characters, not in cells: a stored "A,B,C"
                            ' (5 characters) is replaced by "A,D" (3 characters).
                            If SaveKillRoute.Length > 1 And SaveKillRoute.Length < Pawns(i).KillRoute.Length Then
                                Pawns(i).KillRoute = SaveKillRoute
                                Pawns(i).PawnOnDestinationInx = VictimPawnInx
                                Pawns(i).CanMove = True
                            End If
                            Exit For
                        End If
                    End If
                End If
                ' CellCount only feeds the log message above.
                CellCount = CellCount + 1
            Next
        Next

    End Sub
    ''' <summary>
    ''' Shows hints for one pawn. Each destination and the capture victim's cell is made a drop
    ''' target and given a pointer image, and it is recorded in MarkedCells together with its
    ''' occupant index. DoBoardMouseUp later uses that index to restore the normal picture.
    ''' </summary>
    Public Sub MarkDestinations(PawnInx As Integer)
        Dim MarkInx As Integer = -1
        Dim cell As PictureBox = Nothing
        Dim PawnOnDestinationInx As Integer = -1
        ' An empty Destinations string splits into a single empty entry, which the Exit For below
        ' turns into no markers.
        Dim Routings() As String = Pawns(PawnInx).Destinations.Split(",")
        If MarkedCells IsNot Nothing Then MarkedCells = Nothing
        For Each Routing In Routings
            If Routing.Length = 0 Then Exit For
            If MarkedCells Is Nothing Then
                ReDim MarkedCells(0)
                MarkInx = 0
            Else
                MarkInx = MarkInx + 1
                ReDim Preserve MarkedCells(MarkInx)
            End If
            cell = TryCast(MainFrm.Controls(Routing), PictureBox)
            MarkedCells(MarkInx).Cell = cell
            ' MarkedCells keeps the occupant index seen now, so DoBoardMouseUp can put back either
            ' an empty cell or that pawn's picture.
            MarkedCells(MarkInx).PawnInx = GetPawnInx(cell)
            cell.AllowDrop = True
            PawnOnDestinationInx = GetPawnInx(cell)
            If PawnOnDestinationInx = -1 Then
                cell.Image = graphics.pb_pointer.Image
            Else
                ' An occupied destination shows the pointed picture of the colour in
                ' CellPopulationColor, as set by the GetPawnInx call just above.
                Select Case CellPopulationColor
                    Case "Green" : cell.Image = graphics.pb_green_pointed.Image
                    Case "Yellow" : cell.Image = graphics.pb_yellow_pointed.Image
                End Select
            End If
        Next

        ' The capture victim's cell is added separately, because plain destinations only ever
        ' contain empty cells.
        PawnOnDestinationInx = Pawns(PawnInx).PawnOnDestinationInx
        If PawnOnDestinationInx <> -1 Then
            If MarkedCells Is Nothing Then
                ReDim MarkedCells(0)
                MarkInx = 0
            Else
                MarkInx = MarkInx + 1
                ReDim Preserve MarkedCells(MarkInx)
            End If
            cell = Pawns(PawnOnDestinationInx).MyCurrentLocation
            MarkedCells(MarkInx).Cell = cell
            MarkedCells(MarkInx).PawnInx = PawnOnDestinationInx
            cell.AllowDrop = True
            Select Case Pawns(PawnOnDestinationInx).MyColor
                Case "Green" : cell.Image = graphics.pb_green_pointed.Image
                Case "Yellow" : cell.Image = graphics.pb_yellow_pointed.Image
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Handles both a human drop and the call from DoBestMove, where sender is the destination and
    ''' e is Nothing; neither argument is read here. The shared move record must exist before
    ''' DoCircuitKill runs, because StrikePawn increments MoveHistory(MoveHistoryInx).KillCount.
    ''' </summary>
    Public Sub DoBoardDragDrop(ByRef sender As Object, ByRef e As DragEventArgs, pb_source As PictureBox, pb_sender As PictureBox)
        Dim SourcePawn As Integer = GetPawnInx(pb_source)
        Dim DestinationPawn As Integer

        ' Records the mover in the MarkedCells entry for the drop cell, so the DoBoardMouseUp call
        ' below paints the mover's picture there instead of clearing it.
        If MarkedCells IsNot Nothing Then
            For i = 0 To MarkedCells.Length - 1
                If MarkedCells(i).Cell.Name = pb_sender.Name Then
                    MarkedCells(i).PawnInx = SourcePawn
                    Exit For
                End If
            Next
        End If

        ' DestinationPawn is the occupant before the move; -1 selects the plain-move branch
        ' further down.
        DestinationPawn = GetPawnInx(pb_sender)
        ' When the drop cell holds a pawn other than the stored victim, the route and victim come
        ' from the PossibleMoves entry for this pawn and cell. If no entry matches, the pawn keeps
        ' its current values.
        If Not DestinationPawn = -1 And Not DestinationPawn = Pawns(SourcePawn).PawnOnDestinationInx Then
            For Each Move In PossibleMoves
                If Move.PawnID = SourcePawn And Move.Destination.Name = pb_sender.Name Then
                    Pawns(SourcePawn).PawnOnDestinationInx = Move.PawnOnDestinationInx
                    Pawns(SourcePawn).KillRoute = Move.KillRoute
                    Exit For
                End If
            Next
        End If

        ' Clears the hint markers and the focus frame before animating; DoEvents repaints the
        ' board first.
        DoBoardMouseUp(Nothing, Nothing)
        Application.DoEvents()

        ' Dropping a pawn back on its own cell records nothing and does not pass the turn.
        If Not pb_sender.Name = pb_source.Name Then
            If MoveHistory Is Nothing Then
                MoveHistoryInx = 0
                ReDim MoveHistory(0)
            Else
                MoveHistoryInx = MoveHistoryInx + 1
                ReDim Preserve MoveHistory(MoveHistoryInx)
            End If
            ' RecNum equals the array index. MoveNumber stays 0 until the colour switch below
            ' fills it in.
            MoveHistory(MoveHistoryInx).RecNum = MoveHistoryInx
            MoveHistory(MoveHistoryInx).PlayerInx = CurrentPlayer
            MoveHistory(MoveHistoryInx).MoveNumber = 0
            MoveHistory(MoveHistoryInx).PawnInx = SourcePawn
            MoveHistory(MoveHistoryInx).Source = pb_source
            MoveHistory(MoveHistoryInx).Destination = pb_sender
            MoveHistory(MoveHistoryInx).KillCount = 0
            RollBackPossible = True

            If DestinationPawn = -1 Then ' Destination empty field
                MoveFromA2B(pb_source, pb_sender)
            Else
                ' DoCircuitKill follows Pawns(SourcePawn).KillRoute, which the lookup above may
                ' have just replaced.
                DoCircuitKill(pb_source, pb_sender, SourcePawn, DestinationPawn)
            End If

            ' Tags are rewritten only after the animation: the source becomes free, and the target
            ' gets the mover's base-cell name. The old MyCurrentLocation is cleared before the
            ' reference moves to pb_sender.
            pb_source.Tag = ""
            pb_sender.Tag = Pawns(SourcePawn).MyBaseLocation.Name
            Pawns(SourcePawn).MyCurrentLocation.Tag = ""
            Pawns(SourcePawn).MyCurrentLocation = pb_sender
            Pawns(SourcePawn).MyCurrentLocation.Tag = Pawns(SourcePawn).MyBaseLocation.Name ' Make the base field the TAG property of the pawn.

            ' Counts by the current player's colour. The move text shows the last two characters
            ' of each cell name.
            Select Case PlayerSequence(CurrentPlayer).myColor
                Case "Green"
                    GreenMoveCount = GreenMoveCount + 1
                    MoveHistory(MoveHistoryInx).MoveNumber = GreenMoveCount
                    MainFrm.green_moves.Text = "Move " & GreenMoveCount & " - " & Right(pb_source.Name, 2) & " to " & Right(pb_sender.Name, 2)
                Case "Yellow"
                    YellowMoveCount = YellowMoveCount + 1
                    MoveHistory(MoveHistoryInx).MoveNumber = YellowMoveCount
                    MainFrm.yellow_moves.Text = "Move " & YellowMoveCount & " - " & Right(pb_source.Name, 2) & " to " & Right(pb_sender.Name, 2)
            End Select

            ' SwapPlayers may call DoBestMove, which calls DoBoardDragDrop again, so consecutive
            ' computer turns nest inside this call until a human turn, an Idle stage or a loss
            ' stops the chain.
            SwapPlayers()
        End If

    End Sub
    ''' <summary>
    ''' Puts pawn PawnInx on Cell: image by colour, the base cell's name as Tag, and its location.
    ''' </summary>
    Public Sub PutPawn(PawnInx As Integer, Cell As PictureBox)
        ' A colour other than Green or Yellow leaves Cell.Image unchanged.
        Select Case Pawns(PawnInx).MyColor
            Case "Green" : Cell.Image = graphics.pb_green.Image
            Case "Yellow" : Cell.Image = graphics.pb_yellow.Image
        End Select
        Cell.Tag = Pawns(PawnInx).MyBaseLocation.Name
        ' The pawn's previous cell is not touched here, so the caller must clear that cell's Tag
        ' and Image itself.
        Pawns(PawnInx).MyCurrentLocation = Cell
    End Sub

    ''' <summary>
    ''' Sets GreenMoveCount, YellowMoveCount and the move texts from the last move of each colour in
    ''' MoveHistory, as DoBoardDragDrop left them, and FirstMoveMade, RollBackPossible and the undo
    ''' picture from whether any move is recorded.
    ''' </summary>
    Public Sub ShowMoveHistory()
        Dim MoveText As String
        GreenMoveCount = 0
        YellowMoveCount = 0
        MainFrm.green_moves.Text = ""
        MainFrm.yellow_moves.Text = ""
        If MoveHistory IsNot Nothing Then
            ' Later records overwrite earlier ones, so the last move of each pawn colour wins:
            ' Green 1, Yellow 1, Green 2 gives GreenMoveCount 2 and YellowMoveCount 1.
            For Each Move In MoveHistory
                MoveText = "Move " & Move.MoveNumber & " - " & Right(Move.Source.Name, 2) & " to " & Right(Move.Destination.Name, 2)
                Select Case Pawns(Move.PawnInx).MyColor
                    Case "Green"
                        GreenMoveCount = Move.MoveNumber
                        MainFrm.green_moves.Text = MoveText
                    Case "Yellow"
                        YellowMoveCount = Move.MoveNumber
                        MainFrm.yellow_moves.Text = MoveText
                End Select
            Next
        End If

        RollBackPossible = MoveHistory IsNot Nothing
        FirstMoveMade = RollBackPossible
        If RollBackPossible Then
            MainFrm.undo.Image = graphics.pb_rollback_active.Image
        Else
            MainFrm.undo.Image = graphics.pb_rollback_inactive.Image
        End If
    End Sub
    ''' <summary>
    ''' Lifts the mover's picture into pb_temp, clears Bron and hops the sprite through each cell of
    ''' the mover's KillRoute, 30 ms per cell. It then strikes the pawn on Bestemming and drops the
    ''' picture there. The Tags are left for DoBoardDragDrop to update.
    ''' </summary>
    Public Sub DoCircuitKill(ByRef Bron As PictureBox, ByRef Bestemming As PictureBox, ByRef PawnInx As Integer, ByRef VictimInx As Integer)
        Dim Route() As String = Pawns(PawnInx).KillRoute.Split(",")
        Dim Target As PictureBox = Nothing
        MainFrm.pb_temp.Image = Bron.Image
        MainFrm.pb_temp.Parent = Bron
        MainFrm.pb_temp.Location = New Point(0, 0)
        MainFrm.pb_temp.BringToFront()
        MainFrm.pb_temp.Visible = True
        Bron.Image = Nothing

        For Each doel In Route
            Target = TryCast(MainFrm.Controls(doel), PictureBox)
            MainFrm.pb_temp.Parent = Target
            MainFrm.pb_temp.Location = New Point(0, 0)
            MainFrm.pb_temp.BringToFront()
            Application.DoEvents()
            Thread.Sleep(30)
        Next

        ' The last hop is painted before the 500 ms strike animation starts.
        Application.DoEvents()
        StrikePawn(Bestemming)
        ' The picture is placed after StrikePawn, which sets Veld.Image to Nothing; swapping the
        ' two steps would erase the mover.
        Bestemming.Image = MainFrm.pb_temp.Image
        MainFrm.pb_temp.Visible = False
        ' pb_temp is parked on pb_park so it no longer sits inside a board cell.
        MainFrm.pb_temp.Parent = MainFrm.pb_park
    End Sub

    ''' <summary>
    ''' Logs the capture in KilledPawns under the current MoveHistoryInx, increments that move's
    ''' KillCount and flashes pb_ghost for 500 ms. It then empties the cell and sends the victim to
    ''' WasteBin, which removes it from move generation. MoveHistory(MoveHistoryInx) must already
    ''' exist; if it does not, the exception is caught and shown.
    ''' </summary>
    Public Sub StrikePawn(ByRef Veld As PictureBox, Optional Tekst As String = "")
        Dim WasteBin As PictureBox = MainFrm.WasteBin
        Dim VictimInx As Integer = GetPawnInx(Veld)
        Try
            ' An empty cell is reported and left alone, and no kill is recorded.
            If VictimInx = -1 Then
                MsgBox("Sub StrikePawn asked to strike empty field " & Veld.Name & ". Cannot comply, exiting sub.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If KilledPawns Is Nothing Then
                KilledPawnInx = 0
                ReDim KilledPawns(0)
            Else
                KilledPawnInx = KilledPawnInx + 1
                ReDim Preserve KilledPawns(KilledPawnInx)
            End If
            KilledPawns(KilledPawnInx).MoveInx = MoveHistoryInx
            KilledPawns(KilledPawnInx).PawnInx = VictimInx
            KilledPawns(KilledPawnInx).KillingField = Veld
            MoveHistory(MoveHistoryInx).KillCount = MoveHistory(MoveHistoryInx).KillCount + 1

            graphics.pb_ghost.Parent = Veld
            graphics.pb_ghost.Location = New Point(0, 0)
            graphics.pb_ghost.Visible = True
            graphics.pb_ghost.BringToFront()
            Application.DoEvents()
            Threading.Thread.Sleep(500)
            graphics.pb_ghost.Visible = False
            Veld.BringToFront()
            Veld.Image = Nothing
            Veld.Tag = ""
            ' Both the cell's Tag and the victim's recorded location are cleared; these are
            ' normally the same PictureBox.
            Pawns(VictimInx).MyCurrentLocation.Tag = ""
            Pawns(VictimInx).MyCurrentLocation = WasteBin
        Catch ex As Exception
            ' The error dump is written only when Debugrun is set, but the message box always
            ' appears.
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))
            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun AndAlso ex.InnerException IsNot Nothing Then WriteLog(ex.InnerException.Message)
            If Debugrun AndAlso ex.InnerException IsNot Nothing Then WriteLog(ex.InnerException.Source)
            If Debugrun Then WriteLog("----------------------")
            MsgBox("[StrikePawn] Error: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Passes the turn between the two players. If GameStage is "Idle", it only shows a notice and
    ''' the turn does not change. If the new player has no move, DeclareWinner makes that player the
    ''' loser.
    ''' </summary>
    Public Sub SwapPlayers()
        Dim msg As String
        If GameStage = "Idle" Then
            MainFrm.txt_info.Text = "Game broken off by user..."
            Exit Sub
        End If
        ' Counts 0 to 1, and 1 to 2 which wraps to 0, so exactly two players alternate.
        CurrentPlayer = CurrentPlayer + 1
        If CurrentPlayer = 2 Then
            CurrentPlayer = 0
        End If

        If FirstMoveMade = False Then
            FirstMoveMade = True
            MainFrm.undo.Image = graphics.pb_rollback_active.Image
        End If

        ' Runs for the new player's colour; the reset inside it turns off CanMove for the previous
        ' player's pawns.
        GetPossibleMoves(PlayerSequence(CurrentPlayer).myColor)
        msg = PlayerSequence(CurrentPlayer).myAlias & " make your move."
        If PossibleMoves IsNot Nothing Then
            Select Case PlayerSequence(CurrentPlayer).myColor
                Case "Green"
                    MainFrm.pctCurrPlayer.Image = graphics.pb_green_75.Image
                    MainFrm.txt_info.Text = msg
                Case "Yellow"
                    MainFrm.pctCurrPlayer.Image = graphics.pb_yellow_75.Image
                    MainFrm.txt_info.Text = msg
            End Select
        Else
            ' DeclareWinner takes CurrentPlayer as the loser, so the swap above must already have
            ' happened.
            DeclareWinner()
            Exit Sub
        End If
        ' Only the stage "Running" triggers a computer move; other stages that are not "Idle" wait
        ' for input.
        If GameStage = "Running" And PlayerSequence(CurrentPlayer).myTypeOfPlayer = ComputerOpponent Then
            If MainFrm.autoplay.Enabled Then
                MainFrm.txt_info.Text = "Game in autoplay mode..."
            Else
                MainFrm.txt_info.Text = "Computer Opponent calculates best move..."
            End If
            Application.DoEvents()
            DoBestMove()
        End If
        MainFrm.pctCurrPlayer.Select()
    End Sub
    ''' <summary>
    ''' Picks the computer's move. A capture at index 0 (Profit 1000 or more) is always taken.
    ''' Otherwise, when YellowMoveCount Mod 5 is 0 (including 0), it takes PossibleMoves(0), and on
    ''' other turns a random move with absolute Profit below 1000. The choice goes through
    ''' DoBoardDragDrop like a human drop. PossibleMoves must not be Nothing, which SwapPlayers
    ''' guarantees before calling.
    ''' </summary>
    Public Sub DoBestMove()
        Dim Bron As PictureBox = Nothing
        Dim Bestemming As PictureBox = Nothing
        Dim tempMove() As PossibleMovesRecord = Nothing
        Dim tempCount As Integer = 0
        ' The cycle follows YellowMoveCount whatever colour the computer plays.
        Dim MoveCountMod5 As Integer = YellowMoveCount Mod 5
        Dim GekozenInx As Integer
        If PossibleMoves(0).Profit >= 1000 Then ' 1000 is the prio for killing
            If Debugrun Then WriteLog("0 profit=" & PossibleMoves(0).Profit)
            Bron = PossibleMoves(0).Source
            Bestemming = PossibleMoves(0).Destination
        Else
            For MVPnt = 0 To PossibleMoves.Length - 1
                If Math.Abs(PossibleMoves(MVPnt).Profit) < 1000 Then
                    If tempMove Is Nothing Then
                        tempCount = 0
                        ReDim tempMove(0)
                    Else
                        tempCount = tempCount + 1
                        ReDim Preserve tempMove(tempCount)
                    End If
                    tempMove(tempCount) = PossibleMoves(MVPnt)
                End If
            Next
            Randomize()

            If tempMove IsNot Nothing Then
                If MoveCountMod5 = 0 Then
                    Bron = PossibleMoves(0).Source
                    Bestemming = PossibleMoves(0).Destination
                Else
                    ' Rnd returns a value in [0,1), so the index ranges over 0..Count-1: with 4
                    ' candidates and Rnd 0.73, Floor(2.92) gives 2.
                    GekozenInx = Math.Floor(tempMove.Count * Rnd())
                    If Debugrun Then WriteLog("Tempcount=" & tempMove.Count & " Inx=" & GekozenInx)
                    Bron = tempMove(GekozenInx).Source
                    Bestemming = tempMove(GekozenInx).Destination
                End If
            Else
                If Debugrun Then WriteLog("Tempcount is nothing")
                Bron = PossibleMoves(0).Source
                Bestemming = PossibleMoves(0).Destination
            End If
        End If

        ' Bestemming fills the sender slot and e is Nothing; DoBoardDragDrop uses only the two
        ' PictureBox arguments.
        DoBoardDragDrop(Bestemming, Nothing, Bron, Bestemming)
    End Sub
    ''' <summary>
    ''' The player to move is the loser, and 1 - CurrentPlayer, the other of the two players, wins.
    ''' Setting GameStage to "Idle" makes later SwapPlayers and DoBoardMouseDown calls ignore moves.
    ''' </summary>
    Public Sub DeclareWinner()
        Dim loser As Integer = CurrentPlayer
        Dim msg As String = PlayerSequence(loser).myAlias & " has no more playable pieces." & vbNewLine

        Select Case PlayerSequence(CurrentPlayer).myColor
            Case "Red"
            Case "Yellow"
        End Select

        msg = msg & PlayerSequence(1 - CurrentPlayer).myAlias & " wins the game."
        MsgBox(msg, MsgBoxStyle.Information, "Game Over")
        MainFrm.crown.Visible = True
        MainFrm.crown.BringToFront()
        MainFrm.txt_info.Text = "Game Over"
        MainFrm.draw.Image = graphics.pb_draw_inactive.Image
        MainFrm.yield.Image = graphics.pb_yield_inactive.Image
        Application.DoEvents()
        GameStage = "Idle"

    End Sub

    Public Sub DoBoardDragLeave(ByRef sender As Object, ByRef e As EventArgs, ByRef pb As PictureBox)
        MainFrm.focus_kader.Visible = False
    End Sub
    ''' <summary>
    ''' Refreshes Aangrenzend for the clicked cell. A left press on a pawn outside "Idle" first
    ''' removes all drop targets; a pawn of the current colour with CanMove then gets its targets
    ''' enabled, with or without hint markers. Its own cell also accepts the drop, which
    ''' DoBoardDragDrop treats as no move. A right press shows the cell's diagnostic fields.
    ''' </summary>
    Public Sub DoBoardMouseDown(sender As Object, e As MouseEventArgs)
        Dim cell As PictureBox = CType(sender, PictureBox)
        Dim PawnInx As Integer = GetPawnInx(cell)
        Get_Aangrenzend(cell.Name)
        If e.Button = MouseButtons.Left And PawnInx >= 0 Then
            If GameStage <> "Idle" Then
                ' Drop targets left over from an earlier press are switched off before the new
                ' pawn's targets are enabled.
                DisAllowDropOnAll()
                If Pawns(PawnInx).MyColor = PlayerSequence(CurrentPlayer).myColor And Pawns(PawnInx).CanMove = True Then
                    MouseIsDown = True
                    cell.AllowDrop = True
                    If GiveHint Then
                        MarkDestinations(PawnInx)
                    Else
                        SetAllowedDestinations(PawnInx)
                    End If
                End If
                Application.DoEvents()
            End If
        ElseIf e.Button = MouseButtons.Right Then
            If PawnInx = -1 Then
                MsgBox("Empty Cell:" & vbNewLine & _
                       "Location Clicked :" & cell.Name & vbNewLine & _
                       "Allow DragDrop : " & cell.AllowDrop & vbNewLine _
                       , MsgBoxStyle.Information, "Game says")
            Else
                MsgBox("Cell:" & vbNewLine & _
                       "Location Clicked :" & cell.Name & vbNewLine & _
                       "My Current Location :" & Pawns(PawnInx).MyCurrentLocation.Name & vbNewLine & _
                       "My Array Index :" & PawnInx.ToString() & vbNewLine & _
                       "Colour :" & Pawns(PawnInx).MyColor & vbNewLine & _
                       "Allow DragDrop : " & cell.AllowDrop & vbNewLine & _
                       "Tag : " & cell.Tag & vbNewLine & _
                       "Can Move: " & Pawns(PawnInx).CanMove & vbNewLine & _
                       "Destinations : " & Pawns(PawnInx).Destinations & vbNewLine & _
                       "PawnOnDestinationInx : " & Pawns(PawnInx).PawnOnDestinationInx & vbNewLine & _
                       "KillRoute : " & Pawns(PawnInx).KillRoute & vbNewLine _
                       , MsgBoxStyle.Information, "Game says")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enables the same drop targets as MarkDestinations (each listed destination plus the capture
    ''' victim's cell) but changes no images and records nothing in MarkedCells.
    ''' </summary>
    Public Sub SetAllowedDestinations(PawnInx As Integer)
        Dim PawnOnDestinationInx As Integer = -1
        For Each Routing In Pawns(PawnInx).Destinations.Split(",")
            If Routing.Length = 0 Then Exit For
            TryCast(MainFrm.Controls(Routing), PictureBox).AllowDrop = True
        Next

        PawnOnDestinationInx = Pawns(PawnInx).PawnOnDestinationInx
        If PawnOnDestinationInx <> -1 Then
            Pawns(PawnOnDestinationInx).MyCurrentLocation.AllowDrop = True
        End If
    End Sub
    ''' <summary>
    ''' While a pawn is held, the focus frame stays visible.
    ''' </summary>
    Public Sub DoBoardMouseLeave(sender As Object, e As EventArgs)
        If Not MouseIsDown Then
            MainFrm.focus_kader.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Restores every hinted cell from MarkedCells: an index of -1 clears the image, any other
    ''' index shows that pawn's colour. Setting MarkedCells to Nothing makes a second call do
    ''' nothing.
    ''' </summary>
    Public Sub DoBoardMouseUp(sender As Object, e As MouseEventArgs)
        Dim focus As PictureBox = MainFrm.focus_kader
        MouseIsDown = False
        If MarkedCells IsNot Nothing Then
            For Each Cell In MarkedCells
                Select Case Cell.PawnInx
                    Case -1
                        Cell.Cell.Image = Nothing
                    Case Else
                        Select Case Pawns(Cell.PawnInx).MyColor
                            Case "Green" : Cell.Cell.Image = graphics.pb_green.Image
                            Case "Yellow" : Cell.Cell.Image = graphics.pb_yellow.Image
                        End Select
                End Select
            Next
            MarkedCells = Nothing
        End If
        If focus.Visible = True Then
            focus.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Always reports Copy, matching the effect DoBoardMouseMove passes to DoDragDrop. The focus
    ''' frame is shown only without hints, because with hints the pointer images already mark the
    ''' targets.
    ''' </summary>
    Public Sub DoBoardDragEnter(ByRef sender As Object, ByRef e As DragEventArgs, pb As PictureBox)
        Dim cell As PictureBox = CType(sender, PictureBox)
        Dim pb_focus As PictureBox = MainFrm.focus_kader
        e.Effect = DragDropEffects.Copy

        If cell.AllowDrop And Not GiveHint Then
            pb_focus.Parent = sender
            pb_focus.Top = 0
            pb_focus.Left = 0
            pb_focus.BringToFront()
            pb_focus.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' The drag starts on the first mouse move after a valid press. Moving over a cell whose Tag is
    ''' "" cancels it. DoDragDrop blocks until the drop finishes, and MouseIsDown is cleared
    ''' afterwards.
    ''' </summary>
    Public Sub DoBoardMouseMove(sender As Object, e As MouseEventArgs)
        If MouseIsDown Then
            If CType(sender, PictureBox).Tag = "" Then
                MouseIsDown = False
                Exit Sub
            End If
            If e.Button = MouseButtons.Left And MouseIsDown = True Then
                sender.DoDragDrop(sender, DragDropEffects.Copy)
            End If
            MouseIsDown = False
        End If
    End Sub
    ''' <summary>
    ''' Slides a copy of Bron's picture across the form from Bron.Location to Bestemming.Location,
    ''' then hands the picture to Bestemming. It clears Bron's image and Tag but does not set
    ''' Bestemming.Tag.
    ''' </summary>
    Public Sub MoveFromA2B(ByRef Bron As PictureBox, ByRef Bestemming As PictureBox)
        If Debugrun Then WriteLog("[MoveFromA2B] start")
        Dim xx As Single
        Dim yy As Single
        Dim multiplier As Single
        Dim i_count As Long
        Try
            MainFrm.pb_temp.Image = Bron.Image
            MainFrm.pb_temp.Parent = MainFrm
            MainFrm.pb_temp.Location = Bron.Location
            Application.DoEvents()
            MainFrm.pb_temp.Visible = True
            Dim x_speed As Integer = 5
            Dim y_speed As Integer = 25
            MainFrm.pb_temp.BringToFront()
            Bron.Image = Nothing
            Bron.Tag = ""

            Dim x As Long = MainFrm.pb_temp.Location.X
            Dim y As Long = MainFrm.pb_temp.Location.Y
            Dim xx_dest As Long = Bestemming.Location.X
            Dim yy_dest As Long = Bestemming.Location.Y
            ' Same row: the sprite moves 5 px per frame toward the target, so going from x 100 to
            ' 160 takes 13 frames. A negative step walks left. Setting Left afterwards lands the
            ' sprite exactly on the target.
            If y = yy_dest Then ' Horizontaal op gelijke hoogte
                multiplier = 1.0
                If xx_dest > x Then
                    i_count = 5
                Else
                    i_count = -5
                End If
                yy = y
                For xx = x To xx_dest Step i_count * multiplier
                    MainFrm.pb_temp.Location = New Point(xx, yy)
                    Application.DoEvents()
                    Thread.Sleep(x_speed)
                    MainFrm.pb_temp.BringToFront()
                Next
                MainFrm.pb_temp.Left = Bestemming.Left
            Else ' Onder of boven elkaar/diagonaal
                Dim difference As Single
                If yy_dest > y Then ' Dus to the bottom
                    i_count = 10
                Else
                    i_count = -10
                End If
                ' This branch only runs when the rows differ, so the divisor is never 0. Here y
                ' moves 10 px per frame, and x moves difference*10: from (100,50) to (160,110) the
                ' difference is 60/60 = 1, so x also gains 10 per frame. Setting Left and Top at
                ' the end puts the sprite exactly on the target.
                difference = (xx_dest - x) / Math.Abs(y - yy_dest)
                xx = x
                For yy = y To yy_dest Step i_count
                    xx = xx + difference * Math.Abs(i_count)
                    MainFrm.pb_temp.Location = New Point(xx, yy)
                    Application.DoEvents()
                    Thread.Sleep(y_speed)
                    MainFrm.pb_temp.BringToFront()
                Next
                MainFrm.pb_temp.Left = Bestemming.Left
                MainFrm.pb_temp.Top = Bestemming.Top
            End If
            MainFrm.pb_temp.BringToFront()
            Bestemming.BringToFront()
            ' The picture lands on Bestemming only after the slide; the sprite is hidden and reset
            ' afterwards.
            Bestemming.Image = MainFrm.pb_temp.Image
            MainFrm.pb_temp.Visible = False
            MainFrm.pb_temp.Location = New Point(0, 0)
            If Debugrun Then WriteLog("[MoveFromA2B] einde")
        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog("[MoveFromA2B] Error")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))
            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog("----------------------")
            MsgBox("[MoveFromA2B] Error: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Only direct children of MainFrm whose names start with "pb_" are affected; OfType does not
    ''' search nested controls.
    ''' </summary>
    Public Sub DisAllowDropOnAll()
        For Each objControl In MainFrm.Controls.OfType(Of PictureBox)()
            If Left(objControl.Name, 3) = "pb_" Then objControl.AllowDrop = False
        Next
    End Sub
    Public Sub Info(tekst As String)
        MainFrm.txt_info.Text = tekst
    End Sub
    Public Sub Clear_Info()
        MainFrm.txt_info.Text = ""
    End Sub

    ''' <summary>
    ''' Frame 0 is where the exception was thrown. GetFileLineNumber gives 0 when no debug symbols
    ''' are available.
    ''' </summary>
    Public Function GetErrorLineNumber(ByRef ex As Exception) As String
        Dim st As New StackTrace(ex, True)
        Return "Error at Line: " & st. _
                                   GetFrame(0). _
                                   GetFileLineNumber. _
                                   ToString
    End Function

    ''' <summary>
    ''' Creates LogDir if it is missing, then opens DebugLogFile, appends one line and closes the
    ''' file on every call. Any failure is shown in a message box instead of being thrown.
    ''' </summary>
    Public Sub WriteLog(Msg As String)
        Try
            If Not Directory.Exists(LogDir) Then
                Directory.CreateDirectory(LogDir)
            End If
            Using sw As StreamWriter = File.AppendText(DebugLogFile)
                sw.Write(Msg & vbNewLine)
                sw.Flush()
            End Using
        Catch ex As Exception
            MsgBox("[WriteLog] error: " & ex.Message)
        End Try
    End Sub
    Public Function CompactString(ByVal MyString As String, ByVal Width As Integer, ByVal Font As Font, ByVal FormatFlags As TextFormatFlags) As String

        'Do NOT modify the original string. 
        Dim Compacted As String = String.Copy(MyString)

        'TextRenderer.MeasureText modifies the value of Compacted to a compacted string 
        'and returns the size of the string with the specified font and format flags. 
        TextRenderer.MeasureText(Compacted, Font, New Size(Width, 0), FormatFlags Or TextFormatFlags.ModifyString)

        Return Compacted

    End Function

    ''' <summary>
    ''' Looks up Buren for the cell name, splits the comma-separated neighbour names and rebuilds
    ''' Aangrenzend with the matching controls on MainFrm. An exception in the lookup or the split
    ''' happens before the clear, so the previous Aangrenzend stays in place.
    ''' </summary>
    Public Sub Get_Aangrenzend(Cell As String)
        Dim InxAang As Integer

        Try
            Dim Borders() As String = CStr(Buren.Item(Cell)).Split(",")
            If Aangrenzend IsNot Nothing Then Aangrenzend = Nothing
            For Each Rand In Borders
                If Aangrenzend Is Nothing Then
                    ReDim Aangrenzend(0)
                    InxAang = 0
                Else
                    ' Each new slot is indexed by the current Length, so it is appended at the
                    ' end.
                    InxAang = Aangrenzend.Length
                    ReDim Preserve Aangrenzend(InxAang)
                End If
                Aangrenzend(InxAang).Cell = TryCast(MainFrm.Controls(Rand), PictureBox)
            Next

        Catch ex As Exception
            MsgBox("[GetAangrenzend] Error: " & Cell & ", " & ex.Message)
        End Try
    End Sub

#End Region

End Module
