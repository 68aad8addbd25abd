Partial Class PlayerNumberForm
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

    Friend WithEvents PlayerNumberLabel As System.Windows.Forms.Label
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents PlayerNumberNumericUpDown As System.Windows.Forms.NumericUpDown

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.PlayerNumberLabel = New System.Windows.Forms.Label
        Me.OKButton = New System.Windows.Forms.Button
        Me.PlayerNumberNumericUpDown = New System.Windows.Forms.NumericUpDown
        CType(Me.PlayerNumberNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PlayerNumberLabel
        '
        Me.PlayerNumberLabel.AutoSize = True
        Me.PlayerNumberLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PlayerNumberLabel.Location = New System.Drawing.Point(51, 24)
        Me.PlayerNumberLabel.Name = "PlayerNumberLabel"
        Me.PlayerNumberLabel.Size = New System.Drawing.Size(151, 14)
        Me.PlayerNumberLabel.TabIndex = 0
        Me.PlayerNumberLabel.Text = "How many players are there?"
        '
        'OKButton
        '
        Me.OKButton.Location = New System.Drawing.Point(116, 68)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.TabIndex = 2
        Me.OKButton.Text = "OK"
        '
        'PlayerNumberNumericUpDown
        '
        Me.PlayerNumberNumericUpDown.Location = New System.Drawing.Point(221, 21)
        Me.PlayerNumberNumericUpDown.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.PlayerNumberNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.PlayerNumberNumericUpDown.Name = "PlayerNumberNumericUpDown"
        Me.PlayerNumberNumericUpDown.Size = New System.Drawing.Size(35, 20)
        Me.PlayerNumberNumericUpDown.TabIndex = 1
        Me.PlayerNumberNumericUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'PlayerNumberForm
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(306, 113)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PlayerNumberNumericUpDown, Me.OKButton, Me.PlayerNumberLabel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "PlayerNumberForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Number of Players"
        CType(Me.PlayerNumberNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
