' Moves and draws the player's ship for one frame. MoveJiki1_1 runs a timeline keyed to m_GameTime
' and m_Back_No: it places the ship off screen, slides it in, hands movement to the key calls from
' frame 201, then speeds it away after frame 7000. Along the way it sets the option positions and
' the flame and blink counters. DisplayJiki1_1_1 reads those same ch_Jiki1_1_* fields to paint the
' ship onto a canvas bitmap, and it also advances the hit count that takes a life and sets the
' game-over state. InitJiki1_1_Bakuhatuen1_1_0 returns the explosion arrays to an inactive,
' off-screen state.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '　「ch_Jiki1_1」自機

    '　「Jiki1_1_Bakuhatuen1_1_0」番号

#Region "Windows フォーム デザイナーで生成されたコード"

#End Region

    ''' <summary>
    ''' Runs once per frame and works only through form fields: it reads m_GameTime, m_Back_No,
    ''' m_Jiki_No and Tenmetu, and writes position, speed, option positions and animation counters.
    ''' Each block tests an exact frame or an inclusive frame range, so moving a boundary shifts
    ''' where one phase hands over to the next.
    ''' </summary>
    Public Sub MoveJiki1_1()

        '　オープニング

        If m_Back_No = 0 Then

            ' With m_Back_No = 0, only frame -400 resets the ship: it is parked at x = -200,
            ' speeds, flame, hit and blink counters are cleared, and Active is set to 1.
            If m_GameTime = -400 Then
                ch_Jiki1_1_Px = -200
                ch_Jiki1_1_Py = 330
                ch_Jiki1_1_Dx = 0
                ch_Jiki1_1_Dy = 0

                ch_Jiki1_1_Sx1_1 = 0
                ch_Jiki1_1_Sx1_2 = 0
                ch_Jiki1_1_Sy1_1 = 0
                ch_Jiki1_1_Sy1_2 = 0

                ch_Jiki1_1_BkfCt1_1 = 0
                ch_Jiki1_1_BkfCnt1_1 = 0

                ch_Jiki1_1_BonBon = 0
                ch_Jiki1_1_BonBon_Cnt = 0
                ch_Jiki1_1_BonBon2 = 0
                ch_Jiki1_1_BonBon2_Cnt = 0

                ch_Jiki1_1_Acnt = 0
                ch_Jiki1_1_Acn = 0
                ch_Jiki1_1_Active = 1
            End If

        End If


        If m_Back_No >= 1 Then

            ' For m_Back_No of 1 or more, frame 200 resets the same fields and sets Active to 1
            ' whatever it held. The x of 100 set here does not last the frame when m_Back_No is 1
            ' to 10, because the frame-200 checks further down overwrite it with -800.
            If m_GameTime = 200 Then
                ch_Jiki1_1_Px = 100
                ch_Jiki1_1_Py = 330
                ch_Jiki1_1_Dx = 0
                ch_Jiki1_1_Dy = 0

                ch_Jiki1_1_Sx1_1 = 0
                ch_Jiki1_1_Sx1_2 = 0
                ch_Jiki1_1_Sy1_1 = 0
                ch_Jiki1_1_Sy1_2 = 0

                ch_Jiki1_1_BkfCt1_1 = 0
                ch_Jiki1_1_BkfCnt1_1 = 0

                ch_Jiki1_1_BonBon = 0
                ch_Jiki1_1_BonBon_Cnt = 0
                ch_Jiki1_1_BonBon2 = 0
                ch_Jiki1_1_BonBon2_Cnt = 0

                ch_Jiki1_1_Acnt = 0
                ch_Jiki1_1_Acn = 0
                ch_Jiki1_1_Active = 1
            End If

        End If

        ' Any Active of 1 or more runs the movement, including the 2 that DisplayJiki1_1_1 sets
        ' when lives reach zero.
        If ch_Jiki1_1_Active >= 1 Then

            '　ゲーム開始時

            If m_Back_No >= 1 And m_Back_No <= 7 Then

                ' Frame -401 places the ship at x = -200, and the range below adds 10 on that same
                ' frame, so the ship first shows at -190. Over the 102 frames -401..-300 it gains
                ' 1020 and ends near x = 820. No edge clamp stops it, because the clamps below
                ' start only at frame 201.
                If m_GameTime = -401 Then
                    ch_Jiki1_1_Px = -200
                    ch_Jiki1_1_Py = 330
                    ch_Jiki1_1_Dx = 10
                End If

                If m_GameTime >= -401 And m_GameTime <= -300 Then
                    ch_Jiki1_1_Dx = 10

                    ch_Jiki1_1_Px += ch_Jiki1_1_Dx
                    ch_Jiki1_1_Py += ch_Jiki1_1_Dy
                End If

                ' A second pass at 12 per frame over the 140 frames 60..199 moves the ship 1680
                ' pixels from wherever the opening left it.
                If m_GameTime >= 60 And m_GameTime <= 199 Then
                    ch_Jiki1_1_Dx = 12

                    ch_Jiki1_1_Px += ch_Jiki1_1_Dx
                    ch_Jiki1_1_Py += ch_Jiki1_1_Dy
                End If

                ' At frame 200 the ship jumps back to x = -800, so the entry slide below starts
                ' off screen.
                If m_GameTime = 200 Then
                    ch_Jiki1_1_Px = -800
                    ch_Jiki1_1_Py = 330
                End If
            End If

            If m_Back_No >= 1 And m_Back_No <= 10 Or m_Back_No >= 1 And m_Back_No <= 7 Then

                If m_GameTime = 200 Then
                    ch_Jiki1_1_Px = -800
                    ch_Jiki1_1_Py = 330
                End If

                ' Dx is held at 17 for frames 201..260, and the add in the normal-processing block
                ' applies it. If Dx keeps that value, 60 additions take x from -800 to 220. Frame
                ' 261 then zeroes Dx, and 261 is also the first frame of the x = 0 left clamp, so
                ' the slide through negative x is not cut short.
                If m_GameTime >= 201 And m_GameTime <= 260 Then
                    If m_Back_No >= 1 And m_Back_No <= 10 Or m_Back_No >= 1 And m_Back_No <= 7 Then
                        ch_Jiki1_1_Dx = 17
                    End If
                End If

                If m_GameTime = 261 Then
                    ch_Jiki1_1_Dx = 0
                End If

            End If


            '　オプション固定

            If m_Back_No >= 1 And m_Back_No <= 6 Or m_Back_No >= 1 And m_Back_No <= 7 Then

                ' Options are recomputed from the ship's current x, y every frame, so they move
                ' with it. m_Jiki_No 2 fills option slots 0 and 1; m_Jiki_No 3 fills slots 0 to 3.
                If m_GameTime >= -401 And m_GameTime <= 6800 Then

                    If m_Jiki_No = 2 Then

                        '　オプションをそろえる

                        If m_GameTime >= -401 And m_GameTime <= 300 Then
                            ' Up to frame 300 both options sit stacked at one point, 30 right and
                            ' 15 down from the ship.
                            ch_Jiki1_1_Op1_1_Px(0) = ch_Jiki1_1_Px + 30
                            ch_Jiki1_1_Op1_1_Py(0) = ch_Jiki1_1_Py + 15

                            ch_Jiki1_1_Op1_1_Px(1) = ch_Jiki1_1_Px + 30
                            ch_Jiki1_1_Op1_1_Py(1) = ch_Jiki1_1_Py + 15
                        End If

                        ' Frames 301..400 spread the options apart by one pixel per frame each
                        ' way, reaching 99 above and below the center line at frame 400. Frames
                        ' 401..500 then hold them at exactly 100.
                        If m_GameTime >= 301 And m_GameTime <= 400 Then
                            ch_Jiki1_1_Op1_1_Px(0) = ch_Jiki1_1_Px + 30
                            ch_Jiki1_1_Op1_1_Py(0) = ch_Jiki1_1_Py + 15 - (m_GameTime - 301)

                            ch_Jiki1_1_Op1_1_Px(1) = ch_Jiki1_1_Px + 30
                            ch_Jiki1_1_Op1_1_Py(1) = ch_Jiki1_1_Py + 15 + (m_GameTime - 301)
                        End If

                        If m_GameTime >= 401 And m_GameTime <= 500 Then
                            ch_Jiki1_1_Op1_1_Px(0) = ch_Jiki1_1_Px + 30
                            ch_Jiki1_1_Op1_1_Py(0) = ch_Jiki1_1_Py + 15 - 100

                            ch_Jiki1_1_Op1_1_Px(1) = ch_Jiki1_1_Px + 30
                            ch_Jiki1_1_Op1_1_Py(1) = ch_Jiki1_1_Py + 15 + 100
                        End If

                        If m_GameTime >= 501 And m_GameTime <= 5200 Then
                            ' From frame 501 each option circles its parked point with radius 16
                            ' at 3 degrees per frame, one turn every 120 frames. Slot 1 uses the
                            ' negated angle, so it turns the other way and mirrors slot 0
                            ' vertically.
                            ch_Jiki1_1_Op1_1_Px(0) = ch_Jiki1_1_Px + 30 + 16 * Math.Cos(3 * (m_GameTime - 501) * Math.PI / 180)
                            ch_Jiki1_1_Op1_1_Py(0) = ch_Jiki1_1_Py + 15 - 100 + 16 * Math.Sin(3 * (m_GameTime - 501) * Math.PI / 180)

                            ch_Jiki1_1_Op1_1_Px(1) = ch_Jiki1_1_Px + 30 + 16 * Math.Cos(-3 * (m_GameTime - 501) * Math.PI / 180)
                            ch_Jiki1_1_Op1_1_Py(1) = ch_Jiki1_1_Py + 15 + 100 + 16 * Math.Sin(-3 * (m_GameTime - 501) * Math.PI / 180)
                        End If

                        If m_GameTime >= 5201 And m_GameTime <= 5300 Then
                            ' Frames 5201..5300 fix the circle angle to a constant and move the
                            ' options back toward the center line by one pixel per frame, from 100
                            ' to 1 off center at frame 5300.
                            ch_Jiki1_1_Op1_1_Px(0) = ch_Jiki1_1_Px + 30 + 10 * Math.Cos(492.1828490624009)
                            ch_Jiki1_1_Op1_1_Py(0) = ch_Jiki1_1_Py + 15 - 100 + (m_GameTime - 5201) + 10 * Math.Sin(492.1828490624009)

                            ch_Jiki1_1_Op1_1_Px(1) = ch_Jiki1_1_Px + 30 + 10 * Math.Cos(-492.1828490624009)
                            ch_Jiki1_1_Op1_1_Py(1) = ch_Jiki1_1_Py + 15 + 100 - (m_GameTime - 5201) + 10 * Math.Sin(-492.1828490624009)
                        End If

                        ' From 5301 to 6800 both options are stacked again on the starting point.
                        If m_GameTime >= 5301 And m_GameTime <= 6800 Then
                            ch_Jiki1_1_Op1_1_Px(0) = ch_Jiki1_1_Px + 30
                            ch_Jiki1_1_Op1_1_Py(0) = ch_Jiki1_1_Py + 15

                            ch_Jiki1_1_Op1_1_Px(1) = ch_Jiki1_1_Px + 30
                            ch_Jiki1_1_Op1_1_Py(1) = ch_Jiki1_1_Py + 15
                        End If

                    End If

                    '　ニーナの場合

                    If m_Jiki_No = 3 Then


                        If m_GameTime >= -401 And m_GameTime <= 300 Then
                            ch_Jiki1_1_Op1_1_Px(0) = ch_Jiki1_1_Px + 30
                            ch_Jiki1_1_Op1_1_Py(0) = ch_Jiki1_1_Py + 15

                            ch_Jiki1_1_Op1_1_Px(1) = ch_Jiki1_1_Px + 30
                            ch_Jiki1_1_Op1_1_Py(1) = ch_Jiki1_1_Py + 15

                            ' Slots 2 and 3 sit at the ship's own x and follow the same phases at
                            ' twice the spread. They move 2 pixels per frame in 301..400, reaching
                            ' 198, and are then held at 200. After that they circle at 6 degrees
                            ' per frame, one turn every 60 frames.
                            ch_Jiki1_1_Op1_1_Px(2) = ch_Jiki1_1_Px + 0
                            ch_Jiki1_1_Op1_1_Py(2) = ch_Jiki1_1_Py + 15

                            ch_Jiki1_1_Op1_1_Px(3) = ch_Jiki1_1_Px + 0
                            ch_Jiki1_1_Op1_1_Py(3) = ch_Jiki1_1_Py + 15
                        End If

                        If m_GameTime >= 301 And m_GameTime <= 400 Then
                            ch_Jiki1_1_Op1_1_Px(0) = ch_Jiki1_1_Px + 30
                            ch_Jiki1_1_Op1_1_Py(0) = ch_Jiki1_1_Py + 15 - (m_GameTime - 301)

                            ch_Jiki1_1_Op1_1_Px(1) = ch_Jiki1_1_Px + 30
                            ch_Jiki1_1_Op1_1_Py(1) = ch_Jiki1_1_Py + 15 + (m_GameTime - 301)

                            ch_Jiki1_1_Op1_1_Px(2) = ch_Jiki1_1_Px + 0
                            ch_Jiki1_1_Op1_1_Py(2) = ch_Jiki1_1_Py + 15 - 2 * (m_GameTime - 301)

                            ch_Jiki1_1_Op1_1_Px(3) = ch_Jiki1_1_Px + 0
                            ch_Jiki1_1_Op1_1_Py(3) = ch_Jiki1_1_Py + 15 + 2 * (m_GameTime - 301)
                        End If

                        If m_GameTime >= 401 And m_GameTime <= 500 Then
                            ch_Jiki1_1_Op1_1_Px(0) = ch_Jiki1_1_Px + 30
                            ch_Jiki1_1_Op1_1_Py(0) = ch_Jiki1_1_Py + 15 - 100

                            ch_Jiki1_1_Op1_1_Px(1) = ch_Jiki1_1_Px + 30
                            ch_Jiki1_1_Op1_1_Py(1) = ch_Jiki1_1_Py + 15 + 100

                            ch_Jiki1_1_Op1_1_Px(2) = ch_Jiki1_1_Px + 0
                            ch_Jiki1_1_Op1_1_Py(2) = ch_Jiki1_1_Py + 15 - 200

                            ch_Jiki1_1_Op1_1_Px(3) = ch_Jiki1_1_Px + 0
                            ch_Jiki1_1_Op1_1_Py(3) = ch_Jiki1_1_Py + 15 + 200
                        End If

                        If m_GameTime >= 501 And m_GameTime <= 5200 Then
                            ch_Jiki1_1_Op1_1_Px(0) = ch_Jiki1_1_Px + 30 + 16 * Math.Cos(3 * (m_GameTime - 501) * Math.PI / 180)
                            ch_Jiki1_1_Op1_1_Py(0) = ch_Jiki1_1_Py + 15 - 100 + 16 * Math.Sin(3 * (m_GameTime - 501) * Math.PI / 180)

                            ch_Jiki1_1_Op1_1_Px(1) = ch_Jiki1_1_Px + 30 + 16 * Math.Cos(-3 * (m_GameTime - 501) * Math.PI / 180)
                            ch_Jiki1_1_Op1_1_Py(1) = ch_Jiki1_1_Py + 15 + 100 + 16 * Math.Sin(-3 * (m_GameTime - 501) * Math.PI / 180)

                            ch_Jiki1_1_Op1_1_Px(2) = ch_Jiki1_1_Px + 0 + 16 * Math.Cos(6 * (m_GameTime - 501) * Math.PI / 180)
                            ch_Jiki1_1_Op1_1_Py(2) = ch_Jiki1_1_Py + 15 - 200 + 16 * Math.Sin(6 * (m_GameTime - 501) * Math.PI / 180)

                            ch_Jiki1_1_Op1_1_Px(3) = ch_Jiki1_1_Px + 0 + 16 * Math.Cos(-6 * (m_GameTime - 501) * Math.PI / 180)
                            ch_Jiki1_1_Op1_1_Py(3) = ch_Jiki1_1_Py + 15 + 200 + 16 * Math.Sin(-6 * (m_GameTime - 501) * Math.PI / 180)
                        End If

                        If m_GameTime >= 5201 And m_GameTime <= 5300 Then
                            ch_Jiki1_1_Op1_1_Px(0) = ch_Jiki1_1_Px + 30 + 10 * Math.Cos(246.09142453120046)
                            ch_Jiki1_1_Op1_1_Py(0) = ch_Jiki1_1_Py + 15 - 100 + (m_GameTime - 5201) + 10 * Math.Sin(246.09142453120046)

                            ch_Jiki1_1_Op1_1_Px(1) = ch_Jiki1_1_Px + 30 + 10 * Math.Cos(-246.09142453120046)
                            ch_Jiki1_1_Op1_1_Py(1) = ch_Jiki1_1_Py + 15 + 100 - (m_GameTime - 5201) + 10 * Math.Sin(-246.09142453120046)

                            ' During the return, slots 2 and 3 keep turning their x offset at 6
                            ' degrees per frame while their y offset uses a fixed angle. They
                            ' close in by 2 pixels per frame, from 200 to 2 off center at frame
                            ' 5300.
                            ch_Jiki1_1_Op1_1_Px(2) = ch_Jiki1_1_Px + 0 + 10 * Math.Cos(6 * (m_GameTime - 5201) * Math.PI / 180)
                            ch_Jiki1_1_Op1_1_Py(2) = ch_Jiki1_1_Py + 15 - 200 + 2 * (m_GameTime - 5201) + 10 * Math.Sin(492.1828490624009)

                            ch_Jiki1_1_Op1_1_Px(3) = ch_Jiki1_1_Px + 0 + 10 * Math.Cos(-6 * (m_GameTime - 5201) * Math.PI / 180)
                            ch_Jiki1_1_Op1_1_Py(3) = ch_Jiki1_1_Py + 15 + 200 - 2 * (m_GameTime - 5201) + 10 * Math.Sin(-492.1828490624009)
                        End If

                        If m_GameTime >= 5301 And m_GameTime <= 6800 Then
                            ch_Jiki1_1_Op1_1_Px(0) = ch_Jiki1_1_Px + 30
                            ch_Jiki1_1_Op1_1_Py(0) = ch_Jiki1_1_Py + 15

                            ch_Jiki1_1_Op1_1_Px(1) = ch_Jiki1_1_Px + 30
                            ch_Jiki1_1_Op1_1_Py(1) = ch_Jiki1_1_Py + 15

                            ch_Jiki1_1_Op1_1_Px(2) = ch_Jiki1_1_Px + 0
                            ch_Jiki1_1_Op1_1_Py(2) = ch_Jiki1_1_Py + 15

                            ch_Jiki1_1_Op1_1_Px(3) = ch_Jiki1_1_Px + 0
                            ch_Jiki1_1_Op1_1_Py(3) = ch_Jiki1_1_Py + 15
                        End If

                    End If

                End If

            End If


            ' This block runs after the one above. With m_Back_No = 7, where both apply, its fixed
            ' offsets (61 right, and 16 or 8 down) are the values left in the option arrays.
            If m_Back_No >= 7 And m_Back_No <= 10 Then

                If m_GameTime >= -401 And m_GameTime <= 6800 Then

                    If m_Jiki_No = 2 Then

                        ch_Jiki1_1_Op1_1_Px(0) = ch_Jiki1_1_Px + 61
                        ch_Jiki1_1_Op1_1_Py(0) = ch_Jiki1_1_Py + 16

                        ch_Jiki1_1_Op1_1_Px(1) = ch_Jiki1_1_Px + 61
                        ch_Jiki1_1_Op1_1_Py(1) = ch_Jiki1_1_Py + 16

                    End If

                    If m_Jiki_No = 3 Then

                        ch_Jiki1_1_Op1_1_Px(0) = ch_Jiki1_1_Px + 61
                        ch_Jiki1_1_Op1_1_Py(0) = ch_Jiki1_1_Py + 8

                        ch_Jiki1_1_Op1_1_Px(1) = ch_Jiki1_1_Px + 61
                        ch_Jiki1_1_Op1_1_Py(1) = ch_Jiki1_1_Py + 8

                        ch_Jiki1_1_Op1_1_Px(2) = ch_Jiki1_1_Px + 61
                        ch_Jiki1_1_Op1_1_Py(2) = ch_Jiki1_1_Py + 8

                        ch_Jiki1_1_Op1_1_Px(3) = ch_Jiki1_1_Px + 61
                        ch_Jiki1_1_Op1_1_Py(3) = ch_Jiki1_1_Py + 8

                    End If

                End If

            End If

            '　通常処理

            If m_GameTime >= 201 And m_GameTime <= 7000 Then
                ' Only in frames 201..7000 is the position update made, placed between the
                ' Keys_Down_Set and Keys_Up_Set calls; outside this window neither key call is
                ' made.
                Keys_Down_Set()

                ch_Jiki1_1_Px += ch_Jiki1_1_Dx
                ch_Jiki1_1_Py += ch_Jiki1_1_Dy

                Keys_Up_Set()
            End If

            '　クリア後

            If m_GameTime >= 7001 And m_GameTime <= 7600 Then
                ' After the clear, the ship adds one more pixel of x each frame: Dx at frame 7001,
                ' Dx plus 599 at frame 7600. That totals 179,700 extra pixels over the 600 frames.
                ch_Jiki1_1_Px += ch_Jiki1_1_Dx + (m_GameTime - 7001)
                ch_Jiki1_1_Py += ch_Jiki1_1_Dy
            End If

            ' The x = 0 left limit applies from frame 261, after the entry slide has brought the
            ' ship on screen.
            If m_GameTime >= 261 Then
                If ch_Jiki1_1_Px <= 0 Then
                    ch_Jiki1_1_Px = 0
                End If
            End If

            ' The x = 800 right limit holds only through frame 4300. After that nothing here stops
            ' the ship passing 800, as it does during the post-clear run.
            If m_GameTime >= 201 And m_GameTime <= 4300 Then
                If ch_Jiki1_1_Px >= 800 Then
                    ch_Jiki1_1_Px = 800
                End If
            End If

            ' The vertical limits of 0..670 apply on every frame while the ship is active.
            If ch_Jiki1_1_Py <= 0 Then
                ch_Jiki1_1_Py = 0
            End If

            If ch_Jiki1_1_Py >= 670 Then
                ch_Jiki1_1_Py = 670
            End If

            '　量産機噴射

            If m_Back_No >= 1 And m_Back_No <= 7 Then

                ' This flame cycle lasts 20 frames. The counter runs 1..20 and resets at 20, while
                ' BkfCnt1_1 rises for 1..10 and falls for 11..20, going 0 up to 10 and back to 0.
                ' DisplayJiki1_1_1 draws the flame 8 * BkfCnt1_1 wide, so 0 to 80 pixels.
                If ch_Jiki1_1_BkfCt1_1 >= 0 And ch_Jiki1_1_BkfCt1_1 <= 20 Then
                    ch_Jiki1_1_BkfCt1_1 += 1
                End If

                If ch_Jiki1_1_BkfCt1_1 >= 1 And ch_Jiki1_1_BkfCt1_1 <= 10 Then
                    ch_Jiki1_1_BkfCnt1_1 += 1
                End If

                If ch_Jiki1_1_BkfCt1_1 >= 11 And ch_Jiki1_1_BkfCt1_1 <= 20 Then
                    ch_Jiki1_1_BkfCnt1_1 -= 1
                End If

                If ch_Jiki1_1_BkfCt1_1 >= 20 Then
                    ch_Jiki1_1_BkfCt1_1 = 0
                End If

            End If


            '　ニーナ噴射

            If m_Back_No >= 1 And m_Back_No <= 7 Then

                ' This second flame cycle lasts 80 frames. BkfCnt1_2 rises to 20 over 1..20 and
                ' falls to 0 over 21..40. It keeps falling to -20 over 41..60, then climbs back to
                ' 0 over 61..80.
                If ch_Jiki1_1_BkfCt1_2 >= 0 And ch_Jiki1_1_BkfCt1_2 <= 80 Then
                    ch_Jiki1_1_BkfCt1_2 += 1
                End If

                If ch_Jiki1_1_BkfCt1_2 >= 1 And ch_Jiki1_1_BkfCt1_2 <= 20 Then
                    ch_Jiki1_1_BkfCnt1_2 += 1
                End If

                If ch_Jiki1_1_BkfCt1_2 >= 21 And ch_Jiki1_1_BkfCt1_2 <= 40 Then
                    ch_Jiki1_1_BkfCnt1_2 -= 1
                End If

                If ch_Jiki1_1_BkfCt1_2 >= 41 And ch_Jiki1_1_BkfCt1_2 <= 60 Then
                    ch_Jiki1_1_BkfCnt1_2 -= 1
                End If

                If ch_Jiki1_1_BkfCt1_2 >= 61 And ch_Jiki1_1_BkfCt1_2 <= 80 Then
                    ch_Jiki1_1_BkfCnt1_2 += 1
                End If

                If ch_Jiki1_1_BkfCt1_2 >= 80 Then
                    ch_Jiki1_1_BkfCt1_2 = 0
                End If

            End If


            '　点滅

            If m_Back_No >= 1 And m_Back_No <= 7 Then

                If Tenmetu = 1 Then

                    ' While Tenmetu = 1, a 10-frame cycle runs. Acnt is incremented before Acn is
                    ' tested, so Acn counts 1 to 9 and is cleared on the frame Acnt reaches 10,
                    ' giving the sequence 1..9, 0.
                    If ch_Jiki1_1_Acnt >= 0 And ch_Jiki1_1_Acnt <= 10 Then
                        ch_Jiki1_1_Acnt += 1
                    End If

                    If ch_Jiki1_1_Acnt >= 0 And ch_Jiki1_1_Acnt <= 9 Then
                        ch_Jiki1_1_Acn += 1
                    End If

                    If ch_Jiki1_1_Acnt >= 10 Then
                        ch_Jiki1_1_Acn = 0
                        ch_Jiki1_1_Acnt = 0
                    End If
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Draws the sprite for m_Jiki_No 1, 2 or 3 onto CanvasWork; any other value draws nothing, yet
    ''' the hit count below still runs. Each draw opens its own Graphics on the bitmap, and the
    ''' Using block disposes it.
    ''' </summary>
    Public Sub DisplayJiki1_1_1(CanvasWork As Bitmap)

        If m_Jiki_No = 1 Then

            If Tenmetu = 1 Then

                Using g1 As Graphics = Graphics.FromImage(CanvasWork)

                ' While blinking, the method copies a 120 by 60 cell from the sheet, taking row 60
                ' * Acn; for example, Acn = 3 reads source y 180.
                g1.DrawImage(PicJiki01t.Image, New Rectangle(New Point(ch_Jiki1_1_Px, ch_Jiki1_1_Py), New Size(120, 60)), New Rectangle(New Point(0, 60 * ch_Jiki1_1_Acn), New Size(120, 60)), GraphicsUnit.Pixel)
                End Using
            Else

                If m_Back_No >= 0 And m_Back_No <= 10 Then

                    Using g2 As Graphics = Graphics.FromImage(CanvasWork)

                    ' The flame is drawn first, so the ship painted over it hides its left end.
                    ' Its x of Px - 8 * BkfCnt1_1 + 13 keeps its right edge at Px + 13 at any
                    ' width; at BkfCnt1_1 = 10 it spans Px - 67 to Px + 13.
                    g2.DrawImage(PicJiki01_Bkf01.Image, ch_Jiki1_1_Px - 8 * ch_Jiki1_1_BkfCnt1_1 + 13, ch_Jiki1_1_Py + 16, 8 * ch_Jiki1_1_BkfCnt1_1, 38)
                    g2.DrawImage(PicJiki01.Image, ch_Jiki1_1_Px, ch_Jiki1_1_Py, 120, 60)
                    End Using
                End If
            End If

        End If

        If m_Jiki_No = 2 Then

            If Tenmetu = 1 Then

                Using g1 As Graphics = Graphics.FromImage(CanvasWork)

                g1.DrawImage(PicJiki02t.Image, New Rectangle(New Point(ch_Jiki1_1_Px, ch_Jiki1_1_Py), New Size(120, 60)), New Rectangle(New Point(0, 60 * ch_Jiki1_1_Acn), New Size(120, 60)), GraphicsUnit.Pixel)
                End Using
            Else

                If m_Back_No >= 0 And m_Back_No <= 10 Then

                    Using g2 As Graphics = Graphics.FromImage(CanvasWork)

                    g2.DrawImage(PicJiki02_Bkf01.Image, ch_Jiki1_1_Px - 8 * ch_Jiki1_1_BkfCnt1_1 + 13, ch_Jiki1_1_Py + 6, 8 * ch_Jiki1_1_BkfCnt1_1, 40)
                    g2.DrawImage(PicJiki02.Image, ch_Jiki1_1_Px, ch_Jiki1_1_Py, 120, 60)
                    End Using
                End If
            End If

        End If

        If m_Jiki_No = 3 Then

            If Tenmetu = 1 Then

                Using g1 As Graphics = Graphics.FromImage(CanvasWork)

                g1.DrawImage(PicJiki03t.Image, New Rectangle(New Point(ch_Jiki1_1_Px, ch_Jiki1_1_Py), New Size(120, 60)), New Rectangle(New Point(0, 60 * ch_Jiki1_1_Acn), New Size(120, 60)), GraphicsUnit.Pixel)
                End Using
            Else

                If m_Back_No >= 0 And m_Back_No <= 10 Then

                    Using g2 As Graphics = Graphics.FromImage(CanvasWork)

                    g2.DrawImage(PicJiki03_Bkf01.Image, ch_Jiki1_1_Px - 8 * ch_Jiki1_1_BkfCnt1_1 + 13, ch_Jiki1_1_Py + 6, 8 * ch_Jiki1_1_BkfCnt1_1, 50)
                    g2.DrawImage(PicJiki03.Image, ch_Jiki1_1_Px, ch_Jiki1_1_Py, 120, 60)
                    End Using
                End If
            End If

        End If

        ' The hit sequence is counted here, during drawing, so it advances only as often as this
        ' method is called. It stays frozen while m_Muteki_On is nonzero. Once BonBon is above 0,
        ' the count climbs each call up to 80.
        If m_Muteki_On = 0 Then

            If ch_Jiki1_1_BonBon > 0 Then

                If ch_Jiki1_1_BonBon_Cnt >= 0 And ch_Jiki1_1_BonBon_Cnt <= 80 Then
                    ch_Jiki1_1_BonBon_Cnt += 1
                End If

                ' A life is taken only at count 21. If that leaves m_Jiki_Suu at 0, the counters
                ' are cleared and Active becomes 2, so the count-80 branch never runs for the last
                ' life.
                If ch_Jiki1_1_BonBon_Cnt = 21 Then

                    m_Jiki_Suu -= 1

                    If m_Jiki_Suu = 0 Then
                        ch_Jiki1_1_BonBon_Cnt = 0
                        ch_Jiki1_1_BonBon = 0
                        ch_Jiki1_1_Active = 2
                        ch_GameOver_Scnt = 0
                    End If
                End If

                ' At 80 the sequence ends: the counters clear so the next hit starts a fresh
                ' count, and m_Bladesuu goes up by 1.
                If ch_Jiki1_1_BonBon_Cnt >= 80 Then
                    ch_Jiki1_1_BonBon_Cnt = 0
                    ch_Jiki1_1_BonBon = 0
                    m_Bladesuu += 1
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Resets every explosion slot from 0 to ch_Jiki1_1_Bakuhatuen1_1_0_MAX inclusive, so each
    ''' array needs MAX + 1 elements. Slots are parked at (-2550, -3550) with no motion and marked
    ''' inactive, and the shared count returns to 0.
    ''' </summary>
    Public Sub InitJiki1_1_Bakuhatuen1_1_0()

        For i = 0 To ch_Jiki1_1_Bakuhatuen1_1_0_MAX
            ch_Jiki1_1_Bakuhatuen1_1_0_x(i) = -2550
            ch_Jiki1_1_Bakuhatuen1_1_0_y(i) = -3550
            ch_Jiki1_1_Bakuhatuen1_1_0_dx(i) = 0
            ch_Jiki1_1_Bakuhatuen1_1_0_dy(i) = 0
            ch_Jiki1_1_Bakuhatuen1_1_0_drt(i) = 0
            ch_Jiki1_1_Bakuhatuen1_1_0_dr(i) = 0
            ch_Jiki1_1_Bakuhatuen1_1_0_active(i) = 0
        Next i

        ch_Jiki1_1_Bakuhatuen1_1_0_cnt = 0

    End Sub

End Class
