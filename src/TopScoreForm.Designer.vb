Partial Class TopScoreForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents OneLabel As System.Windows.Forms.Label
    Friend WithEvents TwoLabel As System.Windows.Forms.Label
    Friend WithEvents ThreeLabel As System.Windows.Forms.Label
    Friend WithEvents FourLabel As System.Windows.Forms.Label
    Friend WithEvents FiveLabel As System.Windows.Forms.Label
    Friend WithEvents SixLabel As System.Windows.Forms.Label
    Friend WithEvents SevenLabel As System.Windows.Forms.Label
    Friend WithEvents EightLabel As System.Windows.Forms.Label
    Friend WithEvents NineLabel As System.Windows.Forms.Label
    Friend WithEvents TenLabel As System.Windows.Forms.Label
    Friend WithEvents Name10Label As System.Windows.Forms.Label
    Friend WithEvents Name9Label As System.Windows.Forms.Label
    Friend WithEvents Name8Label As System.Windows.Forms.Label
    Friend WithEvents Name7Label As System.Windows.Forms.Label
    Friend WithEvents Name6Label As System.Windows.Forms.Label
    Friend WithEvents Name5Label As System.Windows.Forms.Label
    Friend WithEvents Name4Label As System.Windows.Forms.Label
    Friend WithEvents Name3Label As System.Windows.Forms.Label
    Friend WithEvents Name2Label As System.Windows.Forms.Label
    Friend WithEvents Name1Label As System.Windows.Forms.Label
    Friend WithEvents Score10Label As System.Windows.Forms.Label
    Friend WithEvents Score9Label As System.Windows.Forms.Label
    Friend WithEvents Score8Label As System.Windows.Forms.Label
    Friend WithEvents Score7Label As System.Windows.Forms.Label
    Friend WithEvents Score6Label As System.Windows.Forms.Label
    Friend WithEvents Score5Label As System.Windows.Forms.Label
    Friend WithEvents Score4Label As System.Windows.Forms.Label
    Friend WithEvents Score3Label As System.Windows.Forms.Label
    Friend WithEvents Score2Label As System.Windows.Forms.Label
    Friend WithEvents Score1Label As System.Windows.Forms.Label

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.OKButton = New System.Windows.Forms.Button
        Me.OneLabel = New System.Windows.Forms.Label
        Me.TwoLabel = New System.Windows.Forms.Label
        Me.ThreeLabel = New System.Windows.Forms.Label
        Me.FourLabel = New System.Windows.Forms.Label
        Me.FiveLabel = New System.Windows.Forms.Label
        Me.SixLabel = New System.Windows.Forms.Label
        Me.SevenLabel = New System.Windows.Forms.Label
        Me.EightLabel = New System.Windows.Forms.Label
        Me.NineLabel = New System.Windows.Forms.Label
        Me.TenLabel = New System.Windows.Forms.Label
        Me.Name10Label = New System.Windows.Forms.Label
        Me.Name9Label = New System.Windows.Forms.Label
        Me.Name8Label = New System.Windows.Forms.Label
        Me.Name7Label = New System.Windows.Forms.Label
        Me.Name6Label = New System.Windows.Forms.Label
        Me.Name5Label = New System.Windows.Forms.Label
        Me.Name4Label = New System.Windows.Forms.Label
        Me.Name3Label = New System.Windows.Forms.Label
        Me.Name2Label = New System.Windows.Forms.Label
        Me.Name1Label = New System.Windows.Forms.Label
        Me.Score10Label = New System.Windows.Forms.Label
        Me.Score9Label = New System.Windows.Forms.Label
        Me.Score8Label = New System.Windows.Forms.Label
        Me.Score7Label = New System.Windows.Forms.Label
        Me.Score6Label = New System.Windows.Forms.Label
        Me.Score5Label = New System.Windows.Forms.Label
        Me.Score4Label = New System.Windows.Forms.Label
        Me.Score3Label = New System.Windows.Forms.Label
        Me.Score2Label = New System.Windows.Forms.Label
        Me.Score1Label = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'OKButton
        '
        Me.OKButton.Location = New System.Drawing.Point(88, 357)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.TabIndex = 0
        Me.OKButton.Text = "OK"
        '
        'OneLabel
        '
        Me.OneLabel.AutoSize = True
        Me.OneLabel.Location = New System.Drawing.Point(53, 30)
        Me.OneLabel.Name = "OneLabel"
        Me.OneLabel.Size = New System.Drawing.Size(14, 13)
        Me.OneLabel.TabIndex = 1
        Me.OneLabel.Text = "1."
        '
        'TwoLabel
        '
        Me.TwoLabel.AutoSize = True
        Me.TwoLabel.Location = New System.Drawing.Point(53, 61)
        Me.TwoLabel.Name = "TwoLabel"
        Me.TwoLabel.Size = New System.Drawing.Size(14, 13)
        Me.TwoLabel.TabIndex = 2
        Me.TwoLabel.Text = "2."
        '
        'ThreeLabel
        '
        Me.ThreeLabel.AutoSize = True
        Me.ThreeLabel.Location = New System.Drawing.Point(53, 92)
        Me.ThreeLabel.Name = "ThreeLabel"
        Me.ThreeLabel.Size = New System.Drawing.Size(14, 13)
        Me.ThreeLabel.TabIndex = 3
        Me.ThreeLabel.Text = "3."
        '
        'FourLabel
        '
        Me.FourLabel.AutoSize = True
        Me.FourLabel.Location = New System.Drawing.Point(53, 123)
        Me.FourLabel.Name = "FourLabel"
        Me.FourLabel.Size = New System.Drawing.Size(14, 13)
        Me.FourLabel.TabIndex = 4
        Me.FourLabel.Text = "4."
        '
        'FiveLabel
        '
        Me.FiveLabel.AutoSize = True
        Me.FiveLabel.Location = New System.Drawing.Point(53, 154)
        Me.FiveLabel.Name = "FiveLabel"
        Me.FiveLabel.Size = New System.Drawing.Size(14, 13)
        Me.FiveLabel.TabIndex = 5
        Me.FiveLabel.Text = "5."
        '
        'SixLabel
        '
        Me.SixLabel.AutoSize = True
        Me.SixLabel.Location = New System.Drawing.Point(53, 185)
        Me.SixLabel.Name = "SixLabel"
        Me.SixLabel.Size = New System.Drawing.Size(14, 13)
        Me.SixLabel.TabIndex = 6
        Me.SixLabel.Text = "6."
        '
        'SevenLabel
        '
        Me.SevenLabel.AutoSize = True
        Me.SevenLabel.Location = New System.Drawing.Point(53, 216)
        Me.SevenLabel.Name = "SevenLabel"
        Me.SevenLabel.Size = New System.Drawing.Size(14, 13)
        Me.SevenLabel.TabIndex = 7
        Me.SevenLabel.Text = "7."
        '
        'EightLabel
        '
        Me.EightLabel.AutoSize = True
        Me.EightLabel.Location = New System.Drawing.Point(53, 247)
        Me.EightLabel.Name = "EightLabel"
        Me.EightLabel.Size = New System.Drawing.Size(14, 13)
        Me.EightLabel.TabIndex = 8
        Me.EightLabel.Text = "8."
        '
        'NineLabel
        '
        Me.NineLabel.AutoSize = True
        Me.NineLabel.Location = New System.Drawing.Point(53, 278)
        Me.NineLabel.Name = "NineLabel"
        Me.NineLabel.Size = New System.Drawing.Size(14, 13)
        Me.NineLabel.TabIndex = 9
        Me.NineLabel.Text = "9."
        '
        'TenLabel
        '
        Me.TenLabel.AutoSize = True
        Me.TenLabel.Location = New System.Drawing.Point(53, 309)
        Me.TenLabel.Name = "TenLabel"
        Me.TenLabel.Size = New System.Drawing.Size(20, 13)
        Me.TenLabel.TabIndex = 10
        Me.TenLabel.Text = "10."
        '
        'Name10Label
        '
        Me.Name10Label.AutoSize = True
        Me.Name10Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name10Label.Location = New System.Drawing.Point(84, 309)
        Me.Name10Label.Name = "Name10Label"
        Me.Name10Label.Size = New System.Drawing.Size(0, 13)
        Me.Name10Label.TabIndex = 20
        '
        'Name9Label
        '
        Me.Name9Label.AutoSize = True
        Me.Name9Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name9Label.Location = New System.Drawing.Point(84, 278)
        Me.Name9Label.Name = "Name9Label"
        Me.Name9Label.Size = New System.Drawing.Size(0, 13)
        Me.Name9Label.TabIndex = 19
        '
        'Name8Label
        '
        Me.Name8Label.AutoSize = True
        Me.Name8Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name8Label.Location = New System.Drawing.Point(84, 247)
        Me.Name8Label.Name = "Name8Label"
        Me.Name8Label.Size = New System.Drawing.Size(0, 13)
        Me.Name8Label.TabIndex = 18
        '
        'Name7Label
        '
        Me.Name7Label.AutoSize = True
        Me.Name7Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name7Label.Location = New System.Drawing.Point(84, 216)
        Me.Name7Label.Name = "Name7Label"
        Me.Name7Label.Size = New System.Drawing.Size(0, 13)
        Me.Name7Label.TabIndex = 17
        '
        'Name6Label
        '
        Me.Name6Label.AutoSize = True
        Me.Name6Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name6Label.Location = New System.Drawing.Point(84, 185)
        Me.Name6Label.Name = "Name6Label"
        Me.Name6Label.Size = New System.Drawing.Size(0, 13)
        Me.Name6Label.TabIndex = 16
        '
        'Name5Label
        '
        Me.Name5Label.AutoSize = True
        Me.Name5Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name5Label.Location = New System.Drawing.Point(84, 154)
        Me.Name5Label.Name = "Name5Label"
        Me.Name5Label.Size = New System.Drawing.Size(0, 13)
        Me.Name5Label.TabIndex = 15
        '
        'Name4Label
        '
        Me.Name4Label.AutoSize = True
        Me.Name4Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name4Label.Location = New System.Drawing.Point(84, 123)
        Me.Name4Label.Name = "Name4Label"
        Me.Name4Label.Size = New System.Drawing.Size(0, 13)
        Me.Name4Label.TabIndex = 14
        '
        'Name3Label
        '
        Me.Name3Label.AutoSize = True
        Me.Name3Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name3Label.Location = New System.Drawing.Point(84, 92)
        Me.Name3Label.Name = "Name3Label"
        Me.Name3Label.Size = New System.Drawing.Size(0, 13)
        Me.Name3Label.TabIndex = 13
        '
        'Name2Label
        '
        Me.Name2Label.AutoSize = True
        Me.Name2Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name2Label.Location = New System.Drawing.Point(84, 61)
        Me.Name2Label.Name = "Name2Label"
        Me.Name2Label.Size = New System.Drawing.Size(0, 13)
        Me.Name2Label.TabIndex = 12
        '
        'Name1Label
        '
        Me.Name1Label.AutoSize = True
        Me.Name1Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name1Label.Location = New System.Drawing.Point(84, 30)
        Me.Name1Label.Name = "Name1Label"
        Me.Name1Label.Size = New System.Drawing.Size(0, 13)
        Me.Name1Label.TabIndex = 11
        '
        'Score10Label
        '
        Me.Score10Label.AutoSize = True
        Me.Score10Label.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score10Label.Location = New System.Drawing.Point(169, 309)
        Me.Score10Label.Name = "Score10Label"
        Me.Score10Label.Size = New System.Drawing.Size(0, 14)
        Me.Score10Label.TabIndex = 30
        '
        'Score9Label
        '
        Me.Score9Label.AutoSize = True
        Me.Score9Label.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score9Label.Location = New System.Drawing.Point(169, 278)
        Me.Score9Label.Name = "Score9Label"
        Me.Score9Label.Size = New System.Drawing.Size(0, 14)
        Me.Score9Label.TabIndex = 29
        '
        'Score8Label
        '
        Me.Score8Label.AutoSize = True
        Me.Score8Label.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score8Label.Location = New System.Drawing.Point(169, 247)
        Me.Score8Label.Name = "Score8Label"
        Me.Score8Label.Size = New System.Drawing.Size(0, 14)
        Me.Score8Label.TabIndex = 28
        '
        'Score7Label
        '
        Me.Score7Label.AutoSize = True
        Me.Score7Label.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score7Label.Location = New System.Drawing.Point(169, 216)
        Me.Score7Label.Name = "Score7Label"
        Me.Score7Label.Size = New System.Drawing.Size(0, 14)
        Me.Score7Label.TabIndex = 27
        '
        'Score6Label
        '
        Me.Score6Label.AutoSize = True
        Me.Score6Label.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score6Label.Location = New System.Drawing.Point(169, 185)
        Me.Score6Label.Name = "Score6Label"
        Me.Score6Label.Size = New System.Drawing.Size(0, 14)
        Me.Score6Label.TabIndex = 26
        '
        'Score5Label
        '
        Me.Score5Label.AutoSize = True
        Me.Score5Label.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score5Label.Location = New System.Drawing.Point(169, 154)
        Me.Score5Label.Name = "Score5Label"
        Me.Score5Label.Size = New System.Drawing.Size(0, 14)
        Me.Score5Label.TabIndex = 25
        '
        'Score4Label
        '
        Me.Score4Label.AutoSize = True
        Me.Score4Label.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score4Label.Location = New System.Drawing.Point(169, 123)
        Me.Score4Label.Name = "Score4Label"
        Me.Score4Label.Size = New System.Drawing.Size(0, 14)
        Me.Score4Label.TabIndex = 24
        '
        'Score3Label
        '
        Me.Score3Label.AutoSize = True
        Me.Score3Label.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score3Label.Location = New System.Drawing.Point(169, 92)
        Me.Score3Label.Name = "Score3Label"
        Me.Score3Label.Size = New System.Drawing.Size(0, 14)
        Me.Score3Label.TabIndex = 23
        '
        'Score2Label
        '
        Me.Score2Label.AutoSize = True
        Me.Score2Label.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score2Label.Location = New System.Drawing.Point(169, 61)
        Me.Score2Label.Name = "Score2Label"
        Me.Score2Label.Size = New System.Drawing.Size(0, 14)
        Me.Score2Label.TabIndex = 22
        '
        'Score1Label
        '
        Me.Score1Label.AutoSize = True
        Me.Score1Label.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score1Label.Location = New System.Drawing.Point(169, 30)
        Me.Score1Label.Name = "Score1Label"
        Me.Score1Label.Size = New System.Drawing.Size(0, 14)
        Me.Score1Label.TabIndex = 21
        '
        'TopScoreForm
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(250, 396)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Score10Label, Me.Score9Label, Me.Score8Label, Me.Score7Label, Me.Score6Label, Me.Score5Label, Me.Score4Label, Me.Score3Label, Me.Score2Label, Me.Score1Label, Me.Name10Label, Me.Name9Label, Me.Name8Label, Me.Name7Label, Me.Name6Label, Me.Name5Label, Me.Name4Label, Me.Name3Label, Me.Name2Label, Me.Name1Label, Me.TenLabel, Me.NineLabel, Me.EightLabel, Me.SevenLabel, Me.SixLabel, Me.FiveLabel, Me.FourLabel, Me.ThreeLabel, Me.TwoLabel, Me.OneLabel, Me.OKButton})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "TopScoreForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Top Scores"
        Me.ResumeLayout(False)

    End Sub

End Class
