''' <summary>
''' Tests the New Game dialogs. A player count outside 1 to 10, an empty name and a repeated name
''' are each refused with a message box, and the dialog stays open for another entry. With a game
''' on, New Game first asks for confirmation.
''' </summary>
Public Class NewGameTests

    <Fact>
    Public Sub TheDialogsRefuseABadCountAnEmptyNameAndATakenName()
        Dim lstAsked As New List(Of String)
        Using frm As New ZonkoForm()
            frm.Show()
            ' After each refused entry, the message box is answered OK and the same dialog takes
            ' the next entry. The sequence is 0 and 11 refused, 2 accepted, then empty refused,
            ' Ann accepted, Ann refused and Bob accepted.
            Answer(Enter("PlayerNumberNumericUpDown", "0"), Reply(DialogResult.OK, lstAsked),
                   Enter("PlayerNumberNumericUpDown", "11"), Reply(DialogResult.OK, lstAsked),
                   Enter("PlayerNumberNumericUpDown", "2"),
                   Enter("NameTextBox", ""), Reply(DialogResult.OK, lstAsked),
                   Enter("NameTextBox", "Ann"),
                   Enter("NameTextBox", "Ann"), Reply(DialogResult.OK, lstAsked),
                   Enter("NameTextBox", "Bob"))
            Menu(frm, "&File", "&New Game")

            Assert.Equal({"The number of players must be between 1 and 10.", "The number of players must be between 1 and 10.",
                          "Please enter a name.", "Two players cannot have the same name."}, lstAsked)
            Assert.Equal(0, Unanswered)
            Assert.Equal(2S, SharedClass.shrNumberOfPlayers)
            ' The slot after the last player stays empty.
            Assert.Equal({"Ann", "Bob", ""}, SharedClass.strPlayerName.Take(3))
            Assert.Equal("Ann", Ctl(Of Label)(frm, "PlayerNameLabel").Text)
        End Using

        Using frmCount As New PlayerNumberForm()
            ' Reports whether the count box's key handler swallowed the key.
            Dim blnHandled = Function(c As Char)
                                 Dim e As New KeyPressEventArgs(c)
                                 Invoke(frmCount, "PlayerNumberNumericUpDown_KeyPress", frmCount, e)
                                 Return e.Handled
                             End Function
            ' Both '.' and '-' are blocked, while a digit passes.
            Assert.Equal({True, True, False}, {blnHandled("."c), blnHandled("-"c), blnHandled("5"c)})
        End Using
    End Sub

    <Fact>
    Public Sub WithAGameOnNewGameAsksFirstAndNoKeepsTheGame()
        Dim lstAsked As New List(Of String)
        Using frm = NewGame("Ann", "Bob")
            ' The roll 2,2,3,4,5 previews Twos 4, Small Straight 30 and Chance 16.
            RollAs(frm, 2, 2, 3, 4, 5)
            Answer(Reply(DialogResult.No, lstAsked))
            Menu(frm, "&File", "&New Game")
            Assert.Equal({"Are you sure you want to start a new game?"}, lstAsked)
            Assert.Equal("Ann", Ctl(Of Label)(frm, "PlayerNameLabel").Text)
            ' Answering No leaves the current roll's previews exactly as they were.
            Assert.Equal("0,4,3,4,5,0,0,0,0,30,0,0,16", Scores(frm))
            Assert.True(Ctl(Of Button)(frm, "RollButton").Visible)

            ' The Yes answer comes first, then the player count and the name for the new game.
            Answer({Reply(DialogResult.Yes, lstAsked)}.Concat(NewGameAnswers("Cy")).ToArray())
            Menu(frm, "&File", "&New Game")
            Assert.Equal("Cy", Ctl(Of Label)(frm, "PlayerNameLabel").Text)
            ' The new game starts with every category box blank.
            Assert.Equal(",,,,,,,,,,,,", Scores(frm))
            Assert.Equal("First Roll", Ctl(Of Button)(frm, "RollButton").Text)
            Assert.Equal("0", Ctl(Of Label)(frm, "TotalScoreLabel").Text)
        End Using
    End Sub

End Class
