' Generates a small website's files into the folder chosen in Dir1 and handles the form controls
' that feed it. The menu handler drives each run: it writes Global.asa and Index.html here, calls
' the other writers, saves the form settings and opens two of the generated pages in Explorer. The
' colour buttons put a hex colour in TextBox3 and show one swatch through Colori. The TextBox2 and
' TextBox4 handlers keep their numbers in range, and the last two functions count backslashes in a
' folder path.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class HTML
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes Index.html as an empty page that only redirects. The script sends Mobile, iPad or
    ''' iPhone user agents, and screens up to 699 pixels wide, to IndexCell.asp; other browsers
    ''' follow the zero-second refresh to IndexFrame.html. Output mode replaces any existing file,
    ''' and file number 1 is closed before returning so the next writer can reuse it.
    ''' </summary>
    Public Sub ScriveIndex()

        'apro il file di testo
        FileOpen(1, Dir1.Path & "\Index.html", OpenMode.Output)
        PrintLine(1, "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd""> ")
        PrintLine(1, "<html xmlns=""http://www.w3.org/1999/xhtml""> ")
        PrintLine(1, "<head> ")
        PrintLine(1, "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" /> ")
        PrintLine(1, "<meta name=""keywords"" content=""Nome Autore,autore@posta.example, Chitarra, accordi di chitarra, accordi normali, " & _
         "accordi divisi, major, minor, maj7, maj9, maj13, maj9#11, maj13#11,  add9, 6add9, maj7b5, maj7#5, m7, m9, m11, m13, m6, madd9, m6add9, mmaj7, mmaj9, m7b5, m7#5, 7sus4, 11b9, aug, dim, dim7, sus4, sus2"" /> ")
        PrintLine(1, vbTab & "<meta name=""description"" content=""Ricerca degli accordi, inclusi accordi divisi e variazioni degli accordi."" /> ")
        PrintLine(1, " <script type=""text/javascript"">   ")
        PrintLine(1, "var ua=navigator.userAgent;   ")
        PrintLine(1, "if (ua.indexOf(""Mobile"")!=-1) window.location = ""IndexCell.asp""   ")
        PrintLine(1, "if (ua.indexOf(""iPad"")!=-1) window.location = ""IndexCell.asp""   ")
        PrintLine(1, "if (ua.indexOf(""iPhone"")!=-1) window.location = ""IndexCell.asp""   ")
        PrintLine(1, "if (screen.width <= 699) {document.location = ""IndexCell.asp"";}   ")
        PrintLine(1, "</script>   ")
        PrintLine(1, "<meta http-equiv=""refresh"" content=""0; URL='IndexFrame.html'"" /> ")
        PrintLine(1, " </head> ")
        PrintLine(1, "<body> ")
        PrintLine(1, "</body> ")
        PrintLine(1, "</html> ")
        FileClose(1)
    End Sub
    ''' <summary>
    ''' Writes Global.asa. Application start records the start time, clears "autenticato" and sets
    ''' "visitors" to 0. Each session start clears "autenticato" and adds one visitor, and each
    ''' session end subtracts one. Every change sits between Application.Lock and UnLock, so
    ''' simultaneous sessions cannot interleave their read and write of the counter.
    ''' </summary>
    Public Sub ScriviGlobalAsa()
        FileOpen(1, Dir1.Path & "\Global.asa", OpenMode.Output)
        PrintLine(1, "<script >  ")
        PrintLine(1, "Sub Application_OnStart  ")
        PrintLine(1, "'Questo evento rileva il riavviarsi del server  ")
        PrintLine(1, "    Application.Lock  ")
        PrintLine(1, "    Application(""started"")=now()  ")
        PrintLine(1, "    Application(""autenticato"") = """"  ")
        PrintLine(1, "    Application(""visitors"")=0 ")
        PrintLine(1, "    Application.UnLock  ")
        PrintLine(1, "End Sub  ")
        PrintLine(1, "Sub Application_OnEnd  ")
        PrintLine(1, "'Questo evento rileva lo  spegnersi   del server  ")
        PrintLine(1, "End Sub  ")
        'sessione
        PrintLine(1, "Sub Session_OnStart  ")
        PrintLine(1, "'˜Questo evento rileva la attivazione di una sessione utente   ")
        PrintLine(1, "   Application.Lock ")
        PrintLine(1, "     application(""autenticato"") = """"  ")
        PrintLine(1, "    Application(""visitors"")=Application(""visitors"")+1 ")
        PrintLine(1, "    Application.UnLock ")
        PrintLine(1, "End Sub  ")
        PrintLine(1, "Sub Session_OnEnd  ")
        PrintLine(1, "'Questo evento rileva la disattivazione di una sessione utente  ")
        PrintLine(1, "    Application.Lock ")
        PrintLine(1, "    Application(""visitors"")=Application(""visitors"")-1 ")
        PrintLine(1, "    Application.UnLock ")
        PrintLine(1, "End Sub  ")
        PrintLine(1, "</SCRIPT>  ")
        FileClose(1)
    End Sub

    ''' <summary>
    ''' The two Shell calls come last because they open pages that the writers above have just
    ''' produced.
    ''' </summary>
    Private Sub ScriveFrameToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ScriveFrameToolStripMenuItem.Click
        ScriviGlobalAsa()
        CopiaIcone()
        ScriveIndex()
        ScriveFrame()
        ScriviLog()
        ScriviCercaHTML()
        ScriviMenuCell()
        Shell("Explorer.exe """ & Dir1.Path & "\IndexCell.asp""", AppWinStyle.NormalFocus)
        Shell("Explorer.exe """ & Dir1.Path & "\IndexFrame.html""", AppWinStyle.NormalFocus)
    End Sub

    ''' <summary>
    ''' Each colour button stores its hex colour in TextBox3 and passes its Tag to Colori, which
    ''' shows the swatch for that number.
    ''' </summary>
    Private Sub Button4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button4.Click
        TextBox3.Text = "#000000"
        Colori(Button4.Tag)
    End Sub

    Private Sub Button5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button5.Click
        TextBox3.Text = "#F7E0B0"
        Colori(Button5.Tag)
    End Sub

    Private Sub Button7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button7.Click
        TextBox3.Text = "#FDFBA8"
        Colori(Button7.Tag)
    End Sub

    Private Sub Button8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button8.Click
        TextBox3.Text = "#BAE9D1"
        Colori(Button8.Tag)
    End Sub

    Private Sub Button9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button9.Click
        TextBox3.Text = "#DFFFFF"
        Colori(Button9.Tag)
    End Sub

    Private Sub Button10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button10.Click
        TextBox3.Text = "#FFD7EB"
        Colori(Button10.Tag)
    End Sub

    Private Sub Button11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Button11.Click
        TextBox3.Text = "#FFE8FF"
        Colori(Button11.Tag)
    End Sub
    ''' <summary>
    ''' Hides all seven swatches, then shows at most the one matching num, from 1 (Nero) to 7
    ''' (Rosa). Any other value, such as the 0 passed when colours are switched off, leaves them all
    ''' hidden.
    ''' </summary>
    Public Sub Colori(ByVal num As Integer)


        Rosa.Visible = False
        Viola.Visible = False
        Celeste.Visible = False
        Verde.Visible = False
        Giallo.Visible = False
        Arancio.Visible = False
        Nero.Visible = False

        If num = 7 Then
            Rosa.Visible = True
        End If

        If num = 6 Then
            Viola.Visible = True
        End If
        If num = 5 Then
            Celeste.Visible = True
        End If
        If num = 4 Then
            Verde.Visible = True
        End If
        If num = 3 Then
            Giallo.Visible = True
        End If
        If num = 2 Then
            Arancio.Visible = True
        End If
        If num = 1 Then
            Nero.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Unchecking hides the colour buttons and TextBox3, hides every swatch through Colori(0) and
    ''' clears the chosen colour.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            Button11.Visible = True
            Button10.Visible = True
            Button9.Visible = True
            Button4.Visible = True
            Button5.Visible = True
            Button7.Visible = True
            Button8.Visible = True
            TextBox3.Visible = True

        Else
            Colori(0)
            TextBox3.Text = ""
            Button11.Visible = False
            Button10.Visible = False
            Button9.Visible = False
            Button4.Visible = False
            Button5.Visible = False
            Button7.Visible = False
            Button8.Visible = False
            TextBox3.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Resets 0, blank or non-numeric text and anything above 4 to 4, which also keeps the division
    ''' below from dividing by zero. Example: TextBox1 "10" with TextBox4 "7" becomes 4, so TextBox2
    ''' becomes 2.
    ''' </summary>
    Private Sub TextBox4_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox4.LostFocus
        If Val(TextBox4.Text) > 4 Or Val(TextBox4.Text) = 0 Then
            TextBox4.Text = 4
        End If
        TextBox2.Text = Int(Val(TextBox1.Text) / Val(TextBox4.Text))
    End Sub

    ''' <summary>
    ''' Setting TextBox4.Text here raises TextChanged again. The second pass reads 4 and leaves it
    ''' unchanged, so the re-entry stops after one step.
    ''' </summary>
    Private Sub TextBox4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox4.TextChanged
        If Val(TextBox4.Text) > 4 Or Val(TextBox4.Text) = 0 Then
            TextBox4.Text = 4
        End If
        ' This is the whole-number quotient of TextBox1 over TextBox4, both read by Val. For
        ' example, 10 and 4 give 2, and an empty TextBox1 gives 0.
        TextBox2.Text = Int(Val(TextBox1.Text) / Val(TextBox4.Text))
    End Sub
    ''' <summary>
    ''' Saves the settings only when Avvio is False, writing one value per line in a fixed order
    ''' that is the file's layout. It uses file number 2, apart from the number 1 used by the page
    ''' writers.
    ''' </summary>
    Public Sub ScriviLog()
        If (Avvio = False) Then
            FileOpen(2, MyDirPath & "\INI\DefaultHTML.ini", OpenMode.Output)
            PrintLine(2, TextBox1.Text)
            PrintLine(2, TextBox2.Text)
            PrintLine(2, CheckBox2.Checked)
            PrintLine(2, TextBox4.Text)
            PrintLine(2, TextBox5.Text)
            PrintLine(2, CheckBox3.Checked)
            PrintLine(2, TextBox3.Text)
            PrintLine(2, CheckBox1.Checked)
            PrintLine(2, CheckBox4.Checked)
            FileClose(2)
        End If
    End Sub

    ''' <summary>
    ''' Resets TextBox2 to 100 when its value is above 100 or reads as 0, which includes blank or
    ''' non-numeric text.
    ''' </summary>
    Private Sub TextBox2_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TextBox2.LostFocus
        If Val(TextBox2.Text) > 100 Or Val(TextBox2.Text) = 0 Then
            TextBox2.Text = 100
        End If
    End Sub


    ''' <summary>
    ''' Counts backslashes by cutting off the text up to each one until none is left. Example:
    ''' "C:\Sito\Pagine" gives 2, and a path with no backslash gives 0.
    ''' </summary>
    Public Function RitornaPuntiWeb(ByVal MyDirectory As String) As Integer
        Dim RitSlash As Long
        Dim i As Integer
        i = 0
        Do
            RitSlash = InStr(MyDirectory, "\")
            If RitSlash > 0 Then
                MyDirectory = Mid(MyDirectory, RitSlash + 1, Len(MyDirectory))
                i = i + 1
            Else
                Exit Do
            End If
        Loop
        RitornaPuntiWeb = i
    End Function

    ''' <summary>
    ''' Lowercases the path, removes every "\new\slides", "\new" and "\slides", counts the
    ''' backslashes left and returns True from four upward. Example: "C:\Sito\A\B\C\Slides" becomes
    ''' "c:\sito\a\b\c", which has four, so True. "C:\Sito\A\New" leaves two, so False.
    ''' </summary>
    Public Function CreaPaginaHtml(ByVal MyDirectory As String) As Boolean
        Dim RitSlash, nSlash As Long
        nSlash = 0
        RitSlash = 0
        MyDirectory = Replace(LCase(MyDirectory), "\new\slides", "")
        MyDirectory = Replace(LCase(MyDirectory), "\new", "")
        MyDirectory = Replace(LCase(MyDirectory), "\slides", "")
        Do
            RitSlash = InStr(MyDirectory, "\")
            If RitSlash > 0 Then
                nSlash = nSlash + 1
                MyDirectory = Mid(MyDirectory, RitSlash + 1, Len(MyDirectory))
            Else
                Exit Do
            End If
        Loop
        If nSlash >= 4 Then
            CreaPaginaHtml = True
        Else
            CreaPaginaHtml = False
        End If
    End Function
End Class
