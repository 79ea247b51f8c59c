' Shows Italian hint text in the shared label messaggio as the pointer moves over the form's
' controls, and builds a PDF of chord images read from the recordset Rs. Each hover handler sets
' the label's text and makes it visible. Moving over the bare form surface clears and hides the
' label and resets its colour to white, which matters because the PDF menu handlers paint it red.
' ScriviTestataPDF copies the recordset rows into an array, then lays the images out six per page
' in a grid of two rows and three columns. It redraws the title, rules, optional mail footer and
' page number on each new page, writing the file into the folder chosen in Dir1 and loading images
' from the Picture subfolder of MyDirPath.
Imports System.Math
Imports System.Drawing


Imports System
Imports Microsoft.VisualBasic
Imports System.IO
Imports ADODB


Partial Public Class HTML
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The hint stays on screen after the pointer leaves this control; only the form's own
    ''' MouseMove handler hides it again.
    ''' </summary>
    Private Sub Dir1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Dir1.MouseMove
        messaggio.Text = "Seleziona la directory di destinazione per la scrittura dell intero progetto. Crea una SubDirectory IMG per inserire tutte le immagini BMP del progetto"
        messaggio.Visible = True
    End Sub

    ''' <summary>
    ''' Describes the text box where a path is typed; like every hint here, it changes only text and
    ''' visibility and keeps whatever background colour the label already has.
    ''' </summary>
    Private Sub TextBox8_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox8.MouseMove
        messaggio.Text = "Si scriva un percorso esistente e se esiste la directory verrà visualizzato nel controllo. Il percorso è  memorizzato per una successiva modifica "
        messaggio.Visible = True
    End Sub

    ''' <summary>
    ''' Undoes any hint: the text is emptied and the colour goes back to white, so a red PDF warning
    ''' does not stay behind the next ordinary hint, which never sets BackColor itself.
    ''' </summary>
    Private Sub HTML_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        messaggio.Text = ""
        messaggio.BackColor = Color.White
        messaggio.Visible = False
    End Sub

    Private Sub TextBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox4.MouseMove
        messaggio.Text = "Compone la griglia in tante colonne per posizionarci le immagini"
        messaggio.Visible = True
    End Sub

    Private Sub CheckBox6_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBox6.MouseMove
        messaggio.Text = "Genera un PDF INDICIZZATO con una pagina di ricerca sulla sinistra dimensionabile "
        messaggio.Visible = True
    End Sub

    ''' <summary>
    ''' Same pattern as the other hint handlers, setting text and visibility of messaggio.
    ''' </summary>
    Private Sub CheckBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        messaggio.Text = "Scrive tutti i file in Linguaggio HTML. Potete  vedere i risultati immediatamente"
        messaggio.Visible = True
    End Sub

    Private Sub TextBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseMove
        messaggio.Text = "Scrive la dimensione della griglia <TABLE> (contenente le immagini nella % indicata"
        messaggio.Visible = True
    End Sub

    Private Sub TextBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox5.MouseMove
        messaggio.Text = "Dimensione in Pixel le immagini da visualizzare nella pagina"
        messaggio.Visible = True
    End Sub

    Private Sub CheckBox3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBox3.MouseMove
        messaggio.Text = "Colora lo sfonto selezionato in tutte le pagine HTML o ASP"
        messaggio.Visible = True
    End Sub

    Private Sub CheckBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBox4.MouseMove
        messaggio.Text = "Scriverà per ogni nota, tutte le altre 50 tonalità in un'unica pagina HTML"
        messaggio.Visible = True
    End Sub

    Private Sub TextBox2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox2.MouseMove
        messaggio.Text = "Dimensiona in % il contenitore dell'immagine da contenere"
        messaggio.Visible = True
    End Sub

    ''' <summary>
    ''' Unlike the other hints, this one runs on MouseDown and colours the label red, because it
    ''' warns that rewriting a PDF that is still open makes the procedure fail.
    ''' </summary>
    Private Sub ScriviPDFToolStripMenuItem_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ScriviPDFToolStripMenuItem.MouseDown
        messaggio.Text = "Attenzione - per la generazione dei PDF, chiudere prima i PDF precedentemente creati ed aperti. Nel caso di RISCRITTURA la procedura va in errore"
        messaggio.BackColor = Color.Red
        messaggio.Visible = True
    End Sub

    ''' <summary>
    ''' Same red warning as the PDF menu, shown on hover over each menu entry that writes PDFs.
    ''' </summary>
    Private Sub ScriviPDFSingolaNotaEVariantiToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ScriviPDFSingolaNotaEVariantiToolStripMenuItem.MouseMove
        messaggio.Text = "Attenzione - per la generazione dei PDF, chiudere prima i PDF precedentemente creati ed aperti. Nel caso di RISCRITTURA la procedura va in errore"
        messaggio.BackColor = Color.Red
        messaggio.Visible = True
    End Sub

    Private Sub ScriviPDFTutteLeNoteEVariantiToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ScriviPDFTutteLeNoteEVariantiToolStripMenuItem.MouseMove
        messaggio.Text = "Attenzione - per la generazione dei PDF, chiudere prima i PDF precedentemente creati ed aperti. Nel caso di RISCRITTURA la procedura va in errore"
        messaggio.BackColor = Color.Red
        messaggio.Visible = True
    End Sub

    Private Sub ScriveTutteLeNoteETutteLeTonalitàInPDFToolStripMenuItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ScriveTutteLeNoteETutteLeTonalitàInPDFToolStripMenuItem.MouseMove
        messaggio.Text = "Attenzione - per la generazione dei PDF, chiudere prima i PDF precedentemente creati ed aperti. Nel caso di RISCRITTURA la procedura va in errore"
        messaggio.BackColor = Color.Red
        messaggio.Visible = True
    End Sub


    ''' <summary>
    ''' Writes a PDF named NomeFile into Dir1.Path with one image per recordset row, six per page,
    ''' then opens it if CheckBox1 is ticked. Reads Rs, MyDirPath and the NPagin counter from
    ''' outside the method and advances NPagin for every extra page; NumeroPagina is not read.
    ''' </summary>
    Public Sub ScriviTestataPDF(ByVal NomeFile As String, ByVal NumeroPagina As Boolean)
        ' A new vbPDF object for each call, so each document starts with fresh fonts, colours and
        ' scale.
        Dim pdfbox As New vbPDF
        Dim i As Long
        Dim conta As Integer
        Dim Matrice(,) As String
        Dim PrimaNota, PrimoTono As String
        With pdfbox
            ' inizializza il documento
            .SetScale(vbPDF.pdfScaleMode.pdfCentimeter, 1)
            'Apre il file
            .BeginDoc(Dir1.Path & "\" & NomeFile & ".Pdf")
            ' First page; the header, rules and footer drawn below are repeated each time a new
            ' page is opened later in the method.
            .BeginPage(0)
            .SetFont("Arial", 18, vbPDF.pdfFontStyle.pdfBold, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
            ' 10.5 cm is the midpoint of the 1–20 cm rules drawn next, so the centred title sits
            ' over them.
            .DrawText(10.5, 2, NomeFile, vbPDF.pdfTextAlignment.pdfCenter)
            .SetColorLine("Black")
            ' The rules at 2.2 cm and 26 cm frame the page content; the image rows start at 5 cm
            ' and 16 cm, between them.
            .DrawLine(1, 2.2, 20, 2.2, vbPDF.pdfDrawOptions.pdfVisible)
            .DrawLine(1, 26, 20, 26, vbPDF.pdfDrawOptions.pdfVisible)

            ' Optional footer: a dated line of text at 27 cm, followed by a mailto link.
            If CheckBox2.Checked = True Then
                .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfUnderline, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                .SetColorText("Blue")
                .DrawText(10, 27, "@mail Autore Mario Rossi -  Accordi per Chitarra generati il " & Now, vbPDF.pdfTextAlignment.pdfCenter)
                .LinkTo("mailto:autore@mail.example", 0, vbPDF.pdfLinkDown.pdfNone, vbPDF.pdfBookmarkType.pdfFitPage, 0, 0, 0, 0, 100)
                ' Colours go back to black so the page number and any later text are not drawn in
                ' the blue used for the link.
                .SetColorLine("Black")
                .SetColorText("Black")
            End If


            .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfNormal, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
            ' The first page takes its number from GetPage and is centred, while later pages print
            ' NPagin left-aligned.
            .DrawText(10.5, 28, "Pag. " & .GetPage, vbPDF.pdfTextAlignment.pdfCenter)

            .SetFont("Arial", 12, vbPDF.pdfFontStyle.pdfNormal, vbPDF.pdfEncoding.pdfWinAnsiEncoding)

            ' Rewinds the shared recordset so the copy below starts at the first row, wherever
            ' earlier code left the cursor.
            Rs.MoveFirst()
            ' Columns of Matrice: 0 note, 1 tone, 2 image file name, 3 note-changed flag, 4
            ' tone-changed flag; one row per record.
            ReDim Matrice(Rs.RecordCount - 1, 4)
            conta = Rs.RecordCount
            ' A page holds six image slots, so more than six records means at least a second page;
            ' the beep only signals this.
            If conta > 6 Then
                Beep()
            End If
            ' The first row's note and tone are stored uppercase as the reference values for the
            ' flags below, making the comparison case-insensitive.
            PrimaNota = UCase(Rs.Fields("nota").Value)

            PrimoTono = UCase(Rs.Fields("tono").Value)


            For i = 0 To Rs.RecordCount - 1
                Matrice(i, 0) = Rs.Fields("nota").Value
                Matrice(i, 1) = Rs.Fields("tono").Value
                Matrice(i, 2) = Rs.Fields("Nomefile").Value
                ' Example: if the first row's note is "a", a row with "A" gets flag 0 and a row
                ' with "b" gets flag 1.
                If PrimaNota <> UCase(Rs.Fields("nota").Value) Then
                    ' The array is String, so the flags are held as "1" or "0"; the later tests
                    ' against the number 1 convert them back.
                    Matrice(i, 3) = 1
                Else
                    Matrice(i, 3) = 0
                End If
                If PrimoTono <> UCase(Rs.Fields("tono").Value) Then
                    Matrice(i, 4) = 1
                Else
                    Matrice(i, 4) = 0
                End If

                Rs.MoveNext()
                ' Leaves the copy early if the cursor reaches the end before RecordCount rows have
                ' been read.
                If Rs.EOF = True Then Exit For
            Next i


            ' The loop variable also moves forward inside the body, once per drawn image, so one
            ' pass fills up to six slots; the range runs to conta so that an index equal to conta
            ' reaches the branch that closes the page.
            For i = 0 To conta
                If (i < conta) Then
                    ' Slot one of six, top row, left column: the columns are at 2, 8 and 14 cm,
                    ' the rows at 5 and 16 cm.
                    .DrawImage(MyDirPath & "\Picture\" & Matrice(i, 2), 2, 5, 5, 0, 1, "")
                    ' Moves to the next image so the following slot draws the next row of Matrice.
                    i += 1
                Else
                    .EndPage()
                    Exit For
                End If
                ' After the last image, the next step depends on the flags of the last row, at
                ' index i - 1.
                If i = conta Then
                    ' If the last row's note or tone differs from the first row's, the page is
                    ' closed and a new framed page is opened; the check that follows then closes
                    ' it, so that page carries only the frame, title and number. Otherwise the
                    ' page is closed and the loop ends.
                    If Matrice(i - 1, 3) = 1 Or Matrice(i - 1, 4) = 1 Then
                        .EndPage()
                        .BeginPage(0)
                        .SetFont("Arial", 18, vbPDF.pdfFontStyle.pdfBold, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                        .DrawText(10.5, 2, NomeFile, vbPDF.pdfTextAlignment.pdfCenter)
                        .SetColorLine("Black")
                        .DrawLine(1, 2.2, 20, 2.2, vbPDF.pdfDrawOptions.pdfVisible)
                        .DrawLine(1, 26, 20, 26, vbPDF.pdfDrawOptions.pdfVisible)

                        If CheckBox2.Checked = True Then
                            .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfUnderline, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                            .SetColorText("Blue")
                            .DrawText(10, 27, "@mail Autore Mario Rossi -  Accordi per Chitarra generati il " & Now, vbPDF.pdfTextAlignment.pdfCenter)
                            .LinkTo("mailto:autore@mail.example", 0, vbPDF.pdfLinkDown.pdfNone, vbPDF.pdfBookmarkType.pdfFitPage, 0, 0, 0, 0, 100)
                            .SetColorLine("Black")
                            .SetColorText("Black")
                        End If

                        .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfNormal, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                        ' NPagin is printed and then increased, so its value carries into later
                        ' pages and later calls.
                        .DrawText(10.5, 28, "Pag. " & NPagin, vbPDF.pdfTextAlignment.pdfAlignLeft)
                        NPagin += 1
                    Else
                        .EndPage()
                        Exit For
                    End If


                End If
                ' Stops once every image has been drawn, also closing the page just opened by the
                ' branch above.
                If i = conta Then
                    .EndPage()
                    Exit For
                End If
                If (i < conta) Then
                    ' Slot two, top row, middle column.
                    .DrawImage(MyDirPath & "\Picture\" & Matrice(i, 2), 8, 5, 5, 0, 1, "")
                    i += 1
                Else
                    .EndPage()
                    Exit For
                End If
                If i = conta Then
                    ' Same end-of-data test as after slot one, repeated after each slot.
                    If Matrice(i - 1, 3) = 1 Or Matrice(i - 1, 4) = 1 Then
                        .EndPage()
                        .BeginPage(0)
                        .SetFont("Arial", 18, vbPDF.pdfFontStyle.pdfBold, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                        .DrawText(10.5, 2, NomeFile, vbPDF.pdfTextAlignment.pdfCenter)
                        .SetColorLine("Black")
                        .DrawLine(1, 2.2, 20, 2.2, vbPDF.pdfDrawOptions.pdfVisible)
                        .DrawLine(1, 26, 20, 26, vbPDF.pdfDrawOptions.pdfVisible)

                        If CheckBox2.Checked = True Then
                            .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfUnderline, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                            .SetColorText("Blue")
                            .DrawText(10, 27, "@mail Autore Mario Rossi -  Accordi per Chitarra generati il " & Now, vbPDF.pdfTextAlignment.pdfCenter)
                            .LinkTo("mailto:autore@mail.example", 0, vbPDF.pdfLinkDown.pdfNone, vbPDF.pdfBookmarkType.pdfFitPage, 0, 0, 0, 0, 100)
                            .SetColorLine("Black")
                            .SetColorText("Black")
                        End If

                        .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfNormal, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                        .DrawText(10.5, 28, "Pag. " & NPagin, vbPDF.pdfTextAlignment.pdfAlignLeft)
                        NPagin += 1
                    Else
                        .EndPage()
                        Exit For
                    End If

                End If
                If i = conta Then
                    .EndPage()
                    Exit For
                End If
                If (i < conta) Then
                    ' Slot three, top row, right column.
                    .DrawImage(MyDirPath & "\Picture\" & Matrice(i, 2), 14, 5, 5, 0, 1, "")
                    i += 1
                Else
                    .EndPage()
                    Exit For
                End If
                If i = conta Then
                    If Matrice(i - 1, 3) = 1 Or Matrice(i - 1, 4) = 1 Then
                        .EndPage()
                        .BeginPage(0)
                        .SetFont("Arial", 18, vbPDF.pdfFontStyle.pdfBold, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                        .DrawText(10.5, 2, NomeFile, vbPDF.pdfTextAlignment.pdfCenter)
                        .SetColorLine("Black")
                        .DrawLine(1, 2.2, 20, 2.2, vbPDF.pdfDrawOptions.pdfVisible)
                        .DrawLine(1, 26, 20, 26, vbPDF.pdfDrawOptions.pdfVisible)

                        If CheckBox2.Checked = True Then
                            .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfUnderline, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                            .SetColorText("Blue")
                            .DrawText(10, 27, "@mail Autore Mario Rossi -  Accordi per Chitarra generati il " & Now, vbPDF.pdfTextAlignment.pdfCenter)
                            .LinkTo("mailto:autore@mail.example", 0, vbPDF.pdfLinkDown.pdfNone, vbPDF.pdfBookmarkType.pdfFitPage, 0, 0, 0, 0, 100)
                            .SetColorLine("Black")
                            .SetColorText("Black")
                        End If

                        .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfNormal, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                        .DrawText(10.5, 28, "Pag. " & NPagin, vbPDF.pdfTextAlignment.pdfAlignLeft)
                        NPagin += 1
                    Else
                        .EndPage()
                        Exit For
                    End If

                End If
                If i = conta Then
                    .EndPage()
                    Exit For
                End If
                If (i < conta) Then
                    ' Slot four, bottom row, left column.
                    .DrawImage(MyDirPath & "\Picture\" & Matrice(i, 2), 2, 16, 5, 0, 1, "")
                    i += 1
                Else
                    .EndPage()
                    Exit For
                End If
                If i = conta Then
                    If Matrice(i - 1, 3) = 1 Or Matrice(i - 1, 4) = 1 Then
                        .EndPage()
                        .BeginPage(0)
                        .SetFont("Arial", 18, vbPDF.pdfFontStyle.pdfBold, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                        .DrawText(10.5, 2, NomeFile, vbPDF.pdfTextAlignment.pdfCenter)
                        .SetColorLine("Black")
                        .DrawLine(1, 2.2, 20, 2.2, vbPDF.pdfDrawOptions.pdfVisible)
                        .DrawLine(1, 26, 20, 26, vbPDF.pdfDrawOptions.pdfVisible)

                        If CheckBox2.Checked = True Then
                            .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfUnderline, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                            .SetColorText("Blue")
                            .DrawText(10, 27, "@mail Autore Mario Rossi -  Accordi per Chitarra generati il " & Now, vbPDF.pdfTextAlignment.pdfCenter)
                            .LinkTo("mailto:autore@mail.example", 0, vbPDF.pdfLinkDown.pdfNone, vbPDF.pdfBookmarkType.pdfFitPage, 0, 0, 0, 0, 100)
                            .SetColorLine("Black")
                            .SetColorText("Black")
                        End If

                        .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfNormal, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                        .DrawText(10.5, 28, "Pag. " & NPagin, vbPDF.pdfTextAlignment.pdfAlignLeft)
                        NPagin += 1
                    Else
                        .EndPage()
                        Exit For
                    End If
                End If
                If i = conta Then
                    .EndPage()
                    Exit For
                End If
                If (i < conta) Then
                    ' Slot five, bottom row, middle column.
                    .DrawImage(MyDirPath & "\Picture\" & Matrice(i, 2), 8, 16, 5, 0, 1, "")
                    i += 1
                Else
                    .EndPage()
                    Exit For
                End If
                If i = conta Then


                    If Matrice(i - 1, 3) = 1 Or Matrice(i - 1, 4) = 1 Then
                        .EndPage()
                        .BeginPage(0)
                        .SetFont("Arial", 18, vbPDF.pdfFontStyle.pdfBold, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                        .DrawText(10.5, 2, NomeFile, vbPDF.pdfTextAlignment.pdfCenter)
                        .SetColorLine("Black")
                        .DrawLine(1, 2.2, 20, 2.2, vbPDF.pdfDrawOptions.pdfVisible)
                        .DrawLine(1, 26, 20, 26, vbPDF.pdfDrawOptions.pdfVisible)

                        If CheckBox2.Checked = True Then
                            .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfUnderline, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                            .SetColorText("Blue")
                            .DrawText(10, 27, "@mail Autore Mario Rossi -  Accordi per Chitarra generati il " & Now, vbPDF.pdfTextAlignment.pdfCenter)
                            .LinkTo("mailto:autore@mail.example", 0, vbPDF.pdfLinkDown.pdfNone, vbPDF.pdfBookmarkType.pdfFitPage, 0, 0, 0, 0, 100)
                            .SetColorLine("Black")
                            .SetColorText("Black")
                        End If

                        .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfNormal, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                        .DrawText(10.5, 28, "Pag. " & NPagin, vbPDF.pdfTextAlignment.pdfAlignLeft)
                        NPagin += 1
                    Else
                        .EndPage()
                        Exit For
                    End If
                End If
                If i = conta Then
                    .EndPage()
                    Exit For
                End If
                If (i < conta) Then
                    ' Slot six, bottom row, right column; after it, the page is full.
                    .DrawImage(MyDirPath & "\Picture\" & Matrice(i, 2), 14, 16, 5, 0, 1, "")
                    i += 1
                Else
                    .EndPage()
                    Exit For
                End If
                If i = conta Then
                    ' Here the branch without a change in note or tone does nothing, and the test
                    ' that follows closes the page.
                    If Matrice(i - 1, 3) = 1 Or Matrice(i - 1, 4) = 1 Then
                        .EndPage()
                        .BeginPage(0)
                        .SetFont("Arial", 18, vbPDF.pdfFontStyle.pdfBold, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                        .DrawText(10.5, 2, NomeFile, vbPDF.pdfTextAlignment.pdfCenter)
                        .SetColorLine("Black")
                        .DrawLine(1, 2.2, 20, 2.2, vbPDF.pdfDrawOptions.pdfVisible)
                        .DrawLine(1, 26, 20, 26, vbPDF.pdfDrawOptions.pdfVisible)

                        If CheckBox2.Checked = True Then
                            .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfUnderline, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                            .SetColorText("Blue")
                            .DrawText(10, 27, "@mail Autore Mario Rossi -  Accordi per Chitarra generati il " & Now, vbPDF.pdfTextAlignment.pdfCenter)
                            .LinkTo("mailto:autore@mail.example", 0, vbPDF.pdfLinkDown.pdfNone, vbPDF.pdfBookmarkType.pdfFitPage, 0, 0, 0, 0, 100)
                            .SetColorLine("Black")
                            .SetColorText("Black")
                        End If

                        .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfNormal, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                        .DrawText(10.5, 28, "Pag. " & NPagin, vbPDF.pdfTextAlignment.pdfAlignLeft)
                        NPagin += 1
                    Else
                    End If
                End If
                ' A full page: if no images remain, the document ends; otherwise a new framed page
                ' is opened for the next six.
                If i = conta Then
                    .EndPage()
                    Exit For
                Else

                    ' The full page is closed before the next one begins, so each page holds at
                    ' most six images.
                    .EndPage()

                    .BeginPage(0)
                    .SetFont("Arial", 18, vbPDF.pdfFontStyle.pdfBold, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                    .DrawText(10.5, 2, NomeFile, vbPDF.pdfTextAlignment.pdfCenter)
                    .SetColorLine("Black")
                    .DrawLine(1, 2.2, 20, 2.2, vbPDF.pdfDrawOptions.pdfVisible)
                    .DrawLine(1, 26, 20, 26, vbPDF.pdfDrawOptions.pdfVisible)

                    If CheckBox2.Checked = True Then
                        .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfUnderline, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                        .SetColorText("Blue")
                        .DrawText(10, 27, "@mail Autore Mario Rossi -  Accordi per Chitarra generati il " & Now, vbPDF.pdfTextAlignment.pdfCenter)
                        .LinkTo("mailto:autore@mail.example", 0, vbPDF.pdfLinkDown.pdfNone, vbPDF.pdfBookmarkType.pdfFitPage, 0, 0, 0, 0, 100)
                        .SetColorLine("Black")
                        .SetColorText("Black")
                    End If

                    .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfNormal, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                    ' Pages after the first show NPagin left-aligned instead of the centred
                    ' GetPage value.
                    .DrawText(10.5, 28, "Pag. " & NPagin, vbPDF.pdfTextAlignment.pdfAlignLeft)
                    NPagin += 1
                    ' i already points at the next unread image, and Next will add one, so one is
                    ' taken off first. Example with conta = 8: page one draws indices 0 to 5 and
                    ' leaves i at 6; after the break i becomes 5, Next makes it 6, and page two
                    ' draws 6 and 7.
                    i -= 1


                End If

            Next i

            ' Finishes and writes the document; this fails if a PDF with the same name is still
            ' open, as the red warning hint says.
            .EndDoc(False, False, True, 0, 0)

            ' se richiesto apre il documento
            If CheckBox1.Checked = True Then
                ' Opens the finished file only when CheckBox1 is ticked.
                .OpenDoc()
            End If

        End With
    End Sub

End Class
