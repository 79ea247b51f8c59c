Partial Class HTML
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Dir1 = New Microsoft.VisualBasic.Compatibility.VB6.DirListBox()
        Me.Drive1 = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ScriviPaginaHTMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScriviSingolaNotaEVariantiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScriviTutteLeNoteEVariantiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScriveTutteLeNoteETutteLeTonalitàToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScriviGruppoTriadiHTMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ScriveFrameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScriviPDFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScriviPDFSingolaNotaEVariantiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScriviPDFTutteLeNoteEVariantiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScriveTutteLeNoteETutteLeTonalitàInPDFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ScaleA3OA4DitaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DemoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScriviNotaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScriviNotaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScriviGruppoNotaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScriviTuttoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScriviGruppoNotaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScriviNotaToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScriviGruppoNotaToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScriviTuttoToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.FileListBox1 = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.messaggio = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Rosa = New System.Windows.Forms.Button()
        Me.Viola = New System.Windows.Forms.Button()
        Me.Celeste = New System.Windows.Forms.Button()
        Me.Verde = New System.Windows.Forms.Button()
        Me.Giallo = New System.Windows.Forms.Button()
        Me.Arancio = New System.Windows.Forms.Button()
        Me.Nero = New System.Windows.Forms.Button()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.File1 = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Dir1
        '
        Me.Dir1.FormattingEnabled = True
        Me.Dir1.IntegralHeight = False
        Me.Dir1.Location = New System.Drawing.Point(61, 155)
        Me.Dir1.Name = "Dir1"
        Me.Dir1.Size = New System.Drawing.Size(193, 223)
        Me.Dir1.TabIndex = 30
        '
        'Drive1
        '
        Me.Drive1.FormattingEnabled = True
        Me.Drive1.Location = New System.Drawing.Point(61, 129)
        Me.Drive1.Name = "Drive1"
        Me.Drive1.Size = New System.Drawing.Size(193, 21)
        Me.Drive1.TabIndex = 29
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.Red
        Me.TextBox7.Location = New System.Drawing.Point(16, 664)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(404, 29)
        Me.TextBox7.TabIndex = 60
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(16, 581)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(275, 20)
        Me.Label11.TabIndex = 70
        Me.Label11.Text = "seleziona Directory manualmente"
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(16, 607)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(469, 26)
        Me.TextBox8.TabIndex = 71
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ScriviPaginaHTMLToolStripMenuItem, Me.ScriviPDFToolStripMenuItem, Me.EsciToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(861, 33)
        Me.MenuStrip1.TabIndex = 83
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ScriviPaginaHTMLToolStripMenuItem
        '
        Me.ScriviPaginaHTMLToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ScriviSingolaNotaEVariantiToolStripMenuItem, Me.ScriviTutteLeNoteEVariantiToolStripMenuItem, Me.ScriveTutteLeNoteETutteLeTonalitàToolStripMenuItem, Me.ScriviGruppoTriadiHTMLToolStripMenuItem, Me.ToolStripMenuItem1, Me.ScriveFrameToolStripMenuItem})
        Me.ScriviPaginaHTMLToolStripMenuItem.Name = "ScriviPaginaHTMLToolStripMenuItem"
        Me.ScriviPaginaHTMLToolStripMenuItem.Size = New System.Drawing.Size(197, 29)
        Me.ScriviPaginaHTMLToolStripMenuItem.Text = "Scrivi Pagina HTML"
        '
        'ScriviSingolaNotaEVariantiToolStripMenuItem
        '
        Me.ScriviSingolaNotaEVariantiToolStripMenuItem.Name = "ScriviSingolaNotaEVariantiToolStripMenuItem"
        Me.ScriviSingolaNotaEVariantiToolStripMenuItem.Size = New System.Drawing.Size(508, 30)
        Me.ScriviSingolaNotaEVariantiToolStripMenuItem.Text = "Scrivi singola Nota e Tonalità in HTML"
        '
        'ScriviTutteLeNoteEVariantiToolStripMenuItem
        '
        Me.ScriviTutteLeNoteEVariantiToolStripMenuItem.Name = "ScriviTutteLeNoteEVariantiToolStripMenuItem"
        Me.ScriviTutteLeNoteEVariantiToolStripMenuItem.Size = New System.Drawing.Size(508, 30)
        Me.ScriviTutteLeNoteEVariantiToolStripMenuItem.Text = "Gruppo singola nota e tutte in tonalità in HTML"
        '
        'ScriveTutteLeNoteETutteLeTonalitàToolStripMenuItem
        '
        Me.ScriveTutteLeNoteETutteLeTonalitàToolStripMenuItem.Name = "ScriveTutteLeNoteETutteLeTonalitàToolStripMenuItem"
        Me.ScriveTutteLeNoteETutteLeTonalitàToolStripMenuItem.Size = New System.Drawing.Size(508, 30)
        Me.ScriveTutteLeNoteETutteLeTonalitàToolStripMenuItem.Text = "Scrive tutte le note in tutte le tonalità in HTML"
        '
        'ScriviGruppoTriadiHTMLToolStripMenuItem
        '
        Me.ScriviGruppoTriadiHTMLToolStripMenuItem.Name = "ScriviGruppoTriadiHTMLToolStripMenuItem"
        Me.ScriviGruppoTriadiHTMLToolStripMenuItem.Size = New System.Drawing.Size(508, 30)
        Me.ScriviGruppoTriadiHTMLToolStripMenuItem.Text = "Scrivi Gruppo Triadi HTML"
        Me.ScriviGruppoTriadiHTMLToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(505, 6)
        '
        'ScriveFrameToolStripMenuItem
        '
        Me.ScriveFrameToolStripMenuItem.Name = "ScriveFrameToolStripMenuItem"
        Me.ScriveFrameToolStripMenuItem.Size = New System.Drawing.Size(508, 30)
        Me.ScriveFrameToolStripMenuItem.Text = "Scrive i file di  Index.html e Ricerca"
        '
        'ScriviPDFToolStripMenuItem
        '
        Me.ScriviPDFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ScriviPDFSingolaNotaEVariantiToolStripMenuItem, Me.ScriviPDFTutteLeNoteEVariantiToolStripMenuItem, Me.ScriveTutteLeNoteETutteLeTonalitàInPDFToolStripMenuItem, Me.ToolStripMenuItem2, Me.ScaleA3OA4DitaToolStripMenuItem, Me.DemoToolStripMenuItem})
        Me.ScriviPDFToolStripMenuItem.Name = "ScriviPDFToolStripMenuItem"
        Me.ScriviPDFToolStripMenuItem.Size = New System.Drawing.Size(113, 29)
        Me.ScriviPDFToolStripMenuItem.Text = "Scrivi PDF"
        '
        'ScriviPDFSingolaNotaEVariantiToolStripMenuItem
        '
        Me.ScriviPDFSingolaNotaEVariantiToolStripMenuItem.Name = "ScriviPDFSingolaNotaEVariantiToolStripMenuItem"
        Me.ScriviPDFSingolaNotaEVariantiToolStripMenuItem.Size = New System.Drawing.Size(475, 30)
        Me.ScriviPDFSingolaNotaEVariantiToolStripMenuItem.Text = "Scrivi PDF singola Nota e Tonalità"
        '
        'ScriviPDFTutteLeNoteEVariantiToolStripMenuItem
        '
        Me.ScriviPDFTutteLeNoteEVariantiToolStripMenuItem.Name = "ScriviPDFTutteLeNoteEVariantiToolStripMenuItem"
        Me.ScriviPDFTutteLeNoteEVariantiToolStripMenuItem.Size = New System.Drawing.Size(475, 30)
        Me.ScriviPDFTutteLeNoteEVariantiToolStripMenuItem.Text = "Scrivi PDF singola nota e tutte le tonalità"
        '
        'ScriveTutteLeNoteETutteLeTonalitàInPDFToolStripMenuItem
        '
        Me.ScriveTutteLeNoteETutteLeTonalitàInPDFToolStripMenuItem.Name = "ScriveTutteLeNoteETutteLeTonalitàInPDFToolStripMenuItem"
        Me.ScriveTutteLeNoteETutteLeTonalitàInPDFToolStripMenuItem.Size = New System.Drawing.Size(475, 30)
        Me.ScriveTutteLeNoteETutteLeTonalitàInPDFToolStripMenuItem.Text = "Scrive  tutte le note e tutte le tonalità in PDF"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(472, 6)
        '
        'ScaleA3OA4DitaToolStripMenuItem
        '
        Me.ScaleA3OA4DitaToolStripMenuItem.Name = "ScaleA3OA4DitaToolStripMenuItem"
        Me.ScaleA3OA4DitaToolStripMenuItem.Size = New System.Drawing.Size(475, 30)
        Me.ScaleA3OA4DitaToolStripMenuItem.Text = "Scale a 3 o a 4 dita"
        '
        'DemoToolStripMenuItem
        '
        Me.DemoToolStripMenuItem.Name = "DemoToolStripMenuItem"
        Me.DemoToolStripMenuItem.Size = New System.Drawing.Size(475, 30)
        Me.DemoToolStripMenuItem.Text = "Demo"
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        Me.EsciToolStripMenuItem.Size = New System.Drawing.Size(56, 29)
        Me.EsciToolStripMenuItem.Text = "Esci"
        '
        'ScriviNotaToolStripMenuItem
        '
        Me.ScriviNotaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ScriviNotaToolStripMenuItem1, Me.ScriviGruppoNotaToolStripMenuItem1, Me.ScriviTuttoToolStripMenuItem1})
        Me.ScriviNotaToolStripMenuItem.Name = "ScriviNotaToolStripMenuItem"
        Me.ScriviNotaToolStripMenuItem.Size = New System.Drawing.Size(78, 29)
        Me.ScriviNotaToolStripMenuItem.Text = "HTML"
        '
        'ScriviNotaToolStripMenuItem1
        '
        Me.ScriviNotaToolStripMenuItem1.Name = "ScriviNotaToolStripMenuItem1"
        Me.ScriviNotaToolStripMenuItem1.Size = New System.Drawing.Size(256, 30)
        Me.ScriviNotaToolStripMenuItem1.Text = "Scrivi Nota"
        '
        'ScriviGruppoNotaToolStripMenuItem1
        '
        Me.ScriviGruppoNotaToolStripMenuItem1.Name = "ScriviGruppoNotaToolStripMenuItem1"
        Me.ScriviGruppoNotaToolStripMenuItem1.Size = New System.Drawing.Size(256, 30)
        Me.ScriviGruppoNotaToolStripMenuItem1.Text = "Scrivi Gruppo Nota"
        '
        'ScriviTuttoToolStripMenuItem1
        '
        Me.ScriviTuttoToolStripMenuItem1.Name = "ScriviTuttoToolStripMenuItem1"
        Me.ScriviTuttoToolStripMenuItem1.Size = New System.Drawing.Size(256, 30)
        Me.ScriviTuttoToolStripMenuItem1.Text = "Scrivi tutto"
        '
        'ScriviGruppoNotaToolStripMenuItem
        '
        Me.ScriviGruppoNotaToolStripMenuItem.Name = "ScriviGruppoNotaToolStripMenuItem"
        Me.ScriviGruppoNotaToolStripMenuItem.Size = New System.Drawing.Size(60, 29)
        Me.ScriviGruppoNotaToolStripMenuItem.Text = "PDF"
        '
        'ScriviNotaToolStripMenuItem2
        '
        Me.ScriviNotaToolStripMenuItem2.Name = "ScriviNotaToolStripMenuItem2"
        Me.ScriviNotaToolStripMenuItem2.Size = New System.Drawing.Size(256, 30)
        Me.ScriviNotaToolStripMenuItem2.Text = "Scrivi Nota"
        '
        'ScriviGruppoNotaToolStripMenuItem2
        '
        Me.ScriviGruppoNotaToolStripMenuItem2.Name = "ScriviGruppoNotaToolStripMenuItem2"
        Me.ScriviGruppoNotaToolStripMenuItem2.Size = New System.Drawing.Size(256, 30)
        Me.ScriviGruppoNotaToolStripMenuItem2.Text = "Scrivi Gruppo Nota"
        '
        'ScriviTuttoToolStripMenuItem2
        '
        Me.ScriviTuttoToolStripMenuItem2.Name = "ScriviTuttoToolStripMenuItem2"
        Me.ScriviTuttoToolStripMenuItem2.Size = New System.Drawing.Size(256, 30)
        Me.ScriviTuttoToolStripMenuItem2.Text = "Scrivi tutto"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(56, 29)
        Me.ToolStripMenuItem4.Text = "Esci"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(61, 163)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(193, 21)
        Me.ComboBox2.TabIndex = 87
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 842)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(146, 31)
        Me.Button1.TabIndex = 88
        Me.Button1.Text = "Esempio Dir + File"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FileListBox1
        '
        Me.FileListBox1.FormattingEnabled = True
        Me.FileListBox1.Location = New System.Drawing.Point(562, 852)
        Me.FileListBox1.Name = "FileListBox1"
        Me.FileListBox1.Pattern = "*.MP4"
        Me.FileListBox1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.FileListBox1.Size = New System.Drawing.Size(272, 30)
        Me.FileListBox1.TabIndex = 90
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(188, 841)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(220, 31)
        Me.Button2.TabIndex = 91
        Me.Button2.Text = "Filezilla Res2 + Index"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.AutoSize = True
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(840, 852)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(272, 31)
        Me.Button6.TabIndex = 92
        Me.Button6.Text = "Filezilla Res2 +  skin e Logo"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(37, 63)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(270, 63)
        Me.Label9.TabIndex = 98
        Me.Label9.Text = "Scegli Directory dove scrivere le pagine"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"DO", "DO#/Reb", "RE", "RE# /Mib", "MI", "FA", "FA# /SOLb", "SOL", "SOL# /Lab", "LA", "LA# /Sib", "SI"})
        Me.ComboBox1.Location = New System.Drawing.Point(316, 102)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(169, 33)
        Me.ComboBox1.TabIndex = 101
        Me.ComboBox1.Text = "DO"
        '
        'ComboBox4
        '
        Me.ComboBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"Maggiore", "maj7", "maj9", "maj11", "maj13", "maj9 # 11", "maj13 # 11", "6", "add9", "6add9", "maj7b5", "maj7 # 5", "Minore", "m7", "m9", "m11", "m13", "m6", "madd9", "m6add9", "mmaj7", "mmaj9", "m7b5", "m7 # 5", "7", "9", "11", "13", "7sus4", "7b5", "7 # 5", "7b9", "7 # 9", "7 (b5, b9)", "7 (b5,  # 9)", "7 (# 5, b9)", "7 ( # 5, # 9)", "9b5", "9 # 5", "13  #  11", "13b9", "11b9", "aug", "dim", "dim7", "5", "sus4", "sus2", "sus2sus4", "-5"})
        Me.ComboBox4.Location = New System.Drawing.Point(509, 102)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(169, 33)
        Me.ComboBox4.TabIndex = 102
        Me.ComboBox4.Text = "Maggiore"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(311, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 25)
        Me.Label1.TabIndex = 103
        Me.Label1.Text = "Nota"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(504, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 25)
        Me.Label3.TabIndex = 104
        Me.Label3.Text = "Tonalità"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 636)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(164, 25)
        Me.Label2.TabIndex = 105
        Me.Label2.Text = "Crea Directory"
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(426, 659)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(59, 34)
        Me.Button3.TabIndex = 106
        Me.Button3.Text = "Crea"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'messaggio
        '
        Me.messaggio.BackColor = System.Drawing.Color.White
        Me.messaggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.messaggio.Location = New System.Drawing.Point(491, 594)
        Me.messaggio.Name = "messaggio"
        Me.messaggio.Size = New System.Drawing.Size(319, 129)
        Me.messaggio.TabIndex = 107
        Me.messaggio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.messaggio.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(274, 189)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(278, 20)
        Me.Label4.TabIndex = 108
        Me.Label4.Text = "Larghezza <TABLE>    HTML  (%)"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(571, 182)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(47, 31)
        Me.TextBox1.TabIndex = 109
        Me.TextBox1.Text = "50"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(571, 219)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(47, 29)
        Me.TextBox2.TabIndex = 112
        Me.TextBox2.Text = "100"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(274, 222)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(296, 20)
        Me.Label5.TabIndex = 111
        Me.Label5.Text = "Grandezza Contenitore Foto  <TD> "
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox1.Location = New System.Drawing.Point(533, 471)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox1.Size = New System.Drawing.Size(113, 24)
        Me.CheckBox1.TabIndex = 113
        Me.CheckBox1.Text = "                 "
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(288, 461)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(310, 53)
        Me.Label6.TabIndex = 114
        Me.Label6.Text = "Visualizza Pagine create a fine elaborazione (HTML/PDF)"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(260, 292)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox2.Size = New System.Drawing.Size(305, 24)
        Me.CheckBox2.TabIndex = 115
        Me.CheckBox2.Text = "Scrivi riferimenti ad Email e Pec     "
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(286, 370)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox3.Size = New System.Drawing.Size(141, 24)
        Me.CheckBox3.TabIndex = 116
        Me.CheckBox3.Text = "Body Colorato"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(292, 415)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(36, 28)
        Me.Button4.TabIndex = 117
        Me.Button4.Tag = "1"
        Me.Button4.UseVisualStyleBackColor = False
        Me.Button4.Visible = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button5.Location = New System.Drawing.Point(349, 415)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(36, 28)
        Me.Button5.TabIndex = 118
        Me.Button5.Tag = "2"
        Me.Button5.UseVisualStyleBackColor = False
        Me.Button5.Visible = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button7.Location = New System.Drawing.Point(401, 415)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(36, 28)
        Me.Button7.TabIndex = 119
        Me.Button7.Tag = "3"
        Me.Button7.UseVisualStyleBackColor = False
        Me.Button7.Visible = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button8.Location = New System.Drawing.Point(449, 415)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(36, 28)
        Me.Button8.TabIndex = 120
        Me.Button8.Tag = "4"
        Me.Button8.UseVisualStyleBackColor = False
        Me.Button8.Visible = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button9.Location = New System.Drawing.Point(509, 415)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(36, 28)
        Me.Button9.TabIndex = 121
        Me.Button9.Tag = "5"
        Me.Button9.UseVisualStyleBackColor = False
        Me.Button9.Visible = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button10.Location = New System.Drawing.Point(571, 415)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(36, 28)
        Me.Button10.TabIndex = 122
        Me.Button10.Tag = "6"
        Me.Button10.UseVisualStyleBackColor = False
        Me.Button10.Visible = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button11.Location = New System.Drawing.Point(627, 415)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(36, 28)
        Me.Button11.TabIndex = 123
        Me.Button11.Tag = "7"
        Me.Button11.UseVisualStyleBackColor = False
        Me.Button11.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(441, 370)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(166, 20)
        Me.TextBox3.TabIndex = 124
        Me.TextBox3.Visible = False
        '
        'Rosa
        '
        Me.Rosa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Rosa.Location = New System.Drawing.Point(628, 365)
        Me.Rosa.Name = "Rosa"
        Me.Rosa.Size = New System.Drawing.Size(36, 28)
        Me.Rosa.TabIndex = 131
        Me.Rosa.UseVisualStyleBackColor = False
        Me.Rosa.Visible = False
        '
        'Viola
        '
        Me.Viola.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Viola.Location = New System.Drawing.Point(628, 365)
        Me.Viola.Name = "Viola"
        Me.Viola.Size = New System.Drawing.Size(36, 28)
        Me.Viola.TabIndex = 130
        Me.Viola.Tag = "6"
        Me.Viola.UseVisualStyleBackColor = False
        Me.Viola.Visible = False
        '
        'Celeste
        '
        Me.Celeste.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Celeste.Location = New System.Drawing.Point(628, 367)
        Me.Celeste.Name = "Celeste"
        Me.Celeste.Size = New System.Drawing.Size(36, 28)
        Me.Celeste.TabIndex = 129
        Me.Celeste.Tag = "5"
        Me.Celeste.UseVisualStyleBackColor = False
        Me.Celeste.Visible = False
        '
        'Verde
        '
        Me.Verde.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Verde.Location = New System.Drawing.Point(628, 366)
        Me.Verde.Name = "Verde"
        Me.Verde.Size = New System.Drawing.Size(36, 28)
        Me.Verde.TabIndex = 128
        Me.Verde.Tag = "4"
        Me.Verde.UseVisualStyleBackColor = False
        Me.Verde.Visible = False
        '
        'Giallo
        '
        Me.Giallo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Giallo.Location = New System.Drawing.Point(628, 365)
        Me.Giallo.Name = "Giallo"
        Me.Giallo.Size = New System.Drawing.Size(36, 28)
        Me.Giallo.TabIndex = 127
        Me.Giallo.Tag = "3"
        Me.Giallo.UseVisualStyleBackColor = False
        Me.Giallo.Visible = False
        '
        'Arancio
        '
        Me.Arancio.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Arancio.Location = New System.Drawing.Point(628, 365)
        Me.Arancio.Name = "Arancio"
        Me.Arancio.Size = New System.Drawing.Size(36, 28)
        Me.Arancio.TabIndex = 126
        Me.Arancio.Tag = "2"
        Me.Arancio.UseVisualStyleBackColor = False
        Me.Arancio.Visible = False
        '
        'Nero
        '
        Me.Nero.BackColor = System.Drawing.Color.Black
        Me.Nero.Location = New System.Drawing.Point(628, 366)
        Me.Nero.Name = "Nero"
        Me.Nero.Size = New System.Drawing.Size(36, 28)
        Me.Nero.TabIndex = 125
        Me.Nero.UseVisualStyleBackColor = False
        Me.Nero.Visible = False
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox4.Location = New System.Drawing.Point(344, 508)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox4.Size = New System.Drawing.Size(302, 24)
        Me.CheckBox4.TabIndex = 132
        Me.CheckBox4.Text = "    Stampa in unica Pagina             "
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(571, 322)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(47, 31)
        Me.TextBox4.TabIndex = 134
        Me.TextBox4.Text = "4"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(274, 329)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(296, 20)
        Me.Label7.TabIndex = 133
        Me.Label7.Text = "Numero Colonne per pagina (max 4)"
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(571, 254)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(47, 31)
        Me.TextBox5.TabIndex = 136
        Me.TextBox5.Text = "200"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(274, 261)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(241, 20)
        Me.Label8.TabIndex = 135
        Me.Label8.Text = "Grandezza Immagine in Pixel"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6.Location = New System.Drawing.Point(278, 155)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox6.Size = New System.Drawing.Size(217, 22)
        Me.CheckBox6.TabIndex = 1
        Me.CheckBox6.Text = "PDF con Indice di ricerca"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'File1
        '
        Me.File1.FormattingEnabled = True
        Me.File1.Location = New System.Drawing.Point(61, 385)
        Me.File1.Name = "File1"
        Me.File1.Pattern = "*.jpg"
        Me.File1.Size = New System.Drawing.Size(193, 147)
        Me.File1.TabIndex = 139
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(16, 699)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(469, 23)
        Me.ProgressBar1.TabIndex = 140
        Me.ProgressBar1.Visible = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(861, 732)
        Me.ShapeContainer1.TabIndex = 141
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 281
        Me.LineShape1.X2 = 663
        Me.LineShape1.Y1 = 178
        Me.LineShape1.Y2 = 178
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Epiphone
        Me.PictureBox1.Location = New System.Drawing.Point(699, 129)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(150, 424)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 142
        Me.PictureBox1.TabStop = False
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(61, 538)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(193, 31)
        Me.TextBox6.TabIndex = 143
        Me.TextBox6.Text = "*.jpg"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HTML
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(861, 732)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.File1)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.Rosa)
        Me.Controls.Add(Me.Viola)
        Me.Controls.Add(Me.Celeste)
        Me.Controls.Add(Me.Verde)
        Me.Controls.Add(Me.Giallo)
        Me.Controls.Add(Me.Arancio)
        Me.Controls.Add(Me.Nero)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.FileListBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.Dir1)
        Me.Controls.Add(Me.Drive1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.messaggio)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HTML"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scrive in  HTML il  manuale  Accordi"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
