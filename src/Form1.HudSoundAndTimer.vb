' Draws the heads-up counters, switches background music and runs the form's per-tick main loop.
' Each Timer1 tick renders a fresh bitmap from back to front and swaps it in as the form's
' background. The m_Jiki_Suu icons and score text are drawn near the end, so they sit above the
' play layers. Only after the frame is shown does the tick advance movement, stage progress and
' sound. m_GameTime and m_Back_No are shared by every method here: the HUD shows from time 201 in
' backs 1 to 11, music keys on exact time values, and the tick resets both to loop between back 0
' and the stages.
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one 16x16 icon per unit of m_Jiki_Suu for counts 1 to 6, hands larger counts to
    ''' Draw_Ptn_JikiSuu1_1_1, and writes a text label coloured by m_Jiki_No.
    ''' </summary>
    Sub DrawJikiSuu1_1_1(ByVal CanvasWork As Bitmap) 'Z16-23
        ' All three guards must pass or nothing is drawn: the gauge flag must be 1, the back must
        ' be 1 to 11, and the counter must have reached 201, the first value after the stage reset
        ' at 200.
        If (m_Jiki_Suu_Gage_On <> 1) Then Return
        If (m_Back_No >= 1 And m_Back_No <= 11) = False Then Return
        If m_GameTime < 201 Then Return

        ' Counts from 7 through 50000 are drawn entirely by the pattern routine, so the per-count
        ' blocks below handle only 1 to 6; values above 50000 draw no icons.
        If m_Jiki_Suu >= 7 And m_Jiki_Suu <= 50000 Then Draw_Ptn_JikiSuu1_1_1(CanvasWork)

        ' Icons are laid left to right from x=100 in 20-pixel steps at y=22, so six icons occupy
        ' x=100, 120, 140, 160, 180 and 200, leaving a 4-pixel gap between 16-pixel icons.
        If m_Jiki_Suu = 6 Then
            With System.Drawing.Graphics.FromImage(CanvasWork)
                ' The source column is picked by m_Jiki_No in 16-pixel steps: m_Jiki_No 1 reads
                ' x=0, 2 reads x=16 and 3 reads x=32 of PicJikiSuu123; each icon gets its own
                ' Graphics that is disposed inside the With block.
                .DrawImage(PicJikiSuu123.Image,
                           New Rectangle(New Point(100, 22), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)),
                    GraphicsUnit.Pixel)
                .Dispose()
            End With

            With System.Drawing.Graphics.FromImage(CanvasWork)
                .DrawImage(PicJikiSuu123.Image,
                           New Rectangle(New Point(120, 22), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)),
                    GraphicsUnit.Pixel)
                .Dispose()
            End With

            With System.Drawing.Graphics.FromImage(CanvasWork)
                .DrawImage(PicJikiSuu123.Image,
                           New Rectangle(New Point(140, 22), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)),
                    GraphicsUnit.Pixel)
                .Dispose()
            End With

            With System.Drawing.Graphics.FromImage(CanvasWork)
                .DrawImage(PicJikiSuu123.Image,
                           New Rectangle(New Point(160, 22), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)),
                    GraphicsUnit.Pixel)
                .Dispose()
            End With

            With System.Drawing.Graphics.FromImage(CanvasWork)
                .DrawImage(PicJikiSuu123.Image,
                           New Rectangle(New Point(180, 22), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)),
                    GraphicsUnit.Pixel)
                .Dispose()
            End With

            With System.Drawing.Graphics.FromImage(CanvasWork)
                .DrawImage(PicJikiSuu123.Image,
                           New Rectangle(New Point(200, 22), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)),
                    GraphicsUnit.Pixel)
                .Dispose()
            End With

        End If

        ' Count 5 repeats the same layout with the slot at x=200 left empty.
        If m_Jiki_Suu = 5 Then
            With System.Drawing.Graphics.FromImage(CanvasWork)
                .DrawImage(PicJikiSuu123.Image,
                           New Rectangle(New Point(100, 22), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)),
                    GraphicsUnit.Pixel)
                .Dispose()
            End With

            With System.Drawing.Graphics.FromImage(CanvasWork)
                .DrawImage(PicJikiSuu123.Image,
                           New Rectangle(New Point(120, 22), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)),
                    GraphicsUnit.Pixel)
                .Dispose()
            End With

            With System.Drawing.Graphics.FromImage(CanvasWork)
                .DrawImage(PicJikiSuu123.Image,
                           New Rectangle(New Point(140, 22), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)),
                    GraphicsUnit.Pixel)
                .Dispose()
            End With

            With System.Drawing.Graphics.FromImage(CanvasWork)
                .DrawImage(PicJikiSuu123.Image,
                           New Rectangle(New Point(160, 22), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)),
                    GraphicsUnit.Pixel)
                .Dispose()
            End With


            With System.Drawing.Graphics.FromImage(CanvasWork)
                .DrawImage(PicJikiSuu123.Image,
                           New Rectangle(New Point(180, 22), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)),
                    GraphicsUnit.Pixel)
                .Dispose()
            End With
        End If

        ' Count 4 stops at x=160.
        If m_Jiki_Suu = 4 Then
            With System.Drawing.Graphics.FromImage(CanvasWork)
                .DrawImage(PicJikiSuu123.Image,
                           New Rectangle(New Point(100, 22), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)),
                    GraphicsUnit.Pixel)
                .Dispose()
            End With

            With System.Drawing.Graphics.FromImage(CanvasWork)
                .DrawImage(PicJikiSuu123.Image,
                           New Rectangle(New Point(120, 22), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)),
                    GraphicsUnit.Pixel)
                .Dispose()
            End With

            With System.Drawing.Graphics.FromImage(CanvasWork)
                .DrawImage(PicJikiSuu123.Image,
                           New Rectangle(New Point(140, 22), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)),
                    GraphicsUnit.Pixel)
                .Dispose()
            End With

            With System.Drawing.Graphics.FromImage(CanvasWork)
                .DrawImage(PicJikiSuu123.Image,
                           New Rectangle(New Point(160, 22), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)),
                    GraphicsUnit.Pixel)
                .Dispose()
            End With
        End If

        ' Count 3 fills x=100 to 140.
        If m_Jiki_Suu = 3 Then
            With System.Drawing.Graphics.FromImage(CanvasWork)
                .DrawImage(PicJikiSuu123.Image,
                           New Rectangle(New Point(100, 22), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)),
                    GraphicsUnit.Pixel)
                .Dispose()
            End With

            With System.Drawing.Graphics.FromImage(CanvasWork)
                .DrawImage(PicJikiSuu123.Image,
                           New Rectangle(New Point(120, 22), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)),
                    GraphicsUnit.Pixel)
                .Dispose()
            End With

            With System.Drawing.Graphics.FromImage(CanvasWork)
                .DrawImage(PicJikiSuu123.Image,
                           New Rectangle(New Point(140, 22), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)),
                    GraphicsUnit.Pixel)
                .Dispose()
            End With
        End If


        If m_Jiki_Suu = 2 Then

            With System.Drawing.Graphics.FromImage(CanvasWork)
                .DrawImage(PicJikiSuu123.Image,
                           New Rectangle(New Point(100, 22), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)),
                    GraphicsUnit.Pixel)
                .Dispose()
            End With

            With System.Drawing.Graphics.FromImage(CanvasWork)
                .DrawImage(PicJikiSuu123.Image,
                           New Rectangle(New Point(120, 22), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)),
                    GraphicsUnit.Pixel)
                .Dispose()
            End With

        End If

        ' Count 1 draws a single icon at x=100; a count of 0 or below reaches none of these blocks
        ' and shows only the label, or nothing if negative.
        If m_Jiki_Suu = 1 Then
            With System.Drawing.Graphics.FromImage(CanvasWork)
                .DrawImage(PicJikiSuu123.Image,
                           New Rectangle(New Point(100, 22), New Size(16, 16)), New Rectangle(New Point(16 * (m_Jiki_No - 1), 0), New Size(16, 16)),
                    GraphicsUnit.Pixel)
                .Dispose()
            End With
        End If

        ' Label colour follows m_Jiki_No: yellow for 1, orange-red for 2, cyan for 3; any other
        ' m_Jiki_No draws no label.
        If m_Jiki_No = 1 Then

            Dim p_Font As New Font("Geneva", 6, FontStyle.Bold)
            Dim p_Brush As New SolidBrush(Color.Yellow)
            Dim p_Point As New Point(52, 26)
            Dim p_Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
            ' The label appears only for counts 0 through 6, the range drawn here, so the pattern
            ' routine path shows no label from this method.
            If m_Jiki_Suu >= 0 And m_Jiki_Suu <= 6 Then p_Graphics.DrawString("JIKI SUU : ", p_Font, p_Brush, p_Point)
            p_Graphics.Dispose()
            p_Brush.Dispose()
            p_Font.Dispose()

        End If
        If m_Jiki_No = 2 Then

            Dim p_Font As New Font("Geneva", 6, FontStyle.Bold)
            Dim p_Brush As New SolidBrush(Color.OrangeRed)
            Dim p_Point As New Point(52, 26)
            Dim p_Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
            If m_Jiki_Suu >= 0 And m_Jiki_Suu <= 6 Then p_Graphics.DrawString("JIKI SUU : ", p_Font, p_Brush, p_Point)
            p_Graphics.Dispose()
            p_Brush.Dispose()
            p_Font.Dispose()

        End If
        If m_Jiki_No = 3 Then

            Dim p_Font As New Font("Geneva", 6, FontStyle.Bold)
            Dim p_Brush As New SolidBrush(Color.Cyan)
            Dim p_Point As New Point(52, 26)
            Dim p_Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
            If m_Jiki_Suu >= 0 And m_Jiki_Suu <= 6 Then p_Graphics.DrawString("JIKI SUU : ", p_Font, p_Brush, p_Point)
            p_Graphics.Dispose()
            p_Brush.Dispose()
            p_Font.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Draws the score and hi-score labels and numbers, picking a label row and text colour from
    ''' m_Jiki_No; it uses the same back and time guards as the icon counter.
    ''' </summary>
    Sub DisplayScore1_1_1(ByVal CanvasWork As Bitmap) 'Z24-29
        If m_Score_On <> 1 Then Return 'Z24
        If (m_Back_No >= 1 And m_Back_No <= 11) = False Then Return
        If m_GameTime < 201 Then Return 'Z25

        If m_Jiki_No = 1 Then

            Dim p_Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
            ' Label strips hold three 20-pixel rows, one per m_Jiki_No: row 1 at y=0, row 2 at
            ' y=20, row 3 at y=40, copied 1:1 into a 100x20 box at (6,4).
            p_Graphics.DrawImage(PicText_Score_1_10.Image, New Rectangle(New Point(6, 4), New Size(100, 20)), New Rectangle(New Point(0, 0), New Size(100, 20)), GraphicsUnit.Pixel)

            Dim p_Font = New Font("Geneva", 14, FontStyle.Bold)
            Dim p_Brush = New SolidBrush(Color.Yellow)
            Dim p_Point = New Point(124, 2)
            ' Str puts a leading space before non-negative numbers, so the digits start a few
            ' pixels right of x=124.
            p_Graphics.DrawString(Str(m_Score), p_Font, p_Brush, p_Point)

            ' The hi-score label is 124 pixels wide at x=360 and its number starts at x=500; both
            ' come from the same row as the score label.
            p_Graphics.DrawImage(PicText_HiScore_1_10.Image, New Rectangle(New Point(360, 4), New Size(124, 20)), New Rectangle(New Point(0, 0), New Size(124, 20)), GraphicsUnit.Pixel)

            Dim p_Brush_HiScore = New SolidBrush(Color.Yellow)
            Dim p_Point_HiScore = New Point(500, 2)
            p_Graphics.DrawString(Str(m_HiScore), p_Font, p_Brush_HiScore, p_Point_HiScore)
            p_Brush_HiScore.Dispose()
            p_Brush.Dispose()
            p_Font.Dispose()
            p_Graphics.Dispose()
        End If


        If m_Jiki_No = 2 Then

            Dim p_Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
            p_Graphics.DrawImage(PicText_Score_1_10.Image, New Rectangle(New Point(6, 4), New Size(100, 20)), New Rectangle(New Point(0, 20), New Size(100, 20)), GraphicsUnit.Pixel)

            Dim p_Font = New Font("Geneva", 14, FontStyle.Bold)
            Dim p_Brush = New SolidBrush(Color.Orange)
            Dim p_Point = New Point(124, 2)
            p_Graphics.DrawString(Str(m_Score), p_Font, p_Brush, p_Point)

            p_Graphics.DrawImage(PicText_HiScore_1_10.Image, New Rectangle(New Point(360, 4), New Size(124, 20)), New Rectangle(New Point(0, 20), New Size(124, 20)), GraphicsUnit.Pixel)

            Dim p_Brush_HiScore = New SolidBrush(Color.Orange)
            Dim p_Point_HiScore = New Point(500, 2)
            p_Graphics.DrawString(Str(m_HiScore), p_Font, p_Brush_HiScore, p_Point_HiScore)
            p_Brush_HiScore.Dispose()
            p_Brush.Dispose()
            p_Font.Dispose()
            p_Graphics.Dispose()
        End If

        If m_Jiki_No = 3 Then

            Dim p_Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
            p_Graphics.DrawImage(PicText_Score_1_10.Image, New Rectangle(New Point(6, 4), New Size(100, 20)), New Rectangle(New Point(0, 40), New Size(100, 20)), GraphicsUnit.Pixel)

            Dim p_Font = New Font("Geneva", 14, FontStyle.Bold)
            Dim p_Brush = New SolidBrush(Color.Cyan)
            Dim p_Point = New Point(124, 2)
            p_Graphics.DrawString(Str(m_Score), p_Font, p_Brush, p_Point)

            p_Graphics.DrawImage(PicText_HiScore_1_10.Image, New Rectangle(New Point(360, 4), New Size(124, 20)), New Rectangle(New Point(0, 40), New Size(124, 20)), GraphicsUnit.Pixel)

            Dim p_Brush_HiScore = New SolidBrush(Color.Cyan)
            Dim p_Point_HiScore = New Point(500, 2)
            p_Graphics.DrawString(Str(m_HiScore), p_Font, p_Brush_HiScore, p_Point_HiScore)
            p_Brush_HiScore.Dispose()
            p_Brush.Dispose()
            p_Font.Dispose()
            p_Graphics.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Stops and starts background music on exact m_GameTime values, so each action fires on the
    ''' one call where the counter equals that value and not again until the counter passes it once
    ''' more.
    ''' </summary>
    Sub Play_Sound_Bgm1_1_1()
        If m_Back_No = 0 Then

            ' In back 0 the audio is stopped at -1598, shortly after a stage run resets the
            ' counter to -1600.
            If m_GameTime = -1598 Then
                My.Computer.Audio.Stop()
            End If

        End If

        If (m_Back_No >= 1 And m_Back_No <= 7) Then
            ' Stages 1 to 7 stop any playing sound at 202 and start the looping track one tick
            ' later at 203. Example: the tick that begins at 200 increments to 201, so 202 and 203
            ' fall on the next two ticks.
            If m_GameTime = 202 Then
                My.Computer.Audio.Stop()
            End If

            If m_GameTime = 203 Then
                My.Computer.Audio.Play("sound/bgm01_loop1_f_in_out.wav",
                         AudioPlayMode.BackgroundLoop)
            End If

        End If
    End Sub

    'MAIN
    '--------------------------------------------------------------------------------

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' A new full-size canvas is built every tick; it becomes BackgroundImage below, and the
        ' previous one is disposed there.
        Dim CanvasWork As New Bitmap(B1280, B720)

        ' InitData1_1 runs when the tick begins at -400 or at 200; the score counters are cleared
        ' only at 200 and only in backs 1 to 7.
        If m_GameTime = -400 Or m_GameTime = 200 Then InitData1_1()
        If (m_Back_No >= 1 And m_Back_No <= 7) And m_GameTime = 200 Then
            m_Score = 0
            m_Gekituisuu = 0
            m_Itemusuu = 0
            m_CoinItemusuu = 0
            m_Bladesuu = 0
            m_Totalsuu = 0

        End If

        ' The increment comes after the reset checks, so a counter left at 199 becomes 200 this
        ' tick and triggers the reset at the start of the next one.
        m_GameTime += 1 'Z11

        ' Call order sets the layering: background first, then enemies, explosions, shots and
        ' items, so each later call paints over earlier ones.
        DisplayBack0_0_0(CanvasWork) 'Z12
        ' The enemy layer is drawn only while the counter is between 201 and 8000.
        If m_GameTime >= 201 And m_GameTime <= 8000 Then DisplayTeki1_1(CanvasWork)
        DisplayTeki1_1_Bakuhatuen1_1_0(CanvasWork)
        DisplayJiki1_1_Shot1_1_1_Stb1_1_1(CanvasWork)
        DisplayItem1_1_1(CanvasWork)

        DisplayTeki1_1_V1_Val0_0_0(CanvasWork)
        DisplayTeki1_1_V1_Val1_0_0(CanvasWork)
        DisplayTeki1_1_V1_Val2_0_0(CanvasWork)
        DisplayTeki1_1_V1_Val3_0_0(CanvasWork)
        DisplayTeki1_1_V1_Val4_0_0(CanvasWork)
        DisplayTeki1_1_V1_Val5_0_0(CanvasWork)
        DisplayTeki1_1_V1_Val6_0_0(CanvasWork)

        DisplayTeki1_1_Dt_V1_Val0_0_0(CanvasWork) 'Y9
        DisplayTeki1_1_Dt_V1_Val1_0_0(CanvasWork)

        DisplayTeki1_1_Dw_V1_Val0_0_0(CanvasWork) 'X60
        DisplayTeki1_1_Dw_V5_Val0_0_0(CanvasWork)
        DisplayTeki1_1_Uw_V5_Val0_0_0(CanvasWork)
        DisplayTeki1_1_Uw_V1_Val0_0_0(CanvasWork)
        DisplayTeki1_1_Uw_V1_Val1_0_0(CanvasWork)
        DisplayTeki1_1_Ut_V1_Val1_0_0(CanvasWork)

        DisplayTeki1_1_V7_Val0_0_0(CanvasWork)
        '-------------------------------------------------
        DisplayTeki1_1_V5_Val0_0_0(CanvasWork)
        DisplayTeki1_1_V5_Val1_0_0(CanvasWork)
        DisplayTeki1_1_V4_Val0_0_0(CanvasWork)

        DisplayTeki1_1_V3_Val1_0_0(CanvasWork)
        DisplayTeki1_1_V3_Val0_0_0(CanvasWork)
        '----------------------------------

        DisplayTeki1_1_Bw_D_V1_Val1_0_0(CanvasWork) 'X60
        DisplayTeki1_1_Bw_D_V1_Val0_0_0(CanvasWork)
        DisplayTeki1_1_Bw_U_V1_Val0_0_0(CanvasWork)
        DisplayTeki1_1_Bw_U_V1_Val1_0_0(CanvasWork)
        DisplayJiki1_1_1_Shot1_1_1(CanvasWork)
        DisplayJiki1_1_BladeCircle1_1_1(CanvasWork)
        DisplayJiki1_1_1(CanvasWork)

        DisplayJiki1_1_Bakuhatuen1_1_0(CanvasWork)

        ' Backs 3 and 5 to 7 get an extra layer over the player and enemies, both routines reading
        ' the same PicBack3_0_0_Wu00 image.
        If m_Back_No = 3 Then DisplayBack3_0_0_Wu00_Ptn1_1_1(CanvasWork, PicBack3_0_0_Wu00.Image)
        If m_Back_No = 5 Or m_Back_No = 6 Or m_Back_No = 7 Then DisplayBack5_0_0_Wu00_Ptn1_1_1(CanvasWork, PicBack3_0_0_Wu00.Image)

        ' Text and picture screens come after all play layers, so they cover the action.
        DrawStaffRoll1_1_1(CanvasWork)

        DisplayText_CdCg01(CanvasWork)
        DisplayEndCg1_1(CanvasWork)
        DisplayScoreRanking1_1_1(CanvasWork)
        DisplayThankYou1_1_1(CanvasWork)
        DisplayGameClear1_1_1(CanvasWork)
        DisplayGameWarning1_1_1(CanvasWork)
        DisplayGameOver1_1_1(CanvasWork)
        DisplayStageNo1_1_1(CanvasWork)
        DisplayGameStart1_1_1(CanvasWork)
        ' The gauge, m_Jiki_Suu counter and score are drawn after the screens above, putting the
        ' HUD over them; only the selection and opening pictures follow.
        Draw_Gage1_1_1(CanvasWork)

        DrawJikiSuu1_1_1(CanvasWork)
        DisplayScore1_1_1(CanvasWork)

        DisplayJikiSelect1_1_1(CanvasWork)
        DisplayOp_Cg1_1_1(CanvasWork)

        ' The old image is held until the new one is assigned, so the form never points at a
        ' disposed bitmap; disposing it keeps one canvas alive per tick.
        Dim p_OldBack = BackgroundImage
        BackgroundImage = CanvasWork
        BackgroundImageLayout = ImageLayout.Stretch
        If p_OldBack IsNot Nothing Then p_OldBack.Dispose()
        ' Refresh forces the repaint now, so the frame shown reflects state from before this
        ' tick's movement.
        Refresh()

        ' All movement and state updates run after drawing, so changes made here appear on the
        ' next tick's frame.
        MoveBack0_0_0() 'Y16 arashi
        MoveJiki1_1()
        SetJiki1_1Shot1_1_J1()
        MoveJiki1_1Shot1_1()
        MoveJiki1_1_Stb1_1_Shot1_1()
        MoveJiki1_1_Bakuhatuen1_1_0()
        MoveTeki1_1_Bakuhatuen1_1_0()
        PutGameNo01() 'Back_No And Back_Cg Sukuroru
        ' With m_Version_No 0, play loops between back 0 and the stages, and the hi score is
        ' raised to the score before each jump.
        If m_Version_No = 0 Then 'N14
            If m_Back_No = 0 Then
                ' Once the back-0 counter climbs to -801 or higher, data is reset and back 1
                ' starts at 199. Example: after a reset to -1600, roughly 800 ticks of back 0 pass
                ' before the stage begins, if nothing else moves the counter.
                If m_GameTime >= -801 Then
                    If m_Score > m_HiScore Then
                        m_HiScore = m_Score
                    End If
                    InitData1_1()
                    m_Back_No = 1
                    m_GameTime = 199
                End If
            End If
            If m_Back_No >= 1 And m_Back_No <= 7 Then
                ' At exactly 7000 the hi score is raised during play without ending the run.
                If m_GameTime = 7000 Then
                    If m_Score > m_HiScore Then
                        m_HiScore = m_Score
                    End If
                End If

                ' At 18230 or above the run ends: data is reset and control returns to back 0 at
                ' -1600, which also lines up the -1598 stop in Play_Sound_Bgm1_1_1.
                If m_GameTime >= 18230 Then 'Last MAP End
                    If m_Score > m_HiScore Then
                        m_HiScore = m_Score
                    End If
                    InitData1_1()
                    m_Back_No = 0
                    m_GameTime = -1600
                End If
            End If
        End If

        ' Each enemy slot is moved by index in a fixed order: 0 through 52, with
        ' ch_Teki1_1_Bkf1_1_Hn1_1_MAX in the position between 22 and 24 and ch_Teki1_1_MAX last.
        MoveTeki1_1(0)
        MoveTeki1_1(1)
        MoveTeki1_1(2)
        MoveTeki1_1(3)
        MoveTeki1_1(4)
        MoveTeki1_1(5)
        MoveTeki1_1(6)
        MoveTeki1_1(7)
        MoveTeki1_1(8)
        MoveTeki1_1(9)
        MoveTeki1_1(10)
        MoveTeki1_1(11)
        MoveTeki1_1(12)
        MoveTeki1_1(13)
        MoveTeki1_1(14)
        MoveTeki1_1(15)
        MoveTeki1_1(16)
        MoveTeki1_1(17)
        MoveTeki1_1(18)
        MoveTeki1_1(19)
        MoveTeki1_1(20)
        MoveTeki1_1(21)
        MoveTeki1_1(22)
        MoveTeki1_1(ch_Teki1_1_Bkf1_1_Hn1_1_MAX)
        MoveTeki1_1(24)
        MoveTeki1_1(25)
        MoveTeki1_1(26)
        MoveTeki1_1(27)
        MoveTeki1_1(28)
        MoveTeki1_1(29)
        MoveTeki1_1(30)
        MoveTeki1_1(31)
        MoveTeki1_1(32)
        MoveTeki1_1(33)
        MoveTeki1_1(34)
        MoveTeki1_1(35)
        MoveTeki1_1(36)
        MoveTeki1_1(37)
        MoveTeki1_1(38)
        MoveTeki1_1(39)
        MoveTeki1_1(40)
        MoveTeki1_1(41)
        MoveTeki1_1(42)
        MoveTeki1_1(43)
        MoveTeki1_1(44)
        MoveTeki1_1(45)
        MoveTeki1_1(46)
        MoveTeki1_1(47)
        MoveTeki1_1(48)
        MoveTeki1_1(49)
        MoveTeki1_1(50)
        MoveTeki1_1(51)
        MoveTeki1_1(52)
        MoveTeki1_1(ch_Teki1_1_MAX)

        Set_Move_Dan1_1()

        MoveItem1_1()
        AutoPlay_Jiki1_1()

        ' Music runs last and sees the counter after the jumps above, so a reset to -1600 this
        ' tick is what it checks.
        Play_Sound_Bgm1_1_1()

    End Sub

    '------------------------------------------------------------------------------------------------
    Sub Keys_Down_Set()
        ' Sets velocity for each key held to 20 plus ch_Item1_1_Jiki1_1_Speed in that key's
        ' direction; with a speed of 4, Up gives Dy=-24.
        If Keys_Up = 1 Then 'U13
            ch_Jiki1_1_Dy = -(20 + ch_Item1_1_Jiki1_1_Speed)
        End If
        ' Down is checked after Up, so with both held Dy ends positive; Right likewise wins over
        ' Left.
        If Keys_Down = 1 Then
            ch_Jiki1_1_Dy = 20 + ch_Item1_1_Jiki1_1_Speed
        End If
        If Keys_Left = 1 Then
            ch_Jiki1_1_Dx = -(20 + ch_Item1_1_Jiki1_1_Speed)
        End If
        If Keys_Right = 1 Then
            ch_Jiki1_1_Dx = 20 + ch_Item1_1_Jiki1_1_Speed
        End If
    End Sub

    Sub Keys_Up_Set()
        ' An axis is zeroed as soon as either of its keys reads 0, so with Up released and Down
        ' still held Dy becomes 0 until it is set again.
        If Keys_Up = 0 Then 'U13
            ch_Jiki1_1_Dy = 0
        End If
        If Keys_Down = 0 Then
            ch_Jiki1_1_Dy = 0
        End If
        If Keys_Left = 0 Then
            ch_Jiki1_1_Dx = 0
        End If
        If Keys_Right = 0 Then
            ch_Jiki1_1_Dx = 0
        End If
    End Sub

End Class
