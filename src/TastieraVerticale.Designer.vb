Partial Class TastieraVerticale
    Inherits System.Windows.Forms.Form

    'Crea i controlli; le parti 2 e 3 ne configurano la maggior parte.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.A0 = New System.Windows.Forms.PictureBox()
        Me.A1 = New System.Windows.Forms.PictureBox()
        Me.A2 = New System.Windows.Forms.PictureBox()
        Me.A3 = New System.Windows.Forms.PictureBox()
        Me.A4 = New System.Windows.Forms.PictureBox()
        Me.A5 = New System.Windows.Forms.PictureBox()
        Me.A6 = New System.Windows.Forms.PictureBox()
        Me.B0 = New System.Windows.Forms.PictureBox()
        Me.B1 = New System.Windows.Forms.PictureBox()
        Me.B2 = New System.Windows.Forms.PictureBox()
        Me.B3 = New System.Windows.Forms.PictureBox()
        Me.B4 = New System.Windows.Forms.PictureBox()
        Me.B5 = New System.Windows.Forms.PictureBox()
        Me.B6 = New System.Windows.Forms.PictureBox()
        Me.D0 = New System.Windows.Forms.PictureBox()
        Me.D1 = New System.Windows.Forms.PictureBox()
        Me.D2 = New System.Windows.Forms.PictureBox()
        Me.D3 = New System.Windows.Forms.PictureBox()
        Me.D4 = New System.Windows.Forms.PictureBox()
        Me.D5 = New System.Windows.Forms.PictureBox()
        Me.D6 = New System.Windows.Forms.PictureBox()
        Me.G0 = New System.Windows.Forms.PictureBox()
        Me.G1 = New System.Windows.Forms.PictureBox()
        Me.G2 = New System.Windows.Forms.PictureBox()
        Me.G3 = New System.Windows.Forms.PictureBox()
        Me.G4 = New System.Windows.Forms.PictureBox()
        Me.G5 = New System.Windows.Forms.PictureBox()
        Me.G6 = New System.Windows.Forms.PictureBox()
        Me.E10 = New System.Windows.Forms.PictureBox()
        Me.E11 = New System.Windows.Forms.PictureBox()
        Me.E12 = New System.Windows.Forms.PictureBox()
        Me.E13 = New System.Windows.Forms.PictureBox()
        Me.E14 = New System.Windows.Forms.PictureBox()
        Me.E15 = New System.Windows.Forms.PictureBox()
        Me.E16 = New System.Windows.Forms.PictureBox()
        Me.E60 = New System.Windows.Forms.PictureBox()
        Me.E61 = New System.Windows.Forms.PictureBox()
        Me.E62 = New System.Windows.Forms.PictureBox()
        Me.E63 = New System.Windows.Forms.PictureBox()
        Me.E64 = New System.Windows.Forms.PictureBox()
        Me.E65 = New System.Windows.Forms.PictureBox()
        Me.E66 = New System.Windows.Forms.PictureBox()
        Me.A10 = New System.Windows.Forms.PictureBox()
        Me.A11 = New System.Windows.Forms.PictureBox()
        Me.A12 = New System.Windows.Forms.PictureBox()
        Me.A13 = New System.Windows.Forms.PictureBox()
        Me.A14 = New System.Windows.Forms.PictureBox()
        Me.A20 = New System.Windows.Forms.PictureBox()
        Me.A21 = New System.Windows.Forms.PictureBox()
        Me.A22 = New System.Windows.Forms.PictureBox()
        Me.A23 = New System.Windows.Forms.PictureBox()
        Me.A30 = New System.Windows.Forms.PictureBox()
        Me.A31 = New System.Windows.Forms.PictureBox()
        Me.A32 = New System.Windows.Forms.PictureBox()
        Me.A40 = New System.Windows.Forms.PictureBox()
        Me.A41 = New System.Windows.Forms.PictureBox()
        Me.A50 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Myaccordo = New System.Windows.Forms.PictureBox()
        Me.PictureBox52 = New System.Windows.Forms.PictureBox()
        Me.PictureBox53 = New System.Windows.Forms.PictureBox()
        Me.PictureBox54 = New System.Windows.Forms.PictureBox()
        Me.PictureBox55 = New System.Windows.Forms.PictureBox()
        Me.PictureBox56 = New System.Windows.Forms.PictureBox()
        Me.PictureBox57 = New System.Windows.Forms.PictureBox()
        Me.PictureBox58 = New System.Windows.Forms.PictureBox()
        Me.PictureBox59 = New System.Windows.Forms.PictureBox()
        Me.PictureBox60 = New System.Windows.Forms.PictureBox()
        Me.PictureBox61 = New System.Windows.Forms.PictureBox()
        Me.PictureBox62 = New System.Windows.Forms.PictureBox()
        Me.PictureBox63 = New System.Windows.Forms.PictureBox()
        Me.PictureBox64 = New System.Windows.Forms.PictureBox()
        Me.PictureBox65 = New System.Windows.Forms.PictureBox()
        Me.PictureBox66 = New System.Windows.Forms.PictureBox()
        Me.PictureBox67 = New System.Windows.Forms.PictureBox()
        Me.PictureBox68 = New System.Windows.Forms.PictureBox()
        Me.PictureBox69 = New System.Windows.Forms.PictureBox()
        Me.PictureBox70 = New System.Windows.Forms.PictureBox()
        Me.PictureBox71 = New System.Windows.Forms.PictureBox()
        Me.PictureBox72 = New System.Windows.Forms.PictureBox()
        Me.punto1_2 = New System.Windows.Forms.PictureBox()
        Me.punto1_1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox75 = New System.Windows.Forms.PictureBox()
        Me.PictureBox76 = New System.Windows.Forms.PictureBox()
        Me.PictureBox77 = New System.Windows.Forms.PictureBox()
        Me.PictureBox78 = New System.Windows.Forms.PictureBox()
        Me.PictureBox79 = New System.Windows.Forms.PictureBox()
        Me.PictureBox80 = New System.Windows.Forms.PictureBox()
        Me.PictureBox81 = New System.Windows.Forms.PictureBox()
        Me.PictureBox82 = New System.Windows.Forms.PictureBox()
        Me.PictureBox83 = New System.Windows.Forms.PictureBox()
        Me.PictureBox84 = New System.Windows.Forms.PictureBox()
        Me.PictureBox85 = New System.Windows.Forms.PictureBox()
        Me.PictureBox86 = New System.Windows.Forms.PictureBox()
        Me.PictureBox87 = New System.Windows.Forms.PictureBox()
        Me.PictureBox88 = New System.Windows.Forms.PictureBox()
        Me.PictureBox89 = New System.Windows.Forms.PictureBox()
        Me.PictureBox90 = New System.Windows.Forms.PictureBox()
        Me.PictureBox91 = New System.Windows.Forms.PictureBox()
        Me.PictureBox92 = New System.Windows.Forms.PictureBox()
        Me.PictureBox93 = New System.Windows.Forms.PictureBox()
        Me.PictureBox94 = New System.Windows.Forms.PictureBox()
        Me.PictureBox95 = New System.Windows.Forms.PictureBox()
        Me.PictureBox96 = New System.Windows.Forms.PictureBox()
        Me.PictureBox97 = New System.Windows.Forms.PictureBox()
        Me.PictureBox98 = New System.Windows.Forms.PictureBox()
        Me.PictureBox99 = New System.Windows.Forms.PictureBox()
        Me.PictureBox100 = New System.Windows.Forms.PictureBox()
        Me.PictureBox101 = New System.Windows.Forms.PictureBox()
        Me.PictureBox102 = New System.Windows.Forms.PictureBox()
        Me.PictureBox103 = New System.Windows.Forms.PictureBox()
        Me.PictureBox104 = New System.Windows.Forms.PictureBox()
        Me.PictureBox105 = New System.Windows.Forms.PictureBox()
        Me.PictureBox106 = New System.Windows.Forms.PictureBox()
        Me.PictureBox107 = New System.Windows.Forms.PictureBox()
        Me.PictureBox108 = New System.Windows.Forms.PictureBox()
        Me.PictureBox109 = New System.Windows.Forms.PictureBox()
        Me.PictureBox110 = New System.Windows.Forms.PictureBox()
        Me.PictureBox111 = New System.Windows.Forms.PictureBox()
        Me.PictureBox112 = New System.Windows.Forms.PictureBox()
        Me.PictureBox113 = New System.Windows.Forms.PictureBox()
        Me.PictureBox114 = New System.Windows.Forms.PictureBox()
        Me.PictureBox115 = New System.Windows.Forms.PictureBox()
        Me.PictureBox116 = New System.Windows.Forms.PictureBox()
        Me.PictureBox117 = New System.Windows.Forms.PictureBox()
        Me.PictureBox118 = New System.Windows.Forms.PictureBox()
        Me.PictureBox119 = New System.Windows.Forms.PictureBox()
        Me.PictureBox120 = New System.Windows.Forms.PictureBox()
        Me.PictureBox121 = New System.Windows.Forms.PictureBox()
        Me.PictureBox122 = New System.Windows.Forms.PictureBox()
        Me.PictureBox123 = New System.Windows.Forms.PictureBox()
        Me.PictureBox124 = New System.Windows.Forms.PictureBox()
        Me.PictureBox125 = New System.Windows.Forms.PictureBox()
        Me.PictureBox126 = New System.Windows.Forms.PictureBox()
        Me.PictureBox127 = New System.Windows.Forms.PictureBox()
        Me.PictureBox128 = New System.Windows.Forms.PictureBox()
        Me.PictureBox129 = New System.Windows.Forms.PictureBox()
        Me.PictureBox130 = New System.Windows.Forms.PictureBox()
        Me.PictureBox131 = New System.Windows.Forms.PictureBox()
        Me.PictureBox132 = New System.Windows.Forms.PictureBox()
        Me.PictureBox133 = New System.Windows.Forms.PictureBox()
        Me.PictureBox134 = New System.Windows.Forms.PictureBox()
        Me.PictureBox135 = New System.Windows.Forms.PictureBox()
        Me.PictureBox136 = New System.Windows.Forms.PictureBox()
        Me.PictureBox137 = New System.Windows.Forms.PictureBox()
        Me.PictureBox138 = New System.Windows.Forms.PictureBox()
        Me.PictureBox139 = New System.Windows.Forms.PictureBox()
        Me.PictureBox140 = New System.Windows.Forms.PictureBox()
        Me.PictureBox141 = New System.Windows.Forms.PictureBox()
        Me.PictureBox142 = New System.Windows.Forms.PictureBox()
        Me.PictureBox143 = New System.Windows.Forms.PictureBox()
        Me.PictureBox144 = New System.Windows.Forms.PictureBox()
        Me.PictureBox145 = New System.Windows.Forms.PictureBox()
        Me.PictureBox146 = New System.Windows.Forms.PictureBox()
        Me.PictureBox147 = New System.Windows.Forms.PictureBox()
        Me.PictureBox148 = New System.Windows.Forms.PictureBox()
        Me.PictureBox149 = New System.Windows.Forms.PictureBox()
        Me.PictureBox150 = New System.Windows.Forms.PictureBox()
        Me.PictureBox151 = New System.Windows.Forms.PictureBox()
        Me.PictureBox152 = New System.Windows.Forms.PictureBox()
        Me.PictureBox153 = New System.Windows.Forms.PictureBox()
        Me.PictureBox154 = New System.Windows.Forms.PictureBox()
        Me.PictureBox155 = New System.Windows.Forms.PictureBox()
        Me.PictureBox156 = New System.Windows.Forms.PictureBox()
        Me.PictureBox157 = New System.Windows.Forms.PictureBox()
        Me.PictureBox158 = New System.Windows.Forms.PictureBox()
        Me.PictureBox159 = New System.Windows.Forms.PictureBox()
        Me.PictureBox160 = New System.Windows.Forms.PictureBox()
        Me.PictureBox161 = New System.Windows.Forms.PictureBox()
        Me.PictureBox162 = New System.Windows.Forms.PictureBox()
        Me.PictureBox163 = New System.Windows.Forms.PictureBox()
        Me.PictureBox164 = New System.Windows.Forms.PictureBox()
        Me.PictureBox165 = New System.Windows.Forms.PictureBox()
        Me.PictureBox166 = New System.Windows.Forms.PictureBox()
        Me.PictureBox167 = New System.Windows.Forms.PictureBox()
        Me.PictureBox168 = New System.Windows.Forms.PictureBox()
        Me.PictureBox169 = New System.Windows.Forms.PictureBox()
        Me.PictureBox170 = New System.Windows.Forms.PictureBox()
        Me.PictureBox171 = New System.Windows.Forms.PictureBox()
        Me.PictureBox172 = New System.Windows.Forms.PictureBox()
        Me.PictureBox173 = New System.Windows.Forms.PictureBox()
        Me.PictureBox174 = New System.Windows.Forms.PictureBox()
        Me.PictureBox175 = New System.Windows.Forms.PictureBox()
        Me.PictureBox176 = New System.Windows.Forms.PictureBox()
        Me.PictureBox177 = New System.Windows.Forms.PictureBox()
        Me.PictureBox178 = New System.Windows.Forms.PictureBox()
        Me.PictureBox179 = New System.Windows.Forms.PictureBox()
        Me.PictureBox180 = New System.Windows.Forms.PictureBox()
        Me.PictureBox181 = New System.Windows.Forms.PictureBox()
        Me.PictureBox182 = New System.Windows.Forms.PictureBox()
        Me.PictureBox183 = New System.Windows.Forms.PictureBox()
        Me.PictureBox184 = New System.Windows.Forms.PictureBox()
        Me.PictureBox185 = New System.Windows.Forms.PictureBox()
        Me.PictureBox186 = New System.Windows.Forms.PictureBox()
        Me.PictureBox187 = New System.Windows.Forms.PictureBox()
        Me.PictureBox188 = New System.Windows.Forms.PictureBox()
        Me.PictureBox189 = New System.Windows.Forms.PictureBox()
        Me.PictureBox190 = New System.Windows.Forms.PictureBox()
        Me.PictureBox191 = New System.Windows.Forms.PictureBox()
        Me.PictureBox192 = New System.Windows.Forms.PictureBox()
        Me.PictureBox193 = New System.Windows.Forms.PictureBox()
        Me.PictureBox194 = New System.Windows.Forms.PictureBox()
        Me.PictureBox195 = New System.Windows.Forms.PictureBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.LblStatus = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ProvaImmagineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImmaginiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreaSoloAccordoAVideoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreaTuttiGliAccordiDelDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisualizzaImmagineSalvata = New System.Windows.Forms.ToolStripMenuItem()
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.SuspendLayout()
        'MenuStrip1
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProvaImmagineToolStripMenuItem, Me.ImmaginiToolStripMenuItem, Me.EsciToolStripMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        'ProvaImmagineToolStripMenuItem
        Me.ProvaImmagineToolStripMenuItem.Name = "ProvaImmagineToolStripMenuItem"
        Me.ProvaImmagineToolStripMenuItem.Text = "Prova immagine"
        'ImmaginiToolStripMenuItem
        Me.ImmaginiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreaSoloAccordoAVideoToolStripMenuItem, Me.CreaTuttiGliAccordiDelDatabaseToolStripMenuItem, Me.VisualizzaImmagineSalvata})
        Me.ImmaginiToolStripMenuItem.Name = "ImmaginiToolStripMenuItem"
        Me.ImmaginiToolStripMenuItem.Text = "Immagini"
        'CreaSoloAccordoAVideoToolStripMenuItem
        Me.CreaSoloAccordoAVideoToolStripMenuItem.Name = "CreaSoloAccordoAVideoToolStripMenuItem"
        Me.CreaSoloAccordoAVideoToolStripMenuItem.Text = "Crea solo accordo a video"
        'CreaTuttiGliAccordiDelDatabaseToolStripMenuItem
        Me.CreaTuttiGliAccordiDelDatabaseToolStripMenuItem.Name = "CreaTuttiGliAccordiDelDatabaseToolStripMenuItem"
        Me.CreaTuttiGliAccordiDelDatabaseToolStripMenuItem.Text = "Crea tutti gli accordi del database"
        'VisualizzaImmagineSalvata
        Me.VisualizzaImmagineSalvata.Name = "VisualizzaImmagineSalvata"
        Me.VisualizzaImmagineSalvata.Text = "Visualizza immagine salvata"
        'EsciToolStripMenuItem
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        Me.EsciToolStripMenuItem.Text = "Esci"
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(400, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Nota"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(572, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Tono"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(785, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Id"
        'TextBox1
        Me.TextBox1.Location = New System.Drawing.Point(440, 32)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(120, 20)
        'TextBox2
        Me.TextBox2.Location = New System.Drawing.Point(612, 32)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(160, 20)
        'TextBox13
        Me.TextBox13.Location = New System.Drawing.Point(805, 32)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(60, 20)
        'Button4
        Me.Button4.Location = New System.Drawing.Point(880, 30)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 25)
        Me.Button4.Text = "Pagina Web"
        'LinkLabel1
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(995, 35)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Text = "Sito accordi"
        'Label17
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Location = New System.Drawing.Point(572, 268)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(200, 28)
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Button6
        Me.Button6.Location = New System.Drawing.Point(780, 268)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(40, 28)
        Me.Button6.Text = "|<"
        'Button8
        Me.Button8.Location = New System.Drawing.Point(822, 268)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(40, 28)
        Me.Button8.Text = "<"
        'Button7
        Me.Button7.Location = New System.Drawing.Point(864, 268)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(40, 28)
        Me.Button7.Text = ">"
        'Button5
        Me.Button5.Location = New System.Drawing.Point(906, 268)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(40, 28)
        Me.Button5.Text = ">|"
        'Myaccordo
        Me.Myaccordo.Location = New System.Drawing.Point(58, 100)
        Me.Myaccordo.Name = "Myaccordo"
        Me.Myaccordo.Size = New System.Drawing.Size(265, 440)
        Me.Myaccordo.Tag = "NO"
        'A10
        Me.A10.Image = Global.Chitarra.My.Resources.Resources._10
        Me.A10.Location = New System.Drawing.Point(64, 137)
        Me.A10.Name = "A10"
        Me.A10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        'A11
        Me.A11.Image = Global.Chitarra.My.Resources.Resources._11
        Me.A11.Location = New System.Drawing.Point(64, 137)
        Me.A11.Name = "A11"
        Me.A11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        'A12
        Me.A12.Image = Global.Chitarra.My.Resources.Resources._12
        Me.A12.Location = New System.Drawing.Point(64, 137)
        Me.A12.Name = "A12"
        Me.A12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        'A13
        Me.A13.Image = Global.Chitarra.My.Resources.Resources._13
        Me.A13.Location = New System.Drawing.Point(64, 137)
        Me.A13.Name = "A13"
        Me.A13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        'A14
        Me.A14.Image = Global.Chitarra.My.Resources.Resources._14
        Me.A14.Location = New System.Drawing.Point(64, 137)
        Me.A14.Name = "A14"
        Me.A14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        'A20
        Me.A20.Image = Global.Chitarra.My.Resources.Resources._20
        Me.A20.Location = New System.Drawing.Point(64, 137)
        Me.A20.Name = "A20"
        Me.A20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        'A21
        Me.A21.Image = Global.Chitarra.My.Resources.Resources._21
        Me.A21.Location = New System.Drawing.Point(64, 137)
        Me.A21.Name = "A21"
        Me.A21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        'A22
        Me.A22.Image = Global.Chitarra.My.Resources.Resources._22
        Me.A22.Location = New System.Drawing.Point(64, 137)
        Me.A22.Name = "A22"
        Me.A22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        'A23
        Me.A23.Image = Global.Chitarra.My.Resources.Resources._23
        Me.A23.Location = New System.Drawing.Point(64, 137)
        Me.A23.Name = "A23"
        Me.A23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        'PictureBox52
        Me.PictureBox52.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.PictureBox52.Location = New System.Drawing.Point(1239, 406)
        Me.PictureBox52.Name = "PictureBox52"
        Me.PictureBox52.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox52.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox52.Tag = "MIC23"
        'PictureBox53
        Me.PictureBox53.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.PictureBox53.Location = New System.Drawing.Point(1216, 406)
        Me.PictureBox53.Name = "PictureBox53"
        Me.PictureBox53.Size = New System.Drawing.Size(17, 21)
        Me.PictureBox53.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox53.Tag = "MIC22"
        'PictureBox54
        Me.PictureBox54.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.PictureBox54.Location = New System.Drawing.Point(1193, 406)
        Me.PictureBox54.Name = "PictureBox54"
        Me.PictureBox54.Size = New System.Drawing.Size(17, 21)
        Me.PictureBox54.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox54.Tag = "MIC21"
        'PictureBox55
        Me.PictureBox55.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.PictureBox55.Location = New System.Drawing.Point(1168, 406)
        Me.PictureBox55.Name = "PictureBox55"
        Me.PictureBox55.Size = New System.Drawing.Size(19, 21)
        Me.PictureBox55.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox55.Tag = "MIC20"
        'PictureBox56
        Me.PictureBox56.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.PictureBox56.Location = New System.Drawing.Point(1144, 406)
        Me.PictureBox56.Name = "PictureBox56"
        Me.PictureBox56.Size = New System.Drawing.Size(18, 21)
        Me.PictureBox56.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox56.Tag = "MIC19"
        'PictureBox57
        Me.PictureBox57.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.PictureBox57.Location = New System.Drawing.Point(1122, 406)
        Me.PictureBox57.Name = "PictureBox57"
        Me.PictureBox57.Size = New System.Drawing.Size(19, 21)
        Me.PictureBox57.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox57.Tag = "MIC18"
        'PictureBox58
        Me.PictureBox58.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.PictureBox58.Location = New System.Drawing.Point(1098, 406)
        Me.PictureBox58.Name = "PictureBox58"
        Me.PictureBox58.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox58.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox58.Tag = "MIC17"
        'PictureBox59
        Me.PictureBox59.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.PictureBox59.Location = New System.Drawing.Point(1034, 400)
        Me.PictureBox59.Name = "PictureBox59"
        Me.PictureBox59.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox59.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox59.Tag = "MIC16"
        'PictureBox60
        Me.PictureBox60.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.PictureBox60.Location = New System.Drawing.Point(1000, 400)
        Me.PictureBox60.Name = "PictureBox60"
        Me.PictureBox60.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox60.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox60.Tag = "MIC15"
        'PictureBox61
        Me.PictureBox61.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.PictureBox61.Location = New System.Drawing.Point(963, 400)
        Me.PictureBox61.Name = "PictureBox61"
        Me.PictureBox61.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox61.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox61.Tag = "MIC14"
        'PictureBox62
        Me.PictureBox62.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.PictureBox62.Location = New System.Drawing.Point(926, 400)
        Me.PictureBox62.Name = "PictureBox62"
        Me.PictureBox62.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox62.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox62.Tag = "MIC13"
        'PictureBox63
        Me.PictureBox63.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.PictureBox63.Location = New System.Drawing.Point(888, 400)
        Me.PictureBox63.Name = "PictureBox63"
        Me.PictureBox63.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox63.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox63.Tag = "MIC12"
        'PictureBox64
        Me.PictureBox64.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.PictureBox64.Location = New System.Drawing.Point(849, 400)
        Me.PictureBox64.Name = "PictureBox64"
        Me.PictureBox64.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox64.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox64.Tag = "MIC11"
        'PictureBox65
        Me.PictureBox65.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.PictureBox65.Location = New System.Drawing.Point(809, 400)
        Me.PictureBox65.Name = "PictureBox65"
        Me.PictureBox65.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox65.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox65.Tag = "MIC10"
        'PictureBox66
        Me.PictureBox66.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.PictureBox66.Location = New System.Drawing.Point(768, 400)
        Me.PictureBox66.Name = "PictureBox66"
        Me.PictureBox66.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox66.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox66.Tag = "MIC9"
        'PictureBox67
        Me.PictureBox67.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.PictureBox67.Location = New System.Drawing.Point(728, 400)
        Me.PictureBox67.Name = "PictureBox67"
        Me.PictureBox67.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox67.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox67.Tag = "MIC8"
        'PictureBox68
        Me.PictureBox68.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.PictureBox68.Location = New System.Drawing.Point(684, 400)
        Me.PictureBox68.Name = "PictureBox68"
        Me.PictureBox68.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox68.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox68.Tag = "MIC7"
        'PictureBox69
        Me.PictureBox69.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.PictureBox69.Location = New System.Drawing.Point(641, 400)
        Me.PictureBox69.Name = "PictureBox69"
        Me.PictureBox69.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox69.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox69.Tag = "MIC6"
        'PictureBox70
        Me.PictureBox70.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.PictureBox70.Location = New System.Drawing.Point(596, 400)
        Me.PictureBox70.Name = "PictureBox70"
        Me.PictureBox70.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox70.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox70.Tag = "MIC5"
        'PictureBox71
        Me.PictureBox71.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.PictureBox71.Location = New System.Drawing.Point(550, 400)
        Me.PictureBox71.Name = "PictureBox71"
        Me.PictureBox71.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox71.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox71.Tag = "MIC4"
        'PictureBox72
        Me.PictureBox72.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.PictureBox72.Location = New System.Drawing.Point(502, 400)
        Me.PictureBox72.Name = "PictureBox72"
        Me.PictureBox72.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox72.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox72.Tag = "MIC3"
        'punto1_2
        Me.punto1_2.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.punto1_2.Location = New System.Drawing.Point(460, 400)
        Me.punto1_2.Name = "punto1_2"
        Me.punto1_2.Size = New System.Drawing.Size(27, 27)
        Me.punto1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.punto1_2.Tag = "MIC2"
        'punto1_1
        Me.punto1_1.Image = Global.Chitarra.My.Resources.Resources.NewPUNTOnero
        Me.punto1_1.Location = New System.Drawing.Point(418, 400)
        Me.punto1_1.Name = "punto1_1"
        Me.punto1_1.Size = New System.Drawing.Size(27, 27)
        Me.punto1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.punto1_1.Tag = "MIC1"
        'GroupBox1
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label19, Me.Label20, Me.Label21, Me.Label22, Me.Label23, Me.Label24, Me.Label25, Me.Label26, Me.Label27, Me.Label28, Me.Label29, Me.TextBox9, Me.TextBox10, Me.TextBox7, Me.TextBox8, Me.TextBox5, Me.TextBox6, Me.TextBox14, Me.TextBox15, Me.TextBox16, Me.TextBox17, Me.TextBox18, Me.TextBox19, Me.RadioButton1, Me.RadioButton2})
        Me.GroupBox1.Location = New System.Drawing.Point(935, 585)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(340, 205)
        Me.GroupBox1.Text = "Prova immagine"
        Me.GroupBox1.Visible = False
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(100, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "X"
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(148, 16)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Y"
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(196, 16)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Largh."
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(244, 16)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "Alt."
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(292, 16)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "Font"
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 37)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Area finestra"
        'TextBox9
        Me.TextBox9.Location = New System.Drawing.Point(100, 34)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(44, 20)
        Me.TextBox9.Text = "40"
        'TextBox10
        Me.TextBox10.Location = New System.Drawing.Point(148, 34)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(44, 20)
        Me.TextBox10.Text = "45"
        'TextBox7
        Me.TextBox7.Location = New System.Drawing.Point(196, 34)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(44, 20)
        Me.TextBox7.Text = "285"
        'TextBox8
        Me.TextBox8.Location = New System.Drawing.Point(244, 34)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(44, 20)
        Me.TextBox8.Text = "560"
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 63)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Immagine"
        'TextBox5
        Me.TextBox5.Location = New System.Drawing.Point(196, 60)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(44, 20)
        Me.TextBox5.Text = "285"
        'TextBox6
        Me.TextBox6.Location = New System.Drawing.Point(244, 60)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(44, 20)
        Me.TextBox6.Text = "560"
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 89)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Nome accordo"
        'TextBox14
        Me.TextBox14.Location = New System.Drawing.Point(100, 86)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(44, 20)
        Me.TextBox14.Text = "20"
        'TextBox15
        Me.TextBox15.Location = New System.Drawing.Point(148, 86)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(44, 20)
        Me.TextBox15.Text = "525"
        'TextBox16
        Me.TextBox16.Location = New System.Drawing.Point(292, 86)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(44, 20)
        Me.TextBox16.Text = "16"
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 115)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Tasto n."
        'TextBox17
        Me.TextBox17.Location = New System.Drawing.Point(100, 112)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(44, 20)
        Me.TextBox17.Text = "5"
        'TextBox18
        Me.TextBox18.Location = New System.Drawing.Point(148, 112)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(44, 20)
        Me.TextBox18.Text = "5"
        'TextBox19
        Me.TextBox19.Location = New System.Drawing.Point(292, 112)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(44, 20)
        Me.TextBox19.Text = "15"
        'RadioButton1
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(9, 140)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Text = "Con nome e tasto"
        'RadioButton2
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(170, 140)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Text = "Solo manico"
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(6, 166)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "Valori in pixel,"
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(6, 183)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "salvati in INI\DefaultImmagine.ini"
        'ShapeContainer1
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Size = New System.Drawing.Size(1280, 800)
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        'LineShape1
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 360
        Me.LineShape1.X2 = 360
        Me.LineShape1.Y1 = 30
        Me.LineShape1.Y2 = 790
        'TastieraVerticale
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.PictureBox97.Tag = "SI1"
        Me.PictureBox97.Visible = False
        Me.ClientSize = New System.Drawing.Size(1280, 800)
        Me.Controls.AddRange(New System.Windows.Forms.Control() { _
            Me.A0, Me.A1, Me.A2, Me.A3, Me.A4, Me.A5, Me.A6, Me.B0, Me.B1, Me.B2, _
            Me.B3, Me.B4, Me.B5, Me.B6, Me.D0, Me.D1, Me.D2, Me.D3, Me.D4, Me.D5, _
            Me.D6, Me.G0, Me.G1, Me.G2, Me.G3, Me.G4, Me.G5, Me.G6, Me.E10, Me.E11, _
            Me.E12, Me.E13, Me.E14, Me.E15, Me.E16, Me.E60, Me.E61, Me.E62, Me.E63, Me.E64, _
            Me.E65, Me.E66, Me.A10, Me.A11, Me.A12, Me.A13, Me.A14, Me.A20, Me.A21, Me.A22, _
            Me.A23, Me.A30, Me.A31, Me.A32, Me.A40, Me.A41, Me.A50, Me.PictureBox52, Me.PictureBox53, Me.PictureBox54, _
            Me.PictureBox55, Me.PictureBox56, Me.PictureBox57, Me.PictureBox58, Me.PictureBox59, Me.PictureBox60, Me.PictureBox61, Me.PictureBox62, Me.PictureBox63, Me.PictureBox64, _
            Me.PictureBox65, Me.PictureBox66, Me.PictureBox67, Me.PictureBox68, Me.PictureBox69, Me.PictureBox70, Me.PictureBox71, Me.PictureBox72, Me.punto1_2, Me.punto1_1, _
            Me.PictureBox75, Me.PictureBox76, Me.PictureBox77, Me.PictureBox78, Me.PictureBox79, Me.PictureBox80, Me.PictureBox81, Me.PictureBox82, Me.PictureBox83, Me.PictureBox84, _
            Me.PictureBox85, Me.PictureBox86, Me.PictureBox87, Me.PictureBox88, Me.PictureBox89, Me.PictureBox90, Me.PictureBox91, Me.PictureBox92, Me.PictureBox93, Me.PictureBox94, _
            Me.PictureBox95, Me.PictureBox96, Me.PictureBox97, Me.PictureBox98, Me.PictureBox99, Me.PictureBox100, Me.PictureBox101, Me.PictureBox102, Me.PictureBox103, Me.PictureBox104, _
            Me.PictureBox105, Me.PictureBox106, Me.PictureBox107, Me.PictureBox108, Me.PictureBox109, Me.PictureBox110, Me.PictureBox111, Me.PictureBox112, Me.PictureBox113, Me.PictureBox114, _
            Me.PictureBox115, Me.PictureBox116, Me.PictureBox117, Me.PictureBox118, Me.PictureBox119, Me.PictureBox120, Me.PictureBox121, Me.PictureBox122, Me.PictureBox123, Me.PictureBox124, _
            Me.PictureBox125, Me.PictureBox126, Me.PictureBox127, Me.PictureBox128, Me.PictureBox129, Me.PictureBox130, Me.PictureBox131, Me.PictureBox132, Me.PictureBox133, Me.PictureBox134, _
            Me.PictureBox135, Me.PictureBox136, Me.PictureBox137, Me.PictureBox138, Me.PictureBox139, Me.PictureBox140, Me.PictureBox141, Me.PictureBox142, Me.PictureBox143, Me.PictureBox144, _
            Me.PictureBox145, Me.PictureBox146, Me.PictureBox147, Me.PictureBox148, Me.PictureBox149, Me.PictureBox150, Me.PictureBox151, Me.PictureBox152, Me.PictureBox153, Me.PictureBox154, _
            Me.PictureBox155, Me.PictureBox156, Me.PictureBox157, Me.PictureBox158, Me.PictureBox159, Me.PictureBox160, Me.PictureBox161, Me.PictureBox162, Me.PictureBox163, Me.PictureBox164, _
            Me.PictureBox165, Me.PictureBox166, Me.PictureBox167, Me.PictureBox168, Me.PictureBox169, Me.PictureBox170, Me.PictureBox171, Me.PictureBox172, Me.PictureBox173, Me.PictureBox174, _
            Me.PictureBox175, Me.PictureBox176, Me.PictureBox177, Me.PictureBox178, Me.PictureBox179, Me.PictureBox180, Me.PictureBox181, Me.PictureBox182, Me.PictureBox183, Me.PictureBox184, _
            Me.PictureBox185, Me.PictureBox186, Me.PictureBox187, Me.PictureBox188, Me.PictureBox189, Me.PictureBox190, Me.PictureBox191, Me.PictureBox192, Me.PictureBox193, Me.PictureBox194, _
            Me.PictureBox195, Me.Myaccordo, Me.CheckBox1, Me.PictureBox1, Me.CheckBox2, Me.GroupBox1, Me.TextBox1, Me.TextBox2, Me.TextBox3, Me.TextBox4, _
            Me.TextBox11, Me.TextBox12, Me.TextBox13, Me.LblStatus, Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label14, Me.Label15, _
            Me.Label16, Me.Label17, Me.Button1, Me.Button2, Me.Button4, Me.Button5, Me.Button6, Me.Button7, Me.Button8, Me.Button40, _
            Me.Button41, Me.Button42, Me.Button43, Me.ComboBox1, Me.ComboBox2, Me.LinkLabel1, Me.MenuStrip1, Me.ShapeContainer1})
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "TastieraVerticale"
        Me.Text = "Accordi"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    'Controlli che nessun altro file dichiara.
    Friend WithEvents A1, A2, A3, A4, A5, A6, B1, B2, B3, B4 As System.Windows.Forms.PictureBox
    Friend WithEvents B5, B6, D1, D2, D3, D4, D5, D6, G1, G2 As System.Windows.Forms.PictureBox
    Friend WithEvents G3, G4, G5, G6, E11, E12, E13, E14, E15, E16 As System.Windows.Forms.PictureBox
    Friend WithEvents E61, E62, E63, E64, E65, E66, PictureBox1, PictureBox53, PictureBox60, PictureBox61 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox62, PictureBox63, PictureBox64, PictureBox65, PictureBox68, PictureBox69, PictureBox70, PictureBox71, PictureBox72, PictureBox75 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox76, PictureBox77, PictureBox78, PictureBox79, PictureBox80, PictureBox81, PictureBox82, PictureBox83, PictureBox84, PictureBox85 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox86, PictureBox87, PictureBox88, PictureBox89, PictureBox90, PictureBox91, PictureBox92, PictureBox93, PictureBox94, PictureBox95 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox96, PictureBox97, PictureBox98, PictureBox99, PictureBox100, PictureBox101, PictureBox102, PictureBox103, PictureBox104, PictureBox105 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox106, PictureBox107, PictureBox108, PictureBox109, PictureBox110, PictureBox111, PictureBox112, PictureBox113, PictureBox114, PictureBox115 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox116, PictureBox117, PictureBox118, PictureBox119, PictureBox120, PictureBox121, PictureBox122, PictureBox123, PictureBox124, PictureBox125 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox126, PictureBox127, PictureBox128, PictureBox129, PictureBox130, PictureBox131, PictureBox132, PictureBox133, PictureBox134, PictureBox135 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox136, PictureBox137, PictureBox138, PictureBox139, PictureBox140, PictureBox141, PictureBox142, PictureBox143, PictureBox144, PictureBox145 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox146, PictureBox147, PictureBox148, PictureBox149, PictureBox150, PictureBox151, PictureBox152, PictureBox153, PictureBox154, PictureBox155 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox156, PictureBox157, PictureBox158, PictureBox159, PictureBox160, PictureBox161, PictureBox162, PictureBox163, PictureBox164, PictureBox165 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox166, PictureBox167, PictureBox168, PictureBox169, PictureBox170, PictureBox171, PictureBox172, PictureBox173, PictureBox174, PictureBox175 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox176, PictureBox177, PictureBox178, PictureBox179, PictureBox180, PictureBox181, PictureBox182, PictureBox183, PictureBox184, PictureBox185 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox186, PictureBox187, PictureBox188, PictureBox189, PictureBox190, PictureBox191, PictureBox192, PictureBox193, PictureBox194, PictureBox195 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox11, LblStatus As System.Windows.Forms.TextBox
    Friend WithEvents Label4, Label14, Label15, Label16 As System.Windows.Forms.Label
    Friend WithEvents Button2, Button4, Button40, Button41, Button42, Button43 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel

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
