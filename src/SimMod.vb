''' <summary>
''' Scores the candidate moves in PossibleMoves by playing each one on a copy of the board, then
''' sorts them from best to worst. ValuePossibleMoves copies Pawns into SimPawns and applies a move
''' with SimulateAMove. It then uses OpponentCanMove, which works on a second copy SimPawns2, and
''' Vulnerable to judge the reply, and undoes the move with ReverseASimulation before the next one.
''' SimulatedMove holds a single undo record, so each simulation must be reversed before another
''' starts. GetSimPawnInx also leaves the occupant's color in CellPopulationColor, which Vulnerable
''' reads.
''' </summary>
Module SimMod

    Sub ValuePossibleMoves(Kleur As String)
        ' Any Kleur other than "Green" or "Yellow" leaves OpponentKleur empty.
        Dim OpponentKleur As String = ""
        Select Case Kleur
            Case "Green"
                OpponentKleur = "Yellow"
            Case "Yellow"
                OpponentKleur = "Green"
        End Select

        ' Simulations work on SimPawns, never on Pawns; SimPawns must be at least as long as
        ' Pawns.
        For i As Integer = 0 To Pawns.Length - 1
            SimPawns(i) = Pawns(i)
        Next

        For i As Integer = 0 To PossibleMoves.Length - 1
            ' Moves whose Profit is already nonzero keep that value and only take part in the sort
            ' below.
            If PossibleMoves(i).Profit = 0 Then
                ' InStr returns the match position, so any nonzero result counts as True; a
                ' destination whose name occurs in this list scores 100 without simulation.
                If InStr("pb_A1,pb_A6,pb_F6,pb_F1", PossibleMoves(i).Destination.Name) Then 'killroute square
                    PossibleMoves(i).Profit = 100
                Else
                    'need a save: "backup" => "restore"
                    Dim SaveMove = PossibleMoves(i)
                    SimulateAMove(PossibleMoves(i).Source, PossibleMoves(i).Destination)
                    If OpponentCanMove(OpponentKleur) Then
                        ' A destination that an opponent kill route can reach scores -1000, the
                        ' lowest value set here.
                        If Vulnerable(PossibleMoves(i).Destination, Kleur, OpponentKleur) Then
                            PossibleMoves(i).Profit = -1000
                            ReverseASimulation()
                        Else
                            ' Safe squares in this list score 5 and any other safe square scores
                            ' 10, so a safe move to pb_C3 ranks below a safe move to an unlisted
                            ' square.
                            If InStr("pb_B2,pb_B5,pb_C2,pb_C3,pb_C4,pb_C5,pb_D2,pb_D3,pb_D4,pb_D5,pb_E2,pb_E5", PossibleMoves(i).Destination.Name) Then
                                PossibleMoves(i).Profit = 5
                            Else
                                PossibleMoves(i).Profit = 10
                            End If
                            ReverseASimulation()
                        End If
                    Else
                        'de tegenstander kan geen zet meer doen: maximale waarde
                        PossibleMoves(i).Profit = 1000000
                        ReverseASimulation()
                        ' Leaving the loop stops scoring, so later moves still at Profit 0 stay at
                        ' 0; the sort lifts the 1000000 move to the front.
                        Exit For
                    End If
                End If
            End If
        Next

        'PossibleMoves aflopend op waarde sorteren
        If Not PossibleMoves Is Nothing AndAlso (PossibleMoves.Length > 1) Then
            ' Comb sort by descending Profit, with the gap shrinking by 1.3 each pass: 5 moves
            ' start at Gap 4, giving passes at gaps 3, 2, 1 (Int(4/1.3)=3, Int(3/1.3)=2,
            ' Int(2/1.3)=1). Passes at gap 1 repeat until one makes no swap.
            Dim Gap As Long = PossibleMoves.Length - 1
            Dim Swaps As Integer
            Do
                Gap = CLng(Int(Gap / 1.3))
                If Gap < 1 Then Gap = 1
                Swaps = 0
                Dim TempMove As PossibleMovesRecord
                Dim j As Long
                For l As Long = 0 To PossibleMoves.Length - 1 - Gap
                    j = l + Gap
                    If PossibleMoves(l).Profit < PossibleMoves(j).Profit Then
                        TempMove = PossibleMoves(l)
                        PossibleMoves(l) = PossibleMoves(j)
                        PossibleMoves(j) = TempMove
                        Swaps += 1
                    End If
                Next
            Loop Until Swaps = 0 And Gap = 1
        End If
    End Sub

    ''' <summary>
    ''' True when some kill route from PbCell passes at least one cell whose name starts with "Lobe"
    ''' and then meets an OpponentKleur pawn before any other pawn.
    ''' </summary>
    Function Vulnerable(PbCell As PictureBox, ByRef Kleur As String, ByRef OpponentKleur As String) As Boolean
        Dim bReturn As Boolean = False
        Dim ThePawn As PictureBox = Nothing
        Dim bLobeTraversed As Boolean = False
        ' SQL.Get_Killroutes refills the shared KillRoutes array for this cell; each entry is a
        ' comma-separated list of control names, walked in order.
        SQL.Get_Killroutes(PbCell.Name)

        If Not KillRoutes Is Nothing Then
            For i As Integer = 0 To KillRoutes.Length - 1
                bLobeTraversed = False 'een geldige kill is alleen mogelijk nadat een lobe doorlopen is
                For Each Cell As String In KillRoutes(i).Split(",") 'de killroute van dit cell doorlopen, tot er een kill-opportunity is.
                    ' Every name in a route must be a PictureBox on MainFrm.
                    ThePawn = TryCast(MainFrm.Controls(Cell), PictureBox)
                    If Left(ThePawn.Name, 4) = "Lobe" Then
                        bLobeTraversed = True
                    Else
                        ' Empty cells are passed over, so the first occupied cell of a route
                        ' decides it.
                        If GetSimPawnInx(ThePawn) <> -1 Then
                            GetSimPawnInx(ThePawn)
                            ' And binds tighter than OrElse: an own pawn blocks the route
                            ' anywhere, while an opponent pawn blocks it only before a lobe.
                            If CellPopulationColor = Kleur OrElse
                               CellPopulationColor = OpponentKleur And bLobeTraversed = False Then
                                Exit For  ' de kill route is afgeketst op een andere pawn: niet geldig
                            Else
                                If bLobeTraversed Then
                                    bReturn = True
                                    Exit For
                                End If
                            End If
                        End If
                    End If

                Next
                ' The first route that finds a capture ends the search.
                If bReturn Then Exit For
            Next

        End If
        Vulnerable = bReturn
    End Function

    Sub SimulateAMove(Van As PictureBox, Naar As PictureBox, Optional HitField As String = "")
        Try
            ' ReDim resets the single undo slot, so a new simulation discards any earlier record
            ' that was not reversed.
            ReDim SimulatedMove(0)

            SimulatedMove(0).OriginalLocation = Van
            SimulatedMove(0).OriginalDestination = Naar

            ' The moving pawn is found by the name of its cell; Van must hold a simulated pawn, or
            ' PawnInx stays at the 0 left by ReDim.
            For i As Integer = 0 To SimPawns.Length - 1
                If SimPawns(i).MyCurrentLocation.Name = Van.Name Then
                    SimulatedMove(0).PawnInx = i
                    Exit For
                End If
            Next

            ' With HitField set, the pawn on that cell is moved to MainFrm.WasteBin, and its cell
            ' is kept in VictimLocation for the undo.
            If HitField <> "" Then
                SimulatedMove(0).SimulateHit = True
                SimulatedMove(0).VictimLocation = TryCast(MainFrm.Controls(HitField), PictureBox)
                For i As Integer = 0 To SimPawns.Length - 1
                    If SimPawns(i).MyCurrentLocation.Name = HitField Then
                        SimulatedMove(0).VictimInx = i
                        Exit For
                    End If
                Next
                SimulatedMove(0).VictimBase = MainFrm.WasteBin
            Else
                SimulatedMove(0).SimulateHit = False
            End If

            'En dan gewoon simuleren by change of location
            SimPawns(SimulatedMove(0).PawnInx).MyCurrentLocation = SimulatedMove(0).OriginalDestination
            If SimulatedMove(0).SimulateHit Then
                SimPawns(SimulatedMove(0).VictimInx).MyCurrentLocation = SimulatedMove(0).VictimBase
            End If
            System.Windows.Forms.Application.DoEvents()

        Catch ex As Exception
            If Debugrun = True Then Call WriteLog("------ERROR DUMP------")
            If Debugrun = True Then Call WriteLog("[SimulateAMove] Error")
            If Debugrun = True Then Call WriteLog(Surakarta.GetErrorLineNumber(ex))
            If Debugrun = True Then Call WriteLog(ex.Message)
            If Debugrun = True Then Call WriteLog(ex.StackTrace)
            If Debugrun = True Then Call WriteLog("----------------------")

            MsgBox("[SimulateAMove] Error: " & ex.Message)
        End Try

    End Sub

    Sub ReverseASimulation()

        Try
            ' The slot is not cleared after restoring, so a second call puts the same positions
            ' back again.
            If SimulatedMove(0).OriginalLocation Is Nothing Then
                MsgBox("Nothing to reverse")
            Else
                SimPawns(SimulatedMove(0).PawnInx).MyCurrentLocation = SimulatedMove(0).OriginalLocation
                If SimulatedMove(0).SimulateHit Then SimPawns(SimulatedMove(0).VictimInx).MyCurrentLocation = SimulatedMove(0).VictimLocation
            End If
        Catch ex As Exception
            If Debugrun = True Then Call WriteLog("------ERROR DUMP------")
            If Debugrun = True Then Call WriteLog("[ReverseASimulation] Error")
            If Debugrun = True Then Call WriteLog(Surakarta.GetErrorLineNumber(ex))
            If Debugrun = True Then Call WriteLog(ex.Message)
            If Debugrun = True Then Call WriteLog(ex.StackTrace)
            If Debugrun = True Then Call WriteLog("----------------------")

            MsgBox("[ReverseASimulation] Error: " & ex.Message)
        End Try

    End Sub

    Function GetSimPawnInx(ByRef Pb As PictureBox) As Integer
        Dim Inx As Integer = -1
        Try
            ' CellPopulationColor is a shared side result: the occupant's MyColor, or "none" when
            ' no simulated pawn stands on Pb.
            CellPopulationColor = "none" ' indien niets gevonden
            ' The bound comes from Pawns while SimPawns is indexed, so the two arrays must match
            ' in length.
            For i As Integer = 0 To Pawns.Length - 1
                If SimPawns(i).MyCurrentLocation.Name = Pb.Name Then
                    CellPopulationColor = SimPawns(i).MyColor
                    Inx = i
                    Exit For
                End If
            Next
        Catch ex As Exception
            If Debugrun = True Then Call WriteLog("[GetSimPawnInx] error: " & ex.Message)
        Finally
            ' Finally returns Inx even after an exception, so a failed lookup reads as an empty
            ' cell (-1).
            GetSimPawnInx = Inx
        End Try
    End Function

    ''' <summary>
    ''' The same lookup on SimPawns2, leaving CellPopulationColor untouched; OpponentCanMove uses it
    ''' to find empty neighbours.
    ''' </summary>
    Function GetSimPawn2Inx(ByRef Pb As PictureBox) As Integer
        Dim Inx As Integer = -1
        Try
            For i As Integer = 0 To Pawns.Length - 1
                If SimPawns2(i).MyCurrentLocation.Name = Pb.Name Then
                    Inx = i
                    Exit For
                End If
            Next
        Catch ex As Exception
            If Debugrun = True Then Call WriteLog("[GetSimPawn2Inx] error: " & ex.Message)
        Finally
            GetSimPawn2Inx = Inx
        End Try

    End Function

    Public Function OpponentCanMove(Kleur As String) As Boolean
        Dim bReturn As Boolean = False

        ' SimPawns2 is refreshed from the current simulated board, so this check leaves SimPawns
        ' as it is.
        For i As Integer = 0 To Pawns.Length - 1
            SimPawns2(i) = SimPawns(i)
        Next

        'First: Check if I can walk straight into an unoccupied square
        For i As Integer = 0 To SimPawns2.Length - 1
            ' Pawns on the cell named WasteBin are skipped.
            If SimPawns2(i).MyColor = Kleur And SimPawns2(i).MyCurrentLocation.Name <> "WasteBin" Then
                ' The pawn's neighbours are read from Aangrenzend after Get_Aangrenzend; Exit For
                ' leaves only the inner loop, which does not change the result.
                Get_Aangrenzend(SimPawns2(i).MyCurrentLocation.Name)
                If Not Aangrenzend Is Nothing Then
                    For Each SquaresRecord As AangrenzendRecord In Aangrenzend
                        If GetSimPawn2Inx(SquaresRecord.Cell) = -1 Then
                            bReturn = True
                            Exit For
                        End If
                    Next
                End If
            End If
        Next

        'Second: check the possible kill moves
        For i As Integer = 0 To SimPawns2.Length - 1

            ' The capture check runs even when a plain step was already found; it can only turn
            ' the result to True.
            If SimPawns2(i).MyColor = Kleur And SimPawns2(i).MyCurrentLocation.Name <> "WasteBin" Then
                SQL.Get_Killroutes(SimPawns2(i).MyCurrentLocation.Name)
                If Not KillRoutes Is Nothing Then
                    Check4Kill(i)
                    ' After Check4Kill(i), a KillRoute longer than one entry on this pawn counts
                    ' as an available capture.
                    If SimPawns2(i).KillRoute.Length > 1 Then
                        bReturn = True
                        Exit For
                    End If
                End If
            End If
        Next

        OpponentCanMove = bReturn
    End Function

End Module
