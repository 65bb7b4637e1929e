' Moves, collides and draws the player's shots, and draws a blade image near the player that
' grows, spins and shrinks. MoveJiki1_1Shot1_1 steers each active shot slot by its slot band and
' player number, moves it along its heading, retires it outside the play area, and tests it
' against every enemy, adding score, setting explode flags and recording each shot and enemy
' contact in the Stb table. DisplayJiki1_1_1_Shot1_1_1 reads the same shared Form1 arrays. It
' draws each active shot rotated to its heading, with the sprite picked by the player number and
' background number, and draws sparks for recorded contacts. Stb entries set by the move routine
' are cleared only by the display routine, after it draws their sparks.
' Draw_Ptn_Jiki1_1_BladeCircle1_1_1 chooses one of three drawing phases from a counter.
Option Explicit On '宣言されていない変数をエラーにする

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks every shot slot from 0 to ch_Jiki1_1_Shot1_1_MAX and skips inactive ones. For an
    ''' active slot it runs the steering calls for player numbers 1 to 3 while the shot number is 0
    ''' to 11, then moves the shot, bounds-checks it and tests it against every enemy. With any
    ''' other player number no steering call runs, but the shot still moves and collides.
    ''' </summary>
    Public Sub MoveJiki1_1Shot1_1()
        Dim i2 As Integer
        Dim i6 As Integer

        '　Jiki->Teki
        For i2 = 0 To ch_Jiki1_1_Shot1_1_MAX
            'Shot1_1移動処理
            If ch_Jiki1_1_Shot1_1_Active(i2) = 1 Then

                If m_Jiki_No = 1 Then
                    ' Outside shot numbers 0 to 11 none of the steering calls below run for this
                    ' slot this frame.
                    If ch_Jiki1_1_Shot1_1_No >= 0 And ch_Jiki1_1_Shot1_1_No <= 11 Then
                        ' Scr1_1 is called for every active slot before its band's direction call,
                        ' with 32 here and 34 for players 2 and 3.
                        Call MovePtnJiki1_1Shot1_1_Scr1_1(i2, 32)
                        ' The bands are tested separately rather than with ElseIf, but they do not
                        ' overlap, so each slot makes exactly one Dr1_1 call, with 0, 356, 4, 350
                        ' or 10 depending on its band.
                        If i2 >= 0 And i2 <= 49 Then Call MovePtnJiki1_1Shot1_1_Dr1_1(i2, 0)
                        If i2 >= 50 And i2 <= 99 Then Call MovePtnJiki1_1Shot1_1_Dr1_1(i2, 356)
                        If i2 >= 100 And i2 <= 149 Then Call MovePtnJiki1_1Shot1_1_Dr1_1(i2, 4)
                        If i2 >= 150 And i2 <= 199 Then Call MovePtnJiki1_1Shot1_1_Dr1_1(i2, 350)
                        ' The last band ends at ch_Jiki1_1_Shot1_1_MAX, so if that maximum is
                        ' below 200 this band is empty and no slot gets the argument 10.
                        If i2 >= 200 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then Call MovePtnJiki1_1Shot1_1_Dr1_1(i2, 10)
                    End If
                End If

                ' Player 2 keeps fixed Dr1_1 arguments for slots 0 to 149. The two upper bands
                ' first add one to the slot's Drt counter, so Dr2_1 sees a value that rises by one
                ' for each frame the shot is active, and they pass opposite signs (1 and -1).
                If m_Jiki_No = 2 Then
                    If ch_Jiki1_1_Shot1_1_No >= 0 And ch_Jiki1_1_Shot1_1_No <= 11 Then
                        Call MovePtnJiki1_1Shot1_1_Scr1_1(i2, 34)
                        If i2 >= 0 And i2 <= 49 Then Call MovePtnJiki1_1Shot1_1_Dr1_1(i2, 0)
                        If i2 >= 50 And i2 <= 99 Then Call MovePtnJiki1_1Shot1_1_Dr1_1(i2, 355)
                        If i2 >= 100 And i2 <= 149 Then Call MovePtnJiki1_1Shot1_1_Dr1_1(i2, 5)
                        If i2 >= 150 And i2 <= 199 Then
                            ch_Jiki1_1_Shot1_1_Drt(i2) += 1
                            Call MovePtnJiki1_1Shot1_1_Dr2_1(i2, 1)
                        End If
                        If i2 >= 200 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then
                            ch_Jiki1_1_Shot1_1_Drt(i2) += 1
                            Call MovePtnJiki1_1Shot1_1_Dr2_1(i2, -1)
                        End If
                    End If
                End If

                ' Player 3 uses Dr3_1 for every band except the first, again stepping Drt by one
                ' before each call. Slots 50-99 and 100-149 pass mirrored arguments (36, 0.6
                ' against -36, -0.6), as do 150-199 and 200 up (18, 1.2, 5 against -18, -1.2, 5).
                If m_Jiki_No = 3 Then
                    If ch_Jiki1_1_Shot1_1_No >= 0 And ch_Jiki1_1_Shot1_1_No <= 11 Then
                        Call MovePtnJiki1_1Shot1_1_Scr1_1(i2, 34)
                        If i2 >= 0 And i2 <= 49 Then Call MovePtnJiki1_1Shot1_1_Dr1_1(i2, 0)
                        If i2 >= 50 And i2 <= 99 Then
                            ch_Jiki1_1_Shot1_1_Drt(i2) += 1
                            Call MovePtnJiki1_1Shot1_1_Dr3_1(i2, 36, 0.6, 0)
                        End If
                        If i2 >= 100 And i2 <= 149 Then
                            ch_Jiki1_1_Shot1_1_Drt(i2) += 1
                            Call MovePtnJiki1_1Shot1_1_Dr3_1(i2, -36, -0.6, 0)
                        End If
                        If i2 >= 150 And i2 <= 199 Then
                            ch_Jiki1_1_Shot1_1_Drt(i2) += 1
                            Call MovePtnJiki1_1Shot1_1_Dr3_1(i2, 18, 1.2, 5)
                        End If
                        If i2 >= 200 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then
                            ch_Jiki1_1_Shot1_1_Drt(i2) += 1
                            Call MovePtnJiki1_1Shot1_1_Dr3_1(i2, -18, -1.2, 5)
                        End If
                    End If
                End If
                'Shot1_1移動処理
                ch_Jiki1_1_Shot1_1_Px(i2) += ch_Jiki1_1_Shot1_1_Dx(i2) * Math.Cos(ch_Jiki1_1_Shot1_1_Dr(i2))
                ' Dr is in radians (the display routine converts it with 180/PI), and Dx and Dy
                ' scale the two axes separately. With the line above, Dr = 0 and Dx = 12 move the
                ' shot 12 pixels right and 0 down; Dr = PI/2 moves it Dy pixels down and about 0
                ' across.
                ch_Jiki1_1_Shot1_1_Py(i2) += ch_Jiki1_1_Shot1_1_Dy(i2) * Math.Sin(ch_Jiki1_1_Shot1_1_Dr(i2))
                ' This check never retires a shot for moving left; it only retires shots past x
                ' 1288 or outside y -120 to 800. A retired shot is parked at -5550, -5550 with
                ' Active cleared, and the collision loop below still runs for it in this same
                ' pass, using the parked position.
                If ch_Jiki1_1_Shot1_1_Px(i2) >= 1000 + 288 Or ch_Jiki1_1_Shot1_1_Py(i2) <= 0 - 120 Or ch_Jiki1_1_Shot1_1_Py(i2) >= 800 Then
                    ch_Jiki1_1_Shot1_1_Px(i2) = -5550
                    ch_Jiki1_1_Shot1_1_Py(i2) = -5550
                    ch_Jiki1_1_Shot1_1_Active(i2) = 0
                End If

                '当たり判定
                i6 = 0
                ' Do ... Loop While tests its condition after the body, so enemy 0 is always
                ' checked. Worked scoring overlap: shot at (500, 300), enemy at (560, 310) gives
                ' 560 <= 1420, 590 >= 550, 500 <= 590, 330 >= 310 and 300 <= 340, so it scores.
                Do
                    ' A scoring hit needs the enemy at x 1420 or less. The shot box reaches 90
                    ' pixels ahead, up to 10 behind the enemy's left edge, and spans 30 pixels
                    ' down. The loop does not stop after a hit, so one shot scores 2 for every
                    ' enemy it overlaps in the same frame.
                    If ch_Teki1_1_Px(i6) <= 1000 + 420 And ch_Jiki1_1_Shot1_1_Px(i2) + 90 >= ch_Teki1_1_Px(i6) - 10 And ch_Jiki1_1_Shot1_1_Px(i2) <= ch_Teki1_1_Px(i6) + 30 And ch_Jiki1_1_Shot1_1_Py(i2) + 30 >= ch_Teki1_1_Py(i6) And ch_Jiki1_1_Shot1_1_Py(i2) <= ch_Teki1_1_Py(i6) + 30 Then
                        m_Score += 2

                        ' Enemies 0 to 52 and 57 to 245 are set to explode on any hit. Enemy 53
                        ' always explodes, 54 only from game time 4500, and the last slot only
                        ' from 3100. Index 55 adds score but is not set to explode here.
                        If i6 >= 0 And i6 <= 12 Then ch_Teki1_1_BonBon(i6) = 1
                        If i6 >= 13 And i6 <= 29 Then ch_Teki1_1_BonBon(i6) = 1
                        If i6 >= 30 And i6 <= 52 Then ch_Teki1_1_BonBon(i6) = 1

                        If i6 = 53 Then ch_Teki1_1_BonBon(i6) = 1
                        If i6 = 54 And m_GameTime >= 4500 Then ch_Teki1_1_BonBon(i6) = 1

                        If i6 = 55 And m_GameTime >= 4500 + 100 Then
                        End If

                        If i6 = ch_Teki1_1_MAX And m_GameTime >= 3100 Then ch_Teki1_1_BonBon(i6) = 1
                        If i6 >= 57 And i6 <= 245 Then ch_Teki1_1_BonBon(i6) = 1

                        ch_Jiki1_1_Shot1_1_Active(i2) = 0
                        ' Stb is indexed by shot slot, then enemy. A 1 here is what the display
                        ' routine looks for to draw sparks, and only that routine sets it back to
                        ' 0.
                        ch_Jiki1_1_Shot1_1_Stb(i2, i6) = 1
                    End If
                    ' This test only marks the pair for sparks and gives no score or explosion. It
                    ' reaches enemies up to x 1310, where the scoring test above stops at 1420, and
                    ' its shot box is 30 pixels wide instead of 90.
                    If ch_Teki1_1_Px(i6) <= 1310 And ch_Jiki1_1_Shot1_1_Px(i2) + 30 >= ch_Teki1_1_Px(i6) - 10 And ch_Jiki1_1_Shot1_1_Px(i2) <= ch_Teki1_1_Px(i6) + 30 And ch_Jiki1_1_Shot1_1_Py(i2) + 30 >= ch_Teki1_1_Py(i6) And ch_Jiki1_1_Shot1_1_Py(i2) <= ch_Teki1_1_Py(i6) + 30 Then
                        ch_Jiki1_1_Shot1_1_Stb(i2, i6) = 1
                    End If
                    i6 += 1
                Loop While i6 <= ch_Teki1_1_MAX
                '当たり判定
            End If
        Next i2
    End Sub

    'Shot1_1表示
    '爆発表示
    Public Sub DisplayJiki1_1_1_Shot1_1_1(CanvasWork As Bitmap)
        ' Draws nothing until m_GameTime reaches -201. Each active slot is drawn by one of three
        ' matching branches for player numbers 1, 2 and 3, which differ only in their sprite set;
        ' other player numbers draw nothing. Inside a branch, m_Back_No 1 to 7 picks the sprite
        ' variant, and any other value draws no shot but still runs the spark loop.
        Dim i2 As Integer

        If m_GameTime >= -201 Then
            For i2 = 0 To ch_Jiki1_1_Shot1_1_MAX
                If ch_Jiki1_1_Shot1_1_Active(i2) = 1 Then

                    If m_Jiki_No = 1 Then

                        ' Stf is cleared on the first draw while the shot number is 0 to 11;
                        ' nothing else in this routine reads it.
                        If ch_Jiki1_1_Shot1_1_Stf(i2) = 1 Then
                            If ch_Jiki1_1_Shot1_1_No >= 0 And ch_Jiki1_1_Shot1_1_No <= 11 Then ch_Jiki1_1_Shot1_1_Stf(i2) = 0
                        End If

                        ' Inside the For loop this check always holds, so the block runs for every
                        ' active slot.
                        If i2 >= 0 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then

                            Dim g As Graphics  '---回転
                            '回転の中心(基本的には、対象の中心)
                            Dim M As New System.Drawing.Drawing2D.Matrix
                            '-----------------------------------------------------jiki1_1
                            M.RotateAt(CSng(ch_Jiki1_1_Shot1_1_Dr(i2) * 180.0 / Math.PI), New Point(ch_Jiki1_1_Shot1_1_Px(i2) + 0 + 20, ch_Jiki1_1_Shot1_1_Py(i2) + 5 + 15))

                            ' The matrix above converts Dr to degrees and pivots on (Px + 20, Py +
                            ' 20), the middle of the 40 by 30 sprite drawn from (Px, Py + 5). For
                            ' example Dr = PI/2 becomes 90 degrees, turning the sprite clockwise
                            ' to point down, which matches the downward motion the move routine
                            ' gives it.
                            g = Graphics.FromImage(CanvasWork)
                            ' The transform applies to every DrawImage on g, including the sparks
                            ' below, so the sparks turn with the shot.
                            g.Transform = M

                            ' Source and destination are both 40 by 30, so the sprite is copied
                            ' unscaled and only the transform rotates it.
                            If m_Back_No = 1 Then  '回転向き調整 i2:500
                                If i2 >= 0 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then g.DrawImage(PicJiki01_Shot1.Image, New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(i2), ch_Jiki1_1_Shot1_1_Py(i2) + 5), New Size(40, 30)), New System.Drawing.Rectangle(New Point(0 + 0, 0), New Size(40, 30)), GraphicsUnit.Pixel)
                            End If
                            If m_Back_No = 2 Then  '回転向き調整 i2:500
                                If i2 >= 0 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then g.DrawImage(PicJiki01_Shot1_2.Image, New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(i2), ch_Jiki1_1_Shot1_1_Py(i2) + 5), New Size(40, 30)), New System.Drawing.Rectangle(New Point(0 + 0, 0), New Size(40, 30)), GraphicsUnit.Pixel)
                            End If
                            If m_Back_No = 3 Then  '回転向き調整 i2:500
                                If i2 >= 0 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then g.DrawImage(PicJiki01_Shot1_3.Image, New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(i2), ch_Jiki1_1_Shot1_1_Py(i2) + 5), New Size(40, 30)), New System.Drawing.Rectangle(New Point(0 + 0, 0), New Size(40, 30)), GraphicsUnit.Pixel)
                            End If
                            If m_Back_No = 4 Then  '回転向き調整 i2:500
                                If i2 >= 0 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then g.DrawImage(PicJiki01_Shot1_4.Image, New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(i2), ch_Jiki1_1_Shot1_1_Py(i2) + 5), New Size(40, 30)), New System.Drawing.Rectangle(New Point(0 + 0, 0), New Size(40, 30)), GraphicsUnit.Pixel)
                            End If
                            If m_Back_No = 5 Then  '回転向き調整 i2:500
                                If i2 >= 0 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then g.DrawImage(PicJiki01_Shot1_5.Image, New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(i2), ch_Jiki1_1_Shot1_1_Py(i2) + 5), New Size(40, 30)), New System.Drawing.Rectangle(New Point(0 + 0, 0), New Size(40, 30)), GraphicsUnit.Pixel)
                            End If
                            If m_Back_No = 6 Then  '回転向き調整 i2:500
                                If i2 >= 0 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then g.DrawImage(PicJiki01_Shot1_6.Image, New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(i2), ch_Jiki1_1_Shot1_1_Py(i2) + 5), New Size(40, 30)), New System.Drawing.Rectangle(New Point(0 + 0, 0), New Size(40, 30)), GraphicsUnit.Pixel)
                            End If
                            If m_Back_No = 7 Then  '回転向き調整 i2:500
                                If i2 >= 0 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then g.DrawImage(PicJiki01_Shot1_7.Image, New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(i2), ch_Jiki1_1_Shot1_1_Py(i2) + 5), New Size(40, 30)), New System.Drawing.Rectangle(New Point(0 + 0, 0), New Size(40, 30)), GraphicsUnit.Pixel)
                            End If

                            Dim i6 As Integer

                            i6 = 0
                            Do
                                ' A recorded contact shows sparks only while the enemy is at x
                                ' -120 or more, has BonBon 0, and still overlaps a box reaching 50
                                ' pixels ahead of the shot. If any test fails, the Stb entry stays
                                ' 1 and is tried again on a later frame while the slot is active.
                                If ch_Jiki1_1_Shot1_1_Stb(i2, i6) = 1 Then
                                    If ch_Teki1_1_Px(i6) >= -60 - 60 And ch_Teki1_1_BonBon(i6) = 0 And ch_Jiki1_1_Shot1_1_Px(i2) + 50 >= ch_Teki1_1_Px(i6) And ch_Jiki1_1_Shot1_1_Px(i2) <= ch_Teki1_1_Px(i6) + 30 And ch_Jiki1_1_Shot1_1_Py(i2) + 30 >= ch_Teki1_1_Py(i6) And ch_Jiki1_1_Shot1_1_Py(i2) <= ch_Teki1_1_Py(i6) + 30 Then
                                        ' Four copies of the spark image sit ahead of the shot,
                                        ' each drawn 38 by 30: two at x + 30, 12 pixels above and
                                        ' below, and two at x + 20, 24 pixels above and below.
                                        g.DrawImage(PicMyshot1ygy.Image, ch_Jiki1_1_Shot1_1_Px(i2) + 30, ch_Jiki1_1_Shot1_1_Py(i2) + 5 - 12, 38, 30)
                                        g.DrawImage(PicMyshot1ygy.Image, ch_Jiki1_1_Shot1_1_Px(i2) + 30, ch_Jiki1_1_Shot1_1_Py(i2) + 5 + 12, 38, 30)
                                        g.DrawImage(PicMyshot1ygy.Image, ch_Jiki1_1_Shot1_1_Px(i2) + 20, ch_Jiki1_1_Shot1_1_Py(i2) + 5 - 24, 38, 30)
                                        g.DrawImage(PicMyshot1ygy.Image, ch_Jiki1_1_Shot1_1_Px(i2) + 20, ch_Jiki1_1_Shot1_1_Py(i2) + 5 + 24, 38, 30)

                                        ' Clearing both flags retires the shot and the contact.
                                        ' The loop keeps going, so one shot can show sparks for
                                        ' several enemies in the same frame.
                                        ch_Jiki1_1_Shot1_1_Active(i2) = 0
                                        ch_Jiki1_1_Shot1_1_Stb(i2, i6) = 0
                                    End If
                                End If
                                i6 += 1
                            Loop While i6 <= ch_Teki1_1_MAX
                            ' A new Graphics and Matrix are made and disposed for each drawn slot
                            ' on every call.
                            g.Dispose()
                            M.Dispose()
                        End If
                    End If

                    ' Same steps as the player 1 branch, drawing the PicJiki02 sprites.
                    If m_Jiki_No = 2 Then

                        If ch_Jiki1_1_Shot1_1_Stf(i2) = 1 Then
                            If ch_Jiki1_1_Shot1_1_No >= 0 And ch_Jiki1_1_Shot1_1_No <= 11 Then ch_Jiki1_1_Shot1_1_Stf(i2) = 0
                        End If

                        If i2 >= 0 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then

                            Dim g As Graphics  '---回転
                            '回転の中心(基本的には、対象の中心)
                            Dim M As New System.Drawing.Drawing2D.Matrix
                            '-----------------------------------------------------jiki1_1
                            M.RotateAt(CSng(ch_Jiki1_1_Shot1_1_Dr(i2) * 180.0 / Math.PI), New Point(ch_Jiki1_1_Shot1_1_Px(i2) + 0 + 20, ch_Jiki1_1_Shot1_1_Py(i2) + 5 + 15))

                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = M

                            If m_Back_No = 1 Then  '回転向き調整 i2:500
                                If i2 >= 0 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then g.DrawImage(PicJiki02_Shot1.Image, New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(i2), ch_Jiki1_1_Shot1_1_Py(i2) + 5), New Size(40, 30)), New System.Drawing.Rectangle(New Point(0 + 0, 0), New Size(40, 30)), GraphicsUnit.Pixel)
                            End If
                            If m_Back_No = 2 Then  '回転向き調整 i2:500
                                If i2 >= 0 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then g.DrawImage(PicJiki02_Shot1_2.Image, New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(i2), ch_Jiki1_1_Shot1_1_Py(i2) + 5), New Size(40, 30)), New System.Drawing.Rectangle(New Point(0 + 0, 0), New Size(40, 30)), GraphicsUnit.Pixel)
                            End If
                            If m_Back_No = 3 Then  '回転向き調整 i2:500
                                If i2 >= 0 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then g.DrawImage(PicJiki02_Shot1_3.Image, New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(i2), ch_Jiki1_1_Shot1_1_Py(i2) + 5), New Size(40, 30)), New System.Drawing.Rectangle(New Point(0 + 0, 0), New Size(40, 30)), GraphicsUnit.Pixel)
                            End If
                            If m_Back_No = 4 Then  '回転向き調整 i2:500
                                If i2 >= 0 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then g.DrawImage(PicJiki02_Shot1_4.Image, New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(i2), ch_Jiki1_1_Shot1_1_Py(i2) + 5), New Size(40, 30)), New System.Drawing.Rectangle(New Point(0 + 0, 0), New Size(40, 30)), GraphicsUnit.Pixel)
                            End If
                            If m_Back_No = 5 Then  '回転向き調整 i2:500
                                If i2 >= 0 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then g.DrawImage(PicJiki02_Shot1_5.Image, New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(i2), ch_Jiki1_1_Shot1_1_Py(i2) + 5), New Size(40, 30)), New System.Drawing.Rectangle(New Point(0 + 0, 0), New Size(40, 30)), GraphicsUnit.Pixel)
                            End If
                            If m_Back_No = 6 Then  '回転向き調整 i2:500
                                If i2 >= 0 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then g.DrawImage(PicJiki02_Shot1_6.Image, New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(i2), ch_Jiki1_1_Shot1_1_Py(i2) + 5), New Size(40, 30)), New System.Drawing.Rectangle(New Point(0 + 0, 0), New Size(40, 30)), GraphicsUnit.Pixel)
                            End If
                            If m_Back_No = 7 Then  '回転向き調整 i2:500
                                If i2 >= 0 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then g.DrawImage(PicJiki02_Shot1_7.Image, New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(i2), ch_Jiki1_1_Shot1_1_Py(i2) + 5), New Size(40, 30)), New System.Drawing.Rectangle(New Point(0 + 0, 0), New Size(40, 30)), GraphicsUnit.Pixel)
                            End If

                            Dim i6 As Integer

                            i6 = 0
                            Do
                                If ch_Jiki1_1_Shot1_1_Stb(i2, i6) = 1 Then
                                    If ch_Teki1_1_Px(i6) >= -60 - 60 And ch_Teki1_1_BonBon(i6) = 0 And ch_Jiki1_1_Shot1_1_Px(i2) + 50 >= ch_Teki1_1_Px(i6) And ch_Jiki1_1_Shot1_1_Px(i2) <= ch_Teki1_1_Px(i6) + 30 And ch_Jiki1_1_Shot1_1_Py(i2) + 30 >= ch_Teki1_1_Py(i6) And ch_Jiki1_1_Shot1_1_Py(i2) <= ch_Teki1_1_Py(i6) + 30 Then
                                        g.DrawImage(PicMyshot1ygy.Image, ch_Jiki1_1_Shot1_1_Px(i2) + 30, ch_Jiki1_1_Shot1_1_Py(i2) + 5 - 12, 38, 30)
                                        g.DrawImage(PicMyshot1ygy.Image, ch_Jiki1_1_Shot1_1_Px(i2) + 30, ch_Jiki1_1_Shot1_1_Py(i2) + 5 + 12, 38, 30)
                                        g.DrawImage(PicMyshot1ygy.Image, ch_Jiki1_1_Shot1_1_Px(i2) + 20, ch_Jiki1_1_Shot1_1_Py(i2) + 5 - 24, 38, 30)
                                        g.DrawImage(PicMyshot1ygy.Image, ch_Jiki1_1_Shot1_1_Px(i2) + 20, ch_Jiki1_1_Shot1_1_Py(i2) + 5 + 24, 38, 30)

                                        ch_Jiki1_1_Shot1_1_Active(i2) = 0
                                        ch_Jiki1_1_Shot1_1_Stb(i2, i6) = 0
                                    End If
                                End If
                                i6 += 1
                            Loop While i6 <= ch_Teki1_1_MAX
                            g.Dispose()
                            M.Dispose()
                        End If
                    End If

                    ' Same steps as the player 1 branch, drawing the PicJiki03 sprites.
                    If m_Jiki_No = 3 Then

                        If ch_Jiki1_1_Shot1_1_Stf(i2) = 1 Then
                            If ch_Jiki1_1_Shot1_1_No >= 0 And ch_Jiki1_1_Shot1_1_No <= 11 Then ch_Jiki1_1_Shot1_1_Stf(i2) = 0
                        End If

                        If i2 >= 0 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then

                            Dim g As Graphics  '---回転
                            '回転の中心(基本的には、対象の中心)
                            Dim M As New System.Drawing.Drawing2D.Matrix
                            '-----------------------------------------------------jiki1_1
                            M.RotateAt(CSng(ch_Jiki1_1_Shot1_1_Dr(i2) * 180.0 / Math.PI), New Point(ch_Jiki1_1_Shot1_1_Px(i2) + 0 + 20, ch_Jiki1_1_Shot1_1_Py(i2) + 5 + 15))

                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = M

                            If m_Back_No = 1 Then  '回転向き調整 i2:500
                                If i2 >= 0 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then g.DrawImage(PicJiki03_Shot1.Image, New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(i2), ch_Jiki1_1_Shot1_1_Py(i2) + 5), New Size(40, 30)), New System.Drawing.Rectangle(New Point(0 + 0, 0), New Size(40, 30)), GraphicsUnit.Pixel)
                            End If
                            If m_Back_No = 2 Then  '回転向き調整 i2:500
                                If i2 >= 0 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then g.DrawImage(PicJiki03_Shot1_2.Image, New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(i2), ch_Jiki1_1_Shot1_1_Py(i2) + 5), New Size(40, 30)), New System.Drawing.Rectangle(New Point(0 + 0, 0), New Size(40, 30)), GraphicsUnit.Pixel)
                            End If
                            If m_Back_No = 3 Then  '回転向き調整 i2:500
                                If i2 >= 0 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then g.DrawImage(PicJiki03_Shot1_3.Image, New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(i2), ch_Jiki1_1_Shot1_1_Py(i2) + 5), New Size(40, 30)), New System.Drawing.Rectangle(New Point(0 + 0, 0), New Size(40, 30)), GraphicsUnit.Pixel)
                            End If
                            If m_Back_No = 4 Then  '回転向き調整 i2:500
                                If i2 >= 0 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then g.DrawImage(PicJiki03_Shot1_4.Image, New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(i2), ch_Jiki1_1_Shot1_1_Py(i2) + 5), New Size(40, 30)), New System.Drawing.Rectangle(New Point(0 + 0, 0), New Size(40, 30)), GraphicsUnit.Pixel)
                            End If
                            If m_Back_No = 5 Then  '回転向き調整 i2:500
                                If i2 >= 0 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then g.DrawImage(PicJiki03_Shot1_5.Image, New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(i2), ch_Jiki1_1_Shot1_1_Py(i2) + 5), New Size(40, 30)), New System.Drawing.Rectangle(New Point(0 + 0, 0), New Size(40, 30)), GraphicsUnit.Pixel)
                            End If
                            If m_Back_No = 6 Then  '回転向き調整 i2:500
                                If i2 >= 0 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then g.DrawImage(PicJiki03_Shot1_6.Image, New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(i2), ch_Jiki1_1_Shot1_1_Py(i2) + 5), New Size(40, 30)), New System.Drawing.Rectangle(New Point(0 + 0, 0), New Size(40, 30)), GraphicsUnit.Pixel)
                            End If
                            If m_Back_No = 7 Then  '回転向き調整 i2:500
                                If i2 >= 0 And i2 <= ch_Jiki1_1_Shot1_1_MAX Then g.DrawImage(PicJiki03_Shot1_7.Image, New Rectangle(New Point(ch_Jiki1_1_Shot1_1_Px(i2), ch_Jiki1_1_Shot1_1_Py(i2) + 5), New Size(40, 30)), New System.Drawing.Rectangle(New Point(0 + 0, 0), New Size(40, 30)), GraphicsUnit.Pixel)
                            End If

                            Dim i6 As Integer

                            i6 = 0
                            Do
                                If ch_Jiki1_1_Shot1_1_Stb(i2, i6) = 1 Then
                                    If ch_Teki1_1_Px(i6) >= -60 - 60 And ch_Teki1_1_BonBon(i6) = 0 And ch_Jiki1_1_Shot1_1_Px(i2) + 50 >= ch_Teki1_1_Px(i6) And ch_Jiki1_1_Shot1_1_Px(i2) <= ch_Teki1_1_Px(i6) + 30 And ch_Jiki1_1_Shot1_1_Py(i2) + 30 >= ch_Teki1_1_Py(i6) And ch_Jiki1_1_Shot1_1_Py(i2) <= ch_Teki1_1_Py(i6) + 30 Then
                                        g.DrawImage(PicMyshot1ygy.Image, ch_Jiki1_1_Shot1_1_Px(i2) + 30, ch_Jiki1_1_Shot1_1_Py(i2) + 5 - 12, 38, 30)
                                        g.DrawImage(PicMyshot1ygy.Image, ch_Jiki1_1_Shot1_1_Px(i2) + 30, ch_Jiki1_1_Shot1_1_Py(i2) + 5 + 12, 38, 30)
                                        g.DrawImage(PicMyshot1ygy.Image, ch_Jiki1_1_Shot1_1_Px(i2) + 20, ch_Jiki1_1_Shot1_1_Py(i2) + 5 - 24, 38, 30)
                                        g.DrawImage(PicMyshot1ygy.Image, ch_Jiki1_1_Shot1_1_Px(i2) + 20, ch_Jiki1_1_Shot1_1_Py(i2) + 5 + 24, 38, 30)

                                        ch_Jiki1_1_Shot1_1_Active(i2) = 0
                                        ch_Jiki1_1_Shot1_1_Stb(i2, i6) = 0
                                    End If
                                End If
                                i6 += 1
                            Loop While i6 <= ch_Teki1_1_MAX
                            g.Dispose()
                            M.Dispose()
                        End If
                    End If

                End If
            Next i2
        End If

    End Sub

    'Draw_Ptn_jiki1_1_BladeCircle1_1_1
    Public Sub Draw_Ptn_Jiki1_1_BladeCircle1_1_1(CanvasWork As Bitmap, Img As Image, Kakudo As Integer)
        ' ch_Jiki1_1_BonBon_Cnt picks the phase: 1 to 10 grow the 420 by 100 source, 11 to 31 spin
        ' it at full size, 31 to 41 shrink it, and other values draw nothing. While growing, width
        ' and height gain 42 and 10 per step past 1 and the top rises 5 per step. The image stays
        ' centred on Py + 30 with its left edge fixed at Px + 120. Count 1 gives a 0 by 0
        ' rectangle; count 10 gives 378 by 90 with its top at Py - 15.
        If ch_Jiki1_1_BonBon_Cnt >= 1 And ch_Jiki1_1_BonBon_Cnt <= 10 Then
            Using g2 As Graphics = Graphics.FromImage(CanvasWork)
                g2.DrawImage(Img, New Rectangle(New Point(ch_Jiki1_1_Px + 120, ch_Jiki1_1_Py + 30 - 5 * (ch_Jiki1_1_BonBon_Cnt - 1)), New Size(42 * (ch_Jiki1_1_BonBon_Cnt - 1), 10 * (ch_Jiki1_1_BonBon_Cnt - 1))), New Rectangle(New Point(0, 0), New Size(420, 100)), GraphicsUnit.Pixel)
            End Using
        End If

        ' The spin angle is Kakudo degrees for each count past 11, about (Px + 120, Py + 30), the
        ' middle of the image's left edge, since the image is drawn 100 high from Py - 20. With
        ' Kakudo 18, count 11 is 0 degrees and count 31 is 360.
        If ch_Jiki1_1_BonBon_Cnt >= 11 And ch_Jiki1_1_BonBon_Cnt <= 31 Then
            Dim g As Graphics
            Dim M As New System.Drawing.Drawing2D.Matrix

            M.RotateAt(CSng(Kakudo * (ch_Jiki1_1_BonBon_Cnt - 11)), New Point(ch_Jiki1_1_Px + 120, ch_Jiki1_1_Py + 30))

            ' This phase uses plain Dim instead of Using, so g and M are disposed explicitly after
            ' the single draw.
            g = Graphics.FromImage(CanvasWork)
            g.Transform = M

            g.DrawImage(Img, New Rectangle(New Point(ch_Jiki1_1_Px + 120, ch_Jiki1_1_Py + 30 - 50), New Size(420, 100)), New Rectangle(New Point(0, 0), New Size(420, 100)), GraphicsUnit.Pixel)
            g.Dispose()
            M.Dispose()

        End If

        ' The ranges meet at 31, so that count draws the image twice: once rotated by 20 times
        ' Kakudo above and once here unrotated at full size. Each later step takes 42 off the
        ' width and 10 off the height and moves the top down 5, keeping the centre at Py + 30;
        ' count 41 reaches 0 by 0.
        If ch_Jiki1_1_BonBon_Cnt >= 31 And ch_Jiki1_1_BonBon_Cnt <= 41 Then
            Using g2 As Graphics = Graphics.FromImage(CanvasWork)
                g2.DrawImage(Img, New Rectangle(New Point(ch_Jiki1_1_Px + 120, ch_Jiki1_1_Py + 30 - 50 + 5 * (ch_Jiki1_1_BonBon_Cnt - 31)), New Size(420 - 42 * (ch_Jiki1_1_BonBon_Cnt - 31), 100 - 10 * (ch_Jiki1_1_BonBon_Cnt - 31))), New Rectangle(New Point(0, 0), New Size(420, 100)), GraphicsUnit.Pixel)
            End Using
        End If

    End Sub

End Class
