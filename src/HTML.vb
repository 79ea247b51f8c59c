' Generates web pages from the chord table Accordi, read through the shared ADO connection Con.
' The menu handlers pass either the selected note or every note in ComboBox1 to ScriviNoteHTML.
' For each note, ScriviNoteHTML writes one page for the whole note, or one page per tone through
' ScriviPaginaAccordi. ScriviPaginaAccordi loads the chords into the shared recordset Rs and
' passes the page name built by NomePagina to ScriviTestata. ScriviCellNew, ScriviCercaHTML and
' the page writers all use file number 1, so only one of them can have a file open at a time.
' Every query runs on Con, so Con has to be open before any page is written.
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class HTML
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Rosa As System.Windows.Forms.Button
    Friend WithEvents Viola As System.Windows.Forms.Button
    Friend WithEvents Celeste As System.Windows.Forms.Button
    Friend WithEvents Verde As System.Windows.Forms.Button
    Friend WithEvents Giallo As System.Windows.Forms.Button
    Friend WithEvents Arancio As System.Windows.Forms.Button
    Friend WithEvents Nero As System.Windows.Forms.Button
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents File1 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ScriviGruppoTriadiHTMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ScaleA3OA4DitaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DemoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    'TipoStampa = 0 stampa a video 
    ' 1 - scarica su file html 
    ' 2 - scrive il PDF


    Dim TipoStampa As Integer = 0
    Dim Triadi As Boolean = False
    Dim TriadiStringa As String = ""

    ''' <summary>
    ''' The single connection used by every command and recordset in the form.
    ''' </summary>
    Dim Con As ADODB.Connection = New ADODB.Connection
    ''' <summary>
    ''' Shared chord recordset. ScriviPaginaAccordi reopens it and leaves it open, and ScriviCellNew
    ''' reads whatever it currently holds.
    ''' </summary>
    Dim Rs As ADODB.Recordset = New ADODB.Recordset
    ''' <summary>
    ''' Used only inside ScriviCercaHTML, which opens and closes it in one call.
    ''' </summary>
    Dim RsCerca As ADODB.Recordset = New ADODB.Recordset
    Dim Stringa As String
    Dim I As Long = 0
    Dim Avvio As Boolean = True
    Dim NomeAccordo As String = ""

    Dim NumeroPagina As Long = 1
    Dim SoloUnaPagina As Boolean = False
    Dim Blocco As Boolean = False
    ''' <summary>
    ''' Name of the last page written. After a batch, it decides which page Explorer opens.
    ''' </summary>
    Dim MyNomeaccordo As String = ""
    Dim Nomessaggi As Boolean = False
    Public CreaIndex As Boolean
    Dim NomefileAsp As String
    Dim SoloNomeAsp As String
    Dim MyRecordsetInizioLoad As String = ""




    Dim NPagin As Integer = 0
    Dim HTMLRs As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Dir1.Path is the output folder for the pages, Cerca.html and IMG, so changing the drive
    ''' moves the output.
    ''' </summary>
    Private Sub Drive1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Drive1.SelectedIndexChanged
        Dir1.Path = Drive1.Drive
    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        ' Label6 e' la didascalia di CheckBox1
        CheckBox1.Checked = Not CheckBox1.Checked
    End Sub

    Private Sub EsciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsciToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes only the tone chosen in ComboBox4. Apri is True only on this path; the batch writers
    ''' pass False.
    ''' </summary>
    Private Sub ScriviSingolaNotaEVariantiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScriviSingolaNotaEVariantiToolStripMenuItem.Click
        ScriviPaginaAccordi(ComboBox1.Text, ComboBox4.Text, True)
    End Sub

    ''' <summary>
    ''' Wraps the single note in an array so that one loop serves both the single-note and the
    ''' all-notes commands.
    ''' </summary>
    Private Sub ScriviTutteLeNoteEVariantiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScriviTutteLeNoteEVariantiToolStripMenuItem.Click
        ScriviNoteHTML({ComboBox1.Text})
    End Sub

    Private Sub ScriveTutteLeNoteETutteLeTonalitàToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScriveTutteLeNoteETutteLeTonalitàToolStripMenuItem.Click
        ' ComboBox1 e' caricata dalla tabella Nota
        ScriviNoteHTML(ComboBox1.Items)
    End Sub

    '*********************************************************
    '** Per ogni nota una pagina per tonalita' o, con CheckBox4,
    '** una sola pagina col nome della nota
    '*********************************************************
    Private Sub ScriviNoteHTML(ByVal Note As IEnumerable)
        ' One recordset is reused for every note. It is closed at the end of each iteration so the
        ' next Open does not fail on an already open object.
        Dim RsTono As New ADODB.Recordset
        Dim Cmd As ADODB.Command
        ' Cleared so the Explorer call at the end opens only a page written in this run. It stays
        ' empty if no query returned rows.
        MyNomeaccordo = ""
        For Each Nota As String In Note
            If CheckBox4.Checked = True Then
                ScriviPaginaAccordi(Nota, Nothing, False)
            Else
                ' A new command is built for each note because Parameters.Append would otherwise
                ' pile up one more placeholder value on every pass.
                Cmd = New ADODB.Command
                Cmd.ActiveConnection = Con
                ' OrdineTono is grouped as well as sorted, so each distinct tone comes back once,
                ' in the table's tone order.
                Cmd.CommandText = "SELECT Accordi.Tono FROM Accordi WHERE Accordi.Nota = ? GROUP BY Accordi.Tono, Accordi.OrdineTono ORDER BY Accordi.OrdineTono;"
                Cmd.Parameters.Append(Cmd.CreateParameter("Nota", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Nota))
                RsTono.Open(Cmd, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                Do Until RsTono.EOF
                    ' Apri is False so the batch does not open every page it writes.
                    ScriviPaginaAccordi(Nota, RsTono.Fields("Tono").Value, False)
                    RsTono.MoveNext()
                Loop
                RsTono.Close()
            End If
        Next
        ' a fine elaborazione si apre l'ultima pagina scritta
        If CheckBox1.Checked = True And MyNomeaccordo <> "" Then Shell("Explorer.exe """ & Dir1.Path & "\" & MyNomeaccordo & ".html""", AppWinStyle.NormalFocus)
    End Sub

    ''' <summary>
    ''' Apre in Rs gli accordi di Nota e Tono (di tutta la nota quando Tono e' Nothing), varianti
    ''' comprese, e li scrive con ScriviTestata nella pagina che IndiceAccordi.Asp collega.
    ''' </summary>
    Private Sub ScriviPaginaAccordi(ByVal Nota As String, ByVal Tono As String, ByVal Apri As Boolean)
        Dim Cmd As New ADODB.Command
        Cmd.ActiveConnection = Con
        ' The second placeholder is added only when a tone is given. ADO binds parameters by
        ' position, so Nota must be appended before Tono.
        Cmd.CommandText = "SELECT Accordi.* FROM Accordi WHERE Accordi.Nota = ?" & IIf(Tono Is Nothing, "", " AND Accordi.Tono = ?") & " ORDER BY Accordi.Ordine, Accordi.OrdineTono, Accordi.variante DESC;"
        Cmd.Parameters.Append(Cmd.CreateParameter("Nota", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Nota))
        If Tono IsNot Nothing Then
            Cmd.Parameters.Append(Cmd.CreateParameter("Tono", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Tono))
            ' The tone joins the page name. For example, Nota "F#" and Tono "m7" give "F# m7",
            ' which NomePagina turns into "Fd m7".
            Nota = Nota & " " & Tono
        End If
        ' Rs is reused across calls, and opening an already open recordset raises an error, so it
        ' is closed first.
        If Not Rs.State = ADODB.ObjectStateEnum.adStateClosed Then Rs.Close()
        Rs.Open(Cmd, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        ' With no rows no page is written and MyNomeaccordo keeps the previous page's name.
        If Rs.EOF Then Exit Sub
        MyNomeaccordo = NomePagina(Nota)
        ' NomeAccordo is also overwritten by ScriviCercaHTML, so it reflects whichever method ran
        ' last.
        NomeAccordo = MyNomeaccordo
        ScriviTestata(MyNomeaccordo, 1, Apri)
    End Sub

    ' Il nome delle pagine come in IndiceAccordi.Asp: "#" diventa "d", via "," "." "/" ":"
    Private Function NomePagina(ByVal Nome As String) As String
        ' Example: "C#7/9" becomes "Cd7/9" after the "#" step and "Cd79" after "/" is removed;
        ' spaces are kept. Different names, such as "C7/9" and "C79", map to the same page.
        Return Replace(Replace(Replace(Replace(Replace(Nome, ",", ""), ".", ""), "#", "d"), "/", ""), ":", "")
    End Function

    '*********************************************************
    '** Pagina per CELL di un accordo: le immagini di Rs una per riga
    '*********************************************************
    Public Sub ScriviCellNew(ByVal NomefileAsp As String, ByVal Titolo As String)
        ' OpenMode.Output replaces any existing file at that path.
        FileOpen(1, NomefileAsp, OpenMode.Output)
        ' Code page 65001 is UTF-8, matching the charset in the meta tag below.
        PrintLine(1, "<%@ LANGUAGE=""VBSCRIPT"" CODEPAGE=""65001""%> ")
        PrintLine(1, "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//IT"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">  ")
        PrintLine(1, "<html xmlns=""http://www.w3.org/1999/xhtml"">  ")
        PrintLine(1, "<head>  ")
        PrintLine(1, "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />  ")
        PrintLine(1, "<meta name=""viewport"" content=""width=device-width, initial-scale=1"" />  ")
        PrintLine(1, "<title>" & Titolo & "</title>  ")
        PrintLine(1, "<style> img { width: 100%; height: auto; border-radius: 8px; } </style>  ")
        ' With a black background the text and links are switched to white so they stay readable.
        If TextBox3.Text = "#000000" Then PrintLine(1, "<style> body, a { color: #FFF; } </style>  ")
        PrintLine(1, "</head>  ")
        ' An empty colour box writes a plain body with no bgcolor attribute.
        If TextBox3.Text = "" Then
            PrintLine(1, "<body>  ")
        Else
            PrintLine(1, "<body bgcolor=""" & TextBox3.Text & """>  ")
        End If
        PrintLine(1, "<center><a href=""IndexCell.asp"">HOME</a><h1>" & Titolo & "</h1><hr /></center>  ")
        PrintLine(1, "<table align=""center"" width=""90%"">  ")
        ' Precondition: Rs must be open, have at least one row and contain a NomeFile column.
        ' MoveFirst fails on an empty or closed recordset.
        Rs.MoveFirst()
        Do Until Rs.EOF
            PrintLine(1, "<tr><td align=""center""><img src=""IMG/" & Rs.Fields("NomeFile").Value & """ /></td></tr>  ")
            Rs.MoveNext()
        Loop
        ' Rewinds Rs so any later reader starts from the first chord again.
        Rs.MoveFirst()
        PrintLine(1, "</table>  ")
        PrintLine(1, "</body>  ")
        PrintLine(1, "</html>  ")
        FileClose(1)
    End Sub

    '*********************************************************
    '** Cerca.html: le pagine degli accordi come IndiceAccordi.Asp
    '** con una casella che restringe l'elenco
    '*********************************************************
    Public Sub ScriviCercaHTML()
        ' Overwrites Cerca.html in the chosen output folder.
        FileOpen(1, Dir1.Path & "\Cerca.html", OpenMode.Output)
        PrintLine(1, "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd""> ")
        PrintLine(1, "<html xmlns=""http://www.w3.org/1999/xhtml""> ")
        PrintLine(1, "<head> ")
        PrintLine(1, "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" /> ")
        PrintLine(1, "<title>Cerca</title> ")
        PrintLine(1, "<script type=""text/javascript""> ")
        PrintLine(1, "function Filtra() { ")
        ' The search is case-insensitive: both the typed text and each item are upper-cased, and
        ' any item containing the text stays visible.
        PrintLine(1, vbTab & "var t = document.getElementById(""testo"").value.toUpperCase(); ")
        PrintLine(1, vbTab & "var li = document.getElementById(""elenco"").getElementsByTagName(""li""); ")
        PrintLine(1, vbTab & "for (var i = 0; i < li.length; i++) ")
        PrintLine(1, vbTab & vbTab & "li[i].style.display = li[i].textContent.toUpperCase().indexOf(t) > -1 ? """" : ""none""; ")
        PrintLine(1, "} ")
        PrintLine(1, "</script> ")
        PrintLine(1, "</head> ")
        PrintLine(1, "<body> ")
        PrintLine(1, "<p><a href=""IndiceAccordi.Asp"">Indice</a></p> ")
        PrintLine(1, "<input type=""text"" id=""testo"" onkeyup=""Filtra()"" placeholder=""Cerca accordo"" /> ")
        PrintLine(1, "<ul id=""elenco""> ")
        ' Grouping gives one row per note and tone. Ordine and OrdineTono are in the GROUP BY so
        ' the list can be sorted by them.
        RsCerca.Open("SELECT Accordi.Nota, Accordi.Tono FROM Accordi GROUP BY Accordi.Nota, Accordi.Tono, Accordi.Ordine, Accordi.OrdineTono ORDER BY Accordi.Ordine, Accordi.OrdineTono;", Con, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        Do Until RsCerca.EOF
            ' Uses the same NomePagina rule as ScriviPaginaAccordi, so each link matches a page
            ' file it wrote.
            NomeAccordo = NomePagina(RsCerca.Fields("Nota").Value & " " & RsCerca.Fields("Tono").Value)
            ' The links open in the frame named Principale.
            PrintLine(1, " <li><a href=""" & NomeAccordo & ".html"" target=""Principale"">" & NomeAccordo & "</a></li> ")
            RsCerca.MoveNext()
        Loop
        ' Closed here so the next call can open RsCerca again.
        RsCerca.Close()
        PrintLine(1, "</ul> ")
        PrintLine(1, "</body> ")
        PrintLine(1, "</html> ")
        FileClose(1)
    End Sub

    ' Crea IMG\ nella cartella scelta (ScriveFrame vi copia senza crearla) e vi copia le icone
    Public Sub CopiaIcone()
        Dim Icona As String
        ' Dir returns an empty string when the folder does not exist, so MkDir runs only once.
        If Dir(Dir1.Path & "\IMG", vbDirectory) = "" Then
            MkDir(Dir1.Path & "\IMG")
        End If
        ' Dir with a pattern starts the enumeration and each Dir() without arguments returns the
        ' next match. FileCopy does not call Dir, so the loop keeps its place.
        Icona = Dir(MyDirPath & "\image\*.ICO")
        Do While Icona <> ""
            FileCopy(MyDirPath & "\image\" & Icona, Dir1.Path & "\IMG\" & Icona)
            Icona = Dir()
        Loop
    End Sub
End Class
