Partial Public Class ZonkoForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region


#Region " Variables "

    'holds the current roll number.

    'holds the value of each of the five dice.

    'holds the current player

    'holds the current turn number

    'timer variable

    'variable used to store the players info.

    'variable to indicate which dice are selected

#End Region

#Region " DLL Functions "
#End Region


    ''' <summary>
    ''' TotalLabel being visible is taken as a game in progress. If the user answers No, nothing
    ''' changes. Controls stay hidden while the player dialogs are open and are all shown again
    ''' afterwards.
    ''' </summary>
    Private Sub FileNewMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileNewMenuItem.Click
        'this sub procedure creates a new game

        'varible to ditermine if user wants to start a new game
        Dim blnNewGame As Boolean
        'used to store the results of the message box
        Dim intResult As Integer
        'used as a for-next counter
        Dim intLoopCounter1 As Integer
        'used to reference the current contol
        Dim objFormControl As Control
        'used as a for-next counter
        Dim intLoopCounter2 As Integer

        'check the current total to see if a game is in progress
        If TotalLabel.Visible = True Then
            'present the user with a message box to confirm
            intResult = MessageBox.Show("Are you sure you want to start a new game?", "Zonko", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            'check to see if the user clicked yes to start a new game
            If intResult = DialogResult.Yes Then
                'set the flag
                blnNewGame = True

                'loop through each of the forms controls
                For Each objFormControl In Me.Controls
                    'make it invisible
                    objFormControl.Visible = False
                Next
            End If
        Else
            'set the flag
            blnNewGame = True
        End If

        'check the flag varible
        If blnNewGame = True Then
            'declare a PlayerNumberForm object
            Dim objPlayerNumberForm As New PlayerNumberForm

            'show the player number form
            objPlayerNumberForm.ShowDialog()

            'assign the number of players selected to the SharedClass variable
            SharedClass.shrNumberOfPlayers = CShort(Val(objPlayerNumberForm.PlayerNumberNumericUpDown.Text))
            objPlayerNumberForm.Dispose()

            'loop through each player
            For intLoopCounter1 = 0 To 9
                'initialize the player names
                SharedClass.strPlayerName(intLoopCounter1) = ""
            Next

            'loop through each player to get their name
            For SharedClass.shrPlayerNumber = 1 To SharedClass.shrNumberOfPlayers
                'declare a GetNameForm object
                Dim objGetNameForm As New GetNameForm

                'show the GetNameForm - allow the user to enter the new player name
                objGetNameForm.ShowDialog()

                'assign the new players name to the SharedClass variable
                SharedClass.strPlayerName(SharedClass.shrPlayerNumber - 1) = objGetNameForm.NameTextBox.Text
                objGetNameForm.Dispose()
            Next SharedClass.shrPlayerNumber

            'loop through each player
            For intLoopCounter1 = 0 To 9
                'loop through each player's score
                For intLoopCounter2 = 0 To 15
                    'initialize the score spaces
                    mstrPlayerScore(intLoopCounter1, intLoopCounter2) = ""
                Next
            Next

            'loop through each player and initialize the total to zero
            For intLoopCounter1 = 0 To 9
                ' Column 15 holds each player's running total. The sheet has 10 players by 16
                ' columns, so column 15 is the last one. It is set to "0" after the blanking loop
                ' so that totals start at zero.
                mstrPlayerScore(intLoopCounter1, 15) = "0"
            Next

            'loop through each of the form's controls
            For Each objFormControl In Me.Controls
                'make it visible
                objFormControl.Visible = True
            Next

            'set the settings back to the original defaults
            Die1SelectPictureBox.Visible = False
            ' The Me.Controls loop above made every control visible. These lines hide the hold
            ' markers and disable Next again, so the first roll starts from a clean state.
            Die2SelectPictureBox.Visible = False
            Die3SelectPictureBox.Visible = False
            Die4SelectPictureBox.Visible = False
            Die5SelectPictureBox.Visible = False
            NextButton.Enabled = False
            ' Image 0 is face one, so every die shows a one until the first roll.
            Die1PictureBox.Image = DiceImageList.Images(0)
            Die2PictureBox.Image = DiceImageList.Images(0)
            Die3PictureBox.Image = DiceImageList.Images(0)
            Die4PictureBox.Image = DiceImageList.Images(0)
            Die5PictureBox.Image = DiceImageList.Images(0)
            PlayerNameLabel.Text = SharedClass.strPlayerName(0)
            ' Centers the name label on the form, shifted 3 pixels left. It must run after Text is
            ' set, because Width is taken from the label as it then stands.
            PlayerNameLabel.Left = ((Me.Width - PlayerNameLabel.Width) \ 2) - 3
            mshrRollNumber = 1
            RollButton.Text = "First Roll"
            RollButton.Enabled = True

            'loop through all the score sheet's controls
            For Each objFormControl In ScoreGroupBox.Controls
                'check the type of control
                If TypeOf objFormControl Is RadioButton Then
                    'cast the control as a radio button object
                    Dim objRadioButton As RadioButton
                    ' Only radio buttons inside ScoreGroupBox are reset. Controls outside the
                    ' group keep their state.
                    objRadioButton = CType(objFormControl, RadioButton)

                    'disable the radio button until the roll is selected
                    objRadioButton.Enabled = False
                    ' A checked button would otherwise carry a choice into the new game.
                    objRadioButton.Checked = False
                End If
            Next

            'loop through all the score sheet's controls
            For Each objFormControl In ScoreGroupBox.Controls
                'check the type of control
                If TypeOf objFormControl Is Label Then
                    'check the text property of the current control to be certain it isn't one of the scoring text labels
                    If objFormControl.Text.EndsWith(":") = False Then
                        'blank out the text property of the current control
                        objFormControl.Text = ""
                    End If
                End If
            Next

            'set all of the die to unselected
            For intLoopCounter1 = 0 To 4
                ' With no die held, the first roll rolls all five dice.
                mblnDieSelected(intLoopCounter1) = False
            Next

            'set the turn to zero
            mshrTurnNumber = 0

            'set the current player to the first player
            mshrCurrentPlayer = 0

            'disply the current scores
            TotalScoreLabel.Text = "0"
        End If
    End Sub

    Private Sub RollButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RollButton.MouseDown

        'if sound is turned on, then play the sound
        If SoundOnMenuItem.Checked = True Then
            ' Async and looping, so the shake keeps sounding while the button is held. It stops on
            ' MouseUp or is replaced by dice.wav in the Click handler.
            PlaySound(Application.StartupPath & "\dice_shake.wav", 0, &H1 Or &H8)
        End If
    End Sub

    ''' <summary>
    ''' MouseUp fires before Click, so RollButton is still enabled here on a normal roll.
    ''' </summary>
    Private Sub RollButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RollButton.MouseUp

        'if the game is going and sound is turned on, then stop the sound
        If RollButton.Enabled = True AndAlso SoundOnMenuItem.Checked = True Then
            ' A null sound name stops whatever sound is playing, including the looping shake.
            PlaySound(vbNullString, 0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Disables both buttons so no second roll or scoring can start while the timer animates. The
    ''' score sheet row for the current player supplies the bonus (6), Zonko bonus (13) and total
    ''' (15). The dice.wav call below has no loop flag and replaces the looping shake sound.
    ''' </summary>
    Private Sub RollButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RollButton.Click
        'this sub procedure rolls the dice.

        'variable to hold random number
        Dim objRandom As New Random

        'variable to hold the for-next loop counter
        Dim intLoopCounter1 As Integer

        'variable to reference the current control
        Dim objFormControl As Control

        'disable the next button
        NextButton.Enabled = False

        'disable roll button
        RollButton.Enabled = False

        'loop through the score sheet controls
        For Each objFormControl In ScoreGroupBox.Controls
            'is the control a radio button
            If TypeOf objFormControl Is RadioButton Then
                'cast the control as a radio button
                Dim objRadioButton As RadioButton
                ' Checked is cleared on every category, enabled or not, so no earlier choice
                ' survives the new roll.
                objRadioButton = CType(objFormControl, RadioButton)

                'deselect button
                objRadioButton.Checked = False
            End If
        Next

        NextButton.Enabled = False

        'blank the labels that are enabled
        'this is to insure the score label is blanked before assignment
        If OnesRadioButton.Enabled = True Then
            ' Only categories whose radio button is enabled are blanked. Labels of disabled
            ' categories keep their text.
            OnesScoreLabel.Text = ""
        End If

        If TwosRadioButton.Enabled = True Then
            TwosScoreLabel.Text = ""
        End If

        If ThreesRadioButton.Enabled = True Then
            ThreesScoreLabel.Text = ""
        End If

        If FoursRadioButton.Enabled = True Then
            FoursScoreLabel.Text = ""
        End If

        If FivesRadioButton.Enabled = True Then
            FivesScoreLabel.Text = ""
        End If

        If SixesRadioButton.Enabled = True Then
            SixesScoreLabel.Text = ""
        End If

        If ThreeKindRadioButton.Enabled = True Then
            ThreeKindScoreLabel.Text = ""
        End If

        If FourKindRadioButton.Enabled = True Then
            FourKindScoreLabel.Text = ""
        End If

        If FullHouseRadioButton.Enabled = True Then
            FullHouseScoreLabel.Text = ""
        End If

        If SmallStraightRadioButton.Enabled = True Then
            SmallStraightScoreLabel.Text = ""
        End If

        If LargeStraightRadioButton.Enabled = True Then
            LargeStraightScoreLabel.Text = ""
        End If

        If ZonkoRadioButton.Enabled = True Then
            ZonkoScoreLabel.Text = ""
        End If

        If ChanceRadioButton.Enabled = True Then
            ChanceScoreLabel.Text = ""
        End If

        'set the BonusScoreLabel.Text
        BonusScoreLabel.Text = mstrPlayerScore(mshrCurrentPlayer, 6)

        'set the font of the BonusScoreLabel
        BonusScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)

        'set the forecolor of the BonusScoreLabel
        BonusScoreLabel.ForeColor = SystemColors.ControlText

        'set the ZonkoBonusScoreLabel.Text
        If mstrPlayerScore(mshrCurrentPlayer, 13) = "" Then
            ' An empty Zonko bonus slot is shown as 0. Val of an empty total string also gives 0.
            ZonkoBonusScoreLabel.Text = "0"
        Else
            ZonkoBonusScoreLabel.Text = mstrPlayerScore(mshrCurrentPlayer, 13)
        End If

        'set the font of the ZonkoBonusScoreLabel
        ZonkoBonusScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)

        'set the forecolor of the ZonkoBonusScoreLabel
        ZonkoBonusScoreLabel.ForeColor = SystemColors.ControlText

        'set the TotalScoreLabel.Text
        TotalScoreLabel.Text = CStr(Val(mstrPlayerScore(mshrCurrentPlayer, 15)))

        'roll dice that haven't been selected
        For intLoopCounter1 = 0 To 4
            ' Final faces are chosen here, before the animation starts. Held dice keep their value
            ' from the previous roll.
            If mblnDieSelected(intLoopCounter1) = False Then
                'roll the dice
                mshrDieValue(intLoopCounter1) = CShort(objRandom.Next(1, 7))
            End If
        Next

        'if sound is turned on then execute code
        If SoundOnMenuItem.Checked = True Then
            'call PlaySound function to play the sound
            PlaySound(Application.StartupPath & "\dice.wav", 0, &H1)
        End If

        'start the timer
        DiceRollTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Animates the roll. Each tick shows random faces on the dice that are not held, and the fifth
    ''' tick shows the values already fixed in mshrDieValue. Static shrOldDice keeps the last shown
    ''' faces across ticks and across rolls.
    ''' </summary>
    Private Sub DiceRollTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DiceRollTimer.Tick
        'used to animate the rolling of the dice

        'array to hold the value of the randomly generated numbers
        Dim shrNewDice(5) As Short
        'array to hold the old randomly generated numbers
        Static shrOldDice(5) As Short
        'variable to hold random number
        Dim objRandom As New Random
        'used to store a for-next counter
        Dim intLoopCounter1 As Integer

        'reset the timer counter if it is at 5
        If mshrTimerCounter = 5 Then
            ' After a finished roll the counter is left at 5, so it is reset on the first tick of
            ' the next roll. The counter then runs 1 to 5, giving five frames.
            mshrTimerCounter = 0
        End If

        'roll the dice
        For intLoopCounter1 = 0 To 5
            ' Six values are drawn but only indexes 0 to 4 are shown. A face equal to the previous
            ' frame is moved on by one so the die visibly changes, for example 3 then 3 shows 4,
            ' and 6 then 6 shows 1.
            shrNewDice(intLoopCounter1) = CShort(objRandom.Next(1, 7))
        Next

        'loop through each die and check if it has been seleted to keep or is the same as the old values
        'if so than it is redundent
        If mblnDieSelected(0) = False Then
            'check to see if the new value is the same as the old value
            If shrNewDice(0) = shrOldDice(0) Then
                'is the old value six
                If shrOldDice(0) <> 6 Then
                    'if not than add 1
                    shrNewDice(0) = CShort(shrNewDice(0) + 1)
                Else
                    'if it is six then change the value to one
                    shrNewDice(0) = 1
                End If
            End If

            'place the dice into the picturebox
            Die1PictureBox.Image = DiceImageList.Images(shrNewDice(0) - 1)
        End If

        'loop through each die and check if it has been seleted to keep or is the same as the old values
        'if so than it is redundent
        If mblnDieSelected(1) = False Then
            'check to see if the new value is the same as the old value
            If shrNewDice(1) = shrOldDice(1) Then
                'is the old value six
                If shrOldDice(1) <> 6 Then
                    'if not than add 1
                    shrNewDice(1) = CShort(shrNewDice(1) + 1)
                Else
                    'if it is six then change the value to 1
                    shrNewDice(1) = 1
                End If
            End If

            'place the dice into the picturebox
            Die2PictureBox.Image = DiceImageList.Images(shrNewDice(1) - 1)
        End If

        'loop through each die and check if it has been seleted to keep or is the same as the old values
        'if so than it is redundent
        If mblnDieSelected(2) = False Then
            'check to see if the new value is the same as the old value
            If shrNewDice(2) = shrOldDice(2) Then
                'is the old value six
                If shrOldDice(2) <> 6 Then
                    'if not than add 1
                    shrNewDice(2) = CShort(shrNewDice(2) + 1)
                Else
                    'if it is six then change the value to 1
                    shrNewDice(2) = 1
                End If
            End If

            'place the dice into the picturebox
            Die3PictureBox.Image = DiceImageList.Images(shrNewDice(2) - 1)
        End If

        'loop through each die and check if it has been seleted to keep or is the same as the old values
        'if so than it is redundent
        If mblnDieSelected(3) = False Then
            'check to see if the new value is the same as the old value
            If shrNewDice(3) = shrOldDice(3) Then
                'is the old value six
                If shrOldDice(3) <> 6 Then
                    'if not than add 1
                    shrNewDice(3) = CShort(shrNewDice(3) + 1)
                Else
                    'if it is six then change the value to 1
                    shrNewDice(3) = 1
                End If
            End If

            'place the dice into the picturebox
            Die4PictureBox.Image = DiceImageList.Images(shrNewDice(3) - 1)
        End If

        'loop through each die and check if it has been seleted to keep or is the same as the old values
        'if so than it is redundent
        If mblnDieSelected(4) = False Then
            'check to see if the new value is the same as the old value
            If shrNewDice(4) = shrOldDice(4) Then
                'is the old value six
                If shrOldDice(4) <> 6 Then
                    'if not than add 1
                    shrNewDice(4) = CShort(shrNewDice(4) + 1)
                Else
                    'if it is six then change the value to 1
                    shrNewDice(4) = 1
                End If
            End If

            'place the dice into the picturebox
            Die5PictureBox.Image = DiceImageList.Images(shrNewDice(4) - 1)
        End If

        'copy the value of shrNewDice to shrOldDice
        Array.Copy(shrNewDice, shrOldDice, 5)

        'increment a counter for the timer
        mshrTimerCounter = CShort(mshrTimerCounter + 1)

        'check the timers counter to see if it is at 5
        If mshrTimerCounter = 5 Then
            'disable the timer
            DiceRollTimer.Enabled = False

            'Place the dice into the picturebox
            Die1PictureBox.Image = DiceImageList.Images(mshrDieValue(0) - 1)
            ' Image index is face value minus 1, so DiceImageList must hold the six faces in
            ' order, from one at index 0 to six at index 5.
            Die2PictureBox.Image = DiceImageList.Images(mshrDieValue(1) - 1)
            Die3PictureBox.Image = DiceImageList.Images(mshrDieValue(2) - 1)
            Die4PictureBox.Image = DiceImageList.Images(mshrDieValue(3) - 1)
            Die5PictureBox.Image = DiceImageList.Images(mshrDieValue(4) - 1)

            'process continues with this sub procedure
            AfterRolling()
        End If
    End Sub


End Class
