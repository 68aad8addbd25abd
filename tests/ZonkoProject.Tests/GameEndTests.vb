''' <summary>
''' Tests the end of a game: Next after the last turn shows the results dialog, then the top-score
''' dialog, then asks whether to start over. The tests share state through SharedClass fields and
''' through topscores.dat in the startup folder. Each test therefore writes or deletes that file
''' before it runs and deletes it again at the end. Rows reads labels by name and marks each bold
''' one with a star, so a single string checks both the text and the highlighting.
''' </summary>
Public Class GameEndTests

    Private Shared Function IsBold(frm As Form, name As String) As Boolean
        Return Ctl(Of Label)(frm, name).Font.Bold
    End Function

    ''' <summary>
    ''' Joins each label's text with a trailing "*" when it is bold; for example, a bold "Bob" and a
    ''' plain "120" give "Bob*,120".
    ''' </summary>
    Private Shared Function Rows(frm As Form, ParamArray names() As String) As String
        Return String.Join(",", names.Select(Function(n) Ctl(Of Label)(frm, n).Text & If(IsBold(frm, n), "*", "")))
    End Function

    <Fact>
    Public Sub NextAfterTheLastTurnShowsResultsMergesTopScoresAndStartsOverOnYes()
        ' Deleting the file first means the merge starts from an empty top-score list, so only
        ' this game's three totals appear.
        IO.File.Delete(DataFile("topscores.dat"))
        Using frm = NewGame("Ann", "Bob", "Cy")
            ' The array comes back by reference, so writes to it change the form's own score card;
            ' column 15 holds each player's total.
            Dim strScores = Field(Of String(,))(frm, "mstrPlayerScore")
            strScores(0, 15) = "120"
            strScores(1, 15) = "250"
            ' Turn 12 is the thirteenth and last turn for 13 categories, and player 2 is the last
            ' of three, so Next ends the game.
            SetField(frm, "mshrTurnNumber", 12S)
            SetField(frm, "mshrCurrentPlayer", 2S)
            ' Cy's card total is never set, so the 250 expected for her in the results can only
            ' come from this label.
            Ctl(Of Label)(frm, "TotalScoreLabel").Text = "250"
            Dim strResults = "", strTop = "", intHeight As Integer
            Dim lstAsked As New List(Of String)
            ' The answers run in order: the results dialog, then the top-score dialog, then the
            ' start-over question.
            Answer(Sub(f)
                       strResults = Rows(f, "Name1Label", "Score1Label", "Name2Label", "Score2Label", "Name3Label", "Score3Label")
                       intHeight = f.Height
                       f.Close()
                   End Sub,
                   Sub(f)
                       strTop = Rows(f, "Name1Label", "Score1Label", "Name2Label", "Score2Label", "Name3Label", "Score3Label", "Name4Label")
                       f.Close()
                   End Sub,
                   Reply(DialogResult.Yes, lstAsked))

            Click(frm, "NextButton_Click", Nothing)

            ' Every player tied for the highest total is bold, so both 250s are marked.
            Assert.Equal("Ann,120,Bob*,250*,Cy*,250*", strResults)
            ' Each player row adds 31 pixels to a 106-pixel base: 3 × 31 + 106 = 199.
            Assert.Equal(3 * 31 + 106, intHeight)
            ' The list is sorted high to low, and Bob stays ahead of Cy on the tie. The seventh
            ' label is empty because only three entries exist.
            Assert.Equal("Bob*,250*,Cy*,250*,Ann*,120*,", strTop)
            ' The file holds ten names and then ten scores, with empty slots written as blank
            ' lines.
            Assert.Equal({"Bob", "Cy", "Ann", "", "", "", "", "", "", "", "250", "250", "120", "", "", "", "", "", "", ""},
                         IO.File.ReadAllLines(DataFile("topscores.dat")))
            Assert.Equal({"Would you like to start over with the same players?"}, lstAsked)
            Assert.Equal("Ann", Ctl(Of Label)(frm, "PlayerNameLabel").Text)
            Assert.Equal("0", Ctl(Of Label)(frm, "TotalScoreLabel").Text)
            Assert.True(Ctl(Of Button)(frm, "RollButton").Visible)
            Assert.Equal("0", strScores(1, 15))
            Assert.Equal(0S, Field(Of Short)(frm, "mshrTurnNumber"))

            ' A turn played after the restart passes to Bob, so the same players and turn order
            ' carry on.
            Roll(frm)
            Click(frm, "Label_Click", Ctl(Of Label)(frm, "ChanceLabel"))
            Click(frm, "NextButton_Click", Nothing)
            Assert.Equal("Bob", Ctl(Of Label)(frm, "PlayerNameLabel").Text)
        End Using
        IO.File.Delete(DataFile("topscores.dat"))
    End Sub

    ''' <summary>
    ''' Sets the shared state that the end-game forms read, without playing a game.
    ''' </summary>
    Private Shared Sub Finish(names() As String, totals() As Short)
        SharedClass.shrNumberOfPlayers = CShort(names.Length)
        For i = 0 To names.Length - 1
            SharedClass.strPlayerName(i) = names(i)
            SharedClass.shrTotalScore(i) = totals(i)
        Next
    End Sub

    <Fact>
    Public Sub ResultsCoverEveryPlayerOfTenAndNoSlotPastTheLast()
        ' Ten players fill every slot; B and J tie for the highest score, 9, and are both bold.
        Finish({"A", "B", "C", "D", "E", "F", "G", "H", "I", "J"}, {5, 9, 1, 2, 3, 4, 6, 7, 8, 9})
        Using frm As New EndGameForm()
            frm.Show()
            Assert.Equal("A,5,B*,9*,I,8,J*,9*", Rows(frm, "Name1Label", "Score1Label", "Name2Label", "Score2Label",
                                                     "Name9Label", "Score9Label", "Name10Label", "Score10Label"))
        End Using

        ' Slot 2 still holds 9 from the game above; only the two who played are compared.
        Finish({"Ann", "Bob"}, {4, 7})
        Using frm As New EndGameForm()
            frm.Show()
            Assert.Equal("Ann,4,Bob*,7*,,", Rows(frm, "Name1Label", "Score1Label", "Name2Label", "Score2Label", "Name3Label", "Score3Label"))
            ' Two rows: 2 × 31 + 106 = 168.
            Assert.Equal(2 * 31 + 106, frm.Height)
        End Using
    End Sub

    <Fact>
    Public Sub TopScoresTakeNewTotalsInOrderAndBoldTheirPlaces()
        Dim strNames = Enumerable.Range(1, 10).Select(Function(i) "P" & i)
        ' Scores run 300, 270, … 30 (330 − 30i), so new totals fall between existing entries.
        Dim strScores = Enumerable.Range(1, 10).Select(Function(i) CStr(330 - 30 * i))
        IO.File.WriteAllLines(DataFile("topscores.dat"), strNames.Concat(strScores))
        Finish({"Ann", "Bob", "Cy"}, {250, 280, 20})
        SharedClass.blnJustFinished = True

        Using frm As New TopScoreForm()
            frm.Show()
            ' Only this game's entries are bold. Cy's 20 falls below all ten existing scores, so
            ' it is left out.
            Assert.Equal("P1,300,Bob*,280*,P2,270,Ann*,250*,P3,240,P8,90",
                         Rows(frm, "Name1Label", "Score1Label", "Name2Label", "Score2Label", "Name3Label", "Score3Label",
                              "Name4Label", "Score4Label", "Name5Label", "Score5Label", "Name10Label", "Score10Label"))
        End Using
        ' Keeping ten entries pushes out P9 (60) and P10 (30).
        Assert.Equal({"P1", "Bob", "P2", "Ann", "P3", "P4", "P5", "P6", "P7", "P8",
                      "300", "280", "270", "250", "240", "210", "180", "150", "120", "90"},
                     IO.File.ReadAllLines(DataFile("topscores.dat")))
        Assert.False(SharedClass.blnJustFinished)
        IO.File.Delete(DataFile("topscores.dat"))
    End Sub

End Class
