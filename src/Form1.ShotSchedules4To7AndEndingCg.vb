' Drives per-tick enemy setup and drawing for backgrounds 4 to 7, and draws the ending onto a
' canvas bitmap passed in by the caller, all timed by the shared m_GameTime counter. Each
' Set_Move_Dan method acts only when m_Back_No equals its own number, so for a given background at
' most one of them does work on a tick. The ending runs in 200-tick windows: DisplayEndCg1_1
' covers ticks 8001–9000 and DisplayText_CdCg01 covers 9001–10600. Each of them paints a black
' fill and a backdrop, then passes a window offset to DisplayEndCg1_1_Ptn, DisplayCdCg1_1_1 or
' Draw_2DTextCg1_1_1, which turn it into a relative tick. Later draws cover earlier ones on the
' same canvas, so the order of calls decides the layering. The staff-roll methods draw only while
' m_Kz_Staff_Roll_On is 1, and they read the shared scroll position ch_StaffRoll1_1_Px and
' ch_StaffRoll1_1_Py.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '[Form1:共通]

    'ゲームの設定/ゲーム全体で使用する変数の定義 
    '画面の大きさ 

    '***********************************************************************
    'クラス名 　：なし 
    'メソッド名　：Set_Move_Dan4_1 
    'メソッド詳細：キャラクター(汎用)(敵１)の空間初期化（３Ｄシューティング画面） 
    '作成日時　：2021/9/25 
    '***********************************************************************
    Public Sub Set_Move_Dan4_1()
        '背景が３Ｄシューティング時 
        If m_Back_No = 4 Then
            'レベル３より出力 
            If m_Game_Level >= 3 Then
                ' Twenty slots, indices 0 to 19, are checked on each tick of background 4 at level
                ' 3 or above.
                For h As Integer = 0 To 19
                    ' A slot qualifies only from tick 200 through 6800 and while its ch_Teki1_1_Px
                    ' lies from 60 up to 100 short of B1280. For example, at tick 200 a slot with
                    ' Px 60 qualifies, while one with Px 59 does not.
                    If (m_GameTime >= 200 And m_GameTime <= 6800) And (ch_Teki1_1_Px(h) >= 60 And ch_Teki1_1_Px(h) <= B1280 - 100) Then
                        ' The setup routine depends on the background: 4 uses Val3, 5 uses Val4, 6
                        ' uses Val5 and 7 uses Val6. The index h limits each call to one slot.
                        SetTeki1_1_V1_Val3_0_0(h)  '空間初期化(３Ｄシューティングモード) 
                    End If
                Next
            End If
            ' Called on every tick of background 4 whatever the level or tick, unlike the setup
            ' call above, which needs level 3 or higher.
            MoveTeki1_1_V1_Val3_0_0()  '画面描画(３Ｄシューティングモード) 
        End If
    End Sub

    '***********************************************************************
    'クラス名 　：なし 
    'メソッド名　：Set_Move_Dan5_1 
    'メソッド詳細：キャラクター(汎用)(敵１)の空間初期化（３Ｄシューティング画面） 
    '作成日時　：2021/9/25 
    '***********************************************************************
    Public Sub Set_Move_Dan5_1()
        '背景が３Ｄシューティング時 
        If m_Back_No = 5 Then
            'レベル３より出力 
            If m_Game_Level >= 3 Then
                ' Same gating as Set_Move_Dan4_1, but for background 5.
                For h As Integer = 0 To 19
                    If (m_GameTime >= 200 And m_GameTime <= 6800) And (ch_Teki1_1_Px(h) >= 60 And ch_Teki1_1_Px(h) <= B1280 - 100) Then
                        ' Background 5 pairs with the Val4 setup routine.
                        SetTeki1_1_V1_Val4_0_0(h)  '空間初期化(３Ｄシューティングモード) 
                    End If
                Next
            End If
            ' Runs on every tick of background 5, whatever the level.
            MoveTeki1_1_V1_Val4_0_0()  '画面描画(３Ｄシューティングモード) 
        End If
    End Sub

    '***********************************************************************
    'クラス名 　：なし 
    'メソッド名　：Set_Move_Dan6_1 
    'メソッド詳細：キャラクター(汎用)(敵１)の空間初期化（３Ｄシューティング画面） 
    '作成日時　：2021/9/25 
    '***********************************************************************
    Public Sub Set_Move_Dan6_1()
        '背景が３Ｄシューティング時 
        If m_Back_No = 6 Then
            'レベル３より出力 
            If m_Game_Level >= 3 Then
                ' Same gating as Set_Move_Dan4_1, but for background 6.
                For h As Integer = 0 To 19
                    If (m_GameTime >= 200 And m_GameTime <= 6800) And (ch_Teki1_1_Px(h) >= 60 And ch_Teki1_1_Px(h) <= B1280 - 100) Then
                        SetTeki1_1_V1_Val5_0_0(h)  '空間初期化(３Ｄシューティングモード) 
                    End If
                Next
            End If
            ' Runs on every tick of background 6 and uses the Val5 routines.
            MoveTeki1_1_V1_Val5_0_0()  '画面描画(３Ｄシューティングモード) 
        End If
    End Sub

    '***********************************************************************
    'クラス名 　：なし 
    'メソッド名　：Set_Move_Dan7_1 
    'メソッド詳細：キャラクター(汎用)(敵１)の空間初期化（３Ｄシューティング画面） 
    '作成日時　：2021/9/25 
    '***********************************************************************
    Public Sub Set_Move_Dan7_1()
        '背景が３Ｄシューティング時 
        If m_Back_No = 7 Then
            'レベル３より出力 
            If m_Game_Level >= 3 Then
                ' Same gating as Set_Move_Dan4_1, but for background 7.
                For h As Integer = 0 To 19
                    If (m_GameTime >= 200 And m_GameTime <= 6800) And (ch_Teki1_1_Px(h) >= 60 And ch_Teki1_1_Px(h) <= B1280 - 100) Then
                        SetTeki1_1_V1_Val6_0_0(h)  '空間初期化(３Ｄシューティングモード) 
                    End If
                Next
            End If
            ' Runs on every tick of background 7 and uses the Val6 routines.
            MoveTeki1_1_V1_Val6_0_0()  '画面描画(３Ｄシューティングモード) 
        End If
    End Sub

    '***********************************************************************
    'クラス名 　：なし 
    'メソッド名　：DisplayEndCg1_1_Ptn 
    'メソッド詳細：エンディングCgを表示(同じ画面パターン) 
    '作成日時　：2021/9/25 
    '***********************************************************************
    Public Sub DisplayEndCg1_1_Ptn(ByVal CanvasWork As Bitmap, ByVal ImageCg As Image, ByVal Suu200 As Integer)
        ' Suu200 is the tick just before the window starts, so the three branches cover relative
        ' ticks 1–36, 37–163 and 164–200. Outside those ticks nothing is drawn.
        If m_GameTime >= 1 + Suu200 And m_GameTime <= 36 + Suu200 Then
            Dim g As Graphics
            Dim e1 As New System.Drawing.Drawing2D.Matrix
            ' With t = m_GameTime − (1 + Suu200), which runs from 0 to 35, the image spins 10
            ' degrees per tick about (640, 360) and reaches 350 degrees at t = 35.
            e1.RotateAt(10 * (m_GameTime - (1 + Suu200)), New Point(640, 360))
            g = Graphics.FromImage(CanvasWork)
            g.Transform = e1
            ' A width of 35.6t and a height of 20t keep a 16:9 box centred on (640, 360). At t = 0
            ' the size is zero. At t = 35 the box is 1246×700 at (17, 10), just short of the full
            ' size used by the next branch.
            g.DrawImage(ImageCg, CInt(640 - 17.8 * (m_GameTime - (1 + Suu200))), CInt(360 - 10 * (m_GameTime - (1 + Suu200))), CInt(35.6 * (m_GameTime - (1 + Suu200))), 20 * (m_GameTime - (1 + Suu200)))
            ' Each branch creates and disposes its own Graphics and Matrix, so a rotation never
            ' carries over to a later draw on the canvas.
            g.Dispose()
            e1.Dispose()
        End If
        ' For the middle span the image is drawn unrotated over the whole B1280×B720 canvas.
        If m_GameTime >= 37 + Suu200 And m_GameTime <= 163 + Suu200 Then
            Dim g As Graphics
            g = Graphics.FromImage(CanvasWork)
            g.DrawImage(ImageCg, 0, 0, B1280, B720)
            g.Dispose()
        End If
        If m_GameTime >= 164 + Suu200 And m_GameTime <= 200 + Suu200 Then
            Dim g As Graphics
            Dim e1 As New System.Drawing.Drawing2D.Matrix
            ' This mirrors the opening: t restarts at 0 on relative tick 164, and the rotation
            ' turns the other way at −10 degrees per tick.
            e1.RotateAt(-10 * (m_GameTime - (164 + Suu200)), New Point(640, 360))
            g = Graphics.FromImage(CanvasWork)
            g.Transform = e1
            ' The box starts as the full canvas at t = 0. Each tick it shrinks by 35.6 by 20 while
            ' its corner moves in by 17.8 and 10. For example, t = 10 gives origin (178, 100) and
            ' a size of B1280−356 by B720−200.
            g.DrawImage(ImageCg, CInt(17.8 * (m_GameTime - (164 + Suu200))), CInt(10 * (m_GameTime - (164 + Suu200))), CInt(B1280 - 35.6 * (m_GameTime - (164 + Suu200))), B720 - 20 * (m_GameTime - (164 + Suu200)))
            g.Dispose()
            e1.Dispose()
        End If
    End Sub

    '***********************************************************************
    'クラス名 　：なし 
    'メソッド名　：DisplayEndCg1_1 
    'メソッド詳細：エンディングCgを表示 
    '作成日時　：2021/9/17 
    '***********************************************************************
    Public Sub DisplayEndCg1_1(ByVal CanvasWork As Bitmap)
        ' The whole ending draws only for background numbers 1 to 7.
        If m_Back_No >= 1 And m_Back_No <= 7 Then
            ' The black fill spans all 1000 ending ticks and runs before the backdrops below, so
            ' each backdrop is drawn over black.
            If m_GameTime >= 8000 + 1 And m_GameTime <= 8000 + 1000 Then
                Dim g As Graphics
                g = Graphics.FromImage(CanvasWork)
                g.FillRectangle(Brushes.Black, 0, 0, B1280, B720)
                g.Dispose()
            End If
            ' Five back-to-back 200-tick windows follow. Each one paints a full-canvas PicAmi
            ' backdrop first and its foreground second, so the foreground ends up on top.
            If m_GameTime >= 8000 + 1 And m_GameTime <= 8000 + 200 Then
                Dim g As Graphics
                g = Graphics.FromImage(CanvasWork)
                g.DrawImage(PicAmi0_0_0.Image, 0, 0, B1280, B720)
                g.Dispose()
                ' Each window passes its start tick minus one, here 8000 for 8001–8200, so the
                ' callee sees relative ticks 1 to 200.
                Draw_2DTextCg1_1_1(CanvasWork, PicTx1_2DShootingCg00.Image, 8000)
            End If
            If m_GameTime >= 8000 + 201 And m_GameTime <= 8000 + 400 Then
                Dim g As Graphics
                g = Graphics.FromImage(CanvasWork)
                g.DrawImage(PicAmi1_0_0.Image, 0, 0, B1280, B720)
                g.Dispose()
                ' Relative tick 1 falls on 8201. The CG spins in until 8236, holds until 8363 and
                ' spins out by 8400.
                DisplayEndCg1_1_Ptn(CanvasWork, PicEndCg01.Image, 8200)
            End If
            If m_GameTime >= 8000 + 401 And m_GameTime <= 8000 + 600 Then
                Dim g As Graphics
                g = Graphics.FromImage(CanvasWork)
                g.DrawImage(PicAmi2_0_0.Image, 0, 0, B1280, B720)
                g.Dispose()
                DisplayEndCg1_1_Ptn(CanvasWork, PicEndCg02.Image, 8400)
            End If
            If m_GameTime >= 8000 + 601 And m_GameTime <= 8000 + 800 Then
                Dim g As Graphics
                g = Graphics.FromImage(CanvasWork)
                g.DrawImage(PicAmi3_0_0.Image, 0, 0, B1280, B720)
                g.Dispose()
                DisplayEndCg1_1_Ptn(CanvasWork, PicEndCg03.Image, 8600)
            End If
            If m_GameTime >= 8000 + 801 And m_GameTime <= 8000 + 1000 Then
                Dim g As Graphics
                g = Graphics.FromImage(CanvasWork)
                g.DrawImage(PicAmi4_0_0.Image, 0, 0, B1280, B720)
                g.Dispose()
                ' The last window pairs the final backdrop with a text CG instead of a spinning
                ' picture.
                Draw_2DTextCg1_1_1(CanvasWork, PicTx1_EndCg00.Image, 8800)
            End If
        End If
    End Sub

    '***********************************************************************
    'クラス名 　：なし 
    'メソッド名　：DisplayCdCg1_1_1 
    'メソッド詳細：クレジットCgを表示 
    '作成日時　：2021/9/13 
    '***********************************************************************
    Public Sub DisplayCdCg1_1_1(ByVal CanvasWork As Bitmap, ByVal ImageCg1 As Image, ByVal ImageCg2 As Image,
                                ByVal Suu200 As Integer, ByVal M_St As Integer)
        ' ImageCg2 is painted first so that ImageCg1, drawn later in the same call, covers it.
        ' ImageCg2 sits in the fixed 600×600 box at (340, 60) from relative tick 37 through 164.
        If m_GameTime >= 37 + Suu200 And m_GameTime <= 164 + Suu200 Then
            Dim g As Graphics
            g = Graphics.FromImage(CanvasWork)
            g.DrawImage(ImageCg2, 340, 60, 600, 600)
            g.Dispose()
        End If
        ' Relative tick 164 falls in both this range and the one above, so on that tick ImageCg2
        ' is drawn twice in the same box, the second time with zero rotation.
        If m_GameTime >= 164 + Suu200 And m_GameTime <= 200 + Suu200 Then
            Dim g As Graphics
            Dim e1 As New System.Drawing.Drawing2D.Matrix
            e1.RotateAt(-10 * (m_GameTime - (164 + Suu200)), New Point(640, 360))
            g = Graphics.FromImage(CanvasWork)
            g.Transform = e1
            ' The 600-pixel square shrinks by 16.6 per tick while its corner moves 8.3 per tick,
            ' which keeps it centred on (640, 360). At t = 36 it is about 2 pixels wide at (639,
            ' 359).
            g.DrawImage(ImageCg2, CInt(340 + 8.3 * (m_GameTime - (164 + Suu200))), CInt(60 + 8.3 * (m_GameTime - (164 + Suu200))), CInt(600 - 16.6 * (m_GameTime - (164 + Suu200))), CInt(600 - 16.6 * (m_GameTime - (164 + Suu200))))
            g.Dispose()
            e1.Dispose()
        End If
        ' ImageCg1 grows from the centre while turning 10 degrees per tick over relative ticks
        ' 1–36.
        If m_GameTime >= 1 + Suu200 And m_GameTime <= 36 + Suu200 Then
            Dim g As Graphics
            Dim e1 As New System.Drawing.Drawing2D.Matrix
            e1.RotateAt(10 * (m_GameTime - (1 + Suu200)), New Point(640, 360))
            g = Graphics.FromImage(CanvasWork)
            g.Transform = e1
            ' At t = 35 the square is 581 pixels wide at about (350, 70). On the next tick it
            ' snaps to 600 pixels at (340, 60).
            g.DrawImage(ImageCg1, CInt(640 - 8.3 * (m_GameTime - (1 + Suu200))), CInt(360 - 8.3 * (m_GameTime - (1 + Suu200))), CInt(16.6 * (m_GameTime - (1 + Suu200))), CInt(16.6 * (m_GameTime - (1 + Suu200))))
            g.Dispose()
            e1.Dispose()
        End If
        ' For relative ticks 37–50 ImageCg1 sits exactly over ImageCg2 and hides it.
        If m_GameTime >= 37 + Suu200 And m_GameTime <= 50 + Suu200 Then
            Dim g As Graphics
            g = Graphics.FromImage(CanvasWork)
            g.DrawImage(ImageCg1, 340, 60, 600, 600)
            g.Dispose()
        End If
        ' Over ticks 51–70 ImageCg1 slides away and uncovers ImageCg2, in a direction set by M_St:
        ' 0 left, 1 up, 2 right, 3 down. Any other value draws nothing here, so ImageCg1
        ' disappears at tick 51.
        If m_GameTime >= 51 + Suu200 And m_GameTime <= 70 + Suu200 Then
            If M_St = 0 Then
                Dim g As Graphics
                g = Graphics.FromImage(CanvasWork)
                ' It moves 70 pixels per tick. At relative tick 70 (t = 19) x is −990, so the
                ' 600-wide image is fully past the left edge.
                g.DrawImage(ImageCg1, 340 - 70 * (m_GameTime - (51 + Suu200)), 60, 600, 600)
                g.Dispose()
            End If
            If M_St = 1 Then
                Dim g As Graphics
                g = Graphics.FromImage(CanvasWork)
                ' It moves 50 pixels per tick. At t = 19 y is −890, which puts the image's bottom
                ' edge at −290, above the top.
                g.DrawImage(ImageCg1, 340, 60 - 50 * (m_GameTime - (51 + Suu200)), 600, 600)
                g.Dispose()
            End If
            If M_St = 2 Then
                Dim g As Graphics
                g = Graphics.FromImage(CanvasWork)
                g.DrawImage(ImageCg1, 340 + 70 * (m_GameTime - (51 + Suu200)), 60, 600, 600)
                g.Dispose()
            End If
            If M_St = 3 Then
                Dim g As Graphics
                g = Graphics.FromImage(CanvasWork)
                g.DrawImage(ImageCg1, 340, 60 + 50 * (m_GameTime - (51 + Suu200)), 600, 600)
                g.Dispose()
            End If
        End If
    End Sub

    '***********************************************************************
    'クラス名 　：なし 
    'メソッド名　：DisplayText_CdCg01 
    'メソッド詳細：テキストを表示/クレジットCg01(1/2) 
    '作成日時　：2021/9/18 
    '***********************************************************************
    Public Sub DisplayText_CdCg01(ByVal CanvasWork As Bitmap)
        If m_Back_No >= 1 And m_Back_No <= 7 Then
            ' Across all 1600 credit ticks the canvas is cleared to black and then covered with
            ' the PicAmi4_0_0 backdrop, the same one used in the ending's last window.
            If m_GameTime >= 9000 + 1 And m_GameTime <= 9000 + 1600 Then
                Dim g As Graphics
                g = Graphics.FromImage(CanvasWork)
                g.FillRectangle(Brushes.Black, 0, 0, B1280, B720)
                g.Dispose()

                g = Graphics.FromImage(CanvasWork)
                g.DrawImage(PicAmi4_0_0.Image, 0, 0, B1280, B720)
                g.Dispose()
            End If
            ' An opening text CG fills 9001–9200. Six credit windows follow, then a closing text
            ' window at 10401–10600.
            If m_GameTime >= 9000 + 1 And m_GameTime <= 9000 + 200 Then
                Draw_2DTextCg1_1_1(CanvasWork, PicTx1_CdCg00.Image, 9000)
            End If
            If m_GameTime >= 9000 + 201 And m_GameTime <= 9000 + 400 Then
                ' Each credit window passes its start tick minus one as the offset. M_St cycles 0,
                ' 1, 2, 3, 0, 1, so the front picture exits left, up, right, down, then left and
                ' up again.
                DisplayCdCg1_1_1(CanvasWork, PicCdCg00.Image, PicCdCg03.Image, 9200, 0)
            End If
            If m_GameTime >= 9000 + 401 And m_GameTime <= 9000 + 600 Then
                DisplayCdCg1_1_1(CanvasWork, PicCdCg02.Image, PicCdCg01.Image, 9400, 1)
            End If
            If m_GameTime >= 9000 + 601 And m_GameTime <= 9000 + 800 Then
                DisplayCdCg1_1_1(CanvasWork, PicCdCg04.Image, PicCdCg07.Image, 9600, 2)
            End If
            If m_GameTime >= 9000 + 801 And m_GameTime <= 9000 + 1000 Then
                DisplayCdCg1_1_1(CanvasWork, PicCdCg06.Image, PicCdCg05.Image, 9800, 3)
            End If
            If m_GameTime >= 9000 + 1001 And m_GameTime <= 9000 + 1200 Then
                DisplayCdCg1_1_1(CanvasWork, PicCdCg08.Image, PicCdCg11.Image, 10000, 0)
            End If
            If m_GameTime >= 9000 + 1201 And m_GameTime <= 9000 + 1400 Then
                DisplayCdCg1_1_1(CanvasWork, PicCdCg10.Image, PicCdCg09.Image, 10200, 1)
            End If
            If m_GameTime >= 9000 + 1401 And m_GameTime <= 9000 + 1600 Then
                ' Offset 10400 makes relative tick 1 fall on 10401.
                Draw_2DTextCg1_1_1(CanvasWork, PicTx1_EndCd00.Image, 10400)
            End If
        End If
    End Sub

    '***********************************************************************
    'クラス名 　：なし 
    'メソッド名　：Draw_Kz_Stf1_0 
    'メソッド詳細：エンディングスタッフロールを描画 
    '作成日時　：2021/9/17 
    '***********************************************************************
    Public Sub Draw_Kz_Stf1_0(ByVal CanvasWork As Bitmap, ByVal ImageCg1 As Image)
        ' Nothing is drawn unless m_Kz_Staff_Roll_On is exactly 1.
        If m_Kz_Staff_Roll_On = 1 Then
            Dim R0 As New Random()  '乱数発生 
            '文字列のモノトーン、白文字と黒枠を表示 
            For h As Integer = 0 To 12
                ' Entry h rests at Py + 160h and shakes only while that value lies from 160 to
                ' 320. For example, Py = −400 puts entry 4 at 240, so only entry 4 shakes. At the
                ' exact bounds two neighbours both qualify: Py + 160h = 320 also puts entry h−1 at
                ' 160.
                If ch_StaffRoll1_1_Py >= 160 - 160 * h And ch_StaffRoll1_1_Py <= 320 - 160 * h Then
                    Dim g As Graphics
                    g = Graphics.FromImage(CanvasWork)
                    ' Each axis gets R0.Next(20) − R0.Next(20), a value from −19 to 19, so the
                    ' shaking entry jitters by up to 19 pixels around its resting spot.
                    g.DrawImage(ImageCg1, CInt(ch_StaffRoll1_1_Px - 177 + R0.Next(20) - R0.Next(20)), CInt(ch_StaffRoll1_1_Py + 160 * h + (-54 + 6) + R0.Next(20) - R0.Next(20)), 360, 120)
                    g.Dispose()
                Else
                    Dim g As Graphics
                    g = Graphics.FromImage(CanvasWork)
                    ' A still entry is drawn as a 360×120 image at x = Px − 177 and y = Py + 160h
                    ' − 48. The 13 entries, h 0 to 12, stand 160 pixels apart.
                    g.DrawImage(ImageCg1, CInt(ch_StaffRoll1_1_Px - 177), CInt(ch_StaffRoll1_1_Py + 160 * h + (-54 + 6)), 360, 120)
                    g.Dispose()
                End If
            Next
        End If
    End Sub

    '***********************************************************************
    'クラス名 　：なし 
    'メソッド名　：Draw_Kz_Stf2_0 
    'メソッド詳細：エンディングスタッフロールを描画 
    '作成日時　：2021/9/17 
    '***********************************************************************
    Public Sub Draw_Kz_Stf2_0(ByVal CanvasWork As Bitmap, ByVal ImageCg1 As Image)
        ' The body matches Draw_Kz_Stf1_0 line for line, with the same shake band, jitter and
        ' 13-entry spacing.
        If m_Kz_Staff_Roll_On = 1 Then
            Dim R0 As New Random()  '乱数発生 
            '文字列のモノトーン、白文字と黒枠を表示 
            For h As Integer = 0 To 12
                If ch_StaffRoll1_1_Py >= 160 - 160 * h And ch_StaffRoll1_1_Py <= 320 - 160 * h Then
                    Dim g As Graphics
                    g = Graphics.FromImage(CanvasWork)
                    g.DrawImage(ImageCg1, CInt(ch_StaffRoll1_1_Px - 177 + R0.Next(20) - R0.Next(20)), CInt(ch_StaffRoll1_1_Py + 160 * h + (-54 + 6) + R0.Next(20) - R0.Next(20)), 360, 120)
                    g.Dispose()
                Else
                    Dim g As Graphics
                    g = Graphics.FromImage(CanvasWork)
                    g.DrawImage(ImageCg1, CInt(ch_StaffRoll1_1_Px - 177), CInt(ch_StaffRoll1_1_Py + 160 * h + (-54 + 6)), 360, 120)
                    g.Dispose()
                End If
            Next
        End If
    End Sub

    '***********************************************************************
    'クラス名 　：なし 
    'メソッド名　：Draw_Kz_Stf3_0 
    'メソッド詳細：エンディングスタッフロールを描画 
    '作成日時　：2021/9/17 
    '***********************************************************************
    Public Sub Draw_Kz_Stf3_0(ByVal CanvasWork As Bitmap, ByVal ImageCg1 As Image)
        ' The body matches Draw_Kz_Stf1_0 line for line, so any change to the layout has to be
        ' repeated in all three methods to keep them alike.
        If m_Kz_Staff_Roll_On = 1 Then
            Dim R0 As New Random()  '乱数発生 
            '文字列のモノトーン、白文字と黒枠を表示 
            For h As Integer = 0 To 12
                If ch_StaffRoll1_1_Py >= 160 - 160 * h And ch_StaffRoll1_1_Py <= 320 - 160 * h Then
                    Dim g As Graphics
                    g = Graphics.FromImage(CanvasWork)
                    g.DrawImage(ImageCg1, CInt(ch_StaffRoll1_1_Px - 177 + R0.Next(20) - R0.Next(20)), CInt(ch_StaffRoll1_1_Py + 160 * h + (-54 + 6) + R0.Next(20) - R0.Next(20)), 360, 120)
                    g.Dispose()
                Else
                    Dim g As Graphics
                    g = Graphics.FromImage(CanvasWork)
                    g.DrawImage(ImageCg1, CInt(ch_StaffRoll1_1_Px - 177), CInt(ch_StaffRoll1_1_Py + 160 * h + (-54 + 6)), 360, 120)
                    g.Dispose()
                End If
            Next
        End If
    End Sub

End Class
