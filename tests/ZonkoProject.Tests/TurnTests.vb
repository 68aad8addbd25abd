''' <summary>
''' Tests a single turn: holding dice, the Roll button's state, previewing a category's effect on
''' the bonus and total, the Zonko bonus, and Next. Next stores the pick on the current player's
''' card and shows the next player's card.
''' </summary>
Public Class TurnTests

    <Fact>
    Public Sub HeldDiceKeepTheirValuesAndFiveHeldStopTheRoll()
        Using frm = NewGame("Ann")
            Dim picDie = Enumerable.Range(1, 5).Select(Function(i) Ctl(Of PictureBox)(frm, "Die" & i & "PictureBox")).ToArray()
            Dim picMark = Enumerable.Range(1, 5).Select(Function(i) Ctl(Of PictureBox)(frm, "Die" & i & "SelectPictureBox")).ToArray()
            Dim btn = Ctl(Of Button)(frm, "RollButton")

            ' Before the first roll, clicking a die does not hold it.
            Click(frm, "SelectDice", picDie(0))
            Assert.False(picMark(0).Visible)

            Roll(frm)
            ' Records the held die's value, which every later roll must keep.
            Dim shrHeld = Field(Of Short())(frm, "mshrDieValue")(0)
            Click(frm, "SelectDice", picDie(0))
            Assert.True(picMark(0).Visible)
            Roll(frm)
            Assert.Equal(shrHeld, Field(Of Short())(frm, "mshrDieValue")(0))

            For i = 1 To 4
                Click(frm, "SelectDice", picDie(i))
            Next
            ' Holding all five dice leaves nothing to roll, so the button is disabled.
            Assert.False(btn.Enabled)
            ' Releasing one die makes a roll possible again.
            Click(frm, "SelectDice", picDie(4))
            Assert.False(picMark(4).Visible)
            Assert.True(btn.Enabled)
            Roll(frm)
            Assert.Equal(shrHeld, Field(Of Short())(frm, "mshrDieValue")(0))
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingACategoryPreviewsTheTotalAndSettlesTheUpperBonus()
        Using frm = NewGame("Ann")
            ' The upper boxes hold 3 + 6 + 9 + 12 + 15 = 45, and the card total is set to match.
            Dim strUpper = {"3", "6", "9", "12", "15"}
            For i = 0 To 4
                Filled(frm, Categories(i), i, strUpper(i))
            Next
            Field(Of String(,))(frm, "mstrPlayerScore")(0, 15) = "45"
            Dim lblBonus = Ctl(Of Label)(frm, "BonusScoreLabel")
            Dim lblTotal = Ctl(Of Label)(frm, "TotalScoreLabel")
            Dim rdbSixes = Ctl(Of RadioButton)(frm, "SixesRadioButton")

            RollAs(frm, 6, 6, 6, 1, 2)
            Click(frm, "RadioButton_Click", rdbSixes)
            ' Sixes 18 brings the upper section to 63, which earns the 35 bonus: 45 + 18 + 35 =
            ' 98.
            Assert.Equal({"35", "98"}, {lblBonus.Text, lblTotal.Text})
            Assert.True(Ctl(Of Button)(frm, "NextButton").Enabled)
            Click(frm, "Label_Click", Ctl(Of Label)(frm, "ChanceLabel"))
            Assert.True(Ctl(Of RadioButton)(frm, "ChanceRadioButton").Checked)
            ' Choosing Chance (21) instead clears the bonus preview: 45 + 21 = 66.
            Assert.Equal({"", "66"}, {lblBonus.Text, lblTotal.Text})

            RollAs(frm, 6, 6, 1, 1, 2)
            Click(frm, "Label_Click", Ctl(Of Label)(frm, "SixesLabel"))
            Assert.True(rdbSixes.Checked)
            ' Sixes 12 leaves the upper section at 57, below 63, so the bonus shows 0.
            Assert.Equal({"0", "57"}, {lblBonus.Text, lblTotal.Text})
            Click(frm, "RadioButton_Click", Ctl(Of RadioButton)(frm, "ChanceRadioButton"))
            ' Chance 16 gives 45 + 16 = 61.
            Assert.Equal({"", "61"}, {lblBonus.Text, lblTotal.Text})
        End Using
    End Sub

    <Fact>
    Public Sub AZonkoBonusAddsAHundredToThePickAndAClosedCategoryIgnoresItsLabel()
        Using frm = NewGame("Ann")
            Filled(frm, "Zonko", 12, "50")
            Filled(frm, "Fours", 3, "12")
            ' The card total 62 is Zonko 50 plus Fours 12.
            Field(Of String(,))(frm, "mstrPlayerScore")(0, 15) = "62"
            Dim lblTotal = Ctl(Of Label)(frm, "TotalScoreLabel")

            RollAs(frm, 4, 4, 4, 4, 4)
            Click(frm, "RadioButton_Click", Ctl(Of RadioButton)(frm, "ChanceRadioButton"))
            ' Chance 20 plus the 100 bonus: 62 + 20 + 100 = 182.
            Assert.Equal("182", lblTotal.Text)
            Click(frm, "Label_Click", Ctl(Of Label)(frm, "FullHouseLabel"))
            ' As a joker, Full House scores 25: 62 + 25 + 100 = 187.
            Assert.Equal("187", lblTotal.Text)

            ' Clicking the labels of filled categories selects nothing and leaves Full House
            ' chosen.
            Click(frm, "Label_Click", Ctl(Of Label)(frm, "ZonkoLabel"))
            Click(frm, "Label_Click", Ctl(Of Label)(frm, "FoursLabel"))
            Assert.False(Ctl(Of RadioButton)(frm, "ZonkoRadioButton").Checked)
            Assert.False(Ctl(Of RadioButton)(frm, "FoursRadioButton").Checked)
            Assert.True(Ctl(Of RadioButton)(frm, "FullHouseRadioButton").Checked)
            Assert.Equal("187", lblTotal.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NextStoresTheChoiceAndRestoresTheNextPlayersCardBackToTheFirst()
        Using frm = NewGame("Ann", "Bob")
            Dim strCard = Field(Of String(,))(frm, "mstrPlayerScore")
            Dim btnNext = Ctl(Of Button)(frm, "NextButton")
            Dim lblName = Ctl(Of Label)(frm, "PlayerNameLabel")
            Dim lblTotal = Ctl(Of Label)(frm, "TotalScoreLabel")
            RollAs(frm, 1, 2, 3, 4, 6)
            Click(frm, "Label_Click", Ctl(Of Label)(frm, "ChanceLabel"))
            btnNext.PerformClick()
            ' Chance 16 is stored in column 14, and the total in column 15.
            Assert.Equal({"16", "16"}, {strCard(0, 14), strCard(0, 15)})
            Assert.Equal({"Bob", "0"}, {lblName.Text, lblTotal.Text})
            Assert.Equal(",,,,,,,,,,,,", Scores(frm))
            Assert.Equal("First Roll", Ctl(Of Button)(frm, "RollButton").Text)
            Assert.False(btnNext.Enabled)

            RollAs(frm, 5, 5, 5, 2, 2)
            Click(frm, "Label_Click", Ctl(Of Label)(frm, "FivesLabel"))
            btnNext.PerformClick()
            ' Fives 15 goes in column 4 of Bob's card.
            Assert.Equal({"15", "15"}, {strCard(1, 4), strCard(1, 15)})
            Assert.Equal({"Ann", "16"}, {lblName.Text, lblTotal.Text})
            Assert.Equal(1S, Field(Of Short)(frm, "mshrTurnNumber"))
            ' Ann's card comes back with her Chance 16, and the turn number moves to 1 after every
            ' player has played once.
            Assert.Equal(",,,,,,,,,,,,16", Scores(frm))
        End Using
    End Sub

End Class
