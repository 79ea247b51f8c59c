
''' <summary>
''' Tests for the vertical fretboard window, each driving it only through its own buttons, boxes and
''' menu items, then checking the texts, the visible marker pictures, and the files written under
''' the folder. Every test first calls Cartella.Nuova, passing SQL when the chord table needs
''' changed rows, and reads files under the path it returns. Apri opens the window. Segni lists the
''' marker names so that marker checks can compare sets of names. Button41 and Button40 step to the
''' next and previous chord, and Button42 and Button43 jump to the first and last.
''' </summary>
Public Class TastieraVerticaleTest
    ''' <summary>The markers the window shows: its own pictures that are visible, the neck left out.</summary>
    Private Shared Function Segni(ByVal f As TastieraVerticale) As List(Of String)
        ' Tag is an Object compared with a string, so a picture with no Tag counts as a marker;
        ' only pictures tagged "NO" are dropped.
        Return f.Controls.OfType(Of PictureBox).Where(Function(p) p.Visible AndAlso p.Tag <> "NO").Select(Function(p) p.Name).ToList()
    End Function

    Private Shared Function Apri() As TastieraVerticale
        Dim f As New TastieraVerticale()
        ' Showing is needed: a child control reports Visible as False while its form is hidden, so
        ' Segni would find nothing before Show.
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub SiApreSulPrimoAccordoConISuoiSegni()
        Cartella.Nuova()
        Using f = Apri()
            Assert.Equal("DO Maggiore", f.TextBox4.Text)
            Assert.Equal("1", f.TextBox13.Text)
            Assert.NotNull(f.Myaccordo.Image)
            Assert.Equal("Accordi simili 1/1", f.Label17.Text)
            Assert.False(f.Button7.Enabled)
            Assert.Subset(New HashSet(Of String)(Segni(f)), New HashSet(Of String)({"E10", "G0", "B1", "D2", "A3"}))
            Assert.DoesNotContain("A40", Segni(f))
        End Using
    End Sub

    <Fact>
    Public Sub CapotastoSpostaISegniDelManico()
        Cartella.Nuova()
        Using f = Apri()
            f.Button43.PerformClick()
            ' After the jump to chord 8, Button40 steps back until chord 6 is shown.
            While f.TextBox13.Text <> "6" : f.Button40.PerformClick() : End While
            ' Capotasto 5: fret 5 is the first fret of the neck picture; the keyboard keeps fret 5.
            Assert.Equal("5", f.TextBox3.Text)
            Assert.Contains("E11", Segni(f))
            Assert.Contains("A40", Segni(f))
            Assert.DoesNotContain("E15", Segni(f))
        End Using
    End Sub

    <Fact>
    Public Sub LeFrecceScorronoGliAccordi()
        Cartella.Nuova()
        Using f = Apri()
            Dim visti As New List(Of String)
            For Each b In {f.Button41, f.Button43, f.Button41, f.Button40, f.Button42, f.Button40}
                b.PerformClick()
                visti.Add(f.TextBox13.Text)
            Next
            ' Trace: 1 to 2, last is 8, next stays at 8, previous 7, first 1, previous stays at 1,
            ' so neither end wraps around.
            Assert.Equal({"2", "8", "8", "7", "1", "1"}, visti)
        End Using
    End Sub

    <Fact>
    Public Sub FiltraGruppoETogliFiltro()
        ' A chord of a sharp note as the Nota table spells it, picked from the window's own list.
        Cartella.Nuova("INSERT INTO Accordi (ID, Nota, Tono, Capotasto, Ordine, OrdineTono, ControlloNum, IndiceCoppia) SELECT 9, Nota, 'Minore', '2', 5, 13, '', 99 FROM Nota WHERE ID = 7;")
        Using f = Apri()
            f.ComboBox1.SelectedItem = "FA#/SOLb"
            f.ComboBox2.Text = "Minore"
            f.Button1.PerformClick()
            Assert.Equal("9", f.TextBox13.Text)
            f.Button43.PerformClick()
            Assert.Equal("9", f.TextBox13.Text)
            ' No chord of that group: the window falls back on every chord.
            f.ComboBox1.Text = "SI"
            f.ComboBox2.Text = "dim"
            f.Button1.PerformClick()
            f.Button43.PerformClick()
            ' With the empty group, jumping to the last gives 8, the last of every chord.
            Assert.Equal("8", f.TextBox13.Text)
            f.ComboBox1.Text = "RE"
            f.ComboBox2.Text = "Minore"
            f.Button1.PerformClick()
            ' Button2 drops the filter: the first chord, 1, is shown again and the last is once
            ' more 8.
            f.Button2.PerformClick()
            Assert.Equal("1", f.TextBox13.Text)
            f.Button43.PerformClick()
            Assert.Equal("8", f.TextBox13.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AccordiSimiliSiScorrono()
        ' Both chords of the group have no ControlloNum yet.
        Cartella.Nuova("UPDATE Accordi SET ControlloNum = NULL WHERE ID IN (2, 6);")
        Using f = Apri()
            f.Button41.PerformClick()
            ' Chord 2 is the first of a group of two similar chords, and TextBox12 stays empty for
            ' it.
            Assert.Equal("Accordi simili 1/2", f.Label17.Text)
            Assert.Equal("", f.TextBox12.Text)
            f.Button7.PerformClick()
            ' The similar chord shown is a variation with capo 5.
            Assert.Equal("RE Maggiore - Variaz.", f.TextBox4.Text)
            Assert.Equal("2 / 2", f.Label17.Text)
            Assert.Equal("5", f.TextBox3.Text)
            f.Button8.PerformClick()
            Assert.Equal("DO Maggiore - Variaz.", f.TextBox4.Text)
            ' Button5 and Button6 move the counter to 2 / 2 and then back to 1 / 2.
            f.Button5.PerformClick()
            Assert.Equal("2 / 2", f.Label17.Text)
            f.Button6.PerformClick()
            Assert.Equal("1 / 2", f.Label17.Text)
            Assert.Equal("", f.TextBox12.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CreaSoloAccordoAVideoSalvaLImmagine()
        Dim dir As String = Cartella.Nuova()
        Using f = Apri()
            f.CreaSoloAccordoAVideoToolStripMenuItem.PerformClick()
            ' Name traced from the chord: "M", note "DO", tone "Maggiore" with no space, "-", ID
            ' 1, ".Jpg".
            Assert.Equal("MDOMaggiore-1.Jpg", f.TextBox11.Text)
            ' After a walk to a similar chord, the picture is the one on screen and bears its name.
            f.Button41.PerformClick()
            f.Button7.PerformClick()
            f.CreaSoloAccordoAVideoToolStripMenuItem.PerformClick()
            Assert.Equal("MREMaggiore-6.Jpg", f.TextBox11.Text)
        End Using
        Using foto = Image.FromFile(Path.Combine(dir, "Picture", "MDOMaggiore-1.Jpg"))
            ' A width above 8 shows a real picture was drawn into the file.
            Assert.True(foto.Width > 8)
        End Using
        ' Only the two pictures asked for are written, compared in name order.
        Assert.Equal({"MDOMaggiore-1.Jpg", "MREMaggiore-6.Jpg"}, Directory.GetFiles(Path.Combine(dir, "Picture")).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n))
    End Sub

    <Fact>
    Public Sub CreaTuttiGliAccordiDannoImmaginiDiverse()
        Dim dir As String = Cartella.Nuova()
        Using f = Apri()
            f.CreaTuttiGliAccordiDelDatabaseToolStripMenuItem.PerformClick()
        End Using
        Dim foto = Directory.GetFiles(Path.Combine(dir, "Picture"))
        Assert.Equal(8, foto.Length)
        ' Comparing the file bytes shows each of the 8 chords produces a picture that differs from
        ' every other.
        Assert.Equal(8, foto.Select(Function(p) Convert.ToBase64String(File.ReadAllBytes(p))).Distinct().Count())
    End Sub

    <Fact>
    Public Sub IValoriDellImmagineSonoSalvatiERiletti()
        Dim dir As String = Cartella.Nuova()
        Using f = Apri()
            f.ProvaImmagineToolStripMenuItem.PerformClick()
            Assert.True(f.GroupBox1.Visible)
            f.TextBox5.Text = "200"
            f.TextBox6.Text = "393"
            f.CreaSoloAccordoAVideoToolStripMenuItem.PerformClick()
        End Using
        ' Lines five and six of the ini file hold the values typed in TextBox5 and TextBox6.
        Assert.Equal({"200", "393"}, File.ReadAllLines(Path.Combine(dir, "INI", "DefaultImmagine.ini")).Skip(4).Take(2))
        Using foto = Image.FromFile(Path.Combine(dir, "Picture", "MDOMaggiore-1.Jpg"))
            ' The saved picture takes its width and height from those two boxes.
            Assert.Equal(New Size(200, 393), foto.Size)
        End Using
        Using f = Apri()
            Assert.Equal("393", f.TextBox6.Text)
            ' A box left empty is saved as it is, and the file is closed for the next window.
            f.ProvaImmagineToolStripMenuItem.PerformClick()
            f.TextBox9.Text = ""
            f.ProvaImmagineToolStripMenuItem.PerformClick()
        End Using
        Using f = Apri()
            Assert.Equal({"", "393"}, {f.TextBox9.Text, f.TextBox6.Text})
        End Using
    End Sub

    <Fact>
    Public Sub OgniCodiceDiBarreMostraLaSuaStecca()
        Dim codici = {10, 11, 12, 13, 14, 20, 21, 22, 23, 30, 31, 32, 40, 41, 50}
        ' Every chord gets Ordine 200 except chord 1 (0, bar code 99), and the inserted chords
        ' (Ordine 100) fall between them. OrdineTono repeats each code, so stepping forward visits
        ' the codes in array order.
        Cartella.Nuova("UPDATE Accordi SET Ordine = 200; UPDATE Accordi SET Ordine = 0, barrestecca = -1, numbarra = 99 WHERE ID = 1;" &
            String.Concat(codici.Select(Function(c) "INSERT INTO Accordi (Nota, Tono, Capotasto, Ordine, OrdineTono, ControlloNum, IndiceCoppia, barrestecca, numbarra) VALUES ('SI', 'dim', '0', 100, " & c & ", '', 99, -1, " & c & ");")))
        Using f = Apri()
            ' Chord 1, with code 99, shows no three-character A marker.
            Assert.DoesNotContain(Segni(f), Function(s) s.StartsWith("A") AndAlso s.Length = 3)
            For Each c In codici
                f.Button41.PerformClick()
                ' Each bar code shows exactly one such marker, named A followed by the code.
                Assert.Equal({"A" & c}, Segni(f).Where(Function(s) s.StartsWith("A") AndAlso s.Length = 3))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub EscEdEsciChiudonoLaFinestra()
        Cartella.Nuova()
        Dim f = Apri()
        ' OnKeyPress is protected, so it is invoked through reflection with character 27, the
        ' Escape key.
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {New KeyPressEventArgs(ChrW(27))})
        Assert.True(f.IsDisposed)
        f = Apri()
        ' The Esci menu item disposes the window as Escape does.
        f.EsciToolStripMenuItem.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class
