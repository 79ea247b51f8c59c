' Builds PDF chord charts from the Accordi records, drawing each chord's diagram image in a grid
' of six per page under a title of note and tonality, two rules, an optional footer link and a
' page number. Each of the three menu handlers builds an ADODB command and passes it, with a print
' mode, to ScriviTestataPDFNew. That method opens the form's recordset Rs from the command and
' walks it once. Mode 1 writes a single-tonality file. Modes 2 and 3 share one loop that starts a
' page whenever Tono changes or six slots are used, adding a bookmark as each group ends.
Option Strict Off
Option Explicit On
Partial Public Class HTML
	Inherits System.Windows.Forms.Form
	    ''' <summary>
	    ''' Needs at least one record, because MoveFirst and the first page's title read fields
	    ''' before any EOF check. TipoStampa 1 selects the single-tonality layout, and 2 or 3 select
	    ''' the grouped layout. Contatore holds the number of the next page to be written.
	    ''' </summary>
	    Sub ScriviTestataPDFNew(ByVal StringaRecordset As ADODB.Command, ByVal TipoStampa As Integer)
        Dim LINEA As String
        Dim LINEAVECCHIA As String
        Dim Contatore As Integer
        Dim VecchiaLinea As String
        Dim PDF As New vbPDF
        Dim Y As Long
        Contatore = 1
        I = 0
        Dim Apertura As Boolean = False
        ' Six diagram slots, indexed 1 to 6 (row 0 and column 0 stay unused). Column 1 is x,
        ' column 2 is y, and columns 3 and 4 are the size values passed to DrawImage. Slots 1 to 3
        ' sit at x 2, 8 and 14 in a row at y 5, and slots 4 to 6 use the same x in a second row at
        ' y 16.
        Dim ImgArr(6, 4) As Single
        ImgArr(1, 1) = 2 : ImgArr(1, 2) = 5 : ImgArr(1, 3) = 5 : ImgArr(1, 4) = 0
        ImgArr(2, 1) = 8 : ImgArr(2, 2) = 5 : ImgArr(2, 3) = 5 : ImgArr(2, 4) = 0
        ImgArr(3, 1) = 14 : ImgArr(3, 2) = 5 : ImgArr(3, 3) = 5 : ImgArr(3, 4) = 0
        ImgArr(4, 1) = 2 : ImgArr(4, 2) = 16 : ImgArr(4, 3) = 5 : ImgArr(4, 4) = 0
        ImgArr(5, 1) = 8 : ImgArr(5, 2) = 16 : ImgArr(5, 3) = 5 : ImgArr(5, 4) = 0
        ImgArr(6, 1) = 14 : ImgArr(6, 2) = 16 : ImgArr(6, 3) = 5 : ImgArr(6, 4) = 0
        If Rs.State = ADODB.ObjectStateEnum.adStateOpen Then Rs.Close()
        ' A static cursor gives the real RecordCount that the loops and progress bar rely on.
        Rs.Open(StringaRecordset, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        Rs.MoveFirst()
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = Rs.RecordCount + 1
        ProgressBar1.Value = 0
        With PDF
            If TipoStampa = 1 Then
                'Gira
                .BeginDoc(Dir1.Path + "\" & Rs.Fields("NomePDF").Value)
                ' From here on, coordinates are in centimetres. The layout puts the title at y 2,
                ' the rules at 2.2 and 26, the footer at 27 and the page number at 28.
                .SetScale(vbPDF.pdfScaleMode.pdfCentimeter, 1)
                .BeginPage(0)
                .SetFont("Arial", 18, vbPDF.pdfFontStyle.pdfBold, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                '----------------------------
                'TRATTA IL DISCORSO DEI BOOKMARKS
                ' Centred at 10.5 cm, the midpoint of the 1 to 20 cm rules, with spaces removed
                ' from the chord type.
                .DrawText(10.5, 2, UCase(Rs.Fields("nota").Value) & " " & Replace(UCase(Rs.Fields("tono").Value), " ", ""), vbPDF.pdfTextAlignment.pdfCenter)
                ' Outline entry for the first tonality, with the same text as the page title.
                .AddBookmark(UCase(Rs.Fields("nota").Value) & " " & Replace(UCase(Rs.Fields("tono").Value), " ", ""), 1, vbPDF.pdfBookmarkType.pdfFitPage, 0, 0, 0, 0, "", "", vbPDF.pdfFontStyle.pdfNormal)
                '-----------------------------
                'Linea Orizzontale
                .SetColorLine("Black")
                ' Rules at 2.2 cm, just under the title, and at 26 cm, above the footer. Every new
                ' page below redraws them.
                .DrawLine(1, 2.2, 20, 2.2, vbPDF.pdfDrawOptions.pdfVisible)
                .DrawLine(1, 26, 20, 26, vbPDF.pdfDrawOptions.pdfVisible)
                ' CheckBox2 adds a dated footer line at 27 cm, which LinkTo turns into a mail
                ' link.
                If CheckBox2.Checked = True Then
                    .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfUnderline, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                    .SetColorText("Blue")
                    .DrawText(10, 27, "@mail Autore Lorrovia Valvirex -  Accordi per Chitarra generati il " & Now, vbPDF.pdfTextAlignment.pdfCenter)
                    .LinkTo("mailto:lantetec@hotmail.com", 0, vbPDF.pdfLinkDown.pdfNone, vbPDF.pdfBookmarkType.pdfFitPage, 0, 0, 0, 0, 100)
                    .SetColorLine("Black")
                End If
                '-----------------------------
                .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfNormal, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                ' Each page header writes Contatore and then advances it, so page numbers rise by
                ' one per BeginPage.
                .DrawText(10.5, 28, "Pag. " & Contatore, vbPDF.pdfTextAlignment.pdfCenter)
                Contatore += 1
                '-----------------------------
                .SetFont("Arial", 12, vbPDF.pdfFontStyle.pdfNormal, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                VecchiaLinea = ""
                LINEA = ""
                ' LINEA and VecchiaLinea keep the note and tonality of the current group. A record
                ' whose Tono differs from VecchiaLinea starts a new group.
                LINEA = Rs.Fields("nota").Value
                VecchiaLinea = Rs.Fields("tono").Value
                While Not Rs.EOF
                    For I = 0 To Rs.RecordCount - 1
                        Y = 0
                        For Y = 1 To 6
                            System.Windows.Forms.Application.DoEvents()
                            'Barra
                            If ProgressBar1.Value + 1 <= ProgressBar1.Maximum Then
                                ProgressBar1.Value += 1
                            Else
                                ProgressBar1.Value = 0
                            End If
                            'FineBarra
                            If I < Rs.RecordCount Then
                                ' Slot Y of ImgArr places the diagram, which is read from the
                                ' Picture folder under MyDirPath using the record's Nomefile.
                                Call .DrawImage(MyDirPath & "\Picture\" & Rs.Fields("Nomefile").Value, ImgArr(Y, 1), ImgArr(Y, 2), ImgArr(Y, 3), ImgArr(Y, 4), 1, "")
                                I += 1
                                Rs.MoveNext()
                                ' Past the last record: leaving the Y loop here lets the outer
                                ' loops see EOF and finish.
                                If Rs.EOF Then Exit For
                                'INIZIO VECCHIO RIF DI SOTTO
                                If I = Rs.RecordCount And Not Rs.EOF Or Rs.Fields("TONO").Value <> VecchiaLinea Or Y = 6 Then
                                    ' A new chord type, or a full page with chords still to draw,
                                    ' starts a fresh page with its own title, rules, footer and
                                    ' page number.
                                    If Rs.Fields("TONO").Value <> VecchiaLinea Or Y = 6 Then
                                        'TRATTA IL DISCORSO DEI BOOKMARKS
                                        If Rs.Fields("TONO").Value <> VecchiaLinea Then .AddBookmark(UCase(LINEA) & " " & Replace(UCase(VecchiaLinea), " ", "") _
                                            , 1, vbPDF.pdfBookmarkType.pdfFitPage, 0, 0, 0, 0, "", "", vbPDF.pdfFontStyle.pdfNormal)
                                        ' The bookmark above uses the old LINEA and VecchiaLinea
                                        ' before this line and the next two replace them with the
                                        ' values of the record that opens the new page.
                                        VecchiaLinea = Rs.Fields("TONO").Value
                                        LINEAVECCHIA = UCase(Rs.Fields("nota").Value)
                                        LINEA = LINEAVECCHIA
                                        '-----------------------------
                                        '-----------------------------FINE TRATTA COSA
                                        .EndPage()
                                        .BeginPage(0)
                                        .SetFont("Arial", 18, vbPDF.pdfFontStyle.pdfBold, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                                        .DrawText(10.5, 2, UCase(Rs.Fields("nota").Value) & " " & Replace(UCase(Rs.Fields("tono").Value), " ", ""), vbPDF.pdfTextAlignment.pdfCenter)
                                        'Linea Orizzontale
                                        .SetColorLine("Black")
                                        .DrawLine(1, 2.2, 20, 2.2, vbPDF.pdfDrawOptions.pdfVisible)
                                        .DrawLine(1, 26, 20, 26, vbPDF.pdfDrawOptions.pdfVisible)
                                        If CheckBox2.Checked = True Then
                                            .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfUnderline, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                                            .SetColorText("Blue")
                                            .DrawText(10, 27, "@mail Autore Lorrovia Valvirex -  Accordi per Chitarra generati il " & Now, vbPDF.pdfTextAlignment.pdfCenter)
                                            .LinkTo("mailto:lantetec@hotmail.com", 0, vbPDF.pdfLinkDown.pdfNone, vbPDF.pdfBookmarkType.pdfFitPage, 0, 0, 0, 0, 100)
                                            .SetColorLine("Black")
                                        End If
                                        '-----------------------------
                                        .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfNormal, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                                        .DrawText(10.5, 28, "Pag. " & Contatore, vbPDF.pdfTextAlignment.pdfCenter)
                                        Contatore += 1
                                        '--------------------------

                                        '---------------------------
                                        .SetFont("Arial", 12, vbPDF.pdfFontStyle.pdfNormal, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                                    Else
                                        ' Reached only when the counter equals RecordCount while
                                        ' records remain: the page is closed and the Y loop is
                                        ' left.
                                        .EndPage()
                                        Exit For
                                    End If
                                End If
                                '----------------------- FINE VECCHIA IDEA
                            End If
                        Next Y
                        ' I already counts the chords drawn, so Next must not add one more.
                        I -= 1
                    Next
                    ' Steps past the record that ended the For loop. The While then stops at EOF.
                    If Not Rs.EOF Then Rs.MoveNext()
                    If Rs.EOF Then Exit While
                End While
            Else
                ' Modes 2 and 3 differ only in the file name. Mode 2 prefixes the first record's
                ' NomePDF with Gruppo, and mode 3 always writes Accordi.pdf, both in the Dir1
                ' folder.
                If TipoStampa = 2 Or TipoStampa = 3 Then

                    '-------------------------------------------------------
                    'TEST NUOVO FUCKER ENTRADA
                    If TipoStampa = 2 Then .BeginDoc( _
                            Dir1.Path + "\Gruppo" & Rs.Fields("NomePDF").Value) _
                            Else .BeginDoc(Dir1.Path + "\Accordi.pdf")
                    .SetScale(vbPDF.pdfScaleMode.pdfCentimeter, 1)
                    .BeginPage(0)
                    .SetFont("Arial", 18, vbPDF.pdfFontStyle.pdfBold, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                    '----------------------------
                    'TRATTA IL DISCORSO DEI BOOKMARKS
                    .DrawText(10.5, 2, UCase(Rs.Fields("nota").Value) & " " & Replace(UCase(Rs.Fields("tono").Value), " ", ""), vbPDF.pdfTextAlignment.pdfCenter)
                    '-----------------------------
                    'Linea Orizzontale
                    .SetColorLine("Black")
                    .DrawLine(1, 2.2, 20, 2.2, vbPDF.pdfDrawOptions.pdfVisible)
                    .DrawLine(1, 26, 20, 26, vbPDF.pdfDrawOptions.pdfVisible)
                    If CheckBox2.Checked = True Then
                        .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfUnderline, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                        .SetColorText("Blue")
                        .DrawText(10, 27, "@mail Autore Lorrovia Valvirex -  Accordi per Chitarra generati il " & Now, vbPDF.pdfTextAlignment.pdfCenter)
                        .LinkTo("mailto:lantetec@hotmail.com", 0, vbPDF.pdfLinkDown.pdfNone, vbPDF.pdfBookmarkType.pdfFitPage, 0, 0, 0, 0, 100)
                        .SetColorLine("Black")
                    End If
                    '-----------------------------
                    .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfNormal, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                    .DrawText(10.5, 28, "Pag. " & Contatore, vbPDF.pdfTextAlignment.pdfCenter)
                    Contatore += 1
                    '-----------------------------
                    .SetFont("Arial", 12, vbPDF.pdfFontStyle.pdfNormal, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                    ' LINEA holds the Tono of the record about to be drawn, and VecchiaLinea holds
                    ' that of the group in progress. They start equal, so the first record draws
                    ' on this page. LINEAVECCHIA keeps the group's note for its bookmark.
                    LINEA = "" : VecchiaLinea = "" : LINEAVECCHIA = ""
                    LINEAVECCHIA = Rs.Fields("nota").Value
                    VecchiaLinea = Rs.Fields("tono").Value
                    LINEA = Rs.Fields("tono").Value
                    '-----------------------------------------------
                    '------PARTE 2---------------------------
                    ProgressBar1.Visible = True
                    ' Reset with the same values as before the mode branch.
                    ProgressBar1.Maximum = Rs.RecordCount + 1
                    ProgressBar1.Value = 0
                    Do While Not Rs.EOF()
                        System.Windows.Forms.Application.DoEvents()
                        Y = 0
                        For Y = 1 To 6
                            'Barra
                            If ProgressBar1.Value + 1 <= Rs.RecordCount Then
                                ProgressBar1.Value += 1
                            Else
                                ProgressBar1.Value = 0
                            End If
                            'FineBarra
                            If Not Rs.EOF = True And LINEA = VecchiaLinea And Not Apertura Then
                                .DrawImage(MyDirPath & "\Picture\" & Rs.Fields("Nomefile").Value, ImgArr(Y, 1), ImgArr(Y, 2), ImgArr(Y, 3), ImgArr(Y, 4), 1, "")
                            ElseIf Rs.EOF Then
                                Exit Do
                            End If
                            ' Tono changed, or the last page filled up: a page is started, this
                            ' record goes to slot 1, and the header follows. For example, with
                            ' groups of 2 and 3 chords, the third record finds LINEA different, so
                            ' it lands in slot 1 of page 2 and the fourth in slot 2.
                            If Not Rs.EOF And (Not LINEA = VecchiaLinea Or Apertura) Then
                                If Not LINEA = VecchiaLinea Or Apertura Then
                                    Apertura = False
                                    VecchiaLinea = Rs.Fields("tono").Value
                                    .EndPage()
                                    .BeginPage(0)
                                    ' This diagram takes the first slot of the new page, and Next Y
                                    ' raises this to 2 for the following one.
                                    Y = 1
                                    .DrawImage(MyDirPath & "\Picture\" & Rs.Fields("Nomefile").Value, ImgArr(1, 1), ImgArr(1, 2), ImgArr(1, 3), ImgArr(1, 4), 1, "")
                                    .SetFont("Arial", 18, vbPDF.pdfFontStyle.pdfBold, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                                    .DrawText(10.5, 2, UCase(Rs.Fields("nota").Value) & " " & Replace(UCase(Rs.Fields("tono").Value), " ", ""), vbPDF.pdfTextAlignment.pdfCenter)
                                    'Linea Orizzontale
                                    .SetColorLine("Black")
                                    .DrawLine(1, 2.2, 20, 2.2, vbPDF.pdfDrawOptions.pdfVisible)
                                    .DrawLine(1, 26, 20, 26, vbPDF.pdfDrawOptions.pdfVisible)
                                    If CheckBox2.Checked = True Then
                                        .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfUnderline, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                                        .SetColorText("Blue")
                                        .DrawText(10, 27, "@mail Autore Lorrovia Valvirex -  Accordi per Chitarra generati il " & Now, vbPDF.pdfTextAlignment.pdfCenter)
                                        .LinkTo("mailto:lantetec@hotmail.com", 0, vbPDF.pdfLinkDown.pdfNone, vbPDF.pdfBookmarkType.pdfFitPage, 0, 0, 0, 0, 100)
                                        .SetColorLine("Black")
                                    End If
                                    '-----------------------------
                                    .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfNormal, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                                    .DrawText(10.5, 28, "Pag. " & Contatore, vbPDF.pdfTextAlignment.pdfCenter)
                                    Contatore += 1

                                    '-----------------------------
                                    .SetFont("Arial", 12, vbPDF.pdfFontStyle.pdfNormal, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                                End If
                                'Cambio Regola1
                            ElseIf Y = 6 Then
                                ' The page is full: the next chord, if any, opens a new one.
                                .EndPage()
                                ' Y = 0 and Apertura work together. On the next pass, after Next Y
                                ' raises Y to 1, the draw above is skipped and the branch before
                                ' opens the page and draws in slot 1.
                                Y = 0
                                Apertura = True
                            End If
                            ' Stops once the counter reaches the record count.
                            If Not I < Rs.RecordCount Then Exit Do
                            I = I + 1
                            If Not Rs.EOF Then
                                ' Saved before MoveNext, so the bookmark below can still name the
                                ' group that is ending.
                                LINEAVECCHIA = Rs.Fields("nota").Value
                                VecchiaLinea = Rs.Fields("tono").Value
                            End If
                            ' The form's title shows the position of the record just handled out
                            ' of the total.
                            Me.Text = Rs.AbsolutePosition & " / " & Rs.RecordCount
                            Rs.MoveNext()
                            ' Leaving the For at EOF lets Do While end the walk. The bookmark
                            ' after the loop then covers the last group.
                            If Rs.EOF Then
                                Exit For
                            End If
                            LINEA = Rs.Fields("tono").Value
                            ' Consecutive records differ in Tono, so the finished group gets its
                            ' bookmark now, before the next pass starts its page. Grouping
                            ' therefore depends on the sort order of the command.
                            If Not LINEA = VecchiaLinea Then
                                .AddBookmark(UCase(LINEAVECCHIA) & " " _
                                & Replace(UCase(VecchiaLinea), " ", "") _
                                    , 1, vbPDF.pdfBookmarkType.pdfFitPage, 0, 0, 0, 0, "", "", vbPDF.pdfFontStyle.pdfNormal)
                            End If
                        Next Y
                    Loop
                    ' The last group ends with the records, so its bookmark is added here.
                    .AddBookmark(UCase(LINEAVECCHIA) & " " & Replace(UCase(VecchiaLinea), " ", ""), 1, vbPDF.pdfBookmarkType.pdfFitPage, 0, 0, 0, 0, "", "", vbPDF.pdfFontStyle.pdfNormal)
                End If
            End If
            '-------------------------------------------------
            'END NUOVO
            .EndDoc(False, False, True, 0, 0)
            ' CheckBox1 opens the finished PDF once EndDoc has written it.
            If CheckBox1.Checked Then .OpenDoc()
        End With
        ' Runs after every mode, once the document is closed.
        ProgressBar1.Visible = False
        MsgBox("Stampa PDF terminata con successo", MsgBoxStyle.Information, "OK!")

    End Sub

    ' The three PDF menu items: the chords of the note and tonality chosen, of the note
    ' chosen, or all of them (the chords loaded by HTML_Load), in the order of the HTML pages.
    Private Sub ScriviPDFSingolaNotaEVariantiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScriviPDFSingolaNotaEVariantiToolStripMenuItem.Click
        ' Nota and Tono come from ComboBox1 and ComboBox4. ADODB binds the ? placeholders in the
        ' order the parameters are appended.
        Dim Cmd As New ADODB.Command
        Cmd.ActiveConnection = Con
        ' Sorting by Ordine, OrdineTono and then variante descending sets the order in which
        ' diagrams fill the slots and the points where Tono changes.
        Cmd.CommandText = "SELECT Accordi.* FROM(Accordi) WHERE(((Accordi.Nota) = ?) And ((Accordi.Tono) = ?)) Order by Accordi.Ordine, Accordi.OrdineTono, Accordi.variante DESC;"
        Cmd.Parameters.Append(Cmd.CreateParameter("Nota", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, ComboBox1.Text))
        Cmd.Parameters.Append(Cmd.CreateParameter("Tono", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, ComboBox4.Text))
        ScriviTestataPDFNew(Cmd, 1)
    End Sub

    ''' <summary>
    ''' The same query without the tonality filter, so every tonality of the chosen note goes into
    ''' one file in mode 2.
    ''' </summary>
    Private Sub ScriviPDFTutteLeNoteEVariantiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScriviPDFTutteLeNoteEVariantiToolStripMenuItem.Click
        Dim Cmd As New ADODB.Command
        Cmd.ActiveConnection = Con
        Cmd.CommandText = "SELECT Accordi.* FROM(Accordi) WHERE((Accordi.Nota) = ?) Order by Accordi.Ordine, Accordi.OrdineTono, Accordi.variante DESC;"
        Cmd.Parameters.Append(Cmd.CreateParameter("Nota", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, ComboBox1.Text))
        ScriviTestataPDFNew(Cmd, 2)
    End Sub

    Private Sub ScriveTutteLeNoteETutteLeTonalitàInPDFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScriveTutteLeNoteETutteLeTonalitàInPDFToolStripMenuItem.Click
        Dim Cmd As New ADODB.Command
        Cmd.ActiveConnection = Con
        ' Reuses the stored query text in MyRecordsetInizioLoad, with no parameters, and prints it
        ' in mode 3.
        Cmd.CommandText = MyRecordsetInizioLoad
        ScriviTestataPDFNew(Cmd, 3)
    End Sub
End Class
