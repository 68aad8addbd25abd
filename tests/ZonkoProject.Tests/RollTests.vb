Public Class RollTests

    <Fact>
    Public Sub ARollPreviewsEveryOpenCategoryAndTheThirdRollHidesTheButton()
        Using frm = NewGame("Ann")
            Dim btn = Ctl(Of Button)(frm, "RollButton")
            Ctl(Of Label)(frm, "SixesScoreLabel").Text = "18"
            Roll(frm)
            Assert.Equal("Second Roll", btn.Text)
            Assert.True(btn.Enabled)
            Dim strPreviews = Scores(frm).Split(","c)
            Assert.All(strPreviews.Take(5).Concat(strPreviews.Skip(6)), Sub(s) Assert.Matches("^\d+$", s))
            Assert.Equal("18", strPreviews(5))
            Assert.False(Ctl(Of RadioButton)(frm, "SixesRadioButton").Enabled)
            Assert.Equal(CStr(Field(Of Short())(frm, "mshrDieValue").Sum(Function(d) d)), strPreviews(12))

            Roll(frm)
            Assert.Equal("Third Roll", btn.Text)
            Roll(frm)
            Assert.False(btn.Visible)
        End Using
    End Sub

    ''' <summary>The score boxes after the dice come up as given: the card from Ones to Chance.</summary>
    Private Shared Function ScoreOf(frm As Form, ParamArray dice() As Short) As String
        ScoreAs(frm, dice)
        Return Scores(frm)
    End Function

    <Fact>
    Public Sub TheRulesScoreEachCategory()
        Using frm = NewGame("Ann")
            Roll(frm)
            '                 1s 2s 3s 4s 5s 6s 3K 4K FH SS LS Zk Ch
            Assert.Equal("2,0,0,4,5,6,0,0,0,0,0,0,17", ScoreOf(frm, 1, 1, 4, 5, 6))
            Assert.Equal("0,6,0,0,5,6,17,0,0,0,0,0,17", ScoreOf(frm, 2, 2, 2, 5, 6))
            Assert.Equal("1,0,12,0,0,0,13,13,0,0,0,0,13", ScoreOf(frm, 3, 3, 1, 3, 3))
            Assert.Equal("0,4,0,0,15,0,19,0,25,0,0,0,19", ScoreOf(frm, 2, 5, 5, 2, 5))
            Assert.Equal("1,4,3,4,0,0,0,0,0,30,0,0,12", ScoreOf(frm, 1, 2, 2, 3, 4))
            Assert.Equal("1,0,3,4,5,6,0,0,0,30,0,0,19", ScoreOf(frm, 6, 1, 5, 4, 3))
            Assert.Equal("0,2,3,4,5,6,0,0,0,30,40,0,20", ScoreOf(frm, 2, 3, 4, 5, 6))
            Assert.Equal("1,2,3,0,5,6,0,0,0,0,0,0,17", ScoreOf(frm, 1, 2, 3, 5, 6))
            Assert.Equal("0,0,0,20,0,0,20,20,0,0,0,50,20", ScoreOf(frm, 4, 4, 4, 4, 4))
        End Using
    End Sub

    <Fact>
    Public Sub AZonkoAfterAScoredZonkoEarnsTheBonusAndTheFaceBoxDecidesTheJoker()
        Using frm = NewGame("Ann")
            Dim strCard = Field(Of String(,))(frm, "mstrPlayerScore")
            Filled(frm, "Zonko", 12, "50")
            Roll(frm)
            Dim lblBonus = Ctl(Of Label)(frm, "ZonkoBonusScoreLabel")
            Dim lblTotal = Ctl(Of Label)(frm, "TotalScoreLabel")

            ' The Fours box is open: it must take the Zonko; the lower boxes score 0.
            Assert.Equal("0,0,0,20,0,0,0,0,0,0,0,50,0", ScoreOf(frm, 4, 4, 4, 4, 4))
            Assert.Equal("100", lblBonus.Text)
            Assert.Equal("100", lblTotal.Text)

            ' With the Fours box filled the Zonko is a joker in every lower box. A second Zonko
            ' roll in the same turn starts again from the card: the turn earns one bonus.
            strCard(0, 3) = "12"
            RollAs(frm, 4, 4, 4, 4, 4)
            Assert.Equal("0,0,0,20,0,0,20,20,25,30,40,50,20", Scores(frm))
            Assert.Equal({"100", "100"}, {lblBonus.Text, lblTotal.Text})

            ' A Zonko box scored 0 earns no bonus.
            Ctl(Of Label)(frm, "ZonkoScoreLabel").Text = "0"
            ScoreOf(frm, 4, 4, 4, 4, 4)
            Assert.Equal("100", lblBonus.Text)
            Assert.False(Field(Of Boolean)(frm, "mblnGotZonkoBonus"))
        End Using
    End Sub

End Class
