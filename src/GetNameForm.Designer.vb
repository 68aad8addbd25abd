Partial Class GetNameForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GetNameLabel As System.Windows.Forms.Label
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OKButton As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GetNameLabel = New System.Windows.Forms.Label
        Me.NameTextBox = New System.Windows.Forms.TextBox
        Me.OKButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'GetNameLabel
        '
        Me.GetNameLabel.AutoSize = True
        Me.GetNameLabel.Location = New System.Drawing.Point(49, 22)
        Me.GetNameLabel.Name = "GetNameLabel"
        Me.GetNameLabel.Size = New System.Drawing.Size(0, 13)
        Me.GetNameLabel.TabIndex = 0
        '
        'NameTextBox
        '
        Me.NameTextBox.Location = New System.Drawing.Point(51, 55)
        Me.NameTextBox.MaxLength = 12
        Me.NameTextBox.Name = "NameTextBox"
        Me.NameTextBox.Size = New System.Drawing.Size(119, 20)
        Me.NameTextBox.TabIndex = 1
        Me.NameTextBox.Text = ""
        '
        'OKButton
        '
        Me.OKButton.Location = New System.Drawing.Point(73, 104)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.TabIndex = 2
        Me.OKButton.Text = "OK"
        '
        'GetNameForm
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(221, 140)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.OKButton, Me.NameTextBox, Me.GetNameLabel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "GetNameForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Name Entry"
        Me.ResumeLayout(False)

    End Sub

End Class
