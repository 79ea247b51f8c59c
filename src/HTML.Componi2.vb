' Builds one PDF from the rows of a database table whose HTML column matches the given name,
' ordered by scala. It copies each row's note, tone, scale and image path into the Posizioni
' array. It then lays out pages with up to four images and up to four caption lines that name the
' same rows. The shared ADODB connection Con is opened on first use and left open. The PDF title
' and file name come from the first row, and the file is written under Dir1.Path and the given
' subfolder.
Partial Public Class HTML
    Inherits System.Windows.Forms.Form

    Public Sub Componi2(ByVal NomeHTML As String, ByVal nomeTabella As String, ByVal Percorso As String)
        Dim NomeCanzone As String
        Dim i As Long
        Dim pdf As vbPDF

        Dim RS As ADODB.Recordset, TitoloPagina As String, Password As String
        Dim Img As Long

        ' The connection is kept between calls and opened only on first use.
        If Con.State = ADODB.ObjectStateEnum.adStateClosed Then
            Password = "DATABASE_PASSWORD"
            ' A blank password gives a connection string without the Jet password property.
            If Len(Trim(Password)) = 0 Then
                Password = ";Persist Security Info=False"
            Else
                Password = ";Jet OLEDB:Database PassWord=" & Password & ";"
            End If
            Con.ConnectionString = "PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source =" & TypeConn.PathDataBase & Password
            Con.Open()


        End If

        RS = New ADODB.Recordset
        ' A static cursor is needed so that RecordCount gives the real row count used to size
        ' Posizioni and to bound the page loop. Quotes in NomeHTML are doubled so the value stays
        ' one SQL string literal.
        RS.Open("Select * from " & nomeTabella & " where " & nomeTabella & ".HTML = '" & _
                Replace(NomeHTML, "'", "''") & "' order by scala", Con, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)


        Dim Posizioni(20, 5) As Object
        ' Rows 0 to RecordCount-1 are filled below. Columns 1 to 4 hold the note, tone, scala and
        ' full image path, and columns 0 and 5 stay unused.
        ReDim Posizioni(RS.RecordCount, 5)

        i = 1
        TitoloPagina = ""
        ' The title is read from the current row, so the query must return at least one row. The
        ' D4 flag picks between the 3-finger and 4-finger wording.
        If RS.Fields("D4").Value = False Then
            NomeCanzone = RS.Fields("Nota").Value & " " & RS.Fields("Tono").Value & " a 3 dita"
            TitoloPagina = RS.Fields("Nota").Value & " " & RS.Fields("Tono").Value & " a 3 dita"
        Else
            NomeCanzone = RS.Fields("Nota").Value & " " & RS.Fields("Tono").Value & " a 4 dita"
            TitoloPagina = RS.Fields("Nota").Value & " " & RS.Fields("Tono").Value & " a 4 dita"

        End If
        ' Example: Nota "Fa#", Tono "Minore" and D4 False give FadMinorea3dita.PDF, since #
        ' becomes d and spaces are dropped.
        NomeCanzone = Replace(NomeCanzone, "#", "d")
        NomeCanzone = Dir1.Path & "\" & Percorso & "\" & Replace(NomeCanzone, " ", "") & ".PDF"

        RS.MoveFirst()
        i = 0
        Do Until RS.EOF
            Posizioni(i, 1) = RS.Fields("NOTA").Value
            Posizioni(i, 2) = RS.Fields("tono").Value
            Posizioni(i, 3) = RS.Fields("scala").Value
            Posizioni(i, 4) = Dir1.Path & "\" & Percorso & "\" & RS.Fields("file").Value
            RS.MoveNext()
            ' This leaves i at the last filled index rather than one past it; the page loop resets
            ' i anyway.
            If Not RS.EOF Then
                i = i + 1
            End If

        Loop

        pdf = New vbPDF

        With pdf
            .SetScale(vbPDF.pdfScaleMode.pdfCentimeter)
            .BeginDoc(NomeCanzone)

            Dim BeginPag As Boolean
            BeginPag = False

            ' Each pass builds one page. The body moves i by hand, so at the top of each pass i is
            ' the index of the page's first row.
            For i = 0 To RS.RecordCount - 1 Step 1
                BeginPag = False
                Img = 0
                .BeginPage()
                .SetFont("Arial", 18, vbPDF.pdfFontStyle.pdfBold)
                .SetFont("Arial", 18, vbPDF.pdfFontStyle.pdfBold)
                .DrawText(8, 2, TitoloPagina, vbPDF.pdfTextAlignment.pdfCenter)
                .SetColorLine("Black")
                .DrawLine(1, 4, 20, 4)
                .DrawLine(1, 27, 20, 27)


                .SetFont("Arial", 8, vbPDF.pdfFontStyle.pdfUnderline)
                .SetColorText("Blue")
                .DrawText(10, 28, "Email Autore Mario Rossi", vbPDF.pdfTextAlignment.pdfCenter)
                .LinkTo("mailto:autore@posta.example", 0)
                .SetColorText("Black")
                .SetFont("Arial", 8)
                .DrawText(19, 28, "Pag. " & .GetPage(), vbPDF.pdfTextAlignment.pdfAlignRight)
                .SetFont("Arial", 12)

                ' Dir returns "" for a missing file. The next checks then test the same i and fail
                ' too, so a page's images stop at the first missing file and Img ends as the
                ' number drawn.
                If i <= RS.RecordCount - 1 AndAlso Dir(Posizioni(i, 4)) <> "" Then
                    .DrawImage(Posizioni(i, 4), 2, 5, 17, 0, , "")
                    Img = 1
                    i = i + 1
                Else
                    If i > RS.RecordCount - 1 Then GoTo Testi
                End If

                If i <= RS.RecordCount - 1 AndAlso Dir(Posizioni(i, 4)) <> "" Then
                    .DrawImage(Posizioni(i, 4), 2, 10, 17, 0, , "")
                    Img = 2
                    i = i + 1
                Else
                    If i > RS.RecordCount - 1 Then GoTo Testi
                End If
                If i <= RS.RecordCount - 1 AndAlso Dir(Posizioni(i, 4)) <> "" Then
                    .DrawImage(Posizioni(i, 4), 2, 15, 17, 0, , "")
                    Img = 3
                    i = i + 1
                Else
                    If i > RS.RecordCount - 1 Then GoTo Testi
                End If
                If i <= RS.RecordCount - 1 AndAlso Dir(Posizioni(i, 4)) <> "" Then
                    .DrawImage(Posizioni(i, 4), 2, 20, 17, 0, , "")
                    Img = 4
                    i = i + 1
                Else
                    If i > RS.RecordCount - 1 Then GoTo Testi
                End If
Testi:
                .SetColorText("Blue")

                ' Rewinds i to the page's first row so the captions label the rows just drawn.
                ' Example with 6 rows: page 2 starts at i=4, draws images 4 and 5, reaches i=6,
                ' jumps here with Img=2 and returns to i=4.
                i = i - Img
                If i <= RS.RecordCount - 1 Then

                    .DrawText(5, 10, Posizioni(i, 1) & " " & Posizioni(i, 2) & " " & Posizioni(i, 3) & " Posizione", vbPDF.pdfTextAlignment.pdfCenter)
                    i = i + 1
                Else
                    ' Leaving through Exit For skips EndPage, so that last page is closed after
                    ' the loop.
                    If i > RS.RecordCount - 1 Then Exit For
                End If

                If i <= RS.RecordCount - 1 Then

                    .DrawText(5, 15, Posizioni(i, 1) & " " & Posizioni(i, 2) & " " & Posizioni(i, 3) & " Posizione", vbPDF.pdfTextAlignment.pdfCenter)
                    i = i + 1
                Else
                    If i > RS.RecordCount - 1 Then Exit For
                End If


                If i <= RS.RecordCount - 1 Then

                    .DrawText(5, 20, Posizioni(i, 1) & " " & Posizioni(i, 2) & " " & Posizioni(i, 3) & " Posizione", vbPDF.pdfTextAlignment.pdfCenter)
                    i = i + 1
                Else
                    If i > RS.RecordCount - 1 Then Exit For
                End If


                If i <= RS.RecordCount - 1 Then

                    .DrawText(5, 25, Posizioni(i, 1) & " " & Posizioni(i, 2) & " " & Posizioni(i, 3) & " Posizione", vbPDF.pdfTextAlignment.pdfCenter)
                    i = i + 1
                Else
                    If i > RS.RecordCount - 1 Then Exit For
                End If


                .EndPage()
                BeginPag = True
                ' Offsets the For step so the next page starts at the first row not yet captioned.
                i = i - 1

            Next

            ' BeginPag is False when the loop ended through Exit For with the last page still
            ' open.
            If BeginPag = False Then
                .EndPage()
            End If
            .EndDoc()



        End With
        RS.Close()
    End Sub

    Private Sub DemoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DemoToolStripMenuItem.Click
        ' Shows the PDFPrirafen form as a modal dialog.
        PDFPrirafen.ShowDialog()
    End Sub


End Class
