<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Public Const B1280 As Integer = 1280
    Public Const B720 As Integer = 720



    '//=スタート 0=
    Public ch_Back0_0_0_Px As Integer
    Public ch_Back0_0_0_Py As Integer
    Public ch_Back0_0_0_Dx As Integer
    Public ch_Back0_0_0_Dy As Integer
    '//=宇宙０ 0=
    Public ch_Back2_0_0_Bou00_Px As Integer
    Public ch_Back2_0_0_Bou00_Py As Integer
    Public ch_Back2_0_0_Bou00_Dx As Integer
    Public ch_Back2_0_0_Bou00_Dy As Integer
    '//=Back3=
    Public ch_Back3_0_0_Wdu00_Px As Integer
    Public ch_Back3_0_0_Wdu00_Py As Integer
    Public ch_Back3_0_0_Wdu00_Dx As Integer
    Public ch_Back3_0_0_Wdu00_Dy As Integer
    '//=BackNo4=
    Public ch_Back4_0_0_Bou00_Px As Integer
    Public ch_Back4_0_0_Bou00_Py As Integer
    Public ch_Back4_0_0_Bou00_Dx As Integer
    Public ch_Back4_0_0_Bou00_Dy As Integer
    '//=BackNo6=
    Public ch_Back6_0_0_Bou00_Px As Integer
    Public ch_Back6_0_0_Bou00_Py As Integer
    Public ch_Back6_0_0_Bou00_Dx As Integer
    Public ch_Back6_0_0_Bou00_Dy As Integer
    Public ch_Back6_0_0_Bou00_Mct As Integer
    Public ch_Back6_0_0_Bou00_Mc As Integer
    '//=BackNo7=
    Public ch_Back7_0_0_Bou00_Px As Integer
    Public ch_Back7_0_0_Bou00_Py As Integer
    Public ch_Back7_0_0_Bou00_Dx As Integer
    Public ch_Back7_0_0_Bou00_Dy As Integer
    Public AutoPlay_Jiki1_1_Cmt As Integer  '自機１
    Public AutoPlay_Jiki1_1_Cm As Integer
    Public AutoPlay_Jiki1_1_Drt1 As Integer
    Public AutoPlay_Jiki1_1_Dr1 As Double
    Public AutoPlay_Jiki1_1_Drt2 As Integer
    Public AutoPlay_Jiki1_1_Dr2 As Double

    Public ch_Jiki1_1_Px As Integer
    Public ch_Jiki1_1_Py As Integer
    Public ch_Jiki1_1_Dx As Integer
    Public ch_Jiki1_1_Dy As Integer
    Public ch_Jiki1_1_Sx1_1 As Integer
    Public ch_Jiki1_1_Sx1_2 As Integer
    Public ch_Jiki1_1_Sy1_1 As Integer
    Public ch_Jiki1_1_Sy1_2 As Integer
    Public ch_Jiki1_1_BkfCt1_1 As Integer
    Public ch_Jiki1_1_BkfCnt1_1 As Integer
    Public ch_Jiki1_1_BkfCt1_2 As Integer
    Public ch_Jiki1_1_BkfCnt1_2 As Integer
    Public ch_Jiki1_1_BonBon As Integer
    Public ch_Jiki1_1_BonBon_Cnt As Integer
    Public ch_Jiki1_1_BonBon2 As Integer
    Public ch_Jiki1_1_BonBon2_Cnt As Integer
    Public ch_Jiki1_1_Acnt As Integer
    Public ch_Jiki1_1_Acn As Integer
    Public ch_Jiki1_1_Bmnt As Integer
    Public ch_Jiki1_1_Bmn As Integer
    Public ch_Jiki1_1_Active As Integer

    Public ch_Jiki1_1_Shot1_1_Py_Ft As Integer
    Public ch_Jiki1_1_Shot1_1_Py_St As Integer
    Public Const ch_Jiki1_1_Shot1_1_MAX As Integer = 249

    Public Const ch_Jiki1_1_Stb1_1_Shot1_1_MAX As Integer = 7      '自機１_弾１_弾数


    Public Const ch_Jiki1_1_Op1_1_MAX As Integer = 3

    Public ch_Jiki1_1_Bakuhatuen1_1_0_cnt As Integer
    Public Const ch_Jiki1_1_Bakuhatuen1_1_0_MAX As Integer = 128

    '//=Teki1_1=

    Public Const ch_Teki1_1_MAX As Integer = 56         '敵数

    '//=Teki1_1_Bkf1_1=
    Public Const ch_Teki1_1_Bkf1_1_Hn1_1_MAX As Integer = 23

    ''//=Teki1_1_Bakuhatuen1=

    Public Const ch_Teki1_1_Bakuhatuen1_1_0_MAX As Integer = 64

    '//=Teki1_1_V1=

    Public Const ch_Teki1_1_V1_Val0_0_0_MAX As Integer = 99

    Public Const ch_Teki1_1_V1_Val1_0_0_MAX As Integer = 99


    Public Const ch_Teki1_1_V1_Val2_0_0_MAX As Integer = 99


    Public Const ch_Teki1_1_V1_Val3_0_0_MAX As Integer = 139

    Public Const ch_Teki1_1_V1_Val4_0_0_MAX As Integer = 139

    Public Const ch_Teki1_1_V1_Val5_0_0_MAX As Integer = 139

    Public Const ch_Teki1_1_V1_Val6_0_0_MAX As Integer = 139

    '//Teki1_1_V3=

    Public Const ch_Teki1_1_V3_Val0_0_0_MAX As Integer = 59

    Public Const ch_Teki1_1_V3_Val1_0_0_MAX As Integer = 59

    '//Teki1_1_V4=

    Public Const ch_Teki1_1_V4_Val0_0_0_MAX As Integer = 79

    '//Teki1_1_V5=

    Public Const ch_Teki1_1_V5_Val0_0_0_MAX As Integer = 99

    Public Const ch_Teki1_1_V5_Val1_0_0_MAX As Integer = 99

    '//Teki1_1_V7=Lx2  L=laser W=Wallのちゅうかん番号を求める

    Public Const ch_Teki1_1_V7_Val0_0_0_MAX As Integer = 139

    '//=Teki1_1_Dt_V1= Dt=D->Op1Dela,t->TextBefor, D=copy,V1=nomal

    Public Const ch_Teki1_1_Dt_V1_Val0_0_0_MAX As Integer = 19 '//=Teki1_1_Dt_V1_Val1=

    Public Const ch_Teki1_1_Dt_V1_Val1_0_0_MAX As Integer = 19

    '//=Teki1_1_Dw_V1_Val0=

    Public Const ch_Teki1_1_Dw_V1_Val0_0_0_MAX As Integer = 19

    '//=Teki1_1_Ut_V1_Val1=

    Public Const ch_Teki1_1_Ut_V1_Val1_0_0_MAX As Integer = 19
    '//=Teki1_1_Uw_V1_Val1_0_0=

    Public Const ch_Teki1_1_Uw_V1_Val0_0_0_MAX As Integer = 19

    Public Const ch_Teki1_1_Uw_V1_Val1_0_0_MAX As Integer = 19

    Public Const ch_Teki1_1_Bw_U_V1_Val0_0_0_MAX As Integer = 19

    Public Const ch_Teki1_1_Bw_U_V1_Val1_0_0_MAX As Integer = 19

    Public Const ch_Teki1_1_Bw_D_V1_Val0_0_0_MAX As Integer = 19

    Public Const ch_Teki1_1_Bw_D_V1_Val1_0_0_MAX As Integer = 19

    '//=Teki1_1_Dw_V5_Val0_0_0=

    Public Const ch_Teki1_1_Dw_V5_Val0_0_0_MAX As Integer = 99

    '//=Teki1_1_Uw_V5_Val0_0_0=

    Public Const ch_Teki1_1_Uw_V5_Val0_0_0_MAX As Integer = 99

    '<//-Item-//>


    Public Const ch_Item1_1_MAX As Integer = 8

    '//=GameOver= 0

    '//=スタッフロール１１
    Public ch_StaffRoll1_1_Px As Integer
    Public ch_StaffRoll1_1_Py As Integer
    Public ch_StaffRoll1_1_Dx As Integer
    Public ch_StaffRoll1_1_Dy As Integer

    Friend WithEvents Timer1 As Timer
    Friend WithEvents PicBack0_0_0 As PictureBox
    Friend WithEvents PicJiki01 As PictureBox
    Friend WithEvents PicJiki02 As PictureBox
    Friend WithEvents PicJiki03 As PictureBox
    Friend WithEvents PicJiki01_Bkf01 As PictureBox
    Friend WithEvents PicJiki02_Bkf01 As PictureBox
    Friend WithEvents PicJiki03_Bkf01 As PictureBox
    Friend WithEvents PicJiki01_Shot1 As PictureBox
    Friend WithEvents PicJiki02_Shot1 As PictureBox
    Friend WithEvents PicJiki03_Shot1 As PictureBox
    Friend WithEvents PicText_Score_1_10 As PictureBox
    Friend WithEvents PicText_HiScore_1_10 As PictureBox
    Friend WithEvents PicJikiSuu123 As PictureBox
    Friend WithEvents PicBack2_0_0_Bou00 As PictureBox
    Friend WithEvents PicJiki01_Shot1_2 As PictureBox
    Friend WithEvents PicJiki02_Shot1_2 As PictureBox
    Friend WithEvents PicJiki03_Shot1_2 As PictureBox
    Friend WithEvents PicBack3_0_0 As PictureBox
    Friend WithEvents PicBack3_0_0_Wu00 As PictureBox
    Friend WithEvents PicBack3_0_0_Wd00 As PictureBox
    Friend WithEvents PicJiki01_Shot1_3 As PictureBox
    Friend WithEvents PicJiki02_Shot1_3 As PictureBox
    Friend WithEvents PicJiki03_Shot1_3 As PictureBox
    Friend WithEvents PicBack4_0_0 As PictureBox
    Friend WithEvents PicBack4_0_0_Bou01 As PictureBox
    Friend WithEvents PicBack4_0_0_Bou02 As PictureBox
    Friend WithEvents PicJiki01_Shot1_4 As PictureBox
    Friend WithEvents PicJiki02_Shot1_4 As PictureBox
    Friend WithEvents PicJiki03_Shot1_4 As PictureBox
    Friend WithEvents PicBack5_0_0 As PictureBox
    Friend WithEvents PicJiki01_Shot1_5 As PictureBox
    Friend WithEvents PicJiki02_Shot1_5 As PictureBox
    Friend WithEvents PicJiki03_Shot1_5 As PictureBox
    Friend WithEvents PicBack6_0_0 As PictureBox
    Friend WithEvents PicBack6_0_0_Bou01 As PictureBox
    Friend WithEvents PicBack6_0_0_Bou02 As PictureBox
    Friend WithEvents PicJiki01_Shot1_6 As PictureBox
    Friend WithEvents PicJiki02_Shot1_6 As PictureBox
    Friend WithEvents PicJiki03_Shot1_6 As PictureBox
    Friend WithEvents PicBack7_0_0_Bou00 As PictureBox
    Friend WithEvents PicJiki01_Shot1_7 As PictureBox
    Friend WithEvents PicJiki02_Shot1_7 As PictureBox
    Friend WithEvents PicJiki03_Shot1_7 As PictureBox
    Friend WithEvents PicTitleCg00 As PictureBox
    Friend WithEvents PicTitleCg01 As PictureBox
    Friend WithEvents PicTitleCg02 As PictureBox
    Friend WithEvents PicTitleCg03 As PictureBox
    Friend WithEvents PicZak1y As PictureBox
    Friend WithEvents PicZak1y_Bkf1_1 As PictureBox
    Friend WithEvents PicZbak5b As PictureBox
    Friend WithEvents PicZbak5b_s02 As PictureBox
    Friend WithEvents PicZbak5bb As PictureBox
    Friend WithEvents PicZbak5b_y As PictureBox
    Friend WithEvents PicZak1y_Val1_1 As PictureBox
    Friend WithEvents PicZak1y_Val1_1_Stf1_1 As PictureBox
    Friend WithEvents PicZak1y_ps1_1 As PictureBox
    Friend WithEvents PicZak2y As PictureBox
    Friend WithEvents PicZak2y_Bkf1_1 As PictureBox
    Friend WithEvents PicZak2y_Val1_1 As PictureBox
    Friend WithEvents PicZak2y_Val1_1_Stf1_1 As PictureBox
    Friend WithEvents PicZak2y_ps1_1 As PictureBox
    Friend WithEvents PicZak3y As PictureBox
    Friend WithEvents PicZak3y_Bkf1_1 As PictureBox
    Friend WithEvents PicZak3y_Val1_1 As PictureBox
    Friend WithEvents PicZak3y_Val1_1_Stf1_1 As PictureBox
    Friend WithEvents PicZak3y_Val2_1 As PictureBox
    Friend WithEvents PicZak3y_Val2_1_Stf1_1 As PictureBox
    Friend WithEvents PicZak3y_Val3_1 As PictureBox
    Friend WithEvents PicZak3y_Val3_1_Stf1_1 As PictureBox
    Friend WithEvents PicZak3y_Val4_1 As PictureBox
    Friend WithEvents PicZak4y As PictureBox
    Friend WithEvents PicZak4y_Bkf1_1 As PictureBox
    Friend WithEvents PicZak3y_ps1_1 As PictureBox
    Friend WithEvents PicZak4y_ps1_1 As PictureBox
    Friend WithEvents PicZak4y_Val1_1 As PictureBox
    Friend WithEvents PicZak4y_Val1_1_Stf1_1 As PictureBox
    Friend WithEvents PicZak4y_Val2_1 As PictureBox
    Friend WithEvents PicZak4y_Val2_1_Stf1_1 As PictureBox
    Friend WithEvents PicZak4y_Val3_1 As PictureBox
    Friend WithEvents PicZak4y_Val3_1_Stf1_1 As PictureBox
    Friend WithEvents PicZak4y_Val4_1 As PictureBox
    Friend WithEvents PicZak4y_Val4_1_Stf1_1 As PictureBox
    Friend WithEvents PicZak4y_Val5_1 As PictureBox
    Friend WithEvents PicZak4y_Val5_1_Stf1_1 As PictureBox
    Friend WithEvents PicZak5y As PictureBox
    Friend WithEvents PicZak5y_Bkf1_1 As PictureBox
    Friend WithEvents PicZak5y_ps1_1 As PictureBox
    Friend WithEvents PicZak5y_Val1_1 As PictureBox
    Friend WithEvents PicZak5y_Val1_1_Stf1_1 As PictureBox
    Friend WithEvents PicZak5y_Val2_1 As PictureBox
    Friend WithEvents PicZak5y_Val2_1_Stf1_1 As PictureBox
    Friend WithEvents PicZak5y_Val3_1 As PictureBox
    Friend WithEvents PicZak5y_Val3_1_Stf1_1 As PictureBox
    Friend WithEvents PicZak6y As PictureBox
    Friend WithEvents PicZak6y_Bkf1_1 As PictureBox
    Friend WithEvents PicZak6y_ps1_1 As PictureBox
    Friend WithEvents PicZak6y_Val1_1 As PictureBox
    Friend WithEvents PicZak6y_Val1_1_Stf1_1 As PictureBox
    Friend WithEvents PicZak6y_Val2_1 As PictureBox
    Friend WithEvents PicZak6y_Val2_1_Stf1_1 As PictureBox
    Friend WithEvents PicZak6y_Val3_1 As PictureBox
    Friend WithEvents PicZak6y_Val3_1_Stf1_1 As PictureBox
    Friend WithEvents PicZak6y_Val4_1 As PictureBox
    Friend WithEvents PicZak6y_Val4_1_Stf1_1 As PictureBox
    Friend WithEvents PicZak6y_Val5_1 As PictureBox
    Friend WithEvents PicZak6y_Val5_1_Stf1_1 As PictureBox
    Friend WithEvents PicZak7y As PictureBox
    Friend WithEvents PicZak7y_Bkf1_1 As PictureBox
    Friend WithEvents PicZak7y_ps1_1 As PictureBox
    Friend WithEvents PicZak7y_Val1_1 As PictureBox
    Friend WithEvents PicZak7y_Val1_1_Stf1_1 As PictureBox
    Friend WithEvents PicZak7y_Val2_1 As PictureBox
    Friend WithEvents PicZak7y_Val2_1_Stf1_1 As PictureBox
    Friend WithEvents PicZak7y_Val3_1 As PictureBox
    Friend WithEvents PicZak7y_Val3_1_Stf1_1 As PictureBox
    Friend WithEvents PicZak7y_Val4_1 As PictureBox
    Friend WithEvents PicZak7y_Val4_1_Stf1_1 As PictureBox
    Friend WithEvents PicZak7y_Val5_1 As PictureBox
    Friend WithEvents PicZak7y_Val5_1_Stf1_1 As PictureBox
    Friend WithEvents PicZak7y_Val6_1 As PictureBox
    Friend WithEvents PicZak7y_Val6_1_Stf1_1 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak0_0 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak0_1 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak0_2 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak0_3 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak0_4 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak0_5 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak0_1_Bkf00 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak0_0_Op0_1_Bkf00 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak0_0_Op0_1 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak0_5_Val00 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak0_0_Op0_1_Val00 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak0_0_Op0_1_Val01 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak0_4_Val00 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak0_0_Val00 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak0_1_Val00 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak0_1_Val01 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak0_0_Op0_1_Val02 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak0_0_Op0_1_Val03 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak0_5_Val01 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_0 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_1 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_3 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_2 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_4 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_5 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_6 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_7 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_8 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_1_Bkf00 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_0_Op0_2 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_0_Op0_1_Bkf00 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_7_Val00 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_6_Val00 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_4_Val00 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_6_Val01 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_0_Op0_1_Val00 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_0_Op0_1_Val01 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_0_Op0_1_Val02 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_7_Val01 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_0_Op0_1_Val03 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_0_Op0_1_Val04 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_1_Val00 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_7_Val02 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_7_Val03 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_1_Val01 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_8_Val00 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_1_Val02 As PictureBox
    Friend WithEvents PicSt1_Ks_Zak1_0_Op0_2_Val00 As PictureBox
    Friend WithEvents PicSt1_Rb_y0_0 As PictureBox
    Friend WithEvents PicSt1_Rb_y0_1 As PictureBox
    Friend WithEvents PicSt1_Rb_y0_2 As PictureBox
    Friend WithEvents PicSt1_Rb_y0_1_Bkf00 As PictureBox
    Friend WithEvents PicSt1_Rb_y0_0_Bkf00 As PictureBox
    Friend WithEvents PicSt1_Rb_y0_0_Val00 As PictureBox
    Friend WithEvents PicSt1_Rb_y0_0_Val01 As PictureBox
    Friend WithEvents PicSt1_Rb_y0_0_Val02 As PictureBox
    Friend WithEvents PicSt1_Rb_y0_0_Val03 As PictureBox
    Friend WithEvents PicSt1_Rb_y0_2_Val00 As PictureBox
    Friend WithEvents PicSt1_Rb_y0_2_Val01 As PictureBox
    Friend WithEvents PicSt1_Rb_y0_2_Efvl00 As PictureBox
    Friend WithEvents PicSt1_Fbs0_0 As PictureBox
    Friend WithEvents PicSt1_Fbs0_1 As PictureBox
    Friend WithEvents PicSt1_Fbs0_2 As PictureBox
    Friend WithEvents PicSt1_Fbs0_3 As PictureBox
    Friend WithEvents PicSt1_Fbs0_4 As PictureBox
    Friend WithEvents PicSt1_Fbs0_5 As PictureBox
    Friend WithEvents PicSt1_Fbs0_6 As PictureBox
    Friend WithEvents PicSt1_Fbs0_7 As PictureBox
    Friend WithEvents PicSt1_Fbs0_8 As PictureBox
    Friend WithEvents PicSt1_Fbs0_9 As PictureBox
    Friend WithEvents PicSt1_Fbs0_10 As PictureBox
    Friend WithEvents PicSt1_Fbs0_11 As PictureBox
    Friend WithEvents PicSt1_Fbs0_12 As PictureBox
    Friend WithEvents PicSt1_Fbs0_13 As PictureBox
    Friend WithEvents PicSt1_Fbs0_14 As PictureBox
    Friend WithEvents PicSt1_Fbs0_9_BKf00 As PictureBox
    Friend WithEvents PicSt1_Fbs0_13_BKf00 As PictureBox
    Friend WithEvents PicSt1_Fbs0_4_Val00 As PictureBox
    Friend WithEvents PicSt1_Fbs0_5_Val00 As PictureBox
    Friend WithEvents PicSt1_Fbs0_8_Val00 As PictureBox
    Friend WithEvents PicSt1_Fbs0_1_Val00 As PictureBox
    Friend WithEvents PicSt1_Fbs0_12_Val00 As PictureBox
    Friend WithEvents PicSt1_Fbs0_12_Val01 As PictureBox
    Friend WithEvents PicSt1_Fbs0_13_Val00 As PictureBox
    Friend WithEvents PicSt1_Fbs0_9_Val00 As PictureBox
    Friend WithEvents PicSt1_Fbs0_9_Val01 As PictureBox
    Friend WithEvents PicTx1_GameStart00 As PictureBox
    Friend WithEvents PicTx1_GameWarning00 As PictureBox
    Friend WithEvents PicTx1_GameClear00 As PictureBox
    Friend WithEvents PicTx1_ThankYou00 As PictureBox
    Friend WithEvents PicScoreBana0_1 As PictureBox
    Friend WithEvents PicScoreBana0_0 As PictureBox
    Friend WithEvents PicTx1_StageNo01 As PictureBox
    Friend WithEvents PicJikiSelect00 As PictureBox
    Friend WithEvents PicJikiSelect01 As PictureBox
    Friend WithEvents PicJikiSelect02 As PictureBox
    Friend WithEvents PicJiki01t As PictureBox
    Friend WithEvents PicJiki02t As PictureBox
    Friend WithEvents PicJiki03t As PictureBox
    Friend WithEvents PicHahenen_0_7 As PictureBox
    Friend WithEvents PicMyshot1ygy As PictureBox
    Friend WithEvents PicTx1_GameOver00 As PictureBox
    Friend WithEvents PicTx1_GameOver01 As PictureBox
    Friend WithEvents PicTx1_GameOver02 As PictureBox
    Friend WithEvents PicJiki1_1_Bld1_1_1 As PictureBox
    Friend WithEvents PicJiki1_2_Bld1_1_1 As PictureBox
    Friend WithEvents PicJiki1_3_Bld1_1_1 As PictureBox
    Friend WithEvents PicAmi0_0_0 As PictureBox
    Friend WithEvents PicAmi2_0_0 As PictureBox
    Friend WithEvents PicAmi1_0_0 As PictureBox
    Friend WithEvents PicAmi3_0_0 As PictureBox
    Friend WithEvents PicAmi4_0_0 As PictureBox
    Friend WithEvents PicTx1_2DShootingCg00 As PictureBox
    Friend WithEvents PicEndCg01 As PictureBox
    Friend WithEvents PicEndCg02 As PictureBox
    Friend WithEvents PicEndCg03 As PictureBox
    Friend WithEvents PicTx1_EndCg00 As PictureBox
    Friend WithEvents PicCdCg00 As PictureBox
    Friend WithEvents PicCdCg01 As PictureBox
    Friend WithEvents PicCdCg02 As PictureBox
    Friend WithEvents PicCdCg03 As PictureBox
    Friend WithEvents PicCdCg04 As PictureBox
    Friend WithEvents PicCdCg05 As PictureBox
    Friend WithEvents PicCdCg06 As PictureBox
    Friend WithEvents PicCdCg07 As PictureBox
    Friend WithEvents PicCdCg08 As PictureBox
    Friend WithEvents PicCdCg09 As PictureBox
    Friend WithEvents PicCdCg10 As PictureBox
    Friend WithEvents PicCdCg11 As PictureBox
    Friend WithEvents PicTx1_CdCg00 As PictureBox
    Friend WithEvents PicTx1_EndCd00 As PictureBox
    Friend WithEvents PicItem1_1 As PictureBox
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TimerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer5ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer10ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer15ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer20ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer25ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer30ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer35ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer40ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer45ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer50ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer60ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer70ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer80ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer90ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer100ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents JikiToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents JikiType1ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents JikiType2ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents JikiType3ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents JikiTenmetuToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PlayerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents JikiSuu0ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents JikiSuu1ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents JikiSuu2ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents JikiSuu3ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents JikiSuu4ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents JikiSuu5ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents JikiSuu6ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents JikiSuu7ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents JikiSuu8ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents JikiSuu9ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents JikiSuu10ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents JikiSuu100ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents JikiSuu1000ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents JikiSuu10000ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GameStartToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BackToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BackNo1ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BackNo2ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BackNo3ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BackNo4ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BackNo5ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BackNo6ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BackNo7ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ShotToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ShotOnToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ShotOffToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InputToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MousePlayToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents KeyboadPlayToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MouseKeyboadPlayToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FormToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TitleBarOnToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TitleBarOffToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BgmToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SoundBgmOnToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SoundBgmOffToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ScreenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Screen480270DotToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Screen640360DotToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Screen1024576DotToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Screen1280720DotToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Screen1366768DotToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Screen1600900DotToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Screen19201080DotToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Screen800450DotToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AutoPlayToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AutoPlay1ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AutoPlay2ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AutoPlay3ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AutoPlayOffToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DisplayToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GageToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ZankiSuuToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ScoreToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StopToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PicKz_Stf_1_0 As PictureBox
    Friend WithEvents PicKz_Stf_2_0 As PictureBox
    Friend WithEvents PicKz_Stf_3_0 As PictureBox
    Friend WithEvents StaffRollKazarigataToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StaffRollToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EndCgToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CdCgToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PicTx1_CGOA00 As PictureBox
    Friend WithEvents PicTx1_CGCA00 As PictureBox
End Class
