''' <summary>
''' Collects the number of players and closes only when the entered value is from 1 to 10, otherwise
''' warning and reselecting the text for retyping. Period and minus keypresses are discarded, so
''' decimals and negatives cannot be typed.
''' </summary>
Public Class PlayerNumberForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click

        ' Val reads the displayed text, so a typed "12" gives 12 and is rejected here.
        If Val(PlayerNumberNumericUpDown.Text) < 1 Or Val(PlayerNumberNumericUpDown.Text) > 10 Then
            MessageBox.Show("The number of players must be between 1 and 10.", "Number of Players", MessageBoxButtons.OK, _
                MessageBoxIcon.Information)
            PlayerNumberNumericUpDown.Focus()
            PlayerNumberNumericUpDown.Select(0, PlayerNumberNumericUpDown.Text.Length)
        Else
            Me.Close()
        End If

    End Sub

    Private Sub PlayerNumberNumericUpDown_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PlayerNumberNumericUpDown.KeyPress

        If e.KeyChar = "." Then
            e.Handled = True
        End If

        If e.KeyChar = "-" Then
            e.Handled = True
        End If

    End Sub

    Private Sub PlayerNumberForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Selecting the whole value lets the first keystroke replace it.
        PlayerNumberNumericUpDown.Select(0, PlayerNumberNumericUpDown.Text.Length)
    End Sub
End Class
