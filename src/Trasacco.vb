''' <summary>
''' Regolo TraScacco: the ruler that teaches how a chord is built, shown from image\TRASACCO.jpg in
''' the program's folder. Esc closes it, as in the other windows.
''' </summary>
Public Class Trasacco
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox1 As New System.Windows.Forms.PictureBox

    Public Sub New()
        Me.Text = "Regolo TraScacco"
        Me.KeyPreview = True
        Me.ClientSize = New System.Drawing.Size(800, 600)
        PictureBox1.Dock = DockStyle.Fill
        PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
        Me.Controls.Add(PictureBox1)
    End Sub

    Private Sub Trasacco_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox1.Image = Image.FromFile(System.IO.Path.Combine(MyDirPath, "image", "TRASACCO.jpg"))
    End Sub

    Private Sub Trasacco_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = ChrW(Keys.Escape) Then Me.Close()
    End Sub
End Class
