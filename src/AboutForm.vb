''' <summary>
''' Shows an about dialog that closes on OK and, on load, makes the logo's red pixels transparent.
''' </summary>
Public Class AboutForm

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub AboutForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim logoBitmap As Bitmap = CType(ProgramLogoPictureBox.Image, Bitmap)
        ' Only pixels exactly equal to Color.Red (255, 0, 0) become transparent; near-red shades
        ' stay visible.
        logoBitmap.MakeTransparent(Color.Red)

        ProgramLogoPictureBox.Image = logoBitmap
    End Sub
End Class
