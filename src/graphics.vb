''' <summary>
''' Runs the opening dice roll that decides which of two players starts. A click on the cast
''' picture, or a direct call for a computer player, shows an animated image on both dice and
''' enables Timer. The first Timer tick rolls two dice, puts their sum in DobbelstenenTotaal, stops
''' the timer and calls ProcessDice. ProcessDice records the sum for the player who threw, hands the
''' throw to the other player, and compares the totals once both are nonzero. A tie clears both
''' totals for a rethrow; otherwise the higher thrower becomes CurrentPlayer, GameStage becomes
''' "Running" and move generation starts.
''' </summary>
Public Class graphics

    Public Sub MovePanel()
        ' Gives Dice_Panel this form as its parent, the same step ProcessDice takes once a
        ' starting player is decided.
        Me.Dice_Panel.Parent = Me
    End Sub

    Private Sub ProcessDice()
        Dim Thrower As Integer
        Dim myLine As String = ""

        ' The sum is saved before CurrentPlayer is switched, so it is credited to the player who
        ' actually threw.
        PlayerSequence(CurrentPlayer).DobbelstenenTotaal = DobbelstenenTotaal

        ' After this block, Thrower is the player who just threw and CurrentPlayer is the other
        ' one.
        Thrower = -1
        If CurrentPlayer = 0 Then
            Thrower = 0
            CurrentPlayer = 1
        Else
            Thrower = 1
            CurrentPlayer = 0
        End If

        ' A total of zero means that player has not thrown in this round, because a real roll is
        ' always 2 to 12, so the turn just passes to the other player.
        If (PlayerSequence(CurrentPlayer).DobbelstenenTotaal = 0) Or (PlayerSequence(Thrower).DobbelstenenTotaal = 0) Then
            ' Sleep blocks the UI thread for half a second before the message changes.
            System.Threading.Thread.Sleep(500)
            Me.txt_info.Text = PlayerSequence(CurrentPlayer).myAlias & " throw the Dice."
            Select Case PlayerSequence(CurrentPlayer).myColor
                Case "Green"
                    Me.pb_curr_player.Image = Me.pb_green.Image
                Case "Yellow"
                    Me.pb_curr_player.Image = Me.pb_yellow.Image
            End Select

            ' 2 opties;
            ' 1. Als de Computer een keer het hoogste gooit, dan is hij aan de beurt en zal een zet doen
            ' 2. Als de mens het eerst aan de beurt is, dan moet je op Throw Dice klikken
            If PlayerSequence(CurrentPlayer).myTypeOfPlayer = ComputerOpponent Then
                ' A computer player throws by calling the click handler directly; the handler
                ' ignores its arguments and simply starts Timer, so the roll happens without user
                ' input.
                Call pb_cast_Click(Nothing, Nothing)
            End If

        ElseIf PlayerSequence(CurrentPlayer).DobbelstenenTotaal = PlayerSequence(Thrower).DobbelstenenTotaal Then
            ' On a tie, the first thrower of the round is asked to throw again, since the switch
            ' above moved CurrentPlayer back to them.
            Me.txt_info.Text = "Both players threw " & DobbelstenenTotaal & ". " & vbCrLf & PlayerSequence(CurrentPlayer).myAlias & " throw the Dice."
            Select Case PlayerSequence(CurrentPlayer).myColor
                Case "Green"
                    Me.pb_curr_player.Image = Me.pb_green.Image
                Case "Yellow"
                    Me.pb_curr_player.Image = Me.pb_yellow.Image
            End Select
            ' Clearing both totals makes the next two throws pass through the zero branch at the
            ' top again, starting a new round.
            PlayerSequence(0).DobbelstenenTotaal = 0
            PlayerSequence(1).DobbelstenenTotaal = 0
            If PlayerSequence(CurrentPlayer).myTypeOfPlayer = ComputerOpponent Then
                Call pb_cast_Click(Nothing, Nothing)
            End If
        ElseIf PlayerSequence(CurrentPlayer).DobbelstenenTotaal > PlayerSequence(Thrower).DobbelstenenTotaal Then
            ' The first thrower won, so CurrentPlayer already points at them. Example: player 0
            ' threw 9 and player 1 threw 5; after player 1's throw CurrentPlayer is 0, and 9 > 5
            ' keeps player 0.
            System.Threading.Thread.Sleep(500)

            myLine = PlayerSequence(0).myAlias & " threw " & PlayerSequence(0).DobbelstenenTotaal & vbCrLf
            myLine = myLine & PlayerSequence(1).myAlias & " threw " & PlayerSequence(1).DobbelstenenTotaal & vbCrLf
            myLine = myLine & PlayerSequence(CurrentPlayer).myAlias & " starts the game." & vbCrLf
            myLine = myLine & PlayerSequence(CurrentPlayer).myAlias & " make your move."

            ' The result goes to MainFrm's info box, not this form's txt_info.
            MainFrm.txt_info.Text = myLine
            Me.Dice_Panel.Parent = Me

            GameStage = "Running"
            Select Case PlayerSequence(CurrentPlayer).myColor
                Case "Green"
                    Me.pb_curr_player.Image = Me.pb_green.Image
                    MainFrm.pctCurrPlayer.Image = Me.pb_green_75.Image
                    ' Only "Green" and "Yellow" are handled, so any other color gets no images and
                    ' no move generation.
                    Call GetPossibleMoves("Green")
                Case "Yellow"
                    Me.pb_curr_player.Image = Me.pb_yellow.Image
                    MainFrm.pctCurrPlayer.Image = Me.pb_yellow_75.Image
                    Call GetPossibleMoves("Yellow")
            End Select
            ' The autoplay control is enabled and shown only when both players are computer
            ' opponents.
            If PlayerSequence(0).myTypeOfPlayer = ComputerOpponent And PlayerSequence(1).myTypeOfPlayer = ComputerOpponent Then
                MainFrm.autoplay.Enabled = True
                MainFrm.autoplay.Visible = True
            Else
                MainFrm.autoplay.Enabled = False
                MainFrm.autoplay.Visible = False
            End If
            If PlayerSequence(CurrentPlayer).myTypeOfPlayer = ComputerOpponent Then
                ' A computer starter moves right after GetPossibleMoves has run for its color.
                Call DoBestMove()
            End If
        ElseIf PlayerSequence(Thrower).DobbelstenenTotaal > PlayerSequence(CurrentPlayer).DobbelstenenTotaal Then
            ' The second thrower won. Example: player 0 threw 4 and player 1 threw 10;
            ' CurrentPlayer was switched to 0, so the next line sets it back to 1.
            System.Threading.Thread.Sleep(500)

            CurrentPlayer = Thrower

            myLine = PlayerSequence(0).myAlias & " threw " & PlayerSequence(0).DobbelstenenTotaal & vbCrLf
            myLine = myLine & PlayerSequence(1).myAlias & " threw " & PlayerSequence(1).DobbelstenenTotaal & vbCrLf
            myLine = myLine & PlayerSequence(CurrentPlayer).myAlias & " starts the game." & vbCrLf
            myLine = myLine & PlayerSequence(CurrentPlayer).myAlias & " make your move."

            MainFrm.txt_info.Text = myLine
            Me.Dice_Panel.Parent = Me

            GameStage = "Running"
            Select Case PlayerSequence(CurrentPlayer).myColor
                Case "Green"
                    Me.pb_curr_player.Image = Me.pb_green.Image
                    MainFrm.pctCurrPlayer.Image = Me.pb_green_75.Image
                    Call GetPossibleMoves("Green")
                Case "Yellow"
                    Me.pb_curr_player.Image = Me.pb_yellow.Image
                    MainFrm.pctCurrPlayer.Image = Me.pb_yellow_75.Image
                    Call GetPossibleMoves("Yellow")
            End Select
            If PlayerSequence(0).myTypeOfPlayer = ComputerOpponent And PlayerSequence(1).myTypeOfPlayer = ComputerOpponent Then
                MainFrm.autoplay.Enabled = True
                MainFrm.autoplay.Visible = True
            Else
                MainFrm.autoplay.Enabled = False
                MainFrm.autoplay.Visible = False
            End If
            If PlayerSequence(CurrentPlayer).myTypeOfPlayer = ComputerOpponent Then
                Call DoBestMove()
            End If
        End If
    End Sub
    Public Sub pb_cast_Click(sender As Object, e As EventArgs) Handles pb_cast.Click
        ' Both dice show the animated image until the Timer tick replaces it with real faces.
        Me.Die1.Image = Me.dice_gif.Image
        Me.Die2.Image = Me.dice_gif.Image

        ' The roll happens on the first tick, so the animation lasts one timer interval.
        Me.Timer.Enabled = True

    End Sub

    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        Dim Rnd_Dice As Integer

        ' Rnd returns a value in [0, 1), so Int(6 * Rnd()) is 0 to 5 and adding 1 gives 1 to 6.
        ' Example: 0.52 gives 3.12, then 3, then a face of 4.
        Randomize()
        Rnd_Dice = CInt(Int(6 * Rnd())) + 1

        Select Case Rnd_Dice
            Case 1
                Me.Die1.Image = Me.pb_dice_1.Image
                ' Tag keeps the face value next to its image.
                Me.Die1.Tag = 1
            Case 2
                Me.Die1.Image = Me.pb_dice_2.Image
                Me.Die1.Tag = 2
            Case 3
                Me.Die1.Image = Me.pb_dice_3.Image
                Me.Die1.Tag = 3
            Case 4
                Me.Die1.Image = Me.pb_dice_4.Image
                Me.Die1.Tag = 4
            Case 5
                Me.Die1.Image = Me.pb_dice_5.Image
                Me.Die1.Tag = 5
            Case 6
                Me.Die1.Image = Me.pb_dice_6.Image
                Me.Die1.Tag = 6
        End Select
        ' The total starts with die 1, and die 2 is added below.
        DobbelstenenTotaal = Rnd_Dice

        Randomize()
        Rnd_Dice = CInt(Int(6 * Rnd())) + 1

        Select Case Rnd_Dice
            Case 1
                Me.Die2.Image = Me.pb_dice_1.Image
                Me.Die2.Tag = 1
            Case 2
                Me.Die2.Image = Me.pb_dice_2.Image
                Me.Die2.Tag = 2
            Case 3
                Me.Die2.Image = Me.pb_dice_3.Image
                Me.Die2.Tag = 3
            Case 4
                Me.Die2.Image = Me.pb_dice_4.Image
                Me.Die2.Tag = 4
            Case 5
                Me.Die2.Image = Me.pb_dice_5.Image
                Me.Die2.Tag = 5
            Case 6
                Me.Die2.Image = Me.pb_dice_6.Image
                Me.Die2.Tag = 6
        End Select
        ' The sum is 2 to 12 and never 0, which ProcessDice relies on to tell a real throw from no
        ' throw.
        DobbelstenenTotaal = DobbelstenenTotaal + Rnd_Dice

        ' The timer is stopped before ProcessDice, because a computer rethrow inside it re-enables
        ' Timer, and disabling afterwards would cancel that throw.
        Me.Timer.Enabled = False
        Call ProcessDice()
    End Sub


    ''' <summary>
    ''' The load handler is empty.
    ''' </summary>
    Private Sub graphics_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
