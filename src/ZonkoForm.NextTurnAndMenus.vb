Partial Public Class ZonkoForm
 Inherits System.Windows.Forms.Form


 Private Sub NextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextButton.Click
 '--------------------------------------------------------------------
 'This procedure executes when the Next button is clicked.  It updates
 'the appropriate information in the array and then checks to see if
 'the game is over.  If the game is not over then the appropriate
 'information is loaded for the next player.
 '--------------------------------------------------------------------

  'update the array for the current player
  Select Case True
   ' Select Case True stores the first checked category only. If no button is checked, no category
   ' cell is written, but the three lines after this still copy the bonus and total.
   Case OnesRadioButton.Checked
    mstrPlayerScore(mshrCurrentPlayer, 0) = OnesScoreLabel.Text
   Case TwosRadioButton.Checked
    mstrPlayerScore(mshrCurrentPlayer, 1) = TwosScoreLabel.Text
   Case ThreesRadioButton.Checked
    mstrPlayerScore(mshrCurrentPlayer, 2) = ThreesScoreLabel.Text
   Case FoursRadioButton.Checked
    mstrPlayerScore(mshrCurrentPlayer, 3) = FoursScoreLabel.Text
   Case FivesRadioButton.Checked
    mstrPlayerScore(mshrCurrentPlayer, 4) = FivesScoreLabel.Text
   Case SixesRadioButton.Checked
    mstrPlayerScore(mshrCurrentPlayer, 5) = SixesScoreLabel.Text
   Case ThreeKindRadioButton.Checked
    mstrPlayerScore(mshrCurrentPlayer, 7) = ThreeKindScoreLabel.Text
   Case FourKindRadioButton.Checked
    mstrPlayerScore(mshrCurrentPlayer, 8) = FourKindScoreLabel.Text
   Case FullHouseRadioButton.Checked
    mstrPlayerScore(mshrCurrentPlayer, 9) = FullHouseScoreLabel.Text
   Case SmallStraightRadioButton.Checked
    mstrPlayerScore(mshrCurrentPlayer, 10) = SmallStraightScoreLabel.Text
   Case LargeStraightRadioButton.Checked
    mstrPlayerScore(mshrCurrentPlayer, 11) = LargeStraightScoreLabel.Text
   Case ZonkoRadioButton.Checked
    mstrPlayerScore(mshrCurrentPlayer, 12) = ZonkoScoreLabel.Text
   Case ChanceRadioButton.Checked
    mstrPlayerScore(mshrCurrentPlayer, 14) = ChanceScoreLabel.Text
  End Select

  ' Bonus, Zonko bonus and total are copied every turn, whatever category was picked, because they
  ' are running values shown on the labels.
  mstrPlayerScore(mshrCurrentPlayer, 6) = BonusScoreLabel.Text
  mstrPlayerScore(mshrCurrentPlayer, 13) = ZonkoBonusScoreLabel.Text
  mstrPlayerScore(mshrCurrentPlayer, 15) = TotalScoreLabel.Text

  'advance to next player
  If mshrCurrentPlayer <> SharedClass.shrNumberOfPlayers - 1 Then
   mshrCurrentPlayer = CShort(mshrCurrentPlayer + 1)  'next player
  Else
   ' Turn numbers run from 0 to 12, which is thirteen rounds. The game ends only after the last
   ' player finishes turn 12.
   If mshrTurnNumber <> 12 Then
    mshrTurnNumber = CShort(mshrTurnNumber + 1)
    mshrCurrentPlayer = 0
   Else    'game has been completed
    ' This flag stops the next-player block at the end of this procedure from running. On restart
    ' the branch below does its own reset, because that block is skipped.
    SharedClass.blnJustFinished = True
    ' Hiding every control also hides TotalLabel. The Closing handler reads TotalLabel.Visible to
    ' decide whether a game is active, so quitting from here asks no question.
    For Each ctlControl As Control In Controls
     ctlControl.Visible = False
    Next

    Dim intPlayer As Integer
    'transfer player total scores to the shared variable
    For intPlayer = 0 To SharedClass.shrNumberOfPlayers - 1
     ' Val turns an empty cell into 0. CShort throws if a total goes past 32767.
     SharedClass.shrTotalScore(intPlayer) = CShort(Val(mstrPlayerScore(intPlayer, 15)))
    Next

    'show end of game report
    Dim frmFormToShow As New EndGameForm
    frmFormToShow.ShowDialog()

    'show top scores
    Dim frmDisplay As New TopScoreForm
    frmDisplay.ShowDialog()

    'ask if they want to play again
    Dim intResponse As Integer
    Dim intPlayerCount As Integer
    Dim intCount As Integer

    ' The two messages differ only in "player" and "players".
    If SharedClass.shrNumberOfPlayers = 1 Then
     intResponse = MessageBox.Show("Would you like to start over with the " & _
      "same player?", "Zonko", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
      MessageBoxDefaultButton.Button1)
    Else
     intResponse = MessageBox.Show("Would you like to start over with the " & _
      "same players?", "Zonko", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
      MessageBoxDefaultButton.Button1)
    End If

    If intResponse = DialogResult.Yes Then   'restart game
     'clear the array
     For intPlayerCount = 0 To 9     '0 to 9 is the range for shrNumberOfPlayers
      For intCount = 0 To 15
       mstrPlayerScore(intPlayerCount, intCount) = ""
      Next
     Next

     For intPlayerCount = 0 To 9
      ' Each total starts as "0" and not as "", so the total label shows a number on the first
      ' turn.
      mstrPlayerScore(intPlayerCount, 15) = "0"
     Next

     'make all controls visible
     For Each ctlControl As Control In Controls
      ctlControl.Visible = True
     Next

     'hide these controls
     Die1SelectPictureBox.Visible = False
     Die2SelectPictureBox.Visible = False
     Die3SelectPictureBox.Visible = False
     Die4SelectPictureBox.Visible = False
     Die5SelectPictureBox.Visible = False
     NextButton.Enabled = False

     Die1SelectPictureBox.Visible = False
     Die2SelectPictureBox.Visible = False
     Die3SelectPictureBox.Visible = False
     Die4SelectPictureBox.Visible = False
     Die5SelectPictureBox.Visible = False
     ' Image 0 of DiceImageList is the face shown before the first roll.
     Die1PictureBox.Image = DiceImageList.Images.Item(0)
     Die2PictureBox.Image = DiceImageList.Images.Item(0)
     Die3PictureBox.Image = DiceImageList.Images.Item(0)
     Die4PictureBox.Image = DiceImageList.Images.Item(0)
     Die5PictureBox.Image = DiceImageList.Images.Item(0)
     PlayerNameLabel.Text = SharedClass.strPlayerName(0)      'show first player's turn
     ' Centers the name on the form, shifted 3 pixels left. For example, a form 400 wide and a
     ' label 100 wide give Left = 147.
     Me.PlayerNameLabel.Left = (Width - PlayerNameLabel.Width) \ 2 - 3
     mshrRollNumber = 1          'set to one for first roll
     RollButton.Text = "First Roll"      'update text on button
     RollButton.Enabled = True          'make button available
     For Each ctlControl As Control In ScoreGroupBox.Controls
      If TypeOf ctlControl Is RadioButton Then
       Dim rdbButton As RadioButton = CType(ctlControl, RadioButton)
       rdbButton.Enabled = False
       rdbButton.Checked = False
      End If
     Next

     For Each ctlControl As Control In ScoreGroupBox.Controls
      If TypeOf ctlControl Is Label Then
       ' Labels ending in ":" are captions and keep their text. Every other label in the group is
       ' a score value and is blanked.
       If Not ctlControl.Text.EndsWith(":") Then
        ctlControl.Text = ""
       End If
      End If
     Next

     'set controls
     OnesScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
     TwosScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
     ThreesScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
     FoursScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
     FivesScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
     SixesScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
     BonusScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
     ThreeKindScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
     FourKindScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
     FullHouseScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
     SmallStraightScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
     LargeStraightScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
     ZonkoScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
     ZonkoBonusScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
     ChanceScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
     OnesScoreLabel.ForeColor = SystemColors.ControlText
     TwosScoreLabel.ForeColor = SystemColors.ControlText
     ThreesScoreLabel.ForeColor = SystemColors.ControlText
     FoursScoreLabel.ForeColor = SystemColors.ControlText
     FivesScoreLabel.ForeColor = SystemColors.ControlText
     SixesScoreLabel.ForeColor = SystemColors.ControlText
     BonusScoreLabel.ForeColor = SystemColors.ControlText
     ThreeKindScoreLabel.ForeColor = SystemColors.ControlText
     FourKindScoreLabel.ForeColor = SystemColors.ControlText
     FullHouseScoreLabel.ForeColor = SystemColors.ControlText
     SmallStraightScoreLabel.ForeColor = SystemColors.ControlText
     LargeStraightScoreLabel.ForeColor = SystemColors.ControlText
     ZonkoScoreLabel.ForeColor = SystemColors.ControlText
     ZonkoBonusScoreLabel.ForeColor = SystemColors.ControlText
     ChanceScoreLabel.ForeColor = SystemColors.ControlText

     ' One flag per die, indexes 0 to 4, matching Die1 to Die5.
     For intCount = 0 To 4
      'set all die as being unselected
      mblnDieSelected(intCount) = False
     Next intCount

     ' The restarted game begins at turn 0 with the first player, index 0.
     mshrTurnNumber = 0
     mshrCurrentPlayer = 0

     TotalScoreLabel.Text = "0"
    End If
   End If
  End If

  If Not SharedClass.blnJustFinished Then
   'load next player's info
   PlayerNameLabel.Text = SharedClass.strPlayerName(mshrCurrentPlayer)
   Me.PlayerNameLabel.Left = (Width - PlayerNameLabel.Width) \ 2 - 3
   Die1SelectPictureBox.Visible = False
   Die2SelectPictureBox.Visible = False
   Die3SelectPictureBox.Visible = False
   Die4SelectPictureBox.Visible = False
   Die5SelectPictureBox.Visible = False

   For Each ctlControl As Control In ScoreGroupBox.Controls
    If TypeOf ctlControl Is RadioButton Then
     Dim rdbButton As RadioButton = CType(ctlControl, RadioButton)
     rdbButton.Enabled = False
     rdbButton.Checked = False
    End If
   Next

   For Each ctlControl As Control In ScoreGroupBox.Controls
    If TypeOf ctlControl Is Label Then
     If Not ctlControl.Text.EndsWith(":") Then
      ctlControl.Text = ""
     End If
    End If
   Next

   ' The Roll button comes back only while a game is active, shown by TotalLabel being visible.
   If TotalLabel.Visible = True Then
    RollButton.Visible = True
   End If

   'set controls
   OnesScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
   TwosScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
   ThreesScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
   FoursScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
   FivesScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
   SixesScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
   BonusScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
   ThreeKindScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
   FourKindScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
   FullHouseScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
   SmallStraightScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
   LargeStraightScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
   ZonkoScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
   ZonkoBonusScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
   ChanceScoreLabel.Font = New Font("Tahoma", 8, FontStyle.Regular)
   OnesScoreLabel.ForeColor = SystemColors.ControlText
   TwosScoreLabel.ForeColor = SystemColors.ControlText
   ThreesScoreLabel.ForeColor = SystemColors.ControlText
   FoursScoreLabel.ForeColor = SystemColors.ControlText
   FivesScoreLabel.ForeColor = SystemColors.ControlText
   SixesScoreLabel.ForeColor = SystemColors.ControlText
   BonusScoreLabel.ForeColor = SystemColors.ControlText
   ThreeKindScoreLabel.ForeColor = SystemColors.ControlText
   FourKindScoreLabel.ForeColor = SystemColors.ControlText
   FullHouseScoreLabel.ForeColor = SystemColors.ControlText
   SmallStraightScoreLabel.ForeColor = SystemColors.ControlText
   LargeStraightScoreLabel.ForeColor = SystemColors.ControlText
   ZonkoScoreLabel.ForeColor = SystemColors.ControlText
   ZonkoBonusScoreLabel.ForeColor = SystemColors.ControlText
   ChanceScoreLabel.ForeColor = SystemColors.ControlText
   Dim intCount As Integer
   For intCount = 0 To 4
    'set all die as being unselected
    mblnDieSelected(intCount) = False
   Next intCount

   RollButton.Text = "First Roll"   'update text on button
   RollButton.Enabled = True         'make button available
   mshrRollNumber = 1         'set to one for first roll
   NextButton.Enabled = False

   ' Restores the next player's card. Cells never filled stay empty, so their labels show blank.
   OnesScoreLabel.Text = mstrPlayerScore(mshrCurrentPlayer, 0)
   TwosScoreLabel.Text = mstrPlayerScore(mshrCurrentPlayer, 1)
   ThreesScoreLabel.Text = mstrPlayerScore(mshrCurrentPlayer, 2)
   FoursScoreLabel.Text = mstrPlayerScore(mshrCurrentPlayer, 3)
   FivesScoreLabel.Text = mstrPlayerScore(mshrCurrentPlayer, 4)
   SixesScoreLabel.Text = mstrPlayerScore(mshrCurrentPlayer, 5)
   BonusScoreLabel.Text = mstrPlayerScore(mshrCurrentPlayer, 6)
   ThreeKindScoreLabel.Text = mstrPlayerScore(mshrCurrentPlayer, 7)
   FourKindScoreLabel.Text = mstrPlayerScore(mshrCurrentPlayer, 8)
   FullHouseScoreLabel.Text = mstrPlayerScore(mshrCurrentPlayer, 9)
   SmallStraightScoreLabel.Text = mstrPlayerScore(mshrCurrentPlayer, 10)
   LargeStraightScoreLabel.Text = mstrPlayerScore(mshrCurrentPlayer, 11)
   ZonkoScoreLabel.Text = mstrPlayerScore(mshrCurrentPlayer, 12)
   ChanceScoreLabel.Text = mstrPlayerScore(mshrCurrentPlayer, 14)
   TotalScoreLabel.Text = mstrPlayerScore(mshrCurrentPlayer, 15)

   ' A player who has no Zonko bonus yet has an empty cell, so it is shown as "0" rather than
   ' blank.
   If mstrPlayerScore(mshrCurrentPlayer, 13) = "" Then
    ZonkoBonusScoreLabel.Text = "0"
   Else
    ZonkoBonusScoreLabel.Text = mstrPlayerScore(mshrCurrentPlayer, 13)
   End If
  End If

 End Sub

 Private Sub FileExitMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileExitMenuItem.Click
 '--------------------------------------------------------------------
 'This procedure executes when Exit is selected.  It closes the program
 '--------------------------------------------------------------------

  Me.Close()

 End Sub

 Private Sub FileScoresMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileScoresMenuItem.Click
 '--------------------------------------------------------------------
 'This procedure executes when Top Scores is selected.  It shows
 'the top scores report
 '--------------------------------------------------------------------

  Dim frmDisplay As New TopScoreForm
  frmDisplay.ShowDialog()

 End Sub

 Private Sub ClearScoresMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearScoresMenuItem.Click
 '--------------------------------------------------------------------
 'This procedure executes when Clear Top Scores is selected.
 'It erases all the contents of the topscores.dat file
 '--------------------------------------------------------------------

  Dim intResponse As Integer
  intResponse = MessageBox.Show("Are you sure you want to clear the " & _
   "top scores?", "Zonko", MessageBoxButtons.YesNo, _
   MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
  ' CreateText makes an empty file, or empties an existing one, so all stored top scores are
  ' dropped.
  If intResponse = DialogResult.Yes Then
   Dim swFile As System.IO.StreamWriter = System.IO.File.CreateText(Application.StartupPath & "\topscores.dat")  'open a file to store it in
   swFile.Close()
  End If

 End Sub

 Private Sub SoundOnMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoundOnMenuItem.Click
 '--------------------------------------------------------------------
 'This procedure executes when Sound On is selected.
 '--------------------------------------------------------------------

  SoundOnMenuItem.Checked = True
  ' Sound On and Sound Off are kept opposite. Only SoundOnMenuItem.Checked is saved on close.
  SoundOffMenuItem.Checked = False

 End Sub

 Private Sub SoundOffMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoundOffMenuItem.Click
 '--------------------------------------------------------------------
 'This procedure executes when Sound Off is selected.
 '--------------------------------------------------------------------

  SoundOffMenuItem.Checked = True
  SoundOnMenuItem.Checked = False

 End Sub

 Private Sub AboutMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutMenuItem.Click
 '--------------------------------------------------------------------
 'This procedure executes when About is selected.  It shows the
 'about box
 '--------------------------------------------------------------------

  Dim frmAbout As New AboutForm
  frmAbout.ShowDialog()

 End Sub

 Private Sub ZonkoForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
 '--------------------------------------------------------------------
 'This procedure executes when the form loads.  It checks if the sound
 'setting file exists, if it does it accesses it.
 '--------------------------------------------------------------------

  If System.IO.File.Exists(Application.StartupPath & _
  "\soundsetting.dat") = True Then
   Dim srFile As System.IO.StreamReader
   Dim intSoundSetting As Integer
   srFile = System.IO.File.OpenText(Application.StartupPath & _
    "\soundsetting.dat")    'open the file to read it
   ' CInt throws if the first line is empty or not a number. Only 0 turns sound off; any other
   ' number leaves the menu as it was.
   intSoundSetting = CInt(srFile.ReadLine)      'read the stored setting
   srFile.Close()       'close the file

   'Set the sound setting
   If intSoundSetting = 0 Then
    SoundOffMenuItem.Checked = True
    SoundOnMenuItem.Checked = False
   End If
  End If

 End Sub

 Private Sub ZonkoForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
 '--------------------------------------------------------------------
 'This procedure checks to see if the total score label is visible
 '(meaning that a game is active).  If so then the player is asked
 'if they are sure that they want to exit.  If they decide not to exit
 'then the closing event is cancelled.
 '--------------------------------------------------------------------

  If TotalLabel.Visible = True Then
   ' The question is asked only while a game is active. After the end-of-game screen, TotalLabel
   ' is hidden and closing goes straight through.
   Dim objReturn As Object = MessageBox.Show("Are you sure you want to " & _
   "quit?", "Zonko", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, _
   MessageBoxDefaultButton.Button2)
   ' The dialog result is held in an Object, so this comparison is made late-bound against
   ' DialogResult.No.
   If objReturn = DialogResult.No Then
    'cancel event
    e.Cancel = True
   End If
  End If

  ' The sound setting is written on every close attempt, even one cancelled above. The file holds
  ' 1 or 0, which the Load handler reads back.
  Dim swFile As System.IO.StreamWriter = System.IO.File.CreateText(Application.StartupPath & _
    "\soundsetting.dat")
  'open a file to store it in
  If SoundOnMenuItem.Checked = True Then
   swFile.WriteLine(1)    'on
  Else
   swFile.WriteLine(0)    'off
  End If
  swFile.Close()       'close file

 End Sub

End Class
