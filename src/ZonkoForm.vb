' Defines the main game window: a Windows Forms form holding the scorecard, dice pictures, menus
' and roll timer, plus the fields that track dice, rolls, turns and player scores. The constructor
' builds every control through InitializeComponent, and Dispose releases the designer's component
' container before the base form. Main starts the program by running this form on a
' single-threaded apartment thread. The winmm PlaySound import lets the form play audio through
' the Windows API.
Imports System.Convert
Imports System.Runtime.InteropServices

Partial Public Class ZonkoForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Every WithEvents control field stays Nothing until InitializeComponent assigns it, so
    ''' nothing may touch the controls before that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is True only for an explicit Dispose call, not finalization, so managed
        ' components are released only on that path.
        If disposing Then
            ' The components container can be Nothing when no designer component needed one, so it
            ' is checked before use.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base Form is disposed last, after the container, so the components are released
        ' before the window handle goes away.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means any Handles clause on these fields attaches when the field is assigned, and
    ''' assigning a new control moves the handlers to it. Most scoring rows pair a RadioButton, a
    ''' name Label and a ScoreLabel. Bonus, ZonkoBonus and Total have labels only.
    ''' </summary>
    Friend WithEvents OnesLabel As System.Windows.Forms.Label
    Friend WithEvents OnesRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TwosRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TwosLabel As System.Windows.Forms.Label
    Friend WithEvents FoursRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents FoursLabel As System.Windows.Forms.Label
    Friend WithEvents ThreesRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ThreesLabel As System.Windows.Forms.Label
    Friend WithEvents ThreeKindRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ThreeKindLabel As System.Windows.Forms.Label
    Friend WithEvents BonusLabel As System.Windows.Forms.Label
    Friend WithEvents SixesRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SixesLabel As System.Windows.Forms.Label
    Friend WithEvents FivesRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents FivesLabel As System.Windows.Forms.Label
    Friend WithEvents ChanceRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ChanceLabel As System.Windows.Forms.Label
    Friend WithEvents LargeStraightRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents LargeStraightLabel As System.Windows.Forms.Label
    Friend WithEvents SmallStraightRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SmallStraightLabel As System.Windows.Forms.Label
    Friend WithEvents FullHouseRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents FullHouseLabel As System.Windows.Forms.Label
    Friend WithEvents FourKindRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents FourKindLabel As System.Windows.Forms.Label
    Friend WithEvents OnesScoreLabel As System.Windows.Forms.Label
    Friend WithEvents ScoreGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents TwosScoreLabel As System.Windows.Forms.Label
    Friend WithEvents FoursScoreLabel As System.Windows.Forms.Label
    Friend WithEvents ThreesScoreLabel As System.Windows.Forms.Label
    Friend WithEvents ThreeKindScoreLabel As System.Windows.Forms.Label
    Friend WithEvents BonusScoreLabel As System.Windows.Forms.Label
    Friend WithEvents ZonkoLabel As System.Windows.Forms.Label
    Friend WithEvents ZonkoRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ZonkoScoreLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' MainMenu and MenuItem are the classic Windows Forms menu classes, not MenuStrip.
    ''' </summary>
    Friend WithEvents ZonkoMainMenu As System.Windows.Forms.MainMenu
    Friend WithEvents ZonkoBonusScoreLabel As System.Windows.Forms.Label
    Friend WithEvents ZonkoBonusLabel As System.Windows.Forms.Label
    Friend WithEvents FileScoresMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents DiceImageList As System.Windows.Forms.ImageList
    Friend WithEvents Separator2MenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents Separator1MenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents ClearScoresMenuItem As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can update the dice
    ''' pictures directly.
    ''' </summary>
    Friend WithEvents DiceRollTimer As System.Windows.Forms.Timer
    Friend WithEvents SoundMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents SoundOnMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents SoundOffMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents AboutMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents Die4SelectPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents FileExitMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents FileNewMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents Die3SelectPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents FileMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents SixesScoreLabel As System.Windows.Forms.Label
    Friend WithEvents FivesScoreLabel As System.Windows.Forms.Label
    Friend WithEvents ChanceScoreLabel As System.Windows.Forms.Label
    Friend WithEvents LargeStraightScoreLabel As System.Windows.Forms.Label
    Friend WithEvents SmallStraightScoreLabel As System.Windows.Forms.Label
    Friend WithEvents NextButton As System.Windows.Forms.Button
    Friend WithEvents FullHouseScoreLabel As System.Windows.Forms.Label
    Friend WithEvents FourKindScoreLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents TotalScoreLabel As System.Windows.Forms.Label
    Friend WithEvents PlayerNameLabel As System.Windows.Forms.Label
    Friend WithEvents Die1PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Die2SelectPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Die2PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Die4PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Die3PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Die5PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Die1SelectPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents RollButton As System.Windows.Forms.Button
    Friend WithEvents Die5SelectPictureBox As System.Windows.Forms.PictureBox
#End Region

    ''' <summary>
    ''' Short is a 16-bit signed integer, covering -32768 to 32767.
    ''' </summary>
    Private mshrRollNumber As Short
    ''' <summary>
    ''' VB array bounds are inclusive, so (4) gives five slots, indices 0 to 4, the same count as
    ''' the five die picture boxes.
    ''' </summary>
    Private mshrDieValue(4) As Short
    Private mshrCurrentPlayer As Short
    Private mshrTurnNumber As Short
    Private mshrTimerCounter As Short
    ''' <summary>
    ''' Upper bounds 9 and 15 give a 10 by 16 grid of strings. Each slot starts as Nothing until it
    ''' is assigned.
    ''' </summary>
    Private mstrPlayerScore(9, 15) As String
    ''' <summary>
    ''' Five flags, indices 0 to 4, the same size as mshrDieValue, all starting False.
    ''' </summary>
    Private mblnDieSelected(4) As Boolean
    Private mblnGotZonko As Boolean
    Private mblnGotZonkoBonus As Boolean

    ''' <summary>
    ''' Ansi marshals lpszName as an ANSI string to match the PlaySoundA entry point. Whether
    ''' lpszName is read as a file name or some other sound name depends on the dwFlags bits passed.
    ''' </summary>
    Private Declare Ansi Function PlaySound Lib "winmm.dll" Alias "PlaySoundA" (ByVal lpszName As String, ByVal hModule As Integer, ByVal dwFlags As Integer) As Long

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for COM-based features such as the
    ''' clipboard, drag and drop and common dialogs.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' Application.Run shows the form and pumps messages until it closes, then Main returns and
        ' the program ends.
        Application.Run(New ZonkoForm())
    End Sub

End Class
