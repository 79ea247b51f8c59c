' Stand-in for vbPDF, the outside PDF library the program draws with (not in its files).
' Only the members the program calls; the drawing is done by PdfSharpCore. Coordinates are
' in the unit set by SetScale, from the top left corner of an A4 portrait page; a text's y is
' its baseline, an image's y its top edge.
Imports System.IO
Imports PdfSharpCore.Drawing
Imports PdfSharpCore.Pdf

Public Class vbPDF

    Public Enum pdfScaleMode
        pdfCentimeter
        pdfMillimeter
        pdfInch
        pdf72PxInch
    End Enum

    ' Same values as XFontStyle.
    Public Enum pdfFontStyle
        pdfNormal = 0
        pdfBold = 1
        pdfUnderline = 4
    End Enum

    Public Enum pdfEncoding
        pdfWinAnsiEncoding
    End Enum

    Public Enum pdfTextAlignment
        pdfAlignLeft
        pdfCenter
        pdfAlignRight
    End Enum

    Public Enum pdfBookmarkType
        pdfFitPage
    End Enum

    Public Enum pdfDrawOptions
        pdfVisible
    End Enum

    Public Enum pdfLinkDown
        pdfNone
    End Enum

    Private Documento As PdfDocument
    Private NomeFile As String = ""
    Private Pagina As PdfPage
    Private Grafica As XGraphics
    Private Unita As Double = 72 / 2.54          ' points per unit, centimetres until SetScale
    Private Carattere As XFont
    Private ColoreTesto As XColor = XColors.Black
    Private ColoreLinea As XColor = XColors.Black
    Private UltimoTesto As XRect                  ' box of the last text drawn, in points

    ' PdfSharpCore's resolver finds the system's fonts; told to fail on a missing family
    ' rather than take its first font, so that SetFont can fall back to Liberation Sans.
    Shared Sub New()
        PdfSharpCore.Fonts.GlobalFontSettings.FontResolver = New PdfSharpCore.Utils.FontResolver With {.NullIfFontNotFound = True}
    End Sub

    ''' <summary>Sets the unit of the coordinates, widths and heights that follow: one unit is
    ''' Fattore centimetres, millimetres, inches or points (72 to the inch). Font sizes stay in
    ''' points.</summary>
    Public Sub SetScale(ByVal Modo As pdfScaleMode, Optional ByVal Fattore As Double = 1)
        Select Case Modo
            Case pdfScaleMode.pdfCentimeter : Unita = 72 / 2.54
            Case pdfScaleMode.pdfMillimeter : Unita = 72 / 25.4
            Case pdfScaleMode.pdfInch : Unita = 72
            Case Else : Unita = 1
        End Select
        Unita *= Fattore
    End Sub

    ''' <summary>Starts a new document, written to File by EndDoc.</summary>
    Public Sub BeginDoc(ByVal File As String)
        EndPage()
        Documento = New PdfDocument
        NomeFile = PercorsoLocale(File)
    End Sub

    ''' <summary>Opens a new A4 portrait page (the callers pass 0 or nothing), closing the
    ''' open one.</summary>
    Public Sub BeginPage(ByVal ParamArray Opzioni() As Object)
        EndPage()
        Pagina = Documento.AddPage()
        Pagina.Size = PdfSharpCore.PageSize.A4
        Grafica = XGraphics.FromPdfPage(Pagina)
    End Sub

    ''' <summary>Closes the open page; nothing happens when none is open.</summary>
    Public Sub EndPage()
        If Grafica IsNot Nothing Then Grafica.Dispose()
        Grafica = Nothing
        Pagina = Nothing
    End Sub

    ''' <summary>The number of the current page (the last one begun).</summary>
    Public Function GetPage() As Integer
        Return Documento.PageCount
    End Function

    ''' <summary>Font for the texts that follow; a family not installed here falls back to
    ''' Liberation Sans.</summary>
    Public Sub SetFont(ByVal Nome As String, ByVal Dimensione As Double, Optional ByVal Stile As pdfFontStyle = pdfFontStyle.pdfNormal, Optional ByVal Codifica As pdfEncoding = pdfEncoding.pdfWinAnsiEncoding)
        Dim Opzioni As New XPdfFontOptions(PdfFontEncoding.WinAnsi)
        Try
            Carattere = New XFont(Nome, Dimensione, CType(Stile, XFontStyle), Opzioni)
        Catch ex As Exception
            Carattere = New XFont("Liberation Sans", Dimensione, CType(Stile, XFontStyle), Opzioni)
        End Try
    End Sub

    ''' <summary>Colour of the texts that follow, by name ("Black", "Blue", ...).</summary>
    Public Sub SetColorText(ByVal Colore As String)
        ColoreTesto = ColoreDaNome(Colore)
    End Sub

    ''' <summary>Colour of the lines that follow, by name.</summary>
    Public Sub SetColorLine(ByVal Colore As String)
        ColoreLinea = ColoreDaNome(Colore)
    End Sub

    ''' <summary>Writes Testo with its baseline at y; x is its left end, centre or right end
    ''' as Allineamento says.</summary>
    Public Sub DrawText(ByVal x As Double, ByVal y As Double, ByVal Testo As String, Optional ByVal Allineamento As pdfTextAlignment = pdfTextAlignment.pdfAlignLeft)
        Dim g As XGraphics = PaginaAperta()
        If Carattere Is Nothing Then SetFont("Arial", 12)
        Dim Formato As XStringFormat = XStringFormats.BaseLineLeft
        Dim Misura As XSize = g.MeasureString(Testo, Carattere)
        Dim Sinistra As Double = x * Unita
        If Allineamento = pdfTextAlignment.pdfCenter Then
            Formato = XStringFormats.BaseLineCenter : Sinistra -= Misura.Width / 2
        ElseIf Allineamento = pdfTextAlignment.pdfAlignRight Then
            Formato = XStringFormats.BaseLineRight : Sinistra -= Misura.Width
        End If
        g.DrawString(Testo, Carattere, New XSolidBrush(ColoreTesto), x * Unita, y * Unita, Formato)
        UltimoTesto = New XRect(Sinistra, y * Unita - Misura.Height * 0.8, Misura.Width, Misura.Height)
    End Sub

    ''' <summary>Makes the text drawn last a link to Url (a web or mailto address); the other
    ''' arguments the callers pass are not used.</summary>
    Public Sub LinkTo(ByVal Url As String, ByVal ParamArray Opzioni() As Object)
        Dim r As XRect = UltimoTesto
        r.Y = Pagina.Height.Point - r.Bottom          ' PDF space counts y from the bottom
        Pagina.AddWebLink(New PdfRectangle(r), Url)
    End Sub

    Public Sub DrawLine(ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double, Optional ByVal Opzioni As pdfDrawOptions = pdfDrawOptions.pdfVisible)
        PaginaAperta().DrawLine(New XPen(ColoreLinea, 1), x1 * Unita, y1 * Unita, x2 * Unita, y2 * Unita)
    End Sub

    ''' <summary>Draws a JPEG or PNG picture with its top left corner at x, y. A width with
    ''' height 0 (or the reverse) keeps the picture's proportions; with neither, it keeps its
    ''' own size. The last two arguments the callers pass are not used.</summary>
    Public Sub DrawImage(ByVal File As String, ByVal x As Double, ByVal y As Double, Optional ByVal Larghezza As Double = 0, Optional ByVal Altezza As Double = 0, Optional ByVal Opzione As Integer = 1, Optional ByVal Nome As String = "")
        Dim g As XGraphics = PaginaAperta()
        Using Immagine As XImage = XImage.FromFile(PercorsoLocale(File))
            Dim w As Double = Larghezza * Unita, h As Double = Altezza * Unita
            If w = 0 And h = 0 Then
                w = Immagine.PointWidth : h = Immagine.PointHeight
            ElseIf h = 0 Then
                h = w * Immagine.PixelHeight / Immagine.PixelWidth
            ElseIf w = 0 Then
                w = h * Immagine.PixelWidth / Immagine.PixelHeight
            End If
            g.DrawImage(Immagine, x * Unita, y * Unita, w, h)
        End Using
    End Sub

    ''' <summary>Adds a top-level outline entry that shows the current page whole (the callers
    ''' pass level 1); the other arguments are not used.</summary>
    Public Sub AddBookmark(ByVal Titolo As String, ByVal Livello As Integer, ByVal Tipo As pdfBookmarkType, ByVal ParamArray Opzioni() As Object)
        Documento.Outlines.Add(Titolo, Documento.Pages(Documento.PageCount - 1), True).PageDestinationType = PdfPageDestinationType.Fit
    End Sub

    ''' <summary>Closes the open page and writes the document to the file named in BeginDoc
    ''' (again, with any pages added since, when called once more); the arguments the callers
    ''' pass are not used.</summary>
    Public Sub EndDoc(ByVal ParamArray Opzioni() As Object)
        EndPage()
        Documento.Save(NomeFile)
    End Sub

    ''' <summary>Shows the written file in the PDF viewer, the program pdfviewer found on PATH
    ''' (Process.Start of a document fails on this Mono).</summary>
    Public Sub OpenDoc()
        Dim Avvio As New ProcessStartInfo("pdfviewer", """" & NomeFile & """")
        Avvio.UseShellExecute = False
        Process.Start(Avvio)
    End Sub

    ' The graphics of the open page; drawing with no page open begins one.
    Private Function PaginaAperta() As XGraphics
        If Grafica Is Nothing Then BeginPage()
        Return Grafica
    End Function

    ' A known colour name, in any case; an unknown one raises an error.
    Private Shared Function ColoreDaNome(ByVal Nome As String) As XColor
        Return XColor.FromKnownColor(CType([Enum].Parse(GetType(XKnownColor), Nome, True), XKnownColor))
    End Function

    ' Windows paths as the callers give them, for this machine: off Windows each "\" becomes
    ' "/"; and, as on Windows, a folder or file named in another case is the one that exists.
    Private Shared Function PercorsoLocale(ByVal Percorso As String) As String
        If Path.DirectorySeparatorChar = "\"c Then Return Percorso
        Percorso = Percorso.Replace("\", "/")
        Dim Parti() As String = Percorso.Split("/"c)
        Dim Cartella As String = If(Percorso.StartsWith("/"), "/", ".")
        For k As Integer = 0 To Parti.Length - 1
            If Parti(k) = "" Then Continue For
            Dim Voce As String = Path.Combine(Cartella, Parti(k))
            If Not File.Exists(Voce) AndAlso Not Directory.Exists(Voce) AndAlso Directory.Exists(Cartella) Then
                For Each Altra As String In Directory.GetFileSystemEntries(Cartella)
                    If String.Equals(Path.GetFileName(Altra), Parti(k), StringComparison.OrdinalIgnoreCase) Then Parti(k) = Path.GetFileName(Altra) : Voce = Altra
                Next
            End If
            Cartella = Voce
        Next
        Return String.Join("/", Parti)
    End Function

End Class
