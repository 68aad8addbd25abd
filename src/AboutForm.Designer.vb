Partial Class AboutForm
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
    Friend WithEvents ProgramNameLabel As System.Windows.Forms.Label
    Friend WithEvents AuthorLabel As System.Windows.Forms.Label
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents ProgramLogoPictureBox As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(AboutForm))
        Me.ProgramNameLabel = New System.Windows.Forms.Label
        Me.AuthorLabel = New System.Windows.Forms.Label
        Me.ProgramLogoPictureBox = New System.Windows.Forms.PictureBox
        Me.OKButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ProgramNameLabel
        '
        Me.ProgramNameLabel.AutoSize = True
        Me.ProgramNameLabel.Location = New System.Drawing.Point(115, 22)
        Me.ProgramNameLabel.Name = "ProgramNameLabel"
        Me.ProgramNameLabel.Size = New System.Drawing.Size(36, 13)
        Me.ProgramNameLabel.TabIndex = 0
        Me.ProgramNameLabel.Text = "Zonko"
        '
        'AuthorLabel
        '
        Me.AuthorLabel.AutoSize = True
        Me.AuthorLabel.Location = New System.Drawing.Point(115, 46)
        Me.AuthorLabel.Name = "AuthorLabel"
        Me.AuthorLabel.Size = New System.Drawing.Size(114, 13)
        Me.AuthorLabel.TabIndex = 1
        Me.AuthorLabel.Text = "Created by Jordan Sample"
        '
        'ProgramLogoPictureBox
        '
        Me.ProgramLogoPictureBox.Image = CType(resources.GetObject("ProgramLogoPictureBox.Image"), System.Drawing.Bitmap)
        Me.ProgramLogoPictureBox.Location = New System.Drawing.Point(76, 22)
        Me.ProgramLogoPictureBox.Name = "ProgramLogoPictureBox"
        Me.ProgramLogoPictureBox.Size = New System.Drawing.Size(32, 32)
        Me.ProgramLogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ProgramLogoPictureBox.TabIndex = 2
        Me.ProgramLogoPictureBox.TabStop = False
        '
        'OKButton
        '
        Me.OKButton.Location = New System.Drawing.Point(115, 86)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.TabIndex = 3
        Me.OKButton.Text = "OK"
        '
        'AboutForm
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(304, 131)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.OKButton, Me.ProgramLogoPictureBox, Me.AuthorLabel, Me.ProgramNameLabel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About"
        Me.ResumeLayout(False)

    End Sub

End Class
