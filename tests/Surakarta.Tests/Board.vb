Imports System.Data.SQLite
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>All tests share the one board, and it is closed after the last.</summary>
<CollectionDefinition("Board")>
Public Class BoardCollection
    Implements ICollectionFixture(Of BoardCollection), IDisposable

    ''' <summary>
    ''' Disposes the dialogs the board owns while their images still live; left to the finalizers at
    ''' exit, each would lay out the board again on images already freed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Frm Is Nothing Then Return
        Frm.Invoke(Sub()
                       Dim Forms = Surakarta.My.MyProject.Forms
                       For Each Field In Forms.GetType().GetFields()
                           Dim Dialog = TryCast(Field.GetValue(Forms), Form)
                           If Dialog IsNot Nothing AndAlso Dialog IsNot Frm AndAlso Dialog IsNot Art Then Dialog.Dispose()
                       Next
                       For Each Owned In Frm.OwnedForms
                           Owned.Dispose()
                       Next
                   End Sub)
    End Sub
End Class

''' <summary>
''' Runs the program's board, MainFrm's default instance, on a thread of its own with a message loop,
''' as the program does, and lets a test act on that thread. A dialog or message box that opens while
''' a test acts is handed to the test's answers in turn; one that no answer expects fails the test.
''' </summary>
Friend Module Board

    Private UiThread As Thread
    Private ReadOnly Opened As New ManualResetEvent(False)
    ''' <summary>The text of each message box answered during the last Run.</summary>
    Friend Messages As New List(Of String)

    ''' <summary>
    ''' The default instances of the board's thread, taken there: the program keeps them a thread.
    ''' </summary>
    Friend Frm As MainFrm
    Friend Art As graphics

    ''' <summary>
    ''' Runs Act on the board's thread. Forms that open meanwhile go to Answers, one each.
    ''' </summary>
    Friend Sub Run(Act As Action, ParamArray Answers() As Action(Of Form))
        If UiThread Is Nothing Then
            UiThread = New Thread(Sub()
                                      Frm = Surakarta.My.MyProject.Forms.MainFrm
                                      Art = Surakarta.My.MyProject.Forms.graphics
                                      AddHandler Frm.Shown, Sub() Opened.Set()
                                      Application.Run(Frm)
                                  End Sub)
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.IsBackground = True
            UiThread.Start()
            If Not Opened.WaitOne(60000) Then Throw New TimeoutException("The board did not open.")
        End If
        Dim Failure As Exception = Nothing
        Dim Busy As Boolean
        Do
            If Busy Then Thread.Sleep(100)
            Frm.Invoke(Sub()
                       Busy = Playing()
                       If Busy Then Return
                       Messages.Clear()
                       Dim Handled As New List(Of Form)
                       Dim Answered As Integer = 0
                       Dim Ticker As New System.Windows.Forms.Timer With {.Interval = 100}
                       AddHandler Ticker.Tick,
                           Sub()
                               For Each Dialog As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If Dialog Is Frm OrElse Not Dialog.Visible OrElse Handled.Contains(Dialog) Then Continue For
                                   Handled.Add(Dialog)
                                   Dim Text = TextOf(Dialog)
                                   If Dialog.GetType().Name = "MessageBoxForm" Then Messages.Add(Text)
                                   If Answered < Answers.Length Then
                                       Answered += 1
                                       ' Answered after this tick, so that a box the answer opens is seen by the next.
                                       Dialog.BeginInvoke(Answers(Answered - 1), Dialog)
                                   Else
                                       If Failure Is Nothing Then Failure = New Exception("Unexpected dialog: " & Text)
                                       Dialog.Close()
                                   End If
                               Next
                           End Sub
                       Ticker.Start()
                       Try
                           Act()
                       Catch ex As Exception
                           Failure = ex
                       Finally
                           Ticker.Dispose()
                       End Try
                   End Sub)
        Loop While Busy
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message, Failure)
    End Sub

    ''' <summary>
    ''' Waits, with the board's thread free to run its timers, until Condition holds there; with Idle,
    ''' also until the program has finished what it was doing.
    ''' </summary>
    Friend Sub WaitFor(Condition As Func(Of Boolean), Optional Idle As Boolean = True, Optional Seconds As Integer = 30)
        Dim Deadline = DateTime.Now.AddSeconds(Seconds)
        Dim Done As Boolean = False
        Do
            Thread.Sleep(100)
            Frm.Invoke(Sub() Done = (Not Idle OrElse Not Playing()) AndAlso Condition())
        Loop Until Done OrElse DateTime.Now > Deadline
        Assert.True(Done, "Timed out waiting on the board.")
    End Sub

    ''' <summary>
    ''' True while the program is in the middle of play (its own DoEvents hands the thread to others
    ''' between the steps of a move or a throw), when a test must not start anything.
    ''' </summary>
    Private Function Playing() As Boolean
        Return New StackTrace().GetFrames().Any(Function(Frame) Frame.GetMethod().Name = "DoEvents")
    End Function

    ''' <summary>Acts at once, in the middle of play, as a click during a move does.</summary>
    Friend Sub Interrupt(Act As Action)
        Frm.Invoke(Act)
    End Sub

    ''' <summary>A message box's text, or a dialog's title.</summary>
    Private Function TextOf(Dialog As Form) As String
        For Each Field In Dialog.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic)
            If Field.FieldType Is GetType(String) AndAlso Field.Name.Contains("text") Then Return CStr(Field.GetValue(Dialog))
        Next
        Return Dialog.Text
    End Function

    ''' <summary>An answer that presses the button whose caption is Caption.</summary>
    Friend Function Press(Caption As String) As Action(Of Form)
        Return Sub(Dialog) ButtonOf(Dialog, Caption).PerformClick()
    End Function

    ''' <summary>An answer that rolls back from row Index of the Rollback dialog.</summary>
    Friend Function RollBackFrom(Index As Integer) As Action(Of Form)
        Return Sub(Dialog)
                   Choose(DirectCast(Dialog, Rollback).lv, Index)
                   DirectCast(Dialog, Rollback).btn_ok.PerformClick()
               End Sub
    End Function

    Friend Function ButtonOf(Parent As Control, Caption As String) As Button
        For Each Child As Control In Parent.Controls
            If TypeOf Child Is Button AndAlso Child.Text.Replace("&", "") = Caption Then Return Child
            Dim Found = ButtonOf(Child, Caption)
            If Found IsNot Nothing Then Return Found
        Next
        Return Nothing
    End Function

    ''' <summary>Raises a control's event as Windows Forms does, through its protected On method.</summary>
    Friend Sub Raise(Target As Control, EventName As String, Args As EventArgs)
        Target.GetType().GetMethod("On" & EventName, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Target, {Args})
    End Sub

    ''' <summary>The first value that Query gives on the program's database, with @p0, @p1 ... bound to Values.</summary>
    Friend Function Scalar(Query As String, ParamArray Values() As Object) As Object
        Using Db As New SQLiteConnection("Data Source=Surakarta.db")
            Db.Open()
            Using Cmd = Db.CreateCommand()
                Cmd.CommandText = Query
                For Inx = 0 To Values.Length - 1
                    Cmd.Parameters.AddWithValue("@p" & Inx, Values(Inx))
                Next
                Return Cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Writes a program Name into a folder of its own that only notes its arguments in the returned
    ''' file, for a test that ends where the program hands a file to another program.
    ''' </summary>
    Friend Function Recorder(Name As String, ByRef Folder As String) As String
        Folder = IO.Path.Combine(IO.Path.GetTempPath(), "surakarta-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Folder)
        Dim Notes = IO.Path.Combine(Folder, "arguments")
        Dim Program = IO.Path.Combine(Folder, Name)
        IO.File.WriteAllText(Program, "#!/bin/sh" & vbLf & "echo ""$@"" > '" & Notes & "'" & vbLf)
        Process.Start("chmod", "+x " & Program).WaitForExit()
        Return Notes
    End Function

    ''' <summary>Selects the one row Index of a dialog's list.</summary>
    Friend Sub Choose(List As ListView, Index As Integer)
        For Each Item As ListViewItem In List.Items
            Item.Selected = (Item.Index = Index)
        Next
    End Sub

    Friend Function Cell(Name As String) As PictureBox
        Return Frm.Controls(Name)
    End Function

    ''' <summary>
    ''' Sets up a running game as SetUpNewGame would after the dice, with the two players' kinds and
    ''' Green (player 0) to move. Given Placed entries such as "12:pb_B2", only those pawns stand on
    ''' the board and the others are off it. Call on the board's thread.
    ''' </summary>
    Friend Sub Position(Kind0 As String, Kind1 As String, ParamArray Placed() As String)
        Initplayers()
        PlayerSequence(0).myTypeOfPlayer = Kind0
        PlayerSequence(1).myTypeOfPlayer = Kind1
        ResetBoard()
        GameStage = "Running"
        If Placed.Length > 0 Then
            For Each Pawn In Pawns
                Pawn.MyCurrentLocation.Image = Nothing
                Pawn.MyCurrentLocation.Tag = ""
            Next
            For Inx = 0 To Pawns.Length - 1
                Pawns(Inx).MyCurrentLocation = Frm.WasteBin
            Next
            For Each Entry In Placed
                Dim Inx = CInt(Entry.Split(":"c)(0))
                Pawns(Inx).MyCurrentLocation = Cell(Entry.Split(":"c)(1))
                Pawns(Inx).MyCurrentLocation.Tag = Pawns(Inx).MyBaseLocation.Name
                Pawns(Inx).MyCurrentLocation.Image = If(Pawns(Inx).MyColor = "Green", Art.pb_green.Image, Art.pb_yellow.Image)
            Next
        End If
        GetPossibleMoves(PlayerSequence(CurrentPlayer).myColor)
    End Sub

    ''' <summary>Plays a drop of the pawn on From onto To, as the board's DragDrop handlers do.</summary>
    Friend Sub Drop(From As String, [To] As String)
        Raise(Cell([To]), "DragDrop", New DragEventArgs(New DataObject(Cell(From)), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub
End Module
