<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PDFPrirafen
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
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.FilePDF = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Subdirectory = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Master = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.MyFileJpg = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.MyDescrizione = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.MyTono = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.MyNota = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Verticale = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.lblVersione_0 = New System.Windows.Forms.Label()
        Me._Label3_1 = New System.Windows.Forms.Label()
        Me.cmdStart = New System.Windows.Forms.Button()
        Me.txtFile = New System.Windows.Forms.TextBox()
        Me.lblFileSize = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label2_0 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(135, 96)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(36, 20)
        Me.TextBox8.TabIndex = 137
        Me.TextBox8.Text = "15"
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(365, 402)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(36, 20)
        Me.TextBox36.TabIndex = 251
        Me.TextBox36.Text = "30.5"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(43, 94)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(27, 20)
        Me.TextBox7.TabIndex = 136
        Me.TextBox7.Text = "2"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(233, 70)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(27, 20)
        Me.TextBox6.TabIndex = 135
        Me.TextBox6.Text = "17"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(135, 70)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(36, 20)
        Me.TextBox5.TabIndex = 134
        Me.TextBox5.Text = "10"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(43, 68)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(27, 20)
        Me.TextBox4.TabIndex = 133
        Me.TextBox4.Text = "2"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(233, 44)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(27, 20)
        Me.TextBox3.TabIndex = 132
        Me.TextBox3.Text = "17"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(43, 42)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(27, 20)
        Me.TextBox1.TabIndex = 130
        Me.TextBox1.Text = "2"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(135, 44)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(36, 20)
        Me.TextBox2.TabIndex = 131
        Me.TextBox2.Text = "5"
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(86, 121)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(27, 20)
        Me.TextBox20.TabIndex = 145
        Me.TextBox20.Text = "25"
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(408, 402)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(36, 20)
        Me.TextBox35.TabIndex = 252
        Me.TextBox35.Text = "28"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(151, 402)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 13)
        Me.Label22.TabIndex = 250
        Me.Label22.Text = "Ringraziamento"
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(38, 121)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(27, 20)
        Me.TextBox19.TabIndex = 144
        Me.TextBox19.Text = "5"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(233, 96)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(27, 20)
        Me.TextBox9.TabIndex = 138
        Me.TextBox9.Text = "17"
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(86, 95)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(27, 20)
        Me.TextBox18.TabIndex = 143
        Me.TextBox18.Text = "20"
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(38, 95)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(27, 20)
        Me.TextBox17.TabIndex = 142
        Me.TextBox17.Text = "5"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(86, 69)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(27, 20)
        Me.TextBox16.TabIndex = 141
        Me.TextBox16.Text = "15"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(38, 69)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(27, 20)
        Me.TextBox15.TabIndex = 140
        Me.TextBox15.Text = "5"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(86, 38)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(27, 20)
        Me.TextBox14.TabIndex = 139
        Me.TextBox14.Text = "10"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(38, 38)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(27, 20)
        Me.TextBox13.TabIndex = 138
        Me.TextBox13.Text = "5"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(881, 544)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(191, 85)
        Me.Button3.TabIndex = 249
        Me.Button3.Text = "Pagina Crea Menu HTML"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Checked = True
        Me.RadioButton4.Location = New System.Drawing.Point(1043, 288)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(71, 17)
        Me.RadioButton4.TabIndex = 248
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "Centimetri"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(1043, 262)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(64, 17)
        Me.RadioButton3.TabIndex = 247
        Me.RadioButton3.Text = "Millimetri"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(1043, 236)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(52, 17)
        Me.RadioButton2.TabIndex = 246
        Me.RadioButton2.Text = "Pollici"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(1043, 201)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(150, 17)
        Me.RadioButton1.TabIndex = 245
        Me.RadioButton1.Text = "Punti (72 punti per pollice)."
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(1040, 355)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(52, 13)
        Me.Label20.TabIndex = 244
        Me.Label20.Text = "Pagine = "
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(1040, 327)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(78, 13)
        Me.Label19.TabIndex = 243
        Me.Label19.Text = "N. Immagine = "
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(729, 90)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(76, 13)
        Me.Label15.TabIndex = 242
        Me.Label15.Text = "PDF da creare"
        '
        'FilePDF
        '
        Me.FilePDF.Location = New System.Drawing.Point(732, 120)
        Me.FilePDF.Name = "FilePDF"
        Me.FilePDF.Size = New System.Drawing.Size(244, 20)
        Me.FilePDF.TabIndex = 241
        Me.FilePDF.Text = " "
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(872, 217)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(106, 13)
        Me.Label14.TabIndex = 240
        Me.Label14.Text = "Directory Secondaria"
        '
        'Subdirectory
        '
        Me.Subdirectory.Location = New System.Drawing.Point(875, 236)
        Me.Subdirectory.Name = "Subdirectory"
        Me.Subdirectory.Size = New System.Drawing.Size(129, 20)
        Me.Subdirectory.TabIndex = 239
        Me.Subdirectory.Text = " "
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(1095, 544)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(197, 85)
        Me.Button2.TabIndex = 238
        Me.Button2.Text = "Scrive Tutti i PDF"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(729, 217)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(84, 13)
        Me.Label18.TabIndex = 237
        Me.Label18.Text = "Directory Master"
        '
        'Master
        '
        Me.Master.Location = New System.Drawing.Point(732, 236)
        Me.Master.Name = "Master"
        Me.Master.Size = New System.Drawing.Size(129, 20)
        Me.Master.TabIndex = 236
        Me.Master.Text = " C:\Prova\NewHtml"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(739, 279)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 13)
        Me.Label17.TabIndex = 235
        Me.Label17.Text = "Nome Immagine jpg"
        '
        'MyFileJpg
        '
        Me.MyFileJpg.FormattingEnabled = True
        Me.MyFileJpg.Location = New System.Drawing.Point(742, 300)
        Me.MyFileJpg.Name = "MyFileJpg"
        Me.MyFileJpg.Size = New System.Drawing.Size(244, 21)
        Me.MyFileJpg.TabIndex = 234
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(729, 155)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 13)
        Me.Label16.TabIndex = 233
        Me.Label16.Text = "Descrizione Nota"
        '
        'MyDescrizione
        '
        Me.MyDescrizione.FormattingEnabled = True
        Me.MyDescrizione.Location = New System.Drawing.Point(732, 173)
        Me.MyDescrizione.Name = "MyDescrizione"
        Me.MyDescrizione.Size = New System.Drawing.Size(285, 21)
        Me.MyDescrizione.TabIndex = 232
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(1114, 90)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 13)
        Me.Label13.TabIndex = 231
        Me.Label13.Text = "Tono"
        '
        'MyTono
        '
        Me.MyTono.FormattingEnabled = True
        Me.MyTono.Location = New System.Drawing.Point(1117, 120)
        Me.MyTono.Name = "MyTono"
        Me.MyTono.Size = New System.Drawing.Size(109, 21)
        Me.MyTono.TabIndex = 230
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(993, 90)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 13)
        Me.Label10.TabIndex = 229
        Me.Label10.Text = "Nota"
        '
        'MyNota
        '
        Me.MyNota.FormattingEnabled = True
        Me.MyNota.Location = New System.Drawing.Point(996, 120)
        Me.MyNota.Name = "MyNota"
        Me.MyNota.Size = New System.Drawing.Size(92, 21)
        Me.MyNota.TabIndex = 228
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(1086, 441)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(197, 85)
        Me.Button1.TabIndex = 227
        Me.Button1.Text = "SCRIVI VB.NET"
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(410, 428)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(36, 20)
        Me.TextBox34.TabIndex = 226
        Me.TextBox34.Text = "28"
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(367, 428)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(36, 20)
        Me.TextBox33.TabIndex = 225
        Me.TextBox33.Text = "30.5"
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(408, 375)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(36, 20)
        Me.TextBox32.TabIndex = 224
        Me.TextBox32.Text = "28"
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(365, 375)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(36, 20)
        Me.TextBox31.TabIndex = 223
        Me.TextBox31.Text = "10"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(43, 120)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(27, 20)
        Me.TextBox10.TabIndex = 139
        Me.TextBox10.Text = "2"
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(408, 340)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(36, 20)
        Me.TextBox30.TabIndex = 222
        Me.TextBox30.Text = "2"
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(365, 340)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(36, 20)
        Me.TextBox29.TabIndex = 221
        Me.TextBox29.Text = "10.5"
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(496, 308)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(36, 20)
        Me.TextBox28.TabIndex = 220
        Me.TextBox28.Text = "27"
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(451, 308)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(36, 20)
        Me.TextBox27.TabIndex = 219
        Me.TextBox27.Text = "20"
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(408, 308)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(36, 20)
        Me.TextBox26.TabIndex = 218
        Me.TextBox26.Text = "27"
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(365, 308)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(36, 20)
        Me.TextBox25.TabIndex = 217
        Me.TextBox25.Text = "1"
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(496, 281)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(36, 20)
        Me.TextBox24.TabIndex = 216
        Me.TextBox24.Text = "4"
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(451, 281)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(36, 20)
        Me.TextBox23.TabIndex = 215
        Me.TextBox23.Text = "20"
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(408, 281)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(36, 20)
        Me.TextBox22.TabIndex = 214
        Me.TextBox22.Text = "4"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(365, 281)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(44, 20)
        Me.TextBox21.TabIndex = 213
        Me.TextBox21.Text = "1"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(153, 428)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 13)
        Me.Label9.TabIndex = 212
        Me.Label9.Text = "Pagina"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(151, 375)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 13)
        Me.Label8.TabIndex = 211
        Me.Label8.Text = "Email"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(223, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 144
        Me.Label4.Text = "Laghezza"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(120, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 143
        Me.Label3.Text = "Orizzontale"
        '
        'Verticale
        '
        Me.Verticale.AutoSize = True
        Me.Verticale.Location = New System.Drawing.Point(22, 21)
        Me.Verticale.Name = "Verticale"
        Me.Verticale.Size = New System.Drawing.Size(48, 13)
        Me.Verticale.TabIndex = 142
        Me.Verticale.Text = "Verticale"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(151, 340)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 13)
        Me.Label7.TabIndex = 210
        Me.Label7.Text = "Titolo"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(233, 122)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(27, 20)
        Me.TextBox12.TabIndex = 141
        Me.TextBox12.Text = "17"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(151, 308)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(129, 13)
        Me.Label6.TabIndex = 209
        Me.Label6.Text = "Linea separatrice Inferiore"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(151, 281)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(134, 13)
        Me.Label5.TabIndex = 208
        Me.Label5.Text = "Linea separatrice superiore"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox20)
        Me.GroupBox2.Controls.Add(Me.TextBox19)
        Me.GroupBox2.Controls.Add(Me.TextBox18)
        Me.GroupBox2.Controls.Add(Me.TextBox17)
        Me.GroupBox2.Controls.Add(Me.TextBox16)
        Me.GroupBox2.Controls.Add(Me.TextBox15)
        Me.GroupBox2.Controls.Add(Me.TextBox14)
        Me.GroupBox2.Controls.Add(Me.TextBox13)
        Me.GroupBox2.Location = New System.Drawing.Point(544, 113)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(151, 153)
        Me.GroupBox2.TabIndex = 207
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "titoli sotto immagine"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Verticale)
        Me.GroupBox1.Controls.Add(Me.TextBox12)
        Me.GroupBox1.Controls.Add(Me.TextBox11)
        Me.GroupBox1.Controls.Add(Me.TextBox10)
        Me.GroupBox1.Controls.Add(Me.TextBox9)
        Me.GroupBox1.Controls.Add(Me.TextBox8)
        Me.GroupBox1.Controls.Add(Me.TextBox7)
        Me.GroupBox1.Controls.Add(Me.TextBox6)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(149, 105)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(295, 151)
        Me.GroupBox1.TabIndex = 206
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Immagini"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(135, 122)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(36, 20)
        Me.TextBox11.TabIndex = 140
        Me.TextBox11.Text = "20"
        '
        'lblVersione_0
        '
        Me.lblVersione_0.BackColor = System.Drawing.Color.Transparent
        Me.lblVersione_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVersione_0.Font = New System.Drawing.Font("Verdana", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.lblVersione_0.ForeColor = System.Drawing.Color.Red
        Me.lblVersione_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblVersione_0.Location = New System.Drawing.Point(299, 604)
        Me.lblVersione_0.Name = "lblVersione_0"
        Me.lblVersione_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVersione_0.Size = New System.Drawing.Size(152, 32)
        Me.lblVersione_0.TabIndex = 194
        Me.lblVersione_0.Text = "rel. 2017.1"
        Me.lblVersione_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Label3_1
        '
        Me._Label3_1.BackColor = System.Drawing.Color.Transparent
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.Font = New System.Drawing.Font("Verdana", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me._Label3_1.Location = New System.Drawing.Point(93, 590)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(200, 65)
        Me._Label3_1.TabIndex = 205
        Me._Label3_1.Text = "vbPDF"
        '
        'cmdStart
        '
        Me.cmdStart.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStart.Location = New System.Drawing.Point(883, 441)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(197, 85)
        Me.cmdStart.TabIndex = 204
        Me.cmdStart.Text = "Demo (puntamento)"
        '
        'txtFile
        '
        Me.txtFile.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtFile.Location = New System.Drawing.Point(261, 558)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(416, 21)
        Me.txtFile.TabIndex = 200
        Me.txtFile.Text = "demo"
        '
        'lblFileSize
        '
        Me.lblFileSize.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFileSize.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblFileSize.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblFileSize.Location = New System.Drawing.Point(765, 558)
        Me.lblFileSize.Name = "lblFileSize"
        Me.lblFileSize.Size = New System.Drawing.Size(64, 21)
        Me.lblFileSize.TabIndex = 203
        Me.lblFileSize.Text = "0"
        Me.lblFileSize.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(685, 558)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(72, 24)
        Me.Label21.TabIndex = 202
        Me.Label21.Text = "Size (Kb):"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2_0
        '
        Me.Label2_0.BackColor = System.Drawing.Color.Transparent
        Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_0.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2_0.Location = New System.Drawing.Point(541, 599)
        Me.Label2_0.Name = "Label2_0"
        Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_0.Size = New System.Drawing.Size(288, 17)
        Me.Label2_0.TabIndex = 201
        Me.Label2_0.Text = "(C) 2003 - 2020 Mario Bianchi"
        Me.Label2_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(93, 542)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(736, 1)
        Me.Label11.TabIndex = 198
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(541, 583)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(288, 16)
        Me.Label2.TabIndex = 197
        Me.Label2.Text = "http://www.pdflib.example"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(541, 616)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(288, 16)
        Me.Label1.TabIndex = 196
        Me.Label1.Text = "mario.bianchi@mail.example"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Line1.Location = New System.Drawing.Point(93, 582)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(736, 1)
        Me.Line1.TabIndex = 195
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(101, 550)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(160, 32)
        Me.Label12.TabIndex = 199
        Me.Label12.Text = "Output"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PDFPrirafen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1385, 745)
        Me.Controls.Add(Me.TextBox36)
        Me.Controls.Add(Me.TextBox35)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.RadioButton4)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.FilePDF)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Subdirectory)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Master)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.MyFileJpg)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.MyDescrizione)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.MyTono)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.MyNota)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox34)
        Me.Controls.Add(Me.TextBox33)
        Me.Controls.Add(Me.TextBox32)
        Me.Controls.Add(Me.TextBox31)
        Me.Controls.Add(Me.TextBox30)
        Me.Controls.Add(Me.TextBox29)
        Me.Controls.Add(Me.TextBox28)
        Me.Controls.Add(Me.TextBox27)
        Me.Controls.Add(Me.TextBox26)
        Me.Controls.Add(Me.TextBox25)
        Me.Controls.Add(Me.TextBox24)
        Me.Controls.Add(Me.TextBox23)
        Me.Controls.Add(Me.TextBox22)
        Me.Controls.Add(Me.TextBox21)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblVersione_0)
        Me.Controls.Add(Me._Label3_1)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.txtFile)
        Me.Controls.Add(Me.lblFileSize)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label2_0)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label12)
        Me.Name = "PDFPrirafen"
        Me.Text = "PDFPrirafen.frm"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents FilePDF As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Subdirectory As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Master As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents MyFileJpg As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents MyDescrizione As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents MyTono As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents MyNota As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Verticale As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Public WithEvents lblVersione_0 As System.Windows.Forms.Label
    Public WithEvents _Label3_1 As System.Windows.Forms.Label
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents lblFileSize As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label2_0 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label

End Class
