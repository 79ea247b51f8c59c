<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Menu
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.RegoloTraSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TastieraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TablatureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ScritturaFileHTMLPDFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UtilityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SincronizzaIndiceNOTAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SincronizzaIndiceTONOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SincronizzaIndiceNomiBMPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SincronizzaIndiceControlloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SincronizzaSchemaAccordiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SincronizzaNomePDFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EseguiAggiornamentoControlloNumericoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SincronizzaIndiceControlloNUMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BarrèelaborazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EseguiUtilityCompletaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VaiAlSitoCyvoriaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SitoCyvoriaScaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RegoloTraSToolStripMenuItem, Me.TastieraToolStripMenuItem, Me.TablatureToolStripMenuItem, Me.ScritturaFileHTMLPDFToolStripMenuItem, Me.UtilityToolStripMenuItem, Me.EsciToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(790, 33)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'RegoloTraSToolStripMenuItem
        '
        Me.RegoloTraSToolStripMenuItem.Name = "RegoloTraSToolStripMenuItem"
        Me.RegoloTraSToolStripMenuItem.Size = New System.Drawing.Size(180, 29)
        Me.RegoloTraSToolStripMenuItem.Text = "Regolo TraScacco"
        '
        'TastieraToolStripMenuItem
        '
        Me.TastieraToolStripMenuItem.Name = "TastieraToolStripMenuItem"
        Me.TastieraToolStripMenuItem.Size = New System.Drawing.Size(92, 29)
        Me.TastieraToolStripMenuItem.Text = "Accordi"
        '
        'TablatureToolStripMenuItem
        '
        Me.TablatureToolStripMenuItem.Name = "TablatureToolStripMenuItem"
        Me.TablatureToolStripMenuItem.Size = New System.Drawing.Size(107, 29)
        Me.TablatureToolStripMenuItem.Text = "Tablature"
        '
        'ScritturaFileHTMLPDFToolStripMenuItem
        '
        Me.ScritturaFileHTMLPDFToolStripMenuItem.Name = "ScritturaFileHTMLPDFToolStripMenuItem"
        Me.ScritturaFileHTMLPDFToolStripMenuItem.Size = New System.Drawing.Size(122, 29)
        Me.ScritturaFileHTMLPDFToolStripMenuItem.Text = "HTML\PDF"
        '
        'UtilityToolStripMenuItem
        '
        Me.UtilityToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SincronizzaIndiceNOTAToolStripMenuItem, Me.SincronizzaIndiceTONOToolStripMenuItem, Me.SincronizzaIndiceNomiBMPToolStripMenuItem, Me.SincronizzaIndiceControlloToolStripMenuItem, Me.SincronizzaSchemaAccordiToolStripMenuItem, Me.SincronizzaNomePDFToolStripMenuItem, Me.EseguiAggiornamentoControlloNumericoToolStripMenuItem, Me.SincronizzaIndiceControlloNUMToolStripMenuItem, Me.BarrèelaborazioneToolStripMenuItem, Me.EseguiUtilityCompletaToolStripMenuItem, Me.VaiAlSitoCyvoriaToolStripMenuItem, Me.SitoCyvoriaScaleToolStripMenuItem})
        Me.UtilityToolStripMenuItem.Name = "UtilityToolStripMenuItem"
        Me.UtilityToolStripMenuItem.Size = New System.Drawing.Size(77, 29)
        Me.UtilityToolStripMenuItem.Text = "Utility"
        '
        'SincronizzaIndiceNOTAToolStripMenuItem
        '
        Me.SincronizzaIndiceNOTAToolStripMenuItem.Name = "SincronizzaIndiceNOTAToolStripMenuItem"
        Me.SincronizzaIndiceNOTAToolStripMenuItem.Size = New System.Drawing.Size(471, 30)
        Me.SincronizzaIndiceNOTAToolStripMenuItem.Text = "Sincronizza Indice NOTA"
        Me.SincronizzaIndiceNOTAToolStripMenuItem.Visible = False
        '
        'SincronizzaIndiceTONOToolStripMenuItem
        '
        Me.SincronizzaIndiceTONOToolStripMenuItem.Name = "SincronizzaIndiceTONOToolStripMenuItem"
        Me.SincronizzaIndiceTONOToolStripMenuItem.Size = New System.Drawing.Size(471, 30)
        Me.SincronizzaIndiceTONOToolStripMenuItem.Text = "Sincronizza Indice TONO"
        Me.SincronizzaIndiceTONOToolStripMenuItem.Visible = False
        '
        'SincronizzaIndiceNomiBMPToolStripMenuItem
        '
        Me.SincronizzaIndiceNomiBMPToolStripMenuItem.Name = "SincronizzaIndiceNomiBMPToolStripMenuItem"
        Me.SincronizzaIndiceNomiBMPToolStripMenuItem.Size = New System.Drawing.Size(471, 30)
        Me.SincronizzaIndiceNomiBMPToolStripMenuItem.Text = "Sincronizza Indice Nomi BMP"
        Me.SincronizzaIndiceNomiBMPToolStripMenuItem.Visible = False
        '
        'SincronizzaIndiceControlloToolStripMenuItem
        '
        Me.SincronizzaIndiceControlloToolStripMenuItem.Name = "SincronizzaIndiceControlloToolStripMenuItem"
        Me.SincronizzaIndiceControlloToolStripMenuItem.Size = New System.Drawing.Size(471, 30)
        Me.SincronizzaIndiceControlloToolStripMenuItem.Text = "Sincronizza Indice Controllo"
        Me.SincronizzaIndiceControlloToolStripMenuItem.Visible = False
        '
        'SincronizzaSchemaAccordiToolStripMenuItem
        '
        Me.SincronizzaSchemaAccordiToolStripMenuItem.Name = "SincronizzaSchemaAccordiToolStripMenuItem"
        Me.SincronizzaSchemaAccordiToolStripMenuItem.Size = New System.Drawing.Size(471, 30)
        Me.SincronizzaSchemaAccordiToolStripMenuItem.Text = "Sincronizza Schema Accordi"
        Me.SincronizzaSchemaAccordiToolStripMenuItem.Visible = False
        '
        'SincronizzaNomePDFToolStripMenuItem
        '
        Me.SincronizzaNomePDFToolStripMenuItem.Name = "SincronizzaNomePDFToolStripMenuItem"
        Me.SincronizzaNomePDFToolStripMenuItem.Size = New System.Drawing.Size(471, 30)
        Me.SincronizzaNomePDFToolStripMenuItem.Text = "Sincronizza Nome PDF"
        Me.SincronizzaNomePDFToolStripMenuItem.Visible = False
        '
        'EseguiAggiornamentoControlloNumericoToolStripMenuItem
        '
        Me.EseguiAggiornamentoControlloNumericoToolStripMenuItem.Name = "EseguiAggiornamentoControlloNumericoToolStripMenuItem"
        Me.EseguiAggiornamentoControlloNumericoToolStripMenuItem.Size = New System.Drawing.Size(471, 30)
        Me.EseguiAggiornamentoControlloNumericoToolStripMenuItem.Text = "Esegui Aggiornamento Controllo Numerico"
        Me.EseguiAggiornamentoControlloNumericoToolStripMenuItem.Visible = False
        '
        'SincronizzaIndiceControlloNUMToolStripMenuItem
        '
        Me.SincronizzaIndiceControlloNUMToolStripMenuItem.Name = "SincronizzaIndiceControlloNUMToolStripMenuItem"
        Me.SincronizzaIndiceControlloNUMToolStripMenuItem.Size = New System.Drawing.Size(471, 30)
        Me.SincronizzaIndiceControlloNUMToolStripMenuItem.Text = "Sincronizza Indice ControlloNUM"
        '
        'BarrèelaborazioneToolStripMenuItem
        '
        Me.BarrèelaborazioneToolStripMenuItem.Name = "BarrèelaborazioneToolStripMenuItem"
        Me.BarrèelaborazioneToolStripMenuItem.Size = New System.Drawing.Size(471, 30)
        Me.BarrèelaborazioneToolStripMenuItem.Text = "Barrè elaborazione "
        Me.BarrèelaborazioneToolStripMenuItem.Visible = False
        '
        'EseguiUtilityCompletaToolStripMenuItem
        '
        Me.EseguiUtilityCompletaToolStripMenuItem.Name = "EseguiUtilityCompletaToolStripMenuItem"
        Me.EseguiUtilityCompletaToolStripMenuItem.Size = New System.Drawing.Size(471, 30)
        Me.EseguiUtilityCompletaToolStripMenuItem.Text = "Esegui Utility Completa"
        '
        'VaiAlSitoCyvoriaToolStripMenuItem
        '
        Me.VaiAlSitoCyvoriaToolStripMenuItem.Name = "VaiAlSitoCyvoriaToolStripMenuItem"
        Me.VaiAlSitoCyvoriaToolStripMenuItem.Size = New System.Drawing.Size(471, 30)
        Me.VaiAlSitoCyvoriaToolStripMenuItem.Text = "Sito Cyvoria/Accordi"
        '
        'SitoCyvoriaScaleToolStripMenuItem
        '
        Me.SitoCyvoriaScaleToolStripMenuItem.Name = "SitoCyvoriaScaleToolStripMenuItem"
        Me.SitoCyvoriaScaleToolStripMenuItem.Size = New System.Drawing.Size(471, 30)
        Me.SitoCyvoriaScaleToolStripMenuItem.Text = "Sito Cyvoria/Scale"
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        Me.EsciToolStripMenuItem.Size = New System.Drawing.Size(56, 29)
        Me.EsciToolStripMenuItem.Text = "Esci"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 473)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(790, 23)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 2
        Me.ProgressBar1.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = My.Resources.gUITAR
        Me.PictureBox1.Location = New System.Drawing.Point(0, 36)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(790, 461)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Menu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(790, 496)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Menu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Menu"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents RegoloTraSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TastieraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScritturaFileHTMLPDFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EsciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SincronizzaIndiceNOTAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SincronizzaIndiceTONOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SincronizzaIndiceNomiBMPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents SincronizzaIndiceControlloToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents SincronizzaSchemaAccordiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SincronizzaNomePDFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TablatureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EseguiAggiornamentoControlloNumericoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BarrèelaborazioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EseguiUtilityCompletaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VaiAlSitoCyvoriaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SitoCyvoriaScaleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SincronizzaIndiceControlloNUMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
