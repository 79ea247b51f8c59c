''' <summary>
''' Lays out up to four images per PDF page at positions typed into 34 numbered text boxes, and
''' saves those boxes one per line to LogDemo.ini so that Load can restore them. cmdStart draws and
''' opens a one-page sample with fixed labels. Button1 writes the same drawing sequence as Visual
''' Basic source text, with the current numbers inlined. Button2 walks the grouped rows of the Suoni
''' and Suonibasso tables, fills the list boxes with each group's rows, and calls RicalcolaDemo to
''' write one PDF per group. It then calls Scrivitabella, which builds four HTML index tables
''' through ScriviHTMLTabella. Every file access uses file number 1 and closes it before the next
''' open, and the list boxes carry each group from Button2 to RicalcolaDemo.
''' </summary>
Public Class PDFPrirafen
    ''' <summary>
    ''' Starts as the application folder. Load then strips the build folders, so "C:\Proj\bin\Debug"
    ''' becomes "C:\Proj", and every LogDemo.ini and image path is built from it.
    ''' </summary>
    Private MyDirPath As String = My.Application.Info.DirectoryPath
    ''' <summary>
    ''' Pages needed for the current group at four images per page, worked out in Button2_Click by
    ''' rounding the row count divided by four upward.
    ''' </summary>
    Private MyPagina As Long

    ''' <summary>
    ''' Saves the coordinate boxes, builds a timestamped file name, draws a single sample page with
    ''' fixed texts and the repeated sample image, then closes and opens the document.
    ''' </summary>
    Private Sub cmdStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStart.Click
        Dim PDFs As vbPDF
        ' Box values are written one per line in box order 1 to 34. Load reads them back by
        ' position, so adding a box means changing this block, the same block in RicalcolaDemo,
        ' and the reads in Load together.
        FileOpen(1, MyDirPath & "\LogDemo.ini", OpenMode.Output)
        ' Write everything in here.
        PrintLine(1, TextBox1.Text)
        PrintLine(1, TextBox2.Text)
        PrintLine(1, TextBox3.Text)
        PrintLine(1, TextBox4.Text)
        PrintLine(1, TextBox5.Text)
        PrintLine(1, TextBox6.Text)
        PrintLine(1, TextBox7.Text)
        PrintLine(1, TextBox8.Text)
        PrintLine(1, TextBox9.Text)
        PrintLine(1, TextBox10.Text)
        PrintLine(1, TextBox11.Text)
        PrintLine(1, TextBox12.Text)
        PrintLine(1, TextBox13.Text)
        PrintLine(1, TextBox14.Text)
        PrintLine(1, TextBox15.Text)
        PrintLine(1, TextBox16.Text)
        PrintLine(1, TextBox17.Text)
        PrintLine(1, TextBox18.Text)
        PrintLine(1, TextBox19.Text)
        PrintLine(1, TextBox20.Text)
        PrintLine(1, TextBox21.Text)
        PrintLine(1, TextBox22.Text)
        PrintLine(1, TextBox23.Text)
        PrintLine(1, TextBox24.Text)
        PrintLine(1, TextBox25.Text)
        PrintLine(1, TextBox26.Text)
        PrintLine(1, TextBox27.Text)
        PrintLine(1, TextBox28.Text)
        PrintLine(1, TextBox29.Text)
        PrintLine(1, TextBox30.Text)
        PrintLine(1, TextBox31.Text)
        PrintLine(1, TextBox32.Text)
        PrintLine(1, TextBox33.Text)
        PrintLine(1, TextBox34.Text)
        FileClose(1)
        PDFs = New vbPDF
        ' Now is turned into text in the current culture's format, and the three Replace calls
        ' drop its separators, so a pattern like dd/MM/yyyy HH:mm:ss becomes ddMMyyyyHHmmss.PDF.
        Dim Stringa As String = Now
        Stringa = Replace(Stringa, "/", "")
        Stringa = Replace(Stringa, " ", "")
        Stringa = Replace(Stringa, ":", "") & ".PDF"
        ' The txtFile text becomes a prefix of the timestamp name, and BeginDoc then places the
        ' result in MyDirPath.
        Stringa = txtFile.Text & Stringa
        With PDFs

            ' The sample always uses centimeters, so here the box numbers are read as centimeters
            ' whatever radio button is checked, unlike RicalcolaDemo.
            .SetScale(vbPDF.pdfScaleMode.pdfCentimeter, 1)

            '**********************************************************************************************************
            .BeginDoc(MyDirPath & "\" & Stringa)
            '**********************************************************************************************************

            .BeginPage(0)

            .SetFont("Arial", 18, vbPDF.pdfFontStyle.pdfBold, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
            .SetFont("Arial", 18, vbPDF.pdfFontStyle.pdfBold, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
            ' Boxes 29 and 30 place the title. Boxes 21 to 24 and 25 to 28 give the two rule
            ' lines, 31 and 32 the author line, and 33 and 34 the page number.
            .DrawText(TextBox29.Text, TextBox30.Text, "DO MAGGIORE", vbPDF.pdfTextAlignment.pdfCenter)
            .SetColorLine("Black")

            '' linea superiore
            .DrawLine(TextBox21.Text, TextBox22.Text, TextBox23.Text, TextBox24.Text, vbPDF.pdfDrawOptions.pdfVisible)

            '' linea inferiore
            .DrawLine(TextBox25.Text, TextBox26.Text, TextBox27.Text, TextBox28.Text, vbPDF.pdfDrawOptions.pdfVisible)
            .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfUnderline, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
            .SetColorText("Blue")
            .DrawText(TextBox31.Text, TextBox32.Text, "Email Autore Carlo Verdi", vbPDF.pdfTextAlignment.pdfCenter)
            ' Called right after the underlined author text is drawn, so keep this pair adjacent
            ' when reordering drawing calls.
            .LinkTo("mailto:carlo.verdi@mail.example")
            .SetColorText("Black")
            ' The style argument is left out, so the library default style replaces the underline
            ' set above.
            .SetFont("Arial", 8, , vbPDF.pdfEncoding.pdfWinAnsiEncoding)
            ' GetPage is read at draw time, so the label shows the number of the page currently
            ' open.
            .DrawText(TextBox33.Text, TextBox34.Text, "Pag. " & .GetPage, vbPDF.pdfTextAlignment.pdfAlignRight)

            .SetFont("Arial", 12, , vbPDF.pdfEncoding.pdfWinAnsiEncoding)

            '' imagine   1
            .DrawImage(MyDirPath & "\Manico1.jpg", TextBox1.Text, TextBox2.Text, TextBox3.Text, 0, 1, "")
            '' imagine 2
            .DrawImage(MyDirPath & "\Manico1.jpg", TextBox4.Text, TextBox5.Text, TextBox6.Text, 0, 1, "")
            '   imagine 3
            .DrawImage(MyDirPath & "\Manico1.jpg", TextBox7.Text, TextBox8.Text, TextBox9.Text, 0, 1, "")
            '   imagine 4
            .DrawImage(MyDirPath & "\Manico1.jpg", TextBox10.Text, TextBox11.Text, TextBox12.Text, 0, 1, "")

            ' Captions under the images are drawn in blue. Boxes 13 to 20 hold one x/y pair per
            ' image slot, in slot order.
            .SetColorText("Blue")
            ' TESTO SOTTO LE IMMAGINI 
            .DrawText(TextBox13.Text, TextBox14.Text, "DO Maggiore", vbPDF.pdfTextAlignment.pdfCenter)
            .DrawText(TextBox15.Text, TextBox16.Text, "MDO5 - 46", vbPDF.pdfTextAlignment.pdfCenter)
            .DrawText(TextBox17.Text, TextBox18.Text, "MDO5 - 46", vbPDF.pdfTextAlignment.pdfCenter)
            .DrawText(TextBox19.Text, TextBox20.Text, "MDO5 - 46", vbPDF.pdfTextAlignment.pdfCenter)


            ' The page is ended before the document, and OpenDoc comes after EndDoc so the viewer
            ' gets a finished file.
            .EndPage()
            '*****************************************************
            .EndDoc()
            .OpenDoc()
        End With
    End Sub

    ''' <summary>
    ''' Trims the build folders from the path, then restores the 34 boxes from LogDemo.ini if it
    ''' exists. Otherwise the designer values stay.
    ''' </summary>
    Private Sub vbPDFDemo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' "\bin\Debug" is removed before "\bin" so a Debug path loses both parts instead of
        ' keeping a stray "\Debug".
        MyDirPath = Replace(My.Application.Info.DirectoryPath, "\bin\Debug", "")
        MyDirPath = Replace(MyDirPath, "\bin", "")

        ' Dir returns an empty string when the file is absent. The reads below expect 34 lines,
        ' and LineInput raises an end-of-file error if fewer are present.
        If Dir(MyDirPath & "\LogDemo.ini") <> "" Then
            FileOpen(1, MyDirPath & "\LogDemo.ini", OpenMode.Input)
            TextBox1.Text = LineInput(1)
            TextBox2.Text = LineInput(1)
            TextBox3.Text = LineInput(1)
            TextBox4.Text = LineInput(1)
            TextBox5.Text = LineInput(1)
            TextBox6.Text = LineInput(1)
            TextBox7.Text = LineInput(1)
            TextBox8.Text = LineInput(1)
            TextBox9.Text = LineInput(1)
            TextBox10.Text = LineInput(1)
            TextBox11.Text = LineInput(1)
            TextBox12.Text = LineInput(1)
            TextBox13.Text = LineInput(1)
            TextBox14.Text = LineInput(1)
            TextBox15.Text = LineInput(1)
            TextBox16.Text = LineInput(1)
            TextBox17.Text = LineInput(1)
            TextBox18.Text = LineInput(1)
            TextBox19.Text = LineInput(1)
            TextBox20.Text = LineInput(1)
            TextBox21.Text = LineInput(1)
            TextBox22.Text = LineInput(1)
            TextBox23.Text = LineInput(1)
            TextBox24.Text = LineInput(1)
            TextBox25.Text = LineInput(1)
            TextBox26.Text = LineInput(1)
            TextBox27.Text = LineInput(1)
            TextBox28.Text = LineInput(1)
            TextBox29.Text = LineInput(1)
            TextBox30.Text = LineInput(1)
            TextBox31.Text = LineInput(1)
            TextBox32.Text = LineInput(1)
            TextBox33.Text = LineInput(1)
            TextBox34.Text = LineInput(1)
            FileClose(1)
        End If


    End Sub

    ''' <summary>
    ''' Writes a timestamped .vb text file holding the drawing calls, with the current box values
    ''' inlined as literals, and opens it in Notepad.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only "\bin\Debug" is removed here, and the result replaces the shared MyDirPath used by
        ' later saves of LogDemo.ini.
        MyDirPath = Replace(My.Application.Info.DirectoryPath, "\bin\Debug", "")
        Dim StringaVB As String = Now
        StringaVB = Replace(StringaVB, "/", "")
        StringaVB = Replace(StringaVB, " ", "")
        StringaVB = Replace(StringaVB, ":", "") & ".vb"
        Dim NomeStringa As String = StringaVB
        ' The output name follows the same timestamp scheme as the PDF name in cmdStart_Click, but
        ' with a .vb extension, so a new file is created each second.
        FileOpen(1, MyDirPath & "\" & NomeStringa, OpenMode.Output)
        ' Write everything in here.
        PrintLine(1, "        ' inizializzazione nome temporaneo file PDF ")
        PrintLine(1, "        Dim PDFObj As New vbPDF ")
        PrintLine(1, "        Dim Stringa As String = Now ")
        ' Each doubled quote inside the literal prints as one quote, so the emitted line reads
        ' Stringa = Replace(Stringa, "/", "").
        PrintLine(1, "        Stringa = Replace(Stringa, ""/"", """") ")
        PrintLine(1, "        Stringa = Replace(Stringa, "" "", """") ")
        PrintLine(1, "        Stringa = Replace(Stringa, "":"", """") & "".PDF"" ")
        PrintLine(1, "       ' Stringa = txtFile.Text & Stringa ")
        PrintLine(1, "        With PDFObj ")
        PrintLine(1, "            .SetScale(vbPDF.pdfScaleMode.pdfCentimeter) ")
        PrintLine(1, "' **********************************************************************************************************")
        ' The name has only digits plus ".vb", so Replace changes just the extension:
        ' ddMMyyyyHHmmss.vb becomes ddMMyyyyHHmmss.PDF. It is emitted as a commented-out
        ' alternative to the BeginDoc call below.
        PrintLine(1, "'            .BeginDoc(""" & MyDirPath & "\" & Replace(NomeStringa, "vb", "PDF") & """)")
        PrintLine(1, "' **********************************************************************************************************")
        PrintLine(1, "            .BeginDoc(Stringa)")
        PrintLine(1, "' **********************************************************************************************************")
        PrintLine(1, "            .BeginPage() ")
        PrintLine(1, "            .SetFont(""Arial"", 18, vbPDF.pdfFontStyle.pdfBold) ")
        PrintLine(1, "            .SetFont(""Arial"", 18, vbPDF.pdfFontStyle.pdfBold) ")
        ' The box text is spliced in verbatim as the call's arguments, so the generated source
        ' holds whatever is typed at the moment of the click.
        PrintLine(1, "            .DrawText(" & TextBox29.Text & ", " & TextBox30.Text & ", ""T I T O L O "", vbPDF.pdfTextAlignment.pdfCenter) ")
        PrintLine(1, "            .SetColorLine(""Black"") ")
        PrintLine(1, "            '' linea superiore ")
        PrintLine(1, "            .DrawLine(" & TextBox21.Text & ", " & TextBox22.Text & ", " & TextBox23.Text _
       & ", " & TextBox24.Text & ",   vbPDF.pdfDrawOptions.pdfVisible) ")
        PrintLine(1, "             '' linea inferiore ")
        PrintLine(1, "            .DrawLine(" & TextBox25.Text & ", " & TextBox26.Text & ", " & TextBox27.Text & ", " & TextBox28.Text & ",  vbPDF.pdfDrawOptions.pdfVisible) ")
        PrintLine(1, "            .SetFont(""Arial"", 8, vbPDF.pdfFontStyle.pdfUnderline) ")
        PrintLine(1, "            .SetColorText(""Blue"") ")
        PrintLine(1, "            .DrawText(" & TextBox31.Text & ", " & TextBox32.Text & ", ""Email Autore Carlo Verdi"", vbPDF.pdfTextAlignment.pdfCenter) ")
        PrintLine(1, "            .LinkTo(""mailto:carlo.verdi@mail.example"") ")
        PrintLine(1, "            .SetColorText(""Black"") ")
        PrintLine(1, "            .SetFont(""Arial"", 8) ")
        PrintLine(1, "            .DrawText(" & TextBox33.Text & ", " & TextBox34.Text & ", ""Pag. "" & .GetPage, vbPDF.pdfTextAlignment.pdfAlignRight) ")
        PrintLine(1, "            .SetFont(""Arial"", 12) ")
        PrintLine(1, "            '' imagine   1 ")
        ' The image path is emitted as the bare name Path_E_NomeFileImmagine, which has to be
        ' declared wherever the generated snippet is pasted.
        PrintLine(1, "                .DrawImage(Path_E_NomeFileImmagine, " & TextBox1.Text & ", " & TextBox2.Text & "," & TextBox3.Text & ", 0) ")
        PrintLine(1, "            '' imagine 2 ")
        PrintLine(1, "            .DrawImage(Path_E_NomeFileImmagine, " & TextBox4.Text & "," & TextBox5.Text & ", " & TextBox6.Text & ", 0) ")
        PrintLine(1, "                   '' imagine 3 ")
        PrintLine(1, "            .DrawImage(Path_E_NomeFileImmagine, " & TextBox7.Text & "," & TextBox8.Text & ", " & TextBox9.Text & ", 0) ")
        PrintLine(1, "                   '' imagine 4 ")
        PrintLine(1, "            .DrawImage(Path_E_NomeFileImmagine, " & TextBox10.Text & ", " & TextBox11.Text & ", " & TextBox12.Text & ", 0) ")
        PrintLine(1, "            .SetColorText(""Blue"") ")
        PrintLine(1, vbTab & vbTab & "' TESTO SOTTO LE IMMAGINI ")
        PrintLine(1, "            .DrawText(" & TextBox13.Text & ", " & TextBox14.Text & ", ""DO Maggiore"", vbPDF.pdfTextAlignment.pdfCenter) ")
        PrintLine(1, "            .DrawText(" & TextBox15.Text & "," & TextBox16.Text & ", ""DO Maggiore"", vbPDF.pdfTextAlignment.pdfCenter) ")
        PrintLine(1, "            .DrawText(" & TextBox17.Text & ", " & TextBox18.Text & ", ""DO Maggiore"", vbPDF.pdfTextAlignment.pdfCenter) ")
        PrintLine(1, "            .DrawText(" & TextBox19.Text & ", " & TextBox20.Text & ", ""DO Maggiore"", vbPDF.pdfTextAlignment.pdfCenter) ")
        PrintLine(1, "            .EndPage() ")
        ' The generated code adds a second, empty page before closing the document.
        PrintLine(1, "            .BeginPage() ")
        PrintLine(1, "             .EndPage() ")
        PrintLine(1, "            .EndDoc() ")
        PrintLine(1, "            .OpenDoc() ")
        PrintLine(1, "        End With ")
        FileClose(1)
        ' The path is wrapped in quotes so folders containing spaces reach Notepad as one
        ' argument.
        Shell("notepad.exe """ & MyDirPath & "\" & NomeStringa & """", AppWinStyle.NormalFocus)
    End Sub

    ''' <summary>
    ''' Processes the guitar table and then the bass table group by group, producing one PDF per
    ''' group through RicalcolaDemo. It finishes by writing the HTML indexes.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim ConnDB As New ADODB.Connection
        Dim passwordNameDB As String
        Dim RSSuoni As New ADODB.Recordset
        Dim RSSubSuoni As ADODB.Recordset
        ' An empty password adds Persist Security Info=False. Any other value becomes the Jet
        ' database password clause of the connection string.
        passwordNameDB = "DB_PASSWORD_PLACEHOLDER"
        If Len(Trim(passwordNameDB)) = 0 Then
            passwordNameDB = ";Persist Security Info=False"

        Else
            passwordNameDB = ";Jet OLEDB:Database PassWord=" & passwordNameDB & ";"
        End If
        ConnDB.ConnectionString = "PROVIDER=Microsoft.Jet.OLEDB.4.0;" & _
        "Data Source =" & TypeConn.PathDataBase & passwordNameDB
        '//** APERTURA DEL RECORDSET
        ConnDB.Open()
        ' Grouping on every selected column yields one row per distinct combination, and each such
        ' row drives one PDF.
        Stringa = " SELECT Suoni.Indice, Suoni.Nota, Suoni.Tono, Suoni.Percorso, Suoni.HTML, Suoni.D4"
        Stringa &= " FROM Suoni "
        Stringa &= " GROUP BY Suoni.Indice, Suoni.Nota, Suoni.Tono, Suoni.Percorso, Suoni.HTML, Suoni.D4"
        Stringa &= " ORDER BY Suoni.Indice;"
        ' A static cursor supplies the RecordCount and AbsolutePosition values used for the
        ' progress caption and page count.
        RSSuoni.Open(Stringa, ConnDB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        RSSubSuoni = New ADODB.Recordset
        While Not RSSuoni.EOF()
            ' Picks every row sharing the group's HTML value, ordered by scala. Embedded double
            ' quotes are doubled, so a"b is sent as "a""b". The recordset object is reused, which
            ' is why it is closed at the end of each pass before reopening.
            RSSubSuoni.Open("SELECT * FROM SUONI WHERE (((SUONI.HTML)=" & Chr(34) & Replace(RSSuoni.Fields("HTML").Value & "", Chr(34), Chr(34) & Chr(34)) & Chr(34) & ")) ORDER BY SUONI.scala;", ConnDB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            ' The labels are appended to rather than replaced. Counts 9 then 8 give "98" here, and
            ' 2.25 then 2 give "2.252" in Label20 (the decimal separator depends on culture).
            Label19.Text &= RSSubSuoni.RecordCount
            Label20.Text &= RSSubSuoni.RecordCount / 4
            If Int(RSSubSuoni.RecordCount / 4) < RSSubSuoni.RecordCount / 4 Then
                ' Rounds up: 9 rows gives 9/4 = 2.25, Int gives 2, and 2 < 2.25 so 3 pages. With 8
                ' rows, 2 equals 2, so 2 pages.
                MyPagina = Int(RSSubSuoni.RecordCount / 4) + 1
            Else
                MyPagina = Int(RSSubSuoni.RecordCount / 4)
            End If
            ' Shows progress as position over total, for example "Suoni 3/12".
            Me.Text = ("Suoni " & RSSuoni.AbsolutePosition & "/" & RSSuoni.RecordCount)
            ' Lets the form repaint and handle input while the long loop runs.
            System.Windows.Forms.Application.DoEvents()
            ' The first matching row sets the target folder (tono) and PDF name used by
            ' RicalcolaDemo.
            Me.Subdirectory.Text = RSSubSuoni.Fields("tono").Value
            ' Upper-casing first makes the match on "HTML" case-insensitive: "scala.html" becomes
            ' "SCALA.Pdf". RicalcolaDemo lowercases the whole path later.
            Me.FilePDF.Text = Replace(UCase(RSSubSuoni.Fields("HTML").Value), "HTML", "Pdf")
            ' The lists are emptied so each group starts fresh. RicalcolaDemo reads MyFileJpg and
            ' MyDescrizione by the same index, so every row must add one item to each list.
            Me.MyNota.Items.Clear()
            Me.MyTono.Items.Clear()
            Me.MyFileJpg.Items.Clear()
            Me.MyDescrizione.Items.Clear()
            Me.MyNota.Text = RSSubSuoni.Fields("Nota").Value
            Me.MyTono.Text = RSSubSuoni.Fields("tono").Value
            While RSSubSuoni.EOF = False
                Me.MyNota.Items.Add(RSSubSuoni.Fields("Nota").Value)
                Me.MyTono.Items.Add(RSSubSuoni.Fields("tono").Value)
                Me.MyFileJpg.Items.Add(RSSubSuoni.Fields("File").Value)
                ' Each caption joins note, tone and scalaN, followed by " Posizione".
                Me.MyDescrizione.Items.Add(RSSubSuoni.Fields("NOTA").Value & " " & RSSubSuoni.Fields("tono").Value & " " & RSSubSuoni.Fields("scalaN").Value & " Posizione")
                RSSubSuoni.MoveNext()


            End While
            ' Must close before the next group reopens the same recordset object.
            RSSubSuoni.Close()
            System.Windows.Forms.Application.DoEvents()
            ' Builds this group's PDF from the lists just filled and also rewrites LogDemo.ini.
            RicalcolaDemo()
            System.Windows.Forms.Application.DoEvents()
            RSSuoni.MoveNext()

        End While
        ' Closing lets the same recordset object run the bass query below.
        RSSuoni.Close()
        Stringa = " SELECT Suonibasso.Indice, Suonibasso.Nota, Suonibasso.Tono, Suonibasso.Percorso, Suonibasso.HTML, Suonibasso.D4"
        Stringa &= " FROM Suonibasso "
        Stringa &= " GROUP BY Suonibasso.Indice, Suonibasso.Nota, Suonibasso.Tono, Suonibasso.Percorso, Suonibasso.HTML, Suonibasso.D4"
        Stringa &= " ORDER BY Suonibasso.Indice;"
        RSSuoni.Open(Stringa, ConnDB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        While Not RSSuoni.EOF()
            System.Windows.Forms.Application.DoEvents()


            ' Same per-group query as the guitar loop, on the bass table.
            RSSubSuoni.Open("SELECT * FROM SUONIbasso WHERE (((Suonibasso.HTML)=" & Chr(34) & Replace(RSSuoni.Fields("HTML").Value & "", Chr(34), Chr(34) & Chr(34)) & Chr(34) & ")) ORDER BY Suonibasso.scala;", ConnDB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

            Label19.Text &= RSSubSuoni.RecordCount
            Label20.Text &= RSSubSuoni.RecordCount / 4
            Me.Subdirectory.Text = RSSubSuoni.Fields("tono").Value
            ' Lowercasing here yields "scala.pdf" rather than "SCALA.Pdf".
            Me.FilePDF.Text = LCase(Replace(UCase(RSSubSuoni.Fields("HTML").Value), "HTML", "Pdf"))
            ' In this loop the caption shows only the group total.
            Me.Text = "Recordcount = " & RSSuoni.RecordCount
            Me.MyNota.Items.Clear()
            Me.MyTono.Items.Clear()
            Me.MyFileJpg.Items.Clear()
            Me.MyDescrizione.Items.Clear()
            Me.MyNota.Text = RSSubSuoni.Fields("Nota").Value
            Me.MyTono.Text = RSSubSuoni.Fields("tono").Value
            While RSSubSuoni.EOF = False
                System.Windows.Forms.Application.DoEvents()
                Me.MyNota.Items.Add(RSSubSuoni.Fields("Nota").Value)
                Me.MyTono.Items.Add(RSSubSuoni.Fields("tono").Value)
                Me.MyFileJpg.Items.Add(RSSubSuoni.Fields("File").Value)
                Me.MyDescrizione.Items.Add(RSSubSuoni.Fields("NOTA").Value & " " & RSSubSuoni.Fields("tono").Value & " " & RSSubSuoni.Fields("scalaN").Value & " Posizione")
                RSSubSuoni.MoveNext()
            End While
            RSSubSuoni.Close()
            System.Windows.Forms.Application.DoEvents()
            RicalcolaDemo()
            System.Windows.Forms.Application.DoEvents()


            RSSuoni.MoveNext()

        End While
        RSSuoni.Close()
        ConnDB.Close()
        ' Runs after both tables are done. Scrivitabella shows its own message, so the user sees
        ' two boxes.
        Scrivitabella()
        MsgBox("FATTO", MsgBoxStyle.Information, "OK")
    End Sub

    ''' <summary>
    ''' Writes four HTML index files: guitar and bass, each split by D4 False and True. The boolean
    ''' picks the header wording.
    ''' </summary>
    Public Sub Scrivitabella()
        Stringa = " SELECT Suoni.Indice, Suoni.Nota, Suoni.Tono, Suoni.Percorso, Suoni.HTML, Suoni.D4"
        Stringa &= " FROM Suoni "
        Stringa &= " GROUP BY Suoni.Indice, Suoni.Nota, Suoni.Tono, Suoni.Percorso, Suoni.HTML, Suoni.D4"
        ' HAVING on a grouped column keeps only groups with the given D4 value, so every row in a
        ' file shares the same D4.
        Stringa &= " HAVING (((Suoni.D4)=False)) "
        Stringa &= " ORDER BY Suoni.Indice, Suoni.d4;"
        ScriviHTMLTabella(Stringa, "ChitarraFalse.html", True)

        Stringa = " SELECT Suoni.Indice, Suoni.Nota, Suoni.Tono, Suoni.Percorso, Suoni.HTML, Suoni.D4"
        Stringa &= " FROM Suoni "
        Stringa &= " GROUP BY Suoni.Indice, Suoni.Nota, Suoni.Tono, Suoni.Percorso, Suoni.HTML, Suoni.D4"
        Stringa &= " HAVING (((Suoni.D4)=True)) "
        Stringa &= " ORDER BY Suoni.Indice, Suoni.d4;"
        ScriviHTMLTabella(Stringa, "ChitarraTrue.html", True)

        Stringa = " SELECT Suonibasso.Indice, Suonibasso.Nota, Suonibasso.Tono, Suonibasso.Percorso, Suonibasso.HTML, Suonibasso.D4"
        Stringa &= " FROM Suonibasso "
        Stringa &= " GROUP BY Suonibasso.Indice, Suonibasso.Nota, Suonibasso.Tono, Suonibasso.Percorso, Suonibasso.HTML, Suonibasso.D4"
        Stringa &= " HAVING (((SuoniBasso.D4)=False)) "
        Stringa &= " ORDER BY Suonibasso.Indice,Suonibasso.d4;"
        ScriviHTMLTabella(Stringa, "bassofalse.html", False)

        Stringa = " SELECT Suonibasso.Indice, Suonibasso.Nota, Suonibasso.Tono, Suonibasso.Percorso, Suonibasso.HTML, Suonibasso.D4"
        Stringa &= " FROM Suonibasso "
        Stringa &= " GROUP BY Suonibasso.Indice, Suonibasso.Nota, Suonibasso.Tono, Suonibasso.Percorso, Suonibasso.HTML, Suonibasso.D4"
        Stringa &= " HAVING (((SuoniBasso.D4)=true)) "
        Stringa &= " ORDER BY Suonibasso.Indice,Suonibasso.d4;"
        ScriviHTMLTabella(Stringa, "bassoTrue.html", False)
        MsgBox("Terminato", MsgBoxStyle.Information, "OK")
    End Sub
    ''' <summary>
    ''' Opens its own connection, runs the query text passed in, and writes an HTML table into the
    ''' Master folder. The table has a title row, a fixed row of five column headings, then one row
    ''' per five records.
    ''' </summary>
    Public Sub ScriviHTMLTabella(ByVal MyRecordset As String, ByVal NomeHTML As String, ByVal Chitarra As Boolean)
        Dim ConnDB As New ADODB.Connection
        Dim passwordNameDB As String
        Dim RSSuoni As New ADODB.Recordset
        passwordNameDB = "DB_PASSWORD_PLACEHOLDER"
        If Len(Trim(passwordNameDB)) = 0 Then
            passwordNameDB = ";Persist Security Info=False"
        Else
            passwordNameDB = ";Jet OLEDB:Database PassWord=" & passwordNameDB & ";"
        End If
        ConnDB.ConnectionString = "PROVIDER=Microsoft.Jet.OLEDB.4.0;" & _
        "Data Source =" & TypeConn.PathDataBase & passwordNameDB
        ConnDB.Open()

        RSSuoni.Open(MyRecordset, ConnDB, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        ' Output mode replaces any existing file of that name.
        FileOpen(1, Master.Text & "\" & NomeHTML, OpenMode.Output)
        ' Write everything in here.
        PrintLine(1, "<table border=""1"" align=""center"" width=""90%"">  ")
        PrintLine(1, "    <tr class=""CICCIO"">  ")

        ' The first record's d4 sets the title. Example: d4 False with Chitarra True gives " Scale
        ' a 3 dita per Chitarra".
        If RSSuoni.Fields("d4").Value = False Then Stringa = " Scale a 3 dita" Else Stringa = "Scale a 4 dita"
        If Chitarra = False Then
            Stringa &= " per Basso"
        Else
            Stringa &= " per Chitarra"
        End If

        PrintLine(1, "      <td colspan=""5"" align=""center"" bgcolor=""#CC9900"">" & Stringa & "</td>  ")

        PrintLine(1, "    </tr>  ")
        PrintLine(1, " <tr class=""CICCIO"">  ")
        ' Columns are fixed and records fill them by position, so the query's order by Indice
        ' decides which scale lands in which column.
        PrintLine(1, "     <td width=""20%"" align=""center"" bgcolor=""#FFFF33""><font style=""font-size:20px; font-style:inherit"">  MAGGIORE   </font>  </td>  ")
        PrintLine(1, "        <td width=""20%"" align=""center"" bgcolor=""#FFFF33""><font style=""font-size:20px; font-style:inherit""> MINORE     </font> </td>  ")
        PrintLine(1, "     <td   width=""20%"" align=""center"" bgcolor=""#FFFF33""><font style=""font-size:20px; font-style:inherit""> PENTATONICA <BR />  ")
        PrintLine(1, "     BLUES   </font>    </td>  ")
        PrintLine(1, "        <td width=""20%"" align=""center"" bgcolor=""#FFFF33""><font style=""font-size:20px; font-style:inherit"">  PENTATONICA <BR />  ")
        PrintLine(1, "          MAGGIORE   </font>   </td>  ")
        PrintLine(1, "        <td  width=""20%"" align=""center"" bgcolor=""#FFFF33""><font style=""font-size:20px; font-style:inherit"">  PENTATONICA <BR />   ")
        PrintLine(1, "        MINORE   </font>    </td>  ")
        PrintLine(1, "     </tr>  ")


        ' Each pass takes five consecutive records as the cells of one row, so ten records produce
        ' two rows.
        While Not RSSuoni.EOF
            PrintLine(1, "   <tr>  ")
            ' The link is tono/HTML relative to the index. For example "Maggiore" and "do.html"
            ' give "Maggiore/do.html", the same tono folder RicalcolaDemo writes PDFs into.
            PrintLine(1, "    <td bgcolor=""#00CCFF"" align=""center""><h1><font style=""font-size:24px; font-style:inherit"">  &nbsp;<a href=""" & RSSuoni.Fields("tono").Value & "/" & RSSuoni.Fields("HTML").Value & Chr(34) & "><strong>" & RSSuoni.Fields("nota").Value & "</strong></a></font> </h1></td>  ")
            RSSuoni.MoveNext()
            PrintLine(1, "    <td bgcolor=""#00CCFF"" align=""center""><h1><font style=""font-size:24px; font-style:inherit"">  &nbsp;<a href=""" & RSSuoni.Fields("tono").Value & "/" & RSSuoni.Fields("HTML").Value & Chr(34) & "><strong>" & RSSuoni.Fields("nota").Value & "</strong></a></font> </h1></td>  ")
            RSSuoni.MoveNext()
            PrintLine(1, "    <td bgcolor=""#00CCFF"" align=""center""><h1><font style=""font-size:24px; font-style:inherit"">  &nbsp;<a href=""" & RSSuoni.Fields("tono").Value & "/" & RSSuoni.Fields("HTML").Value & Chr(34) & "><strong>" & RSSuoni.Fields("nota").Value & "</strong></a></font> </h1></td>  ")
            RSSuoni.MoveNext()
            PrintLine(1, "    <td bgcolor=""#00CCFF"" align=""center""><h1><font style=""font-size:24px; font-style:inherit"">  &nbsp;<a href=""" & RSSuoni.Fields("tono").Value & "/" & RSSuoni.Fields("HTML").Value & Chr(34) & "><strong>" & RSSuoni.Fields("nota").Value & "</strong></a></font> </h1></td>  ")
            RSSuoni.MoveNext()
            PrintLine(1, "    <td bgcolor=""#00CCFF"" align=""center""><h1><font style=""font-size:24px; font-style:inherit"">  &nbsp;<a href=""" & RSSuoni.Fields("tono").Value & "/" & RSSuoni.Fields("HTML").Value & Chr(34) & "><strong>" & RSSuoni.Fields("nota").Value & "</strong></a></font> </h1></td>  ")
            RSSuoni.MoveNext()

            PrintLine(1, "</tr>  ")
        End While

        PrintLine(1, "</table>  ")


        ' The file is closed first, then the recordset, then the connection.
        FileClose(1)
        RSSuoni.Close()
        ConnDB.Close()
    End Sub

    ''' <summary>
    ''' Saves the boxes, sets the unit from the radio buttons, and opens
    ''' Master\Subdirectory\FilePDF. It then pages through MyFileJpg four images at a time, with
    ''' captions taken from MyDescrizione at the same index.
    ''' </summary>
    Public Sub RicalcolaDemo()
        Dim FImmaginiFinita As Boolean
        Dim i As Long
        Dim MyDescrizioneTitolo() As String
        ' Same 34-line save as cmdStart_Click; keep the two in the same order.
        FileOpen(1, MyDirPath & "\LogDemo.ini", OpenMode.Output)
        ' Write everything in here.
        PrintLine(1, TextBox1.Text)
        PrintLine(1, TextBox2.Text)
        PrintLine(1, TextBox3.Text)
        PrintLine(1, TextBox4.Text)
        PrintLine(1, TextBox5.Text)
        PrintLine(1, TextBox6.Text)
        PrintLine(1, TextBox7.Text)
        PrintLine(1, TextBox8.Text)
        PrintLine(1, TextBox9.Text)
        PrintLine(1, TextBox10.Text)
        PrintLine(1, TextBox11.Text)
        PrintLine(1, TextBox12.Text)
        PrintLine(1, TextBox13.Text)
        PrintLine(1, TextBox14.Text)
        PrintLine(1, TextBox15.Text)
        PrintLine(1, TextBox16.Text)
        PrintLine(1, TextBox17.Text)
        PrintLine(1, TextBox18.Text)
        PrintLine(1, TextBox19.Text)
        PrintLine(1, TextBox20.Text)
        PrintLine(1, TextBox21.Text)
        PrintLine(1, TextBox22.Text)
        PrintLine(1, TextBox23.Text)
        PrintLine(1, TextBox24.Text)
        PrintLine(1, TextBox25.Text)
        PrintLine(1, TextBox26.Text)
        PrintLine(1, TextBox27.Text)
        PrintLine(1, TextBox28.Text)
        PrintLine(1, TextBox29.Text)
        PrintLine(1, TextBox30.Text)
        PrintLine(1, TextBox31.Text)
        PrintLine(1, TextBox32.Text)
        PrintLine(1, TextBox33.Text)
        PrintLine(1, TextBox34.Text)
        FileClose(1)
        ' Becomes True once a page has been ended inside the loop. It tells the code after the
        ' loop whether the final page still needs EndPage.
        FImmaginiFinita = False
        ' inizializzazione nome temporaneo file PDF 
        Dim PDFs As New vbPDF

        With PDFs

            ' If no radio button is checked, SetScale is skipped and the library's default unit
            ' applies.
            If RadioButton4.Checked = True Then
                .SetScale(vbPDF.pdfScaleMode.pdfCentimeter)
            ElseIf RadioButton3.Checked = True Then
                .SetScale(vbPDF.pdfScaleMode.pdfMillimeter)
            ElseIf RadioButton2.Checked = True Then
                .SetScale(vbPDF.pdfScaleMode.pdfInch)
            ElseIf RadioButton1.Checked = True Then
                .SetScale(vbPDF.pdfScaleMode.pdf72PxInch)
            End If

            '**********************************************************************************************************
            Stringa = Master.Text & "\" & Subdirectory.Text & "\" & FilePDF.Text
            ' The whole path is lowercased. Windows file names ignore case, so folders named in
            ' the boxes still match.
            .BeginDoc(LCase(Stringa))
            '**********************************************************************************************************
            ReDim MyDescrizioneTitolo(4)
            ' i is a local Long starting at 0 on every call, and each pass moves it forward by up
            ' to four images.
            While i <= MyFileJpg.Items.Count - 1
                .BeginPage()
                FImmaginiFinita = False
                ' Captions are cleared so that unused slots on a last, partial page print empty
                ' text. With 6 images, page 2 fills slots 1 and 2 and blanks 3 and 4.
                MyDescrizioneTitolo(1) = ""
                MyDescrizioneTitolo(2) = ""
                MyDescrizioneTitolo(3) = ""
                MyDescrizioneTitolo(4) = ""
                .SetFont("Arial", 18, vbPDF.pdfFontStyle.pdfBold, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                .SetFont("Arial", 18, vbPDF.pdfFontStyle.pdfBold, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                .DrawText(TextBox29.Text, TextBox30.Text, Me.MyNota.Text & " " & MyTono.Text, vbPDF.pdfTextAlignment.pdfCenter)
                .SetColorLine("Black")

                '' linea superiore
                .DrawLine(TextBox21.Text, TextBox22.Text, TextBox23.Text, TextBox24.Text, vbPDF.pdfDrawOptions.pdfVisible)

                '' linea inferiore
                .DrawLine(TextBox25.Text, TextBox26.Text, TextBox27.Text, TextBox28.Text, vbPDF.pdfDrawOptions.pdfVisible)
                .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfUnderline, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                .SetColorText("Blue")
                .DrawText(TextBox31.Text, TextBox32.Text, "Email Autore Carlo Verdi", vbPDF.pdfTextAlignment.pdfCenter)
                .LinkTo("mailto:carlo.verdi@mail.example")
                ' The string box plus 0.5 is added as a number, so "20" becomes 20.5 in the
                ' current unit, one line below the author text. TextBox35 and TextBox36 mirror
                ' this position.
                .DrawText(TextBox31.Text, TextBox32.Text + 0.5, "Un ringraziamento a Mario Bianchi autore della Libreria per la creazione del PDF", vbPDF.pdfTextAlignment.pdfCenter)
                .LinkTo("http://www.pdflib.example/wiki/doku.php/doc")

                .SetColorText("Black")
                .SetFont("Arial", 8, , vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                ' Shows the current page number, right-aligned.
                .DrawText(TextBox33.Text, TextBox34.Text, "Pag. " & .GetPage, vbPDF.pdfTextAlignment.pdfAlignRight)

                .SetFont("Arial", 12, , vbPDF.pdfEncoding.pdfWinAnsiEncoding)

                '' imagine   1
                If i <= MyFileJpg.Items.Count - 1 Then
                    ' Image files are read from the same Master\Subdirectory folder that receives
                    ' the PDF.
                    .DrawImage(Master.Text & "\" & Subdirectory.Text & "\" & MyFileJpg.Items.Item(i), TextBox1.Text, TextBox2.Text, TextBox3.Text, 0, 1)
                    MyDescrizioneTitolo(1) = MyDescrizione.Items.Item(i)
                    i += 1
                End If

                '' imagine 2
                If i <= MyFileJpg.Items.Count - 1 Then
                    .DrawImage(Master.Text & "\" & Subdirectory.Text & "\" & MyFileJpg.Items.Item(i), TextBox4.Text, TextBox5.Text, TextBox6.Text, 0, 1)
                    MyDescrizioneTitolo(2) = MyDescrizione.Items.Item(i)
                    i += 1
                End If
                '   imagine 3
                If i <= MyFileJpg.Items.Count - 1 Then
                    .DrawImage(Master.Text & "\" & Subdirectory.Text & "\" & MyFileJpg.Items.Item(i), TextBox7.Text, TextBox8.Text, TextBox9.Text, 0, 1)
                    MyDescrizioneTitolo(3) = MyDescrizione.Items.Item(i)
                    i += 1
                End If
                '   imagine 4
                If i <= MyFileJpg.Items.Count - 1 Then
                    .DrawImage(Master.Text & "\" & Subdirectory.Text & "\" & MyFileJpg.Items.Item(i), TextBox10.Text, TextBox11.Text, TextBox12.Text, 0, 1)
                    MyDescrizioneTitolo(4) = MyDescrizione.Items.Item(i)
                    i += 1
                End If
                .SetColorText("Blue")
                ' TESTO SOTTO LE IMMAGINI 
                .DrawText(TextBox13.Text, TextBox14.Text, MyDescrizioneTitolo(1), vbPDF.pdfTextAlignment.pdfCenter)
                .DrawText(TextBox15.Text, TextBox16.Text, MyDescrizioneTitolo(2), vbPDF.pdfTextAlignment.pdfCenter)
                .DrawText(TextBox17.Text, TextBox18.Text, MyDescrizioneTitolo(3), vbPDF.pdfTextAlignment.pdfCenter)
                .DrawText(TextBox19.Text, TextBox20.Text, MyDescrizioneTitolo(4), vbPDF.pdfTextAlignment.pdfCenter)
                ' With 8 images, page 1 uses indices 0 to 3 and ends normally. Page 2 uses 4 to 7,
                ' leaves with i = 8 while still open and with the flag reset to False, so EndPage
                ' below closes it exactly once.
                If i > MyFileJpg.Items.Count - 1 Then
                    Exit While
                End If
                .EndPage()
                FImmaginiFinita = True
            End While
            ' True only when the loop ended a page and then stopped on its own condition, so
            ' EndPage is not called twice.
            If FImmaginiFinita = False Then
                .EndPage()
            End If
            '*****************************************************
            .EndDoc()
        End With

    End Sub
    ''' <summary>
    ''' Rebuilds only the HTML indexes, without regenerating the PDFs.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Scrivitabella()
    End Sub

    ''' <summary>
    ''' Mirrors the author line's x into the second line's box and keeps its y 0.5 below.
    ''' </summary>
    Private Sub TextBox31_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox31.TextChanged
        TextBox36.Text = TextBox31.Text
        ' The IsNumeric check is needed because adding 0.5 to non-numeric text would raise a
        ' conversion error while the user is typing.
        If IsNumeric(TextBox32.Text) Then TextBox35.Text = TextBox32.Text + 0.5
    End Sub

    ''' <summary>
    ''' Recomputes only the second line's y. Its x is mirrored by the TextBox31 handler.
    ''' </summary>
    Private Sub TextBox32_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox32.TextChanged
        ' An emptied or unfinished value leaves the second line where it was.
        If IsNumeric(TextBox32.Text) Then TextBox35.Text = TextBox32.Text + 0.5
    End Sub
End Class
