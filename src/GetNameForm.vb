Public Class GetNameForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' The dialog has no close box, so it stays open until a non-blank, unused name is entered.
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click

        Dim intCounter As Integer
        Dim blnValidName As Boolean

        blnValidName = True

        If NameTextBox.Text = "" Then
            MessageBox.Show("Please enter a name.", "Name Entry", MessageBoxButtons.OK, MessageBoxIcon.Information)
            NameTextBox.Focus()
            blnValidName = False
        End If

        'Check names to see that two players don't have the same name
        For intCounter = 1 To SharedClass.shrNumberOfPlayers
            ' Slots are zero-based, and blank slots belong to unnamed players, so they never count
            ' as a duplicate.
            If SharedClass.strPlayerName(intCounter - 1) = NameTextBox.Text And SharedClass.strPlayerName(intCounter - 1) <> "" Then
                MessageBox.Show("Two players cannot have the same name.", "Name Entry", MessageBoxButtons.OK, MessageBoxIcon.Information)
                NameTextBox.SelectAll()
                NameTextBox.Focus()
                blnValidName = False
            End If
        Next

        If blnValidName = True Then
            Me.Close()
        End If

    End Sub

    Private Sub GetNameForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' shrPlayerNumber must be set before the form is shown.
        GetNameLabel.Text = "What is player " & SharedClass.shrPlayerNumber & "'s name?"
    End Sub
End Class
