' Part of a Windows Forms window whose controls are declared here WithEvents, so handlers
' elsewhere in the class can bind to them with Handles clauses. OriginaleCreaImmagine saves twelve
' text box values to a defaults file and also stores them as numbers in the Image fields, but only
' while GroupBox1 is shown. VisibileFalse hides the picture boxes placed directly on the form,
' sparing those tagged "NO".
Partial Public Class TastieraVerticale
    
    Inherits System.Windows.Forms.Form
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox66 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox67 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox56 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox57 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox58 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox59 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox54 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox55 As System.Windows.Forms.PictureBox
    Friend WithEvents punto1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents punto1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox52 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ProvaImmagineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImmaginiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreaSoloAccordoAVideoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreaTuttiGliAccordiDelDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisualizzaImmagineSalvata As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EsciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Myaccordo As System.Windows.Forms.PictureBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ShapeContainer1 hosts LineShape1, because PowerPacks shapes are drawn by a container control
    ''' rather than being controls themselves.
    ''' </summary>
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Each box is written to the file and copied to its Image field in the same step, so after a
    ''' full run the two agree. If a write fails partway, the Image fields after that point keep
    ''' their old values.
    ''' </summary>
    Public Sub OriginaleCreaImmagine()

        ' When GroupBox1 is hidden, nothing is written and every Image field keeps its previous
        ' value.
        If GroupBox1.Visible = True Then
            ' OpenMode.Output creates the file or empties an existing one, so the old defaults are
            ' replaced as a whole. The INI folder under MyDirPath must already exist, or the open
            ' raises an error.
            FileOpen(1, (MyDirPath & "\INI\" & "DefaultImmagine" & ".ini"), OpenMode.Output)
            PrintLine(1, TextBox9.Text)
            ' The text is kept as typed and read by Val, so empty or non-numeric text counts as 0.
            Image9 = Val(TextBox9.Text)
            ' The file gets one line per box, in the order 9, 10, 7, 8, 5, 6, then 14 to 19.
            ' Reordering these pairs changes which line of the file holds which value.
            PrintLine(1, TextBox10.Text)
            Image10 = Val(TextBox10.Text)
            PrintLine(1, TextBox7.Text)
            Image7 = Val(TextBox7.Text)
            PrintLine(1, TextBox8.Text)
            Image8 = Val(TextBox8.Text)
            PrintLine(1, TextBox5.Text)
            Image5 = Val(TextBox5.Text)
            PrintLine(1, TextBox6.Text)
            Image6 = Val(TextBox6.Text)
            PrintLine(1, TextBox14.Text)
            Image14 = Val(TextBox14.Text)
            PrintLine(1, TextBox15.Text)
            Image15 = Val(TextBox15.Text)
            PrintLine(1, TextBox16.Text)
            Image16 = Val(TextBox16.Text)
            PrintLine(1, TextBox17.Text)
            Image17 = Val(TextBox17.Text)
            PrintLine(1, TextBox18.Text)
            Image18 = Val(TextBox18.Text)
            PrintLine(1, TextBox19.Text)
            Image19 = Val(TextBox19.Text)
            ' Releases file number 1 so it can be opened again.
            FileClose(1)

        End If

    End Sub


    ''' <summary>
    ''' The loop walks only the form's own Controls collection, so picture boxes nested inside a
    ''' container such as GroupBox1 are not reached.
    ''' </summary>
    Private Sub VisibileFalse()
        Dim ctrl As Control
        For Each ctrl In Controls
            If TypeOf ctrl Is PictureBox Then
                ' Tag is an Object compared with a String through late binding. Any other tag
                ' leaves the box to be hidden, including one cased differently under the default
                ' binary comparison.
                If ctrl.Tag <> "NO" Then ctrl.Visible = False
            End If
        Next ctrl
    End Sub
End Class
