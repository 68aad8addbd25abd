' Scores the dice after each roll of a turn and lets the player hold dice between rolls.
' AfterRolling reads the five faces from mshrDieValue, so that array must hold the new roll when
' it is called. It advances the three-roll counter mshrRollNumber and opens the unscored
' categories on the first roll. It then writes a preview score for each category whose radio
' button is enabled, using mstrPlayerScore and mshrCurrentPlayer to apply the repeat-Zonko rules.
' SelectDice records holds in mblnDieSelected only while mshrRollNumber is 2 or 3, and it can
' disable the Roll button, which AfterRolling re-enables.
Partial Public Class ZonkoForm
    Inherits System.Windows.Forms.Form

#Region "Other Declarations"

#End Region

#Region "Component Declarations"

#End Region

#Region "Processes"

    ''' <summary>
    ''' Runs after each roll. It moves the roll counter on, opens scoring choices on the first roll,
    ''' then fills each open category's label with what the current dice would score there. Scores
    ''' are shown in navy, bold when nonzero. An open category is one whose radio button is enabled;
    ''' labels of closed categories are left untouched.
    ''' </summary>
    Private Sub AfterRolling()

        ' intScore starts at 0 from this declaration, which the Ones block relies on because it is
        ' the only block that does not reset it first.
        Dim intScore As Integer
        Dim I As Integer

        'Checks the roll number of the current roll
        If mshrRollNumber <> 3 Then
            RollButton.Enabled = True
        End If

        'Makes the necessary changes to the Roll button for each roll
        Select Case mshrRollNumber
            ' On the first roll of a turn, a label is empty exactly when its category is unscored,
            ' because later in this method previews are written into every open label. The
            ' enabling therefore has to happen here, before those previews fill the labels.
            Case 1
                'Makes the necessary changes to the Roll button for the first roll
                RollButton.Text = "Second Roll"
                mshrRollNumber = 2

                If OnesScoreLabel.Text = "" Then
                    OnesRadioButton.Enabled = True
                End If

                If TwosScoreLabel.Text = "" Then
                    TwosRadioButton.Enabled = True
                End If

                If ThreesScoreLabel.Text = "" Then
                    ThreesRadioButton.Enabled = True
                End If

                If FoursScoreLabel.Text = "" Then
                    FoursRadioButton.Enabled = True
                End If

                If FivesScoreLabel.Text = "" Then
                    FivesRadioButton.Enabled = True
                End If

                If SixesScoreLabel.Text = "" Then
                    SixesRadioButton.Enabled = True
                End If

                If ThreeKindScoreLabel.Text = "" Then
                    ThreeKindRadioButton.Enabled = True
                End If

                If FourKindScoreLabel.Text = "" Then
                    FourKindRadioButton.Enabled = True
                End If

                If FullHouseScoreLabel.Text = "" Then
                    FullHouseRadioButton.Enabled = True
                End If

                If SmallStraightScoreLabel.Text = "" Then
                    SmallStraightRadioButton.Enabled = True
                End If

                If LargeStraightScoreLabel.Text = "" Then
                    LargeStraightRadioButton.Enabled = True
                End If

                If ZonkoScoreLabel.Text = "" Then
                    ZonkoRadioButton.Enabled = True
                End If

                If ChanceScoreLabel.Text = "" Then
                    ChanceRadioButton.Enabled = True
                End If

            Case 2
                'Makes the necessary changes to the Roll button for the second roll
                RollButton.Text = "Third Roll"
                mshrRollNumber = 3

            ' Resetting to 1 marks the turn as over, which also makes SelectDice ignore clicks
            ' until the next turn's first roll.
            Case 3
                'Makes the necessary changes to the Roll button for the third roll
                RollButton.Visible = False
                mshrRollNumber = 1

        End Select

        'Copies the values from the mshrDieValue array to the array intSortedDieValue 
        Dim intSortedDieValue(4) As Integer
        ' Sorting a copy leaves mshrDieValue in roll order for the rest of the form; exactly five
        ' values, indexes 0 to 4, are copied.
        Array.Copy(mshrDieValue, intSortedDieValue, 5)

        'Sorts intSortedDieValue in ascending order
        Array.Sort(intSortedDieValue)

        'Determines if the current player got a Zonko
        If intSortedDieValue(0) = intSortedDieValue(1) AndAlso
            intSortedDieValue(1) = intSortedDieValue(2) AndAlso
            intSortedDieValue(2) = intSortedDieValue(3) AndAlso
            intSortedDieValue(3) = intSortedDieValue(4) Then
            mblnGotZonko = True
        Else
            mblnGotZonko = False
        End If

        'Resets the Zonko bonus flag
        mblnGotZonkoBonus = False

        'Analyzes the scores and displays them in each label
        If OnesRadioButton.Enabled = True Then
            OnesScoreLabel.ForeColor = Color.Navy
            ' Because the copy is sorted, a lowest die other than 1 means there are no ones at
            ' all; 1,1,3,5,6 shows 2.
            If intSortedDieValue(0) = 1 Then
                For I = 0 To 4
                    If intSortedDieValue(I) = 1 Then intScore = intScore + 1
                Next
                OnesScoreLabel.Text = CStr(intScore)
                OnesScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            Else
                OnesScoreLabel.Text = "0"
                OnesScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
            End If
        End If

        ' Upper categories score face value times count, e.g. 2,2,2,5,6 shows 6 here.
        If TwosRadioButton.Enabled = True Then
            TwosScoreLabel.ForeColor = Color.Navy
            intScore = 0
            For I = 0 To 4
                If intSortedDieValue(I) = 2 Then intScore = intScore + 2
            Next
            TwosScoreLabel.Text = CStr(intScore)
            If intScore <> 0 Then
                TwosScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            Else
                TwosScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
            End If
        End If

        If ThreesRadioButton.Enabled = True Then
            ThreesScoreLabel.ForeColor = Color.Navy
            intScore = 0
            For I = 0 To 4
                If intSortedDieValue(I) = 3 Then intScore = intScore + 3
            Next
            ThreesScoreLabel.Text = CStr(intScore)
            If intScore <> 0 Then
                ThreesScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            Else
                ThreesScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
            End If
        End If

        If FoursRadioButton.Enabled = True Then
            FoursScoreLabel.ForeColor = Color.Navy
            intScore = 0
            For I = 0 To 4
                If intSortedDieValue(I) = 4 Then intScore = intScore + 4
            Next
            FoursScoreLabel.Text = CStr(intScore)
            If intScore <> 0 Then
                FoursScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            Else
                FoursScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
            End If
        End If

        If FivesRadioButton.Enabled = True Then
            FivesScoreLabel.ForeColor = Color.Navy
            intScore = 0
            For I = 0 To 4
                If intSortedDieValue(I) = 5 Then intScore = intScore + 5
            Next
            FivesScoreLabel.Text = CStr(intScore)
            If intScore <> 0 Then
                FivesScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            Else
                FivesScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
            End If
        End If

        If SixesRadioButton.Enabled = True Then
            SixesScoreLabel.ForeColor = Color.Navy
            intScore = 0
            For I = 0 To 4
                If intSortedDieValue(I) = 6 Then intScore = intScore + 6
            Next
            SixesScoreLabel.Text = CStr(intScore)
            If intScore <> 0 Then
                SixesScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            Else
                SixesScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
            End If
        End If

        ' Sorted dice put any three equal faces in adjacent positions, so checking the three
        ' windows is enough. The score is the sum of all five dice, e.g. 3,3,3,5,6 gives 20. The
        ' second condition gives 0 only when the roll is a Zonko, the Zonko category is closed,
        ' and the upper category for that face is still empty in mstrPlayerScore (column face
        ' minus 1 for the current player), e.g. five 4s with Fours unfilled.
        If ThreeKindRadioButton.Enabled = True Then
            ThreeKindScoreLabel.ForeColor = Color.Navy
            intScore = 0
            If ((intSortedDieValue(0) = intSortedDieValue(1) AndAlso
                intSortedDieValue(1) = intSortedDieValue(2)) OrElse
                (intSortedDieValue(1) = intSortedDieValue(2) AndAlso
                intSortedDieValue(2) = intSortedDieValue(3)) OrElse
                (intSortedDieValue(2) = intSortedDieValue(3) AndAlso
                intSortedDieValue(3) = intSortedDieValue(4))) AndAlso
                (ZonkoRadioButton.Enabled = True OrElse
                mstrPlayerScore(mshrCurrentPlayer, (intSortedDieValue(0) - 1)) <> "" OrElse
                mblnGotZonko = False) Then
                For I = 0 To 4
                    intScore = intScore + intSortedDieValue(I)
                Next
            End If
            ThreeKindScoreLabel.Text = CStr(intScore)
            If intScore <> 0 Then
                ThreeKindScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            Else
                ThreeKindScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
            End If
        End If

        ' Four equal sorted faces fill either positions 0 to 3 or 1 to 4, e.g. 2,5,5,5,5 gives 22.
        ' The same Zonko restriction as three of a kind applies.
        If FourKindRadioButton.Enabled = True Then
            FourKindScoreLabel.ForeColor = Color.Navy
            intScore = 0
            If ((intSortedDieValue(0) = intSortedDieValue(1) AndAlso
                intSortedDieValue(1) = intSortedDieValue(2) AndAlso
                intSortedDieValue(2) = intSortedDieValue(3)) OrElse
                (intSortedDieValue(1) = intSortedDieValue(2) AndAlso
                intSortedDieValue(2) = intSortedDieValue(3) AndAlso
                intSortedDieValue(3) = intSortedDieValue(4))) AndAlso
                (ZonkoRadioButton.Enabled = True OrElse
                mstrPlayerScore(mshrCurrentPlayer, (intSortedDieValue(0) - 1)) <> "" OrElse
                mblnGotZonko = False) Then
                For I = 0 To 4
                    intScore = intScore + intSortedDieValue(I)
                Next
            End If
            FourKindScoreLabel.Text = CStr(intScore)
            If intScore <> 0 Then
                FourKindScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            Else
                FourKindScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
            End If
        End If

        If FullHouseRadioButton.Enabled = True Then
            FullHouseScoreLabel.ForeColor = Color.Navy
            intScore = 0
            ' The inequalities keep five of a kind out of the two split patterns, three then two
            ' or two then three. So 2,2,5,5,5 scores 25 but 5,5,5,5,5 does not. A Zonko scores
            ' here only through the third branch: the Zonko category is closed and the matching
            ' upper category is already filled.
            If (intSortedDieValue(0) = intSortedDieValue(1) AndAlso
                intSortedDieValue(1) = intSortedDieValue(2) AndAlso
                intSortedDieValue(3) = intSortedDieValue(4) AndAlso
                intSortedDieValue(0) <> intSortedDieValue(3)) OrElse
                (intSortedDieValue(0) = intSortedDieValue(1) AndAlso
                intSortedDieValue(2) = intSortedDieValue(3) AndAlso
                intSortedDieValue(3) = intSortedDieValue(4) AndAlso
                intSortedDieValue(0) <> intSortedDieValue(2)) OrElse
                (ZonkoRadioButton.Enabled = False AndAlso
                mstrPlayerScore(mshrCurrentPlayer, (intSortedDieValue(0) - 1)) <> "" AndAlso
                mblnGotZonko = True) Then
                intScore = 25
            End If
            FullHouseScoreLabel.Text = CStr(intScore)
            If intScore <> 0 Then
                FullHouseScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            Else
                FullHouseScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
            End If
        End If

        ' Any Zonko previews 50 while the Zonko category is still open.
        If ZonkoRadioButton.Enabled = True Then
            ZonkoScoreLabel.ForeColor = Color.Navy
            intScore = 0
            If mblnGotZonko = True Then intScore = 50
            ZonkoScoreLabel.Text = CStr(intScore)
            If intScore <> 0 Then
                ZonkoScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            Else
                ZonkoScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
            End If
        End If

        ' This runs whether or not the other categories are open. It pays 100 extra when the Zonko
        ' box already shows 50, its radio button is disabled, and this roll is another Zonko. Both
        ' the bonus and total labels are parsed with Val, so an empty label counts as 0 before the
        ' 100 is added.
        If ZonkoRadioButton.Enabled = False AndAlso
            ZonkoScoreLabel.Text = "50" AndAlso
            mblnGotZonko = True Then
            ZonkoBonusScoreLabel.Text = CStr(Val(ZonkoBonusScoreLabel.Text) + 100)
            ZonkoBonusScoreLabel.ForeColor = Color.Navy
            ZonkoBonusScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            TotalScoreLabel.Text = CStr(Val(TotalScoreLabel.Text) + 100)
            mblnGotZonkoBonus = True
        End If

        If ChanceRadioButton.Enabled = True Then
            ChanceScoreLabel.ForeColor = Color.Navy
            intScore = 0
            ' Chance sums all five dice, e.g. 1,3,4,6,6 gives 20. It shows 0 only in the same
            ' Zonko case that blanks three and four of a kind.
            If ZonkoRadioButton.Enabled = True OrElse
                mstrPlayerScore(mshrCurrentPlayer, (intSortedDieValue(0) - 1)) <> "" OrElse
                mblnGotZonko = False Then
                For I = 0 To 4
                    intScore = intScore + intSortedDieValue(I)
                Next
            End If
            ChanceScoreLabel.Text = CStr(intScore)
            If intScore <> 0 Then
                ChanceScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            Else
                ChanceScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
            End If
        End If

        'Removes repeated values from intSortedDieValue to make it easier to check for straights
        If intSortedDieValue(4) = intSortedDieValue(3) Then intSortedDieValue(4) = 0
        If intSortedDieValue(3) = intSortedDieValue(2) Then
            intSortedDieValue(3) = intSortedDieValue(4)
            intSortedDieValue(4) = 0
        End If
        If intSortedDieValue(2) = intSortedDieValue(1) Then
            intSortedDieValue(2) = intSortedDieValue(3)
            intSortedDieValue(3) = intSortedDieValue(4)
            intSortedDieValue(4) = 0
        End If
        If intSortedDieValue(1) = intSortedDieValue(0) Then
            intSortedDieValue(1) = intSortedDieValue(2)
            intSortedDieValue(2) = intSortedDieValue(3)
            intSortedDieValue(3) = intSortedDieValue(4)
            intSortedDieValue(4) = 0
        End If

        If SmallStraightRadioButton.Enabled = True Then
            SmallStraightScoreLabel.ForeColor = Color.Navy
            intScore = 0
            ' A small straight needs four consecutive distinct faces at positions 0 to 3 or 1 to
            ' 4. The 0 padding can never equal the previous value plus 1, so it never completes a
            ' run. Both 1,2,3,4,0 and 1,2,3,4,5 score 30. The third branch is the Zonko rule used
            ' for full house.
            If (intSortedDieValue(1) = intSortedDieValue(0) + 1 AndAlso
                intSortedDieValue(2) = intSortedDieValue(1) + 1 AndAlso
                intSortedDieValue(3) = intSortedDieValue(2) + 1) OrElse
                (intSortedDieValue(2) = intSortedDieValue(1) + 1 AndAlso
                intSortedDieValue(3) = intSortedDieValue(2) + 1 AndAlso
                intSortedDieValue(4) = intSortedDieValue(3) + 1) OrElse
                (ZonkoRadioButton.Enabled = False AndAlso
                mstrPlayerScore(mshrCurrentPlayer, (intSortedDieValue(0) - 1)) <> "" AndAlso
                mblnGotZonko = True) Then
                intScore = 30
            End If
            SmallStraightScoreLabel.Text = CStr(intScore)
            If intScore <> 0 Then
                SmallStraightScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            Else
                SmallStraightScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
            End If
        End If

        If LargeStraightRadioButton.Enabled = True Then
            LargeStraightScoreLabel.ForeColor = Color.Navy
            intScore = 0
            ' All five faces must be distinct and consecutive. Any duplicate leaves a 0 at index 4
            ' and fails the test, while 2,3,4,5,6 scores 40.
            If (intSortedDieValue(1) = intSortedDieValue(0) + 1 AndAlso
                intSortedDieValue(2) = intSortedDieValue(1) + 1 AndAlso
                intSortedDieValue(3) = intSortedDieValue(2) + 1 AndAlso
                intSortedDieValue(4) = intSortedDieValue(3) + 1) OrElse
                (ZonkoRadioButton.Enabled = False AndAlso
                mstrPlayerScore(mshrCurrentPlayer, (intSortedDieValue(0) - 1)) <> "" AndAlso
                mblnGotZonko = True) Then
                intScore = 40
            End If
            LargeStraightScoreLabel.Text = CStr(intScore)
            If intScore <> 0 Then
                LargeStraightScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
            Else
                LargeStraightScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
            End If
        End If

    End Sub

#End Region

#Region "Event Handlers"

    ''' <summary>
    ''' Toggles the hold on the clicked die: it shows or hides that die's select picture and sets
    ''' the matching mblnDieSelected entry, with index 0 for die 1 through index 4 for die 5.
    ''' </summary>
    Private Sub SelectDice(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Die1PictureBox.Click, Die2PictureBox.Click, Die3PictureBox.Click, _
        Die4PictureBox.Click, Die5PictureBox.Click

        Select Case mshrRollNumber

            ' A roll number of 1 means either before the first roll or after the third, when
            ' holding is not allowed, so the click is ignored.
            Case 1
                Exit Sub

            Case Else

                ' Select Case True runs the single branch whose sender comparison is true, so only
                ' the clicked die changes.
                Select Case True

                    Case sender Is Die1PictureBox
                        If Die1SelectPictureBox.Visible = False Then
                            Die1SelectPictureBox.Visible = True
                            mblnDieSelected(0) = True
                        Else
                            Die1SelectPictureBox.Visible = False
                            mblnDieSelected(0) = False
                        End If

                    Case sender Is Die2PictureBox
                        If Die2SelectPictureBox.Visible = False Then
                            Die2SelectPictureBox.Visible = True
                            mblnDieSelected(1) = True
                        Else
                            Die2SelectPictureBox.Visible = False
                            mblnDieSelected(1) = False
                        End If

                    Case sender Is Die3PictureBox
                        If Die3SelectPictureBox.Visible = False Then
                            Die3SelectPictureBox.Visible = True
                            mblnDieSelected(2) = True
                        Else
                            Die3SelectPictureBox.Visible = False
                            mblnDieSelected(2) = False
                        End If

                    Case sender Is Die4PictureBox
                        If Die4SelectPictureBox.Visible = False Then
                            Die4SelectPictureBox.Visible = True
                            mblnDieSelected(3) = True
                        Else
                            Die4SelectPictureBox.Visible = False
                            mblnDieSelected(3) = False
                        End If
                    Case sender Is Die5PictureBox
                        If Die5SelectPictureBox.Visible = False Then
                            Die5SelectPictureBox.Visible = True
                            mblnDieSelected(4) = True
                        Else
                            Die5SelectPictureBox.Visible = False
                            mblnDieSelected(4) = False
                        End If
                End Select

                ' Holding all five dice would make another roll change nothing, so Roll stays
                ' disabled until at least one die is released.
                If mblnDieSelected(0) = True AndAlso mblnDieSelected(1) = True AndAlso
                    mblnDieSelected(2) = True AndAlso mblnDieSelected(3) = True AndAlso
                    mblnDieSelected(4) = True Then
                    RollButton.Enabled = False
                Else
                    RollButton.Enabled = True
                End If

        End Select

    End Sub

#End Region

End Class
