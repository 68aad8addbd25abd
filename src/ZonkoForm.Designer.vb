Option Explicit On 

Imports System

Partial Public Class ZonkoForm
	Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ZonkoForm))
		Me.OnesLabel = New System.Windows.Forms.Label
		Me.OnesRadioButton = New System.Windows.Forms.RadioButton
		Me.TwosRadioButton = New System.Windows.Forms.RadioButton
		Me.TwosLabel = New System.Windows.Forms.Label
		Me.FoursRadioButton = New System.Windows.Forms.RadioButton
		Me.FoursLabel = New System.Windows.Forms.Label
		Me.ThreesRadioButton = New System.Windows.Forms.RadioButton
		Me.ThreesLabel = New System.Windows.Forms.Label
		Me.ThreeKindRadioButton = New System.Windows.Forms.RadioButton
		Me.ThreeKindLabel = New System.Windows.Forms.Label
		Me.BonusLabel = New System.Windows.Forms.Label
		Me.SixesRadioButton = New System.Windows.Forms.RadioButton
		Me.SixesLabel = New System.Windows.Forms.Label
		Me.FivesRadioButton = New System.Windows.Forms.RadioButton
		Me.FivesLabel = New System.Windows.Forms.Label
		Me.TotalLabel = New System.Windows.Forms.Label
		Me.ChanceRadioButton = New System.Windows.Forms.RadioButton
		Me.ChanceLabel = New System.Windows.Forms.Label
		Me.ZonkoRadioButton = New System.Windows.Forms.RadioButton
		Me.ZonkoLabel = New System.Windows.Forms.Label
		Me.LargeStraightRadioButton = New System.Windows.Forms.RadioButton
		Me.LargeStraightLabel = New System.Windows.Forms.Label
		Me.SmallStraightRadioButton = New System.Windows.Forms.RadioButton
		Me.SmallStraightLabel = New System.Windows.Forms.Label
		Me.FullHouseRadioButton = New System.Windows.Forms.RadioButton
		Me.FullHouseLabel = New System.Windows.Forms.Label
		Me.FourKindRadioButton = New System.Windows.Forms.RadioButton
		Me.FourKindLabel = New System.Windows.Forms.Label
		Me.OnesScoreLabel = New System.Windows.Forms.Label
		Me.TwosScoreLabel = New System.Windows.Forms.Label
		Me.FoursScoreLabel = New System.Windows.Forms.Label
		Me.ThreesScoreLabel = New System.Windows.Forms.Label
		Me.ThreeKindScoreLabel = New System.Windows.Forms.Label
		Me.BonusScoreLabel = New System.Windows.Forms.Label
		Me.SixesScoreLabel = New System.Windows.Forms.Label
		Me.FivesScoreLabel = New System.Windows.Forms.Label
		Me.TotalScoreLabel = New System.Windows.Forms.Label
		Me.ChanceScoreLabel = New System.Windows.Forms.Label
		Me.ZonkoScoreLabel = New System.Windows.Forms.Label
		Me.LargeStraightScoreLabel = New System.Windows.Forms.Label
		Me.SmallStraightScoreLabel = New System.Windows.Forms.Label
		Me.FullHouseScoreLabel = New System.Windows.Forms.Label
		Me.FourKindScoreLabel = New System.Windows.Forms.Label
		Me.ScoreGroupBox = New System.Windows.Forms.GroupBox
		Me.ZonkoBonusLabel = New System.Windows.Forms.Label
		Me.ZonkoBonusScoreLabel = New System.Windows.Forms.Label
		Me.PlayerNameLabel = New System.Windows.Forms.Label
		Me.Die1PictureBox = New System.Windows.Forms.PictureBox
		Me.Die2PictureBox = New System.Windows.Forms.PictureBox
		Me.Die4PictureBox = New System.Windows.Forms.PictureBox
		Me.Die3PictureBox = New System.Windows.Forms.PictureBox
		Me.Die5PictureBox = New System.Windows.Forms.PictureBox
		Me.Die1SelectPictureBox = New System.Windows.Forms.PictureBox
		Me.Die2SelectPictureBox = New System.Windows.Forms.PictureBox
		Me.Die3SelectPictureBox = New System.Windows.Forms.PictureBox
		Me.Die4SelectPictureBox = New System.Windows.Forms.PictureBox
		Me.Die5SelectPictureBox = New System.Windows.Forms.PictureBox
		Me.RollButton = New System.Windows.Forms.Button
		Me.NextButton = New System.Windows.Forms.Button
		Me.ZonkoMainMenu = New System.Windows.Forms.MainMenu
		Me.FileMenuItem = New System.Windows.Forms.MenuItem
		Me.FileNewMenuItem = New System.Windows.Forms.MenuItem
		Me.Separator1MenuItem = New System.Windows.Forms.MenuItem
		Me.FileScoresMenuItem = New System.Windows.Forms.MenuItem
		Me.ClearScoresMenuItem = New System.Windows.Forms.MenuItem
		Me.Separator2MenuItem = New System.Windows.Forms.MenuItem
		Me.FileExitMenuItem = New System.Windows.Forms.MenuItem
		Me.SoundMenuItem = New System.Windows.Forms.MenuItem
		Me.SoundOnMenuItem = New System.Windows.Forms.MenuItem
		Me.SoundOffMenuItem = New System.Windows.Forms.MenuItem
		Me.AboutMenuItem = New System.Windows.Forms.MenuItem
		Me.DiceImageList = New System.Windows.Forms.ImageList(Me.components)
		Me.DiceRollTimer = New System.Windows.Forms.Timer(Me.components)
		Me.ScoreGroupBox.SuspendLayout()
		Me.SuspendLayout()
		'
		'OnesLabel
		'
		Me.OnesLabel.AutoSize = True
		Me.OnesLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OnesLabel.Location = New System.Drawing.Point(30, 18)
		Me.OnesLabel.Name = "OnesLabel"
		Me.OnesLabel.Size = New System.Drawing.Size(34, 13)
		Me.OnesLabel.TabIndex = 1
		Me.OnesLabel.Text = "Ones:"
		'
		'OnesRadioButton
		'
		Me.OnesRadioButton.Location = New System.Drawing.Point(14, 18)
		Me.OnesRadioButton.Name = "OnesRadioButton"
		Me.OnesRadioButton.Size = New System.Drawing.Size(12, 15)
		Me.OnesRadioButton.TabIndex = 0
		'
		'TwosRadioButton
		'
		Me.TwosRadioButton.Location = New System.Drawing.Point(14, 43)
		Me.TwosRadioButton.Name = "TwosRadioButton"
		Me.TwosRadioButton.Size = New System.Drawing.Size(12, 15)
		Me.TwosRadioButton.TabIndex = 3
		'
		'TwosLabel
		'
		Me.TwosLabel.AutoSize = True
		Me.TwosLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TwosLabel.Location = New System.Drawing.Point(30, 43)
		Me.TwosLabel.Name = "TwosLabel"
		Me.TwosLabel.Size = New System.Drawing.Size(34, 13)
		Me.TwosLabel.TabIndex = 4
		Me.TwosLabel.Text = "Twos:"
		'
		'FoursRadioButton
		'
		Me.FoursRadioButton.Location = New System.Drawing.Point(14, 93)
		Me.FoursRadioButton.Name = "FoursRadioButton"
		Me.FoursRadioButton.Size = New System.Drawing.Size(12, 15)
		Me.FoursRadioButton.TabIndex = 9
		'
		'FoursLabel
		'
		Me.FoursLabel.AutoSize = True
		Me.FoursLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FoursLabel.Location = New System.Drawing.Point(30, 93)
		Me.FoursLabel.Name = "FoursLabel"
		Me.FoursLabel.Size = New System.Drawing.Size(36, 13)
		Me.FoursLabel.TabIndex = 10
		Me.FoursLabel.Text = "Fours:"
		'
		'ThreesRadioButton
		'
		Me.ThreesRadioButton.Location = New System.Drawing.Point(14, 68)
		Me.ThreesRadioButton.Name = "ThreesRadioButton"
		Me.ThreesRadioButton.Size = New System.Drawing.Size(12, 15)
		Me.ThreesRadioButton.TabIndex = 6
		'
		'ThreesLabel
		'
		Me.ThreesLabel.AutoSize = True
		Me.ThreesLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ThreesLabel.Location = New System.Drawing.Point(30, 68)
		Me.ThreesLabel.Name = "ThreesLabel"
		Me.ThreesLabel.Size = New System.Drawing.Size(43, 13)
		Me.ThreesLabel.TabIndex = 7
		Me.ThreesLabel.Text = "Threes:"
		'
		'ThreeKindRadioButton
		'
		Me.ThreeKindRadioButton.Location = New System.Drawing.Point(14, 193)
		Me.ThreeKindRadioButton.Name = "ThreeKindRadioButton"
		Me.ThreeKindRadioButton.Size = New System.Drawing.Size(12, 15)
		Me.ThreeKindRadioButton.TabIndex = 20
		'
		'ThreeKindLabel
		'
		Me.ThreeKindLabel.AutoSize = True
		Me.ThreeKindLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ThreeKindLabel.Location = New System.Drawing.Point(30, 193)
		Me.ThreeKindLabel.Name = "ThreeKindLabel"
		Me.ThreeKindLabel.Size = New System.Drawing.Size(85, 13)
		Me.ThreeKindLabel.TabIndex = 21
		Me.ThreeKindLabel.Text = "Three of a Kind:"
		'
		'BonusLabel
		'
		Me.BonusLabel.AutoSize = True
		Me.BonusLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BonusLabel.Location = New System.Drawing.Point(30, 168)
		Me.BonusLabel.Name = "BonusLabel"
		Me.BonusLabel.Size = New System.Drawing.Size(39, 13)
		Me.BonusLabel.TabIndex = 18
		Me.BonusLabel.Text = "Bonus:"
		'
		'SixesRadioButton
		'
		Me.SixesRadioButton.Location = New System.Drawing.Point(14, 143)
		Me.SixesRadioButton.Name = "SixesRadioButton"
		Me.SixesRadioButton.Size = New System.Drawing.Size(12, 15)
		Me.SixesRadioButton.TabIndex = 15
		'
		'SixesLabel
		'
		Me.SixesLabel.AutoSize = True
		Me.SixesLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SixesLabel.Location = New System.Drawing.Point(30, 143)
		Me.SixesLabel.Name = "SixesLabel"
		Me.SixesLabel.Size = New System.Drawing.Size(35, 13)
		Me.SixesLabel.TabIndex = 16
		Me.SixesLabel.Text = "Sixes:"
		'
		'FivesRadioButton
		'
		Me.FivesRadioButton.Location = New System.Drawing.Point(14, 118)
		Me.FivesRadioButton.Name = "FivesRadioButton"
		Me.FivesRadioButton.Size = New System.Drawing.Size(12, 15)
		Me.FivesRadioButton.TabIndex = 12
		'
		'FivesLabel
		'
		Me.FivesLabel.AutoSize = True
		Me.FivesLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FivesLabel.Location = New System.Drawing.Point(30, 118)
		Me.FivesLabel.Name = "FivesLabel"
		Me.FivesLabel.Size = New System.Drawing.Size(34, 13)
		Me.FivesLabel.TabIndex = 13
		Me.FivesLabel.Text = "Fives:"
		'
		'TotalLabel
		'
		Me.TotalLabel.AutoSize = True
		Me.TotalLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TotalLabel.Location = New System.Drawing.Point(52, 467)
		Me.TotalLabel.Name = "TotalLabel"
		Me.TotalLabel.Size = New System.Drawing.Size(41, 15)
		Me.TotalLabel.TabIndex = 3
		Me.TotalLabel.Text = "Total:"
		Me.TotalLabel.Visible = False
		'
		'ChanceRadioButton
		'
		Me.ChanceRadioButton.Location = New System.Drawing.Point(14, 368)
		Me.ChanceRadioButton.Name = "ChanceRadioButton"
		Me.ChanceRadioButton.Size = New System.Drawing.Size(12, 15)
		Me.ChanceRadioButton.TabIndex = 41
		'
		'ChanceLabel
		'
		Me.ChanceLabel.AutoSize = True
		Me.ChanceLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ChanceLabel.Location = New System.Drawing.Point(30, 368)
		Me.ChanceLabel.Name = "ChanceLabel"
		Me.ChanceLabel.Size = New System.Drawing.Size(46, 13)
		Me.ChanceLabel.TabIndex = 42
		Me.ChanceLabel.Text = "Chance:"
		'
		'ZonkoRadioButton
		'
		Me.ZonkoRadioButton.Location = New System.Drawing.Point(14, 318)
		Me.ZonkoRadioButton.Name = "ZonkoRadioButton"
		Me.ZonkoRadioButton.Size = New System.Drawing.Size(12, 15)
		Me.ZonkoRadioButton.TabIndex = 35
		'
		'ZonkoLabel
		'
		Me.ZonkoLabel.AutoSize = True
		Me.ZonkoLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ZonkoLabel.Location = New System.Drawing.Point(30, 318)
		Me.ZonkoLabel.Name = "ZonkoLabel"
		Me.ZonkoLabel.Size = New System.Drawing.Size(39, 13)
		Me.ZonkoLabel.TabIndex = 36
		Me.ZonkoLabel.Text = "Zonko:"
		'
		'LargeStraightRadioButton
		'
		Me.LargeStraightRadioButton.Location = New System.Drawing.Point(14, 293)
		Me.LargeStraightRadioButton.Name = "LargeStraightRadioButton"
		Me.LargeStraightRadioButton.Size = New System.Drawing.Size(12, 15)
		Me.LargeStraightRadioButton.TabIndex = 32
		'
		'LargeStraightLabel
		'
		Me.LargeStraightLabel.AutoSize = True
		Me.LargeStraightLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LargeStraightLabel.Location = New System.Drawing.Point(30, 293)
		Me.LargeStraightLabel.Name = "LargeStraightLabel"
		Me.LargeStraightLabel.Size = New System.Drawing.Size(78, 13)
		Me.LargeStraightLabel.TabIndex = 33
		Me.LargeStraightLabel.Text = "Large Straight:"
		'
		'SmallStraightRadioButton
		'
		Me.SmallStraightRadioButton.Location = New System.Drawing.Point(14, 268)
		Me.SmallStraightRadioButton.Name = "SmallStraightRadioButton"
		Me.SmallStraightRadioButton.Size = New System.Drawing.Size(12, 15)
		Me.SmallStraightRadioButton.TabIndex = 29
		'
		'SmallStraightLabel
		'
		Me.SmallStraightLabel.AutoSize = True
		Me.SmallStraightLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SmallStraightLabel.Location = New System.Drawing.Point(30, 268)
		Me.SmallStraightLabel.Name = "SmallStraightLabel"
		Me.SmallStraightLabel.Size = New System.Drawing.Size(78, 13)
		Me.SmallStraightLabel.TabIndex = 30
		Me.SmallStraightLabel.Text = "Small Straight:"
		'
		'FullHouseRadioButton
		'
		Me.FullHouseRadioButton.Location = New System.Drawing.Point(14, 243)
		Me.FullHouseRadioButton.Name = "FullHouseRadioButton"
		Me.FullHouseRadioButton.Size = New System.Drawing.Size(12, 15)
		Me.FullHouseRadioButton.TabIndex = 26
		'
		'FullHouseLabel
		'
		Me.FullHouseLabel.AutoSize = True
		Me.FullHouseLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FullHouseLabel.Location = New System.Drawing.Point(30, 243)
		Me.FullHouseLabel.Name = "FullHouseLabel"
		Me.FullHouseLabel.Size = New System.Drawing.Size(61, 13)
		Me.FullHouseLabel.TabIndex = 27
		Me.FullHouseLabel.Text = "Full House:"
		'
		'FourKindRadioButton
		'
		Me.FourKindRadioButton.Location = New System.Drawing.Point(14, 218)
		Me.FourKindRadioButton.Name = "FourKindRadioButton"
		Me.FourKindRadioButton.Size = New System.Drawing.Size(12, 15)
		Me.FourKindRadioButton.TabIndex = 23
		'
		'FourKindLabel
		'
		Me.FourKindLabel.AutoSize = True
		Me.FourKindLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FourKindLabel.Location = New System.Drawing.Point(30, 218)
		Me.FourKindLabel.Name = "FourKindLabel"
		Me.FourKindLabel.Size = New System.Drawing.Size(78, 13)
		Me.FourKindLabel.TabIndex = 24
		Me.FourKindLabel.Text = "Four of a Kind:"
		'
		'OnesScoreLabel
		'
		Me.OnesScoreLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.OnesScoreLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OnesScoreLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OnesScoreLabel.Location = New System.Drawing.Point(117, 18)
		Me.OnesScoreLabel.Name = "OnesScoreLabel"
		Me.OnesScoreLabel.Size = New System.Drawing.Size(28, 17)
		Me.OnesScoreLabel.TabIndex = 2
		Me.OnesScoreLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'TwosScoreLabel
		'
		Me.TwosScoreLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.TwosScoreLabel.Location = New System.Drawing.Point(117, 43)
		Me.TwosScoreLabel.Name = "TwosScoreLabel"
		Me.TwosScoreLabel.Size = New System.Drawing.Size(28, 17)
		Me.TwosScoreLabel.TabIndex = 5
		Me.TwosScoreLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'FoursScoreLabel
		'
		Me.FoursScoreLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.FoursScoreLabel.Location = New System.Drawing.Point(117, 93)
		Me.FoursScoreLabel.Name = "FoursScoreLabel"
		Me.FoursScoreLabel.Size = New System.Drawing.Size(28, 17)
		Me.FoursScoreLabel.TabIndex = 11
		Me.FoursScoreLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'ThreesScoreLabel
		'
		Me.ThreesScoreLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.ThreesScoreLabel.Location = New System.Drawing.Point(117, 68)
		Me.ThreesScoreLabel.Name = "ThreesScoreLabel"
		Me.ThreesScoreLabel.Size = New System.Drawing.Size(28, 17)
		Me.ThreesScoreLabel.TabIndex = 8
		Me.ThreesScoreLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'ThreeKindScoreLabel
		'
		Me.ThreeKindScoreLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.ThreeKindScoreLabel.Location = New System.Drawing.Point(117, 193)
		Me.ThreeKindScoreLabel.Name = "ThreeKindScoreLabel"
		Me.ThreeKindScoreLabel.Size = New System.Drawing.Size(28, 17)
		Me.ThreeKindScoreLabel.TabIndex = 22
		Me.ThreeKindScoreLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'BonusScoreLabel
		'
		Me.BonusScoreLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.BonusScoreLabel.Location = New System.Drawing.Point(117, 168)
		Me.BonusScoreLabel.Name = "BonusScoreLabel"
		Me.BonusScoreLabel.Size = New System.Drawing.Size(28, 17)
		Me.BonusScoreLabel.TabIndex = 19
		Me.BonusScoreLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'SixesScoreLabel
		'
		Me.SixesScoreLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.SixesScoreLabel.Location = New System.Drawing.Point(117, 143)
		Me.SixesScoreLabel.Name = "SixesScoreLabel"
		Me.SixesScoreLabel.Size = New System.Drawing.Size(28, 17)
		Me.SixesScoreLabel.TabIndex = 17
		Me.SixesScoreLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'FivesScoreLabel
		'
		Me.FivesScoreLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.FivesScoreLabel.Location = New System.Drawing.Point(117, 118)
		Me.FivesScoreLabel.Name = "FivesScoreLabel"
		Me.FivesScoreLabel.Size = New System.Drawing.Size(28, 17)
		Me.FivesScoreLabel.TabIndex = 14
		Me.FivesScoreLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'TotalScoreLabel
		'
		Me.TotalScoreLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.TotalScoreLabel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TotalScoreLabel.Location = New System.Drawing.Point(101, 467)
		Me.TotalScoreLabel.Name = "TotalScoreLabel"
		Me.TotalScoreLabel.Size = New System.Drawing.Size(42, 17)
		Me.TotalScoreLabel.TabIndex = 4
		Me.TotalScoreLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.TotalScoreLabel.Visible = False
		'
		'ChanceScoreLabel
		'
		Me.ChanceScoreLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.ChanceScoreLabel.Location = New System.Drawing.Point(117, 368)
		Me.ChanceScoreLabel.Name = "ChanceScoreLabel"
		Me.ChanceScoreLabel.Size = New System.Drawing.Size(28, 17)
		Me.ChanceScoreLabel.TabIndex = 43
		Me.ChanceScoreLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'ZonkoScoreLabel
		'
		Me.ZonkoScoreLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.ZonkoScoreLabel.Location = New System.Drawing.Point(117, 318)
		Me.ZonkoScoreLabel.Name = "ZonkoScoreLabel"
		Me.ZonkoScoreLabel.Size = New System.Drawing.Size(28, 17)
		Me.ZonkoScoreLabel.TabIndex = 37
		Me.ZonkoScoreLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'LargeStraightScoreLabel
		'
		Me.LargeStraightScoreLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.LargeStraightScoreLabel.Location = New System.Drawing.Point(117, 293)
		Me.LargeStraightScoreLabel.Name = "LargeStraightScoreLabel"
		Me.LargeStraightScoreLabel.Size = New System.Drawing.Size(28, 17)
		Me.LargeStraightScoreLabel.TabIndex = 34
		Me.LargeStraightScoreLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'SmallStraightScoreLabel
		'
		Me.SmallStraightScoreLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.SmallStraightScoreLabel.Location = New System.Drawing.Point(117, 268)
		Me.SmallStraightScoreLabel.Name = "SmallStraightScoreLabel"
		Me.SmallStraightScoreLabel.Size = New System.Drawing.Size(28, 17)
		Me.SmallStraightScoreLabel.TabIndex = 31
		Me.SmallStraightScoreLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'FullHouseScoreLabel
		'
		Me.FullHouseScoreLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.FullHouseScoreLabel.Location = New System.Drawing.Point(117, 243)
		Me.FullHouseScoreLabel.Name = "FullHouseScoreLabel"
		Me.FullHouseScoreLabel.Size = New System.Drawing.Size(28, 17)
		Me.FullHouseScoreLabel.TabIndex = 28
		Me.FullHouseScoreLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'FourKindScoreLabel
		'
		Me.FourKindScoreLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.FourKindScoreLabel.Location = New System.Drawing.Point(117, 218)
		Me.FourKindScoreLabel.Name = "FourKindScoreLabel"
		Me.FourKindScoreLabel.Size = New System.Drawing.Size(28, 17)
		Me.FourKindScoreLabel.TabIndex = 25
		Me.FourKindScoreLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'ScoreGroupBox
		'
		Me.ScoreGroupBox.Controls.AddRange(New System.Windows.Forms.Control() {Me.FoursRadioButton, Me.ThreeKindScoreLabel, Me.LargeStraightScoreLabel, Me.ZonkoScoreLabel, Me.ChanceScoreLabel, Me.TwosRadioButton, Me.FourKindRadioButton, Me.TwosLabel, Me.ZonkoLabel, Me.ZonkoRadioButton, Me.FivesScoreLabel, Me.FullHouseLabel, Me.ChanceLabel, Me.ChanceRadioButton, Me.BonusScoreLabel, Me.SixesScoreLabel, Me.OnesScoreLabel, Me.OnesRadioButton, Me.SmallStraightScoreLabel, Me.LargeStraightLabel, Me.ThreesRadioButton, Me.ThreesLabel, Me.FullHouseScoreLabel, Me.SmallStraightLabel, Me.OnesLabel, Me.FoursScoreLabel, Me.ThreesScoreLabel, Me.FullHouseRadioButton, Me.FourKindLabel, Me.BonusLabel, Me.FourKindScoreLabel, Me.ThreeKindLabel, Me.SixesRadioButton, Me.ThreeKindRadioButton, Me.SixesLabel, Me.FivesLabel, Me.FivesRadioButton, Me.LargeStraightRadioButton, Me.TwosScoreLabel, Me.SmallStraightRadioButton, Me.FoursLabel, Me.ZonkoBonusLabel, Me.ZonkoBonusScoreLabel})
		Me.ScoreGroupBox.Location = New System.Drawing.Point(21, 55)
		Me.ScoreGroupBox.Name = "ScoreGroupBox"
		Me.ScoreGroupBox.Size = New System.Drawing.Size(160, 398)
		Me.ScoreGroupBox.TabIndex = 2
		Me.ScoreGroupBox.TabStop = False
		Me.ScoreGroupBox.Visible = False
		'
		'ZonkoBonusLabel
		'
		Me.ZonkoBonusLabel.AutoSize = True
		Me.ZonkoBonusLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ZonkoBonusLabel.Location = New System.Drawing.Point(30, 343)
		Me.ZonkoBonusLabel.Name = "ZonkoBonusLabel"
		Me.ZonkoBonusLabel.Size = New System.Drawing.Size(74, 13)
		Me.ZonkoBonusLabel.TabIndex = 39
		Me.ZonkoBonusLabel.Text = "Zonko Bonus:"
		'
		'ZonkoBonusScoreLabel
		'
		Me.ZonkoBonusScoreLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.ZonkoBonusScoreLabel.Location = New System.Drawing.Point(117, 343)
		Me.ZonkoBonusScoreLabel.Name = "ZonkoBonusScoreLabel"
		Me.ZonkoBonusScoreLabel.Size = New System.Drawing.Size(28, 17)
		Me.ZonkoBonusScoreLabel.TabIndex = 40
		Me.ZonkoBonusScoreLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'PlayerNameLabel
		'
		Me.PlayerNameLabel.AutoSize = True
		Me.PlayerNameLabel.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PlayerNameLabel.Location = New System.Drawing.Point(340, 11)
		Me.PlayerNameLabel.Name = "PlayerNameLabel"
		Me.PlayerNameLabel.Size = New System.Drawing.Size(0, 28)
		Me.PlayerNameLabel.TabIndex = 5
		Me.PlayerNameLabel.Visible = False
		'
		'Die1PictureBox
		'
		Me.Die1PictureBox.Image = CType(resources.GetObject("Die1PictureBox.Image"), System.Drawing.Bitmap)
		Me.Die1PictureBox.Location = New System.Drawing.Point(204, 198)
		Me.Die1PictureBox.Name = "Die1PictureBox"
		Me.Die1PictureBox.Size = New System.Drawing.Size(65, 65)
		Me.Die1PictureBox.TabIndex = 46
		Me.Die1PictureBox.TabStop = False
		Me.Die1PictureBox.Visible = False
		'
		'Die2PictureBox
		'
		Me.Die2PictureBox.Image = CType(resources.GetObject("Die2PictureBox.Image"), System.Drawing.Bitmap)
		Me.Die2PictureBox.Location = New System.Drawing.Point(301, 198)
		Me.Die2PictureBox.Name = "Die2PictureBox"
		Me.Die2PictureBox.Size = New System.Drawing.Size(65, 65)
		Me.Die2PictureBox.TabIndex = 47
		Me.Die2PictureBox.TabStop = False
		Me.Die2PictureBox.Visible = False
		'
		'Die4PictureBox
		'
		Me.Die4PictureBox.Image = CType(resources.GetObject("Die4PictureBox.Image"), System.Drawing.Bitmap)
		Me.Die4PictureBox.Location = New System.Drawing.Point(495, 198)
		Me.Die4PictureBox.Name = "Die4PictureBox"
		Me.Die4PictureBox.Size = New System.Drawing.Size(65, 65)
		Me.Die4PictureBox.TabIndex = 49
		Me.Die4PictureBox.TabStop = False
		Me.Die4PictureBox.Visible = False
		'
		'Die3PictureBox
		'
		Me.Die3PictureBox.Image = CType(resources.GetObject("Die3PictureBox.Image"), System.Drawing.Bitmap)
		Me.Die3PictureBox.Location = New System.Drawing.Point(398, 198)
		Me.Die3PictureBox.Name = "Die3PictureBox"
		Me.Die3PictureBox.Size = New System.Drawing.Size(65, 65)
		Me.Die3PictureBox.TabIndex = 48
		Me.Die3PictureBox.TabStop = False
		Me.Die3PictureBox.Visible = False
		'
		'Die5PictureBox
		'
		Me.Die5PictureBox.Image = CType(resources.GetObject("Die5PictureBox.Image"), System.Drawing.Bitmap)
		Me.Die5PictureBox.Location = New System.Drawing.Point(592, 198)
		Me.Die5PictureBox.Name = "Die5PictureBox"
		Me.Die5PictureBox.Size = New System.Drawing.Size(65, 65)
		Me.Die5PictureBox.TabIndex = 50
		Me.Die5PictureBox.TabStop = False
		Me.Die5PictureBox.Visible = False
		'
		'Die1SelectPictureBox
		'
		Me.Die1SelectPictureBox.BackColor = System.Drawing.Color.Crimson
		Me.Die1SelectPictureBox.Location = New System.Drawing.Point(196, 190)
		Me.Die1SelectPictureBox.Name = "Die1SelectPictureBox"
		Me.Die1SelectPictureBox.Size = New System.Drawing.Size(81, 81)
		Me.Die1SelectPictureBox.TabIndex = 51
		Me.Die1SelectPictureBox.TabStop = False
		Me.Die1SelectPictureBox.Visible = False
		'
		'Die2SelectPictureBox
		'
		Me.Die2SelectPictureBox.BackColor = System.Drawing.Color.Crimson
		Me.Die2SelectPictureBox.Location = New System.Drawing.Point(293, 190)
		Me.Die2SelectPictureBox.Name = "Die2SelectPictureBox"
		Me.Die2SelectPictureBox.Size = New System.Drawing.Size(81, 81)
		Me.Die2SelectPictureBox.TabIndex = 52
		Me.Die2SelectPictureBox.TabStop = False
		Me.Die2SelectPictureBox.Visible = False
		'
		'Die3SelectPictureBox
		'
		Me.Die3SelectPictureBox.BackColor = System.Drawing.Color.Crimson
		Me.Die3SelectPictureBox.Location = New System.Drawing.Point(390, 190)
		Me.Die3SelectPictureBox.Name = "Die3SelectPictureBox"
		Me.Die3SelectPictureBox.Size = New System.Drawing.Size(81, 81)
		Me.Die3SelectPictureBox.TabIndex = 53
		Me.Die3SelectPictureBox.TabStop = False
		Me.Die3SelectPictureBox.Visible = False
		'
		'Die4SelectPictureBox
		'
		Me.Die4SelectPictureBox.BackColor = System.Drawing.Color.Crimson
		Me.Die4SelectPictureBox.Location = New System.Drawing.Point(487, 190)
		Me.Die4SelectPictureBox.Name = "Die4SelectPictureBox"
		Me.Die4SelectPictureBox.Size = New System.Drawing.Size(81, 81)
		Me.Die4SelectPictureBox.TabIndex = 54
		Me.Die4SelectPictureBox.TabStop = False
		Me.Die4SelectPictureBox.Visible = False
		'
		'Die5SelectPictureBox
		'
		Me.Die5SelectPictureBox.BackColor = System.Drawing.Color.Crimson
		Me.Die5SelectPictureBox.Location = New System.Drawing.Point(584, 190)
		Me.Die5SelectPictureBox.Name = "Die5SelectPictureBox"
		Me.Die5SelectPictureBox.Size = New System.Drawing.Size(81, 81)
		Me.Die5SelectPictureBox.TabIndex = 55
		Me.Die5SelectPictureBox.TabStop = False
		Me.Die5SelectPictureBox.Visible = False
		'
		'RollButton
		'
		Me.RollButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RollButton.Location = New System.Drawing.Point(374, 299)
		Me.RollButton.Name = "RollButton"
		Me.RollButton.Size = New System.Drawing.Size(114, 27)
		Me.RollButton.TabIndex = 0
		Me.RollButton.Text = "First Roll"
		Me.RollButton.Visible = False
		'
		'NextButton
		'
		Me.NextButton.Enabled = False
		Me.NextButton.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.NextButton.Location = New System.Drawing.Point(590, 455)
		Me.NextButton.Name = "NextButton"
		Me.NextButton.Size = New System.Drawing.Size(75, 27)
		Me.NextButton.TabIndex = 1
		Me.NextButton.Text = "Next"
		Me.NextButton.Visible = False
		'
		'ZonkoMainMenu
		'
		Me.ZonkoMainMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.FileMenuItem, Me.SoundMenuItem, Me.AboutMenuItem})
		'
		'FileMenuItem
		'
		Me.FileMenuItem.Index = 0
		Me.FileMenuItem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.FileNewMenuItem, Me.Separator1MenuItem, Me.FileScoresMenuItem, Me.ClearScoresMenuItem, Me.Separator2MenuItem, Me.FileExitMenuItem})
		Me.FileMenuItem.Text = "&File"
		'
		'FileNewMenuItem
		'
		Me.FileNewMenuItem.Index = 0
		Me.FileNewMenuItem.Shortcut = System.Windows.Forms.Shortcut.CtrlN
		Me.FileNewMenuItem.Text = "&New Game"
		'
		'Separator1MenuItem
		'
		Me.Separator1MenuItem.Index = 1
		Me.Separator1MenuItem.Text = "-"
		'
		'FileScoresMenuItem
		'
		Me.FileScoresMenuItem.Index = 2
		Me.FileScoresMenuItem.Shortcut = System.Windows.Forms.Shortcut.CtrlV
		Me.FileScoresMenuItem.Text = "&View Top Scores"
		'
		'ClearScoresMenuItem
		'
		Me.ClearScoresMenuItem.Index = 3
		Me.ClearScoresMenuItem.Text = "&Clear Top Scores"
		'
		'Separator2MenuItem
		'
		Me.Separator2MenuItem.Index = 4
		Me.Separator2MenuItem.Text = "-"
		'
		'FileExitMenuItem
		'
		Me.FileExitMenuItem.Index = 5
		Me.FileExitMenuItem.Text = "E&xit"
		'
		'SoundMenuItem
		'
		Me.SoundMenuItem.Index = 1
		Me.SoundMenuItem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SoundOnMenuItem, Me.SoundOffMenuItem})
		Me.SoundMenuItem.Text = "&Sound"
		'
		'SoundOnMenuItem
		'
		Me.SoundOnMenuItem.Checked = True
		Me.SoundOnMenuItem.Index = 0
		Me.SoundOnMenuItem.RadioCheck = True
		Me.SoundOnMenuItem.Text = "&On"
		'
		'SoundOffMenuItem
		'
		Me.SoundOffMenuItem.Index = 1
		Me.SoundOffMenuItem.RadioCheck = True
		Me.SoundOffMenuItem.Text = "O&ff"
		'
		'AboutMenuItem
		'
		Me.AboutMenuItem.Index = 2
		Me.AboutMenuItem.Text = "&About"
		'
		'DiceImageList
		'
		Me.DiceImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
		Me.DiceImageList.ImageSize = New System.Drawing.Size(65, 65)
		Me.DiceImageList.ImageStream = CType(resources.GetObject("DiceImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.DiceImageList.TransparentColor = System.Drawing.Color.Transparent
		'
		'ZonkoForm
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
		Me.ClientSize = New System.Drawing.Size(680, 498)
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.NextButton, Me.RollButton, Me.Die5PictureBox, Me.Die4PictureBox, Me.Die3PictureBox, Me.Die2PictureBox, Me.Die1PictureBox, Me.PlayerNameLabel, Me.ScoreGroupBox, Me.TotalScoreLabel, Me.TotalLabel, Me.Die1SelectPictureBox, Me.Die2SelectPictureBox, Me.Die3SelectPictureBox, Me.Die4SelectPictureBox, Me.Die5SelectPictureBox})
		Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.Menu = Me.ZonkoMainMenu
		Me.Name = "ZonkoForm"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Zonko"
		Me.ScoreGroupBox.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

#End Region


End Class
