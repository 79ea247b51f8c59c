Imports System.Data.OleDb
Imports ADODB

Partial Public Class TastieraVerticale
    Inherits System.Windows.Forms.Form

    Dim Rs2 As ADODB.Recordset = New ADODB.RecordsetClass
    Dim con As ADODB.Connection = New ADODB.ConnectionClass
    Dim rs As ADODB.Recordset = New ADODB.RecordsetClass
    ' The recordset whose chord is on screen, set by ComponiPicture: rs, or Rs2 after a similar-chord walk.
    Dim RsVideo As ADODB.Recordset = rs
    Dim i As Long = 0

    Dim Visualizza As Boolean = True
    Dim Blocca As Boolean = False
    Dim RicordaRecordset As String = ""
    Dim StpTriade As Boolean = False

    Dim Image9 As Integer = 0
    Dim Image10 As Integer = 0

    Dim Image7 As Integer = 0
    Dim Image8 As Integer = 0
    Dim Image5 As Integer = 0
    Dim Image6 As Integer = 0
    Dim Image14 As Integer = 0
    Dim Image15 As Integer = 0
    Dim Image16 As Integer = 0
    Dim Image17 As Integer = 0
    Dim Image18 As Integer = 0
    Dim Image19 As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose, not from finalization, and the
            ' container is Nothing when the designer created none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form still releases its window and resources even when
            ' disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Private Sub TastieraVerticale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Pass As String = "YOUR_DB_PASSWORD"
        If Len(Trim(Pass)) = 0 Then
            Pass = ";Persist Security Info=False"
        Else
            Pass = ";Jet OLEDB:Database PassWord=" & Pass & ";"
        End If
        con.ConnectionString = "PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source =" & TypeConn.PathDataBase & Pass
        con.Open()
        ' The chords the Menu walks, each variant after its chord. Filtra Gruppo falls back on
        ' this text when its group is empty.
        RicordaRecordset = "SELECT Accordi.*  FROM(Accordi) WHERE (((Accordi.Nota)<>'' And (Accordi.Nota) Is Not Null) AND ((Accordi.Capotasto)<>'' And (Accordi.Capotasto) Is Not Null) AND ((Accordi.Tono)<>'' And (Accordi.Tono) Is Not Null)) Order by Accordi.Ordine, Accordi.OrdineTono, Accordi.variante DESC;"
        rs.Open(RicordaRecordset, con, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        ' The image values, one a line in the order OriginaleCreaImmagine writes them; without
        ' the file the panel's own values stay.
        If Dir(MyDirPath & "\INI\DefaultImmagine.ini") <> "" Then
            FileOpen(1, MyDirPath & "\INI\DefaultImmagine.ini", OpenMode.Input)
            TextBox9.Text = LineInput(1)
            TextBox10.Text = LineInput(1)
            TextBox7.Text = LineInput(1)
            TextBox8.Text = LineInput(1)
            TextBox5.Text = LineInput(1)
            TextBox6.Text = LineInput(1)
            TextBox14.Text = LineInput(1)
            TextBox15.Text = LineInput(1)
            TextBox16.Text = LineInput(1)
            TextBox17.Text = LineInput(1)
            TextBox18.Text = LineInput(1)
            TextBox19.Text = LineInput(1)
            FileClose(1)
        End If
        Image9 = Val(TextBox9.Text)
        Image10 = Val(TextBox10.Text)
        Image7 = Val(TextBox7.Text)
        Image8 = Val(TextBox8.Text)
        Image5 = Val(TextBox5.Text)
        Image6 = Val(TextBox6.Text)
        Image14 = Val(TextBox14.Text)
        Image15 = Val(TextBox15.Text)
        Image16 = Val(TextBox16.Text)
        Image17 = Val(TextBox17.Text)
        Image18 = Val(TextBox18.Text)
        Image19 = Val(TextBox19.Text)

        Call Button42_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Shows rs's current chord: neck and markers, id, ControlloNum, the variant flag and colour,
    ''' and the chords with the same IndiceCoppia.
    ''' </summary>
    Private Sub MostraAccordo()
        Call VisibileFalse()
        Call ComponiPicture()
        TextBox13.Text = rs.Fields("id").Value
        TextBox12.Text = rs.Fields("ControlloNum").Value & ""
        If rs.Fields("variante").Value = True Then
            CheckBox2.Visible = True
            TextBox4.Text = TextBox4.Text & " - Variaz."
            TextBox4.BackColor = Color.Yellow
        Else
            CheckBox2.Visible = False
            TextBox4.BackColor = Color.White
        End If
        ControllaSimili(rs.Fields("IndiceCoppia").Value)
    End Sub

    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click
        rs.MoveFirst()
        Call MostraAccordo()
    End Sub

    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click
        If Not rs.BOF Then rs.MovePrevious()
        ' Before the first chord: beep and stay on it.
        If rs.BOF Then
            Beep()
            rs.MoveFirst()
        End If
        Call MostraAccordo()
    End Sub

    Private Sub Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button41.Click
        If Not rs.EOF Then rs.MoveNext()
        If rs.EOF Then
            Beep()
            rs.MoveLast()
        End If
        Call MostraAccordo()
    End Sub

    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click
        rs.MoveLast()
        Call MostraAccordo()
    End Sub

    ''' <summary>
    ''' Shows the marker whose Name or Tag is Nome: "E13" on the neck, "MIC3" on the keyboard.
    ''' Only the form's own pictures are searched, as VisibileFalse hides only those.
    ''' </summary>
    Private Sub Fissa(ByVal Nome As String)
        Dim ctrl As Control
        For Each ctrl In Controls
            If TypeOf ctrl Is PictureBox AndAlso (ctrl.Name = Nome Or ctrl.Tag = Nome) Then ctrl.Visible = True
        Next ctrl
    End Sub

    ''' <summary>ComponiPicture on Rs2's row: rs is swapped for Rs2 during the call.</summary>
    Private Sub ComponiPicture2()
        Dim Principale As ADODB.Recordset = rs
        rs = Rs2
        Call ComponiPicture()
        rs = Principale
    End Sub

    ''' <summary>The caption of Rs2's chord: note, tonality, capotasto and TextBox4.</summary>
    Private Sub ComponiLabel2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TextBox1.Text = Rs2.Fields("nota").Value
        TextBox2.Text = Rs2.Fields("tono").Value
        TextBox3.Text = Rs2.Fields("capotasto").Value
        TextBox4.Text = Rs2.Fields("nota").Value & " " & Rs2.Fields("tono").Value
    End Sub

    Private Sub TastieraVerticale_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' KeyPreview is on, so Esc closes the window whichever control has the focus.
        If e.KeyChar = ChrW(Keys.Escape) Then Me.Close()
    End Sub

    Private Sub EsciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsciToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>Shows or hides the image settings; values edited there are kept on hiding.</summary>
    Private Sub ProvaImmagineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProvaImmagineToolStripMenuItem.Click
        Call OriginaleCreaImmagine()
        GroupBox1.Visible = Not GroupBox1.Visible
    End Sub

    Private Sub CreaSoloAccordoAVideoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreaSoloAccordoAVideoToolStripMenuItem.Click
        Call OriginaleCreaImmagine()
        Call SalvaImmagine()
        If CheckBox1.Checked Then Call VediImmagine(RsVideo.Fields("NomeFile").Value)
    End Sub

    Private Sub CreaTuttiGliAccordiDelDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreaTuttiGliAccordiDelDatabaseToolStripMenuItem.Click
        Call OriginaleCreaImmagine()
        i = 0
        rs.MoveFirst()
        Do Until rs.EOF
            Call MostraAccordo()
            Call SalvaImmagine()
            i = i + 1
            LblStatus.Text = rs.AbsolutePosition & " / " & rs.RecordCount
            System.Windows.Forms.Application.DoEvents()
            rs.MoveNext()
        Loop
        LblStatus.Text = "Immagini create " & i & " / " & rs.RecordCount
        Call Button42_Click(sender, e)
    End Sub

    Private Sub VisualizzaImmagineSalvata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisualizzaImmagineSalvata.Click
        Call VediImmagine(RsVideo.Fields("NomeFile").Value)
    End Sub

    ''' <summary>
    ''' Saves the chord on screen as Picture\NomeFile (a JPEG, as the HTML and PDF jobs read it).
    ''' The pictures shown in the window's area Image9, Image10, Image7 x Image8 (the neck and its
    ''' markers) are scaled to Image5 x Image6; with RadioButton1 the caption is written at
    ''' Image14, Image15 in size Image16 and the fret at Image17, Image18 in size Image19.
    ''' Markers count only while the window is shown.
    ''' </summary>
    Private Sub SalvaImmagine()
        Dim NomeFile As String = RsVideo.Fields("NomeFile").Value
        Dim Area As New Rectangle(Image9, Image10, Image7, Image8)
        Dim p As PictureBox
        Using Foto As New Bitmap(Image5, Image6)
            Using g As Graphics = Graphics.FromImage(Foto)
                g.Clear(BackColor)
                g.ScaleTransform(Image5 / Image7, Image6 / Image8)
                g.TranslateTransform(-Image9, -Image10)
                ' Controls lists the front control first, so the back ones are painted first.
                For n As Integer = Controls.Count - 1 To 0 Step -1
                    If TypeOf Controls(n) Is PictureBox AndAlso Controls(n).Visible AndAlso Controls(n).Bounds.IntersectsWith(Area) Then
                        p = Controls(n)
                        Using Sfondo As New SolidBrush(p.BackColor)
                            g.FillRectangle(Sfondo, p.Bounds)
                        End Using
                        If p.Image Is Nothing Then
                        ElseIf p.SizeMode = PictureBoxSizeMode.Normal Then
                            g.DrawImageUnscaledAndClipped(p.Image, p.Bounds)
                        Else
                            g.DrawImage(p.Image, p.Bounds)
                        End If
                    End If
                Next
                g.ResetTransform()
                If RadioButton1.Checked Then
                    Using Carattere As New Font(Font.FontFamily, Image16, FontStyle.Bold)
                        g.DrawString(TextBox4.Text, Carattere, Brushes.Black, Image14, Image15)
                    End Using
                    Using Carattere As New Font(Font.FontFamily, Image19, FontStyle.Bold)
                        g.DrawString(Label4.Text & TextBox3.Text, Carattere, Brushes.Black, Image17, Image18)
                    End Using
                End If
            End Using
            Foto.Save(System.IO.Path.Combine(MyDirPath, "Picture", NomeFile), System.Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        TextBox11.Text = NomeFile
        TextBox11.Visible = True
        Label14.Visible = True
        CheckBox1.Visible = True
        LblStatus.Text = "Creato " & NomeFile
    End Sub

    ''' <summary>Shows Picture\NomeFile in PictureBox1, read into memory so the file stays free.</summary>
    Private Sub VediImmagine(ByVal NomeFile As String)
        PictureBox1.Image = Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(System.IO.Path.Combine(MyDirPath, "Picture", NomeFile))))
        TextBox11.Text = NomeFile
        TextBox11.Visible = True
        Label14.Visible = True
    End Sub


End Class
