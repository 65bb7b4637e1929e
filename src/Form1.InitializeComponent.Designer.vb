Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PicBack0_0_0 = New System.Windows.Forms.PictureBox
        Me.PicJiki01 = New System.Windows.Forms.PictureBox
        Me.PicJiki02 = New System.Windows.Forms.PictureBox
        Me.PicJiki03 = New System.Windows.Forms.PictureBox
        Me.PicJiki01_Bkf01 = New System.Windows.Forms.PictureBox
        Me.PicJiki02_Bkf01 = New System.Windows.Forms.PictureBox
        Me.PicJiki03_Bkf01 = New System.Windows.Forms.PictureBox
        Me.PicJiki01_Shot1 = New System.Windows.Forms.PictureBox
        Me.PicJiki02_Shot1 = New System.Windows.Forms.PictureBox
        Me.PicJiki03_Shot1 = New System.Windows.Forms.PictureBox
        Me.PicText_Score_1_10 = New System.Windows.Forms.PictureBox
        Me.PicText_HiScore_1_10 = New System.Windows.Forms.PictureBox
        Me.PicJikiSuu123 = New System.Windows.Forms.PictureBox
        Me.PicBack2_0_0_Bou00 = New System.Windows.Forms.PictureBox
        Me.PicJiki01_Shot1_2 = New System.Windows.Forms.PictureBox
        Me.PicJiki02_Shot1_2 = New System.Windows.Forms.PictureBox
        Me.PicJiki03_Shot1_2 = New System.Windows.Forms.PictureBox
        Me.PicBack3_0_0 = New System.Windows.Forms.PictureBox
        Me.PicBack3_0_0_Wu00 = New System.Windows.Forms.PictureBox
        Me.PicBack3_0_0_Wd00 = New System.Windows.Forms.PictureBox
        Me.PicJiki01_Shot1_3 = New System.Windows.Forms.PictureBox
        Me.PicJiki02_Shot1_3 = New System.Windows.Forms.PictureBox
        Me.PicJiki03_Shot1_3 = New System.Windows.Forms.PictureBox
        Me.PicBack4_0_0 = New System.Windows.Forms.PictureBox
        Me.PicBack4_0_0_Bou01 = New System.Windows.Forms.PictureBox
        Me.PicBack4_0_0_Bou02 = New System.Windows.Forms.PictureBox
        Me.PicJiki01_Shot1_4 = New System.Windows.Forms.PictureBox
        Me.PicJiki02_Shot1_4 = New System.Windows.Forms.PictureBox
        Me.PicJiki03_Shot1_4 = New System.Windows.Forms.PictureBox
        Me.PicBack5_0_0 = New System.Windows.Forms.PictureBox
        Me.PicJiki01_Shot1_5 = New System.Windows.Forms.PictureBox
        Me.PicJiki02_Shot1_5 = New System.Windows.Forms.PictureBox
        Me.PicJiki03_Shot1_5 = New System.Windows.Forms.PictureBox
        Me.PicBack6_0_0 = New System.Windows.Forms.PictureBox
        Me.PicBack6_0_0_Bou01 = New System.Windows.Forms.PictureBox
        Me.PicBack6_0_0_Bou02 = New System.Windows.Forms.PictureBox
        Me.PicJiki01_Shot1_6 = New System.Windows.Forms.PictureBox
        Me.PicJiki02_Shot1_6 = New System.Windows.Forms.PictureBox
        Me.PicJiki03_Shot1_6 = New System.Windows.Forms.PictureBox
        Me.PicBack7_0_0_Bou00 = New System.Windows.Forms.PictureBox
        Me.PicJiki01_Shot1_7 = New System.Windows.Forms.PictureBox
        Me.PicJiki02_Shot1_7 = New System.Windows.Forms.PictureBox
        Me.PicJiki03_Shot1_7 = New System.Windows.Forms.PictureBox
        Me.PicTitleCg00 = New System.Windows.Forms.PictureBox
        Me.PicTitleCg01 = New System.Windows.Forms.PictureBox
        Me.PicTitleCg02 = New System.Windows.Forms.PictureBox
        Me.PicTitleCg03 = New System.Windows.Forms.PictureBox
        Me.PicZak1y = New System.Windows.Forms.PictureBox
        Me.PicZak1y_Bkf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZbak5b = New System.Windows.Forms.PictureBox
        Me.PicZbak5b_s02 = New System.Windows.Forms.PictureBox
        Me.PicZbak5bb = New System.Windows.Forms.PictureBox
        Me.PicZbak5b_y = New System.Windows.Forms.PictureBox
        Me.PicZak1y_Val1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak1y_Val1_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak1y_ps1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak2y = New System.Windows.Forms.PictureBox
        Me.PicZak2y_Bkf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak2y_Val1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak2y_Val1_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak2y_ps1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak3y = New System.Windows.Forms.PictureBox
        Me.PicZak3y_Bkf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak3y_Val1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak3y_Val1_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak3y_Val2_1 = New System.Windows.Forms.PictureBox
        Me.PicZak3y_Val2_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak3y_Val3_1 = New System.Windows.Forms.PictureBox
        Me.PicZak3y_Val3_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak3y_Val4_1 = New System.Windows.Forms.PictureBox
        Me.PicZak4y = New System.Windows.Forms.PictureBox
        Me.PicZak4y_Bkf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak3y_ps1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak4y_ps1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak4y_Val1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak4y_Val1_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak4y_Val2_1 = New System.Windows.Forms.PictureBox
        Me.PicZak4y_Val2_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak4y_Val3_1 = New System.Windows.Forms.PictureBox
        Me.PicZak4y_Val3_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak4y_Val4_1 = New System.Windows.Forms.PictureBox
        Me.PicZak4y_Val4_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak4y_Val5_1 = New System.Windows.Forms.PictureBox
        Me.PicZak4y_Val5_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak5y = New System.Windows.Forms.PictureBox
        Me.PicZak5y_Bkf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak5y_ps1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak5y_Val1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak5y_Val1_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak5y_Val2_1 = New System.Windows.Forms.PictureBox
        Me.PicZak5y_Val2_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak5y_Val3_1 = New System.Windows.Forms.PictureBox
        Me.PicZak5y_Val3_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak6y = New System.Windows.Forms.PictureBox
        Me.PicZak6y_Bkf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak6y_ps1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak6y_Val1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak6y_Val1_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak6y_Val2_1 = New System.Windows.Forms.PictureBox
        Me.PicZak6y_Val2_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak6y_Val3_1 = New System.Windows.Forms.PictureBox
        Me.PicZak6y_Val3_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak6y_Val4_1 = New System.Windows.Forms.PictureBox
        Me.PicZak6y_Val4_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak6y_Val5_1 = New System.Windows.Forms.PictureBox
        Me.PicZak6y_Val5_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak7y = New System.Windows.Forms.PictureBox
        Me.PicZak7y_Bkf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak7y_ps1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak7y_Val1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak7y_Val1_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak7y_Val2_1 = New System.Windows.Forms.PictureBox
        Me.PicZak7y_Val2_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak7y_Val3_1 = New System.Windows.Forms.PictureBox
        Me.PicZak7y_Val3_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak7y_Val4_1 = New System.Windows.Forms.PictureBox
        Me.PicZak7y_Val4_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak7y_Val5_1 = New System.Windows.Forms.PictureBox
        Me.PicZak7y_Val5_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicZak7y_Val6_1 = New System.Windows.Forms.PictureBox
        Me.PicZak7y_Val6_1_Stf1_1 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak0_0 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak0_1 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak0_2 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak0_3 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak0_4 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak0_5 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak0_1_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak0_0_Op0_1_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak0_0_Op0_1 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak0_5_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak0_4_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak0_0_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak0_1_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak0_1_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val02 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak0_0_Op0_1_Val03 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak0_5_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_0 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_1 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_3 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_2 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_4 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_5 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_6 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_7 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_8 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_1_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_0_Op0_2 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_0_Op0_1_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_7_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_6_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_4_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_6_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val02 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_7_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val03 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_0_Op0_1_Val04 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_1_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_7_Val02 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_7_Val03 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_1_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_8_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_1_Val02 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Ks_Zak1_0_Op0_2_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Rb_y0_0 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Rb_y0_1 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Rb_y0_2 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Rb_y0_1_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Rb_y0_0_Bkf00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Rb_y0_0_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Rb_y0_0_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Rb_y0_0_Val02 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Rb_y0_0_Val03 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Rb_y0_2_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Rb_y0_2_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Rb_y0_2_Efvl00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_0 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_1 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_2 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_3 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_4 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_5 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_6 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_7 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_8 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_9 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_10 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_11 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_12 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_13 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_14 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_9_BKf00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_13_BKf00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_4_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_5_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_8_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_1_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_12_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_12_Val01 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_13_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_9_Val00 = New System.Windows.Forms.PictureBox
        Me.PicSt1_Fbs0_9_Val01 = New System.Windows.Forms.PictureBox
        Me.PicTx1_GameStart00 = New System.Windows.Forms.PictureBox
        Me.PicTx1_GameWarning00 = New System.Windows.Forms.PictureBox
        Me.PicTx1_GameClear00 = New System.Windows.Forms.PictureBox
        Me.PicTx1_ThankYou00 = New System.Windows.Forms.PictureBox
        Me.PicScoreBana0_1 = New System.Windows.Forms.PictureBox
        Me.PicScoreBana0_0 = New System.Windows.Forms.PictureBox
        Me.PicTx1_StageNo01 = New System.Windows.Forms.PictureBox
        Me.PicJikiSelect00 = New System.Windows.Forms.PictureBox
        Me.PicJikiSelect01 = New System.Windows.Forms.PictureBox
        Me.PicJikiSelect02 = New System.Windows.Forms.PictureBox
        Me.PicJiki01t = New System.Windows.Forms.PictureBox
        Me.PicJiki02t = New System.Windows.Forms.PictureBox
        Me.PicJiki03t = New System.Windows.Forms.PictureBox
        Me.PicHahenen_0_7 = New System.Windows.Forms.PictureBox
        Me.PicMyshot1ygy = New System.Windows.Forms.PictureBox
        Me.PicTx1_GameOver00 = New System.Windows.Forms.PictureBox
        Me.PicTx1_GameOver01 = New System.Windows.Forms.PictureBox
        Me.PicTx1_GameOver02 = New System.Windows.Forms.PictureBox
        Me.PicJiki1_1_Bld1_1_1 = New System.Windows.Forms.PictureBox
        Me.PicJiki1_2_Bld1_1_1 = New System.Windows.Forms.PictureBox
        Me.PicJiki1_3_Bld1_1_1 = New System.Windows.Forms.PictureBox
        Me.PicAmi0_0_0 = New System.Windows.Forms.PictureBox
        Me.PicAmi2_0_0 = New System.Windows.Forms.PictureBox
        Me.PicAmi1_0_0 = New System.Windows.Forms.PictureBox
        Me.PicAmi3_0_0 = New System.Windows.Forms.PictureBox
        Me.PicAmi4_0_0 = New System.Windows.Forms.PictureBox
        Me.PicTx1_2DShootingCg00 = New System.Windows.Forms.PictureBox
        Me.PicEndCg01 = New System.Windows.Forms.PictureBox
        Me.PicEndCg02 = New System.Windows.Forms.PictureBox
        Me.PicEndCg03 = New System.Windows.Forms.PictureBox
        Me.PicTx1_EndCg00 = New System.Windows.Forms.PictureBox
        Me.PicCdCg00 = New System.Windows.Forms.PictureBox
        Me.PicCdCg01 = New System.Windows.Forms.PictureBox
        Me.PicCdCg02 = New System.Windows.Forms.PictureBox
        Me.PicCdCg03 = New System.Windows.Forms.PictureBox
        Me.PicCdCg04 = New System.Windows.Forms.PictureBox
        Me.PicCdCg05 = New System.Windows.Forms.PictureBox
        Me.PicCdCg06 = New System.Windows.Forms.PictureBox
        Me.PicCdCg07 = New System.Windows.Forms.PictureBox
        Me.PicCdCg08 = New System.Windows.Forms.PictureBox
        Me.PicCdCg09 = New System.Windows.Forms.PictureBox
        Me.PicCdCg10 = New System.Windows.Forms.PictureBox
        Me.PicCdCg11 = New System.Windows.Forms.PictureBox
        Me.PicTx1_CdCg00 = New System.Windows.Forms.PictureBox
        Me.PicTx1_EndCd00 = New System.Windows.Forms.PictureBox
        Me.PicItem1_1 = New System.Windows.Forms.PictureBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GameStartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EndCgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CdCgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StaffRollToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer15ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer25ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer35ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer40ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer45ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer50ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer60ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer70ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer80ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer90ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShotOnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShotOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JikiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JikiType1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JikiType2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JikiType3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JikiTenmetuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JikiSuu0ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JikiSuu1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JikiSuu2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JikiSuu3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JikiSuu4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JikiSuu5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JikiSuu6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JikiSuu7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JikiSuu8ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JikiSuu9ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JikiSuu10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JikiSuu100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JikiSuu1000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JikiSuu10000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BackNo1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BackNo2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BackNo3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BackNo4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BackNo5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BackNo6ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BackNo7ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MousePlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KeyboadPlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MouseKeyboadPlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TitleBarOnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TitleBarOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Screen480270DotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Screen640360DotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Screen800450DotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Screen1024576DotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Screen1280720DotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Screen1366768DotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Screen1600900DotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Screen19201080DotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DisplayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZankiSuuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ScoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StaffRollKazarigataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoPlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoPlay1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoPlay2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoPlay3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoPlayOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BgmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SoundBgmOnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SoundBgmOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PicKz_Stf_1_0 = New System.Windows.Forms.PictureBox
        Me.PicKz_Stf_2_0 = New System.Windows.Forms.PictureBox
        Me.PicKz_Stf_3_0 = New System.Windows.Forms.PictureBox
        Me.PicTx1_CGOA00 = New System.Windows.Forms.PictureBox
        Me.PicTx1_CGCA00 = New System.Windows.Forms.PictureBox
        CType(Me.PicBack0_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki01_Bkf01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki02_Bkf01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki03_Bkf01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki01_Shot1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki02_Shot1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki03_Shot1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_Score_1_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_HiScore_1_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJikiSuu123, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack2_0_0_Bou00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki01_Shot1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki02_Shot1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki03_Shot1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack3_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack3_0_0_Wu00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack3_0_0_Wd00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki01_Shot1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki02_Shot1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki03_Shot1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack4_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack4_0_0_Bou01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack4_0_0_Bou02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki01_Shot1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki02_Shot1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki03_Shot1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack5_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki01_Shot1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki02_Shot1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki03_Shot1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack6_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack6_0_0_Bou01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack6_0_0_Bou02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki01_Shot1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki02_Shot1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki03_Shot1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack7_0_0_Bou00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki01_Shot1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki02_Shot1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki03_Shot1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTitleCg00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTitleCg01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTitleCg02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTitleCg03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak1y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak1y_Bkf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZbak5b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZbak5b_s02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZbak5bb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZbak5b_y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak1y_Val1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak1y_Val1_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak1y_ps1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak2y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak2y_Bkf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak2y_Val1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak2y_Val1_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak2y_ps1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak3y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak3y_Bkf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak3y_Val1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak3y_Val1_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak3y_Val2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak3y_Val2_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak3y_Val3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak3y_Val3_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak3y_Val4_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak4y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak4y_Bkf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak3y_ps1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak4y_ps1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak4y_Val1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak4y_Val1_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak4y_Val2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak4y_Val2_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak4y_Val3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak4y_Val3_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak4y_Val4_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak4y_Val4_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak4y_Val5_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak4y_Val5_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak5y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak5y_Bkf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak5y_ps1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak5y_Val1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak5y_Val1_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak5y_Val2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak5y_Val2_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak5y_Val3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak5y_Val3_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak6y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak6y_Bkf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak6y_ps1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak6y_Val1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak6y_Val1_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak6y_Val2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak6y_Val2_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak6y_Val3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak6y_Val3_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak6y_Val4_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak6y_Val4_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak6y_Val5_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak6y_Val5_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak7y, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak7y_Bkf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak7y_ps1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak7y_Val1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak7y_Val1_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak7y_Val2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak7y_Val2_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak7y_Val3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak7y_Val3_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak7y_Val4_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak7y_Val4_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak7y_Val5_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak7y_Val5_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak7y_Val6_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicZak7y_Val6_1_Stf1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak0_1_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak0_0_Op0_1_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak0_0_Op0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak0_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak0_0_Op0_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak0_0_Op0_1_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak0_4_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak0_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak0_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak0_1_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak0_0_Op0_1_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak0_0_Op0_1_Val03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak0_5_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_1_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_0_Op0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_0_Op0_1_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_7_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_6_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_4_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_6_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_0_Op0_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_0_Op0_1_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_0_Op0_1_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_7_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_0_Op0_1_Val03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_0_Op0_1_Val04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_7_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_7_Val03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_1_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_8_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_1_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Ks_Zak1_0_Op0_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Rb_y0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Rb_y0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Rb_y0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Rb_y0_1_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Rb_y0_0_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Rb_y0_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Rb_y0_0_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Rb_y0_0_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Rb_y0_0_Val03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Rb_y0_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Rb_y0_2_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Rb_y0_2_Efvl00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_9_BKf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_13_BKf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_4_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_8_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_12_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_12_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_13_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_9_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt1_Fbs0_9_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTx1_GameStart00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTx1_GameWarning00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTx1_GameClear00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTx1_ThankYou00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicScoreBana0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicScoreBana0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTx1_StageNo01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJikiSelect00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJikiSelect01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJikiSelect02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki01t, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki02t, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki03t, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicHahenen_0_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicMyshot1ygy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTx1_GameOver00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTx1_GameOver01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTx1_GameOver02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki1_1_Bld1_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki1_2_Bld1_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJiki1_3_Bld1_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAmi0_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAmi2_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAmi1_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAmi3_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicAmi4_0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTx1_2DShootingCg00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicEndCg01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicEndCg02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicEndCg03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTx1_EndCg00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCdCg00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCdCg01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCdCg02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCdCg03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCdCg04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCdCg05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCdCg06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCdCg07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCdCg08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCdCg09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCdCg10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCdCg11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTx1_CdCg00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTx1_EndCd00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicItem1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PicKz_Stf_1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicKz_Stf_2_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicKz_Stf_3_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTx1_CGOA00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTx1_CGCA00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 40
        '
        'PicBack0_0_0
        '
        Me.PicBack0_0_0.Location = New System.Drawing.Point(23, 38)
        Me.PicBack0_0_0.Name = "PicBack0_0_0"
        Me.PicBack0_0_0.Size = New System.Drawing.Size(18, 16)
        Me.PicBack0_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack0_0_0.TabIndex = 1
        Me.PicBack0_0_0.TabStop = False
        Me.PicBack0_0_0.Visible = False
        '
        'PicJiki01
        '
        Me.PicJiki01.Location = New System.Drawing.Point(47, 38)
        Me.PicJiki01.Name = "PicJiki01"
        Me.PicJiki01.Size = New System.Drawing.Size(20, 16)
        Me.PicJiki01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki01.TabIndex = 2
        Me.PicJiki01.TabStop = False
        Me.PicJiki01.Visible = False
        '
        'PicJiki02
        '
        Me.PicJiki02.Location = New System.Drawing.Point(73, 38)
        Me.PicJiki02.Name = "PicJiki02"
        Me.PicJiki02.Size = New System.Drawing.Size(19, 16)
        Me.PicJiki02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki02.TabIndex = 3
        Me.PicJiki02.TabStop = False
        Me.PicJiki02.Visible = False
        '
        'PicJiki03
        '
        Me.PicJiki03.Location = New System.Drawing.Point(98, 38)
        Me.PicJiki03.Name = "PicJiki03"
        Me.PicJiki03.Size = New System.Drawing.Size(18, 16)
        Me.PicJiki03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki03.TabIndex = 4
        Me.PicJiki03.TabStop = False
        Me.PicJiki03.Visible = False
        '
        'PicJiki01_Bkf01
        '
        Me.PicJiki01_Bkf01.Location = New System.Drawing.Point(122, 38)
        Me.PicJiki01_Bkf01.Name = "PicJiki01_Bkf01"
        Me.PicJiki01_Bkf01.Size = New System.Drawing.Size(17, 16)
        Me.PicJiki01_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki01_Bkf01.TabIndex = 5
        Me.PicJiki01_Bkf01.TabStop = False
        Me.PicJiki01_Bkf01.Visible = False
        '
        'PicJiki02_Bkf01
        '
        Me.PicJiki02_Bkf01.Location = New System.Drawing.Point(145, 38)
        Me.PicJiki02_Bkf01.Name = "PicJiki02_Bkf01"
        Me.PicJiki02_Bkf01.Size = New System.Drawing.Size(17, 16)
        Me.PicJiki02_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki02_Bkf01.TabIndex = 6
        Me.PicJiki02_Bkf01.TabStop = False
        Me.PicJiki02_Bkf01.Visible = False
        '
        'PicJiki03_Bkf01
        '
        Me.PicJiki03_Bkf01.Location = New System.Drawing.Point(168, 38)
        Me.PicJiki03_Bkf01.Name = "PicJiki03_Bkf01"
        Me.PicJiki03_Bkf01.Size = New System.Drawing.Size(18, 16)
        Me.PicJiki03_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki03_Bkf01.TabIndex = 7
        Me.PicJiki03_Bkf01.TabStop = False
        Me.PicJiki03_Bkf01.Visible = False
        '
        'PicJiki01_Shot1
        '
        Me.PicJiki01_Shot1.Location = New System.Drawing.Point(192, 38)
        Me.PicJiki01_Shot1.Name = "PicJiki01_Shot1"
        Me.PicJiki01_Shot1.Size = New System.Drawing.Size(18, 16)
        Me.PicJiki01_Shot1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki01_Shot1.TabIndex = 8
        Me.PicJiki01_Shot1.TabStop = False
        Me.PicJiki01_Shot1.Visible = False
        '
        'PicJiki02_Shot1
        '
        Me.PicJiki02_Shot1.Location = New System.Drawing.Point(216, 38)
        Me.PicJiki02_Shot1.Name = "PicJiki02_Shot1"
        Me.PicJiki02_Shot1.Size = New System.Drawing.Size(18, 16)
        Me.PicJiki02_Shot1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki02_Shot1.TabIndex = 9
        Me.PicJiki02_Shot1.TabStop = False
        Me.PicJiki02_Shot1.Visible = False
        '
        'PicJiki03_Shot1
        '
        Me.PicJiki03_Shot1.Location = New System.Drawing.Point(240, 38)
        Me.PicJiki03_Shot1.Name = "PicJiki03_Shot1"
        Me.PicJiki03_Shot1.Size = New System.Drawing.Size(18, 16)
        Me.PicJiki03_Shot1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki03_Shot1.TabIndex = 10
        Me.PicJiki03_Shot1.TabStop = False
        Me.PicJiki03_Shot1.Visible = False
        '
        'PicText_Score_1_10
        '
        Me.PicText_Score_1_10.Location = New System.Drawing.Point(264, 38)
        Me.PicText_Score_1_10.Name = "PicText_Score_1_10"
        Me.PicText_Score_1_10.Size = New System.Drawing.Size(18, 16)
        Me.PicText_Score_1_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_Score_1_10.TabIndex = 11
        Me.PicText_Score_1_10.TabStop = False
        Me.PicText_Score_1_10.Visible = False
        '
        'PicText_HiScore_1_10
        '
        Me.PicText_HiScore_1_10.Location = New System.Drawing.Point(288, 38)
        Me.PicText_HiScore_1_10.Name = "PicText_HiScore_1_10"
        Me.PicText_HiScore_1_10.Size = New System.Drawing.Size(19, 16)
        Me.PicText_HiScore_1_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_HiScore_1_10.TabIndex = 12
        Me.PicText_HiScore_1_10.TabStop = False
        Me.PicText_HiScore_1_10.Visible = False
        '
        'PicJikiSuu123
        '
        Me.PicJikiSuu123.Location = New System.Drawing.Point(313, 38)
        Me.PicJikiSuu123.Name = "PicJikiSuu123"
        Me.PicJikiSuu123.Size = New System.Drawing.Size(18, 16)
        Me.PicJikiSuu123.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJikiSuu123.TabIndex = 13
        Me.PicJikiSuu123.TabStop = False
        Me.PicJikiSuu123.Visible = False
        '
        'PicBack2_0_0_Bou00
        '
        Me.PicBack2_0_0_Bou00.Location = New System.Drawing.Point(337, 38)
        Me.PicBack2_0_0_Bou00.Name = "PicBack2_0_0_Bou00"
        Me.PicBack2_0_0_Bou00.Size = New System.Drawing.Size(17, 16)
        Me.PicBack2_0_0_Bou00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack2_0_0_Bou00.TabIndex = 14
        Me.PicBack2_0_0_Bou00.TabStop = False
        Me.PicBack2_0_0_Bou00.Visible = False
        '
        'PicJiki01_Shot1_2
        '
        Me.PicJiki01_Shot1_2.Location = New System.Drawing.Point(360, 38)
        Me.PicJiki01_Shot1_2.Name = "PicJiki01_Shot1_2"
        Me.PicJiki01_Shot1_2.Size = New System.Drawing.Size(18, 16)
        Me.PicJiki01_Shot1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki01_Shot1_2.TabIndex = 15
        Me.PicJiki01_Shot1_2.TabStop = False
        Me.PicJiki01_Shot1_2.Visible = False
        '
        'PicJiki02_Shot1_2
        '
        Me.PicJiki02_Shot1_2.Location = New System.Drawing.Point(384, 38)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()

    End Sub
End Class
