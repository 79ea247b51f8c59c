' Generates the ASP menu page IndexCell.asp in the folder selected in Dir1. It writes fixed head
' markup, CSS and JavaScript, then one collapsible block per row of the Nota table, each listing
' links to chord pages taken from a grouped query on Accordi. The Nota recordset drives the outer
' loop, and the grouped Accordi recordset is advanced inside it while its Ordine matches the
' current note's id, so both queries must be sorted on that shared key. The page also embeds a
' VBScript visit counter that runs on the server when the page is requested, not in this program.
' The method relies on Con, Stringa, NomeAccordo, Dir1, MyDirPath and ProgressBar1 being declared
' outside it, and it reuses Stringa for both SQL texts.
Partial Public Class HTML
    Inherits System.Windows.Forms.Form

    '*********************************************************
    '** Scrive il menu per CELL
    '*********************************************************
    Public Sub ScriviMenuCell()
        ' Holds one row per distinct note and tone pair from Accordi, read in step with Rs0 below.
        Dim Rs As ADODB.Recordset
        ' Counts the note blocks written, so each block gets a distinct id: collegamento0,
        ' collegamento1, and so on.
        Dim Riga As Long
        ' Output mode creates the file or overwrites it. File number 1 is fixed, so no other file
        ' may be open under number 1 while this runs, and every PrintLine below writes to it until
        ' FileClose.
        FileOpen(1, Dir1.Path & "\IndexCell.asp", OpenMode.Output)
        ' The ASP directive has to be the first output so the server runs the page's script as
        ' VBScript with the UTF-8 code page, matching the charset declared in the meta tags.
        PrintLine(1, "<%@ LANGUAGE=""VBSCRIPT"" CODEPAGE=""65001""%> ")
        PrintLine(1, "<% ")
        ' Marks the response as already expired, so a reload asks the server again instead of
        ' showing a cached copy.
        PrintLine(1, "Response.ExpiresAbsolute=Now() ")
        PrintLine(1, "%> ")
        PrintLine(1, "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//IT"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">  ")
        PrintLine(1, "<html xmlns=""http://www.w3.org/1999/xhtml"">  ")
        PrintLine(1, "<head>  ")
        PrintLine(1, "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />  ")
        PrintLine(1, "<LINK REL=""shortcut icon"" HREF=""res/favicon.ico"" >   ")
        PrintLine(1, "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" /> ")
        PrintLine(1, "<meta name=""keywords"" content=""Marco Verdi,autore@posta.example, Chitarra, accordi di chitarra, accordi normali, accordi divisi, major, minor, maj7, maj9, maj13, maj9#11, maj13#11,  add9, 6add9, maj7b5, maj7#5, m7, m9, m11, m13, m6, madd9, m6add9, mmaj7, mmaj9, m7b5, m7#5, 7sus4, 11b9, aug, dim, dim7, sus4, sus2"" /> ")
        PrintLine(1, "	<meta name=""description"" content=""Ricerca degli accordi, inclusi accordi divisi e variazioni degli accordi."" /> ")
        PrintLine(1, "<title>Accordi Chitarra</title>  ")
        PrintLine(1, "      <style>  ")
        PrintLine(1, "	   ")
        PrintLine(1, "	.footer { ")
        PrintLine(1, "           position: fixed; ")
        PrintLine(1, "           left: 0; ")
        PrintLine(1, "           bottom: 0; ")
        PrintLine(1, "           width: 100%; ")
        PrintLine(1, "           background-color: #006; ")
        PrintLine(1, "           color:#FF0; ")
        PrintLine(1, "           text-align: center; ")
        PrintLine(1, "    }   ")
        PrintLine(1, "	   ")
        PrintLine(1, "         a:visited{font-color:#000000;}  ")
        PrintLine(1, "         a:{font-color:#000000;}  ")
        PrintLine(1, "         a:hover{font-color:#ff0000;text-decoration:underline}  ")
        PrintLine(1, "         .chiudi{display:none;}  ")
        PrintLine(1, "         .apri{}  ")
        PrintLine(1, "         .father{   ")
        PrintLine(1, "         font-family:Arial, ""trebuchet MS"", Verdana;   ")
        PrintLine(1, "         font-size:16px;   ")
        PrintLine(1, "         font-color:#003399;   ")
        PrintLine(1, "         cursor:hand;   ")
        PrintLine(1, "         font-weight: bold;   ")
        PrintLine(1, "         color: #003399;   ")
        PrintLine(1, "         }   ")
        PrintLine(1, "         .soon{   ")
        PrintLine(1, "         font-family:Arial, ""trebuchet MS"", Verdana;   ")
        PrintLine(1, "         font-size:16px;   ")
        PrintLine(1, "         font-color:#003399;   ")
        PrintLine(1, "         cursor:hand;   ")
        PrintLine(1, "         font-weight: bold;   ")
        PrintLine(1, "         color: #003399;   ")
        PrintLine(1, "         }   ")
        PrintLine(1, "         .bordato{border:solid 1px #003399}  ")
        PrintLine(1, "         .Stile1 {  ")
        PrintLine(1, "         color: #000099;  ")
        PrintLine(1, "         font-family: Georgia, ""Times New Roman"", Times, serif;  ")
        PrintLine(1, "         }  ")
        PrintLine(1, "         .Stile1 strong {  ")
        PrintLine(1, "         font-weight: bold;  ")
        PrintLine(1, "         }  ")
        PrintLine(1, "		 #bottom-banner{  ")
        PrintLine(1, "		position:fixed;  ")
        PrintLine(1, "		bottom:0px;  ")
        PrintLine(1, "		height:23px;  ")
        PrintLine(1, "		width:100%;  ")
        PrintLine(1, "		background: #000;  ")
        PrintLine(1, "		z-index:999999;  ")
        PrintLine(1, "			font-weight: bold;  ")
        PrintLine(1, "			font-size: 14px;  ")
        PrintLine(1, "			font-size: 18px;  ")
        PrintLine(1, "			alignment-adjust:central;  ")
        PrintLine(1, "			color:#FFF;  ")
        PrintLine(1, "      }  ")
        PrintLine(1, ".li {  ")
        PrintLine(1, "	text-align: left;  ")
        PrintLine(1, "}  ")
        PrintLine(1, "		   ")
        PrintLine(1, "      </style>  ")

        PrintLine(1, "<SCRIPT LANGUAGE=""JavaScript"">  ")
        PrintLine(1, "<!--  ")
        PrintLine(1, "function ImgSwapper(img){  ")
        PrintLine(1, "	document.centraleImage.src=img;  ")
        PrintLine(1, "}  ")
        PrintLine(1, "function TxtSwapper(txt){  ")
        PrintLine(1, "	document.getElementById(""titlepage"").innerHTML = txt;  ")
        PrintLine(1, "}  ")
        PrintLine(1, "function NoteSwapper(txt){  ")
        PrintLine(1, "	document.getElementById(""Notepage"").innerHTML = txt;  ")
        PrintLine(1, "}  ")

        ' Toggles an element between hidden and shown by its id. The null check skips ids that are
        ' not on the page. Returning false cancels the href="#" of the calling link, so the page
        ' does not jump to the top.
        PrintLine(1, "    function NascondiMostra(mioparametro) {  ")
        PrintLine(1, "        var elem = document.getElementById(mioparametro);  ")
        PrintLine(1, "			if (elem != null) {  ")
        PrintLine(1, "			  if (elem.style.display == ""none"")  ")
        PrintLine(1, "				 elem.style.display = ""block"";  ")
        PrintLine(1, "			  else  ")
        PrintLine(1, "				elem.style.display = ""none"";  ")
        PrintLine(1, "			}  ")
        PrintLine(1, "			return false;  ")
        PrintLine(1, "		  } // -->  ")
        PrintLine(1, "  </script>    ")
        PrintLine(1, "</head>  ")

        PrintLine(1, "<BODY style=""margin-left:5px;padding-left:3px"">   ")
        PrintLine(1, "      <!-- ************************************************************************* -->   ")
        PrintLine(1, "      <!-- Creazione automatizzata con EsportaAsp versione 1.2.82 del 2 gennaio 2019 -->   ")
        PrintLine(1, "      <!-- ************************************************************************* -->   ")
        PrintLine(1, "          <Center>  ")
        PrintLine(1, "          <table align=""center"" width=""90%"">   ")
        PrintLine(1, "    <tr>   ")
        PrintLine(1, "    <td  >   ")
        PrintLine(1, "<a href=""../index.html"" alt=""HOME"" ><img src=""img/logo.jpg"" width=""100%"" height=""auto"" />   </a> ")
        PrintLine(1, "    </td>   ")
        PrintLine(1, "    </tr>   ")
        PrintLine(1, "    </table> ")

        PrintLine(1, "          <br /> ")
        PrintLine(1, "          <br /> ")
        PrintLine(1, "               <strong> <font color=""#0000CC"" size=""+3""; >PRONTUARIO  ACCORDI PER CHITARRA</font></strong> <br> <br> <font color=""#0000CC"" size=""+3""; >By Marco Verdi</font><br>  </strong>  ")
        PrintLine(1, "     <!--  <a href=""Cerca.html"">Cerca</a>&nbsp;<br><br> --> ")
        PrintLine(1, "          <br /> ")
        PrintLine(1, "          <hr/> ")
        PrintLine(1, "          <br /> ")
        PrintLine(1, "          </Center> <br><br><br> <br>")
        PrintLine(1, "<!-- ***************  -->   ")
        PrintLine(1, "<!--  INIZIO BLOCCO   -->   ")
        PrintLine(1, "<!-- ***************  -->   ")
        PrintLine(1, "    <!--       -------------------------------------------          -->   ")

        ' Each note becomes its own row of this table, written by the loop below.
        PrintLine(1, "<table align=""center"" width=""30%""> ")

        PrintLine(1, "    <tr>  ")
        PrintLine(1, "    <td  >  ")
        PrintLine(1, "    <font color=""#CCFF00"" size=""+1"">&nbsp; </font></td>  ")
        PrintLine(1, "    </tr> ")

        PrintLine(1, "    <tr align=""center"">  ")


        ' Note rows ordered by id. Each id is compared with Accordi.Ordine, so these ids must use
        ' the same values as that column.
        Dim Rs0 As New ADODB.Recordset
        Stringa = "SELECT * FROM Nota  ORDER BY id;"
        Rs0.Open(Stringa, Con, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        Rs = New ADODB.Recordset
        ' The GROUP BY gives one row per distinct Nota, Tono, Ordine and OrdineTono, and First()
        ' picks one NomeFile per group. Sorting by Ordine and then OrdineTono keeps all tones of a
        ' note next to each other and in order, which the inner loop needs because it only reads
        ' forward.
        Stringa = "SELECT Accordi.Nota, Accordi.Tono, First(Accordi.NomeFile) AS PrimoDiNomeFile, Accordi.Ordine, Accordi.OrdineTono FROM Accordi GROUP BY Accordi.Nota, Accordi.Tono, Accordi.Ordine, Accordi.OrdineTono ORDER BY Accordi.Ordine, Accordi.OrdineTono;"
        Rs.Open(Stringa, Con, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ProgressBar1.Value = 0
        ' Maximum is one above the row count, so the guarded increment below can reach RecordCount
        ' + 1 but never go past it.
        ProgressBar1.Maximum = Rs.RecordCount + 1
        ProgressBar1.Visible = True
        ' Puts Rs on its first group before the inner loop condition reads its Ordine.
        Rs.MoveFirst()
        Riga = 0
        ' One pass per note. Each pass writes a clickable note name and a hidden list of its
        ' chords.
        Do While Not Rs0.EOF

            ' The bar advances once per note, not once per chord. If it would pass RecordCount, it
            ' wraps back to 0 instead of raising an out-of-range error.
            If ProgressBar1.Value <= Rs.RecordCount Then
                ProgressBar1.Value = ProgressBar1.Value + 1
            Else
                ProgressBar1.Value = 0
            End If
            PrintLine(1, "    <tr> ")
            PrintLine(1, "    <td Align=""Center""> <br><br> ")
            ' The link passes the id string to NascondiMostra. The div written next uses the same
            ' Riga value, so when Riga is 0 both refer to collegamento0.
            PrintLine(1, "&nbsp;&nbsp;&nbsp;&nbsp;<a href=""#"" onClick=""return NascondiMostra('collegamento" & Riga & "');" & """" & " ><strong><font  size=" & """" & "+5" & """" & ">" & Rs0.Fields("NOTA").Value & " </strong></a><br>   ")

            ' The list starts hidden, so the first click on the note shows it.
            PrintLine(1, "   <div id=""collegamento" & Riga & """ style=""display:none;"">  ")
            PrintLine(1, "    <ul>  ")
            ' Incremented only after both the link and the div have used the current value.
            Riga = Riga + 1
            ' Consumes consecutive Accordi groups whose trimmed Ordine equals the current note id,
            ' ignoring case. The first group that does not match stays current for the next note.
            ' For example, if the note id is 1 and the groups have Ordine 1, 1, 1, 2, three list
            ' items are written and Rs stops on the Ordine 2 row.
            Do While (UCase(Rs0.Fields("id").Value) = UCase(Trim(Rs.Fields("Ordine").Value))) And Not Rs0.EOF
                ' The chord label is the note and the tone joined by a single space, which stays
                ' in both the link text and the href.
                NomeAccordo = Rs.Fields("NOTA").Value & " " & Rs.Fields("tono").Value
                ' Commas, dots, slashes and colons are removed, and # becomes d. For example, "C
                ' 7#5" becomes "C 7d5" and "C 7/9" becomes "C 79". The link resolves only if the
                ' chord page was saved under this same cleaned name plus .asp.
                NomeAccordo = Replace(NomeAccordo, ",", "")
                NomeAccordo = Replace(NomeAccordo, ".", "")
                NomeAccordo = Replace(NomeAccordo, "#", "d")
                NomeAccordo = Replace(NomeAccordo, "/", "")
                NomeAccordo = Replace(NomeAccordo, ":", "")


                PrintLine(1, " <li><a href=""" & NomeAccordo & ".asp"">" & NomeAccordo & "</a></li>  ")

                Rs.MoveNext()
                ' Leaves the loop right after the last group, so the loop condition never reads
                ' fields of Rs at EOF.
                If Rs.EOF Then Exit Do
            Loop
            PrintLine(1, "    </ul>  ")
            PrintLine(1, "    </div>  ")
            PrintLine(1, "     <!--       -------------------------------------------         -->  ")

            PrintLine(1, "<!-- fine dell'inserimento dei ""<a href>"" -->     ")


            PrintLine(1, "</TD>")
            PrintLine(1, "</TR>")
            ' The EOF guard avoids calling MoveNext past the last note.
            If Not Rs0.EOF Then Rs0.MoveNext()
            ' Once the chord groups run out, the outer loop stops. Any notes not yet reached get
            ' no block.
            If Rs.EOF Then Exit Do
        Loop
        PrintLine(1, "</TABLE>")
        PrintLine(1, "          <br /> ")
        PrintLine(1, "          <br /> ")
        PrintLine(1, "<!--    inizio  NEW   C O N T A T O R E       12 maggio 2020    -->    ")
        'crea tabella
        PrintLine(1, "<br><br> ")
        ' The counter table. The VBScript written below is copied verbatim and runs on every
        ' request for the page.
        PrintLine(1, "<table align=""center"" width=""100%"">    ")
        PrintLine(1, "    <tr>    ")
        PrintLine(1, "     <td align=""center"" bgcolor=""#FFFFFF"" width=""90%""><strong>Contatore Visite </strong>&nbsp;    ")
        ' Session("autenticato") stores the counter HTML once it is built. After that, later views
        ' in the same session only write the stored HTML, and the count goes up once per session.
        PrintLine(1, "           <% ")
        PrintLine(1, "      if session(""autenticato"") = """"   then ")
        PrintLine(1, "	   ")
        PrintLine(1, "dim Totale ")
        ' Without the file, or with an empty one, the first visit makes the total 1.
        PrintLine(1, "totale = 1 ")
        ' The total is kept in a text file in the same folder as the page, resolved by
        ' Server.MapPath.
        PrintLine(1, "filePath = Server.Mappath(""file_testo.txt"") ")
        PrintLine(1, "Set objFileSystem = Server.CreateObject(""Scripting.FileSystemObject"") ")
        PrintLine(1, "if objFileSystem.FileExists(filePath ) then ")
        PrintLine(1, "	Set objFile = objFileSystem.OpenTextFile(filePath, 1) ")
        PrintLine(1, "	'leggo file riga per riga fino alla fine del file ")
        ' Every line is read, and each one replaces totale with its value plus one. The last line
        ' wins, so a file holding 41 gives a total of 42.
        PrintLine(1, "	Do While Not objFile.AtEndofStream ")
        PrintLine(1, "    totale = objFile.ReadLine +1 ")
        PrintLine(1, "	Loop ")
        PrintLine(1, "	objFile.Close ")
        PrintLine(1, "	Set objFile=Nothing ")
        PrintLine(1, "end if ")

        ' Creates the file if it is missing, so it can then be opened in mode 2. Mode 2 overwrites
        ' the file, leaving only the new total.
        PrintLine(1, "if not objFileSystem.FileExists(filePath) then ")
        PrintLine(1, "	'se non esiste lo creo ")
        PrintLine(1, "	objFileSystem.CreateTextFile(filePath) ")
        PrintLine(1, "end if ")
        PrintLine(1, "Set objFile = objFileSystem.OpenTextFile(filePath, 2) ")
        PrintLine(1, "'scrivo una riga sul file ")
        PrintLine(1, "		' objFileSystem.OpenTextFile(filePath, 2) -> sovrascrivo file ")
        PrintLine(1, "		' objFileSystem.OpenTextFile(filePath, 8) -> aggiungo il testo al fondo del file ")
        PrintLine(1, "objFile.WriteLine(totale) ")
        PrintLine(1, "objFile.Close ")
        PrintLine(1, "Set objFile=Nothing ")
        PrintLine(1, "Set objFileSystem=Nothing ")
        ' The total is stored in the session and then read as text, so each digit can be taken
        ' with Len and Mid.
        PrintLine(1, "Session(""Contatore"") = totale ")
        ' A narrow left end-cap image starts the strip of counter images.
        PrintLine(1, "Stringa = ""<img border=0 src='"" & Mpath & ""immagini/b00testa.jpg' width=5 height=25>"" ")
        ' Pads with zero images up to six digits. With a total of 42, Len is 2, so four b0 images
        ' are written before the digits. With seven or more digits, this loop runs zero times.
        PrintLine(1, "	for c = 1 to (cint(6) - len(Session(""Contatore""))) ")
        PrintLine(1, "		Stringa = Stringa & ""<img border=0 src='"" & Mpath & ""immagini/b0.jpg' width=25 height=25>"" ")
        PrintLine(1, "	next ")
        PrintLine(1, "	  ")
        ' Each digit of the total is mapped to the image named after it, b0.jpg through b9.jpg, so
        ' 42 adds b4 and then b2.
        PrintLine(1, "	   for c = 1 to len(Session(""Contatore"")) ")

        PrintLine(1, "		  if mid(Session(""Contatore""),c,1) = ""0"" then ")
        PrintLine(1, "		  Stringa = Stringa & ""<img border=0 src='"" & Mpath & ""immagini/b0.jpg' width=25 height=25>"" ")
        PrintLine(1, "		  elseif mid(Session(""Contatore""),c,1) = ""1"" then ")
        PrintLine(1, "		  Stringa = Stringa & ""<img border=0 src='"" & Mpath & ""immagini/b1.jpg' width=25 height=25>"" ")
        PrintLine(1, "		  elseif mid(Session(""Contatore""),c,1) = ""2"" then ")
        PrintLine(1, "		  Stringa = Stringa & ""<img border=0 src='"" & Mpath & ""immagini/b2.jpg' width=25 height=25>"" ")
        PrintLine(1, "			  elseif mid(Session(""Contatore""),c,1) = ""3"" then ")
        PrintLine(1, "		  Stringa = Stringa & ""<img border=0 src='"" & Mpath & ""immagini/b3.jpg' width=25 height=25>"" ")
        PrintLine(1, "			  elseif mid(Session(""Contatore""),c,1) = ""4"" then ")
        PrintLine(1, "		  Stringa = Stringa & ""<img border=0 src='"" & Mpath & ""immagini/b4.jpg' width=25 height=25>"" ")
        PrintLine(1, "			  elseif mid(Session(""Contatore""),c,1) = ""5"" then ")
        PrintLine(1, "		  Stringa = Stringa & ""<img border=0 src='"" & Mpath & ""immagini/b5.jpg' width=25 height=25>"" ")
        PrintLine(1, "		  elseif mid(Session(""Contatore""),c,1) = ""6"" then ")
        PrintLine(1, "		  Stringa = Stringa & ""<img border=0 src='"" & Mpath & ""immagini/b6.jpg' width=25 height=25>"" ")
        PrintLine(1, "		  elseif mid(Session(""Contatore""),c,1) = ""7"" then ")
        PrintLine(1, "		  Stringa = Stringa & ""<img border=0 src='"" & Mpath & ""immagini/b7.jpg' width=25 height=25>"" ")
        PrintLine(1, "		  elseif mid(Session(""Contatore""),c,1) = ""8"" then ")
        PrintLine(1, "		  Stringa = Stringa & ""<img border=0 src='"" & Mpath & ""immagini/b8.jpg' width=25 height=25>"" ")
        PrintLine(1, "		  elseif mid(Session(""Contatore""),c,1) = ""9"" then ")
        PrintLine(1, "		  Stringa = Stringa & ""<img border=0 src='"" & Mpath & ""immagini/b9.jpg' width=25 height=25>"" ")
        PrintLine(1, "		  end if ")
        PrintLine(1, "		next ")

        ' A narrow right end-cap image closes the strip. The strip is written to the response and
        ' stored for the rest of the session.
        PrintLine(1, " Stringa =  Stringa & ""<img border=0 src='"" & Mpath & ""immagini/b9fine.jpg' width=5 height=25>"" ")
        PrintLine(1, " Response.Write stringa   ")
        PrintLine(1, " session(""autenticato"") = stringa ")
        PrintLine(1, " else ")
        PrintLine(1, " Response.Write session(""autenticato"") ")
        PrintLine(1, " end if ")
        PrintLine(1, "%> ")
        PrintLine(1, "      </table>     ")
        PrintLine(1, " <!--    E N D   C O N T A T O R E       12 maggio 2020    -->    ")
        PrintLine(1, "          <br /> ")
        PrintLine(1, "          <br /> ")
        PrintLine(1, "<table align=""center"" width=""80%""> ")
        PrintLine(1, "    <tr>  ")
        PrintLine(1, "    <td  >  ")
        PrintLine(1, "Ricercando la composizione degli accordi su Chitarra, ho trovato le basi sul sito  ")
        PrintLine(1, "<a href=""http://www.all-guitar-chords.com/index.php"" target=""_blank"">Guitar Cords</a> ")
        PrintLine(1, " e le ho volute elaborare con una procedura per la generazione di pagine HTML che  ")
        PrintLine(1, "raggruppano le variazioni delle 7 note in tutte le sue tonalit&aacute;  e variazioni.  ")
        PrintLine(1, "Mi sono imbattuto anche con lo studio che ha prodotto il ")
        PrintLine(1, " <a href=""https://trascacco.com/#cosa"" target=""_blank"">Regolo Trascacco </a>  ")
        PrintLine(1, " che insegna la composizione dell'accordo</strong>  ")
        PrintLine(1, " <br /><br /><br /><br /><center> ")
        PrintLine(1, " <a href=""https://en-gb.facebook.com/pg/trascacco/posts/"" target=""_blank""> ")
        PrintLine(1, "<img src=""img/TRASACCO.jpg"" width=""90%"" height=""auto"" /></a>  ")
        PrintLine(1, "    </td  >  ")
        PrintLine(1, "    </tr>  ")
        PrintLine(1, "</TABLE>")

        ' The loop is finished, so the bar is reset and hidden.
        ProgressBar1.Value = 0
        ProgressBar1.Visible = False

        ' Copies the image used by the img tag above into the IMG subfolder of the output folder.
        ' That subfolder must already exist, otherwise the copy fails before the footer is
        ' written.
        FileCopy(MyDirPath & "\image\TRASACCO.jpg", Dir1.Path & "\IMG\TRASACCO.jpg")

        PrintLine(1, "          <br /> ")
        PrintLine(1, "          <br /> ")
        PrintLine(1, "          <br /> ")
        PrintLine(1, "          <br /> ")
        PrintLine(1, "     <center>  ")
        ' Takes the first ten characters of the current date and time as a string. With a
        ' dd/MM/yyyy culture, that is the date alone. Other cultures can give a different cut.
        PrintLine(1, " <div class=""footer""><font  size=""+5""><strong>Release del " & Mid(Now, 1, 10) & "</strong></font>  </div></center>    ")

        PrintLine(1, "</Center>")
        PrintLine(1, "   </BODY>  ")
        PrintLine(1, "</HTML>   ")
        ' Closing file number 1 completes the page on disk and frees the number for other writers.
        FileClose(1)
        ' Both recordsets are closed only after the last write.
        Rs.Close()
        Rs0.Close()

    End Sub

 End Class
