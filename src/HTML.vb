Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class HTML
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Rosa As System.Windows.Forms.Button
    Friend WithEvents Viola As System.Windows.Forms.Button
    Friend WithEvents Celeste As System.Windows.Forms.Button
    Friend WithEvents Verde As System.Windows.Forms.Button
    Friend WithEvents Giallo As System.Windows.Forms.Button
    Friend WithEvents Arancio As System.Windows.Forms.Button
    Friend WithEvents Nero As System.Windows.Forms.Button
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents File1 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' A LineShape draws only inside a ShapeContainer, so the container is the control actually
    ''' placed on the form.
    ''' </summary>
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ScriviGruppoTriadiHTMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ScaleA3OA4DitaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DemoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    'TipoStampa = 0 stampa a video 
    ' 1 - scarica su file html 
    ' 2 - scrive il PDF


    Dim TipoStampa As Integer = 0
    Dim Triadi As Boolean = False
    Dim TriadiStringa As String = ""

    ''' <summary>
    ''' Each form instance creates its own connection and recordsets when it is constructed. They
    ''' start closed, so the connection must be opened before Rs or RsCerca can use it.
    ''' </summary>
    Dim Con As ADODB.Connection = New ADODB.Connection
    Dim Rs As ADODB.Recordset = New ADODB.Recordset
    Dim RsCerca As ADODB.Recordset = New ADODB.Recordset
    ''' <summary>
    ''' With no initializer this is Nothing. VB string concatenation and comparison treat Nothing as
    ''' an empty string.
    ''' </summary>
    Dim Stringa As String
    Dim I As Long = 0
    Dim Avvio As Boolean = True
    Dim NomeAccordo As String = ""

    ''' <summary>
    ''' Page counting starts at 1, not 0.
    ''' </summary>
    Dim NumeroPagina As Long = 1
    Dim SoloUnaPagina As Boolean = False
    Dim Blocco As Boolean = False
    Dim MyNomeaccordo As String = ""
    Dim Nomessaggi As Boolean = False
    ''' <summary>
    ''' Public so other code can set it before the form is shown; it defaults to False.
    ''' </summary>
    Public CreaIndex As Boolean
    Dim NomefileAsp As String
    Dim SoloNomeAsp As String
    Dim MyRecordsetInizioLoad As String = ""




    Dim NPagin As Integer = 0
    Dim HTMLRs As String

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, because it creates the
    ''' controls and hooks their events.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form still releases its handle even if disposing the
        ' components throws.
        Try
            ' components is touched only when disposing is True. On the finalizer path, the
            ' managed objects it holds may already be finalized. It is Nothing when the designer
            ' added no component that needs a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Public Sub ScriviCellNew(ByVal NomefileAsp As String, ByVal Titolo As String)
    End Sub

    Public Sub ScriviCercaHTML()
    End Sub

    Public Sub CopiaIcone()
    End Sub
End Class
