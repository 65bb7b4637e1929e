' Draws timed 2D overlays straight into a 1280x720 canvas bitmap: the opening title sequence, the
' character-select screen, centred banner images and the game-over sequence. Every routine tests a
' frame counter (m_GameTime, or ch_GameOver_Scnt for game over) against fixed windows and draws
' nothing outside them, so the caller must invoke it once per frame while the counter advances.
' m_Back_No picks the scene: 0 for the opening and selection, 1 to 7 for banners. Banners share
' one grow, hold and shrink animation centred on (640,360). The game-over routine advances its own
' counter and resets state when it ends.
Option Explicit On
''./LaserFlightBattler01/Form1_Sub_DrawOpening.vb

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "描画関連変数"
    ' 手番・背景・自機選択用

    ' bitMap処理用画面cg定数 1280  720
#End Region

    '新規ゲーム用
    '描画ゲームover用変数の制御

#Region "ゲームオーバーの描画"
    ''' <summary>
    ''' Draws the game-over picture for counter values 41 to 180 in three stages: grow from the
    ''' screen centre, hold at 400x200 at (440,260), then shrink back to the centre. After that it
    ''' ends the sequence.
    ''' </summary>
    Sub DisplayGameOverCG_Ptn1_1_1(ByVal CanvasWork As Bitmap,
                          ByVal Img As Image)
        Dim g = Graphics.FromImage(CanvasWork)
        ' Growth over 30 frames: at count 70, offset 29 gives x=CInt(447.15)=447,
        ' y=CInt(264.3)=264, w=CInt(385.7)=386 and h=CInt(191.4)=191. That is just short of the
        ' held 400x200 rect, so the step into the hold stage is a few pixels.
        If ch_GameOver_Scnt >= 41 And ch_GameOver_Scnt <= 70 Then
            g.DrawImage(Img,
                                  CInt(640 - 6.65 * (ch_GameOver_Scnt - 41)),
                                  CInt(360 - 3.3 * (ch_GameOver_Scnt - 41)),
                                  CInt(13.3 * (ch_GameOver_Scnt - 41)),
                                  CInt(6.6 * (ch_GameOver_Scnt - 41))
                                  )
        End If
        If ch_GameOver_Scnt >= 71 And ch_GameOver_Scnt <= 150 Then
            g.DrawImage(Img,
                                     440, 260, 400, 200)
        End If
        ' Mirror of the growth: at count 180, offset 29 gives x=633, y=356, w=14 and h=9, nearly
        ' collapsed at the centre.
        If ch_GameOver_Scnt >= 151 And ch_GameOver_Scnt <= 180 Then
            g.DrawImage(Img,
                                    CInt(440 + 6.65 * (ch_GameOver_Scnt - 151)),
                                    CInt(260 + 3.3 * (ch_GameOver_Scnt - 151)),
                                    CInt(400 - 13.3 * (ch_GameOver_Scnt - 151)),
                                    CInt(200 - 6.6 * (ch_GameOver_Scnt - 151))
                                    )
        End If
        g.Dispose()
        ' The counter is parked at 183 and ch_Jiki1_1_Active is dropped to 1, which stops
        ' DisplayGameOver1_1_1 from counting further; m_Jiki_Suu is set to 10. This runs only when
        ' this method is reached, that is, when m_Jiki_No is 1, 2 or 3.
        If ch_GameOver_Scnt >= 181 Then
            ch_GameOver_Scnt = 183
            ch_Jiki1_1_Active = 1
            m_Jiki_Suu = 10
        End If
    End Sub

    ''' <summary>
    ''' Per-frame entry for game over. It runs only while ch_Jiki1_1_Active is 2 or more, and each
    ''' call adds one to ch_GameOver_Scnt.
    ''' </summary>
    Sub DisplayGameOver1_1_1(ByVal CanvasWork As Bitmap)
        If ch_Jiki1_1_Active >= 2 Then
            ch_GameOver_Scnt += 1
            ' Counts 1 to 40 show shaking "GAME OVER" text; from count 41 the picture animation
            ' takes over.
            If ch_GameOver_Scnt >= 1 And ch_GameOver_Scnt <= 40 Then
                Dim r As New Random()
                'フォントF
                Dim f As New Font("Geneva", 32, FontStyle.Bold)
                Dim sb As New SolidBrush(Color.Yellow)
                ' Each coordinate is offset by r.Next(10) - r.Next(10), a value from -9 to 9, so
                ' the text jitters around (530,300) every frame.
                Dim p As New Point(530 + r.Next(10) - r.Next(10),
                                   300 + r.Next(10) - r.Next(10))
                Dim g = Graphics.FromImage(CanvasWork)
                g.DrawString("GAME OVER", f, sb, p)
                g.Dispose()
                f.Dispose()
                sb.Dispose()
            End If
            ' The picture follows the selected ship number. Any other m_Jiki_No draws no picture
            ' and never reaches the end-of-sequence reset.
            If m_Jiki_No = 1 Then DisplayGameOverCG_Ptn1_1_1(CanvasWork, PicTx1_GameOver00.Image)
            If m_Jiki_No = 2 Then DisplayGameOverCG_Ptn1_1_1(CanvasWork, PicTx1_GameOver01.Image)
            If m_Jiki_No = 3 Then DisplayGameOverCG_Ptn1_1_1(CanvasWork, PicTx1_GameOver02.Image)
        End If
    End Sub

#End Region

#Region "Display関連等2DTextCg、その他cgの描画"
    ''' <summary>
    ''' The banner routines below draw only for stages 1 to 7 and differ only in image and start
    ''' offset. Each banner spans 200 frames and holds from offset+37 to offset+163; for example,
    ''' Thank You occupies m_GameTime 7801 to 8000.
    ''' </summary>
    Sub DisplayThankYou1_1_1(ByVal CanvasWork As Bitmap)
        If m_Back_No >= 1 And m_Back_No <= 7 Then
            Draw_2DTextCg1_1_1(CanvasWork, PicTx1_ThankYou00.Image, 7800)
        End If
    End Sub
    Sub DisplayGameClear1_1_1(ByVal CanvasWork As Bitmap)
        If m_Back_No >= 1 And m_Back_No <= 7 Then
            Draw_2DTextCg1_1_1(CanvasWork, PicTx1_GameClear00.Image, 7590)
        End If
    End Sub
    Sub DisplayGameWarning1_1_1(ByVal CanvasWork As Bitmap)
        If m_Back_No >= 1 And m_Back_No <= 7 Then
            Draw_2DTextCg1_1_1(CanvasWork, PicTx1_GameWarning00.Image, 5800)
        End If
    End Sub
    ''' <summary>
    ''' The stage number uses the non-rotating variant, so it zooms without spinning, over frames
    ''' 511 to 710.
    ''' </summary>
    Sub DisplayStageNo1_1_1(ByVal CanvasWork As Bitmap)
        If m_Back_No >= 1 And m_Back_No <= 7 Then
            Draw_2DTextCg1_1_0(CanvasWork, PicTx1_StageNo01.Image, 510)
        End If
    End Sub
    '-----------------------------
    Sub DisplayGameStart1_1_1(ByVal CanvasWork As Bitmap)
        If m_Back_No >= 1 And m_Back_No <= 7 Then
            Draw_2DTextCg1_1_1(CanvasWork, PicTx1_GameStart00.Image, 300)
        End If
    End Sub

#End Region

#Region "自機選択"
    ''' <summary>
    ''' Character-select screen: for m_GameTime -1200 to -800 on scene 0, it paints the background
    ''' and then the overlay matching m_Jiki_No 1, 2 or 3 over the full 1280x720 canvas.
    ''' </summary>
    Sub DisplayJikiSelect1_1_1(ByVal CanvasWork As Bitmap)
        If m_Back_No = 0 Then
            If m_GameTime >= -1200 And m_GameTime <= -800 Then
                Dim g = Graphics.FromImage(CanvasWork)
                g.DrawImage(PicBack0_0_0.Image, 0, 0, B1280, B720)

                If m_Jiki_No = 1 Then
                    g.DrawImage(PicJikiSelect00.Image, 0, 0, B1280, B720)
                ElseIf m_Jiki_No = 2 Then
                    g.DrawImage(PicJikiSelect01.Image, 0, 0, B1280, B720)
                ElseIf m_Jiki_No = 3 Then
                    g.DrawImage(PicJikiSelect02.Image, 0, 0, B1280, B720)
                End If
                g.Dispose()

            End If
        End If
    End Sub
#End Region

#Region "Display関連等2DTextCg"
    ''' <summary>
    ''' Grow, hold and shrink animation for ImageCg, shifted by Suu200 frames. Frames 1 to 36 grow
    ''' from the centre, 37 to 163 hold 400x200 at (440,260), and 164 to 200 shrink back.
    ''' </summary>
    Sub Draw_2DTextCg1_1_0(ByVal CanvasWork As Bitmap,
                         ByVal ImageCg As Image, ByVal Suu200 As Integer)
        ' Growth example with Suu200=510 at m_GameTime 546 (offset 35): x=CInt(445.75)=446,
        ' y=CInt(263.75)=264, w=CInt(388.5)=388 because CInt rounds halves to even, and
        ' h=CInt(192.5)=192.
        If m_GameTime >= 1 + Suu200 And m_GameTime <= 36 + Suu200 Then
            ' アフィン変換
            Dim mx As New System.Drawing.Drawing2D.Matrix
            ' A zero-degree rotation leaves the matrix as identity, so this path draws exactly as
            ' an untransformed draw would.
            mx.RotateAt(0.0F, New Point(640, 360))
            Dim gr = Graphics.FromImage(CanvasWork)
            gr.Transform = mx
            gr.DrawImage(ImageCg, CInt(640 - 5.55 * (m_GameTime - (1 + Suu200))),
                                  CInt(360 - 2.75 * (m_GameTime - (1 + Suu200))),
                                  CInt(11.1 * (m_GameTime - (1 + Suu200))),
                                  CInt(5.5 * (m_GameTime - (1 + Suu200)))
                                  )
            gr.Dispose()
            mx.Dispose()
        End If
        If m_GameTime >= 37 + Suu200 And m_GameTime <= 163 + Suu200 Then
            Dim gr = Graphics.FromImage(CanvasWork)
            gr.DrawImage(ImageCg, 440, 260, 400, 200)
            gr.Dispose()
        End If
        ' At the last frame (offset 36) the width is CInt(0.4)=0 and the height 2, so the image
        ' vanishes at the centre.
        If m_GameTime >= 164 + Suu200 And m_GameTime <= 200 + Suu200 Then
            ' アフィン変換
            Dim mx As New System.Drawing.Drawing2D.Matrix
            mx.RotateAt(0.0F, New Point(640, 360))

            Dim gr = Graphics.FromImage(CanvasWork)
            gr.Transform = mx
            gr.DrawImage(ImageCg, CInt(440 + 5.55 * (m_GameTime - (164 + Suu200))),
                                  CInt(260 + 2.75 * (m_GameTime - (164 + Suu200))),
                                  CInt(400 - 11.1 * (m_GameTime - (164 + Suu200))),
                                  CInt(200 - 5.5 * (m_GameTime - (164 + Suu200)))
                                  )
            gr.Dispose()
            mx.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Same timing and geometry as Draw_2DTextCg1_1_0, except that the image spins about (640,360)
    ''' while growing and shrinking.
    ''' </summary>
    Sub Draw_2DTextCg1_1_1(ByVal CanvasWork As Bitmap,
                           ByVal ImageCg As Image, ByVal Suu200 As Integer)
        If m_GameTime >= 1 + Suu200 And m_GameTime <= 36 + Suu200 Then
            ' アフィン変換
            Dim mx As New System.Drawing.Drawing2D.Matrix
            ' The image turns ten degrees per frame, so offset 35 gives 350 degrees and it arrives
            ' almost upright before the still hold stage starts.
            mx.RotateAt(10 * (m_GameTime - (1 + Suu200)), New Point(640, 360))

            Dim gr = Graphics.FromImage(CanvasWork)
            gr.Transform = mx

            gr.DrawImage(ImageCg, CInt(640 - 5.55 * (m_GameTime - (1 + Suu200))),
                                  CInt(360 - 2.75 * (m_GameTime - (1 + Suu200))),
                                  CInt(11.1 * (m_GameTime - (1 + Suu200))),
                                  CInt(5.5 * (m_GameTime - (1 + Suu200)))
                                  )
            gr.Dispose()
            mx.Dispose()
        End If
        If m_GameTime >= 37 + Suu200 And m_GameTime <= 163 + Suu200 Then
            Dim gr = Graphics.FromImage(CanvasWork)
            gr.DrawImage(ImageCg, 440, 260, 400, 200)
            gr.Dispose()
        End If
        If m_GameTime >= 164 + Suu200 And m_GameTime <= 200 + Suu200 Then
            ' アフィン変換
            Dim mx As New System.Drawing.Drawing2D.Matrix
            ' Reverse spin of -10 degrees per frame, reaching -360 at offset 36 as the image
            ' disappears.
            mx.RotateAt(-10 * (m_GameTime - (164 + Suu200)), New Point(640, 360))
            Dim gr = Graphics.FromImage(CanvasWork)
            gr.Transform = mx

            gr.DrawImage(ImageCg, CInt(440 + 5.55 * (m_GameTime - (164 + Suu200))),
                                  CInt(260 + 2.75 * (m_GameTime - (164 + Suu200))),
                                  CInt(400 - 11.1 * (m_GameTime - (164 + Suu200))),
                                  CInt(200 - 5.5 * (m_GameTime - (164 + Suu200)))
                                  )
            gr.Dispose()
            mx.Dispose()
        End If
    End Sub
#End Region

#Region "オープニングの描画"
    ''' <summary>
    ''' Opening timeline from m_GameTime -1600 to -1200: a black background, two full-screen title
    ''' pictures that spin in, and two panels (Img03, Img02) that spin in, slide right, then part
    ''' down and up. Later blocks in the method paint over earlier ones, so the order of the blocks
    ''' sets the layering.
    ''' </summary>
    Sub DrawOp_Cg1_1_1(ByVal CanvasWork As Bitmap,
                     ByVal Img00_00 As Image,
                    ByVal Img00_01 As Image,
                      ByVal Img02 As Image,
                      ByVal Img03 As Image)
        ' g draws untransformed. Each rotating block builds its own Graphics with a matrix, so the
        ' rotation does not carry over to the other draws.
        Dim g = Graphics.FromImage(CanvasWork)
        ' Opening  
        If m_GameTime >= -1600 And m_GameTime <= -1201 Then
            g.FillRectangle(Brushes.Black, 0, 0, B1280, B720)
        End If

        ' Img00_00 spins in at 10 degrees per frame. At offset 36 it is 1274x720 with its corner
        ' at (3,0), and from -1563 the full-screen block takes over.
        If m_GameTime >= -1600 And m_GameTime <= -1564 Then
            ' アフィン変換
            Dim mx As New System.Drawing.Drawing2D.Matrix
            mx.RotateAt(10 * (m_GameTime + 1600), New Point(640, 360))
            Dim gr = Graphics.FromImage(CanvasWork)
            gr.Transform = mx

            gr.DrawImage(Img00_00,
                         CInt(640 - 17.7 * (m_GameTime + 1600)),
                         CInt(360 - 10.0 * (m_GameTime + 1600)),
                         CInt(35.4 * (m_GameTime + 1600)),
                         20 * (m_GameTime + 1600)
                         )
            gr.Dispose()
            mx.Dispose()
        End If
        If m_GameTime >= -1563 And m_GameTime <= -1364 Then
            g.DrawImage(Img00_00, 0, 0, B1280, B720)
        End If

        ' Img00_01 spins in the same way from -1400, over the still-held Img00_00 because it is
        ' drawn later. It then stays full screen through -1200, which is also the first frame of
        ' the select screen.
        If m_GameTime >= -1400 And m_GameTime <= -1364 Then
            ' アフィン変換
            Dim mx As New System.Drawing.Drawing2D.Matrix
            mx.RotateAt(10 * (m_GameTime + 1400), New Point(640, 360))
            Dim gr = Graphics.FromImage(CanvasWork)
            gr.Transform = mx

            gr.DrawImage(Img00_01,
                         CInt(640 - 17.7 * (m_GameTime + 1400)),
                         CInt(360 - 10.0 * (m_GameTime + 1400)),
                         CInt(35.4 * (m_GameTime + 1400)),
                         20 * (m_GameTime + 1400)
                         )
            gr.Dispose()
            mx.Dispose()
        End If
        If m_GameTime >= -1363 And m_GameTime <= -1200 Then
            g.DrawImage(Img00_01, 0, 0, B1280, B720)
        End If

        ' Img03 grows to 660x274 at (310,223) by offset 36, then holds at (310,220) at 660x280.
        If m_GameTime >= -1500 And m_GameTime <= -1464 Then
            ' アフィン変換
            Dim mx As New System.Drawing.Drawing2D.Matrix
            mx.RotateAt(10 * (m_GameTime + 1500), New Point(640, 360))
            Dim gr = Graphics.FromImage(CanvasWork)
            gr.Transform = mx
            gr.DrawImage(Img03,
                         CInt(640 - 9.16 * (m_GameTime + 1500)),
                         CInt(360 - 3.8 * (m_GameTime + 1500)),
                         CInt(18.32 * (m_GameTime + 1500)),
                         CInt(7.6 * (m_GameTime + 1500))
                         )
            gr.Dispose()
            mx.Dispose()
        End If

        If m_GameTime >= -1463 And m_GameTime <= -1421 Then
            g.DrawImage(Img03,
                                310,
                                220,
                                660, 280
                                )
        End If
        ' Slides right 31 px per frame: at -1410, offset 10 gives x=620, where the next block
        ' holds it.
        If m_GameTime >= -1420 And m_GameTime <= -1410 Then
            g.DrawImage(Img03,
                                310 + 31 * (m_GameTime + 1420),
                                220,
                                660, 280
                                )
        End If

        If m_GameTime >= -1410 And m_GameTime <= -1321 Then
            g.DrawImage(Img03,
                                620,
                                220,
                                660, 280
                                )
        End If
        ' Moves down 10 px per frame: offset 21 at -1301 gives y=430, the resting position used
        ' from -1300. At -1322 and -1321 both this block and the held block draw.
        If m_GameTime >= -1322 And m_GameTime <= -1301 Then
            g.DrawImage(Img03,
                                620,
                                 220 + 10 * (m_GameTime + 1322),
                                660, 280
                                )
        End If
        If m_GameTime >= -1300 And m_GameTime <= -1201 Then
            g.DrawImage(Img03,
                                620,
                                430,
                                660, 280
                                )
        End If

        ' Img02 is drawn after Img03, so it sits on top. It spins twice as fast (20 degrees per
        ' frame) and ends near 660x300.
        If m_GameTime >= -1500 And m_GameTime <= -1464 Then
            ' アフィン変換
            Dim mx As New System.Drawing.Drawing2D.Matrix
            mx.RotateAt(20 * (m_GameTime + 1500), New Point(640, 360))
            Dim gr = Graphics.FromImage(CanvasWork)
            gr.Transform = mx
            gr.DrawImage(Img02,
                         CInt(640 - 9.16 * (m_GameTime + 1500)),
                         CInt(360 - 4.16 * (m_GameTime + 1500)),
                         CInt(18.32 * (m_GameTime + 1500)),
                         CInt(8.32 * (m_GameTime + 1500))
                         )
            gr.Dispose()
            mx.Dispose()
        End If


        If m_GameTime >= -1463 And m_GameTime <= -1431 Then
            g.DrawImage(Img02,
                                310,
                                210,
                                660, 300
                                )
        End If
        ' Img02 slides right ten frames earlier than Img03 and reaches x=620 at -1420.
        If m_GameTime >= -1430 And m_GameTime <= -1420 Then
            g.DrawImage(Img02,
                                310 + 31 * (m_GameTime + 1430),
                                210,
                                660, 300
                                )
        End If

        If m_GameTime >= -1420 And m_GameTime <= -1321 Then
            g.DrawImage(Img02,
                                620,
                                210,
                                660, 300
                                )
        End If
        ' Moves up 10 px per frame, from y=210 to 0 at -1301, opposite to Img03, so the two panels
        ' part vertically.
        If m_GameTime >= -1322 And m_GameTime <= -1301 Then
            g.DrawImage(Img02,
                                620,
                                210 - 10 * (m_GameTime + 1322),
                                660, 300
                                )
        End If
        If m_GameTime >= -1300 And m_GameTime <= -1201 Then
            g.DrawImage(Img02,
                                620,
                                0,
                                660, 300
                                )
        End If
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Opening entry point: it runs only on scene 0 and passes the four title pictures in the order
    ''' DrawOp_Cg1_1_1 expects.
    ''' </summary>
    Sub DisplayOp_Cg1_1_1(ByVal CanvasWork As Bitmap)
        ' ★ ゲームのオープニング
        '   まず真っ暗スタート
        If m_Back_No = 0 Then
            DrawOp_Cg1_1_1(CanvasWork, PicTitleCg00.Image, PicTitleCg01.Image, PicTitleCg02.Image, PicTitleCg03.Image)
        End If
    End Sub
#End Region
End Class
