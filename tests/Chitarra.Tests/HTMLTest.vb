Imports System.Reflection
Imports System.Text.RegularExpressions

''' <summary>
''' Tests of the HTML window: each one builds a new program folder, drives the form through its
''' controls, menu items and protected event handlers, then checks the pages, copied pictures, INI
''' files and log entries it leaves behind.
''' </summary>
Public Class HTMLTest
    ' A chord of a note with "#" and "/", so the page names are cleaned as IndiceAccordi.Asp does.
    Private Const DoDiesis As String = "INSERT INTO Accordi (Nota, Tono, Capotasto, Ordine, OrdineTono, variante, NomeFile) VALUES ('DO#/Reb', 'maj9 # 11', '1', 2, 6, 0, 'MDOdRebmaj9d11-9.Jpg');"

    ' A folder of the program with the pictures of the DO chords, and the window open on a new site folder.
    Private Shared Function Apri(ByRef sito As String, Optional ByVal sql As String = "") As HTML
        ' The optional SQL goes to Cartella.Nuova, so a test can add rows such as DoDiesis before
        ' the window reads the database.
        Dim dir As String = Cartella.Nuova(sql)
        ' The text of each picture is its own file name, so a test can prove that a copied picture
        ' is the right one by reading it back.
        For Each n In {"MDOMaggiore-1.Jpg", "MDOMaggiore-2.Jpg", "MDOMinore-3.Jpg", "MDO7-4.Jpg"}
            File.WriteAllText(Path.Combine(dir, "Picture", n), n)
        Next
        ' sito is ByRef, so the caller gets the site folder back along with the form.
        sito = Path.Combine(dir, "sito")
        Directory.CreateDirectory(sito)
        Dim f As New HTML()
        ' Dir1.Path is set only after Show: ApreConListeUltimaCartellaEImpostazioni shows that
        ' showing the form loads Dir1.Path from DirOpen.ini, and this order keeps the new site
        ' folder as the target.
        f.Show()
        f.Dir1.Path = sito
        Return f
    End Function

    ''' <summary>
    ''' Calls a protected On... handler by reflection, as if the event had fired. The handler is
    ''' found by name and by the exact type of e, so OnKeyPress is found with a KeyPressEventArgs. A
    ''' name that matches no method makes GetMethod return Nothing, and the Invoke then throws.
    ''' </summary>
    Private Shared Sub Evento(ByVal c As Control, ByVal nome As String, ByVal e As EventArgs)
        c.GetType().GetMethod(nome, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    ''' <summary>
    ''' Reads a whole page of the site. A missing page throws, so each use also checks that the page
    ''' was written.
    ''' </summary>
    Private Shared Function Pagina(ByVal sito As String, ByVal nome As String) As String
        Return File.ReadAllText(Path.Combine(sito, nome))
    End Function

    ' What the Explorer.exe stand-in was asked to open in sito (it runs apart, so wait for it).
    Private Shared Function Aperti(ByVal sito As String, ByVal attesi As Integer) As List(Of String)
        ' The log is in the shared temp folder. Only lines containing sito plus a backslash are
        ' kept, so entries from other tests' folders are ignored. A missing log leaves the list
        ' empty.
        Dim log As String = Path.Combine(Path.GetTempPath(), "Explorer.exe.log"), righe As New List(Of String)
        ' Polls up to 50 times, 100 ms apart (about 5 s), until at least attesi matching entries
        ' appear.
        For t As Integer = 1 To 50
            If File.Exists(log) Then righe = File.ReadAllLines(log).Where(Function(r) r.Contains(sito & "\")).ToList()
            If righe.Count >= attesi Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' A last pause and reread let any extra entry arrive, so a caller comparing with an exact
        ' list also catches an unexpected additional open.
        Threading.Thread.Sleep(200)
        If File.Exists(log) Then righe = File.ReadAllLines(log).Where(Function(r) r.Contains(sito & "\")).ToList()
        Return righe
    End Function

    <Fact>
    Public Sub ApreConListeUltimaCartellaEImpostazioni()
        ' The saved last folder and the nine settings are written before the form exists, so
        ' showing the form has to read them.
        Dim dir As String = Cartella.Nuova()
        Dim sito As String = Path.Combine(dir, "sito")
        Directory.CreateDirectory(sito)
        File.WriteAllLines(Path.Combine(dir, "INI", "DirOpen.ini"), {sito})
        ' The first, second, fourth, fifth and seventh values go to TextBox1, TextBox2, TextBox4,
        ' TextBox5 and TextBox3. The four True values are checked only together.
        File.WriteAllLines(Path.Combine(dir, "INI", "DefaultHTML.ini"), {"60", "20", "True", "3", "150", "True", "#BAE9D1", "True", "True"})
        Using f As New HTML()
            f.Show()
            ' Cartella.Sqlite returns rows joined by line feeds. Splitting on them gives the
            ' expected item lists, in table ID order.
            Assert.Equal(Cartella.Sqlite(dir & "/Chitarra.db", "SELECT Nota FROM Nota ORDER BY ID;").Split(vbLf), f.ComboBox1.Items.Cast(Of String))
            Assert.Equal(Cartella.Sqlite(dir & "/Chitarra.db", "SELECT Tono FROM Tono ORDER BY ID;").Split(vbLf), f.ComboBox4.Items.Cast(Of String))
            Assert.Equal(sito, f.Dir1.Path)
            Assert.Equal(sito, f.TextBox7.Text)
            Assert.Equal({"60", "20", "3", "150", "#BAE9D1"}, {f.TextBox1.Text, f.TextBox2.Text, f.TextBox4.Text, f.TextBox5.Text, f.TextBox3.Text})
            Assert.True(f.CheckBox2.Checked And f.CheckBox3.Checked And f.CheckBox1.Checked And f.CheckBox4.Checked)
            Assert.True(f.Button4.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub SceltaDellaCartella()
        Dim sito As String = Nothing
        Using f As HTML = Apri(sito)
            ' A picture, a text file and a subfolder: File1 must list only the .JPG, while Dir1
            ' shows the subfolder.
            File.WriteAllText(Path.Combine(sito, "a.JPG"), "")
            File.WriteAllText(Path.Combine(sito, "b.txt"), "")
            Directory.CreateDirectory(Path.Combine(sito, "vecchia"))
            ' Changing the drive moves Dir1 to the drive's root.
            Evento(f.Drive1, "OnSelectedIndexChanged", EventArgs.Empty)
            Assert.Equal(f.Drive1.Drive, f.Dir1.Path)
            ' Typing a folder in TextBox8 moves the listing there, copies the path to TextBox7 and
            ' saves it to DirOpen.ini. Directory entries are compared trimmed.
            f.TextBox8.Text = sito
            Assert.Equal(sito, f.TextBox7.Text)
            Assert.Contains("vecchia", f.Dir1.Items.Cast(Of String).Select(Function(s) s.Trim()))
            Assert.Equal({"a.JPG"}, f.File1.Items.Cast(Of String))
            Assert.Equal(sito, File.ReadAllText(Path.Combine(MyDirPath, "INI", "DirOpen.ini")).Trim())
            Dim nuova As String = Path.Combine(sito, "nuova")
            ' This folder does not exist yet. Button3 asks first, and the Yes answer creates the
            ' folder and moves Dir1 into it.
            f.TextBox7.Text = nuova
            Cartella.Rispondi(Sub() f.Button3.PerformClick(), DialogResult.Yes)
            Assert.True(Directory.Exists(nuova))
            Assert.Equal(nuova, f.Dir1.Path)
        End Using
    End Sub

    <Fact>
    Public Sub ScriveSingolaNotaETonalita()
        Dim sito As String = Nothing
        Using f As HTML = Apri(sito)
            f.ComboBox1.Text = "DO"
            f.ComboBox4.Text = "Maggiore"
            ' Clicking Label6 checks CheckBox1.
            Evento(f.Label6, "OnClick", EventArgs.Empty)
            Assert.True(f.CheckBox1.Checked)
            ' The .html page links its pictures with backslashes and the .Asp page with slashes.
            ' Both point to copies in sito\IMG, whose text must match the source picture.
            f.ScriviSingolaNotaEVariantiToolStripMenuItem.PerformClick()
            Dim html As String = Pagina(sito, "DO Maggiore.html"), asp As String = Pagina(sito, "DO Maggiore.Asp")
            For Each n In {"MDOMaggiore-1.Jpg", "MDOMaggiore-2.Jpg"}
                Assert.Contains("IMG\" & n, html)
                Assert.Contains("IMG/" & n, asp)
                Assert.Equal(n, File.ReadAllText(Path.Combine(sito, "IMG", n)))
            Next
            ' Only the chosen tonality is written, so no Minore chord appears.
            Assert.DoesNotContain("Minore", html)
            ' The html page links to its .asp twin; the leading quote shows that the name starts
            ' an attribute value.
            Assert.Contains("""DO Maggiore.asp", html)
            ' Exactly one page is opened afterwards.
            Assert.Equal({sito & "\DO Maggiore.html"}, Aperti(sito, 1))
            ' Scrivi Nota copies the chord's bitmap too, and a note with no chord writes nothing.
            File.WriteAllText(Path.Combine(MyDirPath, "Picture", "MDOMaggiore - 1.bmp"), "bmp")
            ' The bitmap's name has " - " before the number, unlike the Jpg names, and its copy
            ' lands in sito\Img.
            f.ScriviNotaToolStripMenuItem.PerformClick()
            Assert.Equal("bmp", File.ReadAllText(Path.Combine(sito, "Img", "MDOMaggiore - 1.bmp")))
            f.ComboBox1.Text = "SI"
            f.ComboBox4.Text = "dim"
            f.ScriviNotaToolStripMenuItem.PerformClick()
            Assert.False(File.Exists(Path.Combine(sito, "SI dim.html")))
        End Using
    End Sub

    <Fact>
    Public Sub ScriveGruppoDiUnaNota()
        Dim sito As String = Nothing
        Using f As HTML = Apri(sito)
            f.ComboBox1.Text = "DO"
            f.CheckBox1.Checked = True
            f.ScriviTutteLeNoteEVariantiToolStripMenuItem.PerformClick()
            ' With CheckBox4 clear, each tonality of DO gets its own page. The pages are sorted
            ' here only for the comparison.
            Assert.Equal({"DO 7.html", "DO Maggiore.html", "DO Minore.html"}, Directory.GetFiles(sito, "*.html").Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n))
            Assert.Contains("IMG\MDOMinore-3.Jpg", Pagina(sito, "DO Minore.html"))
            ' Only one page of the group is opened: DO 7.
            Assert.Equal({sito & "\DO 7.html"}, Aperti(sito, 1))
            ' Stampa in unica Pagina: every DO chord in DO.html
            f.CheckBox4.Checked = True
            ' Setting CheckBox4 puts the whole group on one page.
            f.ScriviTutteLeNoteEVariantiToolStripMenuItem.PerformClick()
            ' Four images: the two Maggiore chords, the Minore and the 7. The pattern escapes the
            ' backslash of IMG\.
            Assert.Equal(4, Regex.Matches(Pagina(sito, "DO.html"), "<img src=""IMG\\MDO").Count)
        End Using
    End Sub

    <Fact>
    Public Sub ScriveTutteLeNoteETutteLeTonalita()
        Dim sito As String = Nothing
        ' DoDiesis adds a DO#/Reb chord whose name must be cleaned to make a file name.
        Using f As HTML = Apri(sito, DoDiesis)
            f.CheckBox1.Checked = True
            f.ScriveTutteLeNoteETutteLeTonalitàToolStripMenuItem.PerformClick()
            ' "DO#/Reb maj9 # 11" becomes "DOdReb maj9 d 11": each # turns into d and the slash is
            ' dropped. Ordinal sorting puts it after the "DO " pages, because a space sorts before
            ' d.
            Assert.Equal({"DO 7", "DO Maggiore", "DO Minore", "DOdReb maj9 d 11", "FA Maggiore", "RE Maggiore", "RE Minore"},
                         Directory.GetFiles(sito, "*.html").Select(Function(p) Path.GetFileNameWithoutExtension(p)).OrderBy(Function(n) n, StringComparer.Ordinal))
            ' The FA page names its picture even though Apri created only DO pictures.
            Assert.Contains("IMG\MFAMaggiore-8.Jpg", Pagina(sito, "FA Maggiore.html"))
            Assert.True(File.Exists(Path.Combine(sito, "FA Maggiore.Asp")))
            ' As with a single note, only one page is opened, here FA Maggiore.
            Assert.Equal({sito & "\FA Maggiore.html"}, Aperti(sito, 1))
        End Using
    End Sub

    <Fact>
    Public Sub ScriveIndexERicerca()
        Dim sito As String = Nothing
        Using f As HTML = Apri(sito, DoDiesis)
            f.ScriveFrameToolStripMenuItem.PerformClick()
            For Each n In {"Global.asa", "Index.html", "Intesta.Html", "IndexFrame.html", "Sitolavorazione.html", "IndiceAccordi.Asp", "Cerca.html", "IndexCell.asp",
                           "IMG/ARROW12B.ICO", "IMG/ARROWlast.ICO", "IMG/Banner.jpg", "IMG/OK.png", "IMG/TRASACCO.jpg"}
                Assert.True(File.Exists(Path.Combine(sito, n)), n)
            Next
            ' one entry per chord group, under its note
            Dim indice As String = Pagina(sito, "IndiceAccordi.Asp")
            ' Each group runs from a "<strong>note </strong>" heading to the next </ul>. The lazy
            ' match in Singleline mode keeps the groups apart. Each group becomes an entry from
            ' the note to its link names, without .html and joined by |. A repeated heading would
            ' make ToDictionary throw.
            Dim gruppi = Regex.Matches(indice, "<strong>([^<]*) </strong>.*?</ul>", RegexOptions.Singleline).Cast(Of Match).ToDictionary(
                Function(m) m.Groups(1).Value, Function(m) String.Join("|", Regex.Matches(m.Value, "href=""([^""]*)\.html""").Cast(Of Match).Select(Function(l) l.Groups(1).Value)))
            ' The links keep the chords' own order, not alphabetical order: Maggiore, Minore, 7.
            Assert.Equal("DO Maggiore|DO Minore|DO 7", gruppi("DO"))
            ' The heading keeps the raw note DO#/Reb, while the link uses the cleaned file name.
            Assert.Equal("DOdReb maj9 d 11", gruppi("DO#/Reb"))
            Assert.Equal("FA Maggiore", gruppi("FA"))
            Dim cerca As String = Pagina(sito, "Cerca.html")
            ' Cerca.html must list the same links in the same order, with empty groups left out.
            Assert.Equal(String.Join("|", gruppi.Values.Where(Function(v) v <> "")), String.Join("|", Regex.Matches(cerca, "href=""([^""]*)\.html""").Cast(Of Match).Select(Function(l) l.Groups(1).Value)))
            Assert.Contains("onkeyup=""Filtra()""", cerca)
            ' The visit counter starts from 1 when its file is missing or empty.
            For Each asp In {indice, Pagina(sito, "IndexCell.asp")}
                ' The pattern allows any whitespace, line breaks included, between its three
                ' pieces.
                Assert.Matches("(?s)dim Totale\s+totale = 1\s+filePath", asp)
            Next
            ' Writing the frame also saves the nine settings.
            Assert.Equal(9, File.ReadAllLines(Path.Combine(MyDirPath, "INI", "DefaultHTML.ini")).Length)
            ' Two pages are opened. Sorting makes the check independent of their order in the log.
            Assert.Equal({sito & "\IndexCell.asp", sito & "\IndexFrame.html"}, Aperti(sito, 2).OrderBy(Function(r) r))
        End Using
    End Sub

    <Fact>
    Public Sub ColoriEImpostazioniNellePagineENelIni()
        Dim sito As String = Nothing
        Using f As HTML = Apri(sito)
            ' CheckBox3 and Button4 switch to the black colours, shown by the Nero control.
            f.CheckBox3.Checked = True
            f.Button4.PerformClick()
            Assert.True(f.Nero.Visible)
            f.TextBox4.Text = "2"
            f.TextBox5.Text = "150"
            f.CheckBox2.Checked = True
            f.ComboBox1.Text = "DO"
            f.ComboBox4.Text = "Maggiore"
            f.ScriviSingolaNotaEVariantiToolStripMenuItem.PerformClick()
            Dim html As String = Pagina(sito, "DO Maggiore.html")
            Assert.Contains("<body bgcolor=""#000000"">", html)
            Assert.Contains("color: #FFF;", html)
            Assert.Contains("width=""150""", html)
            ' 25% is TextBox2: the page width of 50, saved as the first INI value below, divided
            ' by the two columns.
            Assert.Contains("<td width=""25%""", html)
            ' CheckBox2 adds the mail link.
            Assert.Contains("mailto:", html)
            Assert.Contains("<body bgcolor=""#000000"">", Pagina(sito, "DO Maggiore.Asp"))
            f.ScriveFrameToolStripMenuItem.PerformClick()
            ' The nine saved values, in the same order the form reads them back when it opens.
            Assert.Equal({"50", "25", "True", "2", "150", "True", "#000000", "False", "False"}, File.ReadAllLines(Path.Combine(MyDirPath, "INI", "DefaultHTML.ini")))
        End Using
    End Sub

    <Fact>
    Public Sub ColonneDaUnaAQuattro()
        Dim sito As String = Nothing
        Using f As HTML = Apri(sito)
            f.ComboBox1.Text = "DO"
            f.CheckBox4.Checked = True
            ' Each entry is "columns:pictures per row" for the four DO pictures. With three
            ' columns, for example, one picture is left over for a second row.
            For Each colonne In {"1:1,1,1,1", "2:2,2", "3:3,1", "4:4"}
                f.TextBox4.Text = colonne.Split(":"c)(0)
                f.ScriviTutteLeNoteEVariantiToolStripMenuItem.PerformClick()
                ' Splitting on <tr> and skipping the text before the first row leaves one piece
                ' per table row.
                Dim righe = Pagina(sito, "DO.html").Split({"<tr>"}, StringSplitOptions.None).Skip(1)
                Assert.Equal(colonne.Split(":"c)(1), String.Join(",", righe.Select(Function(r) Regex.Matches(r, "<img ").Count)))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub LimitiDiColonneELarghezza()
        ' The form is new and never shown, so only the text boxes' own events are tested.
        Using f As New HTML()
            ' A column count that is too large or not a number turns into 4 at once, without
            ' leaving the box.
            For Each v In {"9", "x"}
                f.TextBox4.Text = v
                Assert.Equal("4", f.TextBox4.Text)
            Next
            ' Changing the columns recomputes the column width. 16 agrees with a page width of 50
            ' divided by 3 and truncated.
            f.TextBox4.Text = "3"
            Assert.Equal("16", f.TextBox2.Text)
            ' An emptied or wrong page width counts as 0.
            f.TextBox1.Text = ""
            f.TextBox4.Text = "2"
            Assert.Equal("0", f.TextBox2.Text)
            ' A non-numeric page width is taken up only when TextBox4 loses focus.
            f.TextBox1.Text = "x"
            Evento(f.TextBox4, "OnLostFocus", EventArgs.Empty)
            Assert.Equal("0", f.TextBox2.Text)
            ' On leaving TextBox2, a width of 150 or 0 is reset to 100, while 30 is kept.
            For Each v In {"150", "0"}
                f.TextBox2.Text = v
                Evento(f.TextBox2, "OnLostFocus", EventArgs.Empty)
                Assert.Equal("100", f.TextBox2.Text)
            Next
            f.TextBox2.Text = "30"
            Evento(f.TextBox2, "OnLostFocus", EventArgs.Empty)
            Assert.Equal("30", f.TextBox2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EsciEdEsc()
        Dim sito As String = Nothing
        Dim f As HTML = Apri(sito)
        ' Esci hides the window.
        f.EsciToolStripMenuItem.PerformClick()
        Assert.False(f.Visible)
        ' A second window is needed because the first is no longer visible. Character 27 is Esc.
        f = New HTML()
        f.Show()
        Evento(f, "OnKeyPress", New KeyPressEventArgs(ChrW(27)))
        Assert.False(f.Visible)
    End Sub
End Class
