Partial Class TastieraVerticale
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TastieraVerticale))
        Me.A41.Image = Global.Chitarra.My.Resources.Resources._41
        Me.A41.Location = New System.Drawing.Point(64, 137)
        Me.A41.Name = "A41"
        Me.A41.Size = New System.Drawing.Size(253, 43)
        Me.A41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.A41.TabIndex = 944
        Me.A41.TabStop = False
        Me.A41.Tag = ""
        Me.A40.Image = Global.Chitarra.My.Resources.Resources._40
        Me.A40.Location = New System.Drawing.Point(64, 137)
        Me.A40.Name = "A40"
        Me.A40.Size = New System.Drawing.Size(253, 42)
        Me.A40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.A40.TabIndex = 943
        Me.A40.TabStop = False
        Me.A40.Tag = ""
        Me.A32.Image = Global.Chitarra.My.Resources.Resources._32
        Me.A32.Location = New System.Drawing.Point(64, 137)
        Me.A32.Name = "A32"
        Me.A32.Size = New System.Drawing.Size(253, 43)
        Me.A32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.A32.TabIndex = 942
        Me.A32.TabStop = False
        Me.A32.Tag = ""
        Me.A31.Image = Global.Chitarra.My.Resources.Resources._31
        Me.A31.Location = New System.Drawing.Point(64, 137)
        Me.A31.Name = "A31"
        Me.A31.Size = New System.Drawing.Size(253, 43)
        Me.A31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.A31.TabIndex = 941
        Me.A31.TabStop = False
        Me.A31.Tag = ""
        Me.A30.Image = Global.Chitarra.My.Resources.Resources._30
        Me.A30.Location = New System.Drawing.Point(64, 137)
        Me.A30.Name = "A30"
        Me.A30.Size = New System.Drawing.Size(252, 43)
        Me.A30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.A30.TabIndex = 940
        Me.A30.TabStop = False
        Me.A30.Tag = ""
        Me.A50.Image = Global.Chitarra.My.Resources.Resources._50
        Me.A50.Location = New System.Drawing.Point(64, 137)
        Me.A50.Name = "A50"
        Me.A50.Size = New System.Drawing.Size(253, 43)
        Me.A50.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.A50.TabIndex = 930
        Me.A50.TabStop = False
        Me.A50.Tag = ""
        '
        'TextBox12
        '
        Me.TextBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.Location = New System.Drawing.Point(572, 230)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(361, 31)
        Me.TextBox12.TabIndex = 929
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(904, 342)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(184, 33)
        Me.Button2.TabIndex = 928
        Me.Button2.Text = "Togli Filtro"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(714, 344)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(184, 31)
        Me.Button1.TabIndex = 927
        Me.Button1.Text = "Filtra Gruppo"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Maggiore", "maj7", "maj9", "maj11", "maj13", "maj9 # 11", "maj13 # 11", "6", "add9", "6add9", "maj7b5", "maj7 # 5", "Minore", "m7", "m9", "m11", "m13", "m6", "madd9", "m6add9", "mmaj7", "mmaj9", "m7b5", "m7 # 5", "7", "9", "11", "13", "7sus4", "7b5", "7 # 5", "7b9", "7 # 9", "7 (b5, b9)", "7 (b5,  # 9)", "7 (# 5, b9)", "7 ( # 5, # 9)", "9b5", "9 # 5", "13  #  11", "13b9", "11b9", "aug", "dim", "dim7", "5", "sus4", "sus2", "sus2sus4", "-5"})
        Me.ComboBox2.Location = New System.Drawing.Point(535, 344)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(144, 31)
        Me.ComboBox2.TabIndex = 926
        Me.ComboBox2.Text = "Maggiore"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(532, 317)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 16)
        Me.Label16.TabIndex = 925
        Me.Label16.Text = "Tonalità"
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"DO", "DO#/REb", "RE", "RE#/MIb", "MI", "FA", "FA#/SOLb", "SOL", "SOL#/LAb", "LA", "LA#/SIb", "SI"})
        Me.ComboBox1.Location = New System.Drawing.Point(410, 344)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(103, 31)
        Me.ComboBox1.TabIndex = 924
        Me.ComboBox1.Text = "DO"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(407, 317)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(81, 16)
        Me.Label15.TabIndex = 923
        Me.Label15.Text = "Nota Base"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.Yellow
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox2.Location = New System.Drawing.Point(202, 53)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(113, 24)
        Me.CheckBox2.TabIndex = 921
        Me.CheckBox2.Text = "Variazione"
        Me.CheckBox2.UseVisualStyleBackColor = False
        Me.CheckBox2.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(572, 67)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(509, 157)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 922
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Tag = "NO"
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox3.Location = New System.Drawing.Point(136, 53)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(42, 24)
        Me.TextBox3.TabIndex = 909
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox11
        '
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.Location = New System.Drawing.Point(45, 668)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(264, 29)
        Me.TextBox11.TabIndex = 920
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox11.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!, System.Drawing.FontStyle.Bold)
        Me.Label14.Location = New System.Drawing.Point(42, 644)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(127, 17)
        Me.Label14.TabIndex = 919
        Me.Label14.Text = "Nome file creato"
        Me.Label14.Visible = False
        '
        'LblStatus
        '
        Me.LblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStatus.Location = New System.Drawing.Point(572, 599)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(361, 31)
        Me.LblStatus.TabIndex = 916
        Me.LblStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(820, 186)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(157, 17)
        Me.CheckBox1.TabIndex = 915
        Me.CheckBox1.Text = "Visualizza Immagine salvata"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'Button43
        '
        Me.Button43.Image = Global.Chitarra.My.Resources.Resources.last
        Me.Button43.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button43.Location = New System.Drawing.Point(800, 634)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(42, 35)
        Me.Button43.TabIndex = 914
        Me.Button43.UseVisualStyleBackColor = True
        '
        'Button42
        '
        Me.Button42.Image = Global.Chitarra.My.Resources.Resources.first
        Me.Button42.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button42.Location = New System.Drawing.Point(687, 635)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(42, 35)
        Me.Button42.TabIndex = 913
        Me.Button42.UseVisualStyleBackColor = True
        '
        'Button41
        '
        Me.Button41.Image = Global.Chitarra.My.Resources.Resources.ARROW6A
        Me.Button41.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button41.Location = New System.Drawing.Point(766, 635)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(42, 35)
        Me.Button41.TabIndex = 912
        Me.Button41.UseVisualStyleBackColor = True
        '
        'Button40
        '
        Me.Button40.Image = Global.Chitarra.My.Resources.Resources.ARROW6B
        Me.Button40.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button40.Location = New System.Drawing.Point(727, 636)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(42, 35)
        Me.Button40.TabIndex = 911
        Me.Button40.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(63, 575)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(255, 24)
        Me.TextBox4.TabIndex = 910
        Me.TextBox4.Text = "DO#REb MAJ7 (9B,5#)"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(43, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(97, 25)
        Me.Label4.TabIndex = 908
        Me.Label4.Text = "Tasto n. "
        '
        'B0
        '
        Me.B0.BackColor = System.Drawing.Color.Black
        Me.B0.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.B0.Location = New System.Drawing.Point(244, 111)
        Me.B0.Name = "B0"
        Me.B0.Size = New System.Drawing.Size(21, 23)
        Me.B0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.B0.TabIndex = 907
        Me.B0.TabStop = False
        Me.B0.Tag = "B0"
        Me.B0.Visible = False
        '
        'B6
        '
        Me.B6.Image = CType(resources.GetObject("B6.Image"), System.Drawing.Image)
        Me.B6.Location = New System.Drawing.Point(244, 488)
        Me.B6.Name = "B6"
        Me.B6.Size = New System.Drawing.Size(28, 28)
        Me.B6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.B6.TabIndex = 906
        Me.B6.TabStop = False
        Me.B6.Tag = "B6"
        Me.B6.Visible = False
        '
        'B5
        '
        Me.B5.Image = CType(resources.GetObject("B5.Image"), System.Drawing.Image)
        Me.B5.Location = New System.Drawing.Point(244, 413)
        Me.B5.Name = "B5"
        Me.B5.Size = New System.Drawing.Size(28, 28)
        Me.B5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.B5.TabIndex = 905
        Me.B5.TabStop = False
        Me.B5.Tag = "B5"
        Me.B5.Visible = False
        '
        'B4
        '
        Me.B4.Image = CType(resources.GetObject("B4.Image"), System.Drawing.Image)
        Me.B4.Location = New System.Drawing.Point(244, 344)
        Me.B4.Name = "B4"
        Me.B4.Size = New System.Drawing.Size(28, 28)
        Me.B4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.B4.TabIndex = 904
        Me.B4.TabStop = False
        Me.B4.Tag = "B4"
        Me.B4.Visible = False
        '
        'B3
        '
        Me.B3.Image = CType(resources.GetObject("B3.Image"), System.Drawing.Image)
        Me.B3.Location = New System.Drawing.Point(244, 279)
        Me.B3.Name = "B3"
        Me.B3.Size = New System.Drawing.Size(28, 28)
        Me.B3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.B3.TabIndex = 903
        Me.B3.TabStop = False
        Me.B3.Tag = "B3"
        Me.B3.Visible = False
        '
        'B2
        '
        Me.B2.Image = CType(resources.GetObject("B2.Image"), System.Drawing.Image)
        Me.B2.Location = New System.Drawing.Point(244, 216)
        Me.B2.Name = "B2"
        Me.B2.Size = New System.Drawing.Size(28, 28)
        Me.B2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.B2.TabIndex = 902
        Me.B2.TabStop = False
        Me.B2.Tag = "B2"
        Me.B2.Visible = False
        '
        'B1
        '
        Me.B1.Image = CType(resources.GetObject("B1.Image"), System.Drawing.Image)
        Me.B1.Location = New System.Drawing.Point(244, 146)
        Me.B1.Name = "B1"
        Me.B1.Size = New System.Drawing.Size(28, 28)
        Me.B1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.B1.TabIndex = 901
        Me.B1.TabStop = False
        Me.B1.Tag = "B1"
        Me.B1.Visible = False
        '
        'G0
        '
        Me.G0.BackColor = System.Drawing.Color.Black
        Me.G0.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.G0.Location = New System.Drawing.Point(203, 111)
        Me.G0.Name = "G0"
        Me.G0.Size = New System.Drawing.Size(21, 23)
        Me.G0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.G0.TabIndex = 900
        Me.G0.TabStop = False
        Me.G0.Tag = "G0"
        Me.G0.Visible = False
        '
        'G6
        '
        Me.G6.Image = CType(resources.GetObject("G6.Image"), System.Drawing.Image)
        Me.G6.Location = New System.Drawing.Point(202, 488)
        Me.G6.Name = "G6"
        Me.G6.Size = New System.Drawing.Size(28, 28)
        Me.G6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.G6.TabIndex = 899
        Me.G6.TabStop = False
        Me.G6.Tag = "G6"
        Me.G6.Visible = False
        '
        'G5
        '
        Me.G5.Image = CType(resources.GetObject("G5.Image"), System.Drawing.Image)
        Me.G5.Location = New System.Drawing.Point(202, 413)
        Me.G5.Name = "G5"
        Me.G5.Size = New System.Drawing.Size(28, 28)
        Me.G5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.G5.TabIndex = 898
        Me.G5.TabStop = False
        Me.G5.Tag = "G5"
        Me.G5.Visible = False
        '
        'G4
        '
        Me.G4.Image = CType(resources.GetObject("G4.Image"), System.Drawing.Image)
        Me.G4.Location = New System.Drawing.Point(202, 344)
        Me.G4.Name = "G4"
        Me.G4.Size = New System.Drawing.Size(28, 28)
        Me.G4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.G4.TabIndex = 897
        Me.G4.TabStop = False
        Me.G4.Tag = "G4"
        Me.G4.Visible = False
        '
        'G3
        '
        Me.G3.Image = CType(resources.GetObject("G3.Image"), System.Drawing.Image)
        Me.G3.Location = New System.Drawing.Point(202, 279)
        Me.G3.Name = "G3"
        Me.G3.Size = New System.Drawing.Size(28, 28)
        Me.G3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.G3.TabIndex = 896
        Me.G3.TabStop = False
        Me.G3.Tag = "G3"
        Me.G3.Visible = False
        '
        'G2
        '
        Me.G2.Image = CType(resources.GetObject("G2.Image"), System.Drawing.Image)
        Me.G2.Location = New System.Drawing.Point(202, 216)
        Me.G2.Name = "G2"
        Me.G2.Size = New System.Drawing.Size(28, 28)
        Me.G2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.G2.TabIndex = 895
        Me.G2.TabStop = False
        Me.G2.Tag = "G2"
        Me.G2.Visible = False
        '
        'G1
        '
        Me.G1.Image = CType(resources.GetObject("G1.Image"), System.Drawing.Image)
        Me.G1.Location = New System.Drawing.Point(202, 146)
        Me.G1.Name = "G1"
        Me.G1.Size = New System.Drawing.Size(28, 28)
        Me.G1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.G1.TabIndex = 894
        Me.G1.TabStop = False
        Me.G1.Tag = "G1"
        Me.G1.Visible = False
        '
        'D0
        '
        Me.D0.BackColor = System.Drawing.Color.Black
        Me.D0.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.D0.Location = New System.Drawing.Point(154, 111)
        Me.D0.Name = "D0"
        Me.D0.Size = New System.Drawing.Size(21, 23)
        Me.D0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.D0.TabIndex = 893
        Me.D0.TabStop = False
        Me.D0.Tag = "D0"
        Me.D0.Visible = False
        '
        'D6
        '
        Me.D6.Image = CType(resources.GetObject("D6.Image"), System.Drawing.Image)
        Me.D6.Location = New System.Drawing.Point(152, 488)
        Me.D6.Name = "D6"
        Me.D6.Size = New System.Drawing.Size(28, 28)
        Me.D6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.D6.TabIndex = 892
        Me.D6.TabStop = False
        Me.D6.Tag = "D6"
        Me.D6.Visible = False
        '
        'D5
        '
        Me.D5.Image = CType(resources.GetObject("D5.Image"), System.Drawing.Image)
        Me.D5.Location = New System.Drawing.Point(152, 413)
        Me.D5.Name = "D5"
        Me.D5.Size = New System.Drawing.Size(28, 28)
        Me.D5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.D5.TabIndex = 891
        Me.D5.TabStop = False
        Me.D5.Tag = "D5"
        Me.D5.Visible = False
        '
        'D4
        '
        Me.D4.Image = CType(resources.GetObject("D4.Image"), System.Drawing.Image)
        Me.D4.Location = New System.Drawing.Point(152, 344)
        Me.D4.Name = "D4"
        Me.D4.Size = New System.Drawing.Size(28, 28)
        Me.D4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.D4.TabIndex = 890
        Me.D4.TabStop = False
        Me.D4.Tag = "D4"
        Me.D4.Visible = False
        '
        'D3
        '
        Me.D3.Image = CType(resources.GetObject("D3.Image"), System.Drawing.Image)
        Me.D3.Location = New System.Drawing.Point(152, 279)
        Me.D3.Name = "D3"
        Me.D3.Size = New System.Drawing.Size(28, 28)
        Me.D3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.D3.TabIndex = 889
        Me.D3.TabStop = False
        Me.D3.Tag = "D3"
        Me.D3.Visible = False
        '
        'D2
        '
        Me.D2.Image = CType(resources.GetObject("D2.Image"), System.Drawing.Image)
        Me.D2.Location = New System.Drawing.Point(152, 216)
        Me.D2.Name = "D2"
        Me.D2.Size = New System.Drawing.Size(28, 28)
        Me.D2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.D2.TabIndex = 888
        Me.D2.TabStop = False
        Me.D2.Tag = "D2"
        Me.D2.Visible = False
        '
        'D1
        '
        Me.D1.Image = CType(resources.GetObject("D1.Image"), System.Drawing.Image)
        Me.D1.Location = New System.Drawing.Point(152, 146)
        Me.D1.Name = "D1"
        Me.D1.Size = New System.Drawing.Size(28, 28)
        Me.D1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.D1.TabIndex = 887
        Me.D1.TabStop = False
        Me.D1.Tag = "D1"
        Me.D1.Visible = False
        '
        'A0
        '
        Me.A0.BackColor = System.Drawing.Color.Black
        Me.A0.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.A0.Location = New System.Drawing.Point(112, 111)
        Me.A0.Name = "A0"
        Me.A0.Size = New System.Drawing.Size(21, 23)
        Me.A0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.A0.TabIndex = 886
        Me.A0.TabStop = False
        Me.A0.Tag = ""
        Me.A0.Visible = False
        '
        'A6
        '
        Me.A6.Image = CType(resources.GetObject("A6.Image"), System.Drawing.Image)
        Me.A6.Location = New System.Drawing.Point(112, 488)
        Me.A6.Name = "A6"
        Me.A6.Size = New System.Drawing.Size(28, 28)
        Me.A6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.A6.TabIndex = 885
        Me.A6.TabStop = False
        Me.A6.Tag = "A6"
        Me.A6.Visible = False
        '
        'A5
        '
        Me.A5.Image = CType(resources.GetObject("A5.Image"), System.Drawing.Image)
        Me.A5.Location = New System.Drawing.Point(112, 413)
        Me.A5.Name = "A5"
        Me.A5.Size = New System.Drawing.Size(28, 28)
        Me.A5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.A5.TabIndex = 884
        Me.A5.TabStop = False
        Me.A5.Tag = "A5"
        Me.A5.Visible = False
        '
        'A4
        '
        Me.A4.Image = CType(resources.GetObject("A4.Image"), System.Drawing.Image)
        Me.A4.Location = New System.Drawing.Point(112, 344)
        Me.A4.Name = "A4"
        Me.A4.Size = New System.Drawing.Size(28, 28)
        Me.A4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.A4.TabIndex = 883
        Me.A4.TabStop = False
        Me.A4.Tag = "A4"
        Me.A4.Visible = False
        '
        'A3
        '
        Me.A3.Image = CType(resources.GetObject("A3.Image"), System.Drawing.Image)
        Me.A3.Location = New System.Drawing.Point(112, 279)
        Me.A3.Name = "A3"
        Me.A3.Size = New System.Drawing.Size(28, 28)
        Me.A3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.A3.TabIndex = 882
        Me.A3.TabStop = False
        Me.A3.Tag = "A3"
        Me.A3.Visible = False
        '
        'A2
        '
        Me.A2.Image = CType(resources.GetObject("A2.Image"), System.Drawing.Image)
        Me.A2.Location = New System.Drawing.Point(112, 216)
        Me.A2.Name = "A2"
        Me.A2.Size = New System.Drawing.Size(28, 28)
        Me.A2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.A2.TabIndex = 881
        Me.A2.TabStop = False
        Me.A2.Tag = "A2"
        Me.A2.Visible = False
        '
        'A1
        '
        Me.A1.Image = CType(resources.GetObject("A1.Image"), System.Drawing.Image)
        Me.A1.Location = New System.Drawing.Point(112, 146)
        Me.A1.Name = "A1"
        Me.A1.Size = New System.Drawing.Size(28, 28)
        Me.A1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.A1.TabIndex = 880
        Me.A1.TabStop = False
        Me.A1.Tag = "A1"
        Me.A1.Visible = False
        '
        'E60
        '
        Me.E60.BackColor = System.Drawing.Color.Black
        Me.E60.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.E60.Location = New System.Drawing.Point(73, 111)
        Me.E60.Name = "E60"
        Me.E60.Size = New System.Drawing.Size(21, 23)
        Me.E60.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.E60.TabIndex = 879
        Me.E60.TabStop = False
        Me.E60.Tag = "E60"
        Me.E60.Visible = False
        '
        'E66
        '
        Me.E66.Image = CType(resources.GetObject("E66.Image"), System.Drawing.Image)
        Me.E66.Location = New System.Drawing.Point(73, 488)
        Me.E66.Name = "E66"
        Me.E66.Size = New System.Drawing.Size(28, 28)
        Me.E66.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.E66.TabIndex = 878
        Me.E66.TabStop = False
        Me.E66.Tag = "E66"
        Me.E66.Visible = False
        '
        'E65
        '
        Me.E65.Image = CType(resources.GetObject("E65.Image"), System.Drawing.Image)
        Me.E65.Location = New System.Drawing.Point(69, 413)
        Me.E65.Name = "E65"
        Me.E65.Size = New System.Drawing.Size(28, 28)
        Me.E65.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.E65.TabIndex = 877
        Me.E65.TabStop = False
        Me.E65.Tag = "E65"
        Me.E65.Visible = False
        '
        'E64
        '
        Me.E64.Image = CType(resources.GetObject("E64.Image"), System.Drawing.Image)
        Me.E64.Location = New System.Drawing.Point(73, 344)
        Me.E64.Name = "E64"
        Me.E64.Size = New System.Drawing.Size(28, 28)
        Me.E64.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.E64.TabIndex = 876
        Me.E64.TabStop = False
        Me.E64.Tag = "E64"
        Me.E64.Visible = False
        '
        'E63
        '
        Me.E63.Image = CType(resources.GetObject("E63.Image"), System.Drawing.Image)
        Me.E63.Location = New System.Drawing.Point(69, 279)
        Me.E63.Name = "E63"
        Me.E63.Size = New System.Drawing.Size(28, 28)
        Me.E63.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.E63.TabIndex = 875
        Me.E63.TabStop = False
        Me.E63.Tag = "E63"
        Me.E63.Visible = False
        '
        'E62
        '
        Me.E62.Image = CType(resources.GetObject("E62.Image"), System.Drawing.Image)
        Me.E62.Location = New System.Drawing.Point(69, 216)
        Me.E62.Name = "E62"
        Me.E62.Size = New System.Drawing.Size(28, 28)
        Me.E62.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.E62.TabIndex = 874
        Me.E62.TabStop = False
        Me.E62.Tag = "E62"
        Me.E62.Visible = False
        '
        'E61
        '
        Me.E61.Image = CType(resources.GetObject("E61.Image"), System.Drawing.Image)
        Me.E61.Location = New System.Drawing.Point(69, 146)
        Me.E61.Name = "E61"
        Me.E61.Size = New System.Drawing.Size(28, 28)
        Me.E61.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.E61.TabIndex = 873
        Me.E61.TabStop = False
        Me.E61.Tag = "E61"
        Me.E61.Visible = False
        '
        'E10
        '
        Me.E10.BackColor = System.Drawing.Color.Black
        Me.E10.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.E10.Location = New System.Drawing.Point(288, 111)
        Me.E10.Name = "E10"
        Me.E10.Size = New System.Drawing.Size(21, 23)
        Me.E10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.E10.TabIndex = 872
        Me.E10.TabStop = False
        Me.E10.Tag = "E10"
        Me.E10.Visible = False
        '
        'E16
        '
        Me.E16.Image = CType(resources.GetObject("E16.Image"), System.Drawing.Image)
        Me.E16.Location = New System.Drawing.Point(284, 488)
        Me.E16.Name = "E16"
        Me.E16.Size = New System.Drawing.Size(28, 28)
        Me.E16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.E16.TabIndex = 871
        Me.E16.TabStop = False
        Me.E16.Tag = "E16"
        Me.E16.Visible = False
        '
        'E15
        '
        Me.E15.Image = CType(resources.GetObject("E15.Image"), System.Drawing.Image)
        Me.E15.Location = New System.Drawing.Point(284, 413)
        Me.E15.Name = "E15"
        Me.E15.Size = New System.Drawing.Size(28, 28)
        Me.E15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.E15.TabIndex = 870
        Me.E15.TabStop = False
        Me.E15.Tag = "E15"
        Me.E15.Visible = False
        '
        'E14
        '
        Me.E14.Image = CType(resources.GetObject("E14.Image"), System.Drawing.Image)
        Me.E14.Location = New System.Drawing.Point(284, 344)
        Me.E14.Name = "E14"
        Me.E14.Size = New System.Drawing.Size(28, 28)
        Me.E14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.E14.TabIndex = 869
        Me.E14.TabStop = False
        Me.E14.Tag = "E14"
        Me.E14.Visible = False
        '
        'E13
        '
        Me.E13.Image = CType(resources.GetObject("E13.Image"), System.Drawing.Image)
        Me.E13.Location = New System.Drawing.Point(284, 279)
        Me.E13.Name = "E13"
        Me.E13.Size = New System.Drawing.Size(28, 28)
        Me.E13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.E13.TabIndex = 868
        Me.E13.TabStop = False
        Me.E13.Tag = "E13"
        Me.E13.Visible = False
        '
        'E12
        '
        Me.E12.Image = CType(resources.GetObject("E12.Image"), System.Drawing.Image)
        Me.E12.Location = New System.Drawing.Point(284, 216)
        Me.E12.Name = "E12"
        Me.E12.Size = New System.Drawing.Size(28, 28)
        Me.E12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.E12.TabIndex = 867
        Me.E12.TabStop = False
        Me.E12.Tag = "E12"
        Me.E12.Visible = False
        '
        'E11
        '
        Me.E11.Image = CType(resources.GetObject("E11.Image"), System.Drawing.Image)
        Me.E11.Location = New System.Drawing.Point(284, 146)
        Me.E11.Name = "E11"
        Me.E11.Size = New System.Drawing.Size(28, 28)
        Me.E11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.E11.TabIndex = 866
        Me.E11.TabStop = False
        Me.E11.Tag = "E11"
        Me.E11.Visible = False
        '
        'PictureBox195
        '
        Me.PictureBox195.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox195.Image = CType(resources.GetObject("PictureBox195.Image"), System.Drawing.Image)
        Me.PictureBox195.Location = New System.Drawing.Point(388, 549)
        Me.PictureBox195.Name = "PictureBox195"
        Me.PictureBox195.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox195.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox195.TabIndex = 864
        Me.PictureBox195.TabStop = False
        Me.PictureBox195.Tag = "MI0"
        Me.PictureBox195.Visible = False
        '
        'PictureBox194
        '
        Me.PictureBox194.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox194.Image = CType(resources.GetObject("PictureBox194.Image"), System.Drawing.Image)
        Me.PictureBox194.Location = New System.Drawing.Point(388, 518)
        Me.PictureBox194.Name = "PictureBox194"
        Me.PictureBox194.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox194.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox194.TabIndex = 863
        Me.PictureBox194.TabStop = False
        Me.PictureBox194.Tag = "LA0"
        Me.PictureBox194.Visible = False
        '
        'PictureBox193
        '
        Me.PictureBox193.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox193.Image = CType(resources.GetObject("PictureBox193.Image"), System.Drawing.Image)
        Me.PictureBox193.Location = New System.Drawing.Point(388, 489)
        Me.PictureBox193.Name = "PictureBox193"
        Me.PictureBox193.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox193.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox193.TabIndex = 862
        Me.PictureBox193.TabStop = False
        Me.PictureBox193.Tag = "RE0"
        Me.PictureBox193.Visible = False
        '
        'PictureBox192
        '
        Me.PictureBox192.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox192.Image = CType(resources.GetObject("PictureBox192.Image"), System.Drawing.Image)
        Me.PictureBox192.Location = New System.Drawing.Point(388, 460)
        Me.PictureBox192.Name = "PictureBox192"
        Me.PictureBox192.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox192.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox192.TabIndex = 861
        Me.PictureBox192.TabStop = False
        Me.PictureBox192.Tag = "SOL0"
        Me.PictureBox192.Visible = False
        '
        'PictureBox191
        '
        Me.PictureBox191.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox191.Image = CType(resources.GetObject("PictureBox191.Image"), System.Drawing.Image)
        Me.PictureBox191.Location = New System.Drawing.Point(388, 430)
        Me.PictureBox191.Name = "PictureBox191"
        Me.PictureBox191.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox191.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox191.TabIndex = 860
        Me.PictureBox191.TabStop = False
        Me.PictureBox191.Tag = "SI0"
        Me.PictureBox191.Visible = False
        '
        'PictureBox190
        '
        Me.PictureBox190.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox190.Image = CType(resources.GetObject("PictureBox190.Image"), System.Drawing.Image)
        Me.PictureBox190.Location = New System.Drawing.Point(388, 400)
        Me.PictureBox190.Name = "PictureBox190"
        Me.PictureBox190.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox190.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox190.TabIndex = 859
        Me.PictureBox190.TabStop = False
        Me.PictureBox190.Tag = "MIC0"
        Me.PictureBox190.Visible = False
        '
        'PictureBox167
        '
        Me.PictureBox167.Image = CType(resources.GetObject("PictureBox167.Image"), System.Drawing.Image)
        Me.PictureBox167.Location = New System.Drawing.Point(1239, 529)
        Me.PictureBox167.Name = "PictureBox167"
        Me.PictureBox167.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox167.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox167.TabIndex = 858
        Me.PictureBox167.TabStop = False
        Me.PictureBox167.Tag = "MI23"
        Me.PictureBox167.Visible = False
        '
        'PictureBox168
        '
        Me.PictureBox168.Image = CType(resources.GetObject("PictureBox168.Image"), System.Drawing.Image)
        Me.PictureBox168.Location = New System.Drawing.Point(1216, 529)
        Me.PictureBox168.Name = "PictureBox168"
        Me.PictureBox168.Size = New System.Drawing.Size(17, 21)
        Me.PictureBox168.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox168.TabIndex = 857
        Me.PictureBox168.TabStop = False
        Me.PictureBox168.Tag = "MI22"
        Me.PictureBox168.Visible = False
        '
        'PictureBox169
        '
        Me.PictureBox169.Image = CType(resources.GetObject("PictureBox169.Image"), System.Drawing.Image)
        Me.PictureBox169.Location = New System.Drawing.Point(1193, 529)
        Me.PictureBox169.Name = "PictureBox169"
        Me.PictureBox169.Size = New System.Drawing.Size(17, 21)
        Me.PictureBox169.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox169.TabIndex = 856
        Me.PictureBox169.TabStop = False
        Me.PictureBox169.Tag = "MI21"
        Me.PictureBox169.Visible = False
        '
        'PictureBox170
        '
        Me.PictureBox170.Image = CType(resources.GetObject("PictureBox170.Image"), System.Drawing.Image)
        Me.PictureBox170.Location = New System.Drawing.Point(1168, 529)
        Me.PictureBox170.Name = "PictureBox170"
        Me.PictureBox170.Size = New System.Drawing.Size(19, 21)
        Me.PictureBox170.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox170.TabIndex = 855
        Me.PictureBox170.TabStop = False
        Me.PictureBox170.Tag = "MI20"
        Me.PictureBox170.Visible = False
        '
        'PictureBox171
        '
        Me.PictureBox171.Image = CType(resources.GetObject("PictureBox171.Image"), System.Drawing.Image)
        Me.PictureBox171.Location = New System.Drawing.Point(1144, 529)
        Me.PictureBox171.Name = "PictureBox171"
        Me.PictureBox171.Size = New System.Drawing.Size(18, 21)
        Me.PictureBox171.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox171.TabIndex = 854
        Me.PictureBox171.TabStop = False
        Me.PictureBox171.Tag = "MI19"
        Me.PictureBox171.Visible = False
        '
        'PictureBox172
        '
        Me.PictureBox172.Image = CType(resources.GetObject("PictureBox172.Image"), System.Drawing.Image)
        Me.PictureBox172.Location = New System.Drawing.Point(1122, 529)
        Me.PictureBox172.Name = "PictureBox172"
        Me.PictureBox172.Size = New System.Drawing.Size(19, 21)
        Me.PictureBox172.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox172.TabIndex = 853
        Me.PictureBox172.TabStop = False
        Me.PictureBox172.Tag = "MI18"
        Me.PictureBox172.Visible = False
        '
        'PictureBox173
        '
        Me.PictureBox173.Image = CType(resources.GetObject("PictureBox173.Image"), System.Drawing.Image)
        Me.PictureBox173.Location = New System.Drawing.Point(1098, 529)
        Me.PictureBox173.Name = "PictureBox173"
        Me.PictureBox173.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox173.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox173.TabIndex = 852
        Me.PictureBox173.TabStop = False
        Me.PictureBox173.Tag = "MI17"
        Me.PictureBox173.Visible = False
        '
        'PictureBox174
        '
        Me.PictureBox174.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox174.Image = CType(resources.GetObject("PictureBox174.Image"), System.Drawing.Image)
        Me.PictureBox174.Location = New System.Drawing.Point(1034, 549)
        Me.PictureBox174.Name = "PictureBox174"
        Me.PictureBox174.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox174.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox174.TabIndex = 851
        Me.PictureBox174.TabStop = False
        Me.PictureBox174.Tag = "MI16"
        Me.PictureBox174.Visible = False
        '
        'PictureBox175
        '
        Me.PictureBox175.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox175.Image = CType(resources.GetObject("PictureBox175.Image"), System.Drawing.Image)
        Me.PictureBox175.Location = New System.Drawing.Point(1000, 549)
        Me.PictureBox175.Name = "PictureBox175"
        Me.PictureBox175.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox175.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox175.TabIndex = 850
        Me.PictureBox175.TabStop = False
        Me.PictureBox175.Tag = "MI15"
        Me.PictureBox175.Visible = False
        '
        'PictureBox176
        '
        Me.PictureBox176.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox176.Image = CType(resources.GetObject("PictureBox176.Image"), System.Drawing.Image)
        Me.PictureBox176.Location = New System.Drawing.Point(963, 549)
        Me.PictureBox176.Name = "PictureBox176"
        Me.PictureBox176.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox176.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox176.TabIndex = 849
        Me.PictureBox176.TabStop = False
        Me.PictureBox176.Tag = "MI14"
        Me.PictureBox176.Visible = False
        '
        'PictureBox177
        '
        Me.PictureBox177.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox177.Image = CType(resources.GetObject("PictureBox177.Image"), System.Drawing.Image)
        Me.PictureBox177.Location = New System.Drawing.Point(926, 549)
        Me.PictureBox177.Name = "PictureBox177"
        Me.PictureBox177.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox177.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox177.TabIndex = 848
        Me.PictureBox177.TabStop = False
        Me.PictureBox177.Tag = "MI13"
        Me.PictureBox177.Visible = False
        '
        'PictureBox178
        '
        Me.PictureBox178.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox178.Image = CType(resources.GetObject("PictureBox178.Image"), System.Drawing.Image)
        Me.PictureBox178.Location = New System.Drawing.Point(888, 549)
        Me.PictureBox178.Name = "PictureBox178"
        Me.PictureBox178.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox178.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox178.TabIndex = 847
        Me.PictureBox178.TabStop = False
        Me.PictureBox178.Tag = "MI12"
        Me.PictureBox178.Visible = False
        '
        'PictureBox179
        '
        Me.PictureBox179.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox179.Image = CType(resources.GetObject("PictureBox179.Image"), System.Drawing.Image)
        Me.PictureBox179.Location = New System.Drawing.Point(849, 549)
        Me.PictureBox179.Name = "PictureBox179"
        Me.PictureBox179.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox179.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox179.TabIndex = 846
        Me.PictureBox179.TabStop = False
        Me.PictureBox179.Tag = "MI11"
        Me.PictureBox179.Visible = False
        '
        'PictureBox180
        '
        Me.PictureBox180.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox180.Image = CType(resources.GetObject("PictureBox180.Image"), System.Drawing.Image)
        Me.PictureBox180.Location = New System.Drawing.Point(809, 549)
        Me.PictureBox180.Name = "PictureBox180"
        Me.PictureBox180.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox180.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox180.TabIndex = 845
        Me.PictureBox180.TabStop = False
        Me.PictureBox180.Tag = "MI10"
        Me.PictureBox180.Visible = False
        '
        'PictureBox181
        '
        Me.PictureBox181.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox181.Image = CType(resources.GetObject("PictureBox181.Image"), System.Drawing.Image)
        Me.PictureBox181.Location = New System.Drawing.Point(768, 549)
        Me.PictureBox181.Name = "PictureBox181"
        Me.PictureBox181.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox181.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox181.TabIndex = 844
        Me.PictureBox181.TabStop = False
        Me.PictureBox181.Tag = "MI9"
        Me.PictureBox181.Visible = False
        '
        'PictureBox182
        '
        Me.PictureBox182.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox182.Image = CType(resources.GetObject("PictureBox182.Image"), System.Drawing.Image)
        Me.PictureBox182.Location = New System.Drawing.Point(728, 549)
        Me.PictureBox182.Name = "PictureBox182"
        Me.PictureBox182.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox182.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox182.TabIndex = 843
        Me.PictureBox182.TabStop = False
        Me.PictureBox182.Tag = "MI8"
        Me.PictureBox182.Visible = False
        '
        'PictureBox183
        '
        Me.PictureBox183.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox183.Image = CType(resources.GetObject("PictureBox183.Image"), System.Drawing.Image)
        Me.PictureBox183.Location = New System.Drawing.Point(684, 549)
        Me.PictureBox183.Name = "PictureBox183"
        Me.PictureBox183.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox183.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox183.TabIndex = 842
        Me.PictureBox183.TabStop = False
        Me.PictureBox183.Tag = "MI7"
        Me.PictureBox183.Visible = False
        '
        'PictureBox184
        '
        Me.PictureBox184.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox184.Image = CType(resources.GetObject("PictureBox184.Image"), System.Drawing.Image)
        Me.PictureBox184.Location = New System.Drawing.Point(641, 549)
        Me.PictureBox184.Name = "PictureBox184"
        Me.PictureBox184.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox184.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox184.TabIndex = 841
        Me.PictureBox184.TabStop = False
        Me.PictureBox184.Tag = "MI6"
        Me.PictureBox184.Visible = False
        '
        'PictureBox185
        '
        Me.PictureBox185.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox185.Image = CType(resources.GetObject("PictureBox185.Image"), System.Drawing.Image)
        Me.PictureBox185.Location = New System.Drawing.Point(596, 549)
        Me.PictureBox185.Name = "PictureBox185"
        Me.PictureBox185.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox185.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox185.TabIndex = 840
        Me.PictureBox185.TabStop = False
        Me.PictureBox185.Tag = "MI5"
        Me.PictureBox185.Visible = False
        '
        'PictureBox186
        '
        Me.PictureBox186.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox186.Image = CType(resources.GetObject("PictureBox186.Image"), System.Drawing.Image)
        Me.PictureBox186.Location = New System.Drawing.Point(550, 549)
        Me.PictureBox186.Name = "PictureBox186"
        Me.PictureBox186.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox186.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox186.TabIndex = 839
        Me.PictureBox186.TabStop = False
        Me.PictureBox186.Tag = "MI4"
        Me.PictureBox186.Visible = False
        '
        'PictureBox187
        '
        Me.PictureBox187.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox187.Image = CType(resources.GetObject("PictureBox187.Image"), System.Drawing.Image)
        Me.PictureBox187.Location = New System.Drawing.Point(502, 549)
        Me.PictureBox187.Name = "PictureBox187"
        Me.PictureBox187.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox187.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox187.TabIndex = 838
        Me.PictureBox187.TabStop = False
        Me.PictureBox187.Tag = "MI3"
        Me.PictureBox187.Visible = False
        '
        'PictureBox188
        '
        Me.PictureBox188.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox188.Image = CType(resources.GetObject("PictureBox188.Image"), System.Drawing.Image)
        Me.PictureBox188.Location = New System.Drawing.Point(460, 549)
        Me.PictureBox188.Name = "PictureBox188"
        Me.PictureBox188.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox188.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox188.TabIndex = 837
        Me.PictureBox188.TabStop = False
        Me.PictureBox188.Tag = "MI2"
        Me.PictureBox188.Visible = False
        '
        'PictureBox189
        '
        Me.PictureBox189.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox189.Image = CType(resources.GetObject("PictureBox189.Image"), System.Drawing.Image)
        Me.PictureBox189.Location = New System.Drawing.Point(418, 549)
        Me.PictureBox189.Name = "PictureBox189"
        Me.PictureBox189.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox189.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox189.TabIndex = 836
        Me.PictureBox189.TabStop = False
        Me.PictureBox189.Tag = "MI1"
        Me.PictureBox189.Visible = False
        '
        'PictureBox144
        '
        Me.PictureBox144.Image = CType(resources.GetObject("PictureBox144.Image"), System.Drawing.Image)
        Me.PictureBox144.Location = New System.Drawing.Point(1239, 507)
        Me.PictureBox144.Name = "PictureBox144"
        Me.PictureBox144.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox144.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox144.TabIndex = 835
        Me.PictureBox144.TabStop = False
        Me.PictureBox144.Tag = "LA23"
        Me.PictureBox144.Visible = False
        '
        'PictureBox145
        '
        Me.PictureBox145.Image = CType(resources.GetObject("PictureBox145.Image"), System.Drawing.Image)
        Me.PictureBox145.Location = New System.Drawing.Point(1216, 507)
        Me.PictureBox145.Name = "PictureBox145"
        Me.PictureBox145.Size = New System.Drawing.Size(17, 21)
        Me.PictureBox145.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox145.TabIndex = 834
        Me.PictureBox145.TabStop = False
        Me.PictureBox145.Tag = "LA22"
        Me.PictureBox145.Visible = False
        '
        'PictureBox146
        '
        Me.PictureBox146.Image = CType(resources.GetObject("PictureBox146.Image"), System.Drawing.Image)
        Me.PictureBox146.Location = New System.Drawing.Point(1193, 507)
        Me.PictureBox146.Name = "PictureBox146"
        Me.PictureBox146.Size = New System.Drawing.Size(17, 21)
        Me.PictureBox146.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox146.TabIndex = 833
        Me.PictureBox146.TabStop = False
        Me.PictureBox146.Tag = "LA21"
        Me.PictureBox146.Visible = False
        '
        'PictureBox147
        '
        Me.PictureBox147.Image = CType(resources.GetObject("PictureBox147.Image"), System.Drawing.Image)

    End Sub

End Class
