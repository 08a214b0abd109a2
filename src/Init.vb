' Holds the game's shared state and board setup: record structures, module-level fields that the
' rest of the program reads and writes, and routines that build the cell neighbour table, place
' the pawns and reset the form. SetUpNewGame runs ResetBoard, which clears every board cell and
' calls InitPawns to redraw the pawns on their base cells, and then runs BepaalWieErBegint to ask
' the player at index 0 to throw the dice. GetPawnInx finds the pawn standing on a cell by
' comparing control names and reports that pawn's colour through CellPopulationColor. Board cells
' are the form's PictureBoxes whose names start with "pb_", and routines pass state through fields
' such as Pawns, PlayerSequence, MoveHistory and CurrentPlayer rather than through parameters.
Imports System.Data.SQLite

Module Init
    ''' <summary>
    ''' PlayerSequence holds one of these per player; Initplayers and SetUpNewGame set
    ''' DobbelstenenTotaal to 0 before the opening dice throw.
    ''' </summary>
    Public Structure PlayerSequenceRecord
        Public myAlias As String
        Public myTypeOfPlayer As String
        Public myColor As String
        Public DobbelstenenTotaal As Integer
    End Structure
    Public Structure SavegamesRecord
        Public ID As Integer
        Public GAMESTAGE As String
        Public CURRENT_PLAYER As Integer
        Public TXT_INFO As String
        Public DESCRIPTION As String
    End Structure
    Public Structure SimulatedMoveRecord
        Public OriginalLocation As PictureBox
        Public OriginalDestination As PictureBox
        Public PawnInx As Integer
        Public SimulateHit As Boolean
        Public VictimLocation As PictureBox
        Public VictimBase As PictureBox
        Public VictimInx As Integer
    End Structure
    Public Structure PossibleMovesRecord
        Public PawnID As Integer
        Public Source As PictureBox
        Public Destination As PictureBox
        Public KillRoute As String
        Public PawnOnDestinationInx As Integer
        Public Profit As Integer
    End Structure

    Public Structure MarkedCellsRecord
        Public Cell As PictureBox
        Public PawnInx As Integer
    End Structure
    Public Structure AangrenzendRecord
        Public Cell As PictureBox
    End Structure

    Public Structure KilledPawnsRecord
        Public RecNum As Integer
        Public MoveInx As Integer
        Public PawnInx As Integer
        Public KillingField As PictureBox
    End Structure
    Public Structure MoveHistoryRecord
        Public RecNum As Integer
        Public PlayerInx As Integer
        Public MoveNumber As Integer
        Public PawnInx As Integer
        Public Source As PictureBox
        Public Destination As PictureBox
        Public KillCount As Integer
    End Structure


    ''' <summary>
    ''' Pawns, SimPawns and SimPawns2 hold these records; because this is a Structure, copying a
    ''' record copies its fields, but its PictureBox fields still point at the same form controls,
    ''' so changing a control through a copy changes the real board.
    ''' </summary>
    Public Structure PawnRecord
        Public MyCurrentLocation As PictureBox
        Public MyBaseLocation As PictureBox
        Public MyColor As String
        Public CanMove As Boolean
        Public Destinations As String
        Public PawnOnDestinationInx As Integer
        Public KillRoute As String
    End Structure

    Public MoveIndex As Integer = -1
    Public GiveHint As Boolean = False
    Public FormIsStartingUp As Boolean = False
    ''' <summary>
    ''' Visual Basic array bounds are upper bounds: (0) gives one element, (1) gives two and (23)
    ''' gives twenty-four.
    ''' </summary>
    Public SimulatedMove(0) As SimulatedMoveRecord
    Public Const HumanOpponent As String = "Human Opponent"
    Public Const ComputerOpponent As String = "Computer Opponent"
    Public DobbelstenenTotaal As Integer = 0
    Public FirstMoveMade As Boolean = False
    Public RollBackPossible As Boolean = False
    Public YellowMoveCount As Integer = 0
    Public GreenMoveCount As Integer = 0
    ''' <summary>
    ''' Declared without As, so the field is typed Object and calls on it are late bound;
    ''' Dictionary.Add throws on an existing key, so a second call to InitBuren fails.
    ''' </summary>
    Public Buren = New Dictionary(Of String, String)
    Public CellPopulationColor As String = ""
    Public UserBreaksOffGame As Boolean = False
    Public SaveGameArray(0) As SavegamesRecord
    ''' <summary>
    ''' Index 0 and 1 only; CurrentPlayer selects the entry.
    ''' </summary>
    Public PlayerSequence(1) As PlayerSequenceRecord
    ''' <summary>
    ''' InitPawns makes indexes 0 to 11 Yellow and 12 to 23 Green.
    ''' </summary>
    Public Pawns(23) As PawnRecord
    Public SimPawns(23) As PawnRecord
    Public SimPawns2(23) As PawnRecord
    ''' <summary>
    ''' Also declared without a type, so it holds an Object.
    ''' </summary>
    Public MaxLogrecords2Store = 200
    Public GameStage As String = "Idle"
    Public CurrentPlayer As Integer = 0
    ''' <summary>
    ''' Arrays declared without bounds stay Nothing until assigned; ResetBoard sets MoveHistory and
    ''' KilledPawns back to Nothing.
    ''' </summary>
    Public MarkedCells() As MarkedCellsRecord
    Public KillRoutes() As String
    Public MouseIsDown As Boolean = False
    Public Debugrun As Boolean = False
    Public CancelWasPressed As Boolean = False
    Public LogDir As String = ""
    Public DebugLogFile As String = ""
    Public Aangrenzend() As AangrenzendRecord
    Public KilledPawns() As KilledPawnsRecord
    Public MoveHistory() As MoveHistoryRecord
    ''' <summary>
    ''' ResetBoard sets this to -1 when it empties MoveHistory.
    ''' </summary>
    Public MoveHistoryInx As Integer
    Public KilledPawnInx As Integer
    Public PossibleMoves() As PossibleMovesRecord
    Public Connect As SQLiteConnection = New SQLiteConnection("Data Source=Surakarta.db;version=3;")
    ''' <summary>
    ''' Maps each cell name to a comma-separated list of the cells touching it straight or
    ''' diagonally on the 6x6 grid of rows A to F and columns 1 to 6. For example, corner pb_A1
    ''' lists 3 cells, edge pb_A2 lists 5 and inner pb_B2 lists 8.
    ''' </summary>
    Sub InitBuren()
        Buren.Add("pb_A1", "pb_A2,pb_B1,pb_B2")
        Buren.Add("pb_A2", "pb_A1,pb_A3,pb_B1,pb_B2,pb_B3")
        Buren.Add("pb_A3", "pb_A2,pb_A4,pb_B2,pb_B3,pb_B4")
        Buren.Add("pb_A4", "pb_A3,pb_A5,pb_B3,pb_B4,pb_B5")
        Buren.Add("pb_A5", "pb_A4,pb_A6,pb_B4,pb_B5,pb_B6")
        Buren.Add("pb_A6", "pb_A5,pb_B5,pb_B6")
        Buren.Add("pb_B1", "pb_A1,pb_A2,pb_C1,pb_C2,pb_B2")
        Buren.Add("pb_B2", "pb_A1,pb_A2,pb_A3,pb_C1,pb_C2,pb_C3,pb_B1,pb_B3")
        Buren.Add("pb_B3", "pb_A2,pb_A3,pb_A4,pb_C2,pb_C3,pb_C4,pb_B2,pb_B4")
        Buren.Add("pb_B4", "pb_A3,pb_A4,pb_A5,pb_C3,pb_C4,pb_C5,pb_B3,pb_B5")
        Buren.Add("pb_B5", "pb_A4,pb_A5,pb_A6,pb_C4,pb_C5,pb_C6,pb_B4,pb_B6")
        Buren.Add("pb_B6", "pb_A5,pb_A6,pb_C5,pb_C6,pb_B5")
        Buren.Add("pb_C1", "pb_B1,pb_B2,pb_D1,pb_D2,pb_C2")
        Buren.Add("pb_C2", "pb_B1,pb_B2,pb_B3,pb_D1,pb_D2,pb_D3,pb_C1,pb_C3")
        Buren.Add("pb_C3", "pb_B2,pb_B3,pb_B4,pb_D2,pb_D3,pb_D4,pb_C2,pb_C4")
        Buren.Add("pb_C4", "pb_B3,pb_B4,pb_B5,pb_D3,pb_D4,pb_D5,pb_C3,pb_C5")
        Buren.Add("pb_C5", "pb_B4,pb_B5,pb_B6,pb_D4,pb_D5,pb_D6,pb_C4,pb_C6")
        Buren.Add("pb_C6", "pb_B5,pb_B6,pb_D5,pb_D6,pb_C5")
        Buren.Add("pb_D1", "pb_C1,pb_C2,pb_E1,pb_E2,pb_D2")
        Buren.Add("pb_D2", "pb_C1,pb_C2,pb_C3,pb_E1,pb_E2,pb_E3,pb_D1,pb_D3")
        Buren.Add("pb_D3", "pb_C2,pb_C3,pb_C4,pb_E2,pb_E3,pb_E4,pb_D2,pb_D4")
        Buren.Add("pb_D4", "pb_C3,pb_C4,pb_C5,pb_E3,pb_E4,pb_E5,pb_D3,pb_D5")
        Buren.Add("pb_D5", "pb_C4,pb_C5,pb_C6,pb_E4,pb_E5,pb_E6,pb_D4,pb_D6")
        Buren.Add("pb_D6", "pb_C5,pb_C6,pb_E5,pb_E6,pb_D5")
        Buren.Add("pb_E1", "pb_D1,pb_D2,pb_F1,pb_F2,pb_E2")
        Buren.Add("pb_E2", "pb_D1,pb_D2,pb_D3,pb_F1,pb_F2,pb_F3,pb_E1,pb_E3")
        Buren.Add("pb_E3", "pb_D2,pb_D3,pb_D4,pb_F2,pb_F3,pb_F4,pb_E2,pb_E4")
        Buren.Add("pb_E4", "pb_D3,pb_D4,pb_D5,pb_F3,pb_F4,pb_F5,pb_E3,pb_E5")
        Buren.Add("pb_E5", "pb_D4,pb_D5,pb_D6,pb_F4,pb_F5,pb_F6,pb_E4,pb_E6")
        Buren.Add("pb_E6", "pb_D5,pb_D6,pb_F5,pb_F6,pb_E5")
        Buren.Add("pb_F1", "pb_E1,pb_E2,pb_F2")
        Buren.Add("pb_F2", "pb_E1,pb_E2,pb_E3,pb_F1,pb_F3")
        Buren.Add("pb_F3", "pb_E2,pb_E3,pb_E4,pb_F2,pb_F4")
        Buren.Add("pb_F4", "pb_E3,pb_E4,pb_E5,pb_F3,pb_F5")
        Buren.Add("pb_F5", "pb_E4,pb_E5,pb_E6,pb_F4,pb_F6")
        Buren.Add("pb_F6", "pb_E5,pb_E6,pb_F5")
    End Sub
    ''' <summary>
    ''' Returns the form, counters and move records to a fresh-game state and then puts all pawns
    ''' back on their base cells.
    ''' </summary>
    Sub ResetBoard()

        MainFrm.autoplay.Image = graphics.autoplay_enabled.Image
        MainFrm.autoplay.Enabled = False
        MainFrm.autoplay.Visible = False
        MainFrm.crown.Visible = False
        MainFrm.crown.SendToBack()
        GreenMoveCount = 0
        YellowMoveCount = 0
        MainFrm.yellow_moves.Text = ""
        MainFrm.green_moves.Text = ""


        MainFrm.yield.Image = graphics.pb_yield_active.Image
        MainFrm.draw.Image = graphics.pb_draw_active.Image
        MainFrm.undo.Image = graphics.pb_rollback_inactive.Image


        MainFrm.Label1.Visible = True

        ' Clears the first-move flag, the recorded moves and the captured pawns, and turns undo
        ' off, so nothing from the previous game can be rolled back.
        FirstMoveMade = False
        If Not (MoveHistory Is Nothing) Then
            MoveHistory = Nothing
        End If
        KilledPawns = Nothing


        RollBackPossible = False
        MoveHistoryInx = -1

        ' BepaalWieErBegint reads PlayerSequence(CurrentPlayer), so the player at index 0 is asked
        ' to throw first.
        CurrentPlayer = 0

        ' Hint marks still shown are put back first, while the cells hold what they recorded.
        DoBoardMouseUp(Nothing, Nothing)
        ' Emptying Image and Tag on every "pb_" control clears the whole board before the pawns
        ' are drawn again.
        For Each Pb As PictureBox In MainFrm.Controls.OfType(Of PictureBox)()
            If Microsoft.VisualBasic.Left(Pb.Name, 3) = "pb_" Then
                Pb.Image = Nothing
                Pb.Tag = ""
            End If
        Next Pb

        ' InitPawns must run before the loop below, because the loop reads MyBaseLocation and
        ' MyColor from the rebuilt records.
        InitPawns()

        ' For Each gives copies of the records, but only the controls they refer to are changed,
        ' so the Pawns array itself stays as InitPawns left it. Each base cell gets its pawn image
        ' and its own name as Tag, which sets occupied cells apart from the empty "" Tag given
        ' above.
        For Each Pawn As PawnRecord In Pawns
            Select Case Pawn.MyColor
                Case "Yellow"
                    Pawn.MyBaseLocation.Image = graphics.pb_yellow.Image
                Case "Green"
                    Pawn.MyBaseLocation.Image = graphics.pb_green.Image
            End Select
            '********************************************
            'Move to Startlocation
            '********************************************
            Pawn.MyBaseLocation.Tag = Pawn.MyBaseLocation.Name

        Next Pawn

    End Sub

    ''' <summary>
    ''' Docks the dice panel at a fixed point on the active form, shows the current player's colour
    ''' and asks that player to throw. For a computer player it calls the cast click handler
    ''' directly, so no user click is needed.
    ''' </summary>
    Sub BepaalWieErBegint()
        graphics.Dice_Panel.Parent = Form.ActiveForm
        graphics.Dice_Panel.Location = New Point(658, 437)
        graphics.Dice_Panel.BringToFront()

        Select Case PlayerSequence(CurrentPlayer).myColor
            Case "Green"
                graphics.pb_curr_player.Image = graphics.pb_green.Image
            Case "Yellow"
                graphics.pb_curr_player.Image = graphics.pb_yellow.Image
        End Select

        graphics.txt_info.Text = PlayerSequence(CurrentPlayer).myAlias & " throw the dice."
        If PlayerSequence(CurrentPlayer).myTypeOfPlayer = ComputerOpponent Then
            graphics.pb_cast_Click(Nothing, Nothing)
        End If
    End Sub
    Sub SetUpNewGame()
        ' ResetBoard sets CurrentPlayer to 0 before BepaalWieErBegint reads it.
        ResetBoard()

        PlayerSequence(0).DobbelstenenTotaal = 0
        PlayerSequence(1).DobbelstenenTotaal = 0
        BepaalWieErBegint()
    End Sub

    ''' <summary>
    ''' Yellow pawns start on rows A and B, green pawns on rows E and F, and rows C and D start
    ''' empty. Base cells are set first because the reset loop copies each one into
    ''' MyCurrentLocation.
    ''' </summary>
    Sub InitPawns()

        '********************************************
        'Set Base Location
        '********************************************
        Pawns(0).MyBaseLocation = MainFrm.pb_A1
        Pawns(1).MyBaseLocation = MainFrm.pb_A2
        Pawns(2).MyBaseLocation = MainFrm.pb_A3
        Pawns(3).MyBaseLocation = MainFrm.pb_A4
        Pawns(4).MyBaseLocation = MainFrm.pb_A5
        Pawns(5).MyBaseLocation = MainFrm.pb_A6

        Pawns(6).MyBaseLocation = MainFrm.pb_B1
        Pawns(7).MyBaseLocation = MainFrm.pb_B2
        Pawns(8).MyBaseLocation = MainFrm.pb_B3
        Pawns(9).MyBaseLocation = MainFrm.pb_B4
        Pawns(10).MyBaseLocation = MainFrm.pb_B5
        Pawns(11).MyBaseLocation = MainFrm.pb_B6

        '********************************************
        'Set Color
        '********************************************
        For PawnInx = 0 To 11
            Pawns(PawnInx).MyColor = "Yellow"
        Next PawnInx

        Pawns(12).MyBaseLocation = MainFrm.pb_E1
        Pawns(13).MyBaseLocation = MainFrm.pb_E2
        Pawns(14).MyBaseLocation = MainFrm.pb_E3
        Pawns(15).MyBaseLocation = MainFrm.pb_E4
        Pawns(16).MyBaseLocation = MainFrm.pb_E5
        Pawns(17).MyBaseLocation = MainFrm.pb_E6

        Pawns(18).MyBaseLocation = MainFrm.pb_F1
        Pawns(19).MyBaseLocation = MainFrm.pb_F2
        Pawns(20).MyBaseLocation = MainFrm.pb_F3
        Pawns(21).MyBaseLocation = MainFrm.pb_F4
        Pawns(22).MyBaseLocation = MainFrm.pb_F5
        Pawns(23).MyBaseLocation = MainFrm.pb_F6
        For PawnInx = 12 To 23
            Pawns(PawnInx).MyColor = "Green"
        Next PawnInx

        'Reset-All
        For PawnInx = 0 To Pawns.Length - 1
            Pawns(PawnInx).MyCurrentLocation = Pawns(PawnInx).MyBaseLocation
            Pawns(PawnInx).CanMove = False
            Pawns(PawnInx).Destinations = ""
            Pawns(PawnInx).PawnOnDestinationInx = -1
            Pawns(PawnInx).KillRoute = ""
        Next PawnInx
    End Sub

    ''' <summary>
    ''' Searches Pawns in order for a pawn whose current cell has the same Name as Pb and returns
    ''' its index, or -1 if there is none. The first match wins.
    ''' </summary>
    Function GetPawnInx(ByRef Pb As PictureBox) As Integer
        Dim ReturnValue As Integer = -1
        Try
            ' Set before the search so that callers see "none" when no pawn matches or the search
            ' fails.
            CellPopulationColor = "none"
            For PawnInx = 0 To Pawns.Length - 1
                ' Compares control names rather than references. If Pb or a pawn's location is
                ' Nothing, the NullReferenceException is caught below and the result stays -1.
                If Pawns(PawnInx).MyCurrentLocation.Name = Pb.Name Then
                    CellPopulationColor = Pawns(PawnInx).MyColor
                    ReturnValue = PawnInx
                    Exit For
                End If

            Next PawnInx
        Catch ex As Exception
            If Debugrun Then WriteLog("[GetPawnInx] error: " & ex.Message)
        Finally
            ' Assigning in Finally returns ReturnValue on both the normal path and the error path.
            GetPawnInx = ReturnValue
        End Try
    End Function
    ''' <summary>
    ''' Default setup: both players are human, player 0 is Green and player 1 is Yellow, so with
    ''' CurrentPlayer at 0 the Green player throws first.
    ''' </summary>
    Sub Initplayers()

        PlayerSequence(0).myAlias = "Player1"
        PlayerSequence(0).myTypeOfPlayer = HumanOpponent
        PlayerSequence(0).myColor = "Green"
        PlayerSequence(0).DobbelstenenTotaal = 0

        PlayerSequence(1).myAlias = "Player2"
        PlayerSequence(1).myTypeOfPlayer = HumanOpponent
        PlayerSequence(1).myColor = "Yellow"
        PlayerSequence(1).DobbelstenenTotaal = 0

    End Sub
    ''' <summary>
    ''' For each "pb_" cell, passes to WriteLog the Visual Basic source of seven event handlers
    ''' (MouseUp, DragEnter, DragDrop, MouseMove, MouseDown, MouseLeave and DragLeave). Each handler
    ''' forwards to a shared DoBoard routine. The output is written every time, whether or not
    ''' Debugrun is set.
    ''' </summary>
    Sub GenerateVeldenDefinitie()
        '********************************************
        'IMPORTANT !!!!
        'WHEN NEW OBSTACLES GENERATED RUN THIS ONE
        '********************************************
        For Each Pb As PictureBox In MainFrm.Controls.OfType(Of PictureBox)()
            If Microsoft.VisualBasic.Left(Pb.Name, 3) = "pb_" Then

                WriteLog("Private sub " & Pb.Name & "_MouseUp(sender As Object, e As MouseEventArgs) Handles " & Pb.Name & ".MouseUp")
                WriteLog("DoBoardMouseUp(sender, e)")
                WriteLog("End Sub" & vbNewLine & vbNewLine)

                WriteLog("Private sub " & Pb.Name & "_DragEnter(sender As Object, e As DragEventArgs) Handles " & Pb.Name & ".DragEnter")
                WriteLog("Dim pb As PictureBox = sender")
                WriteLog("DoBoardDragEnter(sender, e, pb)")
                WriteLog("End Sub" & vbNewLine & vbNewLine)

                WriteLog("Private sub " & Pb.Name & "_DragDrop(sender As Object, e As DragEventArgs) Handles " & Pb.Name & ".DragDrop")
                ' The generated DragDrop handler reads the dragged source cell back out of the
                ' drag data as a PictureBox.
                WriteLog("Dim pb_source As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)")
                WriteLog("Dim pb_sender As PictureBox = sender")
                WriteLog("DoBoardDragDrop(sender, e, pb_source, pb_sender)")
                WriteLog("End Sub" & vbNewLine & vbNewLine)

                WriteLog("Private sub " & Pb.Name & "_MouseMove(sender As Object, e As MouseEventArgs) Handles " & Pb.Name & ".MouseMove")
                WriteLog("DoBoardMouseMove(sender, e)")
                WriteLog("End Sub" & vbNewLine & vbNewLine)

                WriteLog("Private sub " & Pb.Name & "_MouseDown(sender As Object, e As MouseEventArgs) Handles " & Pb.Name & ".MouseDown")
                WriteLog("DoBoardMouseDown(sender, e)")
                WriteLog("End Sub" & vbNewLine & vbNewLine)

                WriteLog("Private sub " & Pb.Name & "MouseLeave(sender As Object, e As EventArgs) Handles " & Pb.Name & ".MouseLeave")
                WriteLog("DoBoardMouseLeave(sender, e)")
                WriteLog("End Sub" & vbNewLine & vbNewLine)

                WriteLog("Private sub " & Pb.Name & "_DragLeave(sender As Object, e As EventArgs) Handles " & Pb.Name & ".DragLeave")
                ' Unlike the DragEnter handler, which casts sender, the generated DragLeave
                ' handler names the cell control directly.
                WriteLog("Dim pb As PictureBox =" & Pb.Name)
                WriteLog("DoBoardDragLeave(sender, e, pb)")
                WriteLog("End Sub" & vbNewLine & vbNewLine)

            End If
        Next Pb
    End Sub

End Module
