Option Strict On
Option Explicit On

Partial Public Class ZonkoForm
    Inherits System.Windows.Forms.Form

    ' The blank label means the upper bonus is still undecided.
    Private Const NO_BONUS As String = ""

    ''' <summary>
    ''' Shared Click handler for all thirteen category labels. Select Case True runs the first
    ''' branch whose "sender Is" test holds, matching by object identity, so each label reaches only
    ''' its own branch. A click on a label whose radio button is disabled does nothing: no check, no
    ''' preview, and NextButton keeps its state. Every enabled branch rebuilds TotalScoreLabel from
    ''' the stored total in mstrPlayerScore(mshrCurrentPlayer, 15), not from the label's current
    ''' text, so clicking several labels in a row previews only the latest choice and the choices do
    ''' not stack. Upper branches may add the 35-point upper bonus, while lower branches only reset
    ''' the bonus text. The Zonko branch is the one enabled branch that never adds the 100 points
    ''' for mblnGotZonkoBonus.
    ''' </summary>
    Private Sub Label_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles OnesLabel.Click, TwosLabel.Click, ThreesLabel.Click, FoursLabel.Click, _
    FivesLabel.Click, SixesLabel.Click, _
    ThreeKindLabel.Click, FourKindLabel.Click, FullHouseLabel.Click, SmallStraightLabel.Click, _
    LargeStraightLabel.Click, ZonkoLabel.Click, ChanceLabel.Click

        ' **************************************************************
        ' Purpose: Allows the user to click on the label and have the radio button checked
        ' Inputs: N/A
        ' Outputs: N/A
        ' Data Structure Variables: N/A
        ' Method: Use an Event Handler to check to radio buttons when the labels are clicked and 
        '         use Case Statements to transfer the informatio to the TotalScoreLabel and the NextButton
        ' **************************************************************

        Select Case True

            ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~
            ' Ones Radio Button Checked
            ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~
            Case sender Is OnesLabel

                ' If the Ones Radiobutton is enabled
                If OnesRadioButton.Enabled = True Then
                    ' Check the radio button
                    OnesRadioButton.Checked = True

                    ' Put the score in the TotalScoreLabel
                    TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) _
                                         + Val(OnesScoreLabel.Text))

                    ' If mblnGotZonkoBonus = True, the player gets 100 points added to his score
                    If mblnGotZonkoBonus = True Then
                        ' The 100 is added on top of the text written just above, so this line
                        ' must stay after the base assignment. Example: a stored total of 120 and
                        ' OnesScoreLabel "3" give 123, and with mblnGotZonkoBonus set the preview
                        ' becomes 223. This handler only reads the flag, so the 100 is added again
                        ' on every enabled click.
                        TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
                    End If

                    ' Enable the NextButton
                    NextButton.Enabled = True

                    ' If the other radio buttons in the Upper Section are disabled
                    If TwosRadioButton.Enabled = False _
                    AndAlso ThreesRadioButton.Enabled = False _
                    AndAlso FoursRadioButton.Enabled = False _
                    AndAlso FivesRadioButton.Enabled = False _
                    AndAlso SixesRadioButton.Enabled = False Then

                        ' Set the ForeColor to Navy
                        BonusScoreLabel.ForeColor = Color.Navy

                        ' If the studnet recieved the Bonus (63 or more) in the Upper Section
                        If Val(OnesScoreLabel.Text) + Val(TwosScoreLabel.Text) _
                            + Val(ThreesScoreLabel.Text) + Val(FoursScoreLabel.Text) + Val(FivesScoreLabel.Text) _
                            + Val(SixesScoreLabel.Text) >= 63 Then

                            ' The score in the BonusScoreLabel gets 35
                            BonusScoreLabel.Text = "35"

                            ' Add 35 to the TotalScoreLabel
                            TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 35)

                            ' Change the Font below
                            BonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Bold)

                        Else    ' Student did not recieve the bonus

                            ' Score in the BonusScoreLabel = 0 points
                            BonusScoreLabel.Text = "0"

                            ' Change the Font below
                            BonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Regular)

                        End If

                    End If
                End If

                ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~
                ' Twos Radio Button Clicked
                ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~
            Case sender Is TwosLabel
                ' If the Twos radio button is enabled
                If TwosRadioButton.Enabled = True Then
                    ' Check the radiobutton
                    TwosRadioButton.Checked = True

                    ' Put the score in the TotalScoreLabel
                    TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) _
                                         + Val(TwosScoreLabel.Text))

                    ' If mblnGotZonkoBonus = True, the player gets 100 points added to his score
                    If mblnGotZonkoBonus = True Then
                        ' Val reads the leading number of a string and yields 0 for empty or
                        ' non-numeric text, so a blank TwosScoreLabel or stored total adds 0
                        ' instead of raising an error. Val returns a Double, and CStr turns the
                        ' sum back into text for the label.
                        TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
                    End If


                    ' Enable the NextButton
                    NextButton.Enabled = True

                    ' If the other radio buttons in the Upper Section are disabled
                    If OnesRadioButton.Enabled = False _
                    AndAlso ThreesRadioButton.Enabled = False _
                    AndAlso FoursRadioButton.Enabled = False _
                    AndAlso FivesRadioButton.Enabled = False _
                    AndAlso SixesRadioButton.Enabled = False Then

                        ' Set the ForeColor to Navy
                        BonusScoreLabel.ForeColor = Color.Navy

                        ' If the student received the bonus (63 or more) in the upper section
                        If Val(OnesScoreLabel.Text) + Val(TwosScoreLabel.Text) _
                            + Val(ThreesScoreLabel.Text) + Val(FoursScoreLabel.Text) + Val(FivesScoreLabel.Text) _
                            + Val(SixesScoreLabel.Text) >= 63 Then

                            ' The score in the BonusScoreLabel gets 35
                            BonusScoreLabel.Text = "35"

                            ' Add 35 to the TotalScoreLabel
                            TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 35)

                            ' Change the Font below
                            BonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Bold)

                        Else    ' Student did not recieve the bonus

                            ' Score in the BonusScoreLabel gets 0 points
                            BonusScoreLabel.Text = "0"

                            ' Change the Font below
                            BonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Regular)

                        End If

                    End If
                End If

                ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                ' Threes Radio Button Clicked
                ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            Case sender Is ThreesLabel
                ' If the Threes radio button is enabled
                If ThreesRadioButton.Enabled = True Then
                    ' Check the radiobutton
                    ThreesRadioButton.Checked = True

                    ' Put the score in the TotalScorelabel
                    TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) _
                                         + Val(ThreesScoreLabel.Text))

                    ' If mblnGotZonkoBonus = True the player gets 100 points added to his score
                    If mblnGotZonkoBonus = True Then
                        ' The upper bonus block below runs only when ThreesRadioButton is the last
                        ' upper choice still enabled, so the five others must already be disabled.
                        ' Its 35 is added after the 100 here. Both are plain additions to the same
                        ' text, so their order does not change the preview.
                        TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
                    End If

                    ' Enable the NextButton
                    NextButton.Enabled = True

                    ' If the other radio buttons in Upper Section are disabled
                    If OnesRadioButton.Enabled = False _
                    AndAlso TwosRadioButton.Enabled = False _
                    AndAlso FoursRadioButton.Enabled = False _
                    AndAlso FivesRadioButton.Enabled = False _
                    AndAlso SixesRadioButton.Enabled = False Then

                        ' Set the ForeColor to Navy
                        BonusScoreLabel.ForeColor = Color.Navy

                        ' Student received the bonus (63 or more) in the upper section
                        If Val(OnesScoreLabel.Text) + Val(TwosScoreLabel.Text) _
                        + Val(ThreesScoreLabel.Text) + Val(FoursScoreLabel.Text) + Val(FivesScoreLabel.Text) _
                        + Val(SixesScoreLabel.Text) >= 63 Then

                            ' The score in the BonusScoreLabel gets 35 points
                            BonusScoreLabel.Text = "35"

                            ' Add 35 to the TotalScoreLabel
                            TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 35)

                            ' Change the Font below
                            BonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Bold)

                        Else    ' Student did not recieve the bonus

                            ' Score in the BonusScoreLabel gets 0 points
                            BonusScoreLabel.Text = "0"

                            ' Change the Font below
                            BonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Regular)

                        End If

                    End If
                End If

                ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                ' Fours Radio Button Clicked
                ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            Case sender Is FoursLabel
                ' If the Fours radio button is enabled
                If FoursRadioButton.Enabled = True Then
                    ' Check the radio button
                    FoursRadioButton.Checked = True

                    ' Put the score in the TotalScoreLabel
                    TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) _
                                         + Val(FoursScoreLabel.Text))

                    ' If mblnGotZonkoBonus - True, the player gets 100 points added to his score
                    If mblnGotZonkoBonus = True Then
                        ' The bonus test sums all six upper score labels as currently shown,
                        ' including FoursScoreLabel for the category being previewed. Example: 3,
                        ' 6, 9, 16, 15 and 18 sum to 67, which is at least 63. BonusScoreLabel
                        ' then shows "35" in bold and the preview gains 35.
                        TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
                    End If

                    ' Enable the NextButton
                    NextButton.Enabled = True

                    ' If the other radio buttons in the Upper Section are disabled
                    If OnesRadioButton.Enabled = False _
                    AndAlso TwosRadioButton.Enabled = False _
                    AndAlso ThreesRadioButton.Enabled = False _
                    AndAlso FivesRadioButton.Enabled = False _
                    AndAlso SixesRadioButton.Enabled = False Then

                        ' Set the ForeColor to Navy
                        BonusScoreLabel.ForeColor = Color.Navy

                        ' If the student received the bonus (63 or more) in the upper section
                        If Val(OnesScoreLabel.Text) + Val(TwosScoreLabel.Text) _
                            + Val(ThreesScoreLabel.Text) + Val(FoursScoreLabel.Text) + Val(FivesScoreLabel.Text) _
                            + Val(SixesScoreLabel.Text) >= 63 Then

                            ' Score in the BonusScoreLabel gets 35 points
                            BonusScoreLabel.Text = "35"

                            ' Add 35 to the TotalScoreLabel
                            TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 35)

                            ' Change the Font below
                            BonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Bold)

                        Else    ' Student did not recieve the bonus

                            ' Score in the BonusScoreLabel = 0
                            BonusScoreLabel.Text = "0"

                            ' Change the Font below
                            BonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Regular)

                        End If

                    End If
                End If

                ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                ' Fives Radio Button Clicked
                ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            Case sender Is FivesLabel
                ' If the Fives radio button is enabled
                If FivesRadioButton.Enabled = True Then
                    ' Check the radiobutton
                    FivesRadioButton.Checked = True

                    ' Put the score in the TotalScoreLabel
                    TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) _
                                         + Val(FivesScoreLabel.Text))

                    ' If mblnGotZonkoBonus = True, the player gets 100 points added to his score
                    If mblnGotZonkoBonus = True Then
                        ' When the bonus is not reached, only the bonus label's text and font
                        ' change. Nothing is subtracted from TotalScoreLabel, because it was
                        ' rebuilt from the stored total at the start of this branch. Example:
                        ' upper labels summing to 62 show "0" in regular weight and leave the
                        ' preview unchanged.
                        TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
                    End If

                    ' Enable the NextButton
                    NextButton.Enabled = True

                    ' If the other radio buttons in the Upper Section are disabled
                    If OnesRadioButton.Enabled = False _
                    AndAlso TwosRadioButton.Enabled = False _
                    AndAlso ThreesRadioButton.Enabled = False _
                    AndAlso FoursRadioButton.Enabled = False _
                    AndAlso SixesRadioButton.Enabled = False Then

                        ' Set the ForeColor to Navy
                        BonusScoreLabel.ForeColor = Color.Navy

                        ' If the student recieved the bonus (63 or more) in the upper section
                        If Val(OnesScoreLabel.Text) + Val(TwosScoreLabel.Text) _
                        + Val(ThreesScoreLabel.Text) + Val(FoursScoreLabel.Text) + Val(FivesScoreLabel.Text) _
                        + Val(SixesScoreLabel.Text) >= 63 Then

                            ' Score in the BonusScoreLabel gets 35 points
                            BonusScoreLabel.Text = "35"

                            ' Add 35 to the TotalScoreLabel
                            TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 35)

                            ' Change the Font below
                            BonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Bold)

                        Else    ' Student did not recieve the bonus

                            ' Score in the BonusScoreLabel = 0 points
                            BonusScoreLabel.Text = "0"

                            ' Change the Font below
                            BonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Regular)

                        End If

                    End If
                End If

                ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                ' Sixes Radio Button Clicked
                ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            Case sender Is SixesLabel
                ' If the sixes radio button is enabled
                If SixesRadioButton.Enabled = True Then
                    ' Check the radiobutton
                    SixesRadioButton.Checked = True

                    ' Put the score in the TotalScoreLabel
                    TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) _
                                         + Val(SixesScoreLabel.Text))

                    ' If mblnGotZonkoBonus = True the player gets 100 points
                    If mblnGotZonkoBonus = True Then
                        ' The threshold is inclusive: a sum of exactly 63, such as 3 + 6 + 9 + 12
                        ' + 15 + 18, earns the bonus. ForeColor is set to Navy before the test, so
                        ' both outcomes show in Navy.
                        TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
                    End If

                    ' Enable the NextButton
                    NextButton.Enabled = True

                    ' If the other radio buttons in the Upper Section are disabled
                    If OnesRadioButton.Enabled = False _
                    AndAlso TwosRadioButton.Enabled = False _
                    AndAlso ThreesRadioButton.Enabled = False _
                    AndAlso FoursRadioButton.Enabled = False _
                    AndAlso FivesRadioButton.Enabled = False Then

                        ' Set the ForeColor to Navy
                        BonusScoreLabel.ForeColor = Color.Navy

                        ' If the student recieved the bonus (63 or more) in the upper section
                        If Val(OnesScoreLabel.Text) + Val(TwosScoreLabel.Text) _
                            + Val(ThreesScoreLabel.Text) + Val(FoursScoreLabel.Text) + Val(FivesScoreLabel.Text) _
                            + Val(SixesScoreLabel.Text) >= 63 Then

                            ' Score in the BonusScoreLabel gets 35 points
                            BonusScoreLabel.Text = "35"

                            ' Add 35 to the TotalScoreLabel
                            TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 35)

                            ' Change the Font below
                            BonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Bold)

                        Else    ' Student did not recieve the bonus

                            ' Score in the BonusScoreLael gets 0 points
                            BonusScoreLabel.Text = "0"

                            ' Change the Font below
                            BonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Regular)

                        End If

                    End If
                End If

                ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                ' Three of a Kind Radio Button 
                ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            Case sender Is ThreeKindLabel
                ' If the Three of a Kind radiobutton is enabled
                If ThreeKindRadioButton.Enabled = True Then
                    ' Check the radiobutton
                    ThreeKindRadioButton.Checked = True

                    ' Put the score in the TotalScoreLabel
                    TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) _
                                         + Val(ThreeKindScoreLabel.Text))

                    ' If mblnGotZonkoBonus - True, the player gets 100 points
                    If mblnGotZonkoBonus = True Then
                        ' The lower section changes BonusScoreLabel only while at least one upper
                        ' radio button is still enabled, and then it sets the text to NO_BONUS.
                        ' Once all six upper buttons are disabled, the bonus label is left exactly
                        ' as it was.
                        TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
                    End If

                    ' Enable the NextButton
                    NextButton.Enabled = True

                    ' If any radiobutton in the Upper Section is still enabled
                    If OnesRadioButton.Enabled = True _
                    OrElse TwosRadioButton.Enabled = True _
                    OrElse ThreesRadioButton.Enabled = True _
                    OrElse FoursRadioButton.Enabled = True _
                    OrElse FivesRadioButton.Enabled = True _
                    OrElse SixesRadioButton.Enabled = True Then
                        ' Score in the BonusScoreLabel gets 0 Points
                        BonusScoreLabel.Text = NO_BONUS
                    End If
                End If

                ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                ' Four of a Kind Radio Button 
                ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            Case sender Is FourKindLabel
                ' If the Four Of A Kind radio button is enabled
                If FourKindRadioButton.Enabled = True Then
                    ' Check the radiobutton
                    FourKindRadioButton.Checked = True

                    ' Put the score in the TotalScoreLabel
                    TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) _
                                         + Val(FourKindScoreLabel.Text))

                    ' If mblnGotZonkoBonus = True, the player gets 100 points
                    If mblnGotZonkoBonus = True Then
                        ' Only the text is reset here. ForeColor and Font keep whatever the last
                        ' upper preview set. So if the last open upper category is previewed with
                        ' the bonus and the player then switches to this one, NO_BONUS shows in
                        ' Navy bold.
                        TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
                    End If

                    ' Enable the NextButton
                    NextButton.Enabled = True

                    ' If any radio button in the Upper Section is still enabled
                    If OnesRadioButton.Enabled = True _
                    OrElse TwosRadioButton.Enabled = True _
                    OrElse ThreesRadioButton.Enabled = True _
                    OrElse FoursRadioButton.Enabled = True _
                    OrElse FivesRadioButton.Enabled = True _
                    OrElse SixesRadioButton.Enabled = True Then
                        ' Score in the BonusScoreLabel gets 0 points
                        BonusScoreLabel.Text = NO_BONUS
                    End If
                End If

                ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                ' Full House Radio Button 
                ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            Case sender Is FullHouseLabel
                ' If the FullHouse radiobutton is enabled
                If FullHouseRadioButton.Enabled = True Then
                    ' Check the radiobutton
                    FullHouseRadioButton.Checked = True

                    ' Put the score in the TotalScoreLabel
                    TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) _
                                         + Val(FullHouseScoreLabel.Text))

                    ' If mblnGotZonkoBonus = True the Player gets 100 points
                    If mblnGotZonkoBonus = True Then
                        ' Unlike the upper branches, this branch adds nothing for the upper bonus.
                        ' The preview is the stored total plus FullHouseScoreLabel, plus 100 when
                        ' mblnGotZonkoBonus is set. Example: a stored total of 150 and a full
                        ' house score of 25 give 175, or 275 with the flag.
                        TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
                    End If

                    ' Enable the NextButton
                    NextButton.Enabled = True

                    ' If any radio button in the Upper Section is still enabled
                    If OnesRadioButton.Enabled = True _
                    OrElse TwosRadioButton.Enabled = True _
                    OrElse ThreesRadioButton.Enabled = True _
                    OrElse FoursRadioButton.Enabled = True _
                    OrElse FivesRadioButton.Enabled = True _
                    OrElse SixesRadioButton.Enabled = True Then
                        ' Score in the BonusScoreLabel gets 0 points
                        BonusScoreLabel.Text = NO_BONUS
                    End If
                End If

                ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                ' Small Straight Radio Button 
                ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            Case sender Is SmallStraightLabel
                ' If the SmallStraight radio button is enabled
                If SmallStraightRadioButton.Enabled = True Then
                    ' Check the radiobutton
                    SmallStraightRadioButton.Checked = True

                    ' Put the score in the TotalScoreLabel
                    TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) _
                                         + Val(SmallStraightScoreLabel.Text))

                    ' If mblnGotZonkoBonus - True, the player gets 100 points
                    If mblnGotZonkoBonus = True Then
                        ' NextButton is enabled before the bonus check and regardless of its
                        ' outcome, so choosing any enabled category makes the turn ready to
                        ' advance.
                        TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
                    End If

                    ' Enable the NextButton
                    NextButton.Enabled = True

                    ' If any radio button in the Upper Section is still enabled
                    If OnesRadioButton.Enabled = True _
                    OrElse TwosRadioButton.Enabled = True _
                    OrElse ThreesRadioButton.Enabled = True _
                    OrElse FoursRadioButton.Enabled = True _
                    OrElse FivesRadioButton.Enabled = True _
                    OrElse SixesRadioButton.Enabled = True Then
                        ' Score in the BonusScoreLabel gets 0 points
                        BonusScoreLabel.Text = NO_BONUS
                    End If
                End If

                ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                ' Large Straight Radio Button
                ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            Case sender Is LargeStraightLabel
                ' If the LargeStraight radionbutton is enabled
                If LargeStraightRadioButton.Enabled = True Then
                    ' Check the radiobutton
                    LargeStraightRadioButton.Checked = True

                    ' Put the score in the TotalScoreLabel
                    TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) _
                                         + Val(LargeStraightScoreLabel.Text))

                    ' If mblnGotZonkoBonus = True, the player gets 100 points
                    If mblnGotZonkoBonus = True Then
                        ' As in every branch, the radio button's Enabled state is the only guard.
                        ' Selection, preview and NextButton all depend on it, and a disabled
                        ' button leaves the whole form untouched.
                        TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
                    End If

                    ' Enable the NextButton
                    NextButton.Enabled = True

                    ' If any radio button in the Upper Section is still enabled
                    If OnesRadioButton.Enabled = True _
                    OrElse TwosRadioButton.Enabled = True _
                    OrElse ThreesRadioButton.Enabled = True _
                    OrElse FoursRadioButton.Enabled = True _
                    OrElse FivesRadioButton.Enabled = True _
                    OrElse SixesRadioButton.Enabled = True Then
                        ' Score in the BonusScoreLabel gets 0 points
                        BonusScoreLabel.Text = NO_BONUS
                    End If
                End If

                ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                ' Zonko Radio Button
                ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            Case sender Is ZonkoLabel
                ' If the Zonko Radio Button is enabled
                If ZonkoRadioButton.Enabled = True Then
                    ' Check the Radio Button
                    ZonkoRadioButton.Checked = True

                    ' Put the score in the TotalScoreLabel
                    TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) _
                                         + Val(ZonkoScoreLabel.Text))

                    ' Enable the NextButton
                    NextButton.Enabled = True

                    ' If any radio button in the Upper Section is still enabled
                    If OnesRadioButton.Enabled = True _
                    OrElse TwosRadioButton.Enabled = True _
                    OrElse ThreesRadioButton.Enabled = True _
                    OrElse FoursRadioButton.Enabled = True _
                    OrElse FivesRadioButton.Enabled = True _
                    OrElse SixesRadioButton.Enabled = True Then
                        ' Score in the BonusScoreLabel gets 0 points
                        BonusScoreLabel.Text = NO_BONUS
                    End If
                End If

                ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                ' Chance Radio Button Clicked
                ' ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            Case sender Is ChanceLabel
                ' If the Chance radio button is enabled
                If ChanceRadioButton.Enabled = True Then
                    ' Check the radiobutton
                    ChanceRadioButton.Checked = True

                    ' Put the score in the TotalScoreLabel
                    TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)) _
                                         + Val(ChanceScoreLabel.Text))

                    ' If mblnGotZonkoBonus = True, the player gets 100 Points
                    If mblnGotZonkoBonus = True Then
                        ' ChanceScoreLabel is read as shown, and text Val cannot parse counts as
                        ' 0. In that case the preview equals the stored total, plus 100 when
                        ' mblnGotZonkoBonus is set.
                        TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
                    End If

                    ' Enable the NextButton
                    NextButton.Enabled = True

                    ' If any radio button in the Upper Section is still enabled
                    If OnesRadioButton.Enabled = True _
                    OrElse TwosRadioButton.Enabled = True _
                    OrElse ThreesRadioButton.Enabled = True _
                    OrElse FoursRadioButton.Enabled = True _
                    OrElse FivesRadioButton.Enabled = True _
                    OrElse SixesRadioButton.Enabled = True Then
                        ' Score in the BonusScoreLabel gets 0 points
                        BonusScoreLabel.Text = NO_BONUS
                    End If
                End If
        End Select

    End Sub

End Class
