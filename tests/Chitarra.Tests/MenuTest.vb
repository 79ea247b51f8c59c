Imports System.Reflection

''' <summary>
''' Tests of the Menu window: which menu items show, and what the utility jobs write to Chitarra.db,
''' read back with Db after the form is disposed.
''' </summary>
Public Class MenuTest
    ''' <summary>
    ''' Reads a non-public instance field by reflection. The result is an Object, so members such as
    ''' RecordCount are late bound.
    ''' </summary>
    Private Shared Function Campo(ByVal f As Object, ByVal nome As String) As Object
        Return f.GetType().GetField(nome, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    ''' <summary>
    ''' Runs SQL on the program folder's database. Rows come back joined by line feeds, hence the
    ''' Replace(vbLf, " ") calls in the asserts.
    ''' </summary>
    Private Shared Function Db(ByVal sql As String) As String
        Return Cartella.Sqlite(MyDirPath & "/Chitarra.db", sql)
    End Function

    <Fact>
    Public Sub MenuSiApreSulDatabase()
        Cartella.Nuova()
        Using f As New Menu()
            f.Show()
            Assert.StartsWith("Menu  Release del", f.Text)
            Assert.True(f.ScritturaFileHTMLPDFToolStripMenuItem.Available)
            Assert.True(f.EseguiUtilityCompletaToolStripMenuItem.Available)
            ' Only rows whose Nota, Tono and Capotasto are all non-empty are counted. A NULL also
            ' fails <>'' in SQL, so such rows are left out.
            Dim attesi As Integer = CInt(Db("SELECT COUNT(*) FROM Accordi WHERE Nota<>'' AND Tono<>'' AND Capotasto<>'';"))
            Assert.True(attesi > 0)
            ' The form's RsAccordi recordset must hold exactly that many rows.
            Assert.Equal(attesi, CInt(Campo(f, "RsAccordi").RecordCount))
        End Using
    End Sub

    <Fact>
    Public Sub SenzaRegoloMusicaleRestanoSoloISiti()
        ' Deleting the RegoloMusicale folder hides the HTML\PDF item and leaves two Utility items,
        ' compared in menu order.
        Directory.Delete(Path.Combine(Cartella.Nuova(), "RegoloMusicale"))
        Using f As New Menu()
            f.Show()
            Assert.False(f.ScritturaFileHTMLPDFToolStripMenuItem.Available)
            Dim visibili = f.UtilityToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).Where(Function(v) v.Available).ToList()
            Assert.Equal({f.VaiAlSitoCyvoriaToolStripMenuItem, f.SitoCyvoriaScaleToolStripMenuItem}, visibili)
        End Using
    End Sub

    <Fact>
    Public Sub EscChiedeSeUscire()
        Cartella.Nuova()
        Using f As New Menu()
            f.Show()
            ' OnKeyPress is taken from Control and run on the form with Esc. The question is
            ' answered No, so the window must stay open.
            Dim visti = Cartella.Rispondi(Sub() GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {New KeyPressEventArgs(ChrW(27))}), DialogResult.No)
            Assert.Contains(visti, Function(t) t.Contains("Vuoi uscire?"))
            Assert.True(f.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub LeVociApronoLeLoroFinestre()
        Cartella.Nuova()
        Using f As New Menu()
            f.Show()
            ' Each item must open its window. Cartella.Rispondi answers Cancel and must report
            ' something for the named window.
            Assert.NotEmpty(Cartella.Rispondi(Sub() f.TastieraToolStripMenuItem.PerformClick(), DialogResult.Cancel, "TastieraVerticale"))
            Assert.NotEmpty(Cartella.Rispondi(Sub() f.RegoloTraSToolStripMenuItem.PerformClick(), DialogResult.Cancel, "Trasacco"))
            Assert.NotEmpty(Cartella.Rispondi(Sub() f.ScritturaFileHTMLPDFToolStripMenuItem.PerformClick(), DialogResult.Cancel, "HTML"))
        End Using
    End Sub

    <Fact>
    Public Sub TablatureChiedeAllaShellScaleExe()
        Dim dir As String = Cartella.Nuova()
        Dim log As String = Path.Combine(Path.GetTempPath(), "Explorer.exe.log")
        ' The log is deleted first, so the wait below sees only this click's entry.
        File.Delete(log)
        Using f As New Menu()
            f.Show()
            f.TablatureToolStripMenuItem.PerformClick()
        End Using
        ' Waits up to about 5 s for the log, since the program runs apart from the test.
        For attesa = 1 To 50
            If File.Exists(log) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Contains(dir & "\Scale.exe", File.ReadAllText(log))
    End Sub

    <Fact>
    Public Sub ControlloNUMNumeraIGruppiUguali()
        ' IDs 3 and 5 share ControlloNum 'a' and all other rows get 'b'. Every IndiceCoppia starts
        ' at 9, so the job must overwrite it.
        Cartella.Nuova("UPDATE Accordi SET ControlloNum = CASE WHEN ID IN (3, 5) THEN 'a' ELSE 'b' END, IndiceCoppia = 9;")
        Using f As New Menu()
            f.Show()
            f.SincronizzaIndiceControlloNUMToolStripMenuItem.PerformClick()
        End Using
        ' Each group of equal ControlloNum gets one number: 0 for the 'a' group and 1 for the 'b'
        ' group.
        Assert.Equal("3|0 5|0 1|1 2|1 4|1 6|1 7|1 8|1", Db("SELECT ID || '|' || IndiceCoppia FROM Accordi ORDER BY IndiceCoppia, ID;").Replace(vbLf, " "))
    End Sub

    <Fact>
    Public Sub UtilityCompletaScriveOgniCampo()
        ' Ordine and OrdineTono start at 99, so the job must recompute them. Rows 12 to 15 add a
        ' sharp note, a chord with capotasto 5, and rows with a NULL or empty capotasto.
        Cartella.Nuova("UPDATE Accordi SET Ordine = 99, OrdineTono = 99;" &
            "INSERT INTO Accordi (ID, Nota, Tono, Capotasto, ControlloNum, ""0MIC0"", ""6MI1"", ""1MI3"") VALUES (12, 'C#', 'm7', '0', '', '0', '1', '3');" &
            "INSERT INTO Accordi (ID, Nota, Tono, Capotasto, ControlloNum, ""5SI1"", ""4SOL1"", ""3RE1"", ""2LA2"") VALUES (13, 'RE', 'm7', '5', '', '5', '5', '5', '7');" &
            "INSERT INTO Accordi (ID, Capotasto, ControlloNum, ""0MIC0"", ""5SI1"") VALUES (14, NULL, '', '0', '1'), (15, '', '', '2', '1');")
        ' Declared outside Using, so the messages can be checked after the form is disposed.
        Dim visti As List(Of String)
        Using f As New Menu()
            f.Show()
            visti = Cartella.Rispondi(Sub() f.EseguiUtilityCompletaToolStripMenuItem.PerformClick())
        End Using
        Assert.Contains(visti, Function(t) t.Contains("Aggiornamento Database eseguito con successo"))
        Assert.Equal("1|1", Db("SELECT Ordine || '|' || OrdineTono FROM Accordi WHERE ID = 1;"))
        ' C# is written as Cd in both file names, with the row ID appended. ControlloNum holds
        ' two-digit frets separated by |, with two spaces for each empty string.
        Assert.Equal("MCdm7-12.Jpg|Cd m7-12.Pdf|CT00E100E101E603|00|03|  |  |  |  |  |  |  |  |01|  ||0", Db("SELECT NomeFile || '|' || NomePDF || '|' || Controllo || '|' || ControlloNum || '|' || barrestecca FROM Accordi WHERE ID = 12;"))
        ' Capotasto 5: the frets 05 and 07 are stored as 01 and 03; 5SI1, 4SOL1, 3RE1 make the mask 011100.
        Assert.Equal("-1|21|  |  |01|  |01|  |01|  |03|  |  |  |", Db("SELECT barrestecca || '|' || numbarra || '|' || ControlloNum FROM Accordi WHERE ID = 13;"))
        ' Chord 13's AccordiControllo row is reached through its IdControllo link.
        Assert.Equal("4|1|1|3", Db("SELECT c.Capotasto || '|' || c.SOL || '|' || c.RE || '|' || c.LA FROM Accordi a JOIN AccordiControllo c ON c.Id = a.IdControllo WHERE a.ID = 13;"))
        ' Without a capotasto the key still begins with E1, as with capotasto 0.
        Assert.Equal("14|CT00E100B201|0001|0|1 15|CT00E102B201|0201|2|1", Db("SELECT a.ID || '|' || a.Controllo || '|' || c.Controllo || '|' || c.MIC || '|' || c.SI FROM Accordi a JOIN AccordiControllo c ON c.Id = a.IdControllo WHERE a.ID > 13 ORDER BY a.ID;").Replace(vbLf, " "))
    End Sub

    <Fact>
    Public Sub SchemaAccordiScriveLaRigaDellaSuaChiave()
        ' Chords 1 and 3 have the same key, so they must share one AccordiControllo row: four
        ' chords give three rows.
        Cartella.Nuova("DELETE FROM Accordi; DELETE FROM AccordiControllo;" &
            "INSERT INTO Accordi (ID, Nota, Tono, Capotasto, Ordine, Controllo) VALUES (1, 'DO', 'Maggiore', '0', 1, 'CT00E100B201G302'), (2, 'RE', 'Maggiore', '0', 2, 'CT00E100B203G304'), (3, 'MI', 'Maggiore', '0', 3, 'CT00E100B201G302'), (4, 'FA', 'Maggiore', '0', 4, 'CT00E101B201G302');")
        Using f As New Menu()
            f.Show()
            f.SincronizzaSchemaAccordiToolStripMenuItem.PerformClick()
        End Using
        ' Keys and columns begin with the first string, E1 (MIC): chords 1 and 4 differ only there.
        Assert.Equal("000102|0|1|2 000304|0|3|4 010102|1|1|2", Db("SELECT Controllo || '|' || MIC || '|' || SI || '|' || SOL FROM AccordiControllo ORDER BY Controllo;").Replace(vbLf, " "))
        ' Each chord's IdControllo points to the row of its own key; chords 1 and 3 both get
        ' 000102.
        Assert.Equal("1|000102 2|000304 3|000102 4|010102", Db("SELECT a.ID || '|' || c.Controllo FROM Accordi a JOIN AccordiControllo c ON c.Id = a.IdControllo ORDER BY a.ID;").Replace(vbLf, " "))
    End Sub

    <Fact>
    Public Sub BarreConUnBuco0ConUnSoloDitoTieneNumbarra()
        ' Every row starts as a barré with numbarra 33. Chord 1 then has fingers only on 1MI1 and
        ' 4SOL1, and chord 2 only on 5SI1.
        Cartella.Nuova("UPDATE Accordi SET barrestecca = -1, numbarra = 33;" &
            "UPDATE Accordi SET ""1MI1"" = '1', ""5SI1"" = '', ""4SOL1"" = '1', ""3RE1"" = '', ""2LA1"" = '', ""6MI1"" = '' WHERE ID = 1;" &
            "UPDATE Accordi SET ""1MI1"" = '', ""5SI1"" = '1', ""4SOL1"" = '', ""3RE1"" = '', ""2LA1"" = '', ""6MI1"" = '' WHERE ID = 2;")
        Using f As New Menu()
            f.Show()
            f.BarrèelaborazioneToolStripMenuItem.PerformClick()
        End Using
        ' Chord 1 stays a barré and chord 2 gets barrestecca 0. numbarra stays 33 for both.
        Assert.Equal("1|-1|33 2|0|33", Db("SELECT ID || '|' || barrestecca || '|' || numbarra FROM Accordi WHERE ID IN (1, 2) ORDER BY ID;").Replace(vbLf, " "))
    End Sub

    <Fact>
    Public Sub FormattaERitornaDoppioPortanoADueCifre()
        Using f As New Menu()
            ' Formatta pads to two digits and drops the minus sign; a three-digit value is left as
            ' it is.
            Assert.Equal({"07", "03", "12", "123"}, {f.Formatta("7"), f.Formatta("-3"), f.Formatta("12"), f.Formatta("123")})
            ' Compared with = so that Nothing passes as well, since VB treats Nothing as equal to
            ' an empty string.
            Assert.True(f.Formatta("") = "")
            ' RitornaDoppio pads 5 to 05 but leaves -1 and 100 unchanged.
            Assert.Equal({"05", "-1", "100"}, {f.RitornaDoppio(5), f.RitornaDoppio(-1), f.RitornaDoppio(100)})
        End Using
    End Sub
End Class
