Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the game's forms as a player would: answers the modal dialogs that the code opens,
''' reaches the form's private handlers and fields, and lets the roll timer run.
''' </summary>
Friend Module Ui

    Private ReadOnly mqueAnswers As New Queue(Of Action(Of Form))
    Private mfrmLastAnswered As Form
    Private WithEvents mtmrAnswer As Timer

    ''' <summary>Answers the next modal dialogs that open, one action each, in order.</summary>
    Public Sub Answer(ParamArray answers() As Action(Of Form))
        mqueAnswers.Clear()
        For Each act In answers
            mqueAnswers.Enqueue(act)
        Next
        mfrmLastAnswered = Nothing
        ' A timer ticks on the thread that starts it: restart it on this test's thread.
        If mtmrAnswer Is Nothing Then mtmrAnswer = New Timer With {.Interval = 50}
        mtmrAnswer.Stop()
        mtmrAnswer.Start()
    End Sub

    Public ReadOnly Property Unanswered As Integer
        Get
            Return mqueAnswers.Count
        End Get
    End Property

    Private Sub mtmrAnswer_Tick(sender As Object, e As EventArgs) Handles mtmrAnswer.Tick
        Dim frmTop As Form = Nothing
        For Each frm As Form In Application.OpenForms
            If frm.Modal AndAlso frm.Visible Then frmTop = frm
        Next
        If frmTop Is Nothing OrElse frmTop Is mfrmLastAnswered Then Return
        mfrmLastAnswered = frmTop
        If mqueAnswers.Count = 0 Then
            ' A dialog with no answer left is cancelled, so that no test hangs.
            frmTop.DialogResult = DialogResult.Cancel
            Return
        End If
        ' Run the answer outside this tick, so that a dialog it opens can be answered in turn.
        Dim act = mqueAnswers.Dequeue()
        frmTop.BeginInvoke(Sub() act(frmTop))
    End Sub

    ''' <summary>An answer that closes a message box with the given button.</summary>
    Public Function Reply(result As DialogResult, Optional seen As List(Of String) = Nothing) As Action(Of Form)
        Return Sub(frm)
                   If seen IsNot Nothing Then seen.Add(MessageText(frm))
                   frm.DialogResult = result
               End Sub
    End Function

    ''' <summary>An answer that types into a dialog's box and presses its OK button.</summary>
    Public Function Enter(box As String, text As String) As Action(Of Form)
        Return Sub(frm)
                   ' Typing into a NumericUpDown goes to its inner text box.
                   Dim ctlBox = frm.Controls(box)
                   Dim ctlTyped = If(ctlBox.Controls.OfType(Of TextBox)().FirstOrDefault(), ctlBox)
                   ctlTyped.Text = text
                   CType(frm.Controls("OKButton"), Button).PerformClick()
               End Sub
    End Function

    ''' <summary>The answers that File > New Game asks for: the count, then each name.</summary>
    Public Function NewGameAnswers(ParamArray names() As String) As Action(Of Form)()
        Dim lst As New List(Of Action(Of Form)) From {Enter("PlayerNumberNumericUpDown", CStr(names.Length))}
        For Each strName In names
            lst.Add(Enter("NameTextBox", strName))
        Next
        Return lst.ToArray()
    End Function

    ''' <summary>The text of a message box (Mono keeps it in the form's msgbox_text).</summary>
    Public Function MessageText(frm As Form) As String
        Return CStr(frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm))
    End Function

    Public Function Ctl(Of T As Control)(frm As Form, name As String) As T
        Return CType(frm.Controls.Find(name, True)(0), T)
    End Function

    Public Function Field(Of T)(obj As Object, name As String) As T
        Return CType(obj.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(obj), T)
    End Function

    Public Sub SetField(obj As Object, name As String, value As Object)
        obj.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(obj, value)
    End Sub

    Public Sub Invoke(obj As Object, name As String, ParamArray args() As Object)
        obj.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(obj, args)
    End Sub

    ''' <summary>Clicks a handler-wired control of the form the way the player does.</summary>
    Public Sub Click(frm As Form, handler As String, sender As Object)
        Invoke(frm, handler, sender, EventArgs.Empty)
    End Sub

    ''' <summary>Pumps the message loop until the condition holds.</summary>
    Public Sub WaitFor(condition As Func(Of Boolean))
        Dim dteLimit = Date.Now.AddSeconds(20)
        Do Until condition()
            Application.DoEvents()
            Threading.Thread.Sleep(10)
            If Date.Now > dteLimit Then Throw New TimeoutException()
        Loop
    End Sub

    ''' <summary>Presses the Roll button and waits until the dice stop.</summary>
    Public Sub Roll(frm As Form)
        Dim btn = Ctl(Of Button)(frm, "RollButton")
        Invoke(frm, "RollButton_MouseDown", btn, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Click(frm, "RollButton_Click", btn)
        Invoke(frm, "RollButton_MouseUp", btn, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Dim tmr = Field(Of Timer)(frm, "_DiceRollTimer")
        WaitFor(Function() Not tmr.Enabled)
    End Sub

    ''' <summary>Rolls, then scores the roll as if the dice had come up as given.</summary>
    Public Sub RollAs(frm As Form, ParamArray dice() As Short)
        Roll(frm)
        ScoreAs(frm, dice)
    End Sub

    ''' <summary>Scores the dice as given, as the end of a roll does, without rolling.</summary>
    Public Sub ScoreAs(frm As Form, ParamArray dice() As Short)
        SetField(frm, "mshrDieValue", dice)
        SetField(frm, "mshrRollNumber", 2S)
        Invoke(frm, "AfterRolling")
    End Sub

    Public ReadOnly Categories As String() = {"Ones", "Twos", "Threes", "Fours", "Fives", "Sixes", "ThreeKind",
        "FourKind", "FullHouse", "SmallStraight", "LargeStraight", "Zonko", "Chance"}

    ''' <summary>The thirteen category score boxes, in card order.</summary>
    Public Function Scores(frm As Form) As String
        Return String.Join(",", Categories.Select(Function(c) Ctl(Of Label)(frm, c & "ScoreLabel").Text))
    End Function

    ''' <summary>Fills the current player's box as an earlier turn leaves it: on the card and on its label.</summary>
    Public Sub Filled(frm As Form, category As String, column As Integer, score As String)
        Field(Of String(,))(frm, "mstrPlayerScore")(0, column) = score
        Ctl(Of Label)(frm, category & "ScoreLabel").Text = score
    End Sub

    ''' <summary>Picks a menu item by its caption path, such as "&File", "&New Game".</summary>
    Public Sub Menu(frm As Form, ParamArray path() As String)
        Dim items = frm.Menu.MenuItems
        Dim mnu As MenuItem = Nothing
        For Each strText In path
            mnu = items.Cast(Of MenuItem)().Single(Function(m) m.Text = strText)
            items = mnu.MenuItems
        Next
        mnu.PerformClick()
    End Sub

    ''' <summary>A new game on a fresh form, played through File > New Game.</summary>
    Public Function NewGame(ParamArray names() As String) As ZonkoForm
        Dim frm As New ZonkoForm()
        frm.Show()
        Answer(NewGameAnswers(names))
        Menu(frm, "&File", "&New Game")
        Return frm
    End Function

    ''' <summary>Closes a form whether or not a game is on.</summary>
    Public Sub CloseGame(frm As Form)
        Ctl(Of Label)(frm, "TotalLabel").Visible = False
        frm.Close()
    End Sub

    Public Function DataFile(name As String) As String
        Return IO.Path.Combine(Application.StartupPath, name)
    End Function

End Module
