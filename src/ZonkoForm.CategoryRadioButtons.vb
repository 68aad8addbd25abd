' Previews the score a player would get by choosing a scoring category. Each category radio
' button's click rebuilds the total label from the current player's stored value in
' mstrPlayerScore plus that category's score label, so switching between buttons replaces the
' preview rather than adding to it. The handler reads the form's shared state (mstrPlayerScore,
' mshrCurrentPlayer, mblnGotZonkoBonus and the Enabled flags of the upper-section buttons) and
' writes only to labels and NextButton. Upper-section buttons (Ones to Sixes) also settle the
' 35-point bonus when they are the last upper button still enabled, while lower-section buttons
' clear the bonus label as long as any upper button remains enabled.
Option Strict On
Option Explicit On 

Partial Public Class ZonkoForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves all thirteen category radio buttons listed in Handles, and each of them
    ''' has exactly one Case below. Adding a category means adding it to Handles and giving it a
    ''' matching Case, or its clicks will do nothing.
    ''' </summary>
    Private Sub RadioButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnesRadioButton.Click, TwosRadioButton.Click, ThreeKindRadioButton.Click, FourKindRadioButton.Click, FullHouseRadioButton.Click, SmallStraightRadioButton.Click, LargeStraightRadioButton.Click, ZonkoRadioButton.Click, ChanceRadioButton.Click, ThreesRadioButton.Click, FoursRadioButton.Click, FivesRadioButton.Click, SixesRadioButton.Click

        ' Select Case True checks each Case expression in order and runs only the first one whose
        ' identity test against sender is true. A sender that matches none of the buttons falls
        ' through without changing anything.
        Select Case True
            Case sender Is OnesRadioButton
                ' Val turns the stored string and the label text into Doubles, counting empty or
                ' non-numeric text as 0, and CStr writes the sum back. Because the base is read
                ' again from column 15 of mstrPlayerScore on every click, clicking Ones and then
                ' Twos shows base plus Twos, not base plus both. Example: a stored 150 and a label
                ' of 3 give 153.
                TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) + Val(OnesScoreLabel.Text))
                ' Adds 100 on top of the category preview while mblnGotZonkoBonus is set.
                ' Continuing the example, 153 becomes 253.
                If mblnGotZonkoBonus = True Then
                    TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
                End If
                ' Every branch enables NextButton, so any category click makes it available.
                NextButton.Enabled = True
                ' Ones is the last open upper category only when the five other upper buttons are
                ' all disabled, and only then is the bonus settled. Each upper branch tests the
                ' other five buttons in the same way.
                If TwosRadioButton.Enabled = False AndAlso _
                   ThreesRadioButton.Enabled = False AndAlso _
                   FoursRadioButton.Enabled = False AndAlso _
                   FivesRadioButton.Enabled = False AndAlso _
                   SixesRadioButton.Enabled = False Then
                    ' The colour is set before either outcome, so the label turns navy whether it
                    ' ends up showing 35 or 0.
                    BonusScoreLabel.ForeColor = Color.Navy
                    ' The sum covers all six upper labels, including the one being previewed.
                    ' Example: 3+8+12+16+10+18 = 67 reaches 63, so the bonus is 35. A sum of 60
                    ' shows 0 and leaves the total unchanged.
                    If Val(OnesScoreLabel.Text) + Val(TwosScoreLabel.Text) + Val(ThreesScoreLabel.Text) + Val(FoursScoreLabel.Text) + Val(FivesScoreLabel.Text) + Val(SixesScoreLabel.Text) >= 63 Then
                        BonusScoreLabel.Text = "35"
                        ' The 35 is added after any 100, so a preview of 253 becomes 288.
                        TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 35)
                        ' A new Tahoma 8 font is built on each click: bold for an earned bonus,
                        ' regular for a missed one.
                        BonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8, System.Drawing.FontStyle.Bold)
                    Else
                        BonusScoreLabel.Text = "0"
                        BonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8, System.Drawing.FontStyle.Regular)
                    End If
                End If
            ' Ones
            Case sender Is TwosRadioButton
                ' Same steps as the Ones branch, with the Twos label supplying the category score.
                TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) + Val(TwosScoreLabel.Text))
                If mblnGotZonkoBonus = True Then
                    TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
                End If
                NextButton.Enabled = True
                ' Twos is the last open upper category only when Ones and Threes through Sixes are
                ' all disabled.
                If OnesRadioButton.Enabled = False AndAlso _
                   ThreesRadioButton.Enabled = False AndAlso _
                   FoursRadioButton.Enabled = False AndAlso _
                   FivesRadioButton.Enabled = False AndAlso _
                   SixesRadioButton.Enabled = False Then
                    BonusScoreLabel.ForeColor = Color.Navy
                    If Val(OnesScoreLabel.Text) + Val(TwosScoreLabel.Text) + Val(ThreesScoreLabel.Text) + Val(FoursScoreLabel.Text) + Val(FivesScoreLabel.Text) + Val(SixesScoreLabel.Text) >= 63 Then
                        BonusScoreLabel.Text = "35"
                        TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 35)
                        BonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8, System.Drawing.FontStyle.Bold)
                    Else
                        BonusScoreLabel.Text = "0"
                        BonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8, System.Drawing.FontStyle.Regular)
                    End If
                End If
            ' Twos
            Case sender Is ThreesRadioButton
                ' Same steps as the Ones branch, using the Threes label.
                TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) + Val(ThreesScoreLabel.Text))
                If mblnGotZonkoBonus = True Then
                    TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
                End If
                NextButton.Enabled = True
                If OnesRadioButton.Enabled = False AndAlso _
                   TwosRadioButton.Enabled = False AndAlso _
                   FoursRadioButton.Enabled = False AndAlso _
                   FivesRadioButton.Enabled = False AndAlso _
                   SixesRadioButton.Enabled = False Then
                    BonusScoreLabel.ForeColor = Color.Navy
                    If Val(OnesScoreLabel.Text) + Val(TwosScoreLabel.Text) + Val(ThreesScoreLabel.Text) + Val(FoursScoreLabel.Text) + Val(FivesScoreLabel.Text) + Val(SixesScoreLabel.Text) >= 63 Then
                        BonusScoreLabel.Text = "35"
                        TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 35)
                        BonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8, System.Drawing.FontStyle.Bold)
                    Else
                        BonusScoreLabel.Text = "0"
                        BonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8, System.Drawing.FontStyle.Regular)
                    End If
                End If
            ' Threes
            Case sender Is FoursRadioButton
                ' Same steps as the Ones branch, using the Fours label.
                TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) + Val(FoursScoreLabel.Text))
                If mblnGotZonkoBonus = True Then
                    TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
                End If
                NextButton.Enabled = True
                If OnesRadioButton.Enabled = False AndAlso _
                   TwosRadioButton.Enabled = False AndAlso _
                   ThreesRadioButton.Enabled = False AndAlso _
                   FivesRadioButton.Enabled = False AndAlso _
                   SixesRadioButton.Enabled = False Then
                    BonusScoreLabel.ForeColor = Color.Navy
                    If Val(OnesScoreLabel.Text) + Val(TwosScoreLabel.Text) + Val(ThreesScoreLabel.Text) + Val(FoursScoreLabel.Text) + Val(FivesScoreLabel.Text) + Val(SixesScoreLabel.Text) >= 63 Then
                        BonusScoreLabel.Text = "35"
                        TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 35)
                        BonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8, System.Drawing.FontStyle.Bold)
                    Else
                        BonusScoreLabel.Text = "0"
                        BonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8, System.Drawing.FontStyle.Regular)
                    End If
                End If
            ' Fours
            Case sender Is FivesRadioButton
                ' Same steps as the Ones branch, using the Fives label.
                TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) + Val(FivesScoreLabel.Text))
                If mblnGotZonkoBonus = True Then
                    TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
                End If
                NextButton.Enabled = True
                ' Fives settles the bonus only when Ones through Fours and Sixes are disabled.
                If OnesRadioButton.Enabled = False AndAlso _
                    TwosRadioButton.Enabled = False AndAlso _
                    ThreesRadioButton.Enabled = False AndAlso _
                    FoursRadioButton.Enabled = False AndAlso _
                    SixesRadioButton.Enabled = False Then
                    BonusScoreLabel.ForeColor = Color.Navy
                    If Val(OnesScoreLabel.Text) + Val(TwosScoreLabel.Text) + Val(ThreesScoreLabel.Text) + Val(FoursScoreLabel.Text) + Val(FivesScoreLabel.Text) + Val(SixesScoreLabel.Text) >= 63 Then
                        BonusScoreLabel.Text = "35"
                        TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 35)
                        BonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8, System.Drawing.FontStyle.Bold)
                    Else
                        BonusScoreLabel.Text = "0"
                        BonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8, System.Drawing.FontStyle.Regular)
                    End If
                End If
            ' Fives
            Case sender Is SixesRadioButton
                ' Example: a stored 150 and a Sixes label of 18 give 168, or 268 when
                ' mblnGotZonkoBonus is set.
                TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) + Val(SixesScoreLabel.Text))
                If mblnGotZonkoBonus = True Then
                    TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
                End If
                NextButton.Enabled = True
                If OnesRadioButton.Enabled = False AndAlso _
                   TwosRadioButton.Enabled = False AndAlso _
                   ThreesRadioButton.Enabled = False AndAlso _
                   FoursRadioButton.Enabled = False AndAlso _
                   FivesRadioButton.Enabled = False Then
                    BonusScoreLabel.ForeColor = Color.Navy
                    ' The bonus threshold and award are the same here as in the other upper
                    ' branches: 63 or more adds 35, and anything less shows 0.
                    If Val(OnesScoreLabel.Text) + Val(TwosScoreLabel.Text) + Val(ThreesScoreLabel.Text) + Val(FoursScoreLabel.Text) + Val(FivesScoreLabel.Text) + Val(SixesScoreLabel.Text) >= 63 Then
                        BonusScoreLabel.Text = "35"
                        TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 35)
                        BonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8, System.Drawing.FontStyle.Bold)
                    Else
                        BonusScoreLabel.Text = "0"
                        BonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8, System.Drawing.FontStyle.Regular)
                    End If
                End If
            ' Sixes
            Case sender Is ThreeKindRadioButton
                ' Lower categories use the same base-plus-label preview and the same 100 add-on,
                ' but they never add the 35 upper bonus.
                TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) + Val(ThreeKindScoreLabel.Text))
                If mblnGotZonkoBonus = True Then
                    TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
                End If
                NextButton.Enabled = True
                ' While any upper button is still enabled, the bonus is not settled, so the label
                ' is emptied. This removes a 35 or 0 left by an earlier click on the last upper
                ' button, matching the total above, which was rebuilt without it. If every upper
                ' button is disabled, the label is left as it is.
                If OnesRadioButton.Enabled = True OrElse _
                    TwosRadioButton.Enabled = True OrElse _
                   ThreesRadioButton.Enabled = True OrElse _
                   FoursRadioButton.Enabled = True OrElse _
                   FivesRadioButton.Enabled = True OrElse _
                   SixesRadioButton.Enabled = True Then
                    BonusScoreLabel.Text = ""
                End If
            ' Three Of A Kind
            Case sender Is FourKindRadioButton
                ' Same lower-section steps, using the Four Of A Kind label.
                TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) + Val(FourKindScoreLabel.Text))
                If mblnGotZonkoBonus = True Then
                    TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
                End If
                NextButton.Enabled = True
                If OnesRadioButton.Enabled = True OrElse _
                   TwosRadioButton.Enabled = True OrElse _
                   ThreesRadioButton.Enabled = True OrElse _
                   FoursRadioButton.Enabled = True OrElse _
                   FivesRadioButton.Enabled = True OrElse _
                   SixesRadioButton.Enabled = True Then
                    BonusScoreLabel.Text = ""
                End If
            ' Four Of A Kind
            Case sender Is FullHouseRadioButton
                ' Same lower-section steps, using the Full House label.
                TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) + Val(FullHouseScoreLabel.Text))
                If mblnGotZonkoBonus = True Then
                    TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
                End If
                NextButton.Enabled = True
                If OnesRadioButton.Enabled = True OrElse _
                   TwosRadioButton.Enabled = True OrElse _
                   ThreesRadioButton.Enabled = True OrElse _
                   FoursRadioButton.Enabled = True OrElse _
                   FivesRadioButton.Enabled = True OrElse _
                   SixesRadioButton.Enabled = True Then
                    BonusScoreLabel.Text = ""
                End If
            ' Full House
            Case sender Is SmallStraightRadioButton
                ' Same lower-section steps, using the Small Straight label.
                TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) + Val(SmallStraightScoreLabel.Text))
                If mblnGotZonkoBonus = True Then
                    TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
                End If
                NextButton.Enabled = True
                If OnesRadioButton.Enabled = True OrElse _
                   TwosRadioButton.Enabled = True OrElse _
                   ThreesRadioButton.Enabled = True OrElse _
                   FoursRadioButton.Enabled = True OrElse _
                   FivesRadioButton.Enabled = True OrElse _
                   SixesRadioButton.Enabled = True Then
                    BonusScoreLabel.Text = ""
                End If
            ' Small Straight
            Case sender Is LargeStraightRadioButton
                ' Same lower-section steps, using the Large Straight label.
                TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) + Val(LargeStraightScoreLabel.Text))
                If mblnGotZonkoBonus = True Then
                    TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
                End If
                NextButton.Enabled = True
                If OnesRadioButton.Enabled = True OrElse _
                   TwosRadioButton.Enabled = True OrElse _
                   ThreesRadioButton.Enabled = True OrElse _
                   FoursRadioButton.Enabled = True OrElse _
                   FivesRadioButton.Enabled = True OrElse _
                   SixesRadioButton.Enabled = True Then
                    BonusScoreLabel.Text = ""
                End If
            ' Large Straight
            Case sender Is ZonkoRadioButton
                ' Unlike every other branch, this one adds no 100 when mblnGotZonkoBonus is set.
                ' The preview is only the stored base plus the Zonko label, so a stored 150 and a
                ' label of 50 show 200.
                TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) + Val(ZonkoScoreLabel.Text))
                NextButton.Enabled = True
                ' Same bonus-clearing rule as the other lower branches.
                If OnesRadioButton.Enabled = True OrElse _
                   TwosRadioButton.Enabled = True OrElse _
                   ThreesRadioButton.Enabled = True OrElse _
                   FoursRadioButton.Enabled = True OrElse _
                   FivesRadioButton.Enabled = True OrElse _
                   SixesRadioButton.Enabled = True Then
                    BonusScoreLabel.Text = ""
                End If
            ' Zonko!
            Case sender Is ChanceRadioButton
                ' Chance follows the lower-section pattern: the base plus its label, plus 100 when
                ' the flag is set.
                TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) + Val(ChanceScoreLabel.Text))
                If mblnGotZonkoBonus = True Then
                    TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
                End If
                NextButton.Enabled = True
                ' Same clearing rule as the other lower branches, so clicking Chance after
                ' previewing the last upper button drops that bonus preview from the label.
                If OnesRadioButton.Enabled = True OrElse _
                    TwosRadioButton.Enabled = True OrElse _
                ThreesRadioButton.Enabled = True OrElse _
                   FoursRadioButton.Enabled = True OrElse _
                   FivesRadioButton.Enabled = True OrElse _
                   SixesRadioButton.Enabled = True Then
                    BonusScoreLabel.Text = ""
                End If
            ' Chance

        End Select
    End Sub

End Class
