Imports System.Reflection
Imports System.Text.RegularExpressions

''' <summary>The PDF menu of the HTML\PDF window and its Demo window: the files each job writes.</summary>
Public Class PDFTest
    ''' <summary>
    ''' Runs a program without the shell and returns its standard output. Reading the output to the
    ''' end before WaitForExit keeps a full pipe from blocking the child process.
    ''' </summary>
    Private Shared Function Esegui(ByVal programma As String, ByVal argomenti As String) As String
        Dim p As Process = Process.Start(New ProcessStartInfo(programma, argomenti) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim uscita As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return uscita
    End Function

    ''' <summary>The text of each page, as pdftotext reads it.</summary>
    Private Shared Function Pagine(ByVal pdf As String) As String()
        ' pdftotext writes to standard output ("-") and ends every page with a form feed. The
        ' piece after the last form feed is empty and is dropped: a two-page file gives three
        ' pieces and two pages.
        Dim t() As String = Esegui("pdftotext", "-layout """ & pdf & """ -").Split(ChrW(12))
        Return t.Take(t.Length - 1).ToArray()
    End Function

    Private Shared Function Titoli(ByVal pdf As String) As String()
        ' The first line of each page, after trimming blank space around the page.
        Return Pagine(pdf).Select(Function(p) p.Trim().Split(ChrW(10))(0).Trim()).ToArray()
    End Function

    ''' <summary>The page of each image drawn.</summary>
    Private Shared Function Immagini(ByVal pdf As String) As Integer()
        ' pdfimages -list prints two header lines, then one row per image that starts with its
        ' page number. {1, 1, 2} means two images on page 1 and one on page 2.
        Return Esegui("pdfimages", "-list """ & pdf & """").Split({ChrW(10)}, StringSplitOptions.RemoveEmptyEntries).Skip(2).Select(Function(r) CInt(r.Trim().Split(" "c)(0))).ToArray()
    End Function

    Private Shared Function Segnalibri(ByVal pdf As String) As String()
        ' Finds bookmark titles stored as hex strings that start with the UTF-16 byte order mark
        ' FEFF. Each hex pair is turned into a byte, and the bytes are decoded as big-endian
        ' UTF-16, so 0044004F gives DO. Titles stored in any other form are not found.
        Return Regex.Matches(System.Text.Encoding.ASCII.GetString(File.ReadAllBytes(pdf)), "/Title <FEFF([0-9A-F]*)>").Cast(Of Match).Select(Function(m) System.Text.Encoding.BigEndianUnicode.GetString(
            Enumerable.Range(0, m.Groups(1).Value.Length \ 2).Select(Function(k) Convert.ToByte(m.Groups(1).Value.Substring(k * 2, 2), 16)).ToArray())).ToArray()
    End Function

    Private Shared Function ContaPDF(ByVal radice As String) As Integer
        ' Case-insensitive, because the jobs write .Pdf, .PDF and .pdf.
        Return Directory.GetFiles(radice, "*", SearchOption.AllDirectories).Count(Function(x) x.EndsWith(".pdf", StringComparison.OrdinalIgnoreCase))
    End Function

    ''' <summary>
    ''' Writes a real 30x40 JPEG, so the PDF jobs get a picture they can draw and pdfimages can
    ''' count. The folder is created first, for pictures in subfolders.
    ''' </summary>
    Private Shared Sub Jpeg(ByVal file As String)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        Using b As New Bitmap(30, 40)
            b.Save(file, Imaging.ImageFormat.Jpeg)
        End Using
    End Sub

    ''' <summary>A program folder with a picture for every chord, and the HTML\PDF window on its out\ folder.</summary>
    Private Shared Function Finestra(ByRef dir As String, Optional ByVal sql As String = "") As HTML
        ' dir is ByRef, so the test can find the output after the window is disposed.
        dir = Cartella.Nuova(sql)
        ' Writes one picture for the NomeFile of every chord, including rows added by sql.
        For Each nome In Cartella.Sqlite(dir & "/Chitarra.db", "SELECT NomeFile FROM Accordi;").Split(ChrW(10))
            Jpeg(dir & "/Picture/" & nome)
        Next
        Directory.CreateDirectory(dir & "/out")
        Dim f As New HTML()
        f.Show()
        ' Set after Show, as Apri does in HTMLTest, so the loaded last folder does not replace
        ' out\. DO Maggiore is the preselected chord.
        f.Dir1.Path = dir & "/out"
        f.ComboBox1.Text = "DO"
        f.ComboBox4.Text = "Maggiore"
        Return f
    End Function

    ''' <summary>Clicks a menu item and checks the message that closes the job.</summary>
    Private Shared Sub Clic(ByVal voce As ToolStripMenuItem)
        ' Exactly one message must appear. It is compared with runs of whitespace collapsed to
        ' single spaces, so its line breaks do not matter.
        Assert.Equal({"OK!: Stampa PDF terminata con successo"}, Cartella.Rispondi(Sub() voce.PerformClick()).Select(Function(m) Regex.Replace(m, "\s+", " ").Trim()))
    End Sub

    <Fact>
    Public Sub SingolaNotaETonalita()
        Dim dir As String = Nothing
        ' A new temp file records what the PDF viewer is asked to open. The variable stays set for
        ' the rest of the process.
        Environment.SetEnvironmentVariable("PDFVIEWER_LOG", Path.GetTempFileName())
        Using f = Finestra(dir)
            f.CheckBox1.Checked = True
            f.CheckBox2.Checked = True
            Clic(f.ScriviPDFSingolaNotaEVariantiToolStripMenuItem)
        End Using
        Dim pdf As String = dir & "/out/DO Maggiore-1.Pdf"
        Dim p = Pagine(pdf)
        ' One page, with the title in capitals, the author line and the page number.
        Assert.Single(p)
        Assert.Matches("(?s)DO MAGGIORE.*@mail Autore.*Pag\. 1", p(0))
        ' Both DO Maggiore chords are on page 1, under one bookmark.
        Assert.Equal({1, 1}, Immagini(pdf))
        Assert.Equal({"DO MAGGIORE"}, Segnalibri(pdf))
        Assert.Equal(pdf, File.ReadAllText(Environment.GetEnvironmentVariable("PDFVIEWER_LOG")).Trim())
    End Sub

    ' A change of tonality begins a titled page; run after the single note, as a user would.
    <Fact>
    Public Sub NotaInTutteLeTonalita()
        Dim dir As String = Nothing
        Using f = Finestra(dir)
            Clic(f.ScriviPDFSingolaNotaEVariantiToolStripMenuItem)
            Clic(f.ScriviPDFTutteLeNoteEVariantiToolStripMenuItem)
        End Using
        Dim pdf As String = dir & "/out/GruppoDO Maggiore-1.Pdf"
        Assert.Equal({"DO MAGGIORE", "DO MINORE", "DO 7"}, Titoli(pdf))
        ' Two Maggiore pictures are on page 1, Minore on page 2 and 7 on page 3, each tonality
        ' with its own bookmark.
        Assert.Equal({1, 1, 2, 3}, Immagini(pdf))
        Assert.EndsWith("Pag. 3", Pagine(pdf)(2).Trim())
        Assert.Equal({"DO MAGGIORE", "DO MINORE", "DO 7"}, Segnalibri(pdf))
    End Sub

    <Fact>
    Public Sub TutteLeNoteETutteLeTonalita()
        Dim dir As String = Nothing
        Using f = Finestra(dir)
            Clic(f.ScriveTutteLeNoteETutteLeTonalitàInPDFToolStripMenuItem)
        End Using
        ' All notes go into a single Accordi.pdf.
        Dim pdf As String = dir & "/out/Accordi.pdf"
        Assert.Equal({"DO MAGGIORE", "DO MINORE", "DO 7", "RE MAGGIORE", "RE MINORE", "FA MAGGIORE"}, Titoli(pdf))
        ' Page 4 is RE Maggiore with its two chords; every later page has one.
        Assert.Equal({1, 1, 2, 3, 4, 4, 5, 6}, Immagini(pdf))
    End Sub

    ' Six chords of one tonality fill a page; the seventh begins a titled page, and so does the next tonality.
    <Fact>
    Public Sub SeiImmaginiInUnaPagina()
        Dim dir As String = Nothing
        ' Five more DO Maggiore chords, numbered 9 to 13, make seven in that tonality.
        Dim sql As String = String.Concat(Enumerable.Range(9, 5).Select(Function(n) String.Format(
            "INSERT INTO Accordi (Nota, Tono, Capotasto, Ordine, OrdineTono, variante, NomeFile, NomePDF) VALUES ('DO', 'Maggiore', '0', 1, 1, -1, 'MDOMaggiore-{0}.Jpg', 'DO Maggiore-{0}.Pdf');", n)))
        Using f = Finestra(dir, sql)
            Clic(f.ScriviPDFSingolaNotaEVariantiToolStripMenuItem)
            Clic(f.ScriviPDFTutteLeNoteEVariantiToolStripMenuItem)
        End Using
        Dim pdf As String = dir & "/out/DO Maggiore-1.Pdf"
        ' Six pictures fill page 1, and the seventh opens page 2 under the same title, yet there
        ' is a single bookmark.
        Assert.Equal({1, 1, 1, 1, 1, 1, 2}, Immagini(pdf))
        Assert.Equal({"DO MAGGIORE", "DO MAGGIORE"}, Titoli(pdf))
        Assert.EndsWith("Pag. 2", Pagine(pdf)(1).Trim())
        Assert.Equal({"DO MAGGIORE"}, Segnalibri(pdf))
        pdf = dir & "/out/GruppoDO Maggiore-1.Pdf"
        ' In the group file the seven Maggiore pictures take pages 1 and 2, so Minore and 7 move
        ' to pages 3 and 4.
        Assert.Equal({"DO MAGGIORE", "DO MAGGIORE", "DO MINORE", "DO 7"}, Titoli(pdf))
        Assert.Equal({1, 1, 1, 1, 1, 1, 2, 3, 4}, Immagini(pdf))
        Assert.EndsWith("Pag. 2", Pagine(pdf)(1).Trim())
    End Sub

    ''' <summary>Pictures of every scale row under out\Percorso.</summary>
    Private Shared Sub Scale(ByVal dir As String, ByVal radice As String, ByVal colonna As String)
        For Each t In {"Suoni", "SuoniBasso"}
            ' colonna names the folder column (Percorso or Tono) and is joined into the SQL. Each
            ' row gives a path of the form folder/File under radice.
            For Each r In Cartella.Sqlite(dir & "/Chitarra.db", "SELECT " & colonna & " || '/' || File FROM " & t & ";").Split(ChrW(10))
                Jpeg(radice & "/" & r)
            Next
        Next
    End Sub

    ' Suoni's groups have two rows (fewer than four: one page), DOMaggiore3 five (two pages);
    ' SuoniBasso's four (three a page), BassoDOMinore3 two. DOMaggiore3's fifth picture is
    ' missing: page 2 has its caption alone.
    <Fact>
    Public Sub ScaleA3OA4Dita()
        Dim dir As String = Nothing
        ' Rows with scala 3, 4 and 5 join the DOMaggiore3 group.
        Dim sql As String = String.Concat(Enumerable.Range(3, 3).Select(Function(n) String.Format(
            "INSERT INTO Suoni (Indice, Nota, Tono, Percorso, HTML, D4, scala, scalaN, File) VALUES (1, 'DO', 'Maggiore', 'Maggiore', 'DOMaggiore3.html', 0, {0}, '', 'DOMaggiore3-{0}.jpg');", n))) &
            "DELETE FROM SuoniBasso WHERE HTML = 'BassoDOMinore3.html' AND scala > 2;"
        Using f = Finestra(dir, sql)
            Scale(dir, dir & "/out", "Percorso")
            File.Delete(dir & "/out/Maggiore/DOMaggiore3-5.jpg")
            f.ScaleA3OA4DitaToolStripMenuItem.PerformClick()
            ' After the job, ComboBox1 must list 12 items.
            Assert.Equal(12, f.ComboBox1.Items.Count)
        End Using
        ' 20 PDF files in all, searched in every subfolder.
        Assert.Equal(20, ContaPDF(dir & "/out"))
        Dim pdf As String = dir & "/out/Minore/DOMinorea4dita.PDF"
        ' The four-finger DO Minore file has one page holding both positions.
        Assert.Matches("(?s)DO Minore a 4 dita.*DO Minore 1 Posizione.*DO Minore 2 Posizione", Pagine(pdf).Single())
        Assert.Equal({1, 1}, Immagini(pdf))
        pdf = dir & "/out/Maggiore/DOMaggiorea3dita.PDF"
        ' Four images are drawn, all on page 1.
        Assert.Equal({1, 1, 1, 1}, Immagini(pdf))
        Assert.Contains("DO Maggiore 5 Posizione", Pagine(pdf)(1))
        ' Four rows at three a page: images 1 to 3 go on page 1 and the fourth on page 2, with
        ' both pages under the same title.
        pdf = dir & "/out/Blues/BASSODOBLUES3..Pdf"
        Assert.Equal({"DO Blues - DO - 1° Posizione", "DO Blues - DO - 1° Posizione"}, Titoli(pdf))
        Assert.Equal({1, 1, 1, 2}, Immagini(pdf))
        Assert.Equal({1, 1}, Immagini(dir & "/out/Minore/BASSODOMINORE3..Pdf"))
    End Sub

    ''' <summary>Runs a job of the Demo window, which keeps LogDemo.ini and its .vb files in the
    ''' program's folder, and clears them afterwards.</summary>
    Private Shared Function Demo(ByVal azione As Action(Of PDFPrirafen)) As List(Of String)
        Dim f As New PDFPrirafen()
        Dim programma As String = CStr(GetType(PDFPrirafen).GetField("MyDirPath", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
        ' The folder is listed before Manico1.jpg is copied, so a copy made here counts as new and
        ' is deleted at the end.
        Dim prima = Directory.GetFiles(programma)
        If Not File.Exists(programma & "/Manico1.jpg") Then File.Copy(Path.Combine(Cartella.Radice, "src", "Programma", "Manico1.jpg"), programma & "/Manico1.jpg")
        Try
            f.Show()
            Return Cartella.Rispondi(Sub() azione(f))
        Finally
            ' Finally disposes the window and deletes every file the job added, even when the job,
            ' or an assertion inside it, throws.
            f.Dispose()
            For Each nuovo In Directory.GetFiles(programma).Except(prima)
                File.Delete(nuovo)
            Next
        End Try
    End Function

    ' Start writes a page in the Demo's folder from the 34 values, which LogDemo.ini gives back
    ' to the next Demo window; a value box may be emptied on the way to a new value.
    <Fact>
    Public Sub DemoStart()
        Cartella.Nuova()
        ' A unique name, so Single finds only this run's PDF in the shared program folder.
        Dim nome As String = "t" & Guid.NewGuid().ToString("N")
        Dim riletto As String = Nothing, pagina As String = Nothing, figure As Integer() = Nothing
        Demo(Sub(f)
                 f.TextBox1.Text = "3"
                 Dim y As String = f.TextBox32.Text
                 f.TextBox32.Text = ""
                 f.TextBox32.Text = y
                 f.txtFile.Text = nome
                 f.cmdStart.PerformClick()
                 ' A second window must read back the value 3 that the first one saved.
                 Using g As New PDFPrirafen()
                     g.Show()
                     riletto = g.TextBox1.Text
                 End Using
                 Dim programma As String = CStr(GetType(PDFPrirafen).GetField("MyDirPath", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                 Dim pdf As String = Directory.GetFiles(programma, nome & "*.PDF").Single()
                 pagina = Pagine(pdf).Single()
                 figure = Immagini(pdf)
             End Sub)
        Assert.Equal("3", riletto)
        Assert.Matches("(?s)DO MAGGIORE.*DO Maggiore.*MDO5 - 46.*Email Autore Carlo Verdi", pagina)
        ' Four images, all on page 1.
        Assert.Equal({1, 1, 1, 1}, figure)
    End Sub

    <Fact>
    Public Sub DemoScriviVBNet()
        Dim dir As String = Cartella.Nuova()
        ' TMPDIR is pointed at the new folder, where the notepad log is then looked for. The old
        ' value is restored in Finally because the variable belongs to the whole process.
        Dim tmp As String = Environment.GetEnvironmentVariable("TMPDIR")
        Dim testo As String = Nothing
        Environment.SetEnvironmentVariable("TMPDIR", dir)
        Try
            Demo(Sub(f)
                     f.TextBox29.Text = "11"
                     f.Button1.PerformClick()
                     Dim aperto As String = dir & "/notepad.exe.log"
                     ' Waits up to about 5 s for the notepad log.
                     For k = 1 To 100
                         If File.Exists(aperto) Then Exit For
                         Threading.Thread.Sleep(50)
                     Next
                     ' The log holds the path of the file given to notepad. Its backslashes become
                     ' slashes before the file is read.
                     testo = File.ReadAllText(File.ReadAllText(aperto).Trim().Replace("\", "/"))
                 End Sub)
        Finally
            Environment.SetEnvironmentVariable("TMPDIR", tmp)
        End Try
        ' The 11 typed into TextBox29 must appear as the first DrawText argument in the generated
        ' code.
        Assert.Contains(".DrawText(11, 2, ""T I T O L O "", vbPDF.pdfTextAlignment.pdfCenter)", testo)
        Assert.Contains(".DrawImage(Path_E_NomeFileImmagine, 2, 5,17, 0)", testo)
    End Sub

    ' One PDF per group (Suoni two rows, SuoniBasso four) from Master\tono, then the table pages.
    <Fact>
    Public Sub DemoScriveTuttiIPDF()
        Dim dir As String = Cartella.Nuova()
        ' Pictures go under master, in folders named by the Tono column.
        Scale(dir, dir & "/master", "Tono")
        Dim messaggi = Demo(Sub(f)
                                f.Master.Text = dir & "/master"
                                f.Button2.PerformClick()
                            End Sub)
        ' Two messages: one for the end of the PDF pass, then one for the table pages.
        Assert.Equal(2, messaggi.Count)
        Assert.Contains("Terminato", messaggi(0))
        Assert.Contains("FATTO", messaggi(1))
        ' 20 PDF files in the master tree.
        Assert.Equal(20, ContaPDF(dir & "/master"))
        Dim pdf As String = dir & "/master/Maggiore/bassodomaggiore3.pdf"
        ' The four-position basso file has one page, with the four positions and four images.
        Assert.Matches("(?s)DO Maggiore.*Prima Posizione.*Quarta Posizione.*Email Autore Carlo Verdi", Pagine(pdf).Single())
        Assert.Equal({1, 1, 1, 1}, Immagini(pdf))
        Assert.Equal({1, 1}, Immagini(dir & "/master/Blues/doblues4.pdf"))
    End Sub

    <Fact>
    Public Sub DemoPaginaCreaMenuHTML()
        Dim dir As String = Cartella.Nuova()
        Demo(Sub(f)
                 f.Master.Text = dir
                 f.Button3.PerformClick()
             End Sub)
        ' The four menu pages, for guitar and for basso, each in a false and a true variant.
        Dim pagine = {"ChitarraFalse", "ChitarraTrue", "bassofalse", "bassoTrue"}.Select(Function(n) File.ReadAllText(dir & "/" & n & ".html")).ToArray()
        Assert.Contains("Scale a 3 dita per Chitarra", pagine(0))
        Assert.Contains("<a href=""PentaMinore/DOPentaMinore4.html""><strong>DO</strong>", pagine(1))
        Assert.Contains("Scale a 3 dita per Basso", pagine(2))
        ' Five links to four-finger basso DO pages, each inside a subfolder.
        Assert.Equal(5, Regex.Matches(pagine(3), "<a href=""\w+/BassoDO\w+4\.html""").Count)
    End Sub
End Class
