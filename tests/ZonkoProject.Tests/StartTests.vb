''' <summary>
''' Tests the program's entry point. Main runs the message loop and does not return until the window
''' closes. A timer started beforehand fires inside that loop, finds the open form, plays File &gt;
''' New Game for two players, records what the board shows and closes the form so that Main returns.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainOpensTheWindowAndANewGameForTwoShowsTheFirstPlayersBoard()
        Dim strMenus = "", strName = "", strRoll = "", strTotal = ""
        Dim blnRollVisible As Boolean
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick,
            Sub()
                ' Stopping the timer makes it fire only once.
                tmr.Stop()
                Dim frm = Application.OpenForms.OfType(Of ZonkoForm)().Single()
                strMenus = String.Join(",", frm.Menu.MenuItems.Cast(Of MenuItem)().Select(Function(m) m.Text))
                Answer(NewGameAnswers("Ann", "Bob"))
                Menu(frm, "&File", "&New Game")
                strName = Ctl(Of Label)(frm, "PlayerNameLabel").Text
                strRoll = Ctl(Of Button)(frm, "RollButton").Text
                blnRollVisible = Ctl(Of Button)(frm, "RollButton").Visible
                strTotal = Ctl(Of Label)(frm, "TotalScoreLabel").Text
                ' A game is on, so closing asks to quit; Yes lets the form close and Main return.
                Answer(Reply(DialogResult.Yes))
                frm.Close()
            End Sub
        tmr.Start()

        ZonkoForm.Main()

        Assert.Equal("&File,&Sound,&About", strMenus)
        Assert.Equal("Ann", strName)
        Assert.Equal("First Roll", strRoll)
        Assert.True(blnRollVisible)
        Assert.Equal("0", strTotal)
        Assert.Equal(0, Unanswered)
    End Sub

End Class
