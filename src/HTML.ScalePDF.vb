' Makes folders and PDF files from two tables of the database. The menu handler walks the Suoni
' and SuoniBasso tables through the shared Rs recordset and Con connection, and creates each row's
' Percorso folder under Dir1.Path. It passes Suoni rows to Componi2 and SuoniBasso rows to
' scriviPDF. scriviPDF loads every row of the named table with one HTML value and writes one PDF
' into that folder, with the rows' image files stacked three to a page. The shared NPagin field
' counts pages within each document.
Imports System.Drawing.Graphics
Imports System.Drawing.Image
Imports System.Drawing.Drawing2D
Partial Public Class HTML
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rs must already be open on entry, since it is closed first; both passes reuse it and close
    ''' it before the next query.
    ''' </summary>
    Private Sub ScaleA3OA4DitaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScaleA3OA4DitaToolStripMenuItem.Click
        Rs.Close()
        Stringa = " SELECT Suoni.Indice, Suoni.Nota, Suoni.Tono, Suoni.Percorso, Suoni.HTML, Suoni.D4"
        Stringa = Stringa & " FROM Suoni "
        ' Grouping by every selected column collapses identical rows, so a repeated row gives one
        ' call rather than two.
        Stringa = Stringa & " GROUP BY Suoni.Indice, Suoni.Nota, Suoni.Tono, Suoni.Percorso, Suoni.HTML, Suoni.D4"
        Stringa = Stringa & " ORDER BY Suoni.Indice;"
        Rs.Open(Stringa, Con, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        While Not Rs.EOF
            ' Dir returns an empty string for a missing folder, and MkDir raises an error on an
            ' existing one, so the check must come first.
            If Dir(Dir1.Path + "/" & Rs.Fields("Percorso").Value, FileAttribute.Directory) = "" Then
                MkDir(Dir1.Path + "/" & Rs.Fields("Percorso").Value)
            End If

            ' Suoni rows go to Componi2; only SuoniBasso rows below are written by scriviPDF in
            ' this handler.
            Componi2(Rs.Fields("HTML").Value, "Suoni", Rs.Fields("Percorso").Value)
            Rs.MoveNext()
        End While
        Rs.Close()

        Stringa = "SELECT SuoniBasso.Indice, SuoniBasso.Nota, SuoniBasso.Tono, SuoniBasso.Percorso, SuoniBasso.HTML, SuoniBasso.D4"
        Stringa = Stringa & "  FROM  Suonibasso "
        Stringa = Stringa & " GROUP BY SuoniBasso.Indice, SuoniBasso.Nota, SuoniBasso.Tono, SuoniBasso.Percorso, SuoniBasso.HTML, SuoniBasso.D4"
        Stringa = Stringa & " ORDER BY SuoniBasso.Indice;"
        Rs.Open(Stringa, Con, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        While Not Rs.EOF
            If Dir(Dir1.Path + "/" & Rs.Fields("Percorso").Value, FileAttribute.Directory) = "" Then
                MkDir(Dir1.Path + "/" & Rs.Fields("Percorso").Value)
            End If
            ' scriviPDF queries Con through its own recordset, so Rs keeps its position for the
            ' MoveNext that follows.
            scriviPDF(Rs.Fields("HTML").Value, "SuoniBasso", Rs.Fields("Percorso").Value)
            Rs.MoveNext()
        End While
        Rs.Close()
        ' Con is left closed; scriviPDF reopens it on its next call, and HTML_Load reloads the
        ' form with the same sender and arguments.
        Con.Close()
        HTML_Load(sender, e)
    End Sub
#Region "Componi il lavoro in PDF (Makepdf)"

    ''' <summary>
    ''' At least one row must match NomeHTML, because the file name and header read the first row
    ''' before any EOF check. nomeTabella is joined into the SQL text, while NomeHTML is bound as a
    ''' parameter.
    ''' </summary>
    Sub scriviPDF(ByVal NomeHTML As String, ByVal nomeTabella As String, ByVal Percorso As String)
        Dim sPagin As String
        Dim N_Record As Integer

        Dim pdf As New vbPDF

        sPagin = ""

        ' The connection is opened here only when it is closed.
        If Con.State = ADODB.ObjectStateEnum.adStateClosed Then
            Dim Password As String
            Password = "<DB_PASSWORD>"
            ' A blank password gives a connection string with no database password; otherwise the
            ' Jet password property is appended.
            If Len(Trim(Password)) = 0 Then
                Password = ";Persist Security Info=False"
            Else
                Password = ";Jet OLEDB:Database PassWord=" & Password & ";"
            End If
            Con.ConnectionString = "PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source =" & TypeConn.PathDataBase & Password
            Con.Open()

        End If

        Dim rsDati As New ADODB.Recordset
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Con
        cmd.CommandText = "Select * from " + nomeTabella + " where " + nomeTabella + ".HTML = ? order by scala"
        ' Joining an empty string turns a Nothing value into an empty one, and the size is one
        ' more than its length.
        cmd.Parameters.Append(cmd.CreateParameter("HTML", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Len(NomeHTML) + 1, NomeHTML & ""))
        ' A static cursor gives a real RecordCount and allows MoveFirst, which the code below
        ' relies on.
        rsDati.Open(cmd, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        If Dir(Dir1.Path + "\" + Percorso, FileAttribute.Directory) = "" Then
            MkDir(Dir1.Path + "\" + Percorso)
        End If

        With pdf
            NPagin = 1
            .SetScale(vbPDF.pdfScaleMode.pdfCentimeter, 1)
            ' The file is the first row's HTML value in upper case with each "HTML" removed, plus
            ' ".Pdf", inside the Percorso folder.
            .BeginDoc(Dir1.Path + "\" + Percorso + "\" + Replace(UCase(rsDati.Fields("HTML").Value), "HTML", "") + ".Pdf")
            .BeginPage()

            ' Rows are ordered by scala, so the header uses the lowest one; nota "Do", tono
            ' "maggiore", scala 1 gives "Do maggiore -  Do - 1° Posizione".
            sPagin = rsDati.Fields("nota").Value & " " & rsDati.Fields("tono").Value & " -  " & rsDati.Fields("nota").Value & " - " & rsDati.Fields("scala").Value & "° Posizione"
            .SetFont("Arial", 18, vbPDF.pdfFontStyle.pdfBold, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
            .DrawText(10.5, 2, sPagin, vbPDF.pdfTextAlignment.pdfCenter)
            .SetColorLine("Black")
            ' With the centimetre scale set to 1, both rules run from x 1 to x 20, under the title
            ' and above the footer.
            .DrawLine(1, 2.2, 20, 2.2, vbPDF.pdfDrawOptions.pdfVisible)
            .DrawLine(1, 26, 20, 26, vbPDF.pdfDrawOptions.pdfVisible)

            ' CheckBox2 adds a mail link to the footer and then restores black for later drawing.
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
            ' NPagin is reset to 1 at the start of each document and rises after every footer.
            NPagin = NPagin + 1

            .SetFont("Arial", 12, vbPDF.pdfFontStyle.pdfNormal, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
            rsDati.MoveFirst()

            Dim A(,) As String
            ' Only columns 0 to 2 are filled; column 2 holds the image file names drawn below.
            ReDim A(rsDati.RecordCount - 1, 4)

            N_Record = rsDati.RecordCount
            Dim I As Long
            For I = 0 To rsDati.RecordCount - 1
                A(I, 0) = rsDati.Fields("nota").Value
                A(I, 1) = rsDati.Fields("tono").Value
                A(I, 2) = rsDati.Fields("File").Value
                rsDati.MoveNext()
                ' This stops the copy if the cursor ends before RecordCount rows.
                If rsDati.EOF Then Exit For
            Next
            ' The recordset is closed before drawing; from here on only A and N_Record are read.
            rsDati.Close()
            ' Three images a page, every row from the first, on the page begun above; the document
            ' is ended once, after the last.
            For I = 0 To N_Record
                If I < N_Record Then
                    If Dir(Dir1.Path + "\" + Percorso + "\" + A(I, 2)) <> "" Then
                        .DrawImage(Dir1.Path + "\" + Percorso + "\" + A(I, 2), 2, 5)
                    End If
                Else
                    Exit For
                End If
                ' These manual steps, together with the For step, move three rows per pass; a
                ' missing image file leaves its slot empty.
                I = I + 1
                If I < N_Record Then
                    If Dir(Dir1.Path + "\" + Percorso + "\" + A(I, 2)) <> "" Then
                        .DrawImage(Dir1.Path + "\" + Percorso + "\" + A(I, 2), 2, 16)
                    End If
                Else
                    Exit For
                End If
                I = I + 1
                If I < N_Record Then
                    If Dir(Dir1.Path + "\" + Percorso + "\" + A(I, 2)) <> "" Then
                        .DrawImage(Dir1.Path + "\" + Percorso + "\" + A(I, 2), 2, 27)
                    End If
                Else
                    Exit For
                End If
                ' Each new page repeats the first page's title, rules, optional link and page
                ' number.
                .EndPage()
                .BeginPage()
                .SetFont("Arial", 18, vbPDF.pdfFontStyle.pdfBold, vbPDF.pdfEncoding.pdfWinAnsiEncoding)
                .DrawText(10.5, 2, sPagin, vbPDF.pdfTextAlignment.pdfCenter)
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
                NPagin = NPagin + 1
            Next
            .EndDoc()
            ' CheckBox1 opens the finished file only after EndDoc has written it.
            If CheckBox1.Checked = True Then
                .OpenDoc()
            End If

        End With

    End Sub
#End Region

End Class
