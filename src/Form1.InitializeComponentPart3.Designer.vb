Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.PicSt1_Ks_Zak0_5_Val01.Location = New System.Drawing.Point(821 + 2, 80 + 2)
        Me.PicSt1_Ks_Zak0_5_Val01.Name = "PicSt1_Ks_Zak0_5_Val01"
        Me.PicSt1_Ks_Zak0_5_Val01.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Ks_Zak0_5_Val01.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak0_5_Val01.TabIndex = 140
        Me.PicSt1_Ks_Zak0_5_Val01.TabStop = False
        Me.PicSt1_Ks_Zak0_5_Val01.Visible = False
        'PicSt1_Ks_Zak1_0
        Me.PicSt1_Ks_Zak1_0.Location = New System.Drawing.Point(844 + 2, 80 + 2)
        Me.PicSt1_Ks_Zak1_0.Name = "PicSt1_Ks_Zak1_0"
        Me.PicSt1_Ks_Zak1_0.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Ks_Zak1_0.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_0.TabIndex = 141
        Me.PicSt1_Ks_Zak1_0.TabStop = False
        Me.PicSt1_Ks_Zak1_0.Visible = False
        'PicSt1_Ks_Zak1_1
        Me.PicSt1_Ks_Zak1_1.Location = New System.Drawing.Point(868 + 2, 80 + 2)
        Me.PicSt1_Ks_Zak1_1.Name = "PicSt1_Ks_Zak1_1"
        Me.PicSt1_Ks_Zak1_1.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Ks_Zak1_1.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_1.TabIndex = 142
        Me.PicSt1_Ks_Zak1_1.TabStop = False
        Me.PicSt1_Ks_Zak1_1.Visible = False
        'PicSt1_Ks_Zak1_3
        Me.PicSt1_Ks_Zak1_3.Location = New System.Drawing.Point(892 + 2, 80 + 2)
        Me.PicSt1_Ks_Zak1_3.Name = "PicSt1_Ks_Zak1_3"
        Me.PicSt1_Ks_Zak1_3.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Ks_Zak1_3.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_3.TabIndex = 143
        Me.PicSt1_Ks_Zak1_3.TabStop = False
        Me.PicSt1_Ks_Zak1_3.Visible = False
        'PicSt1_Ks_Zak1_2
        Me.PicSt1_Ks_Zak1_2.Location = New System.Drawing.Point(916 + 2, 80 + 2)
        Me.PicSt1_Ks_Zak1_2.Name = "PicSt1_Ks_Zak1_2"
        Me.PicSt1_Ks_Zak1_2.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Ks_Zak1_2.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_2.TabIndex = 144
        Me.PicSt1_Ks_Zak1_2.TabStop = False
        Me.PicSt1_Ks_Zak1_2.Visible = False
        'PicSt1_Ks_Zak1_4
        Me.PicSt1_Ks_Zak1_4.Location = New System.Drawing.Point(939 + 2, 80 + 2)
        Me.PicSt1_Ks_Zak1_4.Name = "PicSt1_Ks_Zak1_4"
        Me.PicSt1_Ks_Zak1_4.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Ks_Zak1_4.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_4.TabIndex = 145
        Me.PicSt1_Ks_Zak1_4.TabStop = False
        Me.PicSt1_Ks_Zak1_4.Visible = False
        'PicSt1_Ks_Zak1_5
        Me.PicSt1_Ks_Zak1_5.Location = New System.Drawing.Point(962 + 2, 80 + 2)
        Me.PicSt1_Ks_Zak1_5.Name = "PicSt1_Ks_Zak1_5"
        Me.PicSt1_Ks_Zak1_5.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Ks_Zak1_5.SizeMode =
              System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_5.TabIndex = 146
        Me.PicSt1_Ks_Zak1_5.TabStop = False
        Me.PicSt1_Ks_Zak1_5.Visible = False
        'PicSt1_Ks_Zak1_6
        Me.PicSt1_Ks_Zak1_6.Location = New System.Drawing.Point(984 + 2, 80 + 2)
        Me.PicSt1_Ks_Zak1_6.Name = "PicSt1_Ks_Zak1_6"
        Me.PicSt1_Ks_Zak1_6.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Ks_Zak1_6.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_6.TabIndex = 147
        Me.PicSt1_Ks_Zak1_6.TabStop = False
        Me.PicSt1_Ks_Zak1_6.Visible = False
        'PicSt1_Ks_Zak1_7
        Me.PicSt1_Ks_Zak1_7.Location = New System.Drawing.Point(1007 + 2, 80 + 2)
        Me.PicSt1_Ks_Zak1_7.Name = "PicSt1_Ks_Zak1_7"
        Me.PicSt1_Ks_Zak1_7.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Ks_Zak1_7.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_7.TabIndex = 148
        Me.PicSt1_Ks_Zak1_7.TabStop = False
        Me.PicSt1_Ks_Zak1_7.Visible = False
        'PicSt1_Ks_Zak1_8
        Me.PicSt1_Ks_Zak1_8.Location = New System.Drawing.Point(1031 + 2, 80 + 2)
        Me.PicSt1_Ks_Zak1_8.Name = "PicSt1_Ks_Zak1_8"
        Me.PicSt1_Ks_Zak1_8.Size = New System.Drawing.Size(20, 15)
        Me.PicSt1_Ks_Zak1_8.TabIndex = 149
        Me.PicSt1_Ks_Zak1_8.TabStop = False
        Me.PicSt1_Ks_Zak1_8.Visible = False
        'PicSt1_Ks_Zak1_1_Bkf00
        Me.PicSt1_Ks_Zak1_1_Bkf00.Location = New System.Drawing.Point(1057 + 2, 80 + 2)
        Me.PicSt1_Ks_Zak1_1_Bkf00.Name = "PicSt1_Ks_Zak1_1_Bkf00"
        Me.PicSt1_Ks_Zak1_1_Bkf00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Ks_Zak1_1_Bkf00.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_1_Bkf00.TabIndex = 150
        Me.PicSt1_Ks_Zak1_1_Bkf00.TabStop = False
        Me.PicSt1_Ks_Zak1_1_Bkf00.Visible = False
        'PicSt1_Ks_Zak1_0_Op0_2
        Me.PicSt1_Ks_Zak1_0_Op0_2.Location = New System.Drawing.Point(1081 + 2, 80 + 2)
        Me.PicSt1_Ks_Zak1_0_Op0_2.Name = "PicSt1_Ks_Zak1_0_Op0_2"
        Me.PicSt1_Ks_Zak1_0_Op0_2.Size = New System.Drawing.Size(20, 15)
        Me.PicSt1_Ks_Zak1_0_Op0_2.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_0_Op0_2.TabIndex = 151
        Me.PicSt1_Ks_Zak1_0_Op0_2.TabStop = False
        Me.PicSt1_Ks_Zak1_0_Op0_2.Visible = False
        'PicSt1_Ks_Zak1_0_Op0_1_Bkf00
        Me.PicSt1_Ks_Zak1_0_Op0_1_Bkf00.Location = New System.Drawing.Point(1107 + 2, 80 + 2)
        Me.PicSt1_Ks_Zak1_0_Op0_1_Bkf00.Name = "PicSt1_Ks_Zak1_0_Op0_1_Bkf00"
        Me.PicSt1_Ks_Zak1_0_Op0_1_Bkf00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Ks_Zak1_0_Op0_1_Bkf00.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_0_Op0_1_Bkf00.TabIndex = 152
        Me.PicSt1_Ks_Zak1_0_Op0_1_Bkf00.TabStop = False
        Me.PicSt1_Ks_Zak1_0_Op0_1_Bkf00.Visible = False
        'PicSt1_Ks_Zak1_7_Val00
        Me.PicSt1_Ks_Zak1_7_Val00.Location = New System.Drawing.Point(-1 + 2, 101 + 2)
        Me.PicSt1_Ks_Zak1_7_Val00.Name = "PicSt1_Ks_Zak1_7_Val00"
        Me.PicSt1_Ks_Zak1_7_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt1_Ks_Zak1_7_Val00.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_7_Val00.TabIndex = 153
        Me.PicSt1_Ks_Zak1_7_Val00.TabStop = False
        Me.PicSt1_Ks_Zak1_7_Val00.Visible = False
        'PicSt1_Ks_Zak1_6_Val00
        Me.PicSt1_Ks_Zak1_6_Val00.Location = New System.Drawing.Point(1131 + 2, 80 + 2)
        Me.PicSt1_Ks_Zak1_6_Val00.Name = "PicSt1_Ks_Zak1_6_Val00"
        Me.PicSt1_Ks_Zak1_6_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Ks_Zak1_6_Val00.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_6_Val00.TabIndex = 154
        Me.PicSt1_Ks_Zak1_6_Val00.TabStop = False
        Me.PicSt1_Ks_Zak1_6_Val00.Visible = False
        'PicSt1_Ks_Zak1_4_Val00
        Me.PicSt1_Ks_Zak1_4_Val00.Location = New System.Drawing.Point(ch_Teki1_1_Bkf1_1_Hn1_1_MAX, 101 + 2)
        Me.PicSt1_Ks_Zak1_4_Val00.Name = "PicSt1_Ks_Zak1_4_Val00"
        Me.PicSt1_Ks_Zak1_4_Val00.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Ks_Zak1_4_Val00.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_4_Val00.TabIndex = 155
        Me.PicSt1_Ks_Zak1_4_Val00.TabStop = False
        Me.PicSt1_Ks_Zak1_4_Val00.Visible = False
        'PicSt1_Ks_Zak1_6_Val01
        Me.PicSt1_Ks_Zak1_6_Val01.Location = New System.Drawing.Point(47 + 2, 101 + 2)
        Me.PicSt1_Ks_Zak1_6_Val01.Name = "PicSt1_Ks_Zak1_6_Val01"
        Me.PicSt1_Ks_Zak1_6_Val01.Size = New System.Drawing.Size(20, 14)
        Me.PicSt1_Ks_Zak1_6_Val01.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_6_Val01.TabIndex = 156
        Me.PicSt1_Ks_Zak1_6_Val01.TabStop = False
        Me.PicSt1_Ks_Zak1_6_Val01.Visible = False
        'PicSt1_Ks_Zak1_0_Op0_1_Val00
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val00.Location = New System.Drawing.Point(1154 + 2, 80 + 2)
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val00.Name = "PicSt1_Ks_Zak1_0_Op0_1_Val00"
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val00.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val00.TabIndex = 157
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val00.TabStop = False
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val00.Visible = False
        'PicSt1_Ks_Zak1_0_Op0_1_Val01
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val01.Location = New System.Drawing.Point(1176 + 2, 80 + 2)
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val01.Name = "PicSt1_Ks_Zak1_0_Op0_1_Val01"
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val01.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val01.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val01.TabIndex = 158
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val01.TabStop = False
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val01.Visible = False
        'PicSt1_Ks_Zak1_0_Op0_1_Val02
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val02.Location = New System.Drawing.Point(71 + 2, 101 + 2)
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val02.Name = "PicSt1_Ks_Zak1_0_Op0_1_Val02"
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val02.Size = New System.Drawing.Size(19, 14)
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val02.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val02.TabIndex = 159
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val02.TabStop = False
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val02.Visible = False
        'PicSt1_Ks_Zak1_7_Val01
        Me.PicSt1_Ks_Zak1_7_Val01.Location = New System.Drawing.Point(96 + 2, 101 + 2)
        Me.PicSt1_Ks_Zak1_7_Val01.Name = "PicSt1_Ks_Zak1_7_Val01"
        Me.PicSt1_Ks_Zak1_7_Val01.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Ks_Zak1_7_Val01.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_7_Val01.TabIndex = 160
        Me.PicSt1_Ks_Zak1_7_Val01.TabStop = False
        Me.PicSt1_Ks_Zak1_7_Val01.Visible = False
        'PicSt1_Ks_Zak1_0_Op0_1_Val03
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val03.Location = New System.Drawing.Point(1199 + 2, 80 + 2)
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val03.Name = "PicSt1_Ks_Zak1_0_Op0_1_Val03"
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val03.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val03.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val03.TabIndex = 161
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val03.TabStop = False
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val03.Visible = False
        'PicSt1_Ks_Zak1_0_Op0_1_Val04
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val04.Location = New System.Drawing.Point(1221 + 2, 80 + 2)
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val04.Name = "PicSt1_Ks_Zak1_0_Op0_1_Val04"
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val04.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val04.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val04.TabIndex = 162
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val04.TabStop = False
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val04.Visible = False
        'PicSt1_Ks_Zak1_1_Val00
        Me.PicSt1_Ks_Zak1_1_Val00.Location = New System.Drawing.Point(1243 + 2, 80 + 2)
        Me.PicSt1_Ks_Zak1_1_Val00.Name = "PicSt1_Ks_Zak1_1_Val00"
        Me.PicSt1_Ks_Zak1_1_Val00.Size = New System.Drawing.Size(15, 15)
        Me.PicSt1_Ks_Zak1_1_Val00.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_1_Val00.TabIndex = 163
        Me.PicSt1_Ks_Zak1_1_Val00.TabStop = False
        Me.PicSt1_Ks_Zak1_1_Val00.Visible = False
        'PicSt1_Ks_Zak1_7_Val02
        Me.PicSt1_Ks_Zak1_7_Val02.Location = New System.Drawing.Point(120 + 2, 101 + 2)
        Me.PicSt1_Ks_Zak1_7_Val02.Name = "PicSt1_Ks_Zak1_7_Val02"
        Me.PicSt1_Ks_Zak1_7_Val02.Size = New System.Drawing.Size(17, 14)
        Me.PicSt1_Ks_Zak1_7_Val02.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_7_Val02.TabIndex = 164
        Me.PicSt1_Ks_Zak1_7_Val02.TabStop = False
        Me.PicSt1_Ks_Zak1_7_Val02.Visible = False
        'PicSt1_Ks_Zak1_7_Val03
        Me.PicSt1_Ks_Zak1_7_Val03.Location = New System.Drawing.Point(143 + 2, 101 + 2)
        Me.PicSt1_Ks_Zak1_7_Val03.Name = "PicSt1_Ks_Zak1_7_Val03"
        Me.PicSt1_Ks_Zak1_7_Val03.Size = New System.Drawing.Size(17, 14)
        Me.PicSt1_Ks_Zak1_7_Val03.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_7_Val03.TabIndex = 165
        Me.PicSt1_Ks_Zak1_7_Val03.TabStop = False
        Me.PicSt1_Ks_Zak1_7_Val03.Visible = False
        'PicSt1_Ks_Zak1_1_Val01
        Me.PicSt1_Ks_Zak1_1_Val01.Location = New System.Drawing.Point(166 + 2, 101 + 2)
        Me.PicSt1_Ks_Zak1_1_Val01.Name = "PicSt1_Ks_Zak1_1_Val01"
        Me.PicSt1_Ks_Zak1_1_Val01.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Ks_Zak1_1_Val01.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_1_Val01.TabIndex = 166
        Me.PicSt1_Ks_Zak1_1_Val01.TabStop = False
        Me.PicSt1_Ks_Zak1_1_Val01.Visible = False
        'PicSt1_Ks_Zak1_8_Val00
        Me.PicSt1_Ks_Zak1_8_Val00.Location = New System.Drawing.Point(190 + 2, 101 + 2)
        Me.PicSt1_Ks_Zak1_8_Val00.Name = "PicSt1_Ks_Zak1_8_Val00"
        Me.PicSt1_Ks_Zak1_8_Val00.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Ks_Zak1_8_Val00.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_8_Val00.TabIndex = 167
        Me.PicSt1_Ks_Zak1_8_Val00.TabStop = False
        Me.PicSt1_Ks_Zak1_8_Val00.Visible = False
        'PicSt1_Ks_Zak1_1_Val02
        Me.PicSt1_Ks_Zak1_1_Val02.Location = New System.Drawing.Point(214 + 2, 101 + 2)
        Me.PicSt1_Ks_Zak1_1_Val02.Name = "PicSt1_Ks_Zak1_1_Val02"
        Me.PicSt1_Ks_Zak1_1_Val02.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Ks_Zak1_1_Val02.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_1_Val02.TabIndex = 168
        Me.PicSt1_Ks_Zak1_1_Val02.TabStop = False
        Me.PicSt1_Ks_Zak1_1_Val02.Visible = False
        'PicSt1_Ks_Zak1_0_Op0_2_Val00
        Me.PicSt1_Ks_Zak1_0_Op0_2_Val00.Location = New System.Drawing.Point(238 + 2, 101 + 2)
        Me.PicSt1_Ks_Zak1_0_Op0_2_Val00.Name = "PicSt1_Ks_Zak1_0_Op0_2_Val00"
        Me.PicSt1_Ks_Zak1_0_Op0_2_Val00.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Ks_Zak1_0_Op0_2_Val00.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak1_0_Op0_2_Val00.TabIndex = 169
        Me.PicSt1_Ks_Zak1_0_Op0_2_Val00.TabStop = False
        Me.PicSt1_Ks_Zak1_0_Op0_2_Val00.Visible = False
        'PicSt1_Rb_y0_0
        Me.PicSt1_Rb_y0_0.Location = New System.Drawing.Point(262 + 2, 101 + 2)
        Me.PicSt1_Rb_y0_0.Name = "PicSt1_Rb_y0_0"
        Me.PicSt1_Rb_y0_0.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Rb_y0_0.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Rb_y0_0.TabIndex = 170
        Me.PicSt1_Rb_y0_0.TabStop = False
        Me.PicSt1_Rb_y0_0.Visible = False
        'PicSt1_Rb_y0_1
        Me.PicSt1_Rb_y0_1.Location = New System.Drawing.Point(286 + 2, 101 + 2)
        Me.PicSt1_Rb_y0_1.Name = "PicSt1_Rb_y0_1"
        Me.PicSt1_Rb_y0_1.Size = New System.Drawing.Size(19, 14)
        Me.PicSt1_Rb_y0_1.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Rb_y0_1.TabIndex = 171
        Me.PicSt1_Rb_y0_1.TabStop = False
        Me.PicSt1_Rb_y0_1.Visible = False
        'PicSt1_Rb_y0_2
        Me.PicSt1_Rb_y0_2.Location = New System.Drawing.Point(311 + 2, 101 + 2)
        Me.PicSt1_Rb_y0_2.Name = "PicSt1_Rb_y0_2"
        Me.PicSt1_Rb_y0_2.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Rb_y0_2.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Rb_y0_2.TabIndex = 172
        Me.PicSt1_Rb_y0_2.TabStop = False
        Me.PicSt1_Rb_y0_2.Visible = False
        'PicSt1_Rb_y0_1_Bkf00
        Me.PicSt1_Rb_y0_1_Bkf00.Location = New System.Drawing.Point(335 + 2, 101 + 2)
        Me.PicSt1_Rb_y0_1_Bkf00.Name = "PicSt1_Rb_y0_1_Bkf00"
        Me.PicSt1_Rb_y0_1_Bkf00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt1_Rb_y0_1_Bkf00.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Rb_y0_1_Bkf00.TabIndex = 173
        Me.PicSt1_Rb_y0_1_Bkf00.TabStop = False
        Me.PicSt1_Rb_y0_1_Bkf00.Visible = False
        'PicSt1_Rb_y0_0_Bkf00
        Me.PicSt1_Rb_y0_0_Bkf00.Location = New System.Drawing.Point(358 + 2, 101 + 2)
        Me.PicSt1_Rb_y0_0_Bkf00.Name = "PicSt1_Rb_y0_0_Bkf00"
        Me.PicSt1_Rb_y0_0_Bkf00.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Rb_y0_0_Bkf00.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Rb_y0_0_Bkf00.TabIndex = 174
        Me.PicSt1_Rb_y0_0_Bkf00.TabStop = False
        Me.PicSt1_Rb_y0_0_Bkf00.Visible = False
        'PicSt1_Rb_y0_0_Val00
        Me.PicSt1_Rb_y0_0_Val00.Location = New System.Drawing.Point(382 + 2, 101 + 2)
        Me.PicSt1_Rb_y0_0_Val00.Name = "PicSt1_Rb_y0_0_Val00"
        Me.PicSt1_Rb_y0_0_Val00.Size = New System.Drawing.Size(19, 14)
        Me.PicSt1_Rb_y0_0_Val00.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Rb_y0_0_Val00.TabIndex = 175
        Me.PicSt1_Rb_y0_0_Val00.TabStop = False
        Me.PicSt1_Rb_y0_0_Val00.Visible = False
        'PicSt1_Rb_y0_0_Val01
        Me.PicSt1_Rb_y0_0_Val01.Location = New System.Drawing.Point(407 + 2, 101 + 2)
        Me.PicSt1_Rb_y0_0_Val01.Name = "PicSt1_Rb_y0_0_Val01"
        Me.PicSt1_Rb_y0_0_Val01.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Rb_y0_0_Val01.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Rb_y0_0_Val01.TabIndex = 176
        Me.PicSt1_Rb_y0_0_Val01.TabStop = False
        Me.PicSt1_Rb_y0_0_Val01.Visible = False
        'PicSt1_Rb_y0_0_Val02
        Me.PicSt1_Rb_y0_0_Val02.Location = New System.Drawing.Point(431 + 2, 101 + 2)
        Me.PicSt1_Rb_y0_0_Val02.Name = "PicSt1_Rb_y0_0_Val02"
        Me.PicSt1_Rb_y0_0_Val02.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Rb_y0_0_Val02.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Rb_y0_0_Val02.TabIndex = 177
        Me.PicSt1_Rb_y0_0_Val02.TabStop = False
        Me.PicSt1_Rb_y0_0_Val02.Visible = False
        'PicSt1_Rb_y0_0_Val03
        Me.PicSt1_Rb_y0_0_Val03.Location = New System.Drawing.Point(455 + 2, 101 + 2)
        Me.PicSt1_Rb_y0_0_Val03.Name = "PicSt1_Rb_y0_0_Val03"
        Me.PicSt1_Rb_y0_0_Val03.Size = New System.Drawing.Size(19, 14)
        Me.PicSt1_Rb_y0_0_Val03.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Rb_y0_0_Val03.TabIndex = 178
        Me.PicSt1_Rb_y0_0_Val03.TabStop = False
        Me.PicSt1_Rb_y0_0_Val03.Visible = False
        'PicSt1_Rb_y0_2_Val00
        Me.PicSt1_Rb_y0_2_Val00.Location = New System.Drawing.Point(480 + 2, 101 + 2)
        Me.PicSt1_Rb_y0_2_Val00.Name = "PicSt1_Rb_y0_2_Val00"
        Me.PicSt1_Rb_y0_2_Val00.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Rb_y0_2_Val00.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Rb_y0_2_Val00.TabIndex = 179
        Me.PicSt1_Rb_y0_2_Val00.TabStop = False
        Me.PicSt1_Rb_y0_2_Val00.Visible = False
        'PicSt1_Rb_y0_2_Val01
        Me.PicSt1_Rb_y0_2_Val01.Location = New System.Drawing.Point(504 + 2, 101 + 2)
        Me.PicSt1_Rb_y0_2_Val01.Name = "PicSt1_Rb_y0_2_Val01"
        Me.PicSt1_Rb_y0_2_Val01.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Rb_y0_2_Val01.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Rb_y0_2_Val01.TabIndex = 180
        Me.PicSt1_Rb_y0_2_Val01.TabStop = False
        Me.PicSt1_Rb_y0_2_Val01.Visible = False
        'PicSt1_Rb_y0_2_Efvl00
        Me.PicSt1_Rb_y0_2_Efvl00.Location = New System.Drawing.Point(528 + 2, 101 + 2)
        Me.PicSt1_Rb_y0_2_Efvl00.Name = "PicSt1_Rb_y0_2_Efvl00"
        Me.PicSt1_Rb_y0_2_Efvl00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt1_Rb_y0_2_Efvl00.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Rb_y0_2_Efvl00.TabIndex = 181
        Me.PicSt1_Rb_y0_2_Efvl00.TabStop = False
        Me.PicSt1_Rb_y0_2_Efvl00.Visible = False
        'PicSt1_Fbs0_0
        Me.PicSt1_Fbs0_0.Location = New System.Drawing.Point(551 + 2, 101 + 2)
        Me.PicSt1_Fbs0_0.Name = "PicSt1_Fbs0_0"
        Me.PicSt1_Fbs0_0.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Fbs0_0.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_0.TabIndex = 182
        Me.PicSt1_Fbs0_0.TabStop = False
        Me.PicSt1_Fbs0_0.Visible = False
        'PicSt1_Fbs0_1
        Me.PicSt1_Fbs0_1.Location = New System.Drawing.Point(575 + 2, 101 + 2)
        Me.PicSt1_Fbs0_1.Name = "PicSt1_Fbs0_1"
        Me.PicSt1_Fbs0_1.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Fbs0_1.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_1.TabIndex = 183
        Me.PicSt1_Fbs0_1.TabStop = False
        Me.PicSt1_Fbs0_1.Visible = False
        'PicSt1_Fbs0_2
        Me.PicSt1_Fbs0_2.Location = New System.Drawing.Point(599 + 2, 101 + 2)
        Me.PicSt1_Fbs0_2.Name = "PicSt1_Fbs0_2"
        Me.PicSt1_Fbs0_2.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Fbs0_2.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_2.TabIndex = 184
        Me.PicSt1_Fbs0_2.TabStop = False
        Me.PicSt1_Fbs0_2.Visible = False
        'PicSt1_Fbs0_3
        Me.PicSt1_Fbs0_3.Location = New System.Drawing.Point(623 + 2, 101 + 2)
        Me.PicSt1_Fbs0_3.Name = "PicSt1_Fbs0_3"
        Me.PicSt1_Fbs0_3.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Fbs0_3.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_3.TabIndex = 185
        Me.PicSt1_Fbs0_3.TabStop = False
        Me.PicSt1_Fbs0_3.Visible = False
        'PicSt1_Fbs0_4
        Me.PicSt1_Fbs0_4.Location = New System.Drawing.Point(647 + 2, 101 + 2)
        Me.PicSt1_Fbs0_4.Name = "PicSt1_Fbs0_4"
        Me.PicSt1_Fbs0_4.Size = New System.Drawing.Size(20, 14)
        Me.PicSt1_Fbs0_4.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_4.TabIndex = 186
        Me.PicSt1_Fbs0_4.TabStop = False
        Me.PicSt1_Fbs0_4.Visible = False
        'PicSt1_Fbs0_5
        Me.PicSt1_Fbs0_5.Location = New System.Drawing.Point(673 + 2, 101 + 2)
        Me.PicSt1_Fbs0_5.Name = "PicSt1_Fbs0_5"
        Me.PicSt1_Fbs0_5.Size = New System.Drawing.Size(19, 14)
        Me.PicSt1_Fbs0_5.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_5.TabIndex = 187
        Me.PicSt1_Fbs0_5.TabStop = False
        Me.PicSt1_Fbs0_5.Visible = False
        'PicSt1_Fbs0_6
        Me.PicSt1_Fbs0_6.Location = New System.Drawing.Point(698 + 2, 101 + 2)
        Me.PicSt1_Fbs0_6.Name = "PicSt1_Fbs0_6"
        Me.PicSt1_Fbs0_6.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Fbs0_6.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_6.TabIndex = 188
        Me.PicSt1_Fbs0_6.TabStop = False
        Me.PicSt1_Fbs0_6.Visible = False
        'PicSt1_Fbs0_7
        Me.PicSt1_Fbs0_7.Location = New System.Drawing.Point(722 + 2, 101 + 2)
        Me.PicSt1_Fbs0_7.Name = "PicSt1_Fbs0_7"
        Me.PicSt1_Fbs0_7.Size = New System.Drawing.Size(20, 14)
        Me.PicSt1_Fbs0_7.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_7.TabIndex = 189
        Me.PicSt1_Fbs0_7.TabStop = False
        Me.PicSt1_Fbs0_7.Visible = False
        'PicSt1_Fbs0_8
        Me.PicSt1_Fbs0_8.Location = New System.Drawing.Point(748 + 2, 101 + 2)
        Me.PicSt1_Fbs0_8.Name = "PicSt1_Fbs0_8"
        Me.PicSt1_Fbs0_8.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Fbs0_8.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_8.TabIndex = 190
        Me.PicSt1_Fbs0_8.TabStop = False
        Me.PicSt1_Fbs0_8.Visible = False
        'PicSt1_Fbs0_9
        Me.PicSt1_Fbs0_9.Location = New System.Drawing.Point(772 + 2, 101 + 2)
        Me.PicSt1_Fbs0_9.Name = "PicSt1_Fbs0_9"
        Me.PicSt1_Fbs0_9.Size = New System.Drawing.Size(19, 14)
        Me.PicSt1_Fbs0_9.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_9.TabIndex = 191
        Me.PicSt1_Fbs0_9.TabStop = False
        Me.PicSt1_Fbs0_9.Visible = False
        'PicSt1_Fbs0_10
        Me.PicSt1_Fbs0_10.Location = New System.Drawing.Point(797 + 2, 101 + 2)
        Me.PicSt1_Fbs0_10.Name = "PicSt1_Fbs0_10"
        Me.PicSt1_Fbs0_10.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Fbs0_10.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_10.TabIndex = 192
        Me.PicSt1_Fbs0_10.TabStop = False
        Me.PicSt1_Fbs0_10.Visible = False
        'PicSt1_Fbs0_11
        Me.PicSt1_Fbs0_11.Location = New System.Drawing.Point(821 + 2, 101 + 2)
        Me.PicSt1_Fbs0_11.Name = "PicSt1_Fbs0_11"
        Me.PicSt1_Fbs0_11.Size = New System.Drawing.Size(17, 14)
        Me.PicSt1_Fbs0_11.SizeMode =
             System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_11.TabIndex = 193
        Me.PicSt1_Fbs0_11.TabStop = False
        Me.PicSt1_Fbs0_11.Visible = False
        'PicSt1_Fbs0_12
        Me.PicSt1_Fbs0_12.Location = New System.Drawing.Point(844 + 2, 101 + 2)
        Me.PicSt1_Fbs0_12.Name = "PicSt1_Fbs0_12"
        Me.PicSt1_Fbs0_12.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Fbs0_12.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_12.TabIndex = 194
        Me.PicSt1_Fbs0_12.TabStop = False
        Me.PicSt1_Fbs0_12.Visible = False
        'PicSt1_Fbs0_13
        Me.PicSt1_Fbs0_13.Location = New System.Drawing.Point(868 + 2, 101 + 2)
        Me.PicSt1_Fbs0_13.Name = "PicSt1_Fbs0_13"
        Me.PicSt1_Fbs0_13.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Fbs0_13.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_13.TabIndex = 195
        Me.PicSt1_Fbs0_13.TabStop = False
        Me.PicSt1_Fbs0_13.Visible = False
        'PicSt1_Fbs0_14
        Me.PicSt1_Fbs0_14.Location = New System.Drawing.Point(892 + 2, 101 + 2)
        Me.PicSt1_Fbs0_14.Name = "PicSt1_Fbs0_14"
        Me.PicSt1_Fbs0_14.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Fbs0_14.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_14.TabIndex = 196
        Me.PicSt1_Fbs0_14.TabStop = False
        Me.PicSt1_Fbs0_14.Visible = False
        'PicSt1_Fbs0_9_BKf00
        Me.PicSt1_Fbs0_9_BKf00.Location = New System.Drawing.Point(916 + 2, 101 + 2)
        Me.PicSt1_Fbs0_9_BKf00.Name = "PicSt1_Fbs0_9_BKf00"
        Me.PicSt1_Fbs0_9_BKf00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt1_Fbs0_9_BKf00.SizeMode =
              System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_9_BKf00.TabIndex = 197
        Me.PicSt1_Fbs0_9_BKf00.TabStop = False
        Me.PicSt1_Fbs0_9_BKf00.Visible = False
        'PicSt1_Fbs0_13_BKf00
        Me.PicSt1_Fbs0_13_BKf00.Location = New System.Drawing.Point(939 + 2, 101 + 2)
        Me.PicSt1_Fbs0_13_BKf00.Name = "PicSt1_Fbs0_13_BKf00"
        Me.PicSt1_Fbs0_13_BKf00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt1_Fbs0_13_BKf00.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_13_BKf00.TabIndex = 198
        Me.PicSt1_Fbs0_13_BKf00.TabStop = False
        Me.PicSt1_Fbs0_13_BKf00.Visible = False
        'PicSt1_Fbs0_4_Val00
        Me.PicSt1_Fbs0_4_Val00.Location = New System.Drawing.Point(962 + 2, 101 + 2)
        Me.PicSt1_Fbs0_4_Val00.Name = "PicSt1_Fbs0_4_Val00"
        Me.PicSt1_Fbs0_4_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt1_Fbs0_4_Val00.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_4_Val00.TabIndex = 199
        Me.PicSt1_Fbs0_4_Val00.TabStop = False
        Me.PicSt1_Fbs0_4_Val00.Visible = False
        'PicSt1_Fbs0_5_Val00
        Me.PicSt1_Fbs0_5_Val00.Location = New System.Drawing.Point(984 + 2, 101 + 2)
        Me.PicSt1_Fbs0_5_Val00.Name = "PicSt1_Fbs0_5_Val00"
        Me.PicSt1_Fbs0_5_Val00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt1_Fbs0_5_Val00.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_5_Val00.TabIndex = 200
        Me.PicSt1_Fbs0_5_Val00.TabStop = False
        Me.PicSt1_Fbs0_5_Val00.Visible = False
        'PicSt1_Fbs0_8_Val00
        Me.PicSt1_Fbs0_8_Val00.Location = New System.Drawing.Point(1007 + 2, 101 + 2)
        Me.PicSt1_Fbs0_8_Val00.Name = "PicSt1_Fbs0_8_Val00"
        Me.PicSt1_Fbs0_8_Val00.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Fbs0_8_Val00.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_8_Val00.TabIndex = 201
        Me.PicSt1_Fbs0_8_Val00.TabStop = False
        Me.PicSt1_Fbs0_8_Val00.Visible = False
        'PicSt1_Fbs0_1_Val00
        Me.PicSt1_Fbs0_1_Val00.Location = New System.Drawing.Point(1031 + 2, 101 + 2)
        Me.PicSt1_Fbs0_1_Val00.Name = "PicSt1_Fbs0_1_Val00"
        Me.PicSt1_Fbs0_1_Val00.Size = New System.Drawing.Size(20, 14)
        Me.PicSt1_Fbs0_1_Val00.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_1_Val00.TabIndex = 202
        Me.PicSt1_Fbs0_1_Val00.TabStop = False
        Me.PicSt1_Fbs0_1_Val00.Visible = False
        'PicSt1_Fbs0_12_Val00
        Me.PicSt1_Fbs0_12_Val00.Location = New System.Drawing.Point(1057 + 2, 101 + 2)
        Me.PicSt1_Fbs0_12_Val00.Name = "PicSt1_Fbs0_12_Val00"
        Me.PicSt1_Fbs0_12_Val00.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Fbs0_12_Val00.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_12_Val00.TabIndex = 203
        Me.PicSt1_Fbs0_12_Val00.TabStop = False
        Me.PicSt1_Fbs0_12_Val00.Visible = False
        'PicSt1_Fbs0_12_Val01
        Me.PicSt1_Fbs0_12_Val01.Location = New System.Drawing.Point(1081 + 2, 101 + 2)
        Me.PicSt1_Fbs0_12_Val01.Name = "PicSt1_Fbs0_12_Val01"
        Me.PicSt1_Fbs0_12_Val01.Size = New System.Drawing.Size(20, 14)
        Me.PicSt1_Fbs0_12_Val01.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_12_Val01.TabIndex = 204
        Me.PicSt1_Fbs0_12_Val01.TabStop = False
        Me.PicSt1_Fbs0_12_Val01.Visible = False
        'PicSt1_Fbs0_13_Val00
        Me.PicSt1_Fbs0_13_Val00.Location = New System.Drawing.Point(1107 + 2, 101 + 2)
        Me.PicSt1_Fbs0_13_Val00.Name = "PicSt1_Fbs0_13_Val00"
        Me.PicSt1_Fbs0_13_Val00.Size = New System.Drawing.Size(18, 14)
        Me.PicSt1_Fbs0_13_Val00.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_13_Val00.TabIndex = 205
        Me.PicSt1_Fbs0_13_Val00.TabStop = False
        Me.PicSt1_Fbs0_13_Val00.Visible = False
        'PicSt1_Fbs0_9_Val00
        Me.PicSt1_Fbs0_9_Val00.Location = New System.Drawing.Point(1131 + 2, 101 + 2)
        Me.PicSt1_Fbs0_9_Val00.Name = "PicSt1_Fbs0_9_Val00"
        Me.PicSt1_Fbs0_9_Val00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt1_Fbs0_9_Val00.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_9_Val00.TabIndex = 206
        Me.PicSt1_Fbs0_9_Val00.TabStop = False
        Me.PicSt1_Fbs0_9_Val00.Visible = False
        'PicSt1_Fbs0_9_Val01
        Me.PicSt1_Fbs0_9_Val01.Location = New System.Drawing.Point(1154 + 2, 101 + 2)
        Me.PicSt1_Fbs0_9_Val01.Name = "PicSt1_Fbs0_9_Val01"
        Me.PicSt1_Fbs0_9_Val01.Size = New System.Drawing.Size(16, 14)
        Me.PicSt1_Fbs0_9_Val01.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_9_Val01.TabIndex = 207
        Me.PicSt1_Fbs0_9_Val01.TabStop = False
        Me.PicSt1_Fbs0_9_Val01.Visible = False
        'PicTx1_GameStart00
        Me.PicTx1_GameStart00.Location = New System.Drawing.Point(1176 + 2, 101 + 2)
        Me.PicTx1_GameStart00.Name = "PicTx1_GameStart00"
        Me.PicTx1_GameStart00.Size = New System.Drawing.Size(17, 14)
        Me.PicTx1_GameStart00.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTx1_GameStart00.TabIndex = 208
        Me.PicTx1_GameStart00.TabStop = False
        Me.PicTx1_GameStart00.Visible = False
        'PicTx1_GameWarning00
        Me.PicTx1_GameWarning00.Location = New System.Drawing.Point(1199 + 2, 101 + 2)
        Me.PicTx1_GameWarning00.Name = "PicTx1_GameWarning00"
        Me.PicTx1_GameWarning00.Size = New System.Drawing.Size(16, 14)
        Me.PicTx1_GameWarning00.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTx1_GameWarning00.TabIndex = 209
        Me.PicTx1_GameWarning00.TabStop = False
        Me.PicTx1_GameWarning00.Visible = False
        'PicTx1_GameClear00
        Me.PicTx1_GameClear00.Location = New System.Drawing.Point(1221 + 2, 101 + 2)
        Me.PicTx1_GameClear00.Name = "PicTx1_GameClear00"
        Me.PicTx1_GameClear00.Size = New System.Drawing.Size(16, 14)
        Me.PicTx1_GameClear00.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTx1_GameClear00.TabIndex = 210
        Me.PicTx1_GameClear00.TabStop = False
        Me.PicTx1_GameClear00.Visible = False
        'PicTx1_ThankYou00
        Me.PicTx1_ThankYou00.Location = New System.Drawing.Point(1243 + 2, 101 + 2)
        Me.PicTx1_ThankYou00.Name = "PicTx1_ThankYou00"
        Me.PicTx1_ThankYou00.Size = New System.Drawing.Size(15, 14)
        Me.PicTx1_ThankYou00.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTx1_ThankYou00.TabIndex = 211
        Me.PicTx1_ThankYou00.TabStop = False
        Me.PicTx1_ThankYou00.Visible = False
        'PicScoreBana0_1
        Me.PicScoreBana0_1.Location = New System.Drawing.Point(-1 + 2, 121 + 2)
        Me.PicScoreBana0_1.Name = "PicScoreBana0_1"
        Me.PicScoreBana0_1.Size = New System.Drawing.Size(16, 12)
        Me.PicScoreBana0_1.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicScoreBana0_1.TabIndex = 212
        Me.PicScoreBana0_1.TabStop = False
        Me.PicScoreBana0_1.Visible = False
        'PicScoreBana0_0
        Me.PicScoreBana0_0.Location = New System.Drawing.Point(ch_Teki1_1_Bkf1_1_Hn1_1_MAX, 121 + 2)
        Me.PicScoreBana0_0.Name = "PicScoreBana0_0"
        Me.PicScoreBana0_0.Size = New System.Drawing.Size(18, 12)
        Me.PicScoreBana0_0.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicScoreBana0_0.TabIndex = 213
        Me.PicScoreBana0_0.TabStop = False
        Me.PicScoreBana0_0.Visible = False
        'PicTx1_StageNo01
        Me.PicTx1_StageNo01.Location = New System.Drawing.Point(45 + 2, 121 + 2)
        Me.PicTx1_StageNo01.Name = "PicTx1_StageNo01"
        Me.PicTx1_StageNo01.Size = New System.Drawing.Size(20, 12)
        Me.PicTx1_StageNo01.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTx1_StageNo01.TabIndex = 214
        Me.PicTx1_StageNo01.TabStop = False
        Me.PicTx1_StageNo01.Visible = False
        'PicJikiSelect00
        Me.PicJikiSelect00.Location = New System.Drawing.Point(71 + 2, 121 + 2)
        Me.PicJikiSelect00.Name = "PicJikiSelect00"
        Me.PicJikiSelect00.Size = New System.Drawing.Size(19, 12)
        Me.PicJikiSelect00.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJikiSelect00.TabIndex = 215
        Me.PicJikiSelect00.TabStop = False
        Me.PicJikiSelect00.Visible = False
        'PicJikiSelect01
        Me.PicJikiSelect01.Location = New System.Drawing.Point(96 + 2, 121 + 2)
        Me.PicJikiSelect01.Name = "PicJikiSelect01"
        Me.PicJikiSelect01.Size = New System.Drawing.Size(18, 12)
        Me.PicJikiSelect01.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJikiSelect01.TabIndex = 216
        Me.PicJikiSelect01.TabStop = False
        Me.PicJikiSelect01.Visible = False
        'PicJikiSelect02
        Me.PicJikiSelect02.Location = New System.Drawing.Point(120 + 2, 121 + 2)
        Me.PicJikiSelect02.Name = "PicJikiSelect02"
        Me.PicJikiSelect02.Size = New System.Drawing.Size(17, 12)
        Me.PicJikiSelect02.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJikiSelect02.TabIndex = 217
        Me.PicJikiSelect02.TabStop = False
        Me.PicJikiSelect02.Visible = False
        'PicJiki01t
        Me.PicJiki01t.Location = New System.Drawing.Point(143 + 2, 121 + 2)
        Me.PicJiki01t.Name = "PicJiki01t"
        Me.PicJiki01t.Size = New System.Drawing.Size(17, 12)
        Me.PicJiki01t.SizeMode =
             System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki01t.TabIndex = 218
        Me.PicJiki01t.TabStop = False
        Me.PicJiki01t.Visible = False
        'PicJiki02t
        Me.PicJiki02t.Location = New System.Drawing.Point(166 + 2, 121 + 2)
        Me.PicJiki02t.Name = "PicJiki02t"
        Me.PicJiki02t.Size = New System.Drawing.Size(18, 12)
        Me.PicJiki02t.SizeMode =
             System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki02t.TabIndex = 219
        Me.PicJiki02t.TabStop = False
        Me.PicJiki02t.Visible = False
        'PicJiki03t
        Me.PicJiki03t.Location = New System.Drawing.Point(190 + 2, 121 + 2)
        Me.PicJiki03t.Name = "PicJiki03t"
        Me.PicJiki03t.Size = New System.Drawing.Size(18, 12)
        Me.PicJiki03t.SizeMode =
             System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki03t.TabIndex = 220
        Me.PicJiki03t.TabStop = False
        Me.PicJiki03t.Visible = False
        'PicHahenen_0_7
        Me.PicHahenen_0_7.Location = New System.Drawing.Point(214 + 2, 121 + 2)
        Me.PicHahenen_0_7.Name = "PicHahenen_0_7"
        Me.PicHahenen_0_7.Size = New System.Drawing.Size(18, 12)
        Me.PicHahenen_0_7.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicHahenen_0_7.TabIndex = 221
        Me.PicHahenen_0_7.TabStop = False
        Me.PicHahenen_0_7.Visible = False
        'PicMyshot1ygy
        Me.PicMyshot1ygy.Location = New System.Drawing.Point(238 + 2, 121 + 2)
        Me.PicMyshot1ygy.Name = "PicMyshot1ygy"
        Me.PicMyshot1ygy.Size = New System.Drawing.Size(18, 12)
        Me.PicMyshot1ygy.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicMyshot1ygy.TabIndex = 222
        Me.PicMyshot1ygy.TabStop = False
        Me.PicMyshot1ygy.Visible = False
        'PicTx1_GameOver00
        Me.PicTx1_GameOver00.Location = New System.Drawing.Point(262 + 2, 121 + 2)
        Me.PicTx1_GameOver00.Name = "PicTx1_GameOver00"
        Me.PicTx1_GameOver00.Size = New System.Drawing.Size(18, 12)
        Me.PicTx1_GameOver00.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTx1_GameOver00.TabIndex = 223
        Me.PicTx1_GameOver00.TabStop = False
        Me.PicTx1_GameOver00.Visible = False
        'PicTx1_GameOver01
        Me.PicTx1_GameOver01.Location = New System.Drawing.Point(286 + 2, 121 + 2)
        Me.PicTx1_GameOver01.Name = "PicTx1_GameOver01"
        Me.PicTx1_GameOver01.Size = New System.Drawing.Size(19, 12)
        Me.PicTx1_GameOver01.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTx1_GameOver01.TabIndex = 224
        Me.PicTx1_GameOver01.TabStop = False
        Me.PicTx1_GameOver01.Visible = False
        'PicTx1_GameOver02
        Me.PicTx1_GameOver02.Location = New System.Drawing.Point(311 + 2, 121 + 2)
        Me.PicTx1_GameOver02.Name = "PicTx1_GameOver02"
        Me.PicTx1_GameOver02.Size = New System.Drawing.Size(18, 12)
        Me.PicTx1_GameOver02.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTx1_GameOver02.TabIndex = 225
        Me.PicTx1_GameOver02.TabStop = False
        Me.PicTx1_GameOver02.Visible = False
        'PicJiki1_1_Bld1_1_1
        Me.PicJiki1_1_Bld1_1_1.Location = New System.Drawing.Point(335 + 2, 121 + 2)
        Me.PicJiki1_1_Bld1_1_1.Name = "PicJiki1_1_Bld1_1_1"
        Me.PicJiki1_1_Bld1_1_1.Size = New System.Drawing.Size(17, 12)
        Me.PicJiki1_1_Bld1_1_1.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki1_1_Bld1_1_1.TabIndex = 226
        Me.PicJiki1_1_Bld1_1_1.TabStop = False
        Me.PicJiki1_1_Bld1_1_1.Visible = False
        'PicJiki1_2_Bld1_1_1
        Me.PicJiki1_2_Bld1_1_1.Location = New System.Drawing.Point(358 + 2, 121 + 2)
        Me.PicJiki1_2_Bld1_1_1.Name = "PicJiki1_2_Bld1_1_1"
        Me.PicJiki1_2_Bld1_1_1.Size = New System.Drawing.Size(18, 12)
        Me.PicJiki1_2_Bld1_1_1.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki1_2_Bld1_1_1.TabIndex = 227
        Me.PicJiki1_2_Bld1_1_1.TabStop = False
        Me.PicJiki1_2_Bld1_1_1.Visible = False
        'PicJiki1_3_Bld1_1_1
        Me.PicJiki1_3_Bld1_1_1.Location = New System.Drawing.Point(382 + 2, 121 + 2)
        Me.PicJiki1_3_Bld1_1_1.Name = "PicJiki1_3_Bld1_1_1"
        Me.PicJiki1_3_Bld1_1_1.Size = New System.Drawing.Size(19, 12)
        Me.PicJiki1_3_Bld1_1_1.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki1_3_Bld1_1_1.TabIndex = 228
        Me.PicJiki1_3_Bld1_1_1.TabStop = False
        Me.PicJiki1_3_Bld1_1_1.Visible = False
        'PicAmi0_0_0
        Me.PicAmi0_0_0.Location = New System.Drawing.Point(407 + 2, 121 + 2)
        Me.PicAmi0_0_0.Name = "PicAmi0_0_0"
        Me.PicAmi0_0_0.Size = New System.Drawing.Size(18, 12)
        Me.PicAmi0_0_0.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicAmi0_0_0.TabIndex = 229
        Me.PicAmi0_0_0.TabStop = False
        Me.PicAmi0_0_0.Visible = False
        'PicAmi2_0_0
        Me.PicAmi2_0_0.Location = New System.Drawing.Point(431 + 2, 121 + 2)
        Me.PicAmi2_0_0.Name = "PicAmi2_0_0"
        Me.PicAmi2_0_0.Size = New System.Drawing.Size(18, 12)
        Me.PicAmi2_0_0.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicAmi2_0_0.TabIndex = 230
        Me.PicAmi2_0_0.TabStop = False
        Me.PicAmi2_0_0.Visible = False
        'PicAmi1_0_0
        Me.PicAmi1_0_0.Location = New System.Drawing.Point(455 + 2, 121 + 2)
        Me.PicAmi1_0_0.Name = "PicAmi1_0_0"
        Me.PicAmi1_0_0.Size = New System.Drawing.Size(19, 12)
        Me.PicAmi1_0_0.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicAmi1_0_0.TabIndex = 231
        Me.PicAmi1_0_0.TabStop = False
        Me.PicAmi1_0_0.Visible = False
        'PicAmi3_0_0
        Me.PicAmi3_0_0.Location = New System.Drawing.Point(480 + 2, 121 + 2)
        Me.PicAmi3_0_0.Name = "PicAmi3_0_0"
        Me.PicAmi3_0_0.Size = New System.Drawing.Size(18, 12)
        Me.PicAmi3_0_0.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicAmi3_0_0.TabIndex = 232
        Me.PicAmi3_0_0.TabStop = False
        Me.PicAmi3_0_0.Visible = False
        'PicAmi4_0_0
        Me.PicAmi4_0_0.Location = New System.Drawing.Point(504 + 2, 121 + 2)
        Me.PicAmi4_0_0.Name = "PicAmi4_0_0"
        Me.PicAmi4_0_0.Size = New System.Drawing.Size(18, 12)
        Me.PicAmi4_0_0.SizeMode =
                System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicAmi4_0_0.TabIndex = 233
        Me.PicAmi4_0_0.TabStop = False
        Me.PicAmi4_0_0.Visible = False
        'PicTx1_2DShootingCg00
        Me.PicTx1_2DShootingCg00.Location = New System.Drawing.Point(528 + 2, 121 + 2)
        Me.PicTx1_2DShootingCg00.Name = "PicTx1_2DShootingCg00"
        Me.PicTx1_2DShootingCg00.Size = New System.Drawing.Size(17, 12)
        Me.PicTx1_2DShootingCg00.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTx1_2DShootingCg00.TabIndex = 234
        Me.PicTx1_2DShootingCg00.TabStop = False
        Me.PicTx1_2DShootingCg00.Visible = False
        'PicEndCg01
        Me.PicEndCg01.Location = New System.Drawing.Point(551 + 2, 121 + 2)
        Me.PicEndCg01.Name = "PicEndCg01"
        Me.PicEndCg01.Size = New System.Drawing.Size(18, 12)
        Me.PicEndCg01.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicEndCg01.TabIndex = 235
        Me.PicEndCg01.TabStop = False
        Me.PicEndCg01.Visible = False
        'PicEndCg02
        Me.PicEndCg02.Location = New System.Drawing.Point(575 + 2, 121 + 2)
        Me.PicEndCg02.Name = "PicEndCg02"
        Me.PicEndCg02.Size = New System.Drawing.Size(18, 12)
        Me.PicEndCg02.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicEndCg02.TabIndex = 236
        Me.PicEndCg02.TabStop = False
        Me.PicEndCg02.Visible = False
        'PicEndCg03
        Me.PicEndCg03.Location = New System.Drawing.Point(599 + 2, 121 + 2)
        Me.PicEndCg03.Name = "PicEndCg03"
        Me.PicEndCg03.Size = New System.Drawing.Size(18, 12)
        Me.PicEndCg03.SizeMode =
                 System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicEndCg03.TabIndex = 237
        Me.PicEndCg03.TabStop = False
        Me.PicEndCg03.Visible = False
        'PicTx1_EndCg00
        Me.PicTx1_EndCg00.Location = New System.Drawing.Point(623 + 2, 121 + 2)
        Me.PicTx1_EndCg00.Name = "PicTx1_EndCg00"
        Me.PicTx1_EndCg00.Size = New System.Drawing.Size(18, 12)
        Me.PicTx1_EndCg00.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTx1_EndCg00.TabIndex = 238
        Me.PicTx1_EndCg00.TabStop = False
        Me.PicTx1_EndCg00.Visible = False
        'PicCdCg00
        Me.PicCdCg00.Location = New System.Drawing.Point(647 + 2, 121 + 2)
        Me.PicCdCg00.Name = "PicCdCg00"
        Me.PicCdCg00.Size = New System.Drawing.Size(20, 12)
        Me.PicCdCg00.SizeMode =
             System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg00.TabIndex = 239
        Me.PicCdCg00.TabStop = False
        Me.PicCdCg00.Visible = False
        'PicCdCg01
        Me.PicCdCg01.Location = New System.Drawing.Point(673 + 2, 121 + 2)
        Me.PicCdCg01.Name = "PicCdCg01"
        Me.PicCdCg01.Size = New System.Drawing.Size(19, 12)
        Me.PicCdCg01.SizeMode =
             System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg01.TabIndex = 240
        Me.PicCdCg01.TabStop = False
        Me.PicCdCg01.Visible = False
        'PicCdCg02
        Me.PicCdCg02.Location = New System.Drawing.Point(698 + 2, 121 + 2)
        Me.PicCdCg02.Name = "PicCdCg02"
        Me.PicCdCg02.Size = New System.Drawing.Size(18, 12)
        Me.PicCdCg02.SizeMode =
             System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg02.TabIndex = 241
        Me.PicCdCg02.TabStop = False
        Me.PicCdCg02.Visible = False
        'PicCdCg03
        Me.PicCdCg03.Location = New System.Drawing.Point(722 + 2, 121 + 2)
        Me.PicCdCg03.Name = "PicCdCg03"
        Me.PicCdCg03.Size = New System.Drawing.Size(20, 12)
        Me.PicCdCg03.SizeMode =
             System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg03.TabIndex = 242
        Me.PicCdCg03.TabStop = False
        Me.PicCdCg03.Visible = False
        'PicCdCg04
        Me.PicCdCg04.Location = New System.Drawing.Point(748 + 2, 121 + 2)
        Me.PicCdCg04.Name = "PicCdCg04"
        Me.PicCdCg04.Size = New System.Drawing.Size(18, 12)
        Me.PicCdCg04.SizeMode =
             System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg04.TabIndex = 243
        Me.PicCdCg04.TabStop = False
        Me.PicCdCg04.Visible = False
        'PicCdCg05
        Me.PicCdCg05.Location = New System.Drawing.Point(772 + 2, 121 + 2)
        Me.PicCdCg05.Name = "PicCdCg05"
        Me.PicCdCg05.Size = New System.Drawing.Size(19, 12)
        Me.PicCdCg05.SizeMode =
             System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg05.TabIndex = 244
        Me.PicCdCg05.TabStop = False
        Me.PicCdCg05.Visible = False
        'PicCdCg06
        Me.PicCdCg06.Location = New System.Drawing.Point(797 + 2, 121 + 2)
        Me.PicCdCg06.Name = "PicCdCg06"
        Me.PicCdCg06.Size = New System.Drawing.Size(18, 12)
        Me.PicCdCg06.SizeMode =
             System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg06.TabIndex = 245
        Me.PicCdCg06.TabStop = False
        Me.PicCdCg06.Visible = False
        'PicCdCg07
        Me.PicCdCg07.Location = New System.Drawing.Point(821 + 2, 121 + 2)
        Me.PicCdCg07.Name = "PicCdCg07"
        Me.PicCdCg07.Size = New System.Drawing.Size(17, 12)
        Me.PicCdCg07.SizeMode =
             System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg07.TabIndex = 246
        Me.PicCdCg07.TabStop = False
        Me.PicCdCg07.Visible = False
        'PicCdCg08
        Me.PicCdCg08.Location = New System.Drawing.Point(844 + 2, 121 + 2)
        Me.PicCdCg08.Name = "PicCdCg08"
        Me.PicCdCg08.Size = New System.Drawing.Size(18, 12)
        Me.PicCdCg08.SizeMode =
             System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg08.TabIndex = 247
        Me.PicCdCg08.TabStop = False
        Me.PicCdCg08.Visible = False
        'PicCdCg09
        Me.PicCdCg09.Location = New System.Drawing.Point(868 + 2, 121 + 2)
        Me.PicCdCg09.Name = "PicCdCg09"
        Me.PicCdCg09.Size = New System.Drawing.Size(18, 12)
        Me.PicCdCg09.SizeMode =
             System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg09.TabIndex = 248
        Me.PicCdCg09.TabStop = False
        Me.PicCdCg09.Visible = False
        'PicCdCg10
        Me.PicCdCg10.Location = New System.Drawing.Point(892 + 2, 121 + 2)
        Me.PicCdCg10.Name = "PicCdCg10"
        Me.PicCdCg10.Size = New System.Drawing.Size(18, 12)
        Me.PicCdCg10.SizeMode =
             System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg10.TabIndex = ch_Jiki1_1_Shot1_1_MAX
        Me.PicCdCg10.TabStop = False
        Me.PicCdCg10.Visible = False
        'PicCdCg11
        Me.PicCdCg11.Location = New System.Drawing.Point(916 + 2, 121 + 2)
        Me.PicCdCg11.Name = "PicCdCg11"
        Me.PicCdCg11.Size = New System.Drawing.Size(17, 12)
        Me.PicCdCg11.SizeMode =
             System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCdCg11.TabIndex = 250
        Me.PicCdCg11.TabStop = False
        Me.PicCdCg11.Visible = False
        'PicTx1_CdCg00
        Me.PicTx1_CdCg00.Location = New System.Drawing.Point(939 + 2, 121 + 2)
        Me.PicTx1_CdCg00.Name = "PicTx1_CdCg00"
        Me.PicTx1_CdCg00.Size = New System.Drawing.Size(17, 12)
        Me.PicTx1_CdCg00.SizeMode =
              System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTx1_CdCg00.TabIndex = 251
        Me.PicTx1_CdCg00.TabStop = False
        Me.PicTx1_CdCg00.Visible = False
        'PicTx1_EndCd00
        Me.PicTx1_EndCd00.Location = New System.Drawing.Point(962 + 2, 121 + 2)
        Me.PicTx1_EndCd00.Name = "PicTx1_EndCd00"
        Me.PicTx1_EndCd00.Size = New System.Drawing.Size(16, 12)
        Me.PicTx1_EndCd00.SizeMode =
              System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTx1_EndCd00.TabIndex = 252
        Me.PicTx1_EndCd00.TabStop = False
        Me.PicTx1_EndCd00.Visible = False
        'PicItem1_1
        Me.PicItem1_1.Location = New System.Drawing.Point(984 + 2, 121 + 2)
        Me.PicItem1_1.Name = "PicItem1_1"
        Me.PicItem1_1.Size = New System.Drawing.Size(17, 12)
        Me.PicItem1_1.SizeMode =
               System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicItem1_1.TabIndex = 253
        Me.PicItem1_1.TabStop = False
        Me.PicItem1_1.Visible = False
        'ContextMenuStrip1
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.TimerToolStripMenuItem, Me.ShotToolStripMenuItem, Me.JikiToolStripMenuItem, Me.PlayerToolStripMenuItem, Me.BackToolStripMenuItem, Me.InputToolStripMenuItem, Me.FormToolStripMenuItem, Me.ScreenToolStripMenuItem, Me.DisplayToolStripMenuItem, Me.AutoPlayToolStripMenuItem, Me.BgmToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(138, 316)
        'FileToolStripMenuItem
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GameStartToolStripMenuItem, Me.EndCgToolStripMenuItem, Me.CdCgToolStripMenuItem, Me.StaffRollToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(137, 24)
        Me.FileToolStripMenuItem.Text = "File"
        'GameStartToolStripMenuItem
        Me.GameStartToolStripMenuItem.CheckOnClick = True
        Me.GameStartToolStripMenuItem.Name = "GameStartToolStripMenuItem"
        Me.GameStartToolStripMenuItem.Size = New System.Drawing.Size(166, 26)
        Me.GameStartToolStripMenuItem.Text = "Game Start"
        'EndCgToolStripMenuItem
        Me.EndCgToolStripMenuItem.CheckOnClick = True
        Me.EndCgToolStripMenuItem.Name = "EndCgToolStripMenuItem"
        Me.EndCgToolStripMenuItem.Size = New System.Drawing.Size(166, 26)
        Me.EndCgToolStripMenuItem.Text = "End Cg"
        'CdCgToolStripMenuItem
        Me.CdCgToolStripMenuItem.CheckOnClick = True
        Me.CdCgToolStripMenuItem.Name = "CdCgToolStripMenuItem"
        Me.CdCgToolStripMenuItem.Size = New System.Drawing.Size(166, 26)
        Me.CdCgToolStripMenuItem.Text = "Cd Cg"
        'StaffRollToolStripMenuItem
        Me.StaffRollToolStripMenuItem.CheckOnClick = True
        Me.StaffRollToolStripMenuItem.Name = "StaffRollToolStripMenuItem"
        Me.StaffRollToolStripMenuItem.Size = New System.Drawing.Size(166, 26)
        Me.StaffRollToolStripMenuItem.Text = "Staff Roll"
        'ExitToolStripMenuItem
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(166, 26)
        Me.ExitToolStripMenuItem.Text = "Exit"
        'TimerToolStripMenuItem
        Me.TimerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Timer5ToolStripMenuItem, Me.Timer10ToolStripMenuItem, Me.Timer15ToolStripMenuItem, Me.Timer20ToolStripMenuItem, Me.Timer25ToolStripMenuItem, Me.Timer30ToolStripMenuItem, Me.Timer35ToolStripMenuItem, Me.Timer40ToolStripMenuItem, Me.Timer45ToolStripMenuItem, Me.Timer50ToolStripMenuItem, Me.Timer60ToolStripMenuItem, Me.Timer70ToolStripMenuItem, Me.Timer80ToolStripMenuItem, Me.Timer90ToolStripMenuItem, Me.Timer100ToolStripMenuItem})
        Me.TimerToolStripMenuItem.Name = "TimerToolStripMenuItem"
        Me.TimerToolStripMenuItem.Size = New System.Drawing.Size(137, 24)
        Me.TimerToolStripMenuItem.Text = "Timer"
        'Timer5ToolStripMenuItem
        Me.Timer5ToolStripMenuItem.CheckOnClick = True
        Me.Timer5ToolStripMenuItem.Name = "Timer5ToolStripMenuItem"
        Me.Timer5ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer5ToolStripMenuItem.Text = "Timer 5"
        'Timer10ToolStripMenuItem
        Me.Timer10ToolStripMenuItem.CheckOnClick = True
        Me.Timer10ToolStripMenuItem.Name = "Timer10ToolStripMenuItem"
        Me.Timer10ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer10ToolStripMenuItem.Text = "Timer 10"
        'Timer15ToolStripMenuItem
        Me.Timer15ToolStripMenuItem.CheckOnClick = True
        Me.Timer15ToolStripMenuItem.Name = "Timer15ToolStripMenuItem"
        Me.Timer15ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer15ToolStripMenuItem.Text = "Timer 15"
        'Timer20ToolStripMenuItem
        Me.Timer20ToolStripMenuItem.CheckOnClick = True
        Me.Timer20ToolStripMenuItem.Name = "Timer20ToolStripMenuItem"
        Me.Timer20ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer20ToolStripMenuItem.Text = "Timer 20"
        'Timer25ToolStripMenuItem
        Me.Timer25ToolStripMenuItem.CheckOnClick = True
        Me.Timer25ToolStripMenuItem.Name = "Timer25ToolStripMenuItem"
        Me.Timer25ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer25ToolStripMenuItem.Text = "Timer 25"
        'Timer30ToolStripMenuItem
        Me.Timer30ToolStripMenuItem.CheckOnClick = True
        Me.Timer30ToolStripMenuItem.Name = "Timer30ToolStripMenuItem"
        Me.Timer30ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer30ToolStripMenuItem.Text = "Timer 30"
        'Timer35ToolStripMenuItem
        Me.Timer35ToolStripMenuItem.CheckOnClick = True
        Me.Timer35ToolStripMenuItem.Name = "Timer35ToolStripMenuItem"
        Me.Timer35ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer35ToolStripMenuItem.Text = "Timer 35"
    End Sub

End Class
