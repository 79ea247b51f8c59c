' Writes a small framed website into the folder selected in Dir1 and copies its images from
' MyDirPath\image into that folder's IMG subfolder. ScriveFrame produces four files in turn on
' file number 1: a header page, a frameset entry page, a welcome page and an ASP index page. Each
' file is closed before the next is opened on the same number. The index page is built from two
' ADO recordsets opened on the form-level connection Con. Note rows and grouped chord rows are
' walked in step, like a merge of two sorted lists, while ProgressBar1 shows progress. The
' form-level Stringa and NomeAccordo serve as scratch variables.
Partial Public Class HTML
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs Dir1.Path to exist and to contain an IMG subfolder for the FileCopy calls, and needs
    ''' Con already open. OpenMode.Output replaces any existing file of the same name, so each run
    ''' rewrites all four pages from scratch.
    ''' </summary>
    Public Sub ScriveFrame()
        ' The header page is shown in the 55-pixel top frame named "up" of IndexFrame.html.
        FileOpen(1, Dir1.Path & "\Intesta.Html", OpenMode.Output)

        ' PrintLine writes each string followed by a line break. A doubled quote inside a literal
        ' writes a single quote into the HTML.
        PrintLine(1, " <!--  *************************************************************************************    ")
        PrintLine(1, " <!--  Questa procedura è stata scritta da : Mario Rossi                                    --> ")
        PrintLine(1, " <!--  Funzione : Scriveframe                                                               --> ")
        PrintLine(1, " <!--   Data    :  12/01/2019                                                                 --> ")
        PrintLine(1, " <!--  *************************************************************************************  --> ")

        ' The DOCTYPE is split over two PrintLine calls, so its public identifier and system URL
        ' land on separate lines of the output.
        PrintLine(1, "<!DOCTYPE HTML PUBLIC ""-//W3C//DTD HTML 4.01 Transitional//EN"" ")
        PrintLine(1, """http://www.w3.org/TR/html4/loose.dtd""> ")
        PrintLine(1, "<html> ")
        PrintLine(1, "<head> ")
        ' The keyword list names the chord variations that the site offers.
        PrintLine(1, "<meta name=""keywords"" content=""Mario Rossi,mario.rossi@example.com, Chitarra, accordi di chitarra, accordi normali, accordi divisi, major, minor, maj7, maj9, maj13, maj9#11, maj13#11,  add9, 6add9, maj7b5, maj7#5, m7, m9, m11, m13, m6, madd9, m6add9, mmaj7, mmaj9, m7b5, m7#5, 7sus4, 11b9, aug, dim, dim7, sus4, sus2"" /> ")
        PrintLine(1, vbTab & "<meta name=""description"" content=""Ricerca degli accordi, inclusi accordi divisi e variazioni degli accordi."" /> ")
        PrintLine(1, "<title>Intesta.html</title> ")
        PrintLine(1, "<style type=""text/css""> ")
        PrintLine(1, "<!-- ")
        PrintLine(1, "body,td,th { ")
        PrintLine(1, " color: #FFFF66; ")
        PrintLine(1, "} ")
        PrintLine(1, "body { ")
        PrintLine(1, " background-color: #000066; ")
        PrintLine(1, "} ")
        PrintLine(1, "--> ")
        PrintLine(1, "</style></head> ")

        ' The banner image this body uses is copied into IMG further down, in the same run.
        PrintLine(1, "<body background=""IMG/Banner.jpg"">  ")

        PrintLine(1, "</body> ")
        PrintLine(1, "</html> ")


        ' FileOpen on a file number that is still open raises an error, so number 1 must be closed
        ' before it is reused for the next page.
        FileClose(1)
        ' IndexFrame.html is the entry page. It ties the header, the ASP index and the welcome
        ' page together as frames.
        FileOpen(1, Dir1.Path & "\IndexFrame.html", OpenMode.Output)
        PrintLine(1, "<!--  *************************************************************************************  -->  ")
        PrintLine(1, "<!--  Questa procedura è stata scritta da : Mario Rossi                                    -->  ")
        PrintLine(1, "<!--  Funzione : ScriveFrame                                                                 -->  ")
        PrintLine(1, "<!--   Data    :  22/04/2020                                                                 -->  ")
        PrintLine(1, "<!--  *************************************************************************************  -->  ")
        PrintLine(1, "<HTML>  ")
        PrintLine(1, "<HEAD>  ")
        PrintLine(1, "  <TITLE>Programma by Mario Rossi</TITLE>  ")
        PrintLine(1, "</HEAD>  ")
        ' Rows split the window into 55 pixels for the header and the rest for a nested frameset.
        ' That inner set then gives 399 pixels to the index column and the remainder to the main
        ' frame.
        PrintLine(1, "<FRAMESET ROWS=""55,*"" FRAMEBORDER=0 BORDER=0 FRAMESPACING=0>  ")
        PrintLine(1, "  <FRAME NAME=""up"" SRC=""Intesta.html"" MARGINWIDTH=0 MARGINHEIGHT=0 SCROLLING=NO NORESIZE>  ")
        PrintLine(1, "  <FRAMESET COLS=""399,*"" FRAMEBORDER=1 BORDER=1 FRAMESPACING=0>  ")

        ' The left column loads IndiceAccordi.Asp, written at the end of this method. It therefore
        ' runs only when served by an ASP-capable web server, not when opened from disk.
        PrintLine(1, "     <FRAME NAME=""Laterale"" SRC=""IndiceAccordi.Asp"" MARGINWIDTH=1 MARGINHEIGHT=1 SCROLLING=YES RESIZE=yes>  ")
        ' The frame name "Principale" is the target used by every chord link written in the index
        ' loop. Renaming it here without changing that target makes the links open in a new
        ' window.
        PrintLine(1, "     <FRAME NAME=""Principale"" SRC=""Sitolavorazione.html"" MARGINWIDTH=0 MARGINHEIGHT=0  SCROLLING=YES RESIZE=yes>  ")
        PrintLine(1, "  </FRAMESET>  ")
        PrintLine(1, "</FRAMESET><noframes></noframes>  ")
        ' Content shown only by browsers that cannot display frames.
        PrintLine(1, "<NOFRAME>  ")
        PrintLine(1, "<BODY BGCOLOR=""FFFFFF"" TEXT=""000000"" LINK=""0022FF"" VLINK=""000088"">  ")
        PrintLine(1, "<H3>BETA - Frame View</H3>  ")
        PrintLine(1, "This sector uses frames and requires a compatible browser such as <A HREF=""http://home.netscape.com"">Netscape Navigator 2.0</A> or higher.  ")
        PrintLine(1, "Please install it and return to this sector to best view its contents.  ")
        PrintLine(1, "<HR>  ")
        PrintLine(1, "</BODY>  ")
        PrintLine(1, "</NOFRAME>  ")
        PrintLine(1, "</HTML>  ")


        FileClose(1)
        ' Sitolavorazione.html is the page first shown in the main frame, before any chord is
        ' chosen.
        FileOpen(1, Dir1.Path & "\Sitolavorazione.html", OpenMode.Output)
        PrintLine(1, "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">  ")
        PrintLine(1, "<html xmlns=""http://www.w3.org/1999/xhtml"">  ")
        PrintLine(1, "<head>  ")
        PrintLine(1, "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />  ")
        ' The jQuery script loaded here provides the $ function used by the banner script further
        ' down. Without network access to it, the banner never appears.
        PrintLine(1, vbTab & "<script type='text/javascript' src='http://ajax.googleapis.com/ajax/libs/jquery/1.6.0/jquery.min.js'></script>  ")
        PrintLine(1, "<title>Documento senza titolo</title>  ")
        PrintLine(1, "<style>  ")
        PrintLine(1, vbTab & ".footer {  ")
        PrintLine(1, "           position: fixed;  ")
        PrintLine(1, "           left: 0;  ")
        PrintLine(1, "           bottom: 0;  ")
        PrintLine(1, "           width: 100%;  ")
        PrintLine(1, "           background-color: #006;  ")
        PrintLine(1, "           color:#FF0;  ")
        PrintLine(1, "           text-align: center;  ")
        PrintLine(1, "    }    ")
        ' The banner is fixed to the bottom of the window and starts hidden with display:none. The
        ' ready handler slides it into view.
        PrintLine(1, "#banner{-moz-box-shadow: 0 8px 25px black;  ")
        PrintLine(1, "-webkit-box-shadow: 0 8px 25px black;  ")
        PrintLine(1, "box-shadow: 0 8px 25px black;  ")
        PrintLine(1, "background-color: #EDEDED;  ")
        PrintLine(1, "border-top: 3px solid #f47a28;  ")
        PrintLine(1, "bottom: 0;  ")
        PrintLine(1, "height: 60px;  ")
        PrintLine(1, "left: 0;  ")
        PrintLine(1, "margin: 0;  ")
        PrintLine(1, "position: fixed !important;  ")
        PrintLine(1, "width: 100%;  ")
        PrintLine(1, "z-index: 99999;  ")
        PrintLine(1, "display:none;  ")
        PrintLine(1, "}  ")
        ' .nascondi positions the close button inside the banner. .apri styles a reopen tab that
        ' starts hidden.
        PrintLine(1, ".nascondi{ position:absolute; top:0%; right:5%; cursor:pointer;}  ")
        PrintLine(1, ".apri{ position:absolute; bottom:0%; right:5%; cursor:pointer; border-top: 2px solid #F60;" & _
                    "border-right: 2px solid #F60; border-left: 2px solid #F60; width:200px; background:#EDEDED;-moz-border-radius: 10px 10px 0 0px;  ")
        PrintLine(1, "-webkit-border-radius: 10px 10px 0 0px;  ")
        PrintLine(1, "border-radius: 10px 10px 0 0px; height:30px; display:none;  ")
        PrintLine(1, "}  ")

        PrintLine(1, ".open{ margin: 20px 0px 0px 50px;}  ")
        PrintLine(1, "#img_sx{ width:80px; height:80px;float:left; background-image:url(img_sx.png); margin-top:-30px;}  ")
        PrintLine(1, "#testo{ margin:0 auto;  ")
        PrintLine(1, "padding:0; }  ")
        PrintLine(1, "</style>  ")
        PrintLine(1, "<script type=""text/javascript"">  ")
        PrintLine(1, vbTab & "  ")
        ' When the page loads, the banner slides down. Clicking .nascondi slides the banner up and
        ' the .apri tab down, and clicking .apri reverses both. The two handlers thus keep exactly
        ' one of them visible after each click.
        PrintLine(1, vbTab & "$(document).ready(function() {  ")
        PrintLine(1, vbTab & vbTab & "  ")

        PrintLine(1, "       " & vbTab & vbTab & "$(""#banner"").slideDown('slow');  ")
        PrintLine(1, vbTab & vbTab & vbTab & "  ")
        PrintLine(1, vbTab & vbTab & vbTab & " $("".nascondi"").click(  ")
        PrintLine(1, "            function(){  ")
        PrintLine(1, vbTab & vbTab & vbTab & "  ")
        PrintLine(1, "            $(""#banner"").slideUp(""slow"");  ")
        PrintLine(1, vbTab & vbTab & vbTab & "$("".apri"").slideDown(""slow"");  ")

        PrintLine(1, vbTab & vbTab & vbTab & " });//fine chiudi banner  ")
        PrintLine(1, vbTab & vbTab & vbTab & "   ")
        PrintLine(1, vbTab & vbTab & vbTab & " $("".apri"").click(  ")
        PrintLine(1, "            function(){  ")
        PrintLine(1, vbTab & vbTab & vbTab & "  ")
        PrintLine(1, "            $(""#banner"").slideDown('slow');  ")
        PrintLine(1, vbTab & vbTab & vbTab & "$("".apri"").slideUp(""slow"");  ")

        PrintLine(1, vbTab & vbTab & vbTab & "  ")
        PrintLine(1, vbTab & vbTab & vbTab & "  ")
        PrintLine(1, "            });//fine chiudi banner  ")
        PrintLine(1, vbTab & vbTab & vbTab & "  ")

        PrintLine(1, "});  ")
        PrintLine(1, "</script>  ")
        PrintLine(1, "</head>  ")
        PrintLine(1, "<body>  ")

        ' Banner markup targeted by the #banner selector of the script and style above.
        PrintLine(1, vbTab & "<div id=""banner"">  ")
        PrintLine(1, "             " & _
                  vbTab & "<div id=""testo""><a href=""#"" title=""Politica sui cookie"" target=""_self""></a>  ")
        PrintLine(1, "              <table align=""left"" width=""80%"">  ")
        PrintLine(1, "                <tr><td width=""10%"">&nbsp;</td>  " & _
                  " <td align=""right"">  ")
        ' The notice text is split over several literals joined with & to stay on one PrintLine.
        ' ChrW(160) inserts a non-breaking space character directly.
        PrintLine(1, "                <strong>Il sito NON utilizza cookie di Google e di altri provider per erogare i servizi e per analizzare il traffico. " & _
                  "Il tuo indirizzo IP e il tuo agente utente sono condivisi con Google, con  le metriche su prestazioni e su sicurezza, " & _
                  "per la qualitÃ" & ChrW(160) & " del servizio, generare statistiche e rilevare e contrastare abusi. Navigando nel blog accetti l'uso dei cookie e il trattamento  dei dati secondo il GDPR.&nbsp;&nbsp;&nbsp;&nbsp; <a href=""http://www.sitoaccordi.example/_private/Policy.html"">Info Policy</a></strong>  ")
        PrintLine(1, "                </td></tr></table>  ")

        PrintLine(1, "                </div>  ")
        PrintLine(1, "    <BR />  ")

        ' This paragraph carries the .nascondi class, so the OK image acts as the banner's close
        ' button.
        PrintLine(1, "    <p class=""nascondi""> <img src=""IMG/OK.png"" width=""25"" height=""25"" alt=""OK"" /></p>  ")


        PrintLine(1, "    </div>   ")
        PrintLine(1, vbTab & "<!--                                      -->  ")
        PrintLine(1, "<center>    ")

        PrintLine(1, "<br /> <br /> <br /> <br />   ")
        PrintLine(1, "<h1>Pagina per la composizione di accordi sulla tastiera della Chitarra</h1>    ")
        PrintLine(1, "<p>&nbsp;</p>  " & _
                  "<br /> <br /> <br /> <br />   ")


        ' The images are copied while file 1 is still open, which does not affect the page being
        ' written. FileCopy raises an error if a source image is missing or the IMG folder does
        ' not exist, and that stops the method with the current file left open.
        FileCopy(MyDirPath & "\image\WorkInProgress.png", Dir1.Path & "\IMG\WorkInProgress.png")
        FileCopy(MyDirPath & "\image\OK.png", Dir1.Path & "\IMG\OK.png")

        FileCopy(MyDirPath & "\image\Banner.jpg", Dir1.Path & "\IMG\Banner.jpg")
        FileCopy(MyDirPath & "\image\logo.jpg", Dir1.Path & "\IMG\Logo.jpg")
        FileCopy(MyDirPath & "\image\loghino.jpg", Dir1.Path & "\IMG\Loghino.jpg")
        FileCopy(MyDirPath & "\image\ARROW12B.ICO", Dir1.Path & "\IMG\ARROW12B.ICO")
        FileCopy(MyDirPath & "\image\ARROW12BB.ICO", Dir1.Path & "\IMG\ARROW12BB.ICO")
        FileCopy(MyDirPath & "\image\ARROW12C.ICO", Dir1.Path & "\IMG\ARROW12C.ICO")
        FileCopy(MyDirPath & "\image\ARROW12CC.ICO", Dir1.Path & "\IMG\ARROW12CC.ICO")
        FileCopy(MyDirPath & "\image\ARROWhome.ICO", Dir1.Path & "\IMG\ARROWhome.ICO")
        FileCopy(MyDirPath & "\image\ARROWlast.ICO", Dir1.Path & "\IMG\ARROWlast.ICO")


        PrintLine(1, "</center>    ")

        PrintLine(1, "<p> </p>    ")
        PrintLine(1, "<table align=""center"" width=""75%"">   ")


        PrintLine(1, "<tr>    ")
        PrintLine(1, "<td><strong>    ")
        PrintLine(1, "Ricercando la composizione degli accordi su Chitarra, ho trovato le basi sul sito  ")
        PrintLine(1, "<a href=""http://www.all-guitar-chords.com/index.php"" target=""_blank"">Guitar Cords</a> ")
        PrintLine(1, " e le ho volute elaborare con una procedura per la generazione di pagine HTML che  ")
        PrintLine(1, "raggruppano le variazioni delle 7 note in tutte le sue tonalit&aacute;  e variazioni.  ")
        PrintLine(1, "Mi sono imbattuto anche con lo studio che ha prodotto il ")
        PrintLine(1, " <a href=""https://en-gb.facebook.com/pg/trascacco/posts/"" target=""_blank"">Regolo Trascacco </a>  ")
        PrintLine(1, " che insegna la composizione dell'accordo</strong>  ")
        PrintLine(1, " <br /><br /><br /><br /><center> ")
        PrintLine(1, " <a href=""https://en-gb.facebook.com/pg/trascacco/posts/"" target=""_blank""> ")
        PrintLine(1, "<img src=""img/TRASACCO.jpg"" width=""50%"" height=""auto"" /></a>  ")
        PrintLine(1, "   </center> ")
        PrintLine(1, "</td>   ")
        PrintLine(1, "</tr>   ")
        PrintLine(1, "</table>   ")
        PrintLine(1, "<center>   ")
        ' Mid(Now, 1, 10) turns the current date-time into text using the machine's culture and
        ' keeps the first 10 characters. Under a dd/MM/yyyy HH:mm:ss format, this leaves just the
        ' date part, so the footer shows the date of this run.
        PrintLine(1, " <div class=""footer""><font  size=""+2""><strong>Release del  " & Mid(Now, 1, 10) & "</strong></font>  </div></center>     ")
        PrintLine(1, "</Center> ")
        PrintLine(1, "</body>  ")
        PrintLine(1, "</html>  ")


        ' The welcome page is complete. File number 1 is freed for the ASP index page.
        FileClose(1)
        '*********************************************************************pagina con le tabelle
        FileOpen(1, Dir1.Path & "\IndiceAccordi.Asp", OpenMode.Output)
        ' The ASP directive makes the server run the page's script blocks as VBScript. CODEPAGE
        ' 65001 makes it treat the page text as UTF-8.
        PrintLine(1, "<%@ LANGUAGE=""VBSCRIPT"" CODEPAGE=""65001""%> ")

        PrintLine(1, "<% ")
        ' ExpiresAbsolute set to the current time marks the response as already expired. Browsers
        ' then fetch it again instead of using a cached copy, and the counter script below runs on
        ' each visit.
        PrintLine(1, "Response.ExpiresAbsolute=Now() ")
        PrintLine(1, "%> ")
        PrintLine(1, "<!--  *************************************************************************************  -->  ")
        PrintLine(1, "<!--  Questa procedura ï¿½ stata scritta da : Mario Rossi               -->  ")
        PrintLine(1, "<!--  Funzione : ElencoTabelle-->  ")
        PrintLine(1, "<!--   Data    :  02/01/2019  -->  ")
        PrintLine(1, "<!--  *************************************************************************************  -->  ")
        PrintLine(1, "<HTML>  ")
        PrintLine(1, "   <HEAD>  ")
        PrintLine(1, "      <TITLE>Menu Procedura</TITLE>  ")
        PrintLine(1, "      <META name=description content=""Mario Rossi,mario.rossi@example.com, programmi vb6, programmi vb.net, programmi html"">  ")
        PrintLine(1, "      <META name=keywords content=""Mario Rossi,mario.rossi@example.com, programmi vb6, programmi vb.net, programmi html"">  ")
        PrintLine(1, "      <style>  ")
        PrintLine(1, vbTab & ".footer {  ")
        PrintLine(1, "           position: fixed;  ")
        PrintLine(1, "           left: 0;  ")
        PrintLine(1, "           bottom: 0;  ")
        PrintLine(1, "           width: 100%;  ")
        PrintLine(1, "           background-color: #006;  ")
        PrintLine(1, "           color:#FF0;  ")
        PrintLine(1, "           text-align: center;  ")
        PrintLine(1, "    }    ")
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
        PrintLine(1, vbTab & vbTab & " #bottom-banner{  ")
        PrintLine(1, vbTab & vbTab & "position:fixed;  ")
        PrintLine(1, vbTab & vbTab & "bottom:0px;  ")
        PrintLine(1, vbTab & vbTab & "height:23px;  ")
        PrintLine(1, vbTab & vbTab & "width:100%;  ")
        PrintLine(1, vbTab & vbTab & "background: #000;  ")
        PrintLine(1, vbTab & vbTab & "z-index:999999;  ")
        PrintLine(1, vbTab & vbTab & vbTab & "font-weight: bold;  ")
        PrintLine(1, vbTab & vbTab & vbTab & "font-size: 14px;  ")
        PrintLine(1, vbTab & vbTab & vbTab & "font-size: 18px;  ")
        PrintLine(1, vbTab & vbTab & vbTab & "alignment-adjust:central;  ")
        PrintLine(1, vbTab & vbTab & vbTab & "color:#FFF;  ")
        PrintLine(1, "      }  ")
        PrintLine(1, ".li {  ")
        PrintLine(1, vbTab & "text-align: left;  ")
        PrintLine(1, "}  ")
        PrintLine(1, vbTab & vbTab & "   ")

        PrintLine(1, "      </style>  ")
        PrintLine(1, "<SCRIPT LANGUAGE=""JavaScript"">  ")
        PrintLine(1, "<!--  ")
        ' ImgSwapper, TxtSwapper and NoteSwapper replace the image or inner HTML of the elements
        ' they name on whatever page calls them.
        PrintLine(1, "function ImgSwapper(img){  ")
        PrintLine(1, vbTab & "document.centraleImage.src=img;  ")
        PrintLine(1, "}  ")
        PrintLine(1, "function TxtSwapper(txt){  ")
        PrintLine(1, vbTab & "document.getElementById(""titlepage"").innerHTML = txt;  ")
        PrintLine(1, "}  ")
        PrintLine(1, "function NoteSwapper(txt){  ")
        PrintLine(1, vbTab & "document.getElementById(""Notepage"").innerHTML = txt;  ")
        PrintLine(1, "}  ")
        ' NascondiMostra flips an element between display none and block, and does nothing if the
        ' id is not found. It returns false so that the href="#" link calling it does not also
        ' navigate.
        PrintLine(1, "    function NascondiMostra(mioparametro) {  ")
        PrintLine(1, "        var elem = document.getElementById(mioparametro);  ")
        PrintLine(1, vbTab & vbTab & vbTab & "if (elem != null) {  ")
        PrintLine(1, vbTab & vbTab & vbTab & "  if (elem.style.display == ""none"")  ")
        PrintLine(1, vbTab & vbTab & vbTab & vbTab & " elem.style.display = ""block"";  ")
        PrintLine(1, vbTab & vbTab & vbTab & "  else  ")
        PrintLine(1, vbTab & vbTab & vbTab & vbTab & "elem.style.display = ""none"";  ")
        PrintLine(1, vbTab & vbTab & vbTab & "}  ")
        PrintLine(1, vbTab & vbTab & vbTab & "return false;  ")
        PrintLine(1, vbTab & vbTab & "  } // -->  ")
        PrintLine(1, "  </script>    ")
        PrintLine(1, "   </HEAD>  ")
        PrintLine(1, "<BODY style=""margin-left:5px;padding-left:3px"">  ")
        PrintLine(1, "      <!-- ************************************************************************* -->  ")
        PrintLine(1, "      <!-- Creazione automatizzata con EsportaAsp versione 1.2.82 del 2 gennaio 2019 -->  ")
        PrintLine(1, "      <!-- ************************************************************************* -->  ")

        ' HOME goes back one step in the browser history rather than to a fixed page.
        PrintLine(1, "      <p><h1 align=""center""><a href=""javascript:history.go(-1)"">HOME</a>&nbsp;</h1></p>  ")
        PrintLine(1, "          <Center> ")
        PrintLine(1, "               <strong>PRONTUARIO  ACCORDI PER CHITARRA<br> By Mario Rossi<br>  ")
        PrintLine(1, "       <a href=""Cerca.html"">Cerca</a>&nbsp;<br><br> </strong> ")
        PrintLine(1, "          </Center> <br> ")

        PrintLine(1, "<!-- ***************  -->  ")
        PrintLine(1, "<!--  INIZIO BLOCCO   -->  ")
        PrintLine(1, "<!-- ***************  -->  ")
        PrintLine(1, "    <!--       -------------------------------------------          -->  ")
        PrintLine(1, "<table align=""center"" width=""100%""> ")

        ': Visualizzions tabelle senza collegamento
        PrintLine(1, "    <tr>  ")
        PrintLine(1, "    <td  >  ")
        PrintLine(1, "    <font color=""#CCFF00"" size=""+1"">&nbsp; </font></td>  ")
        PrintLine(1, "    </tr> ")

        ': titolo
        PrintLine(1, "    <tr align=""center"">  ")

        ' In VB.NET, "Dim rs, rsint As ADODB.Recordset" gives both variables the Recordset type.
        ' rs walks the notes and rsint walks the grouped chords.
        Dim rs, rsint As ADODB.Recordset
        'rs   nota
        'rsint accordo
        rs = New ADODB.Recordset
        ' The notes must come out in the same order as the chord groups below, because the loop
        ' pairs them up by that order.
        Stringa = "SELECT * FROM Nota  ORDER BY id;"

        ' A static cursor gives a usable RecordCount for the progress bar.
        rs.Open(Stringa, Con, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        rsint = New ADODB.Recordset
        ' The query gives one row per distinct Nota, Tono, Ordine and OrdineTono combination, with
        ' First taking one file name per group. Sorting by Ordine then OrdineTono keeps all chords
        ' of one note adjacent, in the same order as the notes sorted by id.
        Stringa = "SELECT Accordi.Nota, Accordi.Tono, First(Accordi.NomeFile) AS PrimoDiNomeFile, Accordi.Ordine, Accordi.OrdineTono FROM Accordi GROUP BY Accordi.Nota, Accordi.Tono, Accordi.Ordine, Accordi.OrdineTono " & _
                  "ORDER BY Accordi.Ordine, Accordi.OrdineTono;"
        rsint.Open(Stringa, Con, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        ProgressBar1.Value = 0
        ' The maximum is one more than the chord count, so the guarded increment in the loop never
        ' pushes Value past Maximum.
        ProgressBar1.Maximum = rsint.RecordCount + 1
        ProgressBar1.Visible = True

        rsint.MoveFirst()
        ' contgen numbers the note blocks from 0, giving each hidden list a unique id:
        ' collegamento0, collegamento1 and so on.
        Dim contgen As Long = 0
        'qui parte il conto
        While Not rs.EOF
            ' The bar advances once per note, not per chord. Value is bumped only while it is at
            ' most RecordCount, so it can reach at most RecordCount + 1, which equals Maximum;
            ' past that it wraps to 0. For example, with 3 chord rows, Maximum is 4, Value runs 1,
            ' 2, 3, 4, and then resets to 0.
            If ProgressBar1.Value <= rsint.RecordCount Then ProgressBar1.Value = ProgressBar1.Value + 1 Else ProgressBar1.Value = 0
            PrintLine(1, "    <tr> ")
            PrintLine(1, "    <td Align=""Center""> <br> ")
            ' The note name is a link whose click shows or hides the list div written on the next
            ' line, matched by the same collegamento id.
            PrintLine(1, "&nbsp;&nbsp;&nbsp;&nbsp;" & "<a href=""#"" onClick=""return NascondiMostra('collegamento" & contgen & "');""" & " ><strong>" & rs.Fields("NOTA").Value & " </strong></a><br>   ")
            PrintLine(1, "   <div id=""collegamento" & contgen & """ style=""display:none;"">  ")
            PrintLine(1, "    <ul>  ")
            ':Qui ciclo sull'accordo per costruire il tipo di tonalita

            While UCase(rs.Fields("id").Value) = UCase(Trim(rsint.Fields("Ordine").Value)) And Not rs.EOF
                ' The link name is note plus a space plus tone, with commas, dots, slashes and
                ' colons removed and # turned into "d". For example, note "C#" with tone "m7b5"
                ' becomes "Cd m7b5", linked to "Cd m7b5.html". The chord page files must carry
                ' names built with the same substitutions for the links to resolve.
                NomeAccordo = rsint.Fields("NOTA").Value & " " & rsint.Fields("tono").Value
                NomeAccordo = Replace(NomeAccordo, ",", "")
                NomeAccordo = Replace(NomeAccordo, ".", "")
                NomeAccordo = Replace(NomeAccordo, "#", "d")
                NomeAccordo = Replace(NomeAccordo, "/", "")
                NomeAccordo = Replace(NomeAccordo, ":", "")
                ' target="Principale" opens the chord page in the main frame of IndexFrame.html
                ' instead of replacing the index.
                PrintLine(1, " <li><a href=""" & NomeAccordo & ".html"" target=""Principale"">" & NomeAccordo & "</a></li>  ")
                rsint.MoveNext()
                ' Leaving as soon as the chord rows run out keeps the loop from reading fields on
                ' a recordset positioned at EOF.
                If rsint.EOF Then
                    Exit While
                End If
            End While
            PrintLine(1, "    </ul>  ")
            PrintLine(1, "    </div>  ")
            PrintLine(1, "     <!--       -------------------------------------------         -->  ")

            ' Incremented only after the div is written, so the id in the link and the id of its
            ' div stay equal.
            contgen = contgen + 1

            PrintLine(1, "<!-- fine dell'inserimento dei ""<a href>"" -->     ")

            PrintLine(1, "</TD>")
            PrintLine(1, "</TR>")
            If Not rs.EOF Then rs.MoveNext()
            ' Once every chord row has been used, the outer loop stops. Any notes after the last
            ' matched one therefore get no entry in the table.
            If rsint.EOF Then Exit While
        End While
        'qui termina il conto
        PrintLine(1, "</TABLE>")
        ' The bar is reset and hidden only after the whole index is written.
        ProgressBar1.Value = 0
        ProgressBar1.Visible = False
        ': Parte il contatore

        PrintLine(1, "<!--    inizio  NEW   C O N T A T O R E       12 maggio 2020    -->    ")
        PrintLine(1, "<br><br> ")
        PrintLine(1, "<table align=""center"" width=""100%"">    ")
        PrintLine(1, "    <tr>    ")
        PrintLine(1, "     <td align=""center"" bgcolor=""#FFFFFF"" width=""90%""><strong>Contatore Visite </strong>&nbsp;    ")
        PrintLine(1, "           <% ")
        ' An empty session value marks the first request of a browser session. Only then is the
        ' stored total read, incremented and rewritten; later requests in the same session replay
        ' the HTML saved in the session at the end of this block.
        PrintLine(1, "      if session(""autenticato"") = """"   then ")
        PrintLine(1, vbTab & "   ")
        PrintLine(1, "dim Totale ")
        ' Without the file, or with an empty one, the first visit makes the total 1.
        PrintLine(1, "totale = 1 ")
        PrintLine(1, "filePath = Server.Mappath(""file_testo.txt"") ")
        PrintLine(1, "Set objFileSystem = Server.CreateObject(""Scripting.FileSystemObject"") ")
        PrintLine(1, "if objFileSystem.FileExists(filePath ) then ")
        PrintLine(1, vbTab & "Set objFile = objFileSystem.OpenTextFile(filePath, 1) ")
        PrintLine(1, vbTab & "'leggo file riga per riga fino alla fine del file ")

        ' Every line of the file is read, and totale ends as the last line's value plus one, with
        ' VBScript converting the text to a number. Since the file is always rewritten with a
        ' single line, this is the previous total plus one.
        PrintLine(1, vbTab & "Do While Not objFile.AtEndofStream ")

        PrintLine(1, "    totale = objFile.ReadLine +1 ")
        PrintLine(1, vbTab & "Loop ")
        PrintLine(1, vbTab & "objFile.Close ")
        PrintLine(1, vbTab & "Set objFile=Nothing ")
        PrintLine(1, "end if ")
        PrintLine(1, "if not objFileSystem.FileExists(filePath) then ")
        PrintLine(1, vbTab & "'se non esiste lo creo ")
        PrintLine(1, vbTab & "objFileSystem.CreateTextFile(filePath) ")
        PrintLine(1, "end if ")
        ' Mode 2 opens the file for writing and replaces its content, so the file keeps only the
        ' newest total.
        PrintLine(1, "Set objFile = objFileSystem.OpenTextFile(filePath, 2) ")
        PrintLine(1, "'scrivo una riga sul file ")
        PrintLine(1, vbTab & vbTab & "' objFileSystem.OpenTextFile(filePath, 2) -> sovrascrivo file ")
        PrintLine(1, vbTab & vbTab & "' objFileSystem.OpenTextFile(filePath, 8) -> aggiungo il testo al fondo del file ")

        PrintLine(1, "objFile.WriteLine(totale) ")
        PrintLine(1, "objFile.Close ")
        PrintLine(1, "Set objFile=Nothing ")
        PrintLine(1, "Set objFileSystem=Nothing ")
        PrintLine(1, "Session(""Contatore"") = totale ")
        PrintLine(1, "Stringa = ""<img border=0 src='"" & Mpath & ""immagini/b00testa.jpg' width=5 height=25>"" ")
        ' Leading zero images pad the counter to six digits. For a total of 42, the length is 2,
        ' so four zero images are written, followed by the images for 4 and 2. A total with six or
        ' more digits gets no padding.
        PrintLine(1, vbTab & "for c = 1 to (cint(6) - len(Session(""Contatore""))) ")
        PrintLine(1, vbTab & vbTab & "Stringa = Stringa & ""<img border=0 src='"" & Mpath & ""immagini/b0.jpg' width=25 height=25>"" ")
        PrintLine(1, vbTab & "next ")
        PrintLine(1, vbTab & "  ")
        PrintLine(1, vbTab & "   for c = 1 to len(Session(""Contatore"")) ")
        ' Each character of the total selects its own digit image, b0 through b9.
        PrintLine(1, vbTab & vbTab & "  if mid(Session(""Contatore""),c,1) = ""0"" then ")
        PrintLine(1, vbTab & vbTab & "  Stringa = Stringa & ""<img border=0 src='"" & Mpath & ""immagini/b0.jpg' width=25 height=25>"" ")

        PrintLine(1, vbTab & vbTab & "  elseif mid(Session(""Contatore""),c,1) = ""1"" then ")
        PrintLine(1, vbTab & vbTab & "  Stringa = Stringa & ""<img border=0 src='"" & Mpath & ""immagini/b1.jpg' width=25 height=25>"" ")

        PrintLine(1, vbTab & vbTab & "  elseif mid(Session(""Contatore""),c,1) = ""2"" then ")
        PrintLine(1, vbTab & vbTab & "  Stringa = Stringa & ""<img border=0 src='"" & Mpath & ""immagini/b2.jpg' width=25 height=25>"" ")
        PrintLine(1, vbTab & vbTab & vbTab & "  elseif mid(Session(""Contatore""),c,1) = ""3"" then ")
        PrintLine(1, vbTab & vbTab & "  Stringa = Stringa & ""<img border=0 src='"" & Mpath & ""immagini/b3.jpg' width=25 height=25>"" ")
        PrintLine(1, vbTab & vbTab & vbTab & "  elseif mid(Session(""Contatore""),c,1) = ""4"" then ")
        PrintLine(1, vbTab & vbTab & "  Stringa = Stringa & ""<img border=0 src='"" & Mpath & ""immagini/b4.jpg' width=25 height=25>"" ")
        PrintLine(1, vbTab & vbTab & vbTab & "  elseif mid(Session(""Contatore""),c,1) = ""5"" then ")
        PrintLine(1, vbTab & vbTab & "  Stringa = Stringa & ""<img border=0 src='"" & Mpath & ""immagini/b5.jpg' width=25 height=25>"" ")
        PrintLine(1, vbTab & vbTab & "  elseif mid(Session(""Contatore""),c,1) = ""6"" then ")
        PrintLine(1, vbTab & vbTab & "  Stringa = Stringa & ""<img border=0 src='"" & Mpath & ""immagini/b6.jpg' width=25 height=25>"" ")
        PrintLine(1, vbTab & vbTab & "  elseif mid(Session(""Contatore""),c,1) = ""7"" then ")
        PrintLine(1, vbTab & vbTab & "  Stringa = Stringa & ""<img border=0 src='"" & Mpath & ""immagini/b7.jpg' width=25 height=25>"" ")
        PrintLine(1, vbTab & vbTab & "  elseif mid(Session(""Contatore""),c,1) = ""8"" then ")
        PrintLine(1, vbTab & vbTab & "  Stringa = Stringa & ""<img border=0 src='"" & Mpath & ""immagini/b8.jpg' width=25 height=25>"" ")
        PrintLine(1, vbTab & vbTab & "  elseif mid(Session(""Contatore""),c,1) = ""9"" then ")
        PrintLine(1, vbTab & vbTab & "  Stringa = Stringa & ""<img border=0 src='"" & Mpath & ""immagini/b9.jpg' width=25 height=25>"" ")
        PrintLine(1, vbTab & vbTab & "  end if ")
        PrintLine(1, vbTab & vbTab & "next ")
        ' An end-cap image closes the digit strip, matching the start cap added before the
        ' padding.
        PrintLine(1, " Stringa =  Stringa & ""<img border=0 src='"" & Mpath & ""immagini/b9fine.jpg' width=5 height=25>"" ")
        PrintLine(1, " Response.Write stringa   ")
        ' The finished HTML is saved in the session, so repeat requests in the same session
        ' neither change the count nor rebuild the images.
        PrintLine(1, " session(""autenticato"") = stringa ")
        PrintLine(1, " else ")
        PrintLine(1, " Response.Write session(""autenticato"") ")
        PrintLine(1, " end if ")
        PrintLine(1, "%> ")
        PrintLine(1, "      </table>     ")

        PrintLine(1, " <!--    E N D   C O N T A T O R E       12 maggio 2020    -->    ")

        PrintLine(1, "<br /><br /><br />      ")
        PrintLine(1, "<center>   ")
        PrintLine(1, " <div class=""footer""><font  size=""+2""><strong>&nbsp; </strong></font>  </div></center>     ")
        PrintLine(1, "</Center> ")
        PrintLine(1, "   </BODY>  ")
        PrintLine(1, "</HTML>   ")

        ' The file is closed before the recordsets. The connection Con is left open for whoever
        ' owns it.
        FileClose(1)
        rsint.Close()
        rs.Close()

    End Sub


End Class
