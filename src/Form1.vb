Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Game state is kept as instance fields of the form rather than as objects. Each group of
    ''' arrays with the same bounds is one table, and an index picks the same entity in every array
    ''' of that group. VB arrays of Integer and Double start filled with 0, so every slot, flag and
    ''' counter in these arrays is 0 when the form is created.
    ''' </summary>
    Dim m_Back_No As Integer = 0
    Dim m_Game_No As Integer = 1
    Dim m_Jiki_No As Integer = 1
    Dim m_Jiki_Suu As Integer = 10
    Dim m_Jiki_Suu_Gage_On As Integer = 1
    Dim m_Lock_Mk As Integer = 1
    Dim m_Lock_Mk_No As Integer = 1 '0:なし 1:ACTIVE
    Dim m_Laser_On As Integer = 1
    Dim m_Laser_On_No As Integer = 1

    Dim m_GameTime As Integer = -1600
    ''' <summary>
    ''' Score and high score are 32-bit Integers. VB's default checked arithmetic throws
    ''' OverflowException once a sum passes 2,147,483,647; it does not wrap to a negative value.
    ''' </summary>
    Dim m_Score As Integer = 0
    Dim m_HiScore As Integer = 0
    Dim m_Score_On As Integer = 1
    Dim m_Gekituisuu As Integer = 0
    Dim m_Itemusuu As Integer = 0
    Dim m_CoinItemusuu As Integer = 0
    Dim m_Bladesuu As Integer = 0
    Dim m_Totalsuu As Integer = 0

    Dim WG1366 As Integer = 1366
    Dim HG768 As Integer = 768

    ''' <summary>
    ''' This takes the value of B1280 when the field initializer runs, not the literal in its name.
    ''' Field initializers run in the constructor before InitializeComponent, so B1280 must already
    ''' have its value at that point.
    ''' </summary>
    Dim BW640 As Integer = B1280
    Dim BH360 As Integer = B720

    ''' <summary>
    ''' The value is 1450 whatever the name says. Anything that reads Suu1000 gets 1450.
    ''' </summary>
    Dim Suu1000 As Integer = 1450

    ''' <summary>
    ''' These three fields are declared with no As clause, so they are Object and hold boxed
    ''' Integers. Arithmetic and comparisons on them are late-bound, and they only compile with
    ''' Option Strict Off.
    ''' </summary>
    Dim igs1_1 = 2
    Dim igs_max1_1 = 0
    Dim iwfs1_1 = 0
    Dim D2_1D As Integer = 1
    Dim Tenmetu As Integer = 0 '相手演出時に自機を点滅する
    Dim m_SpeedUp_On As Integer = 1

    Dim m_Shot_Bakuen_On As Integer = 1
    Dim m_Teki_Bakuen_On As Integer = 1
    Dim m_Muteki_On As Integer = 0
    Dim Click_Shot_No As Integer = 0
    Dim Click_Jiki_No As Integer = 0
    Dim m_Gage_On As Integer = 1 '0:なし 1:単位、ミニ単位あり
    Dim m_W_Back_02_On As Integer = 1 'ブラックホールウィンド確認

    Dim On_Cnt As Integer = 0
    Dim On_Px As Integer = 0
    Dim On_Py As Integer = 0
    Dim m_Di_Blend_On As Integer = 0
    Dim m_Filter_On As Integer = 0 '*** 20201026_1632追加 ***

    Dim m_Game_Level As Integer = 3 '1:初級 2:中級 3:上級 4:特級 5:超級 6:神級 7:殿上級 8:旦特級 9:地超級 10:天神級 11:帝殿級 12:神皇級
    Dim m_Jiki_Lock_Laser_Level As Integer = 3 '0:無制限(※一時的) 1.2:低級 3.4:中級 5.6:高級 7.8:特級 9.10.11:超級

    Dim m_Itemu_On As Integer = 1
    Dim m_Item_Level As Integer = 5

    Dim m_Mouse_Play_On As Integer = 1
    Dim m_AutoPlay_On As Integer = 0
    Dim Keys_Up As Integer = 0
    Dim Keys_Down As Integer = 0
    Dim Keys_Left As Integer = 0
    Dim Keys_Right As Integer = 0

    Dim m_4_FramCg_On As Integer = 1 '0:なし 1:100％動作保証 2:60～99％動作保証 3:40～59％動作保証 4:20～39％動作保証 5:10～19％動作保証 6:10未満動作保証
    Dim m_Kz_Staff_Roll_On As Integer = 1
    Dim m_Version_No As Integer = 0

    ''' <summary>
    ''' The player shot pool has 250 slots, indices 0 to 249, shared by every ch_Jiki1_1_Shot1_1_*
    ''' array. A loop over shots must stop at 249 in all of them together.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Px(249) As Integer '自機Op自機ショット座標xy
    Dim ch_Jiki1_1_Shot1_1_Py(249) As Integer
    Dim ch_Jiki1_1_Shot1_1_Dx(249) As Integer '自機Op自機ショット動作量xy
    Dim ch_Jiki1_1_Shot1_1_Dy(249) As Integer
    Dim ch_Jiki1_1_Shot1_1_Active(249) As Integer '自機Op自機ショットアクティブ
    Dim ch_Jiki1_1_Shot1_1_Stf(249) As Integer '自機Op自機ショット強制消滅
    ''' <summary>
    ''' This has one row per shot and one column per enemy: 250 x 57 = 14,250 Integers. The second
    ''' bound 56 is the same as the enemy bound, so a change to the enemy count has to be made here
    ''' as well.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Stb(249, 56) As Integer '自機Op自機ショット強制消滅
    Dim ch_Jiki1_1_Shot1_1_No As Integer = 0
    Dim ch_Jiki1_1_Shot1_1_Ant(249) As Integer '自機Op自機ショット発射方向シーケンス回数
    Dim ch_Jiki1_1_Shot1_1_Drt(249) As Integer '自機Op自機ショット発射方向シーケンス
    Dim ch_Jiki1_1_Shot1_1_Dr(249) As Double  '自機Op自機ショット発射方向

    ''' <summary>
    ''' These arrays are indexed (enemy, shot, sub-slot). The bounds 56 and 249 are the same as the
    ''' enemy and shot tables, and each array holds 57 x 250 x 8 = 114,000 Integers, about 456,000
    ''' bytes. The six arrays together allocate about 2.7 MB each time a Form1 is created. A change
    ''' to the enemy or shot count has to be repeated here to keep indices in range.
    ''' </summary>
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Px(56, 249, 7) As Integer '自機Op自機ショット座標xy
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Py(56, 249, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Dx(56, 249, 7) As Integer '自機Op自機ショット動作量xy
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Dy(56, 249, 7) As Integer
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Active(56, 249, 7) As Integer '自機Op自機ショットアクティブ
    Dim ch_Jiki1_1_Stb1_1_Shot1_1_Sxyct(56, 249, 7) As Integer


    ''' <summary>
    ''' There are four option slots, indices 0 to 3, shared by every ch_Jiki1_1_Op1_1_* array.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Px(3) As Integer '自機Op座標xy
    Dim ch_Jiki1_1_Op1_1_Py(3) As Integer
    Dim ch_Jiki1_1_Op1_1_Dx(3) As Integer '自機Op動作量xy
    Dim ch_Jiki1_1_Op1_1_Dy(3) As Integer
    Dim ch_Jiki1_1_Op1_1_Drt(3) As Integer '自機Op動作回転シーケンス
    Dim ch_Jiki1_1_Op1_1_Dr(3) As Integer '自機Op動作回転量
    Dim ch_Jiki1_1_Op1_1_Sx1_1(3) As Integer '自機Op分割x座標(通常)
    Dim ch_Jiki1_1_Op1_1_Sx1_2(3) As Integer '自機Op分割x座標(DIPグラフィック)
    Dim ch_Jiki1_1_Op1_1_Sy1_1(3) As Integer '自機Op分割y座標(通常)
    Dim ch_Jiki1_1_Op1_1_Sy1_2(3) As Integer '自機Op分割y座標(DIPグラフィック)
    Dim ch_Jiki1_1_Op1_1_BkfCt1_1(3) As Integer '自機Opレーザー発射数
    Dim ch_Jiki1_1_Op1_1_BkfCnt1_1(3) As Integer '自機Opレーザー発射間隔
    Dim ch_Jiki1_1_Op1_1_BkfCt1_2(3) As Integer '自機Opミサイル発射数
    Dim ch_Jiki1_1_Op1_1_BkfCnt1_2(3) As Integer '自機Opミサイル発射間隔
    Dim ch_Jiki1_1_Op1_1_BonBon(3) As Integer '自機Opボンボン
    Dim ch_Jiki1_1_Op1_1_BonBon_Cnt(3) As Integer '自機Opボンボン回数
    Dim ch_Jiki1_1_Op1_1_BonBon2(3) As Integer '自機Opボンボン
    Dim ch_Jiki1_1_Op1_1_BonBon2_Cnt(3) As Integer '自機Opボンボン回数
    Dim ch_Jiki1_1_Op1_1_Acnt(3) As Integer '自機Op自機ショット発射方向シーケンス回数
    Dim ch_Jiki1_1_Op1_1_Acn(3) As Integer '自機Op自機ショット発射方向シーケンス
    Dim ch_Jiki1_1_Op1_1_Bmnt(3) As Integer '自機Opレーザー発射方向シーケンス回数
    Dim ch_Jiki1_1_Op1_1_Bmn(3) As Integer '自機Opレーザー発射方向シーケンス
    Dim ch_Jiki1_1_Op1_1_Active(3) As Integer '自機Opアクティブ

    ''' <summary>
    ''' Player shot explosion circles use their own pool of 129 slots, indices 0 to 128. This pool
    ''' is not tied to the 250-slot shot pool.
    ''' </summary>
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_x(128) As Integer '自機ショット爆発円1座標1 x,y
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_y(128) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_dx(128) As Integer '自機ショット爆発円1動作力1 x,y
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_dy(128) As Integer
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_dr(128) As Double '自機ショット爆発円1動作回転1
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_drt(128) As Integer '自機ショット爆発円1動作回転シーケンス
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_acnt(128) As Integer '自機ショット爆発円1動作カウント1
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_bonbon(128) As Integer '自機ショット爆発円1ボンボン
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_bonbon_cnt(128) As Integer '自機ショット爆発円1ボンボン回数
    Dim ch_Jiki1_1_Bakuhatuen1_1_0_active(128) As Integer '自機ショット爆発円1アクティブ

    ''' <summary>
    ''' There are 57 enemy slots, indices 0 to 56. The same bound 56 is the first dimension of every
    ''' two-dimensional ch_Teki1_1_* and ch_Item1_1_* array, and the second dimension of
    ''' ch_Jiki1_1_Shot1_1_Stb. A change to the enemy count has to be applied to all of them
    ''' together.
    ''' </summary>
    Dim ch_Teki1_1_Px(56) As Integer '敵座標xy
    Dim ch_Teki1_1_Py(56) As Integer
    Dim ch_Teki1_1_Dx(56) As Integer '敵動作量xy
    Dim ch_Teki1_1_Dy(56) As Integer
    Dim ch_Teki1_1_BonBon(56) As Integer '各敵ボンボン
    Dim ch_Teki1_1_BonBon_Cnt(56) As Integer '各敵ボンボン回数
    Dim ch_Teki1_1_Active(56) As Integer '敵1アクティブ
    Dim ch_Teki1_1_Mrt1_1(56) As Integer '敵1移動
    Dim ch_Teki1_1_Mr1_1(56) As Integer '敵1移動量
    Dim ch_Teki1_1_Drt1_1(56) As Integer '敵1動作方向
    Dim ch_Teki1_1_Dr1_1(56) As Integer '敵1動作方向量
    Dim ch_Teki1_1_Rt1_1(56) As Integer '敵1回転
    Dim ch_Teki1_1_Rot1_1(56) As Integer '敵1回転量
    Dim ch_Teki1_1_Rt1_2(56) As Integer '敵1回転
    Dim ch_Teki1_1_Rot1_2(56) As Integer '敵1回転量
    Dim ch_Teki1_1_Rt1_3(56) As Integer '敵1回転
    Dim ch_Teki1_1_Rot1_3(56) As Integer '敵1回転量
    Dim ch_Teki1_1_Rt1_4(56) As Integer '敵1回転
    Dim ch_Teki1_1_Rot1_4(56) As Integer '敵1回転量
    Dim ch_Teki1_1_Rt1_5(56) As Integer '敵1回転
    Dim ch_Teki1_1_Rt1_6(56) As Integer '敵1回転
    Dim ch_Teki1_1_Rt1_7(56) As Integer '敵1回転
    Dim ch_Teki1_1_Rt1_8(56) As Integer '敵1回転
    Dim ch_Teki1_1_Rt1_9(56) As Integer '敵1回転
    Dim ch_Teki1_1_Rt1_10(56) As Integer '敵1回転
    Dim ch_Teki1_1_Rt1_11(56) As Integer '敵1回転
    Dim ch_Teki1_1_Rt1_12(56) As Integer '敵1回転
    Dim ch_Teki1_1_Rt1_13(56) As Integer '敵1回転
    Dim ch_Teki1_1_Rt1_14(56) As Integer '敵1回転
    Dim ch_Teki1_1_Rt1_15(56) As Integer '敵1回転
    Dim ch_Teki1_1_Rt1_16(56) As Integer '敵1回転
    Dim ch_Teki1_1_Rt1_17(56) As Integer '敵1回転
    Dim ch_Teki1_1_Rt1_18(56) As Integer '敵1回転
    Dim ch_Teki1_1_Rtk1_1(56) As Integer
    Dim ch_Teki1_1_Rtk1_2(56) As Integer
    Dim ch_Teki1_1_Rtk1_3(56) As Integer
    Dim ch_Teki1_1_Rtk1_4(56) As Integer
    Dim ch_Teki1_1_Rtk1_5(56) As Integer
    Dim ch_Teki1_1_Rtk1_6(56) As Integer
    Dim ch_Teki1_1_Rtk1_7(56) As Integer
    Dim ch_Teki1_1_Rtk1_8(56) As Integer
    Dim ch_Teki1_1_Sxyt1_1(56) As Integer '敵1分割x座標
    Dim ch_Teki1_1_Sx1_1(56) As Integer '敵1分割x座標
    Dim ch_Teki1_1_Sx1_2(56) As Integer '敵1分割x座標
    Dim ch_Teki1_1_Sy1_1(56) As Integer '敵1分割y座標
    Dim ch_Teki1_1_Sy1_2(56) As Integer '敵1分割y座標
    Dim ch_Teki1_1_BkfCt1_1(56) As Integer '敵1ブラックホール回数
    Dim ch_Teki1_1_BkfCnt1_1(56) As Integer '敵1ブラックホール間隔
    Dim ch_Teki1_1_Acnt1_1(56) As Integer '敵1ブラックホール回数
    Dim ch_Teki1_1_Acn1_1(56) As Integer '敵1ブラックホール間隔
    ''' <summary>
    ''' Each enemy has 24 of these slots, indices 0 to 23, shared across the seven Bkf arrays.
    ''' </summary>
    Dim ch_Teki1_1_Bkf1_1_Hn1_1_Px(56, 23) As Integer '敵1ブラックホール座標xy
    Dim ch_Teki1_1_Bkf1_1_Hn1_1_Py(56, 23) As Integer
    Dim ch_Teki1_1_Bkf1_1_Hn1_1_Dx(56, 23) As Integer '敵1ブラックホール移動量x
    Dim ch_Teki1_1_Bkf1_1_Hn1_1_Dy(56, 23) As Integer '敵1ブラックホール移動量y
    Dim ch_Teki1_1_Bkf1_1_Hn1_1_Mr1_1(56, 23) As Integer '敵1ブラックホール移動量回転
    Dim ch_Teki1_1_Bkf1_1_Hn1_1_Active(56, 23) As Integer '敵1ブラックホールアクティブ
    Dim ch_Teki1_1_Bkf1_1_Hn1_1_Sxyct(56, 23) As Integer '強制消滅カウント

    ''' <summary>
    ''' Each enemy has 65 explosion circles, indices 0 to 64. Each array is 57 x 65 = 3,705
    ''' elements.
    ''' </summary>
    Dim ch_Teki1_1_Bakuhatuen1_1_0_x(56, 64) As Integer '敵爆発円1座標1 x,y
    Dim ch_Teki1_1_Bakuhatuen1_1_0_y(56, 64) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_dx(56, 64) As Integer '敵爆発円1動作力1 x,y
    Dim ch_Teki1_1_Bakuhatuen1_1_0_dy(56, 64) As Integer
    Dim ch_Teki1_1_Bakuhatuen1_1_0_dr(56, 64) As Double '敵爆発円1動作回転1
    Dim ch_Teki1_1_Bakuhatuen1_1_0_drt(56, 64) As Integer '敵爆発円1動作回転シーケンス
    Dim ch_Teki1_1_Bakuhatuen1_1_0_acnt(56, 64) As Integer '敵爆発円1動作カウント1
    Dim ch_Teki1_1_Bakuhatuen1_1_0_bonbon(56, 64) As Integer '敵爆発円1ボンボン
    Dim ch_Teki1_1_Bakuhatuen1_1_0_bonbon_cnt(56, 64) As Integer '敵爆発円1ボンボン回数
    Dim ch_Teki1_1_Bakuhatuen1_1_0_active(56, 64) As Integer '敵爆発円1アクティブ
    ''' <summary>
    ''' This array is one-dimensional, one entry per enemy, unlike the (enemy, circle) arrays above
    ''' it.
    ''' </summary>
    Dim ch_Teki1_1_Bakuhatuen1_1_0_cnt(56) As Integer '敵爆発円1アクティブ個数

    ''' <summary>
    ''' Each Val group below is a set of parallel arrays indexed (enemy, slot). The second bound
    ''' differs between groups: 100 here, and 140, 60, 80 or 20 in later groups. A loop copied from
    ''' one group to another must take that group's own upper bound. Using 139 on a group sized 99
    ''' throws IndexOutOfRangeException. Positions x and y are Double while dx and dy are Integer,
    ''' so x and y can hold fractional values that the Integer step fields cannot.
    ''' </summary>
    Dim ch_Teki1_1_V1_Val0_0_0_x(56, 99) As Double '敵1V1_0制御1 座標1 x,y
    Dim ch_Teki1_1_V1_Val0_0_0_y(56, 99) As Double
    Dim ch_Teki1_1_V1_Val0_0_0_dx(56, 99) As Integer '敵1V1_0制御1 動作力1 x,y
    Dim ch_Teki1_1_V1_Val0_0_0_dy(56, 99) As Integer
    Dim ch_Teki1_1_V1_Val0_0_0_dr(56, 99) As Double '敵1V1_0制御1 動作回転1
    Dim ch_Teki1_1_V1_Val0_0_0_drt(56, 99) As Integer '敵1V1_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_V1_Val0_0_0_acnt(56, 99) As Integer '敵1V1_0制御1 動作カウント1
    Dim ch_Teki1_1_V1_Val0_0_0_stf(56, 99) As Integer '敵1V1_0制御1 強制停止
    Dim ch_Teki1_1_V1_Val0_0_0_bonbon(56, 99) As Integer '敵1V1_0制御1 ボンボン
    Dim ch_Teki1_1_V1_Val0_0_0_bonbon_cnt(56, 99) As Integer '敵1V1_0制御1 ボンボン回数
    Dim ch_Teki1_1_V1_Val0_0_0_active(56, 99) As Integer '敵1V1_0制御1 アクティブ
    Dim ch_Teki1_1_V1_Val0_0_0_cnt(56) As Integer

    Dim ch_Teki1_1_V1_Val1_0_0_x(56, 99) As Double '敵1V1_0制御1 座標1 x,y
    Dim ch_Teki1_1_V1_Val1_0_0_y(56, 99) As Double
    Dim ch_Teki1_1_V1_Val1_0_0_dx(56, 99) As Integer '敵1V1_0制御1 動作力1 x,y
    Dim ch_Teki1_1_V1_Val1_0_0_dy(56, 99) As Integer
    Dim ch_Teki1_1_V1_Val1_0_0_dr(56, 99) As Double '敵1V1_0制御1 動作回転1
    Dim ch_Teki1_1_V1_Val1_0_0_drt(56, 99) As Integer '敵1V1_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_V1_Val1_0_0_acnt(56, 99) As Integer '敵1V1_0制御1 動作カウント1
    Dim ch_Teki1_1_V1_Val1_0_0_stf(56, 99) As Integer '敵1V1_0制御1 強制停止
    Dim ch_Teki1_1_V1_Val1_0_0_bonbon(56, 99) As Integer '敵1V1_0制御1 ボンボン
    Dim ch_Teki1_1_V1_Val1_0_0_bonbon_cnt(56, 99) As Integer '敵1V1_0制御1 ボンボン回数
    Dim ch_Teki1_1_V1_Val1_0_0_active(56, 99) As Integer '敵1V1_0制御1 アクティブ
    Dim ch_Teki1_1_V1_Val1_0_0_cnt(56) As Integer

    Dim ch_Teki1_1_V1_Val2_0_0_x(56, 99) As Double '敵1V1_0制御1 座標1 x,y
    Dim ch_Teki1_1_V1_Val2_0_0_y(56, 99) As Double
    Dim ch_Teki1_1_V1_Val2_0_0_dx(56, 99) As Integer '敵1V1_0制御1 動作力1 x,y
    Dim ch_Teki1_1_V1_Val2_0_0_dy(56, 99) As Integer
    Dim ch_Teki1_1_V1_Val2_0_0_dr(56, 99) As Double '敵1V1_0制御1 動作回転1
    Dim ch_Teki1_1_V1_Val2_0_0_drt(56, 99) As Integer '敵1V1_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_V1_Val2_0_0_acnt(56, 99) As Integer '敵1V1_0制御1 動作カウント1
    Dim ch_Teki1_1_V1_Val2_0_0_stf(56, 99) As Integer '敵1V1_0制御1 強制停止
    Dim ch_Teki1_1_V1_Val2_0_0_bonbon(56, 99) As Integer '敵1V1_0制御1 ボンボン
    Dim ch_Teki1_1_V1_Val2_0_0_bonbon_cnt(56, 99) As Integer '敵1V1_0制御1 ボンボン回数
    Dim ch_Teki1_1_V1_Val2_0_0_active(56, 99) As Integer '敵1V1_0制御1 アクティブ
    Dim ch_Teki1_1_V1_Val2_0_0_cnt(56) As Integer

    ''' <summary>
    ''' From Val3 onward this family uses 140 slots per enemy, indices 0 to 139, not the 100 of Val0
    ''' to Val2. Each array is 57 x 140 = 7,980 elements.
    ''' </summary>
    Dim ch_Teki1_1_V1_Val3_0_0_x(56, 139) As Double '敵1V1_0制御1 座標1 x,y
    Dim ch_Teki1_1_V1_Val3_0_0_y(56, 139) As Double
    Dim ch_Teki1_1_V1_Val3_0_0_dx(56, 139) As Integer '敵1V1_0制御1 動作力1 x,y
    Dim ch_Teki1_1_V1_Val3_0_0_dy(56, 139) As Integer
    Dim ch_Teki1_1_V1_Val3_0_0_dr(56, 139) As Double '敵1V1_0制御1 動作回転1
    Dim ch_Teki1_1_V1_Val3_0_0_drt(56, 139) As Integer '敵1V1_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_V1_Val3_0_0_acnt(56, 139) As Integer '敵1V1_0制御1 動作カウント1
    Dim ch_Teki1_1_V1_Val3_0_0_stf(56, 139) As Integer '敵1V1_0制御1 強制停止
    Dim ch_Teki1_1_V1_Val3_0_0_bonbon(56, 139) As Integer '敵1V1_0制御1 ボンボン
    Dim ch_Teki1_1_V1_Val3_0_0_bonbon_cnt(56, 139) As Integer '敵1V1_0制御1 ボンボン回数
    Dim ch_Teki1_1_V1_Val3_0_0_active(56, 139) As Integer '敵1V1_0制御1 アクティブ
    Dim ch_Teki1_1_V1_Val3_0_0_cnt(56) As Integer

    Dim ch_Teki1_1_V1_Val4_0_0_x(56, 139) As Double '敵1V1_0制御1 座標1 x,y
    Dim ch_Teki1_1_V1_Val4_0_0_y(56, 139) As Double
    Dim ch_Teki1_1_V1_Val4_0_0_dx(56, 139) As Integer '敵1V1_0制御1 動作力1 x,y
    Dim ch_Teki1_1_V1_Val4_0_0_dy(56, 139) As Integer
    Dim ch_Teki1_1_V1_Val4_0_0_dr(56, 139) As Double '敵1V1_0制御1 動作回転1
    Dim ch_Teki1_1_V1_Val4_0_0_drt(56, 139) As Integer '敵1V1_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_V1_Val4_0_0_acnt(56, 139) As Integer '敵1V1_0制御1 動作カウント1
    Dim ch_Teki1_1_V1_Val4_0_0_stf(56, 139) As Integer '敵1V1_0制御1 強制停止
    Dim ch_Teki1_1_V1_Val4_0_0_bonbon(56, 139) As Integer '敵1V1_0制御1 ボンボン
    Dim ch_Teki1_1_V1_Val4_0_0_bonbon_cnt(56, 139) As Integer '敵1V1_0制御1 ボンボン回数
    Dim ch_Teki1_1_V1_Val4_0_0_active(56, 139) As Integer '敵1V1_0制御1 アクティブ
    Dim ch_Teki1_1_V1_Val4_0_0_cnt(56) As Integer

    Dim ch_Teki1_1_V1_Val5_0_0_x(56, 139) As Double '敵1V1_0制御1 座標1 x,y
    Dim ch_Teki1_1_V1_Val5_0_0_y(56, 139) As Double
    Dim ch_Teki1_1_V1_Val5_0_0_dx(56, 139) As Integer '敵1V1_0制御1 動作力1 x,y
    Dim ch_Teki1_1_V1_Val5_0_0_dy(56, 139) As Integer
    Dim ch_Teki1_1_V1_Val5_0_0_dr(56, 139) As Double '敵1V1_0制御1 動作回転1
    Dim ch_Teki1_1_V1_Val5_0_0_drt(56, 139) As Integer '敵1V1_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_V1_Val5_0_0_acnt(56, 139) As Integer '敵1V1_0制御1 動作カウント1
    Dim ch_Teki1_1_V1_Val5_0_0_stf(56, 139) As Integer '敵1V1_0制御1 強制停止
    Dim ch_Teki1_1_V1_Val5_0_0_bonbon(56, 139) As Integer '敵1V1_0制御1 ボンボン
    Dim ch_Teki1_1_V1_Val5_0_0_bonbon_cnt(56, 139) As Integer '敵1V1_0制御1 ボンボン回数
    Dim ch_Teki1_1_V1_Val5_0_0_active(56, 139) As Integer '敵1V1_0制御1 アクティブ
    Dim ch_Teki1_1_V1_Val5_0_0_cnt(56) As Integer

    Dim ch_Teki1_1_V1_Val6_0_0_x(56, 139) As Double '敵1V1_0制御1 座標1 x,y
    Dim ch_Teki1_1_V1_Val6_0_0_y(56, 139) As Double
    Dim ch_Teki1_1_V1_Val6_0_0_dx(56, 139) As Integer '敵1V1_0制御1 動作力1 x,y
    Dim ch_Teki1_1_V1_Val6_0_0_dy(56, 139) As Integer
    Dim ch_Teki1_1_V1_Val6_0_0_dr(56, 139) As Double '敵1V1_0制御1 動作回転1
    Dim ch_Teki1_1_V1_Val6_0_0_drt(56, 139) As Integer '敵1V1_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_V1_Val6_0_0_acnt(56, 139) As Integer '敵1V1_0制御1 動作カウント1
    Dim ch_Teki1_1_V1_Val6_0_0_stf(56, 139) As Integer '敵1V1_0制御1 強制停止
    Dim ch_Teki1_1_V1_Val6_0_0_bonbon(56, 139) As Integer '敵1V1_0制御1 ボンボン
    Dim ch_Teki1_1_V1_Val6_0_0_bonbon_cnt(56, 139) As Integer '敵1V1_0制御1 ボンボン回数
    Dim ch_Teki1_1_V1_Val6_0_0_active(56, 139) As Integer '敵1V1_0制御1 アクティブ
    Dim ch_Teki1_1_V1_Val6_0_0_cnt(56) As Integer

    ''' <summary>
    ''' V3 groups use 60 slots per enemy, indices 0 to 59.
    ''' </summary>
    Dim ch_Teki1_1_V3_Val0_0_0_x(56, 59) As Double '敵1V3_0制御1 座標1 x,y
    Dim ch_Teki1_1_V3_Val0_0_0_y(56, 59) As Double
    Dim ch_Teki1_1_V3_Val0_0_0_dx(56, 59) As Integer '敵1V3_0制御1 動作力1 x,y
    Dim ch_Teki1_1_V3_Val0_0_0_dy(56, 59) As Integer
    Dim ch_Teki1_1_V3_Val0_0_0_dr(56, 59) As Double '敵1V3_0制御1 動作回転1
    Dim ch_Teki1_1_V3_Val0_0_0_drt(56, 59) As Integer '敵1V3_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_V3_Val0_0_0_acnt(56, 59) As Integer '敵1V3_0制御1 動作カウント1
    Dim ch_Teki1_1_V3_Val0_0_0_stf(56, 59) As Integer '敵1V3_0制御1 強制停止
    Dim ch_Teki1_1_V3_Val0_0_0_bonbon(56, 59) As Integer '敵1V3_0制御1 ボンボン
    Dim ch_Teki1_1_V3_Val0_0_0_bonbon_cnt(56, 59) As Integer '敵1V3_0制御1 ボンボン回数
    Dim ch_Teki1_1_V3_Val0_0_0_active(56, 59) As Integer '敵1V3_0制御1 アクティブ
    Dim ch_Teki1_1_V3_Val0_0_0_cnt(56) As Integer

    Dim ch_Teki1_1_V3_Val1_0_0_x(56, 59) As Double '敵1V3_0制御1 座標1 x,y
    Dim ch_Teki1_1_V3_Val1_0_0_y(56, 59) As Double
    Dim ch_Teki1_1_V3_Val1_0_0_dx(56, 59) As Integer '敵1V3_0制御1 動作力1 x,y
    Dim ch_Teki1_1_V3_Val1_0_0_dy(56, 59) As Integer
    Dim ch_Teki1_1_V3_Val1_0_0_dr(56, 59) As Double '敵1V3_0制御1 動作回転1
    Dim ch_Teki1_1_V3_Val1_0_0_drt(56, 59) As Integer '敵1V3_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_V3_Val1_0_0_acnt(56, 59) As Integer '敵1V3_0制御1 動作カウント1
    Dim ch_Teki1_1_V3_Val1_0_0_stf(56, 59) As Integer '敵1V3_0制御1 強制停止
    Dim ch_Teki1_1_V3_Val1_0_0_bonbon(56, 59) As Integer '敵1V3_0制御1 ボンボン
    Dim ch_Teki1_1_V3_Val1_0_0_bonbon_cnt(56, 59) As Integer '敵1V3_0制御1 ボンボン回数
    Dim ch_Teki1_1_V3_Val1_0_0_active(56, 59) As Integer '敵1V3_0制御1 アクティブ
    Dim ch_Teki1_1_V3_Val1_0_0_cnt(56) As Integer

    ''' <summary>
    ''' The V4 group uses 80 slots per enemy, indices 0 to 79.
    ''' </summary>
    Dim ch_Teki1_1_V4_Val0_0_0_x(56, 79) As Double '敵1V4_0制御1 座標1 x,y
    Dim ch_Teki1_1_V4_Val0_0_0_y(56, 79) As Double
    Dim ch_Teki1_1_V4_Val0_0_0_dx(56, 79) As Integer '敵1V4_0制御1 動作力1 x,y
    Dim ch_Teki1_1_V4_Val0_0_0_dy(56, 79) As Integer
    Dim ch_Teki1_1_V4_Val0_0_0_dr(56, 79) As Double '敵1V4_0制御1 動作回転1
    Dim ch_Teki1_1_V4_Val0_0_0_drt(56, 79) As Integer '敵1V4_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_V4_Val0_0_0_acnt(56, 79) As Integer '敵1V4_0制御1 動作カウント1
    Dim ch_Teki1_1_V4_Val0_0_0_stf(56, 79) As Integer '敵1V4_0制御1 強制停止
    Dim ch_Teki1_1_V4_Val0_0_0_bonbon(56, 79) As Integer '敵1V4_0制御1 ボンボン
    Dim ch_Teki1_1_V4_Val0_0_0_bonbon_cnt(56, 79) As Integer '敵1V4_0制御1 ボンボン回数
    Dim ch_Teki1_1_V4_Val0_0_0_active(56, 79) As Integer '敵1V4_0制御1 アクティブ
    Dim ch_Teki1_1_V4_Val0_0_0_cnt(56) As Integer

    ''' <summary>
    ''' V5 groups go back to 100 slots per enemy, indices 0 to 99.
    ''' </summary>
    Dim ch_Teki1_1_V5_Val0_0_0_x(56, 99) As Double '敵1V5_0制御1 座標1 x,y
    Dim ch_Teki1_1_V5_Val0_0_0_y(56, 99) As Double
    Dim ch_Teki1_1_V5_Val0_0_0_dx(56, 99) As Integer '敵1V5_0制御1 動作力1 x,y
    Dim ch_Teki1_1_V5_Val0_0_0_dy(56, 99) As Integer
    Dim ch_Teki1_1_V5_Val0_0_0_dr(56, 99) As Double '敵1V5_0制御1 動作回転1
    Dim ch_Teki1_1_V5_Val0_0_0_drt(56, 99) As Integer '敵1V5_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_V5_Val0_0_0_acnt(56, 99) As Integer '敵1V5_0制御1 動作カウント1
    Dim ch_Teki1_1_V5_Val0_0_0_stf(56, 99) As Integer '敵1V5_0制御1 強制停止
    Dim ch_Teki1_1_V5_Val0_0_0_bonbon(56, 99) As Integer '敵1V5_0制御1 ボンボン
    Dim ch_Teki1_1_V5_Val0_0_0_bonbon_cnt(56, 99) As Integer '敵1V5_0制御1 ボンボン回数
    Dim ch_Teki1_1_V5_Val0_0_0_active(56, 99) As Integer '敵1V5_0制御1 アクティブ
    Dim ch_Teki1_1_V5_Val0_0_0_cnt(56) As Integer

    Dim ch_Teki1_1_V5_Val1_0_0_x(56, 99) As Double '敵1V5_0制御1 座標1 x,y
    Dim ch_Teki1_1_V5_Val1_0_0_y(56, 99) As Double
    Dim ch_Teki1_1_V5_Val1_0_0_dx(56, 99) As Integer '敵1V5_0制御1 動作力1 x,y
    Dim ch_Teki1_1_V5_Val1_0_0_dy(56, 99) As Integer
    Dim ch_Teki1_1_V5_Val1_0_0_dr(56, 99) As Double '敵1V5_0制御1 動作回転1
    Dim ch_Teki1_1_V5_Val1_0_0_drt(56, 99) As Integer '敵1V5_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_V5_Val1_0_0_acnt(56, 99) As Integer '敵1V5_0制御1 動作カウント1
    Dim ch_Teki1_1_V5_Val1_0_0_stf(56, 99) As Integer '敵1V5_0制御1 強制停止
    Dim ch_Teki1_1_V5_Val1_0_0_bonbon(56, 99) As Integer '敵1V5_0制御1 ボンボン
    Dim ch_Teki1_1_V5_Val1_0_0_bonbon_cnt(56, 99) As Integer '敵1V5_0制御1 ボンボン回数
    Dim ch_Teki1_1_V5_Val1_0_0_active(56, 99) As Integer '敵1V5_0制御1 アクティブ
    Dim ch_Teki1_1_V5_Val1_0_0_cnt(56) As Integer

    ''' <summary>
    ''' The V7 group uses 140 slots per enemy, indices 0 to 139, even though its comments carry the
    ''' V4 label.
    ''' </summary>
    Dim ch_Teki1_1_V7_Val0_0_0_x(56, 139) As Double '敵1V4_0制御1 座標1 x,y
    Dim ch_Teki1_1_V7_Val0_0_0_y(56, 139) As Double
    Dim ch_Teki1_1_V7_Val0_0_0_dx(56, 139) As Integer '敵1V4_0制御1 動作力1 x,y
    Dim ch_Teki1_1_V7_Val0_0_0_dy(56, 139) As Integer
    Dim ch_Teki1_1_V7_Val0_0_0_dr(56, 139) As Double '敵1V4_0制御1 動作回転1
    Dim ch_Teki1_1_V7_Val0_0_0_drt(56, 139) As Integer '敵1V4_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_V7_Val0_0_0_acnt(56, 139) As Integer '敵1V4_0制御1 動作カウント1
    Dim ch_Teki1_1_V7_Val0_0_0_stf(56, 139) As Integer '敵1V4_0制御1 強制停止
    Dim ch_Teki1_1_V7_Val0_0_0_bonbon(56, 139) As Integer '敵1V4_0制御1 ボンボン
    Dim ch_Teki1_1_V7_Val0_0_0_bonbon_cnt(56, 139) As Integer '敵1V4_0制御1 ボンボン回数
    Dim ch_Teki1_1_V7_Val0_0_0_active(56, 139) As Integer '敵1V4_0制御1 アクティブ
    Dim ch_Teki1_1_V7_Val0_0_0_cnt(56) As Integer

    ''' <summary>
    ''' The Dt, Dw, Ut, Uw and Bw groups from here to the Dw_V5 group each have only 20 slots per
    ''' enemy, indices 0 to 19.
    ''' </summary>
    Dim ch_Teki1_1_Dt_V1_Val0_0_0_x(56, 19) As Double '敵1V4_0制御1 座標1 x,y
    Dim ch_Teki1_1_Dt_V1_Val0_0_0_y(56, 19) As Double
    Dim ch_Teki1_1_Dt_V1_Val0_0_0_dx(56, 19) As Integer '敵1V4_0制御1 動作力1 x,y
    Dim ch_Teki1_1_Dt_V1_Val0_0_0_dy(56, 19) As Integer
    Dim ch_Teki1_1_Dt_V1_Val0_0_0_dr(56, 19) As Double '敵1V4_0制御1 動作回転1
    Dim ch_Teki1_1_Dt_V1_Val0_0_0_drt(56, 19) As Integer '敵1V4_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_Dt_V1_Val0_0_0_acnt(56, 19) As Integer '敵1V4_0制御1 動作カウント1
    Dim ch_Teki1_1_Dt_V1_Val0_0_0_stf(56, 19) As Integer '敵1V4_0制御1 強制停止
    Dim ch_Teki1_1_Dt_V1_Val0_0_0_bonbon(56, 19) As Integer '敵1V4_0制御1 ボンボン
    Dim ch_Teki1_1_Dt_V1_Val0_0_0_bonbon_cnt(56, 19) As Integer '敵1V4_0制御1 ボンボン回数
    Dim ch_Teki1_1_Dt_V1_Val0_0_0_active(56, 19) As Integer '敵1V4_0制御1 アクティブ
    Dim ch_Teki1_1_Dt_V1_Val0_0_0_cnt(56) As Integer

    Dim ch_Teki1_1_Dt_V1_Val1_0_0_x(56, 19) As Double '敵1V4_0制御1 座標1 x,y
    Dim ch_Teki1_1_Dt_V1_Val1_0_0_y(56, 19) As Double
    Dim ch_Teki1_1_Dt_V1_Val1_0_0_dx(56, 19) As Integer '敵1V4_0制御1 動作力1 x,y
    Dim ch_Teki1_1_Dt_V1_Val1_0_0_dy(56, 19) As Integer
    Dim ch_Teki1_1_Dt_V1_Val1_0_0_dr(56, 19) As Double '敵1V4_0制御1 動作回転1
    Dim ch_Teki1_1_Dt_V1_Val1_0_0_drt(56, 19) As Integer '敵1V4_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_Dt_V1_Val1_0_0_acnt(56, 19) As Integer '敵1V4_0制御1 動作カウント1
    Dim ch_Teki1_1_Dt_V1_Val1_0_0_stf(56, 19) As Integer '敵1V4_0制御1 強制停止
    Dim ch_Teki1_1_Dt_V1_Val1_0_0_bonbon(56, 19) As Integer '敵1V4_0制御1 ボンボン
    Dim ch_Teki1_1_Dt_V1_Val1_0_0_bonbon_cnt(56, 19) As Integer '敵1V4_0制御1 ボンボン回数
    Dim ch_Teki1_1_Dt_V1_Val1_0_0_active(56, 19) As Integer '敵1V4_0制御1 アクティブ
    Dim ch_Teki1_1_Dt_V1_Val1_0_0_cnt(56) As Integer

    Dim ch_Teki1_1_Dw_V1_Val0_0_0_x(56, 19) As Double '敵1V4_0制御1 座標1 x,y
    Dim ch_Teki1_1_Dw_V1_Val0_0_0_y(56, 19) As Double
    Dim ch_Teki1_1_Dw_V1_Val0_0_0_dx(56, 19) As Integer '敵1V4_0制御1 動作力1 x,y
    Dim ch_Teki1_1_Dw_V1_Val0_0_0_dy(56, 19) As Integer
    Dim ch_Teki1_1_Dw_V1_Val0_0_0_dr(56, 19) As Double '敵1V4_0制御1 動作回転1
    Dim ch_Teki1_1_Dw_V1_Val0_0_0_drt(56, 19) As Integer '敵1V4_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_Dw_V1_Val0_0_0_acnt(56, 19) As Integer '敵1V4_0制御1 動作カウント1
    Dim ch_Teki1_1_Dw_V1_Val0_0_0_stf(56, 19) As Integer '敵1V4_0制御1 強制停止
    Dim ch_Teki1_1_Dw_V1_Val0_0_0_bonbon(56, 19) As Integer '敵1V4_0制御1 ボンボン
    Dim ch_Teki1_1_Dw_V1_Val0_0_0_bonbon_cnt(56, 19) As Integer '敵1V4_0制御1 ボンボン回数
    Dim ch_Teki1_1_Dw_V1_Val0_0_0_active(56, 19) As Integer '敵1V4_0制御1 アクティブ
    Dim ch_Teki1_1_Dw_V1_Val0_0_0_cnt(56) As Integer

    Dim ch_Teki1_1_Ut_V1_Val1_0_0_x(56, 19) As Double '敵1V4_0制御1 座標1 x,y
    Dim ch_Teki1_1_Ut_V1_Val1_0_0_y(56, 19) As Double
    Dim ch_Teki1_1_Ut_V1_Val1_0_0_dx(56, 19) As Integer '敵1V4_0制御1 動作力1 x,y
    Dim ch_Teki1_1_Ut_V1_Val1_0_0_dy(56, 19) As Integer
    Dim ch_Teki1_1_Ut_V1_Val1_0_0_dr(56, 19) As Double '敵1V4_0制御1 動作回転1
    Dim ch_Teki1_1_Ut_V1_Val1_0_0_drt(56, 19) As Integer '敵1V4_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_Ut_V1_Val1_0_0_acnt(56, 19) As Integer '敵1V4_0制御1 動作カウント1
    Dim ch_Teki1_1_Ut_V1_Val1_0_0_stf(56, 19) As Integer '敵1V4_0制御1 強制停止
    Dim ch_Teki1_1_Ut_V1_Val1_0_0_bonbon(56, 19) As Integer '敵1V4_0制御1 ボンボン
    Dim ch_Teki1_1_Ut_V1_Val1_0_0_bonbon_cnt(56, 19) As Integer '敵1V4_0制御1 ボンボン回数
    Dim ch_Teki1_1_Ut_V1_Val1_0_0_active(56, 19) As Integer '敵1V4_0制御1 アクティブ
    Dim ch_Teki1_1_Ut_V1_Val1_0_0_cnt(56) As Integer

    Dim ch_Teki1_1_Uw_V1_Val0_0_0_x(56, 19) As Double '敵1V4_0制御1 座標1 x,y
    Dim ch_Teki1_1_Uw_V1_Val0_0_0_y(56, 19) As Double
    Dim ch_Teki1_1_Uw_V1_Val0_0_0_dx(56, 19) As Integer '敵1V4_0制御1 動作力1 x,y
    Dim ch_Teki1_1_Uw_V1_Val0_0_0_dy(56, 19) As Integer
    Dim ch_Teki1_1_Uw_V1_Val0_0_0_dr(56, 19) As Double '敵1V4_0制御1 動作回転1
    Dim ch_Teki1_1_Uw_V1_Val0_0_0_drt(56, 19) As Integer '敵1V4_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_Uw_V1_Val0_0_0_acnt(56, 19) As Integer '敵1V4_0制御1 動作カウント1
    Dim ch_Teki1_1_Uw_V1_Val0_0_0_stf(56, 19) As Integer '敵1V4_0制御1 強制停止
    Dim ch_Teki1_1_Uw_V1_Val0_0_0_bonbon(56, 19) As Integer '敵1V4_0制御1 ボンボン
    Dim ch_Teki1_1_Uw_V1_Val0_0_0_bonbon_cnt(56, 19) As Integer '敵1V4_0制御1 ボンボン回数
    Dim ch_Teki1_1_Uw_V1_Val0_0_0_active(56, 19) As Integer '敵1V4_0制御1 アクティブ
    Dim ch_Teki1_1_Uw_V1_Val0_0_0_cnt(56) As Integer

    Dim ch_Teki1_1_Uw_V1_Val1_0_0_x(56, 19) As Double '敵1V4_0制御1 座標1 x,y
    Dim ch_Teki1_1_Uw_V1_Val1_0_0_y(56, 19) As Double
    Dim ch_Teki1_1_Uw_V1_Val1_0_0_dx(56, 19) As Integer '敵1V4_0制御1 動作力1 x,y
    Dim ch_Teki1_1_Uw_V1_Val1_0_0_dy(56, 19) As Integer
    Dim ch_Teki1_1_Uw_V1_Val1_0_0_dr(56, 19) As Double '敵1V4_0制御1 動作回転1
    Dim ch_Teki1_1_Uw_V1_Val1_0_0_drt(56, 19) As Integer '敵1V4_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_Uw_V1_Val1_0_0_acnt(56, 19) As Integer '敵1V4_0制御1 動作カウント1
    Dim ch_Teki1_1_Uw_V1_Val1_0_0_stf(56, 19) As Integer '敵1V4_0制御1 強制停止
    Dim ch_Teki1_1_Uw_V1_Val1_0_0_bonbon(56, 19) As Integer '敵1V4_0制御1 ボンボン
    Dim ch_Teki1_1_Uw_V1_Val1_0_0_bonbon_cnt(56, 19) As Integer '敵1V4_0制御1 ボンボン回数
    Dim ch_Teki1_1_Uw_V1_Val1_0_0_active(56, 19) As Integer '敵1V4_0制御1 アクティブ
    Dim ch_Teki1_1_Uw_V1_Val1_0_0_cnt(56) As Integer


    Dim ch_Teki1_1_Bw_U_V1_Val0_0_0_x(56, 19) As Double '敵1V4_0制御1 座標1 x,y
    Dim ch_Teki1_1_Bw_U_V1_Val0_0_0_y(56, 19) As Double
    Dim ch_Teki1_1_Bw_U_V1_Val0_0_0_dx(56, 19) As Integer '敵1V4_0制御1 動作力1 x,y
    Dim ch_Teki1_1_Bw_U_V1_Val0_0_0_dy(56, 19) As Integer
    Dim ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(56, 19) As Double '敵1V4_0制御1 動作回転1
    Dim ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(56, 19) As Integer '敵1V4_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_Bw_U_V1_Val0_0_0_acnt(56, 19) As Integer '敵1V4_0制御1 動作カウント1
    Dim ch_Teki1_1_Bw_U_V1_Val0_0_0_stf(56, 19) As Integer '敵1V4_0制御1 強制停止
    Dim ch_Teki1_1_Bw_U_V1_Val0_0_0_bonbon(56, 19) As Integer '敵1V4_0制御1 ボンボン
    Dim ch_Teki1_1_Bw_U_V1_Val0_0_0_bonbon_cnt(56, 19) As Integer '敵1V4_0制御1 ボンボン回数
    Dim ch_Teki1_1_Bw_U_V1_Val0_0_0_active(56, 19) As Integer '敵1V4_0制御1 アクティブ
    Dim ch_Teki1_1_Bw_U_V1_Val0_0_0_cnt(56) As Integer

    Dim ch_Teki1_1_Bw_U_V1_Val1_0_0_x(56, 19) As Double '敵1V4_0制御1 座標1 x,y
    Dim ch_Teki1_1_Bw_U_V1_Val1_0_0_y(56, 19) As Double
    Dim ch_Teki1_1_Bw_U_V1_Val1_0_0_dx(56, 19) As Integer '敵1V4_0制御1 動作力1 x,y
    Dim ch_Teki1_1_Bw_U_V1_Val1_0_0_dy(56, 19) As Integer
    Dim ch_Teki1_1_Bw_U_V1_Val1_0_0_dr(56, 19) As Double '敵1V4_0制御1 動作回転1
    Dim ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(56, 19) As Integer '敵1V4_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_Bw_U_V1_Val1_0_0_acnt(56, 19) As Integer '敵1V4_0制御1 動作カウント1
    Dim ch_Teki1_1_Bw_U_V1_Val1_0_0_stf(56, 19) As Integer '敵1V4_0制御1 強制停止
    Dim ch_Teki1_1_Bw_U_V1_Val1_0_0_bonbon(56, 19) As Integer '敵1V4_0制御1 ボンボン
    Dim ch_Teki1_1_Bw_U_V1_Val1_0_0_bonbon_cnt(56, 19) As Integer '敵1V4_0制御1 ボンボン回数
    Dim ch_Teki1_1_Bw_U_V1_Val1_0_0_active(56, 19) As Integer '敵1V4_0制御1 アクティブ
    Dim ch_Teki1_1_Bw_U_V1_Val1_0_0_cnt(56) As Integer

    Dim ch_Teki1_1_Bw_D_V1_Val0_0_0_x(56, 19) As Double '敵1V4_0制御1 座標1 x,y
    Dim ch_Teki1_1_Bw_D_V1_Val0_0_0_y(56, 19) As Double
    Dim ch_Teki1_1_Bw_D_V1_Val0_0_0_dx(56, 19) As Integer '敵1V4_0制御1 動作力1 x,y
    Dim ch_Teki1_1_Bw_D_V1_Val0_0_0_dy(56, 19) As Integer
    Dim ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(56, 19) As Double '敵1V4_0制御1 動作回転1
    Dim ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(56, 19) As Integer '敵1V4_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_Bw_D_V1_Val0_0_0_acnt(56, 19) As Integer '敵1V4_0制御1 動作カウント1
    Dim ch_Teki1_1_Bw_D_V1_Val0_0_0_stf(56, 19) As Integer '敵1V4_0制御1 強制停止
    Dim ch_Teki1_1_Bw_D_V1_Val0_0_0_bonbon(56, 19) As Integer '敵1V4_0制御1 ボンボン
    Dim ch_Teki1_1_Bw_D_V1_Val0_0_0_bonbon_cnt(56, 19) As Integer '敵1V4_0制御1 ボンボン回数
    Dim ch_Teki1_1_Bw_D_V1_Val0_0_0_active(56, 19) As Integer '敵1V4_0制御1 アクティブ
    Dim ch_Teki1_1_Bw_D_V1_Val0_0_0_cnt(56) As Integer

    Dim ch_Teki1_1_Bw_D_V1_Val1_0_0_x(56, 19) As Double '敵1V4_0制御1 座標1 x,y
    Dim ch_Teki1_1_Bw_D_V1_Val1_0_0_y(56, 19) As Double
    Dim ch_Teki1_1_Bw_D_V1_Val1_0_0_dx(56, 19) As Integer '敵1V4_0制御1 動作力1 x,y
    Dim ch_Teki1_1_Bw_D_V1_Val1_0_0_dy(56, 19) As Integer
    Dim ch_Teki1_1_Bw_D_V1_Val1_0_0_dr(56, 19) As Double '敵1V4_0制御1 動作回転1
    Dim ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(56, 19) As Integer '敵1V4_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_Bw_D_V1_Val1_0_0_acnt(56, 19) As Integer '敵1V4_0制御1 動作カウント1
    Dim ch_Teki1_1_Bw_D_V1_Val1_0_0_stf(56, 19) As Integer '敵1V4_0制御1 強制停止
    Dim ch_Teki1_1_Bw_D_V1_Val1_0_0_bonbon(56, 19) As Integer '敵1V4_0制御1 ボンボン
    Dim ch_Teki1_1_Bw_D_V1_Val1_0_0_bonbon_cnt(56, 19) As Integer '敵1V4_0制御1 ボンボン回数
    Dim ch_Teki1_1_Bw_D_V1_Val1_0_0_active(56, 19) As Integer '敵1V4_0制御1 アクティブ
    Dim ch_Teki1_1_Bw_D_V1_Val1_0_0_cnt(56) As Integer

    ''' <summary>
    ''' The Dw_V5 and Uw_V5 groups use 100 slots per enemy, indices 0 to 99, not the 20 of the Dw_V1
    ''' and Uw_V1 groups.
    ''' </summary>
    Dim ch_Teki1_1_Dw_V5_Val0_0_0_x(56, 99) As Double '敵1V5_0制御1 座標1 x,y
    Dim ch_Teki1_1_Dw_V5_Val0_0_0_y(56, 99) As Double
    Dim ch_Teki1_1_Dw_V5_Val0_0_0_dx(56, 99) As Integer '敵1V5_0制御1 動作力1 x,y
    Dim ch_Teki1_1_Dw_V5_Val0_0_0_dy(56, 99) As Integer
    Dim ch_Teki1_1_Dw_V5_Val0_0_0_dr(56, 99) As Double '敵1V5_0制御1 動作回転1
    Dim ch_Teki1_1_Dw_V5_Val0_0_0_drt(56, 99) As Integer '敵1V5_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_Dw_V5_Val0_0_0_acnt(56, 99) As Integer '敵1V5_0制御1 動作カウント1
    Dim ch_Teki1_1_Dw_V5_Val0_0_0_stf(56, 99) As Integer '敵1V5_0制御1 強制停止
    Dim ch_Teki1_1_Dw_V5_Val0_0_0_bonbon(56, 99) As Integer '敵1V5_0制御1 ボンボン
    Dim ch_Teki1_1_Dw_V5_Val0_0_0_bonbon_cnt(56, 99) As Integer '敵1V5_0制御1 ボンボン回数
    Dim ch_Teki1_1_Dw_V5_Val0_0_0_active(56, 99) As Integer '敵1V5_0制御1 アクティブ
    Dim ch_Teki1_1_Dw_V5_Val0_0_0_cnt(56) As Integer

    Dim ch_Teki1_1_Uw_V5_Val0_0_0_x(56, 99) As Double '敵1V5_0制御1 座標1 x,y
    Dim ch_Teki1_1_Uw_V5_Val0_0_0_y(56, 99) As Double
    Dim ch_Teki1_1_Uw_V5_Val0_0_0_dx(56, 99) As Integer '敵1V5_0制御1 動作力1 x,y
    Dim ch_Teki1_1_Uw_V5_Val0_0_0_dy(56, 99) As Integer
    Dim ch_Teki1_1_Uw_V5_Val0_0_0_dr(56, 99) As Double '敵1V5_0制御1 動作回転1
    Dim ch_Teki1_1_Uw_V5_Val0_0_0_drt(56, 99) As Integer '敵1V5_0制御1 動作回転シーケンス
    Dim ch_Teki1_1_Uw_V5_Val0_0_0_acnt(56, 99) As Integer '敵1V5_0制御1 動作カウント1
    Dim ch_Teki1_1_Uw_V5_Val0_0_0_stf(56, 99) As Integer '敵1V5_0制御1 強制停止
    Dim ch_Teki1_1_Uw_V5_Val0_0_0_bonbon(56, 99) As Integer '敵1V5_0制御1 ボンボン
    Dim ch_Teki1_1_Uw_V5_Val0_0_0_bonbon_cnt(56, 99) As Integer '敵1V5_0制御1 ボンボン回数
    Dim ch_Teki1_1_Uw_V5_Val0_0_0_active(56, 99) As Integer '敵1V5_0制御1 アクティブ
    Dim ch_Teki1_1_Uw_V5_Val0_0_0_cnt(56) As Integer

    Dim ch_Item1_1_Jiki1_1_Speed As Integer = 0

    ''' <summary>
    ''' Items are indexed (enemy, item): 57 x 9 slots, with the first bound the same as the enemy
    ''' table.
    ''' </summary>
    Dim ch_Item1_1_x(56, 8) As Integer '***20201107_1850挿入***
    Dim ch_Item1_1_y(56, 8) As Integer
    Dim ch_Item1_1_dx(56, 8) As Integer
    Dim ch_Item1_1_dy(56, 8) As Integer
    Dim ch_Item1_1_cnt1_1(56, 8) As Integer
    Dim ch_Item1_1_cn1_1(56, 8) As Integer
    Dim ch_Item1_1_drt1_1(56, 8) As Integer
    Dim ch_Item1_1_dr1_1(56, 8) As Double
    Dim ch_Item1_1_acnt(56, 8) As Integer
    Dim ch_Item1_1_acn(56, 8) As Integer
    Dim ch_Item1_1_Active(56, 8) As Integer
    Dim ch_Item1_1_Active2(56, 8) As Integer


    Dim ch_GameOver_Scnt As Integer = 0
    Dim ch_GameOver_Scn As Integer = 0

    ''' <summary>
    ''' All field initializers above, including the large arrays and BW640 and BH360, have already
    ''' run by the time InitializeComponent is called here. None of them can depend on the form's
    ''' controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
