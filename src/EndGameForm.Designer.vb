<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EndGameForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents Name1Label As System.Windows.Forms.Label
    Friend WithEvents Name2Label As System.Windows.Forms.Label
    Friend WithEvents Name3Label As System.Windows.Forms.Label
    Friend WithEvents Name4Label As System.Windows.Forms.Label
    Friend WithEvents Name5Label As System.Windows.Forms.Label
    Friend WithEvents Name6Label As System.Windows.Forms.Label
    Friend WithEvents Name7Label As System.Windows.Forms.Label
    Friend WithEvents Name8Label As System.Windows.Forms.Label
    Friend WithEvents Name9Label As System.Windows.Forms.Label
    Friend WithEvents Name10Label As System.Windows.Forms.Label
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
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Name1Label = New System.Windows.Forms.Label()
        Me.Name2Label = New System.Windows.Forms.Label()
        Me.Name3Label = New System.Windows.Forms.Label()
        Me.Name4Label = New System.Windows.Forms.Label()
        Me.Name5Label = New System.Windows.Forms.Label()
        Me.Name6Label = New System.Windows.Forms.Label()
        Me.Name7Label = New System.Windows.Forms.Label()
        Me.Name8Label = New System.Windows.Forms.Label()
        Me.Name9Label = New System.Windows.Forms.Label()
        Me.Name10Label = New System.Windows.Forms.Label()
        Me.OKButton = New System.Windows.Forms.Button()
        Me.Score10Label = New System.Windows.Forms.Label()
        Me.Score9Label = New System.Windows.Forms.Label()
        Me.Score8Label = New System.Windows.Forms.Label()
        Me.Score7Label = New System.Windows.Forms.Label()
        Me.Score6Label = New System.Windows.Forms.Label()
        Me.Score5Label = New System.Windows.Forms.Label()
        Me.Score4Label = New System.Windows.Forms.Label()
        Me.Score3Label = New System.Windows.Forms.Label()
        Me.Score2Label = New System.Windows.Forms.Label()
        Me.Score1Label = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Name1Label
        '
        Me.Name1Label.AutoSize = True
        Me.Name1Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name1Label.Location = New System.Drawing.Point(61, 25)
        Me.Name1Label.Name = "Name1Label"
        Me.Name1Label.Size = New System.Drawing.Size(0, 13)
        Me.Name1Label.TabIndex = 0
        '
        'Name2Label
        '
        Me.Name2Label.AutoSize = True
        Me.Name2Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name2Label.Location = New System.Drawing.Point(61, 56)
        Me.Name2Label.Name = "Name2Label"
        Me.Name2Label.Size = New System.Drawing.Size(0, 13)
        Me.Name2Label.TabIndex = 1
        '
        'Name3Label
        '
        Me.Name3Label.AutoSize = True
        Me.Name3Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name3Label.Location = New System.Drawing.Point(61, 87)
        Me.Name3Label.Name = "Name3Label"
        Me.Name3Label.Size = New System.Drawing.Size(0, 13)
        Me.Name3Label.TabIndex = 2
        '
        'Name4Label
        '
        Me.Name4Label.AutoSize = True
        Me.Name4Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name4Label.Location = New System.Drawing.Point(61, 118)
        Me.Name4Label.Name = "Name4Label"
        Me.Name4Label.Size = New System.Drawing.Size(0, 13)
        Me.Name4Label.TabIndex = 3
        '
        'Name5Label
        '
        Me.Name5Label.AutoSize = True
        Me.Name5Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name5Label.Location = New System.Drawing.Point(61, 149)
        Me.Name5Label.Name = "Name5Label"
        Me.Name5Label.Size = New System.Drawing.Size(0, 13)
        Me.Name5Label.TabIndex = 4
        '
        'Name6Label
        '
        Me.Name6Label.AutoSize = True
        Me.Name6Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name6Label.Location = New System.Drawing.Point(61, 180)
        Me.Name6Label.Name = "Name6Label"
        Me.Name6Label.Size = New System.Drawing.Size(0, 13)
        Me.Name6Label.TabIndex = 5
        '
        'Name7Label
        '
        Me.Name7Label.AutoSize = True
        Me.Name7Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name7Label.Location = New System.Drawing.Point(61, 211)
        Me.Name7Label.Name = "Name7Label"
        Me.Name7Label.Size = New System.Drawing.Size(0, 13)
        Me.Name7Label.TabIndex = 6
        '
        'Name8Label
        '
        Me.Name8Label.AutoSize = True
        Me.Name8Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name8Label.Location = New System.Drawing.Point(61, 242)
        Me.Name8Label.Name = "Name8Label"
        Me.Name8Label.Size = New System.Drawing.Size(0, 13)
        Me.Name8Label.TabIndex = 7
        '
        'Name9Label
        '
        Me.Name9Label.AutoSize = True
        Me.Name9Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name9Label.Location = New System.Drawing.Point(61, 273)
        Me.Name9Label.Name = "Name9Label"
        Me.Name9Label.Size = New System.Drawing.Size(0, 13)
        Me.Name9Label.TabIndex = 8
        '
        'Name10Label
        '
        Me.Name10Label.AutoSize = True
        Me.Name10Label.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name10Label.Location = New System.Drawing.Point(61, 304)
        Me.Name10Label.Name = "Name10Label"
        Me.Name10Label.Size = New System.Drawing.Size(0, 13)
        Me.Name10Label.TabIndex = 9
        '
        'OKButton
        '
        Me.OKButton.Location = New System.Drawing.Point(74, 348)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.TabIndex = 10
        Me.OKButton.Text = "OK"
        '
        'Score10Label
        '
        Me.Score10Label.AutoSize = True
        Me.Score10Label.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score10Label.Location = New System.Drawing.Point(146, 304)
        Me.Score10Label.Name = "Score10Label"
        Me.Score10Label.Size = New System.Drawing.Size(0, 14)
        Me.Score10Label.TabIndex = 20
        '
        'Score9Label
        '
        Me.Score9Label.AutoSize = True
        Me.Score9Label.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score9Label.Location = New System.Drawing.Point(146, 273)
        Me.Score9Label.Name = "Score9Label"
        Me.Score9Label.Size = New System.Drawing.Size(0, 14)
        Me.Score9Label.TabIndex = 19
        '
        'Score8Label
        '
        Me.Score8Label.AutoSize = True
        Me.Score8Label.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score8Label.Location = New System.Drawing.Point(146, 242)
        Me.Score8Label.Name = "Score8Label"
        Me.Score8Label.Size = New System.Drawing.Size(0, 14)
        Me.Score8Label.TabIndex = 18
        '
        'Score7Label
        '
        Me.Score7Label.AutoSize = True
        Me.Score7Label.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score7Label.Location = New System.Drawing.Point(146, 211)
        Me.Score7Label.Name = "Score7Label"
        Me.Score7Label.Size = New System.Drawing.Size(0, 14)
        Me.Score7Label.TabIndex = 17
        '
        'Score6Label
        '
        Me.Score6Label.AutoSize = True
        Me.Score6Label.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score6Label.Location = New System.Drawing.Point(146, 180)
        Me.Score6Label.Name = "Score6Label"
        Me.Score6Label.Size = New System.Drawing.Size(0, 14)
        Me.Score6Label.TabIndex = 16
        '
        'Score5Label
        '
        Me.Score5Label.AutoSize = True
        Me.Score5Label.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score5Label.Location = New System.Drawing.Point(146, 149)
        Me.Score5Label.Name = "Score5Label"
        Me.Score5Label.Size = New System.Drawing.Size(0, 14)
        Me.Score5Label.TabIndex = 15
        '
        'Score4Label
        '
        Me.Score4Label.AutoSize = True
        Me.Score4Label.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score4Label.Location = New System.Drawing.Point(146, 118)
        Me.Score4Label.Name = "Score4Label"
        Me.Score4Label.Size = New System.Drawing.Size(0, 14)
        Me.Score4Label.TabIndex = 14
        '
        'Score3Label
        '
        Me.Score3Label.AutoSize = True
        Me.Score3Label.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score3Label.Location = New System.Drawing.Point(146, 87)
        Me.Score3Label.Name = "Score3Label"
        Me.Score3Label.Size = New System.Drawing.Size(0, 14)
        Me.Score3Label.TabIndex = 13
        '
        'Score2Label
        '
        Me.Score2Label.AutoSize = True
        Me.Score2Label.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score2Label.Location = New System.Drawing.Point(146, 56)
        Me.Score2Label.Name = "Score2Label"
        Me.Score2Label.Size = New System.Drawing.Size(0, 14)
        Me.Score2Label.TabIndex = 12
        '
        'Score1Label
        '
        Me.Score1Label.AutoSize = True
        Me.Score1Label.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Score1Label.Location = New System.Drawing.Point(146, 25)
        Me.Score1Label.Name = "Score1Label"
        Me.Score1Label.Size = New System.Drawing.Size(0, 14)
        Me.Score1Label.TabIndex = 11
        '
        'EndGameForm
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(223, 391)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Score10Label, Me.Score9Label, Me.Score8Label, Me.Score7Label, Me.Score6Label, Me.Score5Label, Me.Score4Label, Me.Score3Label, Me.Score2Label, Me.Score1Label, Me.OKButton, Me.Name10Label, Me.Name9Label, Me.Name8Label, Me.Name7Label, Me.Name6Label, Me.Name5Label, Me.Name4Label, Me.Name3Label, Me.Name2Label, Me.Name1Label})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "EndGameForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Results"
        Me.ResumeLayout(False)

    End Sub

End Class
