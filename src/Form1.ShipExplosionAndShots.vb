' Animates and draws two effects, the ship's explosion particles and eight-piece debris bursts at
' enemies, and fires and steers the ship's shots. Each effect keeps parallel Form-level arrays
' indexed by slot. Init methods park every slot far off screen as inactive. Move methods fill
' inactive slots, advance active ones and retire any that leave the -100..1380 by -100..820 area.
' Display methods draw active slots onto the bitmap passed in. SetJiki1_1Shot1_1_J1 fires volleys
' through Set_Ptn_Jiki1_1Shot1_1_J1 and PutJiki1_1Shot1_1, and the MovePtn helpers set a shot's
' speed or turn its angle by its Drt counter.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '****ｸﾞﾛｰﾊﾞﾙ変数の設定（位置座標）

    'back_no
    'ゲームタイム
    'テキ爆発オン


    '----------------------------------------------------------------------------------------
    '   自機
    '----------------------------------------------------------------------------------------


    'ch_Jiki1_1

    '自機（位置）
    '自機（ボンボン）
    '自機（存在）

    '■自機ショット（位置）
    '■自機ショット（速度）
    '■自機ショット（存在）
    '■自機ショットのタイプ

    ''■自機ショットパターン（In_Time）

    '■自機ショットパターン（切換値）

    ''■自機ショット・アングル（位置座標のアップ値）

    ''■自機ショットパターン・アングル
    '移動切換時間
    'ch_Jiki1_1_Shot1_1_Drt
    '度数
    'ch_Jiki1_1_Shot1_1_Dr



    'ch_Jiki1_1_Shot1_1_MAX


    'ch_Jiki1_1_Stb1_1_Shot1_1

    '■自機ショット破疫（位置座標）
    '■自機ショット破疫（倍率）
    '■自機ショット破疫（存在）
    '■自機ショット破疫（カウント）

    'XMAX,YMAXは必要なし


    '----------------------------------------------------------------------------------------
    '   爆発
    '----------------------------------------------------------------------------------------


    ''***自機爆発ニューシステム

    '■爆発（位置座標）
    '■爆発（倍率）
    '■爆発（アングル）
    '移動切換時間
    'ch_Jiki1_1_Bakuhatuen1_1_0_drt
    '度数移動
    'ch_Jiki1_1_Bakuhatuen1_1_0_dr

    '■爆発（ボンボン）
    '■爆発（存在）
    '爆発自機MAX
    'ch_Jiki1_1_Bakuhatuen1_1_0_MAX


    ''***敵爆発ニューシステム

    '■敵（位置座標）
    'SIMPLEシステム用


    '***ボス1爆発７種破疫ニューシステム

    'ch_Teki1_1_V4_Val0_0_0_MAX
    '生成時間
    'ch_Teki1_1_V4_Val0_0_0


    Public Sub MoveJiki1_1_Bakuhatuen1_1_0()
        ' A fresh Random per call supplies both the spawn velocities and the per-frame jitter
        ' below.
        Dim rnd As New Random()
        For i As Integer = 0 To ch_Jiki1_1_Bakuhatuen1_1_0_MAX
            ' Particles are only spawned while the ship's BonBon counter is between 10 and 40
            ' inclusive and the ship's Active value is at least 2. A particle that retires inside
            ' that window is respawned at the ship on a later frame.
            If ch_Jiki1_1_BonBon_Cnt >= 10 And ch_Jiki1_1_BonBon_Cnt <= 40 Then
                If ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 0 And ch_Jiki1_1_Active >= 2 Then
                    ' The spawn point is offset 60 right and 25 down from the ship's position.
                    ch_Jiki1_1_Bakuhatuen1_1_0_x(i) = ch_Jiki1_1_Px + 60
                    ch_Jiki1_1_Bakuhatuen1_1_0_y(i) = ch_Jiki1_1_Py + 25
                    ' rnd.Next(n) returns 0..n-1, so dx lies between 8 and 2n+6 and dy between
                    ' -n-7 and n-9, with n being ch_Teki1_1_Bakuhatuen1_1_0_MAX.
                    ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) = rnd.Next(ch_Teki1_1_Bakuhatuen1_1_0_MAX) + rnd.Next(ch_Teki1_1_Bakuhatuen1_1_0_MAX) + 8
                    ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) = rnd.Next(ch_Teki1_1_Bakuhatuen1_1_0_MAX) - rnd.Next(ch_Teki1_1_Bakuhatuen1_1_0_MAX) - 8
                    ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 1
                End If
            End If
            ' Drt counts frames for each active particle. It both drives the spin and is added to
            ' the speed, so a particle speeds up as its counter rises.
            If ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 1 Then
                ch_Jiki1_1_Bakuhatuen1_1_0_drt(i) += 1
                ' Slots 0 to 63 spin one way. Each frame with Drt 1..180 adds pi/10 (18 degrees),
                ' so 20 frames make a full turn and one cycle adds 9 turns.
                If i >= 0 And i <= 63 Then
                    If ch_Jiki1_1_Bakuhatuen1_1_0_drt(i) >= 1 And ch_Jiki1_1_Bakuhatuen1_1_0_drt(i) <= 180 Then
                        ch_Jiki1_1_Bakuhatuen1_1_0_dr(i) += 0.3141592653589793
                    End If
                    ' At 181 the counter wraps to 0 and no turn is added on that frame. The next
                    ' frame starts a new cycle at 1.
                    If ch_Jiki1_1_Bakuhatuen1_1_0_drt(i) >= 181 Then
                        ch_Jiki1_1_Bakuhatuen1_1_0_drt(i) = 0
                    End If
                End If
                ' Slots from the enemy MAX up to the ship MAX spin the opposite way, subtracting
                ' the same pi/10 per frame with the same 181 wrap.
                If i >= ch_Teki1_1_Bakuhatuen1_1_0_MAX And i <= ch_Jiki1_1_Bakuhatuen1_1_0_MAX Then
                    If ch_Jiki1_1_Bakuhatuen1_1_0_drt(i) >= 1 And ch_Jiki1_1_Bakuhatuen1_1_0_drt(i) <= 180 Then
                        ch_Jiki1_1_Bakuhatuen1_1_0_dr(i) -= 0.3141592653589793
                    End If
                    If ch_Jiki1_1_Bakuhatuen1_1_0_drt(i) >= 181 Then
                        ch_Jiki1_1_Bakuhatuen1_1_0_drt(i) = 0
                    End If
                End If
                ' The step is (base speed + Drt + jitter) times cos or sin of the angle, truncated
                ' to an integer. The jitter rnd.Next(20)-rnd.Next(20) falls in -19..19. For
                ' example, dx 10, Drt 5, jitter 0 and angle 0 move the particle 15 pixels right.
                ch_Jiki1_1_Bakuhatuen1_1_0_x(i) += CInt((ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) + ch_Jiki1_1_Bakuhatuen1_1_0_drt(i) + rnd.Next(20) - rnd.Next(20)) * Math.Cos(ch_Jiki1_1_Bakuhatuen1_1_0_dr(i)))
                ch_Jiki1_1_Bakuhatuen1_1_0_y(i) += CInt((ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) + ch_Jiki1_1_Bakuhatuen1_1_0_drt(i) + rnd.Next(20) - rnd.Next(20)) * Math.Sin(ch_Jiki1_1_Bakuhatuen1_1_0_dr(i)))
                ' A base speed of exactly 0 is replaced with -20, so that axis still has a strong
                ' push.
                If ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) = 0 Then
                    ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) = -20
                End If
                If ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) = 0 Then
                    ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) = -20
                End If
                ' Leaving the area parks the particle at (-2550, -3550) and frees the slot for
                ' respawn.
                If ch_Jiki1_1_Bakuhatuen1_1_0_x(i) <= -100 Or ch_Jiki1_1_Bakuhatuen1_1_0_x(i) >= 1380 Or ch_Jiki1_1_Bakuhatuen1_1_0_y(i) <= -100 Or ch_Jiki1_1_Bakuhatuen1_1_0_y(i) >= 820 Then
                    ch_Jiki1_1_Bakuhatuen1_1_0_x(i) = -2550
                    ch_Jiki1_1_Bakuhatuen1_1_0_y(i) = -3550
                    ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 0
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only active particles with bonbon 0 are drawn, and only when m_Back_No is at least 1.
    ''' </summary>
    Public Sub DisplayJiki1_1_Bakuhatuen1_1_0(ByVal CanvasWork As Bitmap)
        Using g As Graphics = Graphics.FromImage(CanvasWork)
        For i As Integer = 0 To ch_Jiki1_1_Bakuhatuen1_1_0_MAX
            If ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 1 Then
                If ch_Jiki1_1_Bakuhatuen1_1_0_bonbon(i) = 0 Then
                    If m_Back_No >= 1 Then
                        ' Index bands choose the sprite size. Each band takes an 80x80 cell from
                        ' PicZbak5bb at source x 80, 160, 240 or 400 and scales it to 20, 40, 60
                        ' or 80 pixels. The offset is half that size, so the sprite is centred on
                        ' the particle; for example, the 40-pixel sprite is drawn from (x-20,
                        ' y-20).
                        If i >= 0 And i <= 15 Then
                            g.DrawImage(PicZbak5bb.Image, New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 10, ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 10), New Size(20, 20)), New Rectangle(New Point(80, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                        End If
                        If i >= 16 And i <= 31 Then
                            g.DrawImage(PicZbak5bb.Image, New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 20, ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 20), New Size(40, 40)), New Rectangle(New Point(160, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                        End If
                        If i >= 32 And i <= 47 Then
                            g.DrawImage(PicZbak5bb.Image, New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 30, ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 30), New Size(60, 60)), New Rectangle(New Point(240, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                        End If
                        If i >= 48 And i <= ch_Teki1_1_Bakuhatuen1_1_0_MAX Then
                            g.DrawImage(PicZbak5bb.Image, New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 40, ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 40), New Size(80, 80)), New Rectangle(New Point(400, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                        End If
                        ' The upper slot bands repeat the same four size steps as the lower ones,
                        ' starting again at 20 pixels.
                        If i >= 65 And i <= ch_Teki1_1_V4_Val0_0_0_MAX Then
                            g.DrawImage(PicZbak5bb.Image, New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 10, ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 10), New Size(20, 20)), New Rectangle(New Point(80, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                        End If
                        If i >= 80 And i <= 96 Then
                            g.DrawImage(PicZbak5bb.Image, New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 20, ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 20), New Size(40, 40)), New Rectangle(New Point(160, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                        End If
                        If i >= 98 And i <= 109 Then
                            g.DrawImage(PicZbak5bb.Image, New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 30, ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 30), New Size(60, 60)), New Rectangle(New Point(240, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                        End If
                        If i >= 110 And i <= ch_Jiki1_1_Bakuhatuen1_1_0_MAX Then
                            g.DrawImage(PicZbak5bb.Image, New Rectangle(New Point(ch_Jiki1_1_Bakuhatuen1_1_0_x(i) - 40, ch_Jiki1_1_Bakuhatuen1_1_0_y(i) - 40), New Size(80, 80)), New Rectangle(New Point(400, 0), New Size(80, 80)), GraphicsUnit.Pixel)
                        End If
                    End If
                End If
            End If
        Next
        End Using
    End Sub

    ''' <summary>
    ''' The loop covers every enemy, every shot slot and the 8 fragment indices 0..7. It parks each
    ''' fragment at (-2550, -3550) with zero velocity, inactive and with a zero Sxyct counter.
    ''' </summary>
    Public Sub InitJiki1_1_Stb1_1_Shot1_1()
        For iTeki As Integer = 0 To ch_Teki1_1_MAX
            For iShot As Integer = 0 To ch_Jiki1_1_Shot1_1_MAX
                For iHa As Integer = 0 To 7
                    ch_Jiki1_1_Stb1_1_Shot1_1_Px(iTeki, iShot, iHa) = -2550
                    ch_Jiki1_1_Stb1_1_Shot1_1_Py(iTeki, iShot, iHa) = -3550
                    ch_Jiki1_1_Stb1_1_Shot1_1_Dx(iTeki, iShot, iHa) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_Dy(iTeki, iShot, iHa) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_Active(iTeki, iShot, iHa) = 0
                    ch_Jiki1_1_Stb1_1_Shot1_1_Sxyct(iTeki, iShot, iHa) = 0
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' For each enemy and shot pair, all eight fragments spawn while ch_Jiki1_1_Shot1_1_Stb(shot,
    ''' enemy) is 1. They then fly until they leave the screen area.
    ''' </summary>
    Public Sub MoveJiki1_1_Stb1_1_Shot1_1()
        Dim rnd As New Random()
        For iTeki As Integer = 0 To ch_Teki1_1_MAX
            For iShot As Integer = 0 To ch_Jiki1_1_Shot1_1_MAX
                For iHa As Integer = 0 To 7
                    If ch_Jiki1_1_Stb1_1_Shot1_1_Active(iTeki, iShot, iHa) = 0 And ch_Jiki1_1_Shot1_1_Stb(iShot, iTeki) = 1 Then
                        ' Fragments start 15 pixels right of and below the enemy's position.
                        ch_Jiki1_1_Stb1_1_Shot1_1_Px(iTeki, iShot, iHa) = ch_Teki1_1_Px(iTeki) + 15
                        ch_Jiki1_1_Stb1_1_Shot1_1_Py(iTeki, iShot, iHa) = ch_Teki1_1_Py(iTeki) + 15
                        ' rnd.Next(20)-rnd.Next(20)-4 gives a velocity between -23 and 15 on each
                        ' axis.
                        ch_Jiki1_1_Stb1_1_Shot1_1_Dx(iTeki, iShot, iHa) = rnd.Next(20) - rnd.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_1_Dy(iTeki, iShot, iHa) = rnd.Next(20) - rnd.Next(20) - 4
                        ch_Jiki1_1_Stb1_1_Shot1_1_Active(iTeki, iShot, iHa) = 1
                        ch_Jiki1_1_Stb1_1_Shot1_1_Sxyct(iTeki, iShot, iHa) = 0
                    End If
                    If ch_Jiki1_1_Stb1_1_Shot1_1_Active(iTeki, iShot, iHa) = 1 Then
                        ch_Jiki1_1_Stb1_1_Shot1_1_Px(iTeki, iShot, iHa) += ch_Jiki1_1_Stb1_1_Shot1_1_Dx(iTeki, iShot, iHa)
                        ch_Jiki1_1_Stb1_1_Shot1_1_Py(iTeki, iShot, iHa) += ch_Jiki1_1_Stb1_1_Shot1_1_Dy(iTeki, iShot, iHa)
                        ' After the first move, an x velocity from -4 to 0 is replaced by -20.
                        ' Slow or stalled fragments are thrown hard left, and those already moving
                        ' faster keep their speed.
                        If ch_Jiki1_1_Stb1_1_Shot1_1_Dx(iTeki, iShot, iHa) >= -4 And ch_Jiki1_1_Stb1_1_Shot1_1_Dx(iTeki, iShot, iHa) <= 0 Then
                            ch_Jiki1_1_Stb1_1_Shot1_1_Dx(iTeki, iShot, iHa) = -20
                        End If
                        If ch_Jiki1_1_Stb1_1_Shot1_1_Dy(iTeki, iShot, iHa) = 0 Then
                            ch_Jiki1_1_Stb1_1_Shot1_1_Dy(iTeki, iShot, iHa) = 0
                        End If
                        ' The first fragment of a pair to leave the area clears that pair's Stb
                        ' flag, so none of its fragments respawn afterwards. The others keep
                        ' flying until they too leave and are parked.
                        If ch_Jiki1_1_Stb1_1_Shot1_1_Px(iTeki, iShot, iHa) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_1_Px(iTeki, iShot, iHa) >= 1380 Or ch_Jiki1_1_Stb1_1_Shot1_1_Py(iTeki, iShot, iHa) <= -100 Or ch_Jiki1_1_Stb1_1_Shot1_1_Py(iTeki, iShot, iHa) >= 820 Then
                            ch_Jiki1_1_Stb1_1_Shot1_1_Px(iTeki, iShot, iHa) = -2550
                            ch_Jiki1_1_Stb1_1_Shot1_1_Py(iTeki, iShot, iHa) = -3550
                            ch_Jiki1_1_Shot1_1_Stb(iShot, iTeki) = 0
                            ch_Jiki1_1_Stb1_1_Shot1_1_Active(iTeki, iShot, iHa) = 0
                        End If
                    End If
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Fragments are drawn only while m_Teki_Bakuen_On is 1.
    ''' </summary>
    Public Sub DisplayJiki1_1_Shot1_1_1_Stb1_1_1(ByVal CanvasWork As Bitmap)
        If m_Teki_Bakuen_On = 1 Then
            Using g As Graphics = Graphics.FromImage(CanvasWork)
            For iTeki As Integer = 0 To ch_Teki1_1_MAX
                For iShot As Integer = 0 To ch_Jiki1_1_Shot1_1_MAX
                    For iHa As Integer = 0 To 7
                        If ch_Jiki1_1_Stb1_1_Shot1_1_Active(iTeki, iShot, iHa) = 1 Then
                            ' Fragment iHa uses the 8x8 cell at source x 8*iHa in PicHahenen_0_7.
                            ' It is drawn at size 16-2*iHa, offset by half that size to stay
                            ' centred. For example, iHa 0 is 16x16 at (x-8, y-8) and iHa 7 is 2x2
                            ' at (x-1, y-1).
                            g.DrawImage(PicHahenen_0_7.Image, New Rectangle(New Point(ch_Jiki1_1_Stb1_1_Shot1_1_Px(iTeki, iShot, iHa) - 8 + iHa, ch_Jiki1_1_Stb1_1_Shot1_1_Py(iTeki, iShot, iHa) - 8 + iHa), New Size(16 - 2 * iHa, 16 - 2 * iHa)), New Rectangle(New Point(8 * iHa, 0), New Size(8, 8)), GraphicsUnit.Pixel)
                        End If
                    Next
                Next
            Next
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Each shot slot is parked at (-5550, -5550) with zero velocity, angle and counters, and its
    ''' Stb flags for every enemy are cleared. Both volley counters are then reset.
    ''' </summary>
    Public Sub InitJiki1_1Shot1_1()
        For iShot As Integer = 0 To ch_Jiki1_1_Shot1_1_MAX
            ch_Jiki1_1_Shot1_1_Px(iShot) = -5550
            ch_Jiki1_1_Shot1_1_Py(iShot) = -5550
            ch_Jiki1_1_Shot1_1_Dx(iShot) = 0
            ch_Jiki1_1_Shot1_1_Dy(iShot) = 0
            ch_Jiki1_1_Shot1_1_Active(iShot) = 0
            ch_Jiki1_1_Shot1_1_Stf(iShot) = 0
            ch_Jiki1_1_Shot1_1_Ant(iShot) = 0
            ch_Jiki1_1_Shot1_1_Drt(iShot) = 0
            ch_Jiki1_1_Shot1_1_Dr(iShot) = 0
            For iTeki As Integer = 0 To ch_Teki1_1_MAX
                ch_Jiki1_1_Shot1_1_Stb(iShot, iTeki) = 0
            Next
        Next
        ch_Jiki1_1_Shot1_1_Py_Ft = 0
        ch_Jiki1_1_Shot1_1_Py_St = 0
    End Sub

    ''' <summary>
    ''' Fires shot slot m_Suu only if the slot is inactive, m_Back_No is 1..10 and m_GameTime is
    ''' -201..6800. An active slot is left untouched.
    ''' </summary>
    Public Sub PutJiki1_1Shot1_1(ByVal m_Suu As Integer)
        If m_Jiki_No = 1 Then
            If m_Back_No >= 1 And m_Back_No <= 10 Then
                If m_GameTime >= -201 And m_GameTime <= 6800 Then
                    If ch_Jiki1_1_Shot1_1_Active(m_Suu) = 0 Then
                        ' Every ship type spawns the shot 90 pixels right of and 10 below the
                        ' ship.
                        ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 120 - 30
                        ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py + 10
                        ch_Jiki1_1_Shot1_1_Stf(m_Suu) = 1
                        ch_Jiki1_1_Shot1_1_Drt(m_Suu) = 0
                        ' Ship type 1 gives every slot an angle of 0.
                        ch_Jiki1_1_Shot1_1_Dr(m_Suu) = 0
                        ch_Jiki1_1_Shot1_1_Active(m_Suu) = 1
                    End If
                End If
            End If
        End If
        If m_Jiki_No = 2 Then
            If m_Back_No >= 1 And m_Back_No <= 10 Then
                If m_GameTime >= -201 And m_GameTime <= 6800 Then
                    If ch_Jiki1_1_Shot1_1_Active(m_Suu) = 0 Then
                        ' Ship type 2 gives slots 0..149 an angle of 0 and slots from 150 up to
                        ' the shot MAX an angle of pi.
                        If m_Suu >= 0 And m_Suu <= 149 Then
                            ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 120 - 30
                            ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py + 10
                            ch_Jiki1_1_Shot1_1_Dr(m_Suu) = 0
                        End If
                        If m_Suu >= 150 And m_Suu <= 199 Then
                            ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 120 - 30
                            ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py + 10
                            ch_Jiki1_1_Shot1_1_Dr(m_Suu) = Math.PI
                        End If
                        If m_Suu >= 200 And m_Suu <= ch_Jiki1_1_Shot1_1_MAX Then
                            ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 120 - 30
                            ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py + 10
                            ch_Jiki1_1_Shot1_1_Dr(m_Suu) = Math.PI
                        End If
                        ch_Jiki1_1_Shot1_1_Stf(m_Suu) = 1
                        ch_Jiki1_1_Shot1_1_Drt(m_Suu) = 0
                        ch_Jiki1_1_Shot1_1_Active(m_Suu) = 1
                    End If
                End If
            End If
        End If
        If m_Jiki_No = 3 Then
            If m_Back_No >= 1 And m_Back_No <= 10 Then
                If m_GameTime >= -201 And m_GameTime <= 6800 Then
                    If ch_Jiki1_1_Shot1_1_Active(m_Suu) = 0 Then
                        ' Ship type 3 gives only slots 0..49 an angle of 0. Every higher slot up
                        ' to the shot MAX gets pi.
                        If m_Suu >= 0 And m_Suu <= 49 Then
                            ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 120 - 30
                            ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py + 10
                            ch_Jiki1_1_Shot1_1_Dr(m_Suu) = 0
                        End If
                        If m_Suu >= 50 And m_Suu <= 99 Then
                            ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 120 - 30
                            ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py + 10
                            ch_Jiki1_1_Shot1_1_Dr(m_Suu) = Math.PI
                        End If
                        If m_Suu >= 100 And m_Suu <= 149 Then
                            ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 120 - 30
                            ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py + 10
                            ch_Jiki1_1_Shot1_1_Dr(m_Suu) = Math.PI
                        End If
                        If m_Suu >= 150 And m_Suu <= 199 Then
                            ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 120 - 30
                            ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py + 10
                            ch_Jiki1_1_Shot1_1_Dr(m_Suu) = Math.PI
                        End If
                        If m_Suu >= 200 And m_Suu <= ch_Jiki1_1_Shot1_1_MAX Then
                            ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 120 - 30
                            ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py + 10
                            ch_Jiki1_1_Shot1_1_Dr(m_Suu) = Math.PI
                        End If
                        ch_Jiki1_1_Shot1_1_Stf(m_Suu) = 1
                        ch_Jiki1_1_Shot1_1_Drt(m_Suu) = 0
                        ch_Jiki1_1_Shot1_1_Active(m_Suu) = 1
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fires one volley, slots si, 50+si, 100+si, 150+si and 200+si (one from each 50-slot group),
    ''' but only on the step where Py_St equals 2*si.
    ''' </summary>
    Public Sub Set_Ptn_Jiki1_1Shot1_1_J1(ByVal si As Integer)
        If ch_Jiki1_1_Shot1_1_Py_St = 2 * si Then
            PutJiki1_1Shot1_1(0 + si)
            PutJiki1_1Shot1_1(50 + si)
            PutJiki1_1Shot1_1(100 + si)
            PutJiki1_1Shot1_1(150 + si)
            PutJiki1_1Shot1_1(200 + si)
        End If
    End Sub

    ''' <summary>
    ''' Runs only while Py_Ft is 1 and m_Jiki_No is 1, 2 or 3. Py_St is raised before the check, so
    ''' it ranges over 1..98.
    ''' </summary>
    Public Sub SetJiki1_1Shot1_1_J1()
        If ch_Jiki1_1_Shot1_1_Py_Ft = 1 Then
            If m_Jiki_No = 1 Or m_Jiki_No = 2 Or m_Jiki_No = 3 Then
                ch_Jiki1_1_Shot1_1_Py_St += 1
                ' The two ranges combined accept m_Back_No 1..9.
                If m_Back_No >= 1 And m_Back_No <= 9 Or m_Back_No >= 1 And m_Back_No <= 7 Then
                    ' At most one si matches per call. Even Py_St values 2..98 select si 1..49, so
                    ' a volley is fired every second call.
                    For iShot As Integer = 0 To ch_Jiki1_1_Shot1_1_MAX
                        Set_Ptn_Jiki1_1Shot1_1_J1(iShot)
                    Next
                    ' When Py_St reaches 98 (just after the si 49 volley), it wraps to 0 and the
                    ' cycle restarts on the next call.
                    If ch_Jiki1_1_Shot1_1_Py_St >= 98 Then
                        ch_Jiki1_1_Shot1_1_Py_St = 0
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both axis speeds of the shot get the same value.
    ''' </summary>
    Public Sub MovePtnJiki1_1Shot1_1_Scr1_1(ByVal Jst001 As Integer, ByVal Suuji1 As Integer)
        ch_Jiki1_1_Shot1_1_Dx(Jst001) = Suuji1
        ch_Jiki1_1_Shot1_1_Dy(Jst001) = Suuji1
    End Sub

    ''' <summary>
    ''' Converts a whole-degree angle to radians; for example, 90 gives pi/2.
    ''' </summary>
    Public Sub MovePtnJiki1_1Shot1_1_Dr1_1(ByVal Jst001 As Integer, ByVal Suuji1 As Integer)
        ch_Jiki1_1_Shot1_1_Dr(Jst001) = Suuji1 * Math.PI / 180
    End Sub

    ''' <summary>
    ''' Turns the shot according to its Drt counter. Frames 1..10 add Suuji1*18 degrees each and
    ''' frames 11..200 add Suuji1 degrees each. With Suuji1 1 that is 180 degrees in the first 10
    ''' frames, then 190 more by frame 200.
    ''' </summary>
    Public Sub MovePtnJiki1_1Shot1_1_Dr2_1(ByVal Jst001 As Integer, ByVal Suuji1 As Integer)
        If ch_Jiki1_1_Shot1_1_Drt(Jst001) >= 1 And ch_Jiki1_1_Shot1_1_Drt(Jst001) <= 10 Then
            ch_Jiki1_1_Shot1_1_Dr(Jst001) += Suuji1 * 18 * Math.PI / 180
        End If
        If ch_Jiki1_1_Shot1_1_Drt(Jst001) >= 11 And ch_Jiki1_1_Shot1_1_Drt(Jst001) <= 200 Then
            ch_Jiki1_1_Shot1_1_Dr(Jst001) += Suuji1 * 1 * Math.PI / 180
        End If
        ' This method only wraps Drt back to 0 at 201 and does not advance it.
        If ch_Jiki1_1_Shot1_1_Drt(Jst001) >= 201 Then
            ch_Jiki1_1_Shot1_1_Drt(Jst001) = 0
        End If
    End Sub

    ''' <summary>
    ''' Generalises the two-phase turn. Frames 1..5+Hasuu1 add KakuDo1 degrees each and frames
    ''' 6+Hasuu1..200 add KakuDo2 degrees, which may be fractional. For example, KakuDo1 10 and
    ''' Hasuu1 3 turn the shot 80 degrees over frames 1..8.
    ''' </summary>
    Public Sub MovePtnJiki1_1Shot1_1_Dr3_1(ByVal Jst001 As Integer, ByVal KakuDo1 As Integer, ByVal KakuDo2 As Double, ByVal Hasuu1 As Integer)
        If ch_Jiki1_1_Shot1_1_Drt(Jst001) >= 1 And ch_Jiki1_1_Shot1_1_Drt(Jst001) <= 5 + Hasuu1 Then
            ch_Jiki1_1_Shot1_1_Dr(Jst001) += KakuDo1 * Math.PI / 180
        End If
        If ch_Jiki1_1_Shot1_1_Drt(Jst001) >= 6 + Hasuu1 And ch_Jiki1_1_Shot1_1_Drt(Jst001) <= 200 Then
            ch_Jiki1_1_Shot1_1_Dr(Jst001) += KakuDo2 * Math.PI / 180
        End If
        ' Drt wraps to 0 at 201, the same as the Dr2_1 pattern.
        If ch_Jiki1_1_Shot1_1_Drt(Jst001) >= 201 Then
            ch_Jiki1_1_Shot1_1_Drt(Jst001) = 0
        End If
    End Sub

End Class
