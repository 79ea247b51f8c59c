' Menu form for a Jet database whose Accordi table holds chord rows with fret columns: it opens
' other dialogs, starts outside programs and runs maintenance jobs that rebuild derived Accordi
' columns. Menu_Load opens the shared connection Con and the filtered, ordered recordset
' RsAccordi, which later jobs depend on. Most jobs walk Accordi row by row through an ADO
' recordset, build a text or number from the fret columns, write it back with Update and advance
' ProgressBar1 as they go. The full-utility item chains every job in a fixed order, so later
' passes read columns written by earlier ones, such as Controllo, which the schema pass parses.
Imports ADODB
Public Class Menu
    ''' <summary>
    ''' Shared connection, opened once in Menu_Load and used by every query and job on this form.
    ''' The ControlloNUM pass is the only job that opens a second connection of its own, and Esci
    ''' closes this one before ending the program.
    ''' </summary>
    Dim Con As New ADODB.Connection
    ''' <summary>
    ''' Form-level cursor over the filtered Accordi rows opened in Menu_Load. The image-name and
    ''' PDF-name jobs leave it on its first row and the numeric pass leaves it at EOF, so any job
    ''' that walks it calls MoveFirst before starting.
    ''' </summary>
    Dim RsAccordi As New ADODB.Recordset
    ''' <summary>
    ''' Loop counter used by the For loops of the schema and numeric passes; being a field, it keeps
    ''' its last value between them, and each For sets it again before use.
    ''' </summary>
    Dim i As Long

    Private Sub EsciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsciToolStripMenuItem.Click
        ' End stops the process at once without raising the form's closing events, so the
        ' connection has to be closed before it.
        Con.Close()
        End
    End Sub

    Private Sub TastieraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TastieraToolStripMenuItem.Click
        ' ShowDialog blocks until the dialog closes; assigning Nothing to the default instance
        ' then disposes it, so the next click builds a fresh form instead of showing the closed
        ' one again.
        TastieraVerticale.ShowDialog()
        TastieraVerticale = Nothing
    End Sub

    Private Sub RegoloTraSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegoloTraSToolStripMenuItem.Click
        ' Same pattern as the keyboard item: a modal dialog, then the default instance is dropped
        ' so it is rebuilt on the next open.
        Trasacco.ShowDialog()
        Trasacco = Nothing
    End Sub

    Private Sub ScritturaFileHTMLPDFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScritturaFileHTMLPDFToolStripMenuItem.Click
        ' Same modal-then-drop pattern for the HTML/PDF writer dialog.
        HTML.ShowDialog()
        HTML = Nothing
    End Sub

    Private Sub Menu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Dim Elemento As Long
        ' Escape asks for confirmation; a Yes ends the program with End, which, unlike the Esci
        ' item, does not close Con first.
        If e.KeyChar = Chr(Keys.Escape) Then
            Elemento = MsgBox("Vuoi uscire?", MsgBoxStyle.YesNo, "Uscita dal programma")
            If Elemento = MsgBoxResult.Yes Then
                End
            End If
        End If
    End Sub

    Private Sub SincronizzaIndiceNOTAToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SincronizzaIndiceNOTAToolStripMenuItem.Click
        Me.Text = "Sincronizza Indice NOTA"
        ' Jet's UPDATE with INNER JOIN copies Nota.id into Accordi.Ordine for each chord whose
        ' Nota text equals a Nota row; chords with no match keep their old Ordine. Every job query
        ' sorts on Ordine first, so this pass sets the order in which later jobs walk the rows.
        Con.Execute("UPDATE Nota INNER JOIN Accordi ON Nota.Nota = Accordi.Nota SET Accordi.Ordine = [nota].[id];")
    End Sub

    Private Sub SincronizzaIndiceTONOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SincronizzaIndiceTONOToolStripMenuItem.Click
        Me.Text = "Sincronizza Indice TONO"
        ' Same join on Tono: OrdineTono, the second sort key of every job query, takes Tono.id,
        ' and unmatched chords keep their old value.
        Con.Execute("UPDATE Tono INNER JOIN Accordi ON Tono.Tono = Accordi.Tono SET Accordi.OrdineTono = [tono].[id];")
    End Sub

   
    ''' <summary>
    ''' Walks RsAccordi, so only chords with non-empty Nota, Capotasto and Tono get a new NomeFile;
    ''' all other rows keep theirs.
    ''' </summary>
    Private Sub SincronizzaIndiceNomiBMPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SincronizzaIndiceNomiBMPToolStripMenuItem.Click
        Me.Text = "Sincronizza Indice nomi BMP/JPG"
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = RsAccordi.RecordCount + 5 'Colpo d'ala per vedere la prima x grossa
        ProgressBar1.Value = 0
        RsAccordi.MoveFirst()
        Do Until RsAccordi.EOF
            ' The guard keeps Value one below Maximum, so the bar's setter cannot be given a value
            ' past its range even if more rows arrive than RecordCount reported.
            If ProgressBar1.Value + 1 < ProgressBar1.Maximum Then ProgressBar1.Value = ProgressBar1.Value + 1
            ' Nota and Tono cannot be Null here, because RsAccordi's query filters those rows out.
            Stringa = RsAccordi.Fields("nota").Value & " " & RsAccordi.Fields("tono").Value
            ' The replacements drop punctuation, turn # into d and remove the space joined in
            ' above. Example: Nota "DO#" and Tono "m" give "DO# m", then "DOdm".
            Stringa = Replace(Stringa, ",", "")
            Stringa = Replace(Stringa, ".", "")
            Stringa = Replace(Stringa, "#", "d")
            Stringa = Replace(Stringa, "/", "")
            Stringa = Replace(Stringa, " ", "")
            Stringa = Replace(Stringa, ":", "")
            Stringa = Replace(Stringa, "(", "")
            Stringa = Replace(Stringa, ")", "")
            If RsAccordi.EOF = False Then
                ' The name is M, the cleaned text, a dash, the row id and .Jpg; the id keeps names
                ' apart when two chords clean to the same text. With id 5 the example above gives
                ' "MDOdm-5.Jpg".
                Stringa = "M" & Stringa & "-" & RsAccordi.Fields("id").Value & ".Jpg"
                RsAccordi.Fields("NomeFile").Value = Stringa
                RsAccordi.Update()
            End If
            ' DoEvents lets the form repaint the bar between rows.
            System.Windows.Forms.Application.DoEvents()
            RsAccordi.MoveNext()
        Loop
        ProgressBar1.Visible = False
        ' Puts the shared cursor back on its first row for whichever job uses RsAccordi next.
        RsAccordi.MoveFirst()
    End Sub

    Private Sub Menu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Dir returns an empty string when a folder is missing, so both subfolders must exist
        ' under MyDirPath for the maintenance items to appear; if either is missing, every sync
        ' item, the full-utility item and the HTML/PDF item are hidden.
        If Dir(MyDirPath & "\RegoloMusicale", vbDirectory) <> "" And Dir(MyDirPath & "\Dll", vbDirectory) <> "" Then
            ' Only these two items are set in this branch; the other sync items keep the
            ' visibility they were designed with.
            ScritturaFileHTMLPDFToolStripMenuItem.Visible = True
            UtilityToolStripMenuItem.Visible = True
        Else
            SincronizzaIndiceControlloNUMToolStripMenuItem.Visible = False
            ScritturaFileHTMLPDFToolStripMenuItem.Visible = False
            SincronizzaIndiceNOTAToolStripMenuItem.Visible = False
            SincronizzaIndiceTONOToolStripMenuItem.Visible = False
            SincronizzaIndiceNomiBMPToolStripMenuItem.Visible = False
            SincronizzaIndiceControlloToolStripMenuItem.Visible = False
            SincronizzaSchemaAccordiToolStripMenuItem.Visible = False
            SincronizzaNomePDFToolStripMenuItem.Visible = False
            EseguiAggiornamentoControlloNumericoToolStripMenuItem.Visible = False
            BarrèelaborazioneToolStripMenuItem.Visible = False
            EseguiUtilityCompletaToolStripMenuItem.Visible = False
        End If

        ' A blank password gives a connection string ending in Persist Security Info=False;
        ' otherwise the Jet database-password property is appended. The ControlloNUM pass builds
        ' its own connection string the same way.
        Dim pw As String = "YOUR_DB_PASSWORD"
        If Len(Trim(pw)) = 0 Then
            pw = ";Persist Security Info=False"
        Else
            pw = ";Jet OLEDB:Database PassWord=" & pw & ";"
        End If

        ' Jet 4.0 OLE DB provider on the file at TypeConn.PathDataBase; Con stays open for the
        ' life of the form.
        Con.ConnectionString = "PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source =" & TypeConn.PathDataBase & pw
        Con.Open()

        ' RsAccordi covers only chords with non-empty Nota, Capotasto and Tono, in Ordine then
        ' OrdineTono order. The jobs that walk it skip all other rows.
        Stringa = "SELECT Accordi.*  FROM(Accordi) WHERE (((Accordi.Nota)<>'' And (Accordi.Nota) Is Not Null) AND ((Accordi.Capotasto)<>'' And (Accordi.Capotasto) Is Not Null) AND ((Accordi.Tono)<>'' And (Accordi.Tono) Is Not Null)) Order by Accordi.Ordine, Accordi.OrdineTono;"
        ' A dynamic cursor with optimistic locking lets the jobs assign fields on the current row
        ' and save them with Update.
        RsAccordi.Open(Stringa, Con, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' On an empty result MoveFirst raises an ADO error; the On Error line below only covers
        ' what comes after it.
        RsAccordi.MoveFirst()
        ' From here on errors are skipped, so if Chitarra.exe is missing the title stays as it was
        ' instead of the load failing.
        On Error Resume Next
        Me.Text = "Menu  Release del " & FileDateTime(MyDirPath & "\Chitarra.exe")
    End Sub

    
    ''' <summary>
    ''' Rebuilds Controllo and ControlloNum for every Accordi row. It uses its own unfiltered
    ''' recordset rather than RsAccordi, and the groups always come in the order CT, E1, B2, G3, D4,
    ''' A5, E6.
    ''' </summary>
    Private Sub SincronizzaIndiceControlloToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SincronizzaIndiceControlloToolStripMenuItem.Click
        Dim Controllo As String
        ' A local recordset, so walking it leaves RsAccordi's position unchanged; it is closed at
        ' the end of the pass.
        Dim Rs As New ADODB.Recordset

        Stringa = "SELECT Accordi.*  FROM Accordi   Order by Accordi.Ordine, Accordi.OrdineTono;"
        Rs.Open(Stringa, Con, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' MoveFirst runs before the bar is set up and raises an ADO error if Accordi has no rows.
        Rs.MoveFirst()
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = Rs.RecordCount + 5 'Colpo d'ala per vedere la prima x grossa
        ProgressBar1.Value = 0

        Do Until Rs.EOF
            If ProgressBar1.Value + 1 < ProgressBar1.Maximum Then ProgressBar1.Value = ProgressBar1.Value + 1
            ' Reset for each row: Stringa collects the text for the Controllo field and the local
            ' Controllo collects the text for ControlloNum.
            Stringa = "CT00"
            Controllo = ""
            ' DBNull is tested first because Trim on a DBNull value raises a conversion error;
            ' blank text is then treated like Null. Example: capotasto " 12 " trims to "12" and
            ' gives "CT12", while "3" gives "CT03".
            If Not System.DBNull.Value.Equals(Rs.Fields("Capotasto").Value) Then
                If Len(Trim(Rs.Fields("Capotasto").Value)) > 0 Then
                    Stringa = "CT" & Formatta(Trim(Rs.Fields("Capotasto").Value))
                End If
            End If

            ' Controllo begins with "CT" and the capotasto, padded by Formatta ("CT00" when the
            ' capotasto is Null or blank). Each non-blank field then adds its string tag and its
            ' value, padded by Formatta, to Controllo. The numbered fields also add the bare value
            ' to ControlloNum; the 0…0 fields do not. For example, capotasto "0", 0MIC0 = "0",
            ' 6MI1 = "1" and 1MI3 = "3" give Controllo "CT00E100E101E603" and ControlloNum "0103".
            If Not System.DBNull.Value.Equals(Rs.Fields("0MIC0").Value) Then
                If Len(Trim(Rs.Fields("0MIC0").Value)) > 0 Then
                    Stringa = Stringa & "E1" & Formatta(Trim(Rs.Fields("0MIC0").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("6MI1").Value) Then
                If Len(Trim(Rs.Fields("6MI1").Value)) > 0 Then
                    Stringa = Stringa & "E1" & Formatta(Trim(Rs.Fields("6MI1").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("6MI1").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("6MI2").Value) Then
                If Len(Trim(Rs.Fields("6MI2").Value)) > 0 Then
                    Stringa = Stringa & "E1" & Formatta(Trim(Rs.Fields("6MI2").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("6MI2").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("6MI3").Value) Then
                If Len(Trim(Rs.Fields("6MI3").Value)) > 0 Then
                    Stringa = Stringa & "E1" & Formatta(Trim(Rs.Fields("6MI3").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("6MI3").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("6MI4").Value) Then
                If Len(Trim(Rs.Fields("6MI4").Value)) > 0 Then
                    Stringa = Stringa & "E1" & Formatta(Trim(Rs.Fields("6MI4").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("6MI4").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("6MI5").Value) Then
                If Len(Trim(Rs.Fields("6MI5").Value)) > 0 Then
                    Stringa = Stringa & "E1" & Formatta(Trim(Rs.Fields("6MI5").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("6MI5").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("6MI6").Value) Then
                If Len(Trim(Rs.Fields("6MI6").Value)) > 0 Then
                    Stringa = Stringa & "E1" & Formatta(Trim(Rs.Fields("6MI6").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("6MI6").Value))
                End If
            End If

            ' Within each group the 0…0 column is read first and then columns 1 to 6, so when a
            ' group has two values, the lower-numbered column's value comes first in Controllo,
            ' and the schema pass takes that one as the group's first value.
            If Not System.DBNull.Value.Equals(Rs.Fields("0SI0").Value) Then
                If Len(Trim(Rs.Fields("0SI0").Value)) > 0 Then
                    Stringa = Stringa & "B2" & Formatta(Trim(Rs.Fields("0SI0").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("5SI1").Value) Then
                If Len(Trim(Rs.Fields("5SI1").Value)) > 0 Then
                    Stringa = Stringa & "B2" & Formatta(Trim(Rs.Fields("5SI1").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("5SI1").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("5SI2").Value) Then
                If Len(Trim(Rs.Fields("5SI2").Value)) > 0 Then
                    Stringa = Stringa & "B2" & Formatta(Trim(Rs.Fields("5SI2").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("5SI2").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("5SI3").Value) Then
                If Len(Trim(Rs.Fields("5SI3").Value)) > 0 Then
                    Stringa = Stringa & "B2" & Formatta(Trim(Rs.Fields("5SI3").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("5SI3").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("5SI4").Value) Then
                If Len(Trim(Rs.Fields("5SI4").Value)) > 0 Then
                    Stringa = Stringa & "B2" & Formatta(Trim(Rs.Fields("5SI4").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("5SI4").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("5SI5").Value) Then
                If Len(Trim(Rs.Fields("5SI5").Value)) > 0 Then
                    Stringa = Stringa & "B2" & Formatta(Trim(Rs.Fields("5SI5").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("5SI5").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("5SI6").Value) Then
                If Len(Trim(Rs.Fields("5SI6").Value)) > 0 Then
                    Stringa = Stringa & "B2" & Formatta(Trim(Rs.Fields("5SI6").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("5SI6").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("0SOL0").Value) Then
                If Len(Trim(Rs.Fields("0SOL0").Value)) > 0 Then
                    Stringa = Stringa & "G3" & Formatta(Trim(Rs.Fields("0SOL0").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("4SOL1").Value) Then
                If Len(Trim(Rs.Fields("4SOL1").Value)) > 0 Then
                    Stringa = Stringa & "G3" & Formatta(Trim(Rs.Fields("4SOL1").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("4SOL1").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("4SOL2").Value) Then
                If Len(Trim(Rs.Fields("4SOL2").Value)) > 0 Then
                    Stringa = Stringa & "G3" & Formatta(Trim(Rs.Fields("4SOL2").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("4SOL2").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("4SOL3").Value) Then
                If Len(Trim(Rs.Fields("4SOL3").Value)) > 0 Then
                    Stringa = Stringa & "G3" & Formatta(Trim(Rs.Fields("4SOL3").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("4SOL3").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("4SOL4").Value) Then
                If Len(Trim(Rs.Fields("4SOL4").Value)) > 0 Then
                    Stringa = Stringa & "G3" & Formatta(Trim(Rs.Fields("4SOL4").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("4SOL4").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("4SOL5").Value) Then
                If Len(Trim(Rs.Fields("4SOL5").Value)) > 0 Then
                    Stringa = Stringa & "G3" & Formatta(Trim(Rs.Fields("4SOL5").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("4SOL5").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("4SOL6").Value) Then
                If Len(Trim(Rs.Fields("4SOL6").Value)) > 0 Then
                    Stringa = Stringa & "G3" & Formatta(Trim(Rs.Fields("4SOL6").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("4SOL6").Value))
                End If
            End If

            If Not System.DBNull.Value.Equals(Rs.Fields("0RE0").Value) Then
                If Len(Trim(Rs.Fields("0RE0").Value)) > 0 Then
                    Stringa = Stringa & "D4" & Formatta(Trim(Rs.Fields("0RE0").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("3RE1").Value) Then
                If Len(Trim(Rs.Fields("3RE1").Value)) > 0 Then
                    Stringa = Stringa & "D4" & Formatta(Trim(Rs.Fields("3RE1").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("3RE1").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("3RE2").Value) Then
                If Len(Trim(Rs.Fields("3RE2").Value)) > 0 Then
                    Stringa = Stringa & "D4" & Formatta(Trim(Rs.Fields("3RE2").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("3RE2").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("3RE3").Value) Then
                If Len(Trim(Rs.Fields("3RE3").Value)) > 0 Then
                    Stringa = Stringa & "D4" & Formatta(Trim(Rs.Fields("3RE3").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("3RE3").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("3RE4").Value) Then
                If Len(Trim(Rs.Fields("3RE4").Value)) > 0 Then
                    Stringa = Stringa & "D4" & Formatta(Trim(Rs.Fields("3RE4").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("3RE4").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("3RE5").Value) Then
                If Len(Trim(Rs.Fields("3RE5").Value)) > 0 Then
                    Stringa = Stringa & "D4" & Formatta(Trim(Rs.Fields("3RE5").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("3RE5").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("3RE6").Value) Then
                If Len(Trim(Rs.Fields("3RE6").Value)) > 0 Then
                    Stringa = Stringa & "D4" & Formatta(Trim(Rs.Fields("3RE6").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("3RE6").Value))
                End If
            End If


            If Not System.DBNull.Value.Equals(Rs.Fields("0LA0").Value) Then
                If Len(Trim(Rs.Fields("0LA0").Value)) > 0 Then
                    Stringa = Stringa & "A5" & Formatta(Trim(Rs.Fields("0LA0").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("2LA1").Value) Then
                If Len(Trim(Rs.Fields("2LA1").Value)) > 0 Then
                    Stringa = Stringa & "A5" & Formatta(Trim(Rs.Fields("2LA1").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("2LA1").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("2LA2").Value) Then
                If Len(Trim(Rs.Fields("2LA2").Value)) > 0 Then
                    Stringa = Stringa & "A5" & Formatta(Trim(Rs.Fields("2LA2").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("2LA2").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("2LA3").Value) Then
                If Len(Trim(Rs.Fields("2LA3").Value)) > 0 Then
                    Stringa = Stringa & "A5" & Formatta(Trim(Rs.Fields("2LA3").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("2LA3").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("2LA4").Value) Then
                If Len(Trim(Rs.Fields("2LA4").Value)) > 0 Then
                    Stringa = Stringa & "A5" & Formatta(Trim(Rs.Fields("2LA4").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("2LA4").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("2LA5").Value) Then
                If Len(Trim(Rs.Fields("2LA5").Value)) > 0 Then
                    Stringa = Stringa & "A5" & Formatta(Trim(Rs.Fields("2LA5").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("2LA5").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("2LA6").Value) Then
                If Len(Trim(Rs.Fields("2LA6").Value)) > 0 Then
                    Stringa = Stringa & "A5" & Formatta(Trim(Rs.Fields("2LA6").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("2LA6").Value))
                End If
            End If
            ' E6 gathers 0MI0 and 1MI1 to 1MI6, while E1 above gathered 0MIC0 and 6MI1 to 6MI6;
            ' the numeric pass files 1MI under its first group and 6MI under its sixth.
            If Not System.DBNull.Value.Equals(Rs.Fields("0MI0").Value) Then
                If Len(Trim(Rs.Fields("0MI0").Value)) > 0 Then
                    Stringa = Stringa & "E6" & Formatta(Trim(Rs.Fields("0MI0").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("1MI1").Value) Then
                If Len(Trim(Rs.Fields("1MI1").Value)) > 0 Then
                    Stringa = Stringa & "E6" & Formatta(Trim(Rs.Fields("1MI1").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("1MI1").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("1MI2").Value) Then
                If Len(Trim(Rs.Fields("1MI2").Value)) > 0 Then
                    Stringa = Stringa & "E6" & Formatta(Trim(Rs.Fields("1MI2").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("1MI2").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("1MI3").Value) Then
                If Len(Trim(Rs.Fields("1MI3").Value)) > 0 Then
                    Stringa = Stringa & "E6" & Formatta(Trim(Rs.Fields("1MI3").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("1MI3").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("1MI4").Value) Then
                If Len(Trim(Rs.Fields("1MI4").Value)) > 0 Then
                    Stringa = Stringa & "E6" & Formatta(Trim(Rs.Fields("1MI4").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("1MI4").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("1MI5").Value) Then
                If Len(Trim(Rs.Fields("1MI5").Value)) > 0 Then
                    Stringa = Stringa & "E6" & Formatta(Trim(Rs.Fields("1MI5").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("1MI5").Value))
                End If
            End If
            If Not System.DBNull.Value.Equals(Rs.Fields("1MI6").Value) Then
                If Len(Trim(Rs.Fields("1MI6").Value)) > 0 Then
                    Stringa = Stringa & "E6" & Formatta(Trim(Rs.Fields("1MI6").Value))
                    Controllo = Controllo & Formatta(Trim(Rs.Fields("1MI6").Value))
                End If
            End If

            ' Both fields are written even when empty, so a chord with no fret values gets a
            ' Controllo of the CT pair alone and a blank ControlloNum.
            Rs.Fields("Controllo").Value = Stringa
            ' Update saves both fields before MoveNext leaves the row.
            Rs.Fields("ControlloNum").Value = Controllo
            Rs.Update()
            Rs.MoveNext()
        Loop
        ProgressBar1.Visible = False
        ' Only the local recordset is closed; Con stays open for the next job.
        Rs.Close()
    End Sub

    ''' <summary>
    ''' Removes every minus sign and pads a one-character value with a leading zero; longer and
    ''' empty values pass through. Examples: "7" gives "07", "-3" gives "03", "12" stays "12" and ""
    ''' stays "". Only the trimmed length is tested while the untrimmed text is returned, so callers
    ''' trim first. Numbers passed by the schema pass become text first: 3 gives "03" and -2 gives
    ''' "02".
    ''' </summary>
    Function Formatta(ByVal Numero As String) As String
        Numero = Replace(Numero, "-", "")
        If Len(Trim(Numero)) = 1 Then Numero = "0" & Numero
        Formatta = Numero
    End Function
    ''' <summary>
    ''' Turns each chord's Controllo into a fret layout, finds or adds the AccordiControllo row
    ''' keyed by that layout and stores its ID in the chord's IdControllo. It parses Controllo, so
    ''' SincronizzaIndiceControllo must have run first, and the full utility keeps that order.
    ''' </summary>
    Private Sub SincronizzaSchemaAccordiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SincronizzaSchemaAccordiToolStripMenuItem.Click
        Dim Rs As ADODB.Recordset
        Dim RsControllo As ADODB.Recordset
        Dim NotaT As String
        ' Rows 1 to 6 of Txt are the groups E1 to E6 in Controllo order; column 1 holds the first
        ' value found for a group and column 2 the second, and Txt(0, 2) holds the capotasto.
        Dim Txt(7, 3) As String

        Txt(1, 0) = "E1"
        Txt(2, 0) = "B2"
        Txt(3, 0) = "G3"
        Txt(4, 0) = "D4"
        Txt(5, 0) = "A5"
        Txt(6, 0) = "E6"

        Cursor.Current = Cursors.WaitCursor
        Stringa = "SELECT Accordi.*  FROM Accordi   Order by Accordi.Ordine, Accordi.OrdineTono;"
        Rs = New ADODB.Recordset
        ' Walks every Accordi row, not just those RsAccordi covers, in the same Ordine, OrdineTono
        ' order.
        Rs.Open(Stringa, Con, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Rs.MoveFirst()
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = Rs.RecordCount + 5 'Colpo d'ala per vedere la prima x grossa
        ProgressBar1.Value = 0

        ' RsControllo holds every AccordiControllo row sorted by Controllo and stays open for the
        ' whole walk, so a row found or added for one chord can be written again for a later chord
        ' with the same key.
        RsControllo = New ADODB.Recordset
        Stringa = " SELECT Id, Controllo, Capotasto, MIC, MIC2, SI, SI2, SOL, SOL2, RE, RE2, LA, LA2, MI, MI2  FROM AccordiControllo ORDER BY Controllo;"
        RsControllo.Open(Stringa, Con, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        NotaT = ""
        Txt(0, 0) = "CT"
        Txt(1, 0) = "MIC"
        Txt(2, 0) = "SI"
        Txt(3, 0) = "SOL"
        Txt(4, 0) = "RE"
        Txt(5, 0) = "LA"
        Txt(6, 0) = "MI"
        Dim TestoT As String = ""
        Do Until Rs.EOF
            If ProgressBar1.Value + 1 < ProgressBar1.Maximum Then ProgressBar1.Value = ProgressBar1.Value + 1
            NotaT = ""
            ' Appoggio(0) takes the 2-character tag and Appoggio(1) its value while one pair is
            ' parsed.
            Dim Appoggio(1) As String
            ' Every slot is cleared for each chord so values from the previous chord never carry
            ' over into this one.
            Txt(0, 1) = "CT"
            Txt(1, 1) = ""
            Txt(2, 1) = ""
            Txt(3, 1) = ""
            Txt(4, 1) = ""
            Txt(5, 1) = ""
            Txt(6, 1) = ""
            Txt(0, 2) = ""
            Txt(1, 2) = ""
            Txt(2, 2) = ""
            Txt(3, 2) = ""
            Txt(4, 2) = ""
            Txt(5, 2) = ""
            Txt(6, 2) = ""
            ' A Null or blank Capotasto reads as 0, as Val reads it.
            NotaT = Val(Rs.Fields("Capotasto").Value & "")
            Txt(0, 2) = Rs.Fields("Capotasto").Value & ""
            ' Starting at position 5 skips the leading CT pair, leaving only the group pairs to
            ' parse.
            Stringa = Mid(Rs.Fields("Controllo").Value, 5, Len(Rs.Fields("Controllo").Value))
            TestoT = Rs.Fields("Controllo").Value
            ' Past its first pair, CT and the capotasto, Controllo is read as 4-character pairs: a
            ' 2-character string tag, then a 2-character value. The first value per tag goes in
            ' column 1, and any later one overwrites column 2. The pairs only line up while every
            ' value Formatta wrote is at most two characters.
            Do While Len(Stringa) > 0
                Appoggio(0) = Mid(Stringa, 1, 2)
                Appoggio(1) = Mid(Stringa, 3, 2)
                Stringa = Mid(Stringa, 5, Len(Stringa))
                If Appoggio(0) = "E1" Then
                    If Txt(1, 1) = "" Then
                        Txt(1, 1) = Appoggio(1)
                    Else
                        Txt(1, 2) = Appoggio(1)
                    End If
                ElseIf Appoggio(0) = "B2" Then
                    If Txt(2, 1) = "" Then
                        Txt(2, 1) = Appoggio(1)
                    Else
                        Txt(2, 2) = Appoggio(1)
                    End If
                ElseIf Appoggio(0) = "G3" Then
                    If Txt(3, 1) = "" Then
                        Txt(3, 1) = Appoggio(1)
                    Else
                        Txt(3, 2) = Appoggio(1)
                    End If
                ElseIf Appoggio(0) = "D4" Then
                    If Txt(4, 1) = "" Then
                        Txt(4, 1) = Appoggio(1)
                    Else
                        Txt(4, 2) = Appoggio(1)
                    End If
                ElseIf Appoggio(0) = "A5" Then
                    If Txt(5, 1) = "" Then
                        Txt(5, 1) = Appoggio(1)
                    Else
                        Txt(5, 2) = Appoggio(1)
                    End If
                ElseIf Appoggio(0) = "E6" Then
                    If Txt(6, 1) = "" Then
                        Txt(6, 1) = Appoggio(1)
                    Else
                        Txt(6, 2) = Appoggio(1)
                    End If
                End If
            Loop
            ' Cont stays 0 unless the capotasto shift below applies, and it is what the Capotasto
            ' column of AccordiControllo receives.
            Dim Cont As Integer = 0
            ' Only a capotasto above 1 shifts the frets: Cont is the capotasto minus 1, it is
            ' subtracted from every value, and the capotasto slot becomes "1". Example: capotasto
            ' 5 gives Cont 4, so "07" becomes Formatta(3) = "03"; 2 minus 4 loses its sign in
            ' Formatta and comes out as "02". A capotasto of 0 or 1 leaves the values as they are.
            If Int(Val(Rs.Fields("Capotasto").Value & "")) > 1 Then
                Cont = Val(Rs.Fields("Capotasto").Value) - 1
                Txt(0, 2) = "1"
                For i = 1 To 6
                    If Txt(i, 1) <> "" Then Txt(i, 1) = Formatta(Val(Txt(i, 1)) - Cont)
                    If Txt(i, 2) <> "" Then Txt(i, 2) = Formatta(Val(Txt(i, 2)) - Cont)
                Next
                NotaT = "01"
            End If

            ' The key lists the first value of each group from E1 to E6, then the second values,
            ' with nothing added for an empty slot. Example: first values 00, 01, none, 02, 03,
            ' none and no second values give "00010203".
            Stringa = Trim(Txt(1, 1)) & Trim(Txt(2, 1)) & Trim(Txt(3, 1)) & Trim(Txt(4, 1)) & Trim(Txt(5, 1)) & Trim(Txt(6, 1))
            Stringa = Stringa & Trim(Txt(1, 2)) & Trim(Txt(2, 2)) & Trim(Txt(3, 2)) & Trim(Txt(4, 2)) & Trim(Txt(5, 2)) & Trim(Txt(6, 2))
            If Mid(Stringa, 1, 1) = "-" Then Stringa = Mid(Stringa, 2, Len(Stringa))

            Dim Ric As New ADODB.Recordset
            ' Looks the key up directly in the table; inner quotes are doubled so the key stays a
            ' single Jet string literal.
            Ric.Open("SELECT AccordiControllo.Controllo FROM AccordiControllo WHERE (((AccordiControllo.Controllo)=""" & Replace(Stringa, """", """""") & """));", Con, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' No match: a new AccordiControllo row is started and filled below. Ric is closed on
            ' both paths.
            If Ric.EOF = True Then
                RsControllo.AddNew()
                Ric.Close()
            Else
                Ric.Close()
                ' The key is already there: RsControllo moves to its row, so that row is the one written.
                RsControllo.MoveFirst()
                Do Until RsControllo.Fields("Controllo").Value = Stringa : RsControllo.MoveNext() : Loop
            End If
            ' Capotasto receives Cont, the shift applied above, which is 0 for a chord whose
            ' capotasto is 0 or 1.
            RsControllo.Fields("Capotasto").Value = Cont
            RsControllo.Fields("Controllo").Value = Stringa
            ' Only filled slots are written, so on a reused row an empty slot keeps whatever value
            ' it already held; Val turns "03" into 3.
            If Trim(Txt(1, 1)) <> "" Then RsControllo.Fields("MIC").Value = Val(Trim(Txt(1, 1)))
            If Trim(Txt(1, 2)) <> "" Then RsControllo.Fields("MIC2").Value = Val(Trim(Txt(1, 2)))
            If Trim(Txt(2, 1)) <> "" Then RsControllo.Fields("SI").Value = Val(Trim(Txt(2, 1)))
            If Trim(Txt(2, 2)) <> "" Then RsControllo.Fields("SI2").Value = Val(Trim(Txt(2, 2)))
            If Trim(Txt(3, 1)) <> "" Then RsControllo.Fields("SOL").Value = Val(Trim(Txt(3, 1)))
            If Trim(Txt(3, 2)) <> "" Then RsControllo.Fields("SOL2").Value = Val(Trim(Txt(3, 2)))
            If Trim(Txt(4, 1)) <> "" Then RsControllo.Fields("RE").Value = Val(Trim(Txt(4, 1)))
            If Trim(Txt(4, 2)) <> "" Then RsControllo.Fields("RE2").Value = Val(Trim(Txt(4, 2)))
            If Trim(Txt(5, 1)) <> "" Then RsControllo.Fields("LA").Value = Val(Trim(Txt(5, 1)))
            If Trim(Txt(5, 2)) <> "" Then RsControllo.Fields("LA2").Value = Val(Trim(Txt(5, 2)))
            If Trim(Txt(6, 1)) <> "" Then RsControllo.Fields("MI").Value = Val(Trim(Txt(6, 1)))
            If Trim(Txt(6, 2)) <> "" Then RsControllo.Fields("MI2").Value = Val(Trim(Txt(6, 2)))
            ' Update saves the new or edited row first, and only then is its ID read and copied
            ' into the chord's IdControllo.
            RsControllo.Update()
            Rs.Fields("IdControllo").Value = RsControllo.Fields("ID").Value
            Rs.Update()
            Rs.MoveNext()
            ' DoEvents lets the wait cursor and the bar repaint between chords.
            System.Windows.Forms.Application.DoEvents()
        Loop
        ' Restores the normal cursor and hides the bar before both recordsets are closed.
        Cursor.Current = Cursors.Default
        ProgressBar1.Visible = False
        Rs.Close()
        RsControllo.Close()
    End Sub

    ''' <summary>
    ''' Writes NomePDF for each chord in RsAccordi as the cleaned Nota and Tono text, a dash, the ID
    ''' and .Pdf. Unlike the image-name job, the space is kept and no M is prefixed, so Nota "DO#"
    ''' and Tono "m" with ID 5 give "DOd m-5.Pdf".
    ''' </summary>
    Private Sub SincronizzaNomePDFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SincronizzaNomePDFToolStripMenuItem.Click
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = RsAccordi.RecordCount + 5 'Colpo d'ala per vedere la prima x grossa
        ProgressBar1.Value = 0
        RsAccordi.MoveFirst()
        Do Until RsAccordi.EOF
            If ProgressBar1.Value + 1 < ProgressBar1.Maximum Then ProgressBar1.Value = ProgressBar1.Value + 1
            Stringa = RsAccordi.Fields("nota").Value & " " & RsAccordi.Fields("tono").Value
            Stringa = Replace(Stringa, ",", "")
            Stringa = Replace(Stringa, ".", "")
            Stringa = Replace(Stringa, "#", "d")
            Stringa = Replace(Stringa, "/", "")
            Stringa = Replace(Stringa, ":", "")
            Stringa = Replace(Stringa, "(", "")
            Stringa = Replace(Stringa, ")", "")
            If RsAccordi.EOF = False Then
                Stringa = Stringa & "-" & RsAccordi.Fields("ID").Value & ".Pdf"
                RsAccordi.Fields("NomePDF").Value = Stringa
                RsAccordi.Update()
            End If
            System.Windows.Forms.Application.DoEvents()
            RsAccordi.MoveNext()
        Loop
        ProgressBar1.Visible = False
        ' Leaves the shared cursor on its first row for the next job.
        RsAccordi.MoveFirst()
    End Sub

    Private Sub TablatureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TablatureToolStripMenuItem.Click
        ' Shell starts Explorer with the quoted path to Scale.exe and returns at once because Wait
        ' is False; the quotes keep a path with spaces as one argument.
        Shell("Explorer.exe """ & MyDirPath & "\Scale.exe""", AppWinStyle.NormalFocus, False, -1)
    End Sub

    'Inserisce l'ordine delle note E1 B2 G3 D4 A5 E6 Esempio:LA7-533211 MI3 ===> A5 F7 E1 G1 B2 E3
    Private Sub EseguiAggiornamentoControlloNumericoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EseguiAggiornamentoControlloNumericoToolStripMenuItem.Click
        ' Each chord fills Nota(g, 0) and then Nota(g, 1) for six groups, and those values,
        ' shifted by the capotasto, are written to the E1 to ee2 columns and packed into
        ' ControlloNum.
        Dim Appoggio As String
        Dim Cap As Integer
        Dim Nota(6, 3) As String

        'Setto il recordset
        If RsAccordi.State <> ObjectStateEnum.adStateOpen Then
            Stringa = "SELECT Accordi.*  FROM(Accordi) WHERE (((Accordi.Nota)<>'' And (Accordi.Nota) Is Not Null) AND ((Accordi.Capotasto)<>'' And (Accordi.Capotasto) Is Not Null) AND ((Accordi.Tono)<>'' And (Accordi.Tono) Is Not Null)) Order by Accordi.Ordine, Accordi.OrdineTono;"
            RsAccordi.Open(Stringa, Con, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        End If
        Appoggio = ""
        RsAccordi.MoveFirst()
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = RsAccordi.RecordCount + 5 'Colpo d'ala per vedere la prima x grossa
        ProgressBar1.Value = 0
        Cap = 0
        Do Until RsAccordi.EOF
            If RsAccordi.Fields("ID").Value = 834 Then Beep()
            Appoggio = ""
            If ProgressBar1.Value + 1 < ProgressBar1.Maximum Then ProgressBar1.Value = ProgressBar1.Value + 1
            ' Only columns 0 and 1 of each group are cleared, the only ones this pass fills, so no
            ' value survives from the previous chord.
            Nota(1, 0) = ""
            Nota(1, 1) = ""
            Nota(2, 0) = ""
            Nota(2, 1) = ""
            Nota(3, 0) = ""
            Nota(3, 1) = ""
            Nota(4, 0) = ""
            Nota(4, 1) = ""
            Nota(5, 0) = ""
            Nota(5, 1) = ""
            Nota(6, 0) = ""
            Nota(6, 1) = ""

            ' Open-string columns are read before the fretted ones, so when a group has both, the
            ' 0…0 value lands in column 0 and the fretted value in column 1.
            If Not System.DBNull.Value.Equals(RsAccordi.Fields("0MIC0").Value) Then
                If Trim(RsAccordi.Fields("0MIC0").Value) <> "" Then
                    If Nota(1, 0) = "" Then
                        Nota(1, 0) = RsAccordi.Fields("0MIC0").Value
                    ElseIf Nota(1, 1) = "" Then
                        Nota(1, 1) = RsAccordi.Fields("0MIC0").Value
                    Else
                        ' A third value for one group shows an error box and is dropped; the chord
                        ' is still written with its first two values.
                        MsgBox("ci sono errori su 0MIC0", MsgBoxStyle.Critical)
                    End If
                End If
            End If

            If Not System.DBNull.Value.Equals(RsAccordi.Fields("0SI0").Value) Then
                If RsAccordi.Fields("0SI0").Value <> "" Then
                    If Nota(2, 0) = "" Then
                        Nota(2, 0) = RsAccordi.Fields("0SI0").Value
                    ElseIf Nota(2, 1) = "" Then
                        Nota(2, 1) = RsAccordi.Fields("0SI0").Value
                    Else
                        MsgBox("ci sono errori su 0SI0", MsgBoxStyle.Critical)
                    End If
                End If
            End If

            If Not System.DBNull.Value.Equals(RsAccordi.Fields("0SOL0").Value) Then
                If Trim(RsAccordi.Fields("0SOL0").Value) <> "" Then
                    If Nota(3, 0) = "" Then
                        Nota(3, 0) = RsAccordi.Fields("0SOL0").Value
                    ElseIf Nota(3, 1) = "" Then
                        Nota(3, 1) = RsAccordi.Fields("0SOL0").Value
                    Else
                        MsgBox("ci sono errori su 0SOL0", MsgBoxStyle.Critical)
                    End If
                End If
            End If

            If Not System.DBNull.Value.Equals(RsAccordi.Fields("0RE0").Value) Then
                If Trim(RsAccordi.Fields("0RE0").Value) <> "" Then
                    If Nota(4, 0) = "" Then
                        Nota(4, 0) = RsAccordi.Fields("0RE0").Value
                    ElseIf Nota(4, 1) = "" Then
                        Nota(4, 1) = RsAccordi.Fields("0RE0").Value
                    Else
                        MsgBox("ci sono errori su 0RE0", MsgBoxStyle.Critical)
                    End If
                End If
            End If

            If Not System.DBNull.Value.Equals(RsAccordi.Fields("0LA0").Value) Then
                If Trim(RsAccordi.Fields("0LA0").Value) <> "" Then
                    If Nota(5, 0) = "" Then
                        Nota(5, 0) = RsAccordi.Fields("0LA0").Value
                    ElseIf Nota(5, 1) = "" Then
                        Nota(5, 1) = RsAccordi.Fields("0LA0").Value
                    Else
                        MsgBox("ci sono errori su 0LA0", MsgBoxStyle.Critical)
                    End If
                End If
            End If

            If Not System.DBNull.Value.Equals(RsAccordi.Fields("0MI0").Value) Then
                If Trim(RsAccordi.Fields("0MI0").Value) <> "" Then
                    If Nota(6, 0) = "" Then
                        Nota(6, 0) = RsAccordi.Fields("0MI0").Value
                    ElseIf Nota(6, 1) = "" Then
                        Nota(6, 1) = RsAccordi.Fields("0MI0").Value
                    Else
                        MsgBox("ci sono errori su 0MI0", MsgBoxStyle.Critical)
                    End If
                End If
            End If

            ' Group 1 gathers 1MI1 to 1MI6 after 0MIC0, and group 6 gathers 6MI1 to 6MI6 further
            ' down after 0MI0. SincronizzaIndiceControllo files these two column sets the other
            ' way round.
            For i = 1 To 6
                If Not System.DBNull.Value.Equals(RsAccordi.Fields("1MI" & i).Value) Then
                    If Trim(RsAccordi.Fields("1MI" & i).Value) <> "" Then
                        If Nota(1, 0) = "" Then
                            Nota(1, 0) = RsAccordi.Fields("1MI" & i).Value
                        ElseIf Nota(1, 1) = "" Then
                            Nota(1, 1) = RsAccordi.Fields("1MI" & i).Value
                        Else
                            MsgBox("ci sono errori su 1MI", MsgBoxStyle.Critical)
                        End If
                    End If
                End If
            Next
            For i = 1 To 6
                If Not System.DBNull.Value.Equals(RsAccordi.Fields("2LA" & i).Value) Then
                    If Trim(RsAccordi.Fields("2LA" & i).Value) <> "" Then
                        If Nota(5, 0) = "" Then
                            Nota(5, 0) = RsAccordi.Fields("2LA" & i).Value
                        ElseIf Nota(5, 1) = "" Then
                            Nota(5, 1) = RsAccordi.Fields("2LA" & i).Value
                        Else
                            MsgBox("ci sono errori su 2LA", MsgBoxStyle.Critical)
                        End If
                    End If
                End If
            Next

            For i = 1 To 6
                If Not System.DBNull.Value.Equals(RsAccordi.Fields("3RE" & i).Value) Then
                    If Trim(RsAccordi.Fields("3RE" & i).Value) <> "" Then
                        If Nota(4, 0) = "" Then
                            Nota(4, 0) = RsAccordi.Fields("3RE" & i).Value
                        ElseIf Nota(4, 1) = "" Then
                            Nota(4, 1) = RsAccordi.Fields("3RE" & i).Value
                        Else
                            MsgBox("ci sono errori su 3RE", MsgBoxStyle.Critical)
                        End If
                    End If
                End If
            Next

            For i = 1 To 6
                If Not System.DBNull.Value.Equals(RsAccordi.Fields("4SOL" & i).Value) Then
                    If Trim(RsAccordi.Fields("4SOL" & i).Value) <> "" Then
                        If Nota(3, 0) = "" Then
                            Nota(3, 0) = RsAccordi.Fields("4SOL" & i).Value
                        ElseIf Nota(3, 1) = "" Then
                            Nota(3, 1) = RsAccordi.Fields("4SOL" & i).Value
                        Else
                            MsgBox("ci sono errori su 4SOL", MsgBoxStyle.Critical)
                        End If
                    End If
                End If
            Next

            For i = 1 To 6
                If Not System.DBNull.Value.Equals(RsAccordi.Fields("5SI" & i).Value) Then
                    If Trim(RsAccordi.Fields("5SI" & i).Value) <> "" Then
                        If Nota(2, 0) = "" Then
                            Nota(2, 0) = RsAccordi.Fields("5SI" & i).Value
                        ElseIf Nota(2, 1) = "" Then
                            Nota(2, 1) = RsAccordi.Fields("5SI" & i).Value
                        Else
                            MsgBox("ci sono errori su 5SI", MsgBoxStyle.Critical)
                        End If
                    End If
                End If
            Next

            For i = 1 To 6
                If Not System.DBNull.Value.Equals(RsAccordi.Fields("6MI" & i).Value) Then
                    If Trim(RsAccordi.Fields("6MI" & i).Value) <> "" Then
                        If Nota(6, 0) = "" Then
                            Nota(6, 0) = RsAccordi.Fields("6MI" & i).Value
                        ElseIf Nota(6, 1) = "" Then
                            Nota(6, 1) = RsAccordi.Fields("6MI" & i).Value
                        Else
                            MsgBox("ci sono errori su 6MI", MsgBoxStyle.Critical)
                        End If
                    End If
                End If
            Next

            ' Cap is the capotasto minus 1 when it is above 1, else the capotasto itself.
            ' Examples: 5 gives 4, 1 gives 1 and 0 gives 0, so with capotasto 5 a fret of 7 is
            ' stored as 3.
            If Val(RsAccordi.Fields("capotasto").Value) > 1 Then
                Cap = Val(RsAccordi.Fields("capotasto").Value - 1)
            Else
                Cap = Val(RsAccordi.Fields("capotasto").Value)
            End If

            ' Each of the twelve slots writes its shifted number to its column and adds a
            ' 2-character cell plus a bar to Appoggio; an empty slot adds two spaces and leaves
            ' its column unchanged. Example: only E1 = 7 with Cap 4 gives "03|" followed by eleven
            ' "  |" cells.
            If Trim(Nota(1, 0)) <> "" Then
                RsAccordi.Fields("E1").Value = Val(Nota(1, 0)) - Cap
                Appoggio = Appoggio & RitornaDoppio(Val(Nota(1, 0)) - Cap) & "|"
            Else
                Appoggio = Appoggio & "  " & "|"
            End If

            If Trim(Nota(1, 1)) <> "" Then
                RsAccordi.Fields("E2").Value = Val(Nota(1, 1)) - Cap
                Appoggio = Appoggio & RitornaDoppio(Val(Nota(1, 1)) - Cap) & "|"
            Else
                Appoggio = Appoggio & "  " & "|"
            End If

            If Trim(Nota(2, 0)) <> "" Then
                RsAccordi.Fields("b1").Value = Val(Nota(2, 0)) - Cap
                Appoggio = Appoggio & RitornaDoppio(Val(Nota(2, 0)) - Cap) & "|"
            Else
                Appoggio = Appoggio & "  " & "|"
            End If

            If Trim(Nota(2, 1)) <> "" Then
                RsAccordi.Fields("b2").Value = Val(Nota(2, 1)) - Cap
                Appoggio = Appoggio & RitornaDoppio(Val(Nota(2, 1)) - Cap) & "|"
            Else
                Appoggio = Appoggio & "  " & "|"
            End If

            If Trim(Nota(3, 0)) <> "" Then
                RsAccordi.Fields("g1").Value = Val(Nota(3, 0)) - Cap
                Appoggio = Appoggio & RitornaDoppio(Val(Nota(3, 0)) - Cap) & "|"
            Else
                Appoggio = Appoggio & "  " & "|"
            End If

            If Trim(Nota(3, 1)) <> "" Then
                RsAccordi.Fields("g2").Value = Val(Nota(3, 1)) - Cap
                Appoggio = Appoggio & RitornaDoppio(Val(Nota(3, 1)) - Cap) & "|"
            Else
                Appoggio = Appoggio & "  " & "|"
            End If

            If Trim(Nota(4, 0)) <> "" Then
                RsAccordi.Fields("d1").Value = Val(Nota(4, 0)) - Cap
                Appoggio = Appoggio & RitornaDoppio(Val(Nota(4, 0)) - Cap) & "|"
            Else
                Appoggio = Appoggio & "  " & "|"
            End If

            If Trim(Nota(4, 1)) <> "" Then
                RsAccordi.Fields("d2").Value = Val(Nota(4, 1)) - Cap
                Appoggio = Appoggio & RitornaDoppio(Val(Nota(4, 1)) - Cap) & "|"
            Else
                Appoggio = Appoggio & "  " & "|"
            End If

            If Trim(Nota(5, 0)) <> "" Then
                RsAccordi.Fields("a1").Value = Val(Nota(5, 0)) - Cap
                Appoggio = Appoggio & RitornaDoppio(Val(Nota(5, 0)) - Cap) & "|"
            Else
                Appoggio = Appoggio & "  " & "|"
            End If

            If Trim(Nota(5, 1)) <> "" Then
                RsAccordi.Fields("a2").Value = Val(Nota(5, 1)) - Cap
                Appoggio = Appoggio & RitornaDoppio(Val(Nota(5, 1)) - Cap) & "|"
            Else
                Appoggio = Appoggio & "  " & "|"
            End If

            If Trim(Nota(6, 0)) <> "" Then
                RsAccordi.Fields("ee1").Value = Val(Nota(6, 0)) - Cap
                Appoggio = Appoggio & RitornaDoppio(Val(Nota(6, 0)) - Cap) & "|"
            Else
                Appoggio = Appoggio & "  " & "|"
            End If

            If Trim(Nota(6, 1)) <> "" Then
                RsAccordi.Fields("ee2").Value = Val(Nota(6, 1)) - Cap
                Appoggio = Appoggio & RitornaDoppio(Val(Nota(6, 1)) - Cap) & "|"
            Else
                Appoggio = Appoggio & "  " & "|"
            End If
            'Scrivo le nuove note 
            RsAccordi.Fields("controllonum").Value = Appoggio
            RsAccordi.Update()
            RsAccordi.MoveNext()
        Loop
        ' RsAccordi is left at EOF, so the next job that walks it must call MoveFirst first.
        ProgressBar1.Visible = False
        ProgressBar1.Value = 0
    End Sub

    ''' <summary>
    ''' Pads a one-character number to two characters with a leading zero: 3 gives "03", 12 stays
    ''' "12", and -1 stays "-1" because its text already has two characters, while -12 gives "-12".
    ''' </summary>
    Function RitornaDoppio(ByVal MyNum As Integer) As String
        RitornaDoppio = CStr(MyNum)
        If Len(Trim(RitornaDoppio)) = 1 Then
            RitornaDoppio = "0" & RitornaDoppio
        ElseIf Len(Trim(RitornaDoppio)) = 0 Then
            RitornaDoppio = "00"
        End If
    End Function

    Private Sub BarrèelaborazioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarrèelaborazioneToolStripMenuItem.Click
        Dim Appoggio As String = ""
        Dim Controllo As String = ""
        ' This local RsAccordi hides the form-level one. The barre job therefore walks every
        ' Accordi row, not only those with Nota, Capotasto and Tono, and leaves the shared cursor
        ' where it was.
        Dim RsAccordi As ADODB.Recordset
        ProgressBar1.Visible = True
        ProgressBar1.Value = 0
        Appoggio = "SELECT Accordi.*  FROM Accordi   Order by Accordi.Ordine, Accordi.OrdineTono;"
        RsAccordi = New ADODB.Recordset
        RsAccordi.Open(Appoggio, Con, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        RsAccordi.MoveFirst()
        ProgressBar1.Maximum = RsAccordi.RecordCount + 5 'Colpo d'ala per vedere la prima x grossa
        ' Each row gets a 6-character mask with one digit per fret-1 column in the order 1mi1,
        ' 5si1, 4sol1, 3re1, 2la1, 6mi1: 1 when the column holds text, 0 when it is Null or blank.
        Do Until RsAccordi.EOF
            If ProgressBar1.Value + 1 < ProgressBar1.Maximum Then ProgressBar1.Value = ProgressBar1.Value + 1
            Controllo = ""

            If Not System.DBNull.Value.Equals(RsAccordi.Fields("1mi1").Value) Then
                If Len(Trim(RsAccordi.Fields("1mi1").Value)) > 0 Then
                    ' Controllo is still empty at this point, so assigning "1" has the same effect
                    ' as appending it.
                    Controllo = "1"
                Else
                    Controllo = Controllo & "0"
                End If
            Else
                Controllo = Controllo & "0"
            End If

            If Not System.DBNull.Value.Equals(RsAccordi.Fields("5si1").Value) Then
                If Len(Trim(RsAccordi.Fields("5si1").Value)) > 0 Then
                    Controllo = Controllo & "1"
                Else
                    Controllo = Controllo & "0"
                End If
            Else
                Controllo = Controllo & "0"
            End If

            If Not System.DBNull.Value.Equals(RsAccordi.Fields("4sol1").Value) Then
                If Len(Trim(RsAccordi.Fields("4sol1").Value)) > 0 Then
                    Controllo = Controllo & "1"
                Else
                    Controllo = Controllo & "0"
                End If
            Else
                Controllo = Controllo & "0"
            End If

            If Not System.DBNull.Value.Equals(RsAccordi.Fields("3re1").Value) Then
                If Len(Trim(RsAccordi.Fields("3re1").Value)) > 0 Then
                    Controllo = Controllo & "1"
                Else
                    Controllo = Controllo & "0"
                End If
            Else
                Controllo = Controllo & "0"
            End If

            If Not System.DBNull.Value.Equals(RsAccordi.Fields("2la1").Value) Then
                If Len(Trim(RsAccordi.Fields("2la1").Value)) > 0 Then
                    Controllo = Controllo & "1"
                Else
                    Controllo = Controllo & "0"
                End If
            Else
                Controllo = Controllo & "0"
            End If

            If Not System.DBNull.Value.Equals(RsAccordi.Fields("6mi1").Value) Then
                If Len(Trim(RsAccordi.Fields("6mi1").Value)) > 0 Then
                    Controllo = Controllo & "1"
                Else
                    Controllo = Controllo & "0"
                End If
            Else
                Controllo = Controllo & "0"
            End If

            ' No fret-1 column or only one clears barrestecca. An unbroken run of 2 to 6 ones sets
            ' it, with numbarra equal to 10 times (run length minus 1) plus the run's start
            ' position counted from 0: "001100" gives 12 and "011111" gives 41. Masks with gaps,
            ' such as "101000", match no branch and keep both fields as they were.
            If Controllo = "000000" Or Controllo = "100000" Or Controllo = "010000" Or Controllo = "001000" Or Controllo = "000100" Or Controllo = "000010" Or Controllo = "000001" Then
                ' numbarra is not touched on this branch, so it keeps whatever value it held
                ' before.
                RsAccordi.Fields("barrestecca").Value = False
            ElseIf Controllo = "110000" Then
                RsAccordi.Fields("barrestecca").Value = True
                RsAccordi.Fields("numbarra").Value = 10
            ElseIf Controllo = "011000" Then
                RsAccordi.Fields("barrestecca").Value = True
                RsAccordi.Fields("numbarra").Value = 11
            ElseIf Controllo = "001100" Then
                RsAccordi.Fields("barrestecca").Value = True
                RsAccordi.Fields("numbarra").Value = 12
            ElseIf Controllo = "000110" Then
                RsAccordi.Fields("barrestecca").Value = True
                RsAccordi.Fields("numbarra").Value = 13
            ElseIf Controllo = "000011" Then
                RsAccordi.Fields("barrestecca").Value = True
                RsAccordi.Fields("numbarra").Value = 14

            ElseIf Controllo = "111000" Then
                RsAccordi.Fields("barrestecca").Value = True
                RsAccordi.Fields("numbarra").Value = 20
            ElseIf Controllo = "011100" Then
                RsAccordi.Fields("barrestecca").Value = True
                RsAccordi.Fields("numbarra").Value = 21
            ElseIf Controllo = "001110" Then
                RsAccordi.Fields("barrestecca").Value = True
                RsAccordi.Fields("numbarra").Value = 22
            ElseIf Controllo = "000111" Then
                RsAccordi.Fields("barrestecca").Value = True
                RsAccordi.Fields("numbarra").Value = 23

            ElseIf Controllo = "111100" Then
                RsAccordi.Fields("barrestecca").Value = True
                RsAccordi.Fields("numbarra").Value = 30
            ElseIf Controllo = "011110" Then
                RsAccordi.Fields("barrestecca").Value = True
                RsAccordi.Fields("numbarra").Value = 31
            ElseIf Controllo = "001111" Then
                RsAccordi.Fields("barrestecca").Value = True
                RsAccordi.Fields("numbarra").Value = 32

            ElseIf Controllo = "111110" Then
                RsAccordi.Fields("barrestecca").Value = True
                RsAccordi.Fields("numbarra").Value = 40
            ElseIf Controllo = "011111" Then
                RsAccordi.Fields("barrestecca").Value = True
                RsAccordi.Fields("numbarra").Value = 41

            ElseIf Controllo = "111111" Then
                RsAccordi.Fields("barrestecca").Value = True
                RsAccordi.Fields("numbarra").Value = 50
            End If
            ' Update is called for every row, including rows where no branch changed a field.
            RsAccordi.Update()
            RsAccordi.MoveNext()
        Loop
        ' Closes only the local recordset; the form-level RsAccordi and its position are
        ' untouched.
        RsAccordi.Close()
        ProgressBar1.Value = 0
        ProgressBar1.Visible = False
    End Sub

    ''' <summary>
    ''' Runs every pass in sequence, each handler blocking until it finishes. Order matters: the
    ''' pair pass reads the ControlloNum left by the previous run's numeric pass, the control pass
    ''' must precede the schema pass that parses Controllo, and the numeric pass then rewrites
    ''' ControlloNum in its 12-cell form.
    ''' </summary>
    Private Sub EseguiUtilityCompletaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EseguiUtilityCompletaToolStripMenuItem.Click
        Me.Text = "Sincronizza ControlloNUM"
        ' The pair pass runs first, so it groups on ControlloNum as the previous full run left it,
        ' not on the values this run writes.
        SincronizzaIndiceControlloNUMToolStripMenuItem_Click(sender, e)

        Me.Text = "Sincronizza Indice NOTA"
        SincronizzaIndiceNOTAToolStripMenuItem_Click(sender, e)

        Me.Text = "Sincronizza Indice TONO"
        SincronizzaIndiceTONOToolStripMenuItem_Click(sender, e)

        Me.Text = "Sincronizza Indice nomi BMP/JPG"
        SincronizzaIndiceNomiBMPToolStripMenuItem_Click(sender, e)

        Me.Text = "Sincronizza Indice CONTROLLO"
        ' Controllo is rebuilt here before the schema pass below reads it.
        SincronizzaIndiceControlloToolStripMenuItem_Click(sender, e)

        Me.Text = "Sincronizza Indice accordi"
        SincronizzaSchemaAccordiToolStripMenuItem_Click(sender, e)

        Me.Text = "Sincronizza nome PDF"
        SincronizzaNomePDFToolStripMenuItem_Click(sender, e)

        Me.Text = "Sincronizza Indice controllo numerico"
        ' Runs after the control pass, so the ControlloNum written there is replaced by the
        ' 12-cell form.
        EseguiAggiornamentoControlloNumericoToolStripMenuItem_Click(sender, e)

        Me.Text = "Sincronizza Indice barrè"
        BarrèelaborazioneToolStripMenuItem_Click(sender, e)

        Me.Text = "Menu generale"
        ' Reached only if no pass raised an error, since nothing in this handler catches one.
        MsgBox("Aggiornamento Database eseguito con successo", MsgBoxStyle.Information, "OK")
    End Sub

    Private Sub VaiAlSitoCyvoriaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VaiAlSitoCyvoriaToolStripMenuItem.Click
        ' Process.Start with a web address hands it to the shell, which opens it in the default
        ' browser.
        System.Diagnostics.Process.Start("https://www.Cyvoria.example/musica/accordi/")
    End Sub

    Private Sub SitoCyvoriaScaleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SitoCyvoriaScaleToolStripMenuItem.Click
        System.Diagnostics.Process.Start("https://www.Cyvoria.example/musica/")
    End Sub

    ''' <summary>
    ''' Numbers groups of equal ControlloNum: rows are sorted by ControlloNum, Indicecoppia starts
    ''' at 0 and goes up by one each time the value changes. Example: "0103", "0103", "0204" get 0,
    ''' 0 and 1.
    ''' </summary>
    Private Sub SincronizzaIndiceControlloNUMToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SincronizzaIndiceControlloNUMToolStripMenuItem.Click
        Dim IndiceCoppia As Long
        Dim appoggio As String
        Dim RecChitarra As New ADODB.Recordset
        ' Opens a second connection to the same file, built as in Menu_Load, instead of using Con;
        ' it is closed at the end of the pass.
        Dim DatabaseChitarra As New ADODB.Connection
        Dim pw As String = "YOUR_DB_PASSWORD"
        If Len(Trim(pw)) = 0 Then
            pw = ";Persist Security Info=False"
        Else
            pw = ";Jet OLEDB:Database PassWord=" & pw & ";"
        End If
        DatabaseChitarra.ConnectionString = "PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source =" & TypeConn.PathDataBase & pw
        DatabaseChitarra.Open()
        ' Sorting by ControlloNum puts equal values next to each other, which the single
        ' comparison in the loop relies on.
        RecChitarra.Open("Select * from accordi order by ControlloNum", DatabaseChitarra, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        IndiceCoppia = 0
        ' The first row sets the comparison value and gets index 0. It has no explicit Update; ADO
        ' saves a pending edit when MoveNext leaves the row.
        appoggio = RecChitarra.Fields("Controllonum").Value
        RecChitarra.Fields("Indicecoppia").Value = IndiceCoppia
        RecChitarra.MoveNext()
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = RecChitarra.RecordCount + 5 'Colpo d'ala per vedere la prima x grossa
        ProgressBar1.Value = 0

        Do Until RecChitarra.EOF
            If ProgressBar1.Value + 1 < ProgressBar1.Maximum Then ProgressBar1.Value = ProgressBar1.Value + 1
            ' Same value as the previous row: same index. A new value moves the index up by one
            ' and becomes the value to compare against.
            If RecChitarra.Fields("Controllonum").Value = appoggio Then
                RecChitarra.Fields("Indicecoppia").Value = IndiceCoppia
            Else
                IndiceCoppia = IndiceCoppia + 1
                RecChitarra.Fields("Indicecoppia").Value = IndiceCoppia
                appoggio = RecChitarra.Fields("Controllonum").Value
            End If
            RecChitarra.Update()
            RecChitarra.MoveNext()
        Loop
        RecChitarra.Close()
        DatabaseChitarra.Close()
        ' The bar is reset to 0 here but is not hidden.
        ProgressBar1.Value = 0
    End Sub

End Class
