Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'PicJiki02_Shot1_2
        '
        Me.PicJiki02_Shot1_2.Name = "PicJiki02_Shot1_2"
        Me.PicJiki02_Shot1_2.Size = New System.Drawing.Size(19, 16)
        Me.PicJiki02_Shot1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki02_Shot1_2.TabIndex = 16
        Me.PicJiki02_Shot1_2.TabStop = False
        Me.PicJiki02_Shot1_2.Visible = False
        '
        'PicJiki03_Shot1_2
        '
        Me.PicJiki03_Shot1_2.Location = New System.Drawing.Point(409, 38)
        Me.PicJiki03_Shot1_2.Name = "PicJiki03_Shot1_2"
        Me.PicJiki03_Shot1_2.Size = New System.Drawing.Size(18, 16)
        Me.PicJiki03_Shot1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki03_Shot1_2.TabIndex = 17
        Me.PicJiki03_Shot1_2.TabStop = False
        Me.PicJiki03_Shot1_2.Visible = False
        '
        'PicBack3_0_0
        '
        Me.PicBack3_0_0.Location = New System.Drawing.Point(433, 38)
        Me.PicBack3_0_0.Name = "PicBack3_0_0"
        Me.PicBack3_0_0.Size = New System.Drawing.Size(18, 16)
        Me.PicBack3_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack3_0_0.TabIndex = 18
        Me.PicBack3_0_0.TabStop = False
        Me.PicBack3_0_0.Visible = False
        '
        'PicBack3_0_0_Wu00
        '
        Me.PicBack3_0_0_Wu00.Location = New System.Drawing.Point(457, 38)
        Me.PicBack3_0_0_Wu00.Name = "PicBack3_0_0_Wu00"
        Me.PicBack3_0_0_Wu00.Size = New System.Drawing.Size(19, 16)
        Me.PicBack3_0_0_Wu00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack3_0_0_Wu00.TabIndex = 19
        Me.PicBack3_0_0_Wu00.TabStop = False
        Me.PicBack3_0_0_Wu00.Visible = False
        '
        'PicBack3_0_0_Wd00
        '
        Me.PicBack3_0_0_Wd00.Location = New System.Drawing.Point(482, 38)
        Me.PicBack3_0_0_Wd00.Name = "PicBack3_0_0_Wd00"
        Me.PicBack3_0_0_Wd00.Size = New System.Drawing.Size(18, 16)
        Me.PicBack3_0_0_Wd00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack3_0_0_Wd00.TabIndex = 20
        Me.PicBack3_0_0_Wd00.TabStop = False
        Me.PicBack3_0_0_Wd00.Visible = False
        '
        'PicJiki01_Shot1_3
        '
        Me.PicJiki01_Shot1_3.Location = New System.Drawing.Point(506, 38)
        Me.PicJiki01_Shot1_3.Name = "PicJiki01_Shot1_3"
        Me.PicJiki01_Shot1_3.Size = New System.Drawing.Size(18, 16)
        Me.PicJiki01_Shot1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki01_Shot1_3.TabIndex = 21
        Me.PicJiki01_Shot1_3.TabStop = False
        Me.PicJiki01_Shot1_3.Visible = False
        '
        'PicJiki02_Shot1_3
        '
        Me.PicJiki02_Shot1_3.Location = New System.Drawing.Point(530, 38)
        Me.PicJiki02_Shot1_3.Name = "PicJiki02_Shot1_3"
        Me.PicJiki02_Shot1_3.Size = New System.Drawing.Size(17, 16)
        Me.PicJiki02_Shot1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki02_Shot1_3.TabIndex = 22
        Me.PicJiki02_Shot1_3.TabStop = False
        Me.PicJiki02_Shot1_3.Visible = False
        '
        'PicJiki03_Shot1_3
        '
        Me.PicJiki03_Shot1_3.Location = New System.Drawing.Point(553, 38)
        Me.PicJiki03_Shot1_3.Name = "PicJiki03_Shot1_3"
        Me.PicJiki03_Shot1_3.Size = New System.Drawing.Size(18, 16)
        Me.PicJiki03_Shot1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki03_Shot1_3.TabIndex = 23
        Me.PicJiki03_Shot1_3.TabStop = False
        Me.PicJiki03_Shot1_3.Visible = False
        '
        'PicBack4_0_0
        '
        Me.PicBack4_0_0.Location = New System.Drawing.Point(577, 38)
        Me.PicBack4_0_0.Name = "PicBack4_0_0"
        Me.PicBack4_0_0.Size = New System.Drawing.Size(18, 16)
        Me.PicBack4_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack4_0_0.TabIndex = 24
        Me.PicBack4_0_0.TabStop = False
        Me.PicBack4_0_0.Visible = False
        '
        'PicBack4_0_0_Bou01
        '
        Me.PicBack4_0_0_Bou01.Location = New System.Drawing.Point(601, 38)
        Me.PicBack4_0_0_Bou01.Name = "PicBack4_0_0_Bou01"
        Me.PicBack4_0_0_Bou01.Size = New System.Drawing.Size(18, 16)
        Me.PicBack4_0_0_Bou01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack4_0_0_Bou01.TabIndex = 25
        Me.PicBack4_0_0_Bou01.TabStop = False
        Me.PicBack4_0_0_Bou01.Visible = False
        '
        'PicBack4_0_0_Bou02
        '
        Me.PicBack4_0_0_Bou02.Location = New System.Drawing.Point(625, 38)
        Me.PicBack4_0_0_Bou02.Name = "PicBack4_0_0_Bou02"
        Me.PicBack4_0_0_Bou02.Size = New System.Drawing.Size(18, 16)
        Me.PicBack4_0_0_Bou02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack4_0_0_Bou02.TabIndex = 26
        Me.PicBack4_0_0_Bou02.TabStop = False
        Me.PicBack4_0_0_Bou02.Visible = False
        '
        'PicJiki01_Shot1_4
        '
        Me.PicJiki01_Shot1_4.Location = New System.Drawing.Point(649, 38)
        Me.PicJiki01_Shot1_4.Name = "PicJiki01_Shot1_4"
        Me.PicJiki01_Shot1_4.Size = New System.Drawing.Size(20, 16)
        Me.PicJiki01_Shot1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki01_Shot1_4.TabIndex = 27
        Me.PicJiki01_Shot1_4.TabStop = False
        Me.PicJiki01_Shot1_4.Visible = False
        '
        'PicJiki02_Shot1_4
        '
        Me.PicJiki02_Shot1_4.Location = New System.Drawing.Point(675, 38)
        Me.PicJiki02_Shot1_4.Name = "PicJiki02_Shot1_4"
        Me.PicJiki02_Shot1_4.Size = New System.Drawing.Size(19, 16)
        Me.PicJiki02_Shot1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki02_Shot1_4.TabIndex = 28
        Me.PicJiki02_Shot1_4.TabStop = False
        Me.PicJiki02_Shot1_4.Visible = False
        '
        'PicJiki03_Shot1_4
        '
        Me.PicJiki03_Shot1_4.Location = New System.Drawing.Point(700, 38)
        Me.PicJiki03_Shot1_4.Name = "PicJiki03_Shot1_4"
        Me.PicJiki03_Shot1_4.Size = New System.Drawing.Size(18, 16)
        Me.PicJiki03_Shot1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki03_Shot1_4.TabIndex = 29
        Me.PicJiki03_Shot1_4.TabStop = False
        Me.PicJiki03_Shot1_4.Visible = False
        '
        'PicBack5_0_0
        '
        Me.PicBack5_0_0.Location = New System.Drawing.Point(724, 38)
        Me.PicBack5_0_0.Name = "PicBack5_0_0"
        Me.PicBack5_0_0.Size = New System.Drawing.Size(20, 16)
        Me.PicBack5_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack5_0_0.TabIndex = 30
        Me.PicBack5_0_0.TabStop = False
        Me.PicBack5_0_0.Visible = False
        '
        'PicJiki01_Shot1_5
        '
        Me.PicJiki01_Shot1_5.Location = New System.Drawing.Point(750, 38)
        Me.PicJiki01_Shot1_5.Name = "PicJiki01_Shot1_5"
        Me.PicJiki01_Shot1_5.Size = New System.Drawing.Size(18, 16)
        Me.PicJiki01_Shot1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki01_Shot1_5.TabIndex = 31
        Me.PicJiki01_Shot1_5.TabStop = False
        Me.PicJiki01_Shot1_5.Visible = False
        '
        'PicJiki02_Shot1_5
        '
        Me.PicJiki02_Shot1_5.Location = New System.Drawing.Point(774, 38)
        Me.PicJiki02_Shot1_5.Name = "PicJiki02_Shot1_5"
        Me.PicJiki02_Shot1_5.Size = New System.Drawing.Size(19, 16)
        Me.PicJiki02_Shot1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki02_Shot1_5.TabIndex = 32
        Me.PicJiki02_Shot1_5.TabStop = False
        Me.PicJiki02_Shot1_5.Visible = False
        '
        'PicJiki03_Shot1_5
        '
        Me.PicJiki03_Shot1_5.Location = New System.Drawing.Point(799, 38)
        Me.PicJiki03_Shot1_5.Name = "PicJiki03_Shot1_5"
        Me.PicJiki03_Shot1_5.Size = New System.Drawing.Size(18, 16)
        Me.PicJiki03_Shot1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki03_Shot1_5.TabIndex = 33
        Me.PicJiki03_Shot1_5.TabStop = False
        Me.PicJiki03_Shot1_5.Visible = False
        '
        'PicBack6_0_0
        '
        Me.PicBack6_0_0.Location = New System.Drawing.Point(823, 38)
        Me.PicBack6_0_0.Name = "PicBack6_0_0"
        Me.PicBack6_0_0.Size = New System.Drawing.Size(17, 16)
        Me.PicBack6_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack6_0_0.TabIndex = 34
        Me.PicBack6_0_0.TabStop = False
        Me.PicBack6_0_0.Visible = False
        '
        'PicBack6_0_0_Bou01
        '
        Me.PicBack6_0_0_Bou01.Location = New System.Drawing.Point(846, 38)
        Me.PicBack6_0_0_Bou01.Name = "PicBack6_0_0_Bou01"
        Me.PicBack6_0_0_Bou01.Size = New System.Drawing.Size(18, 16)
        Me.PicBack6_0_0_Bou01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack6_0_0_Bou01.TabIndex = 35
        Me.PicBack6_0_0_Bou01.TabStop = False
        Me.PicBack6_0_0_Bou01.Visible = False
        '
        'PicBack6_0_0_Bou02
        '
        Me.PicBack6_0_0_Bou02.Location = New System.Drawing.Point(870, 38)
        Me.PicBack6_0_0_Bou02.Name = "PicBack6_0_0_Bou02"
        Me.PicBack6_0_0_Bou02.Size = New System.Drawing.Size(18, 16)
        Me.PicBack6_0_0_Bou02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack6_0_0_Bou02.TabIndex = 36
        Me.PicBack6_0_0_Bou02.TabStop = False
        Me.PicBack6_0_0_Bou02.Visible = False
        '
        'PicJiki01_Shot1_6
        '
        Me.PicJiki01_Shot1_6.Location = New System.Drawing.Point(894, 38)
        Me.PicJiki01_Shot1_6.Name = "PicJiki01_Shot1_6"
        Me.PicJiki01_Shot1_6.Size = New System.Drawing.Size(18, 16)
        Me.PicJiki01_Shot1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki01_Shot1_6.TabIndex = 37
        Me.PicJiki01_Shot1_6.TabStop = False
        Me.PicJiki01_Shot1_6.Visible = False
        '
        'PicJiki02_Shot1_6
        '
        Me.PicJiki02_Shot1_6.Location = New System.Drawing.Point(918, 38)
        Me.PicJiki02_Shot1_6.Name = "PicJiki02_Shot1_6"
        Me.PicJiki02_Shot1_6.Size = New System.Drawing.Size(17, 16)
        Me.PicJiki02_Shot1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki02_Shot1_6.TabIndex = 38
        Me.PicJiki02_Shot1_6.TabStop = False
        Me.PicJiki02_Shot1_6.Visible = False
        '
        'PicJiki03_Shot1_6
        '
        Me.PicJiki03_Shot1_6.Location = New System.Drawing.Point(941, 38)
        Me.PicJiki03_Shot1_6.Name = "PicJiki03_Shot1_6"
        Me.PicJiki03_Shot1_6.Size = New System.Drawing.Size(17, 16)
        Me.PicJiki03_Shot1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki03_Shot1_6.TabIndex = 39
        Me.PicJiki03_Shot1_6.TabStop = False
        Me.PicJiki03_Shot1_6.Visible = False
        '
        'PicBack7_0_0_Bou00
        '
        Me.PicBack7_0_0_Bou00.Location = New System.Drawing.Point(964, 38)
        Me.PicBack7_0_0_Bou00.Name = "PicBack7_0_0_Bou00"
        Me.PicBack7_0_0_Bou00.Size = New System.Drawing.Size(16, 16)
        Me.PicBack7_0_0_Bou00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack7_0_0_Bou00.TabIndex = 40
        Me.PicBack7_0_0_Bou00.TabStop = False
        Me.PicBack7_0_0_Bou00.Visible = False
        '
        'PicJiki01_Shot1_7
        '
        Me.PicJiki01_Shot1_7.Location = New System.Drawing.Point(986, 38)
        Me.PicJiki01_Shot1_7.Name = "PicJiki01_Shot1_7"
        Me.PicJiki01_Shot1_7.Size = New System.Drawing.Size(17, 16)
        Me.PicJiki01_Shot1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki01_Shot1_7.TabIndex = 41
        Me.PicJiki01_Shot1_7.TabStop = False
        Me.PicJiki01_Shot1_7.Visible = False
        '
        'PicJiki02_Shot1_7
        '
        Me.PicJiki02_Shot1_7.Location = New System.Drawing.Point(1009, 38)
        Me.PicJiki02_Shot1_7.Name = "PicJiki02_Shot1_7"
        Me.PicJiki02_Shot1_7.Size = New System.Drawing.Size(18, 16)
        Me.PicJiki02_Shot1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki02_Shot1_7.TabIndex = 42
        Me.PicJiki02_Shot1_7.TabStop = False
        Me.PicJiki02_Shot1_7.Visible = False
        '
        'PicJiki03_Shot1_7
        '
        Me.PicJiki03_Shot1_7.Location = New System.Drawing.Point(1033, 38)
        Me.PicJiki03_Shot1_7.Name = "PicJiki03_Shot1_7"
        Me.PicJiki03_Shot1_7.Size = New System.Drawing.Size(20, 16)
        Me.PicJiki03_Shot1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki03_Shot1_7.TabIndex = 43
        Me.PicJiki03_Shot1_7.TabStop = False
        Me.PicJiki03_Shot1_7.Visible = False
        '
        'PicTitleCg00
        '
        Me.PicTitleCg00.Location = New System.Drawing.Point(1059, 38)
        Me.PicTitleCg00.Name = "PicTitleCg00"
        Me.PicTitleCg00.Size = New System.Drawing.Size(18, 16)
        Me.PicTitleCg00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTitleCg00.TabIndex = 44
        Me.PicTitleCg00.TabStop = False
        Me.PicTitleCg00.Visible = False
        '
        'PicTitleCg01
        '
        Me.PicTitleCg01.Location = New System.Drawing.Point(1083, 38)
        Me.PicTitleCg01.Name = "PicTitleCg01"
        Me.PicTitleCg01.Size = New System.Drawing.Size(20, 16)
        Me.PicTitleCg01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTitleCg01.TabIndex = 45
        Me.PicTitleCg01.TabStop = False
        Me.PicTitleCg01.Visible = False
        '
        'PicTitleCg02
        '
        Me.PicTitleCg02.Location = New System.Drawing.Point(1109, 38)
        Me.PicTitleCg02.Name = "PicTitleCg02"
        Me.PicTitleCg02.Size = New System.Drawing.Size(18, 16)
        Me.PicTitleCg02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTitleCg02.TabIndex = 46
        Me.PicTitleCg02.TabStop = False
        Me.PicTitleCg02.Visible = False
        '
        'PicTitleCg03
        '
        Me.PicTitleCg03.Location = New System.Drawing.Point(1133, 38)
        Me.PicTitleCg03.Name = "PicTitleCg03"
        Me.PicTitleCg03.Size = New System.Drawing.Size(17, 16)
        Me.PicTitleCg03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTitleCg03.TabIndex = 47
        Me.PicTitleCg03.TabStop = False
        Me.PicTitleCg03.Visible = False
        '
        'PicZak1y
        '
        Me.PicZak1y.Location = New System.Drawing.Point(1156, 38)
        Me.PicZak1y.Name = "PicZak1y"
        Me.PicZak1y.Size = New System.Drawing.Size(16, 16)
        Me.PicZak1y.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak1y.TabIndex = 48
        Me.PicZak1y.TabStop = False
        Me.PicZak1y.Visible = False
        '
        'PicZak1y_Bkf1_1
        '
        Me.PicZak1y_Bkf1_1.Location = New System.Drawing.Point(1178, 38)
        Me.PicZak1y_Bkf1_1.Name = "PicZak1y_Bkf1_1"
        Me.PicZak1y_Bkf1_1.Size = New System.Drawing.Size(17, 16)
        Me.PicZak1y_Bkf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak1y_Bkf1_1.TabIndex = 49
        Me.PicZak1y_Bkf1_1.TabStop = False
        Me.PicZak1y_Bkf1_1.Visible = False
        '
        'PicZbak5b
        '
        Me.PicZbak5b.Location = New System.Drawing.Point(1201, 38)
        Me.PicZbak5b.Name = "PicZbak5b"
        Me.PicZbak5b.Size = New System.Drawing.Size(16, 16)
        Me.PicZbak5b.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZbak5b.TabIndex = 50
        Me.PicZbak5b.TabStop = False
        Me.PicZbak5b.Visible = False
        '
        'PicZbak5b_s02
        '
        Me.PicZbak5b_s02.Location = New System.Drawing.Point(1223, 38)
        Me.PicZbak5b_s02.Name = "PicZbak5b_s02"
        Me.PicZbak5b_s02.Size = New System.Drawing.Size(16, 16)
        Me.PicZbak5b_s02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZbak5b_s02.TabIndex = 51
        Me.PicZbak5b_s02.TabStop = False
        Me.PicZbak5b_s02.Visible = False
        '
        'PicZbak5bb
        '
        Me.PicZbak5bb.Location = New System.Drawing.Point(1245, 38)
        Me.PicZbak5bb.Name = "PicZbak5bb"
        Me.PicZbak5bb.Size = New System.Drawing.Size(15, 16)
        Me.PicZbak5bb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZbak5bb.TabIndex = 52
        Me.PicZbak5bb.TabStop = False
        Me.PicZbak5bb.Visible = False
        '
        'PicZbak5b_y
        '
        Me.PicZbak5b_y.Location = New System.Drawing.Point(1, 60)
        Me.PicZbak5b_y.Name = "PicZbak5b_y"
        Me.PicZbak5b_y.Size = New System.Drawing.Size(16, 16)
        Me.PicZbak5b_y.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZbak5b_y.TabIndex = 53
        Me.PicZbak5b_y.TabStop = False
        Me.PicZbak5b_y.Visible = False
        '
        'PicZak1y_Val1_1
        '
        Me.PicZak1y_Val1_1.Location = New System.Drawing.Point(23, 60)
        Me.PicZak1y_Val1_1.Name = "PicZak1y_Val1_1"
        Me.PicZak1y_Val1_1.Size = New System.Drawing.Size(18, 16)
        Me.PicZak1y_Val1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak1y_Val1_1.TabIndex = 54
        Me.PicZak1y_Val1_1.TabStop = False
        Me.PicZak1y_Val1_1.Visible = False
        '
        'PicZak1y_Val1_1_Stf1_1
        '
        Me.PicZak1y_Val1_1_Stf1_1.Location = New System.Drawing.Point(47, 60)
        Me.PicZak1y_Val1_1_Stf1_1.Name = "PicZak1y_Val1_1_Stf1_1"
        Me.PicZak1y_Val1_1_Stf1_1.Size = New System.Drawing.Size(20, 16)
        Me.PicZak1y_Val1_1_Stf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak1y_Val1_1_Stf1_1.TabIndex = 55
        Me.PicZak1y_Val1_1_Stf1_1.TabStop = False
        Me.PicZak1y_Val1_1_Stf1_1.Visible = False
        '
        'PicZak1y_ps1_1
        '
        Me.PicZak1y_ps1_1.Location = New System.Drawing.Point(73, 60)
        Me.PicZak1y_ps1_1.Name = "PicZak1y_ps1_1"
        Me.PicZak1y_ps1_1.Size = New System.Drawing.Size(19, 16)
        Me.PicZak1y_ps1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak1y_ps1_1.TabIndex = 56
        Me.PicZak1y_ps1_1.TabStop = False
        Me.PicZak1y_ps1_1.Visible = False
        '
        'PicZak2y
        '
        Me.PicZak2y.Location = New System.Drawing.Point(98, 60)
        Me.PicZak2y.Name = "PicZak2y"
        Me.PicZak2y.Size = New System.Drawing.Size(18, 16)
        Me.PicZak2y.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak2y.TabIndex = 57
        Me.PicZak2y.TabStop = False
        Me.PicZak2y.Visible = False
        '
        'PicZak2y_Bkf1_1
        '
        Me.PicZak2y_Bkf1_1.Location = New System.Drawing.Point(122, 60)
        Me.PicZak2y_Bkf1_1.Name = "PicZak2y_Bkf1_1"
        Me.PicZak2y_Bkf1_1.Size = New System.Drawing.Size(17, 16)
        Me.PicZak2y_Bkf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak2y_Bkf1_1.TabIndex = 58
        Me.PicZak2y_Bkf1_1.TabStop = False
        Me.PicZak2y_Bkf1_1.Visible = False
        '
        'PicZak2y_Val1_1
        '
        Me.PicZak2y_Val1_1.Location = New System.Drawing.Point(145, 60)
        Me.PicZak2y_Val1_1.Name = "PicZak2y_Val1_1"
        Me.PicZak2y_Val1_1.Size = New System.Drawing.Size(17, 16)
        Me.PicZak2y_Val1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak2y_Val1_1.TabIndex = 59
        Me.PicZak2y_Val1_1.TabStop = False
        Me.PicZak2y_Val1_1.Visible = False
        '
        'PicZak2y_Val1_1_Stf1_1
        '
        Me.PicZak2y_Val1_1_Stf1_1.Location = New System.Drawing.Point(168, 60)
        Me.PicZak2y_Val1_1_Stf1_1.Name = "PicZak2y_Val1_1_Stf1_1"
        Me.PicZak2y_Val1_1_Stf1_1.Size = New System.Drawing.Size(18, 16)
        Me.PicZak2y_Val1_1_Stf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak2y_Val1_1_Stf1_1.TabIndex = 60
        Me.PicZak2y_Val1_1_Stf1_1.TabStop = False
        Me.PicZak2y_Val1_1_Stf1_1.Visible = False
        '
        'PicZak2y_ps1_1
        '
        Me.PicZak2y_ps1_1.Location = New System.Drawing.Point(192, 60)
        Me.PicZak2y_ps1_1.Name = "PicZak2y_ps1_1"
        Me.PicZak2y_ps1_1.Size = New System.Drawing.Size(18, 16)
        Me.PicZak2y_ps1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak2y_ps1_1.TabIndex = 61
        Me.PicZak2y_ps1_1.TabStop = False
        Me.PicZak2y_ps1_1.Visible = False
        '
        'PicZak3y
        '
        Me.PicZak3y.Location = New System.Drawing.Point(216, 60)
        Me.PicZak3y.Name = "PicZak3y"
        Me.PicZak3y.Size = New System.Drawing.Size(18, 16)
        Me.PicZak3y.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak3y.TabIndex = 62
        Me.PicZak3y.TabStop = False
        Me.PicZak3y.Visible = False
        '
        'PicZak3y_Bkf1_1
        '
        Me.PicZak3y_Bkf1_1.Location = New System.Drawing.Point(240, 60)
        Me.PicZak3y_Bkf1_1.Name = "PicZak3y_Bkf1_1"
        Me.PicZak3y_Bkf1_1.Size = New System.Drawing.Size(18, 16)
        Me.PicZak3y_Bkf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak3y_Bkf1_1.TabIndex = 63
        Me.PicZak3y_Bkf1_1.TabStop = False
        Me.PicZak3y_Bkf1_1.Visible = False
        '
        'PicZak3y_Val1_1
        '
        Me.PicZak3y_Val1_1.Location = New System.Drawing.Point(264, 60)
        Me.PicZak3y_Val1_1.Name = "PicZak3y_Val1_1"
        Me.PicZak3y_Val1_1.Size = New System.Drawing.Size(18, 16)
        Me.PicZak3y_Val1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak3y_Val1_1.TabIndex = 64
        Me.PicZak3y_Val1_1.TabStop = False
        Me.PicZak3y_Val1_1.Visible = False
        '
        'PicZak3y_Val1_1_Stf1_1
        '
        Me.PicZak3y_Val1_1_Stf1_1.Location = New System.Drawing.Point(288, 60)
        Me.PicZak3y_Val1_1_Stf1_1.Name = "PicZak3y_Val1_1_Stf1_1"
        Me.PicZak3y_Val1_1_Stf1_1.Size = New System.Drawing.Size(19, 16)
        Me.PicZak3y_Val1_1_Stf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak3y_Val1_1_Stf1_1.TabIndex = 65
        Me.PicZak3y_Val1_1_Stf1_1.TabStop = False
        Me.PicZak3y_Val1_1_Stf1_1.Visible = False
        '
        'PicZak3y_Val2_1
        '
        Me.PicZak3y_Val2_1.Location = New System.Drawing.Point(313, 60)
        Me.PicZak3y_Val2_1.Name = "PicZak3y_Val2_1"
        Me.PicZak3y_Val2_1.Size = New System.Drawing.Size(18, 16)
        Me.PicZak3y_Val2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak3y_Val2_1.TabIndex = 66
        Me.PicZak3y_Val2_1.TabStop = False
        Me.PicZak3y_Val2_1.Visible = False
        '
        'PicZak3y_Val2_1_Stf1_1
        '
        Me.PicZak3y_Val2_1_Stf1_1.Location = New System.Drawing.Point(337, 60)
        Me.PicZak3y_Val2_1_Stf1_1.Name = "PicZak3y_Val2_1_Stf1_1"
        Me.PicZak3y_Val2_1_Stf1_1.Size = New System.Drawing.Size(17, 16)
        Me.PicZak3y_Val2_1_Stf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak3y_Val2_1_Stf1_1.TabIndex = 67
        Me.PicZak3y_Val2_1_Stf1_1.TabStop = False
        Me.PicZak3y_Val2_1_Stf1_1.Visible = False
        '
        'PicZak3y_Val3_1
        '
        Me.PicZak3y_Val3_1.Location = New System.Drawing.Point(360, 60)
        Me.PicZak3y_Val3_1.Name = "PicZak3y_Val3_1"
        Me.PicZak3y_Val3_1.Size = New System.Drawing.Size(18, 16)
        Me.PicZak3y_Val3_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak3y_Val3_1.TabIndex = 68
        Me.PicZak3y_Val3_1.TabStop = False
        Me.PicZak3y_Val3_1.Visible = False
        '
        'PicZak3y_Val3_1_Stf1_1
        '
        Me.PicZak3y_Val3_1_Stf1_1.Location = New System.Drawing.Point(384, 60)
        Me.PicZak3y_Val3_1_Stf1_1.Name = "PicZak3y_Val3_1_Stf1_1"
        Me.PicZak3y_Val3_1_Stf1_1.Size = New System.Drawing.Size(19, 16)
        Me.PicZak3y_Val3_1_Stf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak3y_Val3_1_Stf1_1.TabIndex = 69
        Me.PicZak3y_Val3_1_Stf1_1.TabStop = False
        Me.PicZak3y_Val3_1_Stf1_1.Visible = False
        '
        'PicZak3y_Val4_1
        '
        Me.PicZak3y_Val4_1.Location = New System.Drawing.Point(409, 60)
        Me.PicZak3y_Val4_1.Name = "PicZak3y_Val4_1"
        Me.PicZak3y_Val4_1.Size = New System.Drawing.Size(18, 16)
        Me.PicZak3y_Val4_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak3y_Val4_1.TabIndex = 70
        Me.PicZak3y_Val4_1.TabStop = False
        Me.PicZak3y_Val4_1.Visible = False
        '
        'PicZak4y
        '
        Me.PicZak4y.Location = New System.Drawing.Point(433, 60)
        Me.PicZak4y.Name = "PicZak4y"
        Me.PicZak4y.Size = New System.Drawing.Size(18, 16)
        Me.PicZak4y.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak4y.TabIndex = 71
        Me.PicZak4y.TabStop = False
        Me.PicZak4y.Visible = False
        '
        'PicZak4y_Bkf1_1
        '
        Me.PicZak4y_Bkf1_1.Location = New System.Drawing.Point(457, 60)
        Me.PicZak4y_Bkf1_1.Name = "PicZak4y_Bkf1_1"
        Me.PicZak4y_Bkf1_1.Size = New System.Drawing.Size(19, 16)
        Me.PicZak4y_Bkf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak4y_Bkf1_1.TabIndex = 72
        Me.PicZak4y_Bkf1_1.TabStop = False
        Me.PicZak4y_Bkf1_1.Visible = False
        '
        'PicZak3y_ps1_1
        '
        Me.PicZak3y_ps1_1.Location = New System.Drawing.Point(482, 60)
        Me.PicZak3y_ps1_1.Name = "PicZak3y_ps1_1"
        Me.PicZak3y_ps1_1.Size = New System.Drawing.Size(18, 16)
        Me.PicZak3y_ps1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak3y_ps1_1.TabIndex = 73
        Me.PicZak3y_ps1_1.TabStop = False
        Me.PicZak3y_ps1_1.Visible = False
        '
        'PicZak4y_ps1_1
        '
        Me.PicZak4y_ps1_1.Location = New System.Drawing.Point(506, 60)
        Me.PicZak4y_ps1_1.Name = "PicZak4y_ps1_1"
        Me.PicZak4y_ps1_1.Size = New System.Drawing.Size(18, 16)
        Me.PicZak4y_ps1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak4y_ps1_1.TabIndex = 74
        Me.PicZak4y_ps1_1.TabStop = False
        Me.PicZak4y_ps1_1.Visible = False
        '
        'PicZak4y_Val1_1
        '
        Me.PicZak4y_Val1_1.Location = New System.Drawing.Point(530, 60)
        Me.PicZak4y_Val1_1.Name = "PicZak4y_Val1_1"
        Me.PicZak4y_Val1_1.Size = New System.Drawing.Size(17, 16)
        Me.PicZak4y_Val1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak4y_Val1_1.TabIndex = 75
        Me.PicZak4y_Val1_1.TabStop = False
        Me.PicZak4y_Val1_1.Visible = False
        '
        'PicZak4y_Val1_1_Stf1_1
        '
        Me.PicZak4y_Val1_1_Stf1_1.Location = New System.Drawing.Point(553, 60)
        Me.PicZak4y_Val1_1_Stf1_1.Name = "PicZak4y_Val1_1_Stf1_1"
        Me.PicZak4y_Val1_1_Stf1_1.Size = New System.Drawing.Size(18, 16)
        Me.PicZak4y_Val1_1_Stf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak4y_Val1_1_Stf1_1.TabIndex = 76
        Me.PicZak4y_Val1_1_Stf1_1.TabStop = False
        Me.PicZak4y_Val1_1_Stf1_1.Visible = False
        '
        'PicZak4y_Val2_1
        '
        Me.PicZak4y_Val2_1.Location = New System.Drawing.Point(577, 60)
        Me.PicZak4y_Val2_1.Name = "PicZak4y_Val2_1"
        Me.PicZak4y_Val2_1.Size = New System.Drawing.Size(18, 16)
        Me.PicZak4y_Val2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak4y_Val2_1.TabIndex = 77
        Me.PicZak4y_Val2_1.TabStop = False
        Me.PicZak4y_Val2_1.Visible = False
        '
        'PicZak4y_Val2_1_Stf1_1
        '
        Me.PicZak4y_Val2_1_Stf1_1.Location = New System.Drawing.Point(601, 60)
        Me.PicZak4y_Val2_1_Stf1_1.Name = "PicZak4y_Val2_1_Stf1_1"
        Me.PicZak4y_Val2_1_Stf1_1.Size = New System.Drawing.Size(18, 16)
        Me.PicZak4y_Val2_1_Stf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak4y_Val2_1_Stf1_1.TabIndex = 78
        Me.PicZak4y_Val2_1_Stf1_1.TabStop = False
        Me.PicZak4y_Val2_1_Stf1_1.Visible = False
        '
        'PicZak4y_Val3_1
        '
        Me.PicZak4y_Val3_1.Location = New System.Drawing.Point(625, 60)
        Me.PicZak4y_Val3_1.Name = "PicZak4y_Val3_1"
        Me.PicZak4y_Val3_1.Size = New System.Drawing.Size(18, 16)
        Me.PicZak4y_Val3_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak4y_Val3_1.TabIndex = 79
        Me.PicZak4y_Val3_1.TabStop = False
        Me.PicZak4y_Val3_1.Visible = False
        '
        'PicZak4y_Val3_1_Stf1_1
        '
        Me.PicZak4y_Val3_1_Stf1_1.Location = New System.Drawing.Point(649, 60)
        Me.PicZak4y_Val3_1_Stf1_1.Name = "PicZak4y_Val3_1_Stf1_1"
        Me.PicZak4y_Val3_1_Stf1_1.Size = New System.Drawing.Size(20, 16)
        Me.PicZak4y_Val3_1_Stf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak4y_Val3_1_Stf1_1.TabIndex = 80
        Me.PicZak4y_Val3_1_Stf1_1.TabStop = False
        Me.PicZak4y_Val3_1_Stf1_1.Visible = False
        '
        'PicZak4y_Val4_1
        '
        Me.PicZak4y_Val4_1.Location = New System.Drawing.Point(675, 60)
        Me.PicZak4y_Val4_1.Name = "PicZak4y_Val4_1"
        Me.PicZak4y_Val4_1.Size = New System.Drawing.Size(19, 16)
        Me.PicZak4y_Val4_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak4y_Val4_1.TabIndex = 81
        Me.PicZak4y_Val4_1.TabStop = False
        Me.PicZak4y_Val4_1.Visible = False
        '
        'PicZak4y_Val4_1_Stf1_1
        '
        Me.PicZak4y_Val4_1_Stf1_1.Location = New System.Drawing.Point(700, 60)
        Me.PicZak4y_Val4_1_Stf1_1.Name = "PicZak4y_Val4_1_Stf1_1"
        Me.PicZak4y_Val4_1_Stf1_1.Size = New System.Drawing.Size(18, 16)
        Me.PicZak4y_Val4_1_Stf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak4y_Val4_1_Stf1_1.TabIndex = 82
        Me.PicZak4y_Val4_1_Stf1_1.TabStop = False
        Me.PicZak4y_Val4_1_Stf1_1.Visible = False
        '
        'PicZak4y_Val5_1
        '
        Me.PicZak4y_Val5_1.Location = New System.Drawing.Point(724, 60)
        Me.PicZak4y_Val5_1.Name = "PicZak4y_Val5_1"
        Me.PicZak4y_Val5_1.Size = New System.Drawing.Size(20, 16)
        Me.PicZak4y_Val5_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak4y_Val5_1.TabIndex = 83
        Me.PicZak4y_Val5_1.TabStop = False
        Me.PicZak4y_Val5_1.Visible = False
        '
        'PicZak4y_Val5_1_Stf1_1
        '
        Me.PicZak4y_Val5_1_Stf1_1.Location = New System.Drawing.Point(750, 60)
        Me.PicZak4y_Val5_1_Stf1_1.Name = "PicZak4y_Val5_1_Stf1_1"
        Me.PicZak4y_Val5_1_Stf1_1.Size = New System.Drawing.Size(18, 16)
        Me.PicZak4y_Val5_1_Stf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak4y_Val5_1_Stf1_1.TabIndex = 84
        Me.PicZak4y_Val5_1_Stf1_1.TabStop = False
        Me.PicZak4y_Val5_1_Stf1_1.Visible = False
        '
        'PicZak5y
        '
        Me.PicZak5y.Location = New System.Drawing.Point(774, 60)
        Me.PicZak5y.Name = "PicZak5y"
        Me.PicZak5y.Size = New System.Drawing.Size(19, 16)
        Me.PicZak5y.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak5y.TabIndex = 85
        Me.PicZak5y.TabStop = False
        Me.PicZak5y.Visible = False
        '
        'PicZak5y_Bkf1_1
        '
        Me.PicZak5y_Bkf1_1.Location = New System.Drawing.Point(799, 60)
        Me.PicZak5y_Bkf1_1.Name = "PicZak5y_Bkf1_1"
        Me.PicZak5y_Bkf1_1.Size = New System.Drawing.Size(18, 16)
        Me.PicZak5y_Bkf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak5y_Bkf1_1.TabIndex = 86
        Me.PicZak5y_Bkf1_1.TabStop = False
        Me.PicZak5y_Bkf1_1.Visible = False
        '
        'PicZak5y_ps1_1
        '
        Me.PicZak5y_ps1_1.Location = New System.Drawing.Point(823, 60)
        Me.PicZak5y_ps1_1.Name = "PicZak5y_ps1_1"
        Me.PicZak5y_ps1_1.Size = New System.Drawing.Size(17, 16)
        Me.PicZak5y_ps1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak5y_ps1_1.TabIndex = 87
        Me.PicZak5y_ps1_1.TabStop = False
        Me.PicZak5y_ps1_1.Visible = False
        '
        'PicZak5y_Val1_1
        '
        Me.PicZak5y_Val1_1.Location = New System.Drawing.Point(846, 60)
        Me.PicZak5y_Val1_1.Name = "PicZak5y_Val1_1"
        Me.PicZak5y_Val1_1.Size = New System.Drawing.Size(18, 16)
        Me.PicZak5y_Val1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak5y_Val1_1.TabIndex = 88
        Me.PicZak5y_Val1_1.TabStop = False
        Me.PicZak5y_Val1_1.Visible = False
        '
        'PicZak5y_Val1_1_Stf1_1
        '
        Me.PicZak5y_Val1_1_Stf1_1.Location = New System.Drawing.Point(870, 60)
        Me.PicZak5y_Val1_1_Stf1_1.Name = "PicZak5y_Val1_1_Stf1_1"
        Me.PicZak5y_Val1_1_Stf1_1.Size = New System.Drawing.Size(18, 16)
        Me.PicZak5y_Val1_1_Stf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak5y_Val1_1_Stf1_1.TabIndex = 89
        Me.PicZak5y_Val1_1_Stf1_1.TabStop = False
        Me.PicZak5y_Val1_1_Stf1_1.Visible = False
        '
        'PicZak5y_Val2_1
        '
        Me.PicZak5y_Val2_1.Location = New System.Drawing.Point(894, 60)
        Me.PicZak5y_Val2_1.Name = "PicZak5y_Val2_1"
        Me.PicZak5y_Val2_1.Size = New System.Drawing.Size(18, 16)
        Me.PicZak5y_Val2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak5y_Val2_1.TabIndex = 90
        Me.PicZak5y_Val2_1.TabStop = False
        Me.PicZak5y_Val2_1.Visible = False
        '
        'PicZak5y_Val2_1_Stf1_1
        '
        Me.PicZak5y_Val2_1_Stf1_1.Location = New System.Drawing.Point(918, 60)
        Me.PicZak5y_Val2_1_Stf1_1.Name = "PicZak5y_Val2_1_Stf1_1"
        Me.PicZak5y_Val2_1_Stf1_1.Size = New System.Drawing.Size(17, 16)
        Me.PicZak5y_Val2_1_Stf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak5y_Val2_1_Stf1_1.TabIndex = 91
        Me.PicZak5y_Val2_1_Stf1_1.TabStop = False
        Me.PicZak5y_Val2_1_Stf1_1.Visible = False
        '
        'PicZak5y_Val3_1
        '
        Me.PicZak5y_Val3_1.Location = New System.Drawing.Point(941, 60)
        Me.PicZak5y_Val3_1.Name = "PicZak5y_Val3_1"
        Me.PicZak5y_Val3_1.Size = New System.Drawing.Size(17, 16)
        Me.PicZak5y_Val3_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak5y_Val3_1.TabIndex = 92
        Me.PicZak5y_Val3_1.TabStop = False
        Me.PicZak5y_Val3_1.Visible = False
        '
        'PicZak5y_Val3_1_Stf1_1
        '
        Me.PicZak5y_Val3_1_Stf1_1.Location = New System.Drawing.Point(964, 60)
        Me.PicZak5y_Val3_1_Stf1_1.Name = "PicZak5y_Val3_1_Stf1_1"
        Me.PicZak5y_Val3_1_Stf1_1.Size = New System.Drawing.Size(16, 16)
        Me.PicZak5y_Val3_1_Stf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak5y_Val3_1_Stf1_1.TabIndex = 93
        Me.PicZak5y_Val3_1_Stf1_1.TabStop = False
        Me.PicZak5y_Val3_1_Stf1_1.Visible = False
        '
        'PicZak6y
        '
        Me.PicZak6y.Location = New System.Drawing.Point(986, 60)
        Me.PicZak6y.Name = "PicZak6y"
        Me.PicZak6y.Size = New System.Drawing.Size(17, 16)
        Me.PicZak6y.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak6y.TabIndex = 94
        Me.PicZak6y.TabStop = False
        Me.PicZak6y.Visible = False
        '
        'PicZak6y_Bkf1_1
        '
        Me.PicZak6y_Bkf1_1.Location = New System.Drawing.Point(1009, 60)
        Me.PicZak6y_Bkf1_1.Name = "PicZak6y_Bkf1_1"
        Me.PicZak6y_Bkf1_1.Size = New System.Drawing.Size(18, 16)
        Me.PicZak6y_Bkf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak6y_Bkf1_1.TabIndex = 95
        Me.PicZak6y_Bkf1_1.TabStop = False
        Me.PicZak6y_Bkf1_1.Visible = False
        '
        'PicZak6y_ps1_1
        '
        Me.PicZak6y_ps1_1.Location = New System.Drawing.Point(1033, 60)
        Me.PicZak6y_ps1_1.Name = "PicZak6y_ps1_1"
        Me.PicZak6y_ps1_1.Size = New System.Drawing.Size(20, 16)
        Me.PicZak6y_ps1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak6y_ps1_1.TabIndex = 96
        Me.PicZak6y_ps1_1.TabStop = False
        Me.PicZak6y_ps1_1.Visible = False
        '
        'PicZak6y_Val1_1
        '
        Me.PicZak6y_Val1_1.Location = New System.Drawing.Point(1059, 60)
        Me.PicZak6y_Val1_1.Name = "PicZak6y_Val1_1"
        Me.PicZak6y_Val1_1.Size = New System.Drawing.Size(18, 16)
        Me.PicZak6y_Val1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak6y_Val1_1.TabIndex = 97
        Me.PicZak6y_Val1_1.TabStop = False
        Me.PicZak6y_Val1_1.Visible = False
        '
        'PicZak6y_Val1_1_Stf1_1
        '
        Me.PicZak6y_Val1_1_Stf1_1.Location = New System.Drawing.Point(1083, 60)
        Me.PicZak6y_Val1_1_Stf1_1.Name = "PicZak6y_Val1_1_Stf1_1"
        Me.PicZak6y_Val1_1_Stf1_1.Size = New System.Drawing.Size(20, 16)
        Me.PicZak6y_Val1_1_Stf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak6y_Val1_1_Stf1_1.TabIndex = 98
        Me.PicZak6y_Val1_1_Stf1_1.TabStop = False
        Me.PicZak6y_Val1_1_Stf1_1.Visible = False
        '
        'PicZak6y_Val2_1
        '
        Me.PicZak6y_Val2_1.Location = New System.Drawing.Point(1109, 60)
        Me.PicZak6y_Val2_1.Name = "PicZak6y_Val2_1"
        Me.PicZak6y_Val2_1.Size = New System.Drawing.Size(18, 16)
        Me.PicZak6y_Val2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak6y_Val2_1.TabIndex = 99
        Me.PicZak6y_Val2_1.TabStop = False
        Me.PicZak6y_Val2_1.Visible = False
        '
        'PicZak6y_Val2_1_Stf1_1
        '
        Me.PicZak6y_Val2_1_Stf1_1.Location = New System.Drawing.Point(1133, 60)
        Me.PicZak6y_Val2_1_Stf1_1.Name = "PicZak6y_Val2_1_Stf1_1"
        Me.PicZak6y_Val2_1_Stf1_1.Size = New System.Drawing.Size(17, 16)
        Me.PicZak6y_Val2_1_Stf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak6y_Val2_1_Stf1_1.TabIndex = 100
        Me.PicZak6y_Val2_1_Stf1_1.TabStop = False
        Me.PicZak6y_Val2_1_Stf1_1.Visible = False
        '
        'PicZak6y_Val3_1
        '
        Me.PicZak6y_Val3_1.Location = New System.Drawing.Point(1156, 60)
        Me.PicZak6y_Val3_1.Name = "PicZak6y_Val3_1"
        Me.PicZak6y_Val3_1.Size = New System.Drawing.Size(16, 16)
        Me.PicZak6y_Val3_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak6y_Val3_1.TabIndex = 101
        Me.PicZak6y_Val3_1.TabStop = False
        Me.PicZak6y_Val3_1.Visible = False
        '
        'PicZak6y_Val3_1_Stf1_1
        '
        Me.PicZak6y_Val3_1_Stf1_1.Location = New System.Drawing.Point(1178, 60)
        Me.PicZak6y_Val3_1_Stf1_1.Name = "PicZak6y_Val3_1_Stf1_1"
        Me.PicZak6y_Val3_1_Stf1_1.Size = New System.Drawing.Size(17, 16)
        Me.PicZak6y_Val3_1_Stf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak6y_Val3_1_Stf1_1.TabIndex = 102
        Me.PicZak6y_Val3_1_Stf1_1.TabStop = False
        Me.PicZak6y_Val3_1_Stf1_1.Visible = False
        '
        'PicZak6y_Val4_1
        '
        Me.PicZak6y_Val4_1.Location = New System.Drawing.Point(1201, 60)
        Me.PicZak6y_Val4_1.Name = "PicZak6y_Val4_1"
        Me.PicZak6y_Val4_1.Size = New System.Drawing.Size(16, 16)
        Me.PicZak6y_Val4_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak6y_Val4_1.TabIndex = 103
        Me.PicZak6y_Val4_1.TabStop = False
        Me.PicZak6y_Val4_1.Visible = False
        '
        'PicZak6y_Val4_1_Stf1_1
        '
        Me.PicZak6y_Val4_1_Stf1_1.Location = New System.Drawing.Point(1223, 60)
        Me.PicZak6y_Val4_1_Stf1_1.Name = "PicZak6y_Val4_1_Stf1_1"
        Me.PicZak6y_Val4_1_Stf1_1.Size = New System.Drawing.Size(16, 16)
        Me.PicZak6y_Val4_1_Stf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak6y_Val4_1_Stf1_1.TabIndex = 104
        Me.PicZak6y_Val4_1_Stf1_1.TabStop = False
        Me.PicZak6y_Val4_1_Stf1_1.Visible = False
        '
        'PicZak6y_Val5_1
        '
        Me.PicZak6y_Val5_1.Location = New System.Drawing.Point(1245, 60)
        Me.PicZak6y_Val5_1.Name = "PicZak6y_Val5_1"
        Me.PicZak6y_Val5_1.Size = New System.Drawing.Size(15, 16)
        Me.PicZak6y_Val5_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak6y_Val5_1.TabIndex = 105
        Me.PicZak6y_Val5_1.TabStop = False
        Me.PicZak6y_Val5_1.Visible = False
        '
        'PicZak6y_Val5_1_Stf1_1
        '
        Me.PicZak6y_Val5_1_Stf1_1.Location = New System.Drawing.Point(1, 82)
        Me.PicZak6y_Val5_1_Stf1_1.Name = "PicZak6y_Val5_1_Stf1_1"
        Me.PicZak6y_Val5_1_Stf1_1.Size = New System.Drawing.Size(16, 15)
        Me.PicZak6y_Val5_1_Stf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak6y_Val5_1_Stf1_1.TabIndex = 106
        Me.PicZak6y_Val5_1_Stf1_1.TabStop = False
        Me.PicZak6y_Val5_1_Stf1_1.Visible = False
        '
        'PicZak7y
        '
        Me.PicZak7y.Location = New System.Drawing.Point(23, 82)
        Me.PicZak7y.Name = "PicZak7y"
        Me.PicZak7y.Size = New System.Drawing.Size(18, 15)
        Me.PicZak7y.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak7y.TabIndex = 107
        Me.PicZak7y.TabStop = False
        Me.PicZak7y.Visible = False
        '
        'PicZak7y_Bkf1_1
        '
        Me.PicZak7y_Bkf1_1.Location = New System.Drawing.Point(47, 82)
        Me.PicZak7y_Bkf1_1.Name = "PicZak7y_Bkf1_1"
        Me.PicZak7y_Bkf1_1.Size = New System.Drawing.Size(20, 15)
        Me.PicZak7y_Bkf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak7y_Bkf1_1.TabIndex = 108
        Me.PicZak7y_Bkf1_1.TabStop = False
        Me.PicZak7y_Bkf1_1.Visible = False
        '
        'PicZak7y_ps1_1
        '
        Me.PicZak7y_ps1_1.Location = New System.Drawing.Point(73, 82)
        Me.PicZak7y_ps1_1.Name = "PicZak7y_ps1_1"
        Me.PicZak7y_ps1_1.Size = New System.Drawing.Size(19, 15)
        Me.PicZak7y_ps1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak7y_ps1_1.TabIndex = 109
        Me.PicZak7y_ps1_1.TabStop = False
        Me.PicZak7y_ps1_1.Visible = False
        '
        'PicZak7y_Val1_1
        '
        Me.PicZak7y_Val1_1.Location = New System.Drawing.Point(98, 82)
        Me.PicZak7y_Val1_1.Name = "PicZak7y_Val1_1"
        Me.PicZak7y_Val1_1.Size = New System.Drawing.Size(18, 15)
        Me.PicZak7y_Val1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak7y_Val1_1.TabIndex = 110
        Me.PicZak7y_Val1_1.TabStop = False
        Me.PicZak7y_Val1_1.Visible = False
        '
        'PicZak7y_Val1_1_Stf1_1
        '
        Me.PicZak7y_Val1_1_Stf1_1.Location = New System.Drawing.Point(122, 82)
        Me.PicZak7y_Val1_1_Stf1_1.Name = "PicZak7y_Val1_1_Stf1_1"
        Me.PicZak7y_Val1_1_Stf1_1.Size = New System.Drawing.Size(17, 15)
        Me.PicZak7y_Val1_1_Stf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak7y_Val1_1_Stf1_1.TabIndex = 111
        Me.PicZak7y_Val1_1_Stf1_1.TabStop = False
        Me.PicZak7y_Val1_1_Stf1_1.Visible = False
        '
        'PicZak7y_Val2_1
        '
        Me.PicZak7y_Val2_1.Location = New System.Drawing.Point(145, 82)
        Me.PicZak7y_Val2_1.Name = "PicZak7y_Val2_1"
        Me.PicZak7y_Val2_1.Size = New System.Drawing.Size(17, 15)
        Me.PicZak7y_Val2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak7y_Val2_1.TabIndex = 112
        Me.PicZak7y_Val2_1.TabStop = False
        Me.PicZak7y_Val2_1.Visible = False
        '
        'PicZak7y_Val2_1_Stf1_1
        '
        Me.PicZak7y_Val2_1_Stf1_1.Location = New System.Drawing.Point(168, 82)
        Me.PicZak7y_Val2_1_Stf1_1.Name = "PicZak7y_Val2_1_Stf1_1"
        Me.PicZak7y_Val2_1_Stf1_1.Size = New System.Drawing.Size(18, 15)
        Me.PicZak7y_Val2_1_Stf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak7y_Val2_1_Stf1_1.TabIndex = 113
        Me.PicZak7y_Val2_1_Stf1_1.TabStop = False
        Me.PicZak7y_Val2_1_Stf1_1.Visible = False
        '
        'PicZak7y_Val3_1
        '
        Me.PicZak7y_Val3_1.Location = New System.Drawing.Point(192, 82)
        Me.PicZak7y_Val3_1.Name = "PicZak7y_Val3_1"
        Me.PicZak7y_Val3_1.Size = New System.Drawing.Size(18, 15)
        Me.PicZak7y_Val3_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak7y_Val3_1.TabIndex = 114
        Me.PicZak7y_Val3_1.TabStop = False
        Me.PicZak7y_Val3_1.Visible = False
        '
        'PicZak7y_Val3_1_Stf1_1
        '
        Me.PicZak7y_Val3_1_Stf1_1.Location = New System.Drawing.Point(216, 82)
        Me.PicZak7y_Val3_1_Stf1_1.Name = "PicZak7y_Val3_1_Stf1_1"
        Me.PicZak7y_Val3_1_Stf1_1.Size = New System.Drawing.Size(18, 15)
        Me.PicZak7y_Val3_1_Stf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak7y_Val3_1_Stf1_1.TabIndex = 115
        Me.PicZak7y_Val3_1_Stf1_1.TabStop = False
        Me.PicZak7y_Val3_1_Stf1_1.Visible = False
        '
        'PicZak7y_Val4_1
        '
        Me.PicZak7y_Val4_1.Location = New System.Drawing.Point(240, 82)
        Me.PicZak7y_Val4_1.Name = "PicZak7y_Val4_1"
        Me.PicZak7y_Val4_1.Size = New System.Drawing.Size(18, 15)
        Me.PicZak7y_Val4_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak7y_Val4_1.TabIndex = 116
        Me.PicZak7y_Val4_1.TabStop = False
        Me.PicZak7y_Val4_1.Visible = False
        '
        'PicZak7y_Val4_1_Stf1_1
        '
        Me.PicZak7y_Val4_1_Stf1_1.Location = New System.Drawing.Point(264, 82)
        Me.PicZak7y_Val4_1_Stf1_1.Name = "PicZak7y_Val4_1_Stf1_1"
        Me.PicZak7y_Val4_1_Stf1_1.Size = New System.Drawing.Size(18, 15)
        Me.PicZak7y_Val4_1_Stf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak7y_Val4_1_Stf1_1.TabIndex = 117
        Me.PicZak7y_Val4_1_Stf1_1.TabStop = False
        Me.PicZak7y_Val4_1_Stf1_1.Visible = False
        '
        'PicZak7y_Val5_1
        '
        Me.PicZak7y_Val5_1.Location = New System.Drawing.Point(288, 82)
        Me.PicZak7y_Val5_1.Name = "PicZak7y_Val5_1"
        Me.PicZak7y_Val5_1.Size = New System.Drawing.Size(19, 15)
        Me.PicZak7y_Val5_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak7y_Val5_1.TabIndex = 118
        Me.PicZak7y_Val5_1.TabStop = False
        Me.PicZak7y_Val5_1.Visible = False
        '
        'PicZak7y_Val5_1_Stf1_1
        '
        Me.PicZak7y_Val5_1_Stf1_1.Location = New System.Drawing.Point(313, 82)
        Me.PicZak7y_Val5_1_Stf1_1.Name = "PicZak7y_Val5_1_Stf1_1"
        Me.PicZak7y_Val5_1_Stf1_1.Size = New System.Drawing.Size(18, 15)
        Me.PicZak7y_Val5_1_Stf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak7y_Val5_1_Stf1_1.TabIndex = 119
        Me.PicZak7y_Val5_1_Stf1_1.TabStop = False
        Me.PicZak7y_Val5_1_Stf1_1.Visible = False
        '
        'PicZak7y_Val6_1
        '
        Me.PicZak7y_Val6_1.Location = New System.Drawing.Point(337, 82)
        Me.PicZak7y_Val6_1.Name = "PicZak7y_Val6_1"
        Me.PicZak7y_Val6_1.Size = New System.Drawing.Size(17, 15)
        Me.PicZak7y_Val6_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak7y_Val6_1.TabIndex = 120
        Me.PicZak7y_Val6_1.TabStop = False
        Me.PicZak7y_Val6_1.Visible = False
        '
        'PicZak7y_Val6_1_Stf1_1
        '
        Me.PicZak7y_Val6_1_Stf1_1.Location = New System.Drawing.Point(360, 82)
        Me.PicZak7y_Val6_1_Stf1_1.Name = "PicZak7y_Val6_1_Stf1_1"
        Me.PicZak7y_Val6_1_Stf1_1.Size = New System.Drawing.Size(18, 15)
        Me.PicZak7y_Val6_1_Stf1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZak7y_Val6_1_Stf1_1.TabIndex = 121
        Me.PicZak7y_Val6_1_Stf1_1.TabStop = False
        Me.PicZak7y_Val6_1_Stf1_1.Visible = False
        '
        'PicSt1_Ks_Zak0_0
        '
        Me.PicSt1_Ks_Zak0_0.Location = New System.Drawing.Point(384, 82)
        Me.PicSt1_Ks_Zak0_0.Name = "PicSt1_Ks_Zak0_0"
        Me.PicSt1_Ks_Zak0_0.Size = New System.Drawing.Size(19, 15)
        Me.PicSt1_Ks_Zak0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak0_0.TabIndex = 122
        Me.PicSt1_Ks_Zak0_0.TabStop = False
        Me.PicSt1_Ks_Zak0_0.Visible = False
        '
        'PicSt1_Ks_Zak0_1
        '
        Me.PicSt1_Ks_Zak0_1.Location = New System.Drawing.Point(409, 82)
        Me.PicSt1_Ks_Zak0_1.Name = "PicSt1_Ks_Zak0_1"
        Me.PicSt1_Ks_Zak0_1.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Ks_Zak0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak0_1.TabIndex = 123
        Me.PicSt1_Ks_Zak0_1.TabStop = False
        Me.PicSt1_Ks_Zak0_1.Visible = False
        '
        'PicSt1_Ks_Zak0_2
        '
        Me.PicSt1_Ks_Zak0_2.Location = New System.Drawing.Point(433, 82)
        Me.PicSt1_Ks_Zak0_2.Name = "PicSt1_Ks_Zak0_2"
        Me.PicSt1_Ks_Zak0_2.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Ks_Zak0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak0_2.TabIndex = 124
        Me.PicSt1_Ks_Zak0_2.TabStop = False
        Me.PicSt1_Ks_Zak0_2.Visible = False
        '
        'PicSt1_Ks_Zak0_3
        '
        Me.PicSt1_Ks_Zak0_3.Location = New System.Drawing.Point(457, 82)
        Me.PicSt1_Ks_Zak0_3.Name = "PicSt1_Ks_Zak0_3"
        Me.PicSt1_Ks_Zak0_3.Size = New System.Drawing.Size(19, 15)
        Me.PicSt1_Ks_Zak0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak0_3.TabIndex = 125
        Me.PicSt1_Ks_Zak0_3.TabStop = False
        Me.PicSt1_Ks_Zak0_3.Visible = False
        '
        'PicSt1_Ks_Zak0_4
        '
        Me.PicSt1_Ks_Zak0_4.Location = New System.Drawing.Point(482, 82)
        Me.PicSt1_Ks_Zak0_4.Name = "PicSt1_Ks_Zak0_4"
        Me.PicSt1_Ks_Zak0_4.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Ks_Zak0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak0_4.TabIndex = 126
        Me.PicSt1_Ks_Zak0_4.TabStop = False
        Me.PicSt1_Ks_Zak0_4.Visible = False
        '
        'PicSt1_Ks_Zak0_5
        '
        Me.PicSt1_Ks_Zak0_5.Location = New System.Drawing.Point(506, 82)
        Me.PicSt1_Ks_Zak0_5.Name = "PicSt1_Ks_Zak0_5"
        Me.PicSt1_Ks_Zak0_5.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Ks_Zak0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak0_5.TabIndex = 127
        Me.PicSt1_Ks_Zak0_5.TabStop = False
        Me.PicSt1_Ks_Zak0_5.Visible = False
        '
        'PicSt1_Ks_Zak0_1_Bkf00
        '
        Me.PicSt1_Ks_Zak0_1_Bkf00.Location = New System.Drawing.Point(530, 82)
        Me.PicSt1_Ks_Zak0_1_Bkf00.Name = "PicSt1_Ks_Zak0_1_Bkf00"
        Me.PicSt1_Ks_Zak0_1_Bkf00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Ks_Zak0_1_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak0_1_Bkf00.TabIndex = 128
        Me.PicSt1_Ks_Zak0_1_Bkf00.TabStop = False
        Me.PicSt1_Ks_Zak0_1_Bkf00.Visible = False
        '
        'PicSt1_Ks_Zak0_0_Op0_1_Bkf00
        '
        Me.PicSt1_Ks_Zak0_0_Op0_1_Bkf00.Location = New System.Drawing.Point(553, 82)
        Me.PicSt1_Ks_Zak0_0_Op0_1_Bkf00.Name = "PicSt1_Ks_Zak0_0_Op0_1_Bkf00"
        Me.PicSt1_Ks_Zak0_0_Op0_1_Bkf00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Ks_Zak0_0_Op0_1_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak0_0_Op0_1_Bkf00.TabIndex = 129
        Me.PicSt1_Ks_Zak0_0_Op0_1_Bkf00.TabStop = False
        Me.PicSt1_Ks_Zak0_0_Op0_1_Bkf00.Visible = False
        '
        'PicSt1_Ks_Zak0_0_Op0_1
        '
        Me.PicSt1_Ks_Zak0_0_Op0_1.Location = New System.Drawing.Point(577, 82)
        Me.PicSt1_Ks_Zak0_0_Op0_1.Name = "PicSt1_Ks_Zak0_0_Op0_1"
        Me.PicSt1_Ks_Zak0_0_Op0_1.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Ks_Zak0_0_Op0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak0_0_Op0_1.TabIndex = 130
        Me.PicSt1_Ks_Zak0_0_Op0_1.TabStop = False
        Me.PicSt1_Ks_Zak0_0_Op0_1.Visible = False
        '
        'PicSt1_Ks_Zak0_5_Val00
        '
        Me.PicSt1_Ks_Zak0_5_Val00.Location = New System.Drawing.Point(601, 82)
        Me.PicSt1_Ks_Zak0_5_Val00.Name = "PicSt1_Ks_Zak0_5_Val00"
        Me.PicSt1_Ks_Zak0_5_Val00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Ks_Zak0_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak0_5_Val00.TabIndex = 131
        Me.PicSt1_Ks_Zak0_5_Val00.TabStop = False
        Me.PicSt1_Ks_Zak0_5_Val00.Visible = False
        '
        'PicSt1_Ks_Zak0_0_Op0_1_Val00
        '
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val00.Location = New System.Drawing.Point(625, 82)
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val00.Name = "PicSt1_Ks_Zak0_0_Op0_1_Val00"
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val00.TabIndex = 132
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val00.TabStop = False
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val00.Visible = False
        '
        'PicSt1_Ks_Zak0_0_Op0_1_Val01
        '
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val01.Location = New System.Drawing.Point(649, 82)
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val01.Name = "PicSt1_Ks_Zak0_0_Op0_1_Val01"
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val01.Size = New System.Drawing.Size(20, 15)
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val01.TabIndex = 133
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val01.TabStop = False
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val01.Visible = False
        '
        'PicSt1_Ks_Zak0_4_Val00
        '
        Me.PicSt1_Ks_Zak0_4_Val00.Location = New System.Drawing.Point(675, 82)
        Me.PicSt1_Ks_Zak0_4_Val00.Name = "PicSt1_Ks_Zak0_4_Val00"
        Me.PicSt1_Ks_Zak0_4_Val00.Size = New System.Drawing.Size(19, 15)
        Me.PicSt1_Ks_Zak0_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak0_4_Val00.TabIndex = 134
        Me.PicSt1_Ks_Zak0_4_Val00.TabStop = False
        Me.PicSt1_Ks_Zak0_4_Val00.Visible = False
        '
        'PicSt1_Ks_Zak0_0_Val00
        '
        Me.PicSt1_Ks_Zak0_0_Val00.Location = New System.Drawing.Point(700, 82)
        Me.PicSt1_Ks_Zak0_0_Val00.Name = "PicSt1_Ks_Zak0_0_Val00"
        Me.PicSt1_Ks_Zak0_0_Val00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Ks_Zak0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak0_0_Val00.TabIndex = 135
        Me.PicSt1_Ks_Zak0_0_Val00.TabStop = False
        Me.PicSt1_Ks_Zak0_0_Val00.Visible = False
        '
        'PicSt1_Ks_Zak0_1_Val00
        '
        Me.PicSt1_Ks_Zak0_1_Val00.Location = New System.Drawing.Point(724, 82)
        Me.PicSt1_Ks_Zak0_1_Val00.Name = "PicSt1_Ks_Zak0_1_Val00"
        Me.PicSt1_Ks_Zak0_1_Val00.Size = New System.Drawing.Size(20, 15)
        Me.PicSt1_Ks_Zak0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak0_1_Val00.TabIndex = 136
        Me.PicSt1_Ks_Zak0_1_Val00.TabStop = False
        Me.PicSt1_Ks_Zak0_1_Val00.Visible = False
        '
        'PicSt1_Ks_Zak0_1_Val01
        '
        Me.PicSt1_Ks_Zak0_1_Val01.Location = New System.Drawing.Point(750, 82)
        Me.PicSt1_Ks_Zak0_1_Val01.Name = "PicSt1_Ks_Zak0_1_Val01"
        Me.PicSt1_Ks_Zak0_1_Val01.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Ks_Zak0_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak0_1_Val01.TabIndex = 137
        Me.PicSt1_Ks_Zak0_1_Val01.TabStop = False
        Me.PicSt1_Ks_Zak0_1_Val01.Visible = False
        '
        'PicSt1_Ks_Zak0_0_Op0_1_Val02
        '
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val02.Location = New System.Drawing.Point(774, 82)
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val02.Name = "PicSt1_Ks_Zak0_0_Op0_1_Val02"
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val02.Size = New System.Drawing.Size(19, 15)
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val02.TabIndex = 138
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val02.TabStop = False
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val02.Visible = False
        '
        'PicSt1_Ks_Zak0_0_Op0_1_Val03
        '
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val03.Location = New System.Drawing.Point(799, 82)
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val03.Name = "PicSt1_Ks_Zak0_0_Op0_1_Val03"
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val03.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val03.TabIndex = 139
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val03.TabStop = False
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val03.Visible = False
    End Sub

End Class
