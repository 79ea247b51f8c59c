' Builds one HTML page of chord images from the ADODB recordset Rs and writes it through file
' number 1 into the folder selected in Dir1. ScriviTestata writes the page head, with styles and a
' script that sends small or mobile screens to the matching .asp page, only when starting a new
' block. It then writes a title, a table of images placed TextBox4 per row, and a footer with the
' page number and a PDF link. Along the way it copies each listed picture into an IMG subfolder,
' advances the shared NumeroPagina counter and passes the .asp path to ScriviCellNew.
Partial Public Class HTML
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Titolo names the .html, .asp and .pdf files. NPagina = 1 forces a fresh head. Mystop is one
    ''' of the conditions for opening the result in Explorer at the end.
    ''' </summary>
    Public Sub ScriviTestata(ByVal Titolo As String, ByVal NPagina As Long, ByVal Mystop As Boolean)
        Dim i As Integer
        ' The result is stored back into NomeAccordo, so a name like "C maj7" becomes "MCmaj7",
        ' and a later call starts from the prefixed value.
        NomeAccordo = "M" & Replace(NomeAccordo, " ", "")
        File1.Pattern = NomeAccordo & "*.*"
        File1.Path = MyDirPath & "\Picture"
        ' Refresh makes the file list reload with the new Pattern and Path; it shows only pictures
        ' whose names start with the built chord name.
        File1.Refresh()
        ' An already open recordset is reused where it stands; the final MoveFirst below leaves it
        ' at the first record for the next call.
        If Rs.State = ADODB.ObjectStateEnum.adStateClosed Then
            ' A static cursor lets the MoveFirst calls below move back to the start.
            Rs.Open(HTMLRs, Con, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        End If
        ' And binds tighter than Or, so the head is written when Blocco is False, or on page 1
        ' whatever Blocco is.
        If Blocco = False Or Blocco = True And NPagina = 1 Then

            ' Setting Blocco makes later calls with NPagina above 1 skip the head.
            Blocco = True
            ' Closing number 1 first means FileOpen does not fail if a previous page left it open.
            FileClose(1)
            ' Output mode replaces any existing page with the same title.
            FileOpen(1, Dir1.Path & "\" & Titolo & ".html", OpenMode.Output)
            ' The .asp path is kept in a field and passed to ScriviCellNew after the page is
            ' closed.
            NomefileAsp = Dir1.Path & "\" & Titolo & ".Asp"
            SoloNomeAsp = Titolo & ".Asp"
            PrintLine(1, Chr(&H3C) & "!DOCTYPE html PUBLIC " & Chr(34) & "-//W3C//DTD XHTML 1.0 Transitional//IT" & Chr(34) & " " & Chr(34) & "http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd" & Chr(34) & Chr(&H3E) & " ")
            PrintLine(1, Chr(&H3C) & "html xmlns=" & Chr(34) & "http://www.w3.org/1999/xhtml" & Chr(34) & Chr(&H3E) & " ")
            PrintLine(1, Chr(&H3C) & "head" & Chr(&H3E) & " ")
            PrintLine(1, Chr(&H3C) & "meta http-equiv=" & Chr(34) & "Content-Type" & Chr(34) & " content=" & Chr(34) & "text/html; charset=utf-8" & Chr(34) & " " & Chr(&H2F) & Chr(&H3E) & " ")
            PrintLine(1, Chr(&H3C) & "meta name=" & Chr(34) & "keywords" & Chr(34) & " content=" & Chr(34) & "Nome Autore,autore@posta.example, Chitarra, accordi di chitarra, accordi normali, accordi divisi, major, minor, maj7, maj9, maj13, maj9#11, maj13#11,  add9, 6add9, maj7b5, maj7#5, m7, m9, m11, m13, m6, madd9, m6add9, mmaj7, mmaj9, m7b5, m7#5, 7sus4, 11b9, aug, dim, dim7, sus4, sus2" & Chr(34) & " " & Chr(&H2F) & Chr(&H3E) & " ")
            PrintLine(1, Chr(&H9) & Chr(&H3C) & "meta name=" & Chr(34) & "description" & Chr(34) & " content=" & Chr(34) & "Ricerca degli accordi, inclusi accordi divisi e variazioni degli accordi." & Chr(34) & " " & Chr(&H2F) & Chr(&H3E) & " ")
            PrintLine(1, Chr(&H3C) & "title" & Chr(&H3E) & Titolo & Chr(&H3C) & Chr(&H2F) & "title" & Chr(&H3E) & " ")
            PrintLine(1, Chr(&H3C) & "style type=" & Chr(34) & "text/css" & Chr(34) & Chr(&H3E) & " ")
            PrintLine(1, "strong { ")
            PrintLine(1, Chr(&H9) & "font-weight: bold; ")
            PrintLine(1, "} ")
            PrintLine(1, "body h1 strong { ")
            PrintLine(1, Chr(&H9) & "font-size: 24px; ")
            PrintLine(1, "} ")
            PrintLine(1, "")
            PrintLine(1, "body { ")
            PrintLine(1, "  margin: 0; ")
            PrintLine(1, "  font-family: Arial, Helvetica, sans-serif; ")
            ' TextBox3 holds the background colour. Only the exact text "#000000" switches the
            ' body text to white.
            If TextBox3.Text = "#000000" Then PrintLine(1, Chr(&H63) & "olor: #FFF;")
            PrintLine(1, "} ")
            PrintLine(1, "")

            ' On a black background, links and bold text are made white as well, so they stay
            ' readable.
            If TextBox3.Text = "#000000" Then
                PrintLine(1, "a  { ")
                PrintLine(1, Chr(&H63) & "olor: #FFF;")
                PrintLine(1, "} ")
                PrintLine(1, "")
                PrintLine(1, "strong  { ")
                PrintLine(1, Chr(&H63) & "olor: #FFF;")
                PrintLine(1, "} ")
                PrintLine(1, "")
            End If

            PrintLine(1, ".responsive {")
            PrintLine(1, " width: 100%;")
            PrintLine(1, "height: auto;")
            PrintLine(1, "}")
            PrintLine(1, "")
            PrintLine(1, "img { ")
            PrintLine(1, "  border-radius: 8px; ")
            PrintLine(1, "} ")


            PrintLine(1, " " & Chr(&H3C) & Chr(&H2F) & "style" & Chr(&H3E) & " ")

            ' Visitors whose user agent contains Mobile, iPad or iPhone, or whose screen is 699
            ' pixels wide or less, are sent to Titolo.asp.
            PrintLine(1, "<script type=" & Chr(34) & "text/javascript" & Chr(34) & Chr(&H3E) & "  ")
            PrintLine(1, "var ua=navigator.userAgent;  ")
            PrintLine(1, "if (ua.indexOf(" & Chr(34) & "Mobile" & Chr(34) & ")!=-1) window.location = " & Chr(34) & Titolo & ".asp" & Chr(34) & "  ")
            PrintLine(1, "if (ua.indexOf(" & Chr(34) & "iPad" & Chr(34) & ")!=-1) window.location = " & Chr(34) & Titolo & ".asp" & Chr(34) & "  ")
            PrintLine(1, "if (ua.indexOf(" & Chr(34) & "iPhone" & Chr(34) & ")!=-1) window.location = " & Chr(34) & Titolo & ".asp" & Chr(34) & "  ")
            PrintLine(1, "if (screen.width <= 699) {document.location = " & Chr(34) & Titolo & ".asp" & Chr(34) & ";}  ")
            PrintLine(1, "<" & Chr(&H2F) & "script" & Chr(&H3E))

            PrintLine(1, Chr(&H3C) & Chr(&H2F) & "head" & Chr(&H3E) & " ")
            ' An empty colour box gives a body tag with no bgcolor attribute.
            If TextBox3.Text = "" Then
                PrintLine(1, "<body" & Chr(&H3E) & " ")
            Else
                PrintLine(1, "<body bgcolor=" & Chr(34) & TextBox3.Text & Chr(34) & Chr(&H3E) & " ")
            End If
        End If
        PrintLine(1, Chr(&H3C) & "center" & Chr(&H3E) & " ")
        PrintLine(1, Chr(&H3C) & "h1 " & Chr(&H3E) & Titolo & Chr(&H3C) & Chr(&H2F) & "h1" & Chr(&H3E) & " ")
        PrintLine(1, Chr(&H3C) & "hr " & Chr(&H2F) & Chr(&H3E) & " ")
        PrintLine(1, Chr(&H3C) & "" & Chr(&H2F) & "center" & Chr(&H3E) & " ")
        ' TextBox1 sets both the width and the height of the table as percentages.
        PrintLine(1, "<table width=" & Chr(34) & TextBox1.Text & "%" & Chr(34) & " height=" & Chr(34) & TextBox1.Text & "%" & Chr(34) & "  border=" & Chr(34) & "0" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & " " & Chr(&H3E) & " ")
        ' TextBox4 sets the images per row. CInt throws on non-numeric text. Values below 2 give
        ' one column. 2 to 4 give that many columns. Values above 4 give three columns, because
        ' the fourth cell needs exactly 4.
        i = CInt(TextBox4.Text)
        Do While Not Rs.EOF
            PrintLine(1, Chr(&H3C) & "tr" & Chr(&H3E) & " ")
            PrintLine(1, Chr(&H3C) & "td width=" & Chr(34) & TextBox2.Text & "%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & Chr(&H3E))
            ' The image path is relative, under IMG, which matches the folder filled by the copy
            ' loop below. TextBox5 gives the image width.
            PrintLine(1, "<img src=" & Chr(34) & "IMG\" & Rs.Fields("NomeFile").Value & Chr(34) & "  width=" & Chr(34) & TextBox5.Text & Chr(34) & "  align=" & Chr(34) & "middle" & Chr(34) & "class=" & Chr(34) & "responsive" & Chr(34) & Chr(&H2F) & Chr(&H3E) & Chr(&H3C) & Chr(&H2F) & "td" & Chr(&H3E) & " ")
            If i >= 2 Then
                If Not Rs.EOF Then
                    ' Each extra cell advances the recordset itself. A cell found past the last
                    ' record becomes a blank filler cell instead of an image.
                    Rs.MoveNext()
                    If Not Rs.EOF Then
                        PrintLine(1, Chr(&H3C) & "TD width=" & Chr(34) & TextBox2.Text & "%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & Chr(&H3E) & " ")
                        PrintLine(1, "<img src=" & Chr(34) & "IMG\" & Rs.Fields("NomeFile").Value & Chr(34) & "   width=" & Chr(34) & TextBox5.Text & Chr(34) & "  align=" & Chr(34) & "middle" & Chr(34) & "class=" & Chr(34) & "responsive" & Chr(34) & Chr(&H2F) & Chr(&H3E) & Chr(&H3C) & Chr(&H2F) & "td" & Chr(&H3E) & " ")
                    Else
                        PrintLine(1, Chr(&H3C) & "TD width=" & Chr(34) & TextBox2.Text & "%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & Chr(&H3E) & " ")
                        PrintLine(1, " " & Chr(&H26) & "nbsp;" & Chr(&H3C) & Chr(&H2F) & "td" & Chr(&H3E) & " ")
                    End If
                Else
                End If
            End If
            If i >= 3 Then
                If Not Rs.EOF Then
                    Rs.MoveNext()
                    If Not Rs.EOF Then
                        PrintLine(1, Chr(&H3C) & "TD width=" & Chr(34) & TextBox2.Text & "%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & Chr(&H3E) & " ")
                        PrintLine(1, "<img src=" & Chr(34) & "IMG\" & Rs.Fields("NomeFile").Value & Chr(34) & "   width=" & Chr(34) & TextBox5.Text & Chr(34) & "  align=" & Chr(34) & "middle" & Chr(34) & "class=" & Chr(34) & "responsive" & Chr(34) & Chr(&H2F) & Chr(&H3E) & Chr(&H3C) & Chr(&H2F) & "td" & Chr(&H3E) & " ")
                    Else
                        PrintLine(1, Chr(&H3C) & "TD width=" & Chr(34) & TextBox2.Text & "%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & Chr(&H3E) & " ")
                        PrintLine(1, " " & Chr(&H26) & "nbsp;" & Chr(&H3C) & Chr(&H2F) & "td" & Chr(&H3E) & " ")
                    End If
                End If
            End If
            If i = 4 Then
                If Not Rs.EOF Then
                    Rs.MoveNext()
                    If Not Rs.EOF Then
                        PrintLine(1, Chr(&H3C) & "td width=" & Chr(34) & TextBox2.Text & "%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & Chr(&H3E) & " ")
                        PrintLine(1, "<img src=" & Chr(34) & "IMG\" & Rs.Fields("NomeFile").Value & Chr(34) & "  width=" & Chr(34) & TextBox5.Text & Chr(34) & "  align=" & Chr(34) & "middle" & Chr(34) & "class=" & Chr(34) & "responsive" & Chr(34) & Chr(&H2F) & Chr(&H3E) & Chr(&H3C) & Chr(&H2F) & "td" & Chr(&H3E) & " ")
                    Else
                        PrintLine(1, Chr(&H3C) & "TD width=" & Chr(34) & TextBox2.Text & "%" & Chr(34) & " align=" & Chr(34) & "center" & Chr(34) & Chr(&H3E) & " ")
                        PrintLine(1, " " & Chr(&H26) & "nbsp;" & Chr(&H3C) & Chr(&H2F) & "td" & Chr(&H3E) & " ")
                    End If
                End If
            End If
            ' This step moves to the first record of the next row. If the row already reached EOF,
            ' the loop is left, because MoveNext at EOF would raise an error.
            If Not Rs.EOF Then
                Rs.MoveNext()
            Else
                Exit Do
            End If
        Loop
        ' Dir returns an empty string when the IMG folder is missing, and MkDir then creates it.
        If Dir(Dir1.Path & "\IMG", vbDirectory) = "" Then
            MkDir(Dir1.Path & "\IMG")
        End If
        ' A query with no records has no first record to move to.
        If Rs.RecordCount > 0 Then Rs.MoveFirst()
        Do Until Rs.EOF
            ' Only pictures that exist under MyDirPath\Picture are copied. A missing source is
            ' skipped, so its image tag points to nothing.
            If Dir(MyDirPath & "\Picture\" & Rs.Fields("Nomefile").Value, vbNormal) <> "" Then
                FileCopy(MyDirPath & "\Picture\" & Rs.Fields("Nomefile").Value, Dir1.Path & "\IMG\" & Rs.Fields("Nomefile").Value)
            End If
            Rs.MoveNext()
        Loop
        ' The recordset is rewound again after the copy loop, so it is left at the first record.
        If Rs.RecordCount > 0 Then Rs.MoveFirst()
        PrintLine(1, Chr(&H3C) & Chr(&H2F) & "table" & Chr(&H3E) & " ")
        PrintLine(1, " " & Chr(&H3C) & "hr " & Chr(&H2F) & Chr(&H3E) & " ")
        PrintLine(1, Chr(&H3C) & "Center" & Chr(&H3E))
        ' The number printed is the shared NumeroPagina counter, not the NPagina argument.
        PrintLine(1, "<font size=" & Chr(34) & "-2" & Chr(34) & " " & Chr(&H3E) & Chr(&H3C) & "strong" & Chr(&H3E) & "Pag. " & NumeroPagina)
        PrintLine(1, Chr(&H3C) & "br " & Chr(&H2F) & Chr(&H3E) & Chr(&H3C) & "br " & Chr(&H2F) & Chr(&H3E))
        If CheckBox2.Checked = True Then PrintLine(1, Chr(&H26) & "copy; 1997-" & Year(Now) & " -   " & Chr(&H3C) & "a href=" & Chr(34) & "mailto:autore@posta.example" & Chr(34) & Chr(&H3E) & "Nome Autore " & Chr(&H3C) & Chr(&H2F) & "a" & Chr(&H3E) & "  " & Chr(&H26) & "nbsp;- Modifica del " & Now)
        PrintLine(1, " " & Chr(&H3C) & Chr(&H2F) & "strong" & Chr(&H3E) & Chr(&H3C) & "font" & Chr(&H3E) & " ")
        PrintLine(1, Chr(&H3C) & "br" & Chr(&H3E))
        PrintLine(1, Chr(&H3C) & "br" & Chr(&H3E))
        ' The PDF link is relative, so the PDF is expected beside the HTML file with the same
        ' title.
        PrintLine(1, "<a href=" & Chr(34) & Titolo & ".pdf" & Chr(34) & Chr(&H3E) & " " & Chr(&H3C) & "font size=" & Chr(34) & "+1" & Chr(34) & Chr(&H3E) & "DownLoad: " & Titolo & ".pdf" & Chr(&H3C) & Chr(&H2F) & "font" & Chr(&H3E) & Chr(&H3C) & Chr(&H2F) & "a" & Chr(&H3E) & " ")

        PrintLine(1, Chr(&H3C) & "br" & Chr(&H3E))
        PrintLine(1, Chr(&H3C) & "" & Chr(&H2F) & "Center" & Chr(&H3E))
        PrintLine(1, Chr(&H3C) & "hr" & Chr(&H3E) & Chr(&H3C) & "br " & Chr(&H2F) & Chr(&H3E) & " ")

        PrintLine(1, Chr(&H3C) & "br " & Chr(&H2F) & Chr(&H3E) & Chr(&H3C) & "br " & Chr(&H2F) & Chr(&H3E) & " ")
        PrintLine(1, Chr(&H3C) & "br " & Chr(&H2F) & Chr(&H3E) & Chr(&H3C) & "br " & Chr(&H2F) & Chr(&H3E) & " ")

        PrintLine(1, Chr(&H3C) & Chr(&H2F) & "center" & Chr(&H3E) & " ")
        PrintLine(1, Chr(&H3C) & Chr(&H2F) & "body" & Chr(&H3E) & " ")
        PrintLine(1, Chr(&H3C) & Chr(&H2F) & "html" & Chr(&H3E) & " ")
        ' The file is closed before NumeroPagina advances and before ScriviCellNew runs.
        FileClose(1)
        NumeroPagina = NumeroPagina + 1
        ScriviCellNew(NomefileAsp, Titolo)
        ' Both branches run the same Shell call, so the page opens whenever CheckBox1 and Mystop
        ' are set, whatever CheckBox4 is. The file opened is named from MyNomeaccordo, not from
        ' Titolo.
        If CheckBox1.Checked = True And CheckBox4.Checked = False And Mystop = True Then
            Shell("Explorer.exe " & Chr(34) & Dir1.Path & "\" & MyNomeaccordo & ".html" & Chr(34), AppWinStyle.NormalFocus)
        ElseIf CheckBox1.Checked = True And CheckBox4.Checked = True And Mystop = True Then
            Shell("Explorer.exe " & Chr(34) & Dir1.Path & "\" & MyNomeaccordo & ".html" & Chr(34), AppWinStyle.NormalFocus)
        End If
    End Sub
End Class
