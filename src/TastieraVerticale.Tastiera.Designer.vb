Partial Class TastieraVerticale
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata utilizzando Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TastieraVerticale))
        '
        'PictureBox147
        '
        Me.PictureBox147.Location = New System.Drawing.Point(1168, 507)
        Me.PictureBox147.Name = "PictureBox147"
        Me.PictureBox147.Size = New System.Drawing.Size(19, 21)
        Me.PictureBox147.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox147.TabIndex = 832
        Me.PictureBox147.TabStop = False
        Me.PictureBox147.Tag = "LA20"
        Me.PictureBox147.Visible = False
        '
        'PictureBox148
        '
        Me.PictureBox148.Image = CType(resources.GetObject("PictureBox148.Image"), System.Drawing.Image)
        Me.PictureBox148.Location = New System.Drawing.Point(1144, 507)
        Me.PictureBox148.Name = "PictureBox148"
        Me.PictureBox148.Size = New System.Drawing.Size(18, 21)
        Me.PictureBox148.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox148.TabIndex = 831
        Me.PictureBox148.TabStop = False
        Me.PictureBox148.Tag = "LA19"
        Me.PictureBox148.Visible = False
        '
        'PictureBox149
        '
        Me.PictureBox149.Image = CType(resources.GetObject("PictureBox149.Image"), System.Drawing.Image)
        Me.PictureBox149.Location = New System.Drawing.Point(1122, 507)
        Me.PictureBox149.Name = "PictureBox149"
        Me.PictureBox149.Size = New System.Drawing.Size(19, 21)
        Me.PictureBox149.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox149.TabIndex = 830
        Me.PictureBox149.TabStop = False
        Me.PictureBox149.Tag = "LA18"
        Me.PictureBox149.Visible = False
        '
        'PictureBox150
        '
        Me.PictureBox150.Image = CType(resources.GetObject("PictureBox150.Image"), System.Drawing.Image)
        Me.PictureBox150.Location = New System.Drawing.Point(1098, 507)
        Me.PictureBox150.Name = "PictureBox150"
        Me.PictureBox150.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox150.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox150.TabIndex = 829
        Me.PictureBox150.TabStop = False
        Me.PictureBox150.Tag = "LA17"
        Me.PictureBox150.Visible = False
        '
        'PictureBox151
        '
        Me.PictureBox151.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox151.Image = CType(resources.GetObject("PictureBox151.Image"), System.Drawing.Image)
        Me.PictureBox151.Location = New System.Drawing.Point(1034, 518)
        Me.PictureBox151.Name = "PictureBox151"
        Me.PictureBox151.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox151.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox151.TabIndex = 828
        Me.PictureBox151.TabStop = False
        Me.PictureBox151.Tag = "LA16"
        Me.PictureBox151.Visible = False
        '
        'PictureBox152
        '
        Me.PictureBox152.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox152.Image = CType(resources.GetObject("PictureBox152.Image"), System.Drawing.Image)
        Me.PictureBox152.Location = New System.Drawing.Point(1000, 518)
        Me.PictureBox152.Name = "PictureBox152"
        Me.PictureBox152.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox152.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox152.TabIndex = 827
        Me.PictureBox152.TabStop = False
        Me.PictureBox152.Tag = "LA15"
        Me.PictureBox152.Visible = False
        '
        'PictureBox153
        '
        Me.PictureBox153.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox153.Image = CType(resources.GetObject("PictureBox153.Image"), System.Drawing.Image)
        Me.PictureBox153.Location = New System.Drawing.Point(963, 518)
        Me.PictureBox153.Name = "PictureBox153"
        Me.PictureBox153.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox153.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox153.TabIndex = 826
        Me.PictureBox153.TabStop = False
        Me.PictureBox153.Tag = "LA14"
        Me.PictureBox153.Visible = False
        '
        'PictureBox154
        '
        Me.PictureBox154.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox154.Image = CType(resources.GetObject("PictureBox154.Image"), System.Drawing.Image)
        Me.PictureBox154.Location = New System.Drawing.Point(926, 518)
        Me.PictureBox154.Name = "PictureBox154"
        Me.PictureBox154.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox154.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox154.TabIndex = 825
        Me.PictureBox154.TabStop = False
        Me.PictureBox154.Tag = "LA13"
        Me.PictureBox154.Visible = False
        '
        'PictureBox155
        '
        Me.PictureBox155.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox155.Image = CType(resources.GetObject("PictureBox155.Image"), System.Drawing.Image)
        Me.PictureBox155.Location = New System.Drawing.Point(888, 518)
        Me.PictureBox155.Name = "PictureBox155"
        Me.PictureBox155.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox155.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox155.TabIndex = 824
        Me.PictureBox155.TabStop = False
        Me.PictureBox155.Tag = "LA12"
        Me.PictureBox155.Visible = False
        '
        'PictureBox156
        '
        Me.PictureBox156.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox156.Image = CType(resources.GetObject("PictureBox156.Image"), System.Drawing.Image)
        Me.PictureBox156.Location = New System.Drawing.Point(849, 518)
        Me.PictureBox156.Name = "PictureBox156"
        Me.PictureBox156.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox156.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox156.TabIndex = 823
        Me.PictureBox156.TabStop = False
        Me.PictureBox156.Tag = "LA11"
        Me.PictureBox156.Visible = False
        '
        'PictureBox157
        '
        Me.PictureBox157.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox157.Image = CType(resources.GetObject("PictureBox157.Image"), System.Drawing.Image)
        Me.PictureBox157.Location = New System.Drawing.Point(809, 518)
        Me.PictureBox157.Name = "PictureBox157"
        Me.PictureBox157.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox157.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox157.TabIndex = 822
        Me.PictureBox157.TabStop = False
        Me.PictureBox157.Tag = "LA10"
        Me.PictureBox157.Visible = False
        '
        'PictureBox158
        '
        Me.PictureBox158.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox158.Image = CType(resources.GetObject("PictureBox158.Image"), System.Drawing.Image)
        Me.PictureBox158.Location = New System.Drawing.Point(768, 518)
        Me.PictureBox158.Name = "PictureBox158"
        Me.PictureBox158.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox158.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox158.TabIndex = 821
        Me.PictureBox158.TabStop = False
        Me.PictureBox158.Tag = "LA9"
        Me.PictureBox158.Visible = False
        '
        'PictureBox159
        '
        Me.PictureBox159.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox159.Image = CType(resources.GetObject("PictureBox159.Image"), System.Drawing.Image)
        Me.PictureBox159.Location = New System.Drawing.Point(728, 518)
        Me.PictureBox159.Name = "PictureBox159"
        Me.PictureBox159.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox159.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox159.TabIndex = 820
        Me.PictureBox159.TabStop = False
        Me.PictureBox159.Tag = "LA8"
        Me.PictureBox159.Visible = False
        '
        'PictureBox160
        '
        Me.PictureBox160.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox160.Image = CType(resources.GetObject("PictureBox160.Image"), System.Drawing.Image)
        Me.PictureBox160.Location = New System.Drawing.Point(684, 518)
        Me.PictureBox160.Name = "PictureBox160"
        Me.PictureBox160.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox160.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox160.TabIndex = 819
        Me.PictureBox160.TabStop = False
        Me.PictureBox160.Tag = "LA7"
        Me.PictureBox160.Visible = False
        '
        'PictureBox161
        '
        Me.PictureBox161.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox161.Image = CType(resources.GetObject("PictureBox161.Image"), System.Drawing.Image)
        Me.PictureBox161.Location = New System.Drawing.Point(641, 518)
        Me.PictureBox161.Name = "PictureBox161"
        Me.PictureBox161.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox161.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox161.TabIndex = 818
        Me.PictureBox161.TabStop = False
        Me.PictureBox161.Tag = "LA6"
        Me.PictureBox161.Visible = False
        '
        'PictureBox162
        '
        Me.PictureBox162.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox162.Image = CType(resources.GetObject("PictureBox162.Image"), System.Drawing.Image)
        Me.PictureBox162.Location = New System.Drawing.Point(596, 518)
        Me.PictureBox162.Name = "PictureBox162"
        Me.PictureBox162.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox162.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox162.TabIndex = 817
        Me.PictureBox162.TabStop = False
        Me.PictureBox162.Tag = "LA5"
        Me.PictureBox162.Visible = False
        '
        'PictureBox163
        '
        Me.PictureBox163.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox163.Image = CType(resources.GetObject("PictureBox163.Image"), System.Drawing.Image)
        Me.PictureBox163.Location = New System.Drawing.Point(550, 518)
        Me.PictureBox163.Name = "PictureBox163"
        Me.PictureBox163.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox163.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox163.TabIndex = 816
        Me.PictureBox163.TabStop = False
        Me.PictureBox163.Tag = "LA4"
        Me.PictureBox163.Visible = False
        '
        'PictureBox164
        '
        Me.PictureBox164.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox164.Image = CType(resources.GetObject("PictureBox164.Image"), System.Drawing.Image)
        Me.PictureBox164.Location = New System.Drawing.Point(502, 518)
        Me.PictureBox164.Name = "PictureBox164"
        Me.PictureBox164.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox164.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox164.TabIndex = 815
        Me.PictureBox164.TabStop = False
        Me.PictureBox164.Tag = "LA3"
        Me.PictureBox164.Visible = False
        '
        'PictureBox165
        '
        Me.PictureBox165.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox165.Image = CType(resources.GetObject("PictureBox165.Image"), System.Drawing.Image)
        Me.PictureBox165.Location = New System.Drawing.Point(460, 518)
        Me.PictureBox165.Name = "PictureBox165"
        Me.PictureBox165.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox165.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox165.TabIndex = 814
        Me.PictureBox165.TabStop = False
        Me.PictureBox165.Tag = "LA2"
        Me.PictureBox165.Visible = False
        '
        'PictureBox166
        '
        Me.PictureBox166.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox166.Image = CType(resources.GetObject("PictureBox166.Image"), System.Drawing.Image)
        Me.PictureBox166.Location = New System.Drawing.Point(418, 518)
        Me.PictureBox166.Name = "PictureBox166"
        Me.PictureBox166.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox166.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox166.TabIndex = 813
        Me.PictureBox166.TabStop = False
        Me.PictureBox166.Tag = "LA1"
        Me.PictureBox166.Visible = False
        '
        'PictureBox121
        '
        Me.PictureBox121.Image = CType(resources.GetObject("PictureBox121.Image"), System.Drawing.Image)
        Me.PictureBox121.Location = New System.Drawing.Point(1239, 484)
        Me.PictureBox121.Name = "PictureBox121"
        Me.PictureBox121.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox121.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox121.TabIndex = 812
        Me.PictureBox121.TabStop = False
        Me.PictureBox121.Tag = "RE23"
        Me.PictureBox121.Visible = False
        '
        'PictureBox122
        '
        Me.PictureBox122.Image = CType(resources.GetObject("PictureBox122.Image"), System.Drawing.Image)
        Me.PictureBox122.Location = New System.Drawing.Point(1216, 484)
        Me.PictureBox122.Name = "PictureBox122"
        Me.PictureBox122.Size = New System.Drawing.Size(17, 21)
        Me.PictureBox122.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox122.TabIndex = 811
        Me.PictureBox122.TabStop = False
        Me.PictureBox122.Tag = "RE22"
        Me.PictureBox122.Visible = False
        '
        'PictureBox123
        '
        Me.PictureBox123.Image = CType(resources.GetObject("PictureBox123.Image"), System.Drawing.Image)
        Me.PictureBox123.Location = New System.Drawing.Point(1193, 484)
        Me.PictureBox123.Name = "PictureBox123"
        Me.PictureBox123.Size = New System.Drawing.Size(17, 21)
        Me.PictureBox123.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox123.TabIndex = 810
        Me.PictureBox123.TabStop = False
        Me.PictureBox123.Tag = "RE21"
        Me.PictureBox123.Visible = False
        '
        'PictureBox124
        '
        Me.PictureBox124.Image = CType(resources.GetObject("PictureBox124.Image"), System.Drawing.Image)
        Me.PictureBox124.Location = New System.Drawing.Point(1168, 484)
        Me.PictureBox124.Name = "PictureBox124"
        Me.PictureBox124.Size = New System.Drawing.Size(19, 21)
        Me.PictureBox124.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox124.TabIndex = 809
        Me.PictureBox124.TabStop = False
        Me.PictureBox124.Tag = "RE20"
        Me.PictureBox124.Visible = False
        '
        'PictureBox125
        '
        Me.PictureBox125.Image = CType(resources.GetObject("PictureBox125.Image"), System.Drawing.Image)
        Me.PictureBox125.Location = New System.Drawing.Point(1144, 484)
        Me.PictureBox125.Name = "PictureBox125"
        Me.PictureBox125.Size = New System.Drawing.Size(18, 21)
        Me.PictureBox125.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox125.TabIndex = 808
        Me.PictureBox125.TabStop = False
        Me.PictureBox125.Tag = "RE19"
        Me.PictureBox125.Visible = False
        '
        'PictureBox126
        '
        Me.PictureBox126.Image = CType(resources.GetObject("PictureBox126.Image"), System.Drawing.Image)
        Me.PictureBox126.Location = New System.Drawing.Point(1122, 484)
        Me.PictureBox126.Name = "PictureBox126"
        Me.PictureBox126.Size = New System.Drawing.Size(19, 21)
        Me.PictureBox126.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox126.TabIndex = 807
        Me.PictureBox126.TabStop = False
        Me.PictureBox126.Tag = "RE18"
        Me.PictureBox126.Visible = False
        '
        'PictureBox127
        '
        Me.PictureBox127.Image = CType(resources.GetObject("PictureBox127.Image"), System.Drawing.Image)
        Me.PictureBox127.Location = New System.Drawing.Point(1098, 484)
        Me.PictureBox127.Name = "PictureBox127"
        Me.PictureBox127.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox127.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox127.TabIndex = 806
        Me.PictureBox127.TabStop = False
        Me.PictureBox127.Tag = "RE17"
        Me.PictureBox127.Visible = False
        '
        'PictureBox128
        '
        Me.PictureBox128.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox128.Image = CType(resources.GetObject("PictureBox128.Image"), System.Drawing.Image)
        Me.PictureBox128.Location = New System.Drawing.Point(1034, 489)
        Me.PictureBox128.Name = "PictureBox128"
        Me.PictureBox128.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox128.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox128.TabIndex = 805
        Me.PictureBox128.TabStop = False
        Me.PictureBox128.Tag = "RE16"
        Me.PictureBox128.Visible = False
        '
        'PictureBox129
        '
        Me.PictureBox129.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox129.Image = CType(resources.GetObject("PictureBox129.Image"), System.Drawing.Image)
        Me.PictureBox129.Location = New System.Drawing.Point(1000, 489)
        Me.PictureBox129.Name = "PictureBox129"
        Me.PictureBox129.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox129.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox129.TabIndex = 804
        Me.PictureBox129.TabStop = False
        Me.PictureBox129.Tag = "RE15"
        Me.PictureBox129.Visible = False
        '
        'PictureBox130
        '
        Me.PictureBox130.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox130.Image = CType(resources.GetObject("PictureBox130.Image"), System.Drawing.Image)
        Me.PictureBox130.Location = New System.Drawing.Point(963, 489)
        Me.PictureBox130.Name = "PictureBox130"
        Me.PictureBox130.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox130.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox130.TabIndex = 803
        Me.PictureBox130.TabStop = False
        Me.PictureBox130.Tag = "RE14"
        Me.PictureBox130.Visible = False
        '
        'PictureBox131
        '
        Me.PictureBox131.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox131.Image = CType(resources.GetObject("PictureBox131.Image"), System.Drawing.Image)
        Me.PictureBox131.Location = New System.Drawing.Point(926, 489)
        Me.PictureBox131.Name = "PictureBox131"
        Me.PictureBox131.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox131.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox131.TabIndex = 802
        Me.PictureBox131.TabStop = False
        Me.PictureBox131.Tag = "RE13"
        Me.PictureBox131.Visible = False
        '
        'PictureBox132
        '
        Me.PictureBox132.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox132.Image = CType(resources.GetObject("PictureBox132.Image"), System.Drawing.Image)
        Me.PictureBox132.Location = New System.Drawing.Point(888, 489)
        Me.PictureBox132.Name = "PictureBox132"
        Me.PictureBox132.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox132.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox132.TabIndex = 801
        Me.PictureBox132.TabStop = False
        Me.PictureBox132.Tag = "RE12"
        Me.PictureBox132.Visible = False
        '
        'PictureBox133
        '
        Me.PictureBox133.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox133.Image = CType(resources.GetObject("PictureBox133.Image"), System.Drawing.Image)
        Me.PictureBox133.Location = New System.Drawing.Point(849, 489)
        Me.PictureBox133.Name = "PictureBox133"
        Me.PictureBox133.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox133.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox133.TabIndex = 800
        Me.PictureBox133.TabStop = False
        Me.PictureBox133.Tag = "RE11"
        Me.PictureBox133.Visible = False
        '
        'PictureBox134
        '
        Me.PictureBox134.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox134.Image = CType(resources.GetObject("PictureBox134.Image"), System.Drawing.Image)
        Me.PictureBox134.Location = New System.Drawing.Point(809, 489)
        Me.PictureBox134.Name = "PictureBox134"
        Me.PictureBox134.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox134.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox134.TabIndex = 799
        Me.PictureBox134.TabStop = False
        Me.PictureBox134.Tag = "RE10"
        Me.PictureBox134.Visible = False
        '
        'PictureBox135
        '
        Me.PictureBox135.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox135.Image = CType(resources.GetObject("PictureBox135.Image"), System.Drawing.Image)
        Me.PictureBox135.Location = New System.Drawing.Point(768, 489)
        Me.PictureBox135.Name = "PictureBox135"
        Me.PictureBox135.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox135.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox135.TabIndex = 798
        Me.PictureBox135.TabStop = False
        Me.PictureBox135.Tag = "RE9"
        Me.PictureBox135.Visible = False
        '
        'PictureBox136
        '
        Me.PictureBox136.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox136.Image = CType(resources.GetObject("PictureBox136.Image"), System.Drawing.Image)
        Me.PictureBox136.Location = New System.Drawing.Point(728, 489)
        Me.PictureBox136.Name = "PictureBox136"
        Me.PictureBox136.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox136.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox136.TabIndex = 797
        Me.PictureBox136.TabStop = False
        Me.PictureBox136.Tag = "RE8"
        Me.PictureBox136.Visible = False
        '
        'PictureBox137
        '
        Me.PictureBox137.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox137.Image = CType(resources.GetObject("PictureBox137.Image"), System.Drawing.Image)
        Me.PictureBox137.Location = New System.Drawing.Point(684, 489)
        Me.PictureBox137.Name = "PictureBox137"
        Me.PictureBox137.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox137.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox137.TabIndex = 796
        Me.PictureBox137.TabStop = False
        Me.PictureBox137.Tag = "RE7"
        Me.PictureBox137.Visible = False
        '
        'PictureBox138
        '
        Me.PictureBox138.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox138.Image = CType(resources.GetObject("PictureBox138.Image"), System.Drawing.Image)
        Me.PictureBox138.Location = New System.Drawing.Point(641, 489)
        Me.PictureBox138.Name = "PictureBox138"
        Me.PictureBox138.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox138.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox138.TabIndex = 795
        Me.PictureBox138.TabStop = False
        Me.PictureBox138.Tag = "RE6"
        Me.PictureBox138.Visible = False
        '
        'PictureBox139
        '
        Me.PictureBox139.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox139.Image = CType(resources.GetObject("PictureBox139.Image"), System.Drawing.Image)
        Me.PictureBox139.Location = New System.Drawing.Point(596, 489)
        Me.PictureBox139.Name = "PictureBox139"
        Me.PictureBox139.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox139.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox139.TabIndex = 794
        Me.PictureBox139.TabStop = False
        Me.PictureBox139.Tag = "RE5"
        Me.PictureBox139.Visible = False
        '
        'PictureBox140
        '
        Me.PictureBox140.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox140.Image = CType(resources.GetObject("PictureBox140.Image"), System.Drawing.Image)
        Me.PictureBox140.Location = New System.Drawing.Point(550, 489)
        Me.PictureBox140.Name = "PictureBox140"
        Me.PictureBox140.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox140.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox140.TabIndex = 793
        Me.PictureBox140.TabStop = False
        Me.PictureBox140.Tag = "RE4"
        Me.PictureBox140.Visible = False
        '
        'PictureBox141
        '
        Me.PictureBox141.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox141.Image = CType(resources.GetObject("PictureBox141.Image"), System.Drawing.Image)
        Me.PictureBox141.Location = New System.Drawing.Point(502, 489)
        Me.PictureBox141.Name = "PictureBox141"
        Me.PictureBox141.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox141.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox141.TabIndex = 792
        Me.PictureBox141.TabStop = False
        Me.PictureBox141.Tag = "RE3"
        Me.PictureBox141.Visible = False
        '
        'PictureBox142
        '
        Me.PictureBox142.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox142.Image = CType(resources.GetObject("PictureBox142.Image"), System.Drawing.Image)
        Me.PictureBox142.Location = New System.Drawing.Point(460, 489)
        Me.PictureBox142.Name = "PictureBox142"
        Me.PictureBox142.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox142.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox142.TabIndex = 791
        Me.PictureBox142.TabStop = False
        Me.PictureBox142.Tag = "RE2"
        Me.PictureBox142.Visible = False
        '
        'PictureBox143
        '
        Me.PictureBox143.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox143.Image = CType(resources.GetObject("PictureBox143.Image"), System.Drawing.Image)
        Me.PictureBox143.Location = New System.Drawing.Point(418, 489)
        Me.PictureBox143.Name = "PictureBox143"
        Me.PictureBox143.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox143.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox143.TabIndex = 790
        Me.PictureBox143.TabStop = False
        Me.PictureBox143.Tag = "RE1"
        Me.PictureBox143.Visible = False
        '
        'PictureBox98
        '
        Me.PictureBox98.Image = CType(resources.GetObject("PictureBox98.Image"), System.Drawing.Image)
        Me.PictureBox98.Location = New System.Drawing.Point(1239, 460)
        Me.PictureBox98.Name = "PictureBox98"
        Me.PictureBox98.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox98.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox98.TabIndex = 789
        Me.PictureBox98.TabStop = False
        Me.PictureBox98.Tag = "SOL23"
        Me.PictureBox98.Visible = False
        '
        'PictureBox99
        '
        Me.PictureBox99.Image = CType(resources.GetObject("PictureBox99.Image"), System.Drawing.Image)
        Me.PictureBox99.Location = New System.Drawing.Point(1216, 460)
        Me.PictureBox99.Name = "PictureBox99"
        Me.PictureBox99.Size = New System.Drawing.Size(17, 21)
        Me.PictureBox99.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox99.TabIndex = 788
        Me.PictureBox99.TabStop = False
        Me.PictureBox99.Tag = "SOL22"
        Me.PictureBox99.Visible = False
        '
        'PictureBox100
        '
        Me.PictureBox100.Image = CType(resources.GetObject("PictureBox100.Image"), System.Drawing.Image)
        Me.PictureBox100.Location = New System.Drawing.Point(1193, 460)
        Me.PictureBox100.Name = "PictureBox100"
        Me.PictureBox100.Size = New System.Drawing.Size(17, 21)
        Me.PictureBox100.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox100.TabIndex = 787
        Me.PictureBox100.TabStop = False
        Me.PictureBox100.Tag = "SOL21"
        Me.PictureBox100.Visible = False
        '
        'PictureBox101
        '
        Me.PictureBox101.Image = CType(resources.GetObject("PictureBox101.Image"), System.Drawing.Image)
        Me.PictureBox101.Location = New System.Drawing.Point(1168, 460)
        Me.PictureBox101.Name = "PictureBox101"
        Me.PictureBox101.Size = New System.Drawing.Size(19, 21)
        Me.PictureBox101.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox101.TabIndex = 786
        Me.PictureBox101.TabStop = False
        Me.PictureBox101.Tag = "SOL20"
        Me.PictureBox101.Visible = False
        '
        'PictureBox102
        '
        Me.PictureBox102.Image = CType(resources.GetObject("PictureBox102.Image"), System.Drawing.Image)
        Me.PictureBox102.Location = New System.Drawing.Point(1144, 460)
        Me.PictureBox102.Name = "PictureBox102"
        Me.PictureBox102.Size = New System.Drawing.Size(18, 21)
        Me.PictureBox102.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox102.TabIndex = 785
        Me.PictureBox102.TabStop = False
        Me.PictureBox102.Tag = "SOL19"
        Me.PictureBox102.Visible = False
        '
        'PictureBox103
        '
        Me.PictureBox103.Image = CType(resources.GetObject("PictureBox103.Image"), System.Drawing.Image)
        Me.PictureBox103.Location = New System.Drawing.Point(1122, 460)
        Me.PictureBox103.Name = "PictureBox103"
        Me.PictureBox103.Size = New System.Drawing.Size(19, 21)
        Me.PictureBox103.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox103.TabIndex = 784
        Me.PictureBox103.TabStop = False
        Me.PictureBox103.Tag = "SOL18"
        Me.PictureBox103.Visible = False
        '
        'PictureBox104
        '
        Me.PictureBox104.Image = CType(resources.GetObject("PictureBox104.Image"), System.Drawing.Image)
        Me.PictureBox104.Location = New System.Drawing.Point(1098, 460)
        Me.PictureBox104.Name = "PictureBox104"
        Me.PictureBox104.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox104.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox104.TabIndex = 783
        Me.PictureBox104.TabStop = False
        Me.PictureBox104.Tag = "SOL17"
        Me.PictureBox104.Visible = False
        '
        'PictureBox105
        '
        Me.PictureBox105.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox105.Image = CType(resources.GetObject("PictureBox105.Image"), System.Drawing.Image)
        Me.PictureBox105.Location = New System.Drawing.Point(1034, 460)
        Me.PictureBox105.Name = "PictureBox105"
        Me.PictureBox105.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox105.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox105.TabIndex = 782
        Me.PictureBox105.TabStop = False
        Me.PictureBox105.Tag = "SOL16"
        Me.PictureBox105.Visible = False
        '
        'PictureBox106
        '
        Me.PictureBox106.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox106.Image = CType(resources.GetObject("PictureBox106.Image"), System.Drawing.Image)
        Me.PictureBox106.Location = New System.Drawing.Point(1000, 460)
        Me.PictureBox106.Name = "PictureBox106"
        Me.PictureBox106.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox106.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox106.TabIndex = 781
        Me.PictureBox106.TabStop = False
        Me.PictureBox106.Tag = "SOL15"
        Me.PictureBox106.Visible = False
        '
        'PictureBox107
        '
        Me.PictureBox107.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox107.Image = CType(resources.GetObject("PictureBox107.Image"), System.Drawing.Image)
        Me.PictureBox107.Location = New System.Drawing.Point(963, 460)
        Me.PictureBox107.Name = "PictureBox107"
        Me.PictureBox107.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox107.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox107.TabIndex = 780
        Me.PictureBox107.TabStop = False
        Me.PictureBox107.Tag = "SOL14"
        Me.PictureBox107.Visible = False
        '
        'PictureBox108
        '
        Me.PictureBox108.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox108.Image = CType(resources.GetObject("PictureBox108.Image"), System.Drawing.Image)
        Me.PictureBox108.Location = New System.Drawing.Point(926, 460)
        Me.PictureBox108.Name = "PictureBox108"
        Me.PictureBox108.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox108.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox108.TabIndex = 779
        Me.PictureBox108.TabStop = False
        Me.PictureBox108.Tag = "SOL13"
        Me.PictureBox108.Visible = False
        '
        'PictureBox109
        '
        Me.PictureBox109.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox109.Image = CType(resources.GetObject("PictureBox109.Image"), System.Drawing.Image)
        Me.PictureBox109.Location = New System.Drawing.Point(888, 460)
        Me.PictureBox109.Name = "PictureBox109"
        Me.PictureBox109.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox109.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox109.TabIndex = 778
        Me.PictureBox109.TabStop = False
        Me.PictureBox109.Tag = "SOL12"
        Me.PictureBox109.Visible = False
        '
        'PictureBox110
        '
        Me.PictureBox110.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox110.Image = CType(resources.GetObject("PictureBox110.Image"), System.Drawing.Image)
        Me.PictureBox110.Location = New System.Drawing.Point(849, 460)
        Me.PictureBox110.Name = "PictureBox110"
        Me.PictureBox110.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox110.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox110.TabIndex = 777
        Me.PictureBox110.TabStop = False
        Me.PictureBox110.Tag = "SOL11"
        Me.PictureBox110.Visible = False
        '
        'PictureBox111
        '
        Me.PictureBox111.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox111.Image = CType(resources.GetObject("PictureBox111.Image"), System.Drawing.Image)
        Me.PictureBox111.Location = New System.Drawing.Point(809, 460)
        Me.PictureBox111.Name = "PictureBox111"
        Me.PictureBox111.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox111.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox111.TabIndex = 776
        Me.PictureBox111.TabStop = False
        Me.PictureBox111.Tag = "SOL10"
        Me.PictureBox111.Visible = False
        '
        'PictureBox112
        '
        Me.PictureBox112.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox112.Image = CType(resources.GetObject("PictureBox112.Image"), System.Drawing.Image)
        Me.PictureBox112.Location = New System.Drawing.Point(768, 460)
        Me.PictureBox112.Name = "PictureBox112"
        Me.PictureBox112.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox112.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox112.TabIndex = 775
        Me.PictureBox112.TabStop = False
        Me.PictureBox112.Tag = "SOL9"
        Me.PictureBox112.Visible = False
        '
        'PictureBox113
        '
        Me.PictureBox113.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox113.Image = CType(resources.GetObject("PictureBox113.Image"), System.Drawing.Image)
        Me.PictureBox113.Location = New System.Drawing.Point(728, 460)
        Me.PictureBox113.Name = "PictureBox113"
        Me.PictureBox113.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox113.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox113.TabIndex = 774
        Me.PictureBox113.TabStop = False
        Me.PictureBox113.Tag = "SOL8"
        Me.PictureBox113.Visible = False
        '
        'PictureBox114
        '
        Me.PictureBox114.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox114.Image = CType(resources.GetObject("PictureBox114.Image"), System.Drawing.Image)
        Me.PictureBox114.Location = New System.Drawing.Point(684, 460)
        Me.PictureBox114.Name = "PictureBox114"
        Me.PictureBox114.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox114.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox114.TabIndex = 773
        Me.PictureBox114.TabStop = False
        Me.PictureBox114.Tag = "SOL7"
        Me.PictureBox114.Visible = False
        '
        'PictureBox115
        '
        Me.PictureBox115.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox115.Image = CType(resources.GetObject("PictureBox115.Image"), System.Drawing.Image)
        Me.PictureBox115.Location = New System.Drawing.Point(641, 460)
        Me.PictureBox115.Name = "PictureBox115"
        Me.PictureBox115.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox115.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox115.TabIndex = 772
        Me.PictureBox115.TabStop = False
        Me.PictureBox115.Tag = "SOL6"
        Me.PictureBox115.Visible = False
        '
        'PictureBox116
        '
        Me.PictureBox116.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox116.Image = CType(resources.GetObject("PictureBox116.Image"), System.Drawing.Image)
        Me.PictureBox116.Location = New System.Drawing.Point(596, 460)
        Me.PictureBox116.Name = "PictureBox116"
        Me.PictureBox116.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox116.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox116.TabIndex = 771
        Me.PictureBox116.TabStop = False
        Me.PictureBox116.Tag = "SOL5"
        Me.PictureBox116.Visible = False
        '
        'PictureBox117
        '
        Me.PictureBox117.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox117.Image = CType(resources.GetObject("PictureBox117.Image"), System.Drawing.Image)
        Me.PictureBox117.Location = New System.Drawing.Point(550, 460)
        Me.PictureBox117.Name = "PictureBox117"
        Me.PictureBox117.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox117.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox117.TabIndex = 770
        Me.PictureBox117.TabStop = False
        Me.PictureBox117.Tag = "SOL4"
        Me.PictureBox117.Visible = False
        '
        'PictureBox118
        '
        Me.PictureBox118.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox118.Image = CType(resources.GetObject("PictureBox118.Image"), System.Drawing.Image)
        Me.PictureBox118.Location = New System.Drawing.Point(502, 460)
        Me.PictureBox118.Name = "PictureBox118"
        Me.PictureBox118.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox118.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox118.TabIndex = 769
        Me.PictureBox118.TabStop = False
        Me.PictureBox118.Tag = "SOL3"
        Me.PictureBox118.Visible = False
        '
        'PictureBox119
        '
        Me.PictureBox119.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox119.Image = CType(resources.GetObject("PictureBox119.Image"), System.Drawing.Image)
        Me.PictureBox119.Location = New System.Drawing.Point(460, 460)
        Me.PictureBox119.Name = "PictureBox119"
        Me.PictureBox119.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox119.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox119.TabIndex = 768
        Me.PictureBox119.TabStop = False
        Me.PictureBox119.Tag = "SOL2"
        Me.PictureBox119.Visible = False
        '
        'PictureBox120
        '
        Me.PictureBox120.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox120.Image = CType(resources.GetObject("PictureBox120.Image"), System.Drawing.Image)
        Me.PictureBox120.Location = New System.Drawing.Point(418, 460)
        Me.PictureBox120.Name = "PictureBox120"
        Me.PictureBox120.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox120.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox120.TabIndex = 767
        Me.PictureBox120.TabStop = False
        Me.PictureBox120.Tag = "SOL1"
        Me.PictureBox120.Visible = False
        '
        'PictureBox75
        '
        Me.PictureBox75.Image = CType(resources.GetObject("PictureBox75.Image"), System.Drawing.Image)
        Me.PictureBox75.Location = New System.Drawing.Point(1239, 436)
        Me.PictureBox75.Name = "PictureBox75"
        Me.PictureBox75.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox75.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox75.TabIndex = 766
        Me.PictureBox75.TabStop = False
        Me.PictureBox75.Tag = "SI23"
        Me.PictureBox75.Visible = False
        '
        'PictureBox76
        '
        Me.PictureBox76.Image = CType(resources.GetObject("PictureBox76.Image"), System.Drawing.Image)
        Me.PictureBox76.Location = New System.Drawing.Point(1216, 436)
        Me.PictureBox76.Name = "PictureBox76"
        Me.PictureBox76.Size = New System.Drawing.Size(17, 21)
        Me.PictureBox76.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox76.TabIndex = 765
        Me.PictureBox76.TabStop = False
        Me.PictureBox76.Tag = "SI22"
        Me.PictureBox76.Visible = False
        '
        'PictureBox77
        '
        Me.PictureBox77.Image = CType(resources.GetObject("PictureBox77.Image"), System.Drawing.Image)
        Me.PictureBox77.Location = New System.Drawing.Point(1193, 436)
        Me.PictureBox77.Name = "PictureBox77"
        Me.PictureBox77.Size = New System.Drawing.Size(17, 21)
        Me.PictureBox77.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox77.TabIndex = 764
        Me.PictureBox77.TabStop = False
        Me.PictureBox77.Tag = "SI21"
        Me.PictureBox77.Visible = False
        '
        'PictureBox78
        '
        Me.PictureBox78.Image = CType(resources.GetObject("PictureBox78.Image"), System.Drawing.Image)
        Me.PictureBox78.Location = New System.Drawing.Point(1168, 436)
        Me.PictureBox78.Name = "PictureBox78"
        Me.PictureBox78.Size = New System.Drawing.Size(19, 21)
        Me.PictureBox78.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox78.TabIndex = 763
        Me.PictureBox78.TabStop = False
        Me.PictureBox78.Tag = "SI20"
        Me.PictureBox78.Visible = False
        '
        'PictureBox79
        '
        Me.PictureBox79.Image = CType(resources.GetObject("PictureBox79.Image"), System.Drawing.Image)
        Me.PictureBox79.Location = New System.Drawing.Point(1144, 436)
        Me.PictureBox79.Name = "PictureBox79"
        Me.PictureBox79.Size = New System.Drawing.Size(18, 21)
        Me.PictureBox79.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox79.TabIndex = 762
        Me.PictureBox79.TabStop = False
        Me.PictureBox79.Tag = "SI19"
        Me.PictureBox79.Visible = False
        '
        'PictureBox80
        '
        Me.PictureBox80.Image = CType(resources.GetObject("PictureBox80.Image"), System.Drawing.Image)
        Me.PictureBox80.Location = New System.Drawing.Point(1122, 436)
        Me.PictureBox80.Name = "PictureBox80"
        Me.PictureBox80.Size = New System.Drawing.Size(19, 21)
        Me.PictureBox80.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox80.TabIndex = 761
        Me.PictureBox80.TabStop = False
        Me.PictureBox80.Tag = "SI18"
        Me.PictureBox80.Visible = False
        '
        'PictureBox81
        '
        Me.PictureBox81.Image = CType(resources.GetObject("PictureBox81.Image"), System.Drawing.Image)
        Me.PictureBox81.Location = New System.Drawing.Point(1098, 436)
        Me.PictureBox81.Name = "PictureBox81"
        Me.PictureBox81.Size = New System.Drawing.Size(21, 21)
        Me.PictureBox81.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox81.TabIndex = 760
        Me.PictureBox81.TabStop = False
        Me.PictureBox81.Tag = "SI17"
        Me.PictureBox81.Visible = False
        '
        'PictureBox82
        '
        Me.PictureBox82.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox82.Image = CType(resources.GetObject("PictureBox82.Image"), System.Drawing.Image)
        Me.PictureBox82.Location = New System.Drawing.Point(1034, 430)
        Me.PictureBox82.Name = "PictureBox82"
        Me.PictureBox82.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox82.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox82.TabIndex = 759
        Me.PictureBox82.TabStop = False
        Me.PictureBox82.Tag = "SI16"
        Me.PictureBox82.Visible = False
        '
        'PictureBox83
        '
        Me.PictureBox83.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox83.Image = CType(resources.GetObject("PictureBox83.Image"), System.Drawing.Image)
        Me.PictureBox83.Location = New System.Drawing.Point(1000, 430)
        Me.PictureBox83.Name = "PictureBox83"
        Me.PictureBox83.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox83.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox83.TabIndex = 758
        Me.PictureBox83.TabStop = False
        Me.PictureBox83.Tag = "SI15"
        Me.PictureBox83.Visible = False
        '
        'PictureBox84
        '
        Me.PictureBox84.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox84.Image = CType(resources.GetObject("PictureBox84.Image"), System.Drawing.Image)
        Me.PictureBox84.Location = New System.Drawing.Point(963, 430)
        Me.PictureBox84.Name = "PictureBox84"
        Me.PictureBox84.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox84.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox84.TabIndex = 757
        Me.PictureBox84.TabStop = False
        Me.PictureBox84.Tag = "SI14"
        Me.PictureBox84.Visible = False
        '
        'PictureBox85
        '
        Me.PictureBox85.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox85.Image = CType(resources.GetObject("PictureBox85.Image"), System.Drawing.Image)
        Me.PictureBox85.Location = New System.Drawing.Point(926, 430)
        Me.PictureBox85.Name = "PictureBox85"
        Me.PictureBox85.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox85.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox85.TabIndex = 756
        Me.PictureBox85.TabStop = False
        Me.PictureBox85.Tag = "SI13"
        Me.PictureBox85.Visible = False
        '
        'PictureBox86
        '
        Me.PictureBox86.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox86.Image = CType(resources.GetObject("PictureBox86.Image"), System.Drawing.Image)
        Me.PictureBox86.Location = New System.Drawing.Point(888, 430)
        Me.PictureBox86.Name = "PictureBox86"
        Me.PictureBox86.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox86.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox86.TabIndex = 755
        Me.PictureBox86.TabStop = False
        Me.PictureBox86.Tag = "SI12"
        Me.PictureBox86.Visible = False
        '
        'PictureBox87
        '
        Me.PictureBox87.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox87.Image = CType(resources.GetObject("PictureBox87.Image"), System.Drawing.Image)
        Me.PictureBox87.Location = New System.Drawing.Point(849, 430)
        Me.PictureBox87.Name = "PictureBox87"
        Me.PictureBox87.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox87.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox87.TabIndex = 754
        Me.PictureBox87.TabStop = False
        Me.PictureBox87.Tag = "SI11"
        Me.PictureBox87.Visible = False
        '
        'PictureBox88
        '
        Me.PictureBox88.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox88.Image = CType(resources.GetObject("PictureBox88.Image"), System.Drawing.Image)
        Me.PictureBox88.Location = New System.Drawing.Point(809, 430)
        Me.PictureBox88.Name = "PictureBox88"
        Me.PictureBox88.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox88.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox88.TabIndex = 753
        Me.PictureBox88.TabStop = False
        Me.PictureBox88.Tag = "SI10"
        Me.PictureBox88.Visible = False
        '
        'PictureBox89
        '
        Me.PictureBox89.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox89.Image = CType(resources.GetObject("PictureBox89.Image"), System.Drawing.Image)
        Me.PictureBox89.Location = New System.Drawing.Point(768, 430)
        Me.PictureBox89.Name = "PictureBox89"
        Me.PictureBox89.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox89.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox89.TabIndex = 752
        Me.PictureBox89.TabStop = False
        Me.PictureBox89.Tag = "SI9"
        Me.PictureBox89.Visible = False
        '
        'PictureBox90
        '
        Me.PictureBox90.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox90.Image = CType(resources.GetObject("PictureBox90.Image"), System.Drawing.Image)
        Me.PictureBox90.Location = New System.Drawing.Point(728, 430)
        Me.PictureBox90.Name = "PictureBox90"
        Me.PictureBox90.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox90.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox90.TabIndex = 751
        Me.PictureBox90.TabStop = False
        Me.PictureBox90.Tag = "SI8"
        Me.PictureBox90.Visible = False
        '
        'PictureBox91
        '
        Me.PictureBox91.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox91.Image = CType(resources.GetObject("PictureBox91.Image"), System.Drawing.Image)
        Me.PictureBox91.Location = New System.Drawing.Point(684, 430)
        Me.PictureBox91.Name = "PictureBox91"
        Me.PictureBox91.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox91.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox91.TabIndex = 750
        Me.PictureBox91.TabStop = False
        Me.PictureBox91.Tag = "SI7"
        Me.PictureBox91.Visible = False
        '
        'PictureBox92
        '
        Me.PictureBox92.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox92.Image = CType(resources.GetObject("PictureBox92.Image"), System.Drawing.Image)
        Me.PictureBox92.Location = New System.Drawing.Point(641, 430)
        Me.PictureBox92.Name = "PictureBox92"
        Me.PictureBox92.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox92.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox92.TabIndex = 749
        Me.PictureBox92.TabStop = False
        Me.PictureBox92.Tag = "SI6"
        Me.PictureBox92.Visible = False
        '
        'PictureBox93
        '
        Me.PictureBox93.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox93.Image = CType(resources.GetObject("PictureBox93.Image"), System.Drawing.Image)
        Me.PictureBox93.Location = New System.Drawing.Point(596, 430)
        Me.PictureBox93.Name = "PictureBox93"
        Me.PictureBox93.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox93.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox93.TabIndex = 748
        Me.PictureBox93.TabStop = False
        Me.PictureBox93.Tag = "SI5"
        Me.PictureBox93.Visible = False
        '
        'PictureBox94
        '
        Me.PictureBox94.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox94.Image = CType(resources.GetObject("PictureBox94.Image"), System.Drawing.Image)
        Me.PictureBox94.Location = New System.Drawing.Point(550, 430)
        Me.PictureBox94.Name = "PictureBox94"
        Me.PictureBox94.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox94.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox94.TabIndex = 747
        Me.PictureBox94.TabStop = False
        Me.PictureBox94.Tag = "SI4"
        Me.PictureBox94.Visible = False
        '
        'PictureBox95
        '
        Me.PictureBox95.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox95.Image = CType(resources.GetObject("PictureBox95.Image"), System.Drawing.Image)
        Me.PictureBox95.Location = New System.Drawing.Point(502, 430)
        Me.PictureBox95.Name = "PictureBox95"
        Me.PictureBox95.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox95.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox95.TabIndex = 746
        Me.PictureBox95.TabStop = False
        Me.PictureBox95.Tag = "SI3"
        Me.PictureBox95.Visible = False
        '
        'PictureBox96
        '
        Me.PictureBox96.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox96.Image = CType(resources.GetObject("PictureBox96.Image"), System.Drawing.Image)
        Me.PictureBox96.Location = New System.Drawing.Point(460, 430)
        Me.PictureBox96.Name = "PictureBox96"
        Me.PictureBox96.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox96.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox96.TabIndex = 745
        Me.PictureBox96.TabStop = False
        Me.PictureBox96.Tag = "SI2"
        Me.PictureBox96.Visible = False
        '
        'PictureBox97
        '
        Me.PictureBox97.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox97.Image = CType(resources.GetObject("PictureBox97.Image"), System.Drawing.Image)
        Me.PictureBox97.Location = New System.Drawing.Point(418, 430)
        Me.PictureBox97.Name = "PictureBox97"
        Me.PictureBox97.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox97.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    End Sub
End Class
