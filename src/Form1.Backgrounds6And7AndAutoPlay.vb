' Draws the layered scrolling backgrounds chosen by m_Back_No and moves Jiki1_1 along scripted
' paths when auto-play is on. DisplayBack0_0_0 paints far, Wd00 and Bou00 layers onto one shared
' canvas bitmap in back-to-front order, passing each picture box image to a per-layer drawing
' method. Each call to AutoPlay_Jiki1_1 advances one shared counter, applies the step of the
' active pattern to ch_Jiki1_1_Px and Py, and then clamps them to limits that depend on
' m_GameTime. InitJiki1_1 and InitAutoPlay_Jiki1_1 put the position, counters and flags back to
' their starting values.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Paints two bands from 250x110 pieces, Img2 above the line Py+360 and Img1 below it, and Mc
    ''' pushes them apart. At Mc = 0, Img2 covers Py+250..Py+360 and Img1 covers Py+360..Py+470, so
    ''' they touch. At Mc = 20 they move to Py+230..Py+340 and Py+380..Py+490, leaving a 40-pixel
    ''' gap.
    ''' </summary>
    Public Sub DisplayBack6_0_0_Bou00_Ptn1_1_1(CanvasWork As Bitmap, Img1 As Image, Img2 As Image)
        Dim g_white = Graphics.FromImage(CanvasWork)

        ' Four slices from source x 0, 250, 500 and 750 are placed side by side at the same size,
        ' so the first 1000 pixels of the image are copied without scaling.
        g_white.DrawImage(Img2, New Rectangle(New Point(ch_Back6_0_0_Bou00_Px, ch_Back6_0_0_Bou00_Py + 250 - ch_Back6_0_0_Bou00_Mc), New Size(250, 110)), New Rectangle(New Point(0, 0), New Size(250, 110)), GraphicsUnit.Pixel)
        g_white.DrawImage(Img2, New Rectangle(New Point(ch_Back6_0_0_Bou00_Px + 250, ch_Back6_0_0_Bou00_Py + 250 - ch_Back6_0_0_Bou00_Mc), New Size(250, 110)), New Rectangle(New Point(250, 0), New Size(250, 110)), GraphicsUnit.Pixel)
        g_white.DrawImage(Img2, New Rectangle(New Point(ch_Back6_0_0_Bou00_Px + 500, ch_Back6_0_0_Bou00_Py + 250 - ch_Back6_0_0_Bou00_Mc), New Size(250, 110)), New Rectangle(New Point(500, 0), New Size(250, 110)), GraphicsUnit.Pixel)
        g_white.DrawImage(Img2, New Rectangle(New Point(ch_Back6_0_0_Bou00_Px + 750, ch_Back6_0_0_Bou00_Py + 250 - ch_Back6_0_0_Bou00_Mc), New Size(250, 110)), New Rectangle(New Point(750, 0), New Size(250, 110)), GraphicsUnit.Pixel)

        ' The second copy starts at Px + B1280, and its other three slices use the fixed offsets
        ' 1530, 1780 and 2030.
        g_white.DrawImage(Img2, New Rectangle(New Point(ch_Back6_0_0_Bou00_Px + B1280, ch_Back6_0_0_Bou00_Py + 250 - ch_Back6_0_0_Bou00_Mc), New Size(250, 110)), New Rectangle(New Point(0, 0), New Size(250, 110)), GraphicsUnit.Pixel)
        g_white.DrawImage(Img2, New Rectangle(New Point(ch_Back6_0_0_Bou00_Px + 1530, ch_Back6_0_0_Bou00_Py + 250 - ch_Back6_0_0_Bou00_Mc), New Size(250, 110)), New Rectangle(New Point(250, 0), New Size(250, 110)), GraphicsUnit.Pixel)
        g_white.DrawImage(Img2, New Rectangle(New Point(ch_Back6_0_0_Bou00_Px + 1780, ch_Back6_0_0_Bou00_Py + 250 - ch_Back6_0_0_Bou00_Mc), New Size(250, 110)), New Rectangle(New Point(500, 0), New Size(250, 110)), GraphicsUnit.Pixel)
        g_white.DrawImage(Img2, New Rectangle(New Point(ch_Back6_0_0_Bou00_Px + 2030, ch_Back6_0_0_Bou00_Py + 250 - ch_Back6_0_0_Bou00_Mc), New Size(250, 110)), New Rectangle(New Point(750, 0), New Size(250, 110)), GraphicsUnit.Pixel)

        ' Img1 uses +Mc where Img2 uses -Mc, so the two bands move in opposite directions as Mc
        ' changes.
        g_white.DrawImage(Img1, New Rectangle(New Point(ch_Back6_0_0_Bou00_Px, ch_Back6_0_0_Bou00_Py + 360 + ch_Back6_0_0_Bou00_Mc), New Size(250, 110)), New Rectangle(New Point(0, 0), New Size(250, 110)), GraphicsUnit.Pixel)
        g_white.DrawImage(Img1, New Rectangle(New Point(ch_Back6_0_0_Bou00_Px + 250, ch_Back6_0_0_Bou00_Py + 360 + ch_Back6_0_0_Bou00_Mc), New Size(250, 110)), New Rectangle(New Point(250, 0), New Size(250, 110)), GraphicsUnit.Pixel)
        g_white.DrawImage(Img1, New Rectangle(New Point(ch_Back6_0_0_Bou00_Px + 500, ch_Back6_0_0_Bou00_Py + 360 + ch_Back6_0_0_Bou00_Mc), New Size(250, 110)), New Rectangle(New Point(500, 0), New Size(250, 110)), GraphicsUnit.Pixel)
        g_white.DrawImage(Img1, New Rectangle(New Point(ch_Back6_0_0_Bou00_Px + 750, ch_Back6_0_0_Bou00_Py + 360 + ch_Back6_0_0_Bou00_Mc), New Size(250, 110)), New Rectangle(New Point(750, 0), New Size(250, 110)), GraphicsUnit.Pixel)

        g_white.DrawImage(Img1, New Rectangle(New Point(ch_Back6_0_0_Bou00_Px + B1280, ch_Back6_0_0_Bou00_Py + 360 + ch_Back6_0_0_Bou00_Mc), New Size(250, 110)), New Rectangle(New Point(0, 0), New Size(250, 110)), GraphicsUnit.Pixel)
        g_white.DrawImage(Img1, New Rectangle(New Point(ch_Back6_0_0_Bou00_Px + 1530, ch_Back6_0_0_Bou00_Py + 360 + ch_Back6_0_0_Bou00_Mc), New Size(250, 110)), New Rectangle(New Point(250, 0), New Size(250, 110)), GraphicsUnit.Pixel)
        g_white.DrawImage(Img1, New Rectangle(New Point(ch_Back6_0_0_Bou00_Px + 1780, ch_Back6_0_0_Bou00_Py + 360 + ch_Back6_0_0_Bou00_Mc), New Size(250, 110)), New Rectangle(New Point(500, 0), New Size(250, 110)), GraphicsUnit.Pixel)
        g_white.DrawImage(Img1, New Rectangle(New Point(ch_Back6_0_0_Bou00_Px + 2030, ch_Back6_0_0_Bou00_Py + 360 + ch_Back6_0_0_Bou00_Mc), New Size(250, 110)), New Rectangle(New Point(750, 0), New Size(250, 110)), GraphicsUnit.Pixel)
        ' Releases the Graphics opened on CanvasWork after all sixteen draws.
        g_white.Dispose()


    End Sub
    ''' <summary>
    ''' Draws one 60-pixel-high band, taken from the first 1000 pixels of Img, twice along x at 330
    ''' below Py. Its position is read from the ch_Back2_0_0_Bou00 fields, so it moves whenever
    ''' those fields change and has no position of its own.
    ''' </summary>
    Public Sub DisplayBack7_0_0_Bou00_Ptn1_1_1(CanvasWork As Bitmap, Img As Image)
        Dim g_white = Graphics.FromImage(CanvasWork)

        g_white.DrawImage(Img, New Rectangle(New Point(ch_Back2_0_0_Bou00_Px, ch_Back2_0_0_Bou00_Py + 330), New Size(250, 60)), New Rectangle(New Point(0, 0), New Size(250, 60)), GraphicsUnit.Pixel)
        g_white.DrawImage(Img, New Rectangle(New Point(ch_Back2_0_0_Bou00_Px + 250, ch_Back2_0_0_Bou00_Py + 330), New Size(250, 60)), New Rectangle(New Point(250, 0), New Size(250, 60)), GraphicsUnit.Pixel)
        g_white.DrawImage(Img, New Rectangle(New Point(ch_Back2_0_0_Bou00_Px + 500, ch_Back2_0_0_Bou00_Py + 330), New Size(250, 60)), New Rectangle(New Point(500, 0), New Size(250, 60)), GraphicsUnit.Pixel)
        g_white.DrawImage(Img, New Rectangle(New Point(ch_Back2_0_0_Bou00_Px + 750, ch_Back2_0_0_Bou00_Py + 330), New Size(250, 60)), New Rectangle(New Point(750, 0), New Size(250, 60)), GraphicsUnit.Pixel)

        g_white.DrawImage(Img, New Rectangle(New Point(ch_Back2_0_0_Bou00_Px + B1280, ch_Back2_0_0_Bou00_Py + 330), New Size(250, 60)), New Rectangle(New Point(0, 0), New Size(250, 60)), GraphicsUnit.Pixel)
        g_white.DrawImage(Img, New Rectangle(New Point(ch_Back2_0_0_Bou00_Px + 1530, ch_Back2_0_0_Bou00_Py + 330), New Size(250, 60)), New Rectangle(New Point(250, 0), New Size(250, 60)), GraphicsUnit.Pixel)
        g_white.DrawImage(Img, New Rectangle(New Point(ch_Back2_0_0_Bou00_Px + 1780, ch_Back2_0_0_Bou00_Py + 330), New Size(250, 60)), New Rectangle(New Point(500, 0), New Size(250, 60)), GraphicsUnit.Pixel)
        g_white.DrawImage(Img, New Rectangle(New Point(ch_Back2_0_0_Bou00_Px + 2030, ch_Back2_0_0_Bou00_Py + 330), New Size(250, 60)), New Rectangle(New Point(750, 0), New Size(250, 60)), GraphicsUnit.Pixel)
        g_white.Dispose()

    End Sub


    Public Sub DisplayBack0_0_0(CanvasWork As Bitmap)

        ' Before game time -401 nothing is drawn, and the canvas keeps whatever it already holds.
        If m_GameTime < -401 Then Return

        ' And binds tighter than Or, so this condition reads (1 to 7) Or 2 Or 3. The base far
        ' image is therefore painted for every value from 1 to 7, and for 4 to 7 the next lines
        ' paint a second far image over it. Values outside 1 to 7 draw nothing in this method.
        If m_Back_No >= 1 And m_Back_No <= 7 Or m_Back_No = 2 Or m_Back_No = 3 Then DisplayOkunoBack0_0_0_Ptn1_1_1(CanvasWork, PicBack0_0_0.Image)
        If m_Back_No = 4 Then DisplayOkunoBack0_0_0_Ptn1_1_1(CanvasWork, PicBack4_0_0.Image)
        If m_Back_No = 5 Then DisplayOkunoBack0_0_0_Ptn1_1_1(CanvasWork, PicBack5_0_0.Image)
        If m_Back_No = 6 Then DisplayOkunoBack0_0_0_Ptn1_1_1(CanvasWork, PicBack6_0_0.Image)
        If m_Back_No = 7 Then DisplayOkunoBack0_0_0_Ptn1_1_1(CanvasWork, PicBack3_0_0.Image)

        ' Back 3 uses its own Wd00 method, while 5, 6 and 7 pass the same PicBack3_0_0_Wd00 image
        ' to the Back5 method.
        If m_Back_No = 3 Then DisplayBack3_0_0_Wd00_Ptn1_1_1(CanvasWork, PicBack3_0_0_Wd00.Image)
        If m_Back_No = 5 Or m_Back_No = 6 Or m_Back_No = 7 Then DisplayBack5_0_0_Wd00_Ptn1_1_1(CanvasWork, PicBack3_0_0_Wd00.Image)

        ' The Bou00 strips come after the far and Wd00 layers, so they are painted on top of them.
        If m_Back_No = 2 Or m_Back_No = 3 Then DisplayBack2_0_0_Bou00_Ptn1_1_1(CanvasWork, PicBack2_0_0_Bou00.Image)
        If m_Back_No = 7 Then DisplayBack7_0_0_Bou00_Ptn1_1_1(CanvasWork, PicBack7_0_0_Bou00.Image)

        If m_Back_No = 4 Then DisplayBack4_0_0_Bou00_Ptn1_1_1(CanvasWork, PicBack4_0_0_Bou01.Image, PicBack4_0_0_Bou02.Image)
        ' For 6 and 7 the Back6 pair is painted before the Back4 pair, so the Back4 strips end up
        ' on top where they overlap. For 7, the Back7 band lies beneath both.
        If m_Back_No = 6 Or m_Back_No = 7 Then DisplayBack6_0_0_Bou00_Ptn1_1_1(CanvasWork, PicBack6_0_0_Bou01.Image, PicBack6_0_0_Bou02.Image)
        If m_Back_No = 5 Or m_Back_No = 6 Or m_Back_No = 7 Then DisplayBack4_0_0_Bou00_Ptn1_1_1(CanvasWork, PicBack4_0_0_Bou01.Image, PicBack4_0_0_Bou02.Image)

    End Sub


    ''' <summary>
    ''' Zeroes the auto-play counters, of which only Cmt is read in this file.
    ''' </summary>
    Public Sub InitAutoPlay_Jiki1_1()
        AutoPlay_Jiki1_1_Cmt = 0
        AutoPlay_Jiki1_1_Cm = 0
        AutoPlay_Jiki1_1_Drt1 = 0
        AutoPlay_Jiki1_1_Dr1 = 0
        AutoPlay_Jiki1_1_Drt2 = 0
        AutoPlay_Jiki1_1_Dr2 = 0
    End Sub
    ''' <summary>
    ''' Modes 1, 2 and 3 share AutoPlay_Jiki1_1_Cmt, and it is reset only at game time 270 or at the
    ''' end of a cycle. Switching mode mid-cycle therefore carries the count over into the new
    ''' pattern.
    ''' </summary>
    Public Sub AutoPlay_Jiki1_1()

        ' Nothing moves before time 270. The reset at exactly 270 starts every play at count 0,
        ' and because the increment comes before the tests, the first active call sees 1, so
        ' counts 1 to 10 are a pause.
        If m_AutoPlay_On = 1 And m_GameTime >= 270 Then
            If m_GameTime = 270 Then
                AutoPlay_Jiki1_1_Cmt = 0
            End If

            AutoPlay_Jiki1_1_Cmt += 1

            ' Each run spans 20 frames, so every cycle ends where it began.
            If AutoPlay_Jiki1_1_Cmt >= 11 And AutoPlay_Jiki1_1_Cmt <= 30 Then

                ' Twenty calls at 6 each move the ship 120 down; the three later runs go 120 up,
                ' 120 up and 120 down.
                ch_Jiki1_1_Py += 6

            End If


            If AutoPlay_Jiki1_1_Cmt >= 41 And AutoPlay_Jiki1_1_Cmt <= 60 Then

                ch_Jiki1_1_Py -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 71 And AutoPlay_Jiki1_1_Cmt <= 90 Then

                ch_Jiki1_1_Py -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 101 And AutoPlay_Jiki1_1_Cmt <= 120 Then

                ch_Jiki1_1_Py += 6

            End If
            ' The call that counts 121 moves nothing and resets, so the next call sees 1 again and
            ' one cycle lasts 121 calls.
            If AutoPlay_Jiki1_1_Cmt >= 121 Then
                AutoPlay_Jiki1_1_Cmt = 0
            End If
        End If


        ' Mode 2 repeats mode 1's four vertical runs and then adds four diagonal ones before its
        ' reset at 241.
        If m_AutoPlay_On = 2 And m_GameTime >= 270 Then
            If m_GameTime = 270 Then
                AutoPlay_Jiki1_1_Cmt = 0
            End If

            AutoPlay_Jiki1_1_Cmt += 1

            If AutoPlay_Jiki1_1_Cmt >= 11 And AutoPlay_Jiki1_1_Cmt <= 30 Then

                ch_Jiki1_1_Py += 6

            End If


            If AutoPlay_Jiki1_1_Cmt >= 41 And AutoPlay_Jiki1_1_Cmt <= 60 Then

                ch_Jiki1_1_Py -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 71 And AutoPlay_Jiki1_1_Cmt <= 90 Then

                ch_Jiki1_1_Py -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 101 And AutoPlay_Jiki1_1_Cmt <= 120 Then

                ch_Jiki1_1_Py += 6

            End If

            ' Counts 131 to 150 move 120 right and 120 down, and 161 to 180 undo that. Counts 191
            ' to 210 and 221 to 240 do the same for up-right and its return.
            If AutoPlay_Jiki1_1_Cmt >= 131 And AutoPlay_Jiki1_1_Cmt <= 150 Then

                ch_Jiki1_1_Px += 6
                ch_Jiki1_1_Py += 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 161 And AutoPlay_Jiki1_1_Cmt <= 180 Then

                ch_Jiki1_1_Px -= 6
                ch_Jiki1_1_Py -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 191 And AutoPlay_Jiki1_1_Cmt <= 210 Then

                ch_Jiki1_1_Px += 6
                ch_Jiki1_1_Py -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 221 And AutoPlay_Jiki1_1_Cmt <= 240 Then

                ch_Jiki1_1_Px -= 6
                ch_Jiki1_1_Py += 6

            End If
            If AutoPlay_Jiki1_1_Cmt >= 241 Then
                AutoPlay_Jiki1_1_Cmt = 0
            End If
        End If


        ' Mode 3 runs mode 2's eight runs and then three loops, with a cycle of 388 calls.
        If m_AutoPlay_On = 3 And m_GameTime >= 270 Then
            If m_GameTime = 270 Then
                AutoPlay_Jiki1_1_Cmt = 0
            End If

            AutoPlay_Jiki1_1_Cmt += 1

            If AutoPlay_Jiki1_1_Cmt >= 11 And AutoPlay_Jiki1_1_Cmt <= 30 Then

                ch_Jiki1_1_Py += 6

            End If


            If AutoPlay_Jiki1_1_Cmt >= 41 And AutoPlay_Jiki1_1_Cmt <= 60 Then

                ch_Jiki1_1_Py -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 71 And AutoPlay_Jiki1_1_Cmt <= 90 Then

                ch_Jiki1_1_Py -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 101 And AutoPlay_Jiki1_1_Cmt <= 120 Then

                ch_Jiki1_1_Py += 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 131 And AutoPlay_Jiki1_1_Cmt <= 150 Then

                ch_Jiki1_1_Px += 6
                ch_Jiki1_1_Py += 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 161 And AutoPlay_Jiki1_1_Cmt <= 180 Then

                ch_Jiki1_1_Px -= 6
                ch_Jiki1_1_Py -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 191 And AutoPlay_Jiki1_1_Cmt <= 210 Then

                ch_Jiki1_1_Px += 6
                ch_Jiki1_1_Py -= 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 221 And AutoPlay_Jiki1_1_Cmt <= 240 Then

                ch_Jiki1_1_Px -= 6
                ch_Jiki1_1_Py += 6

            End If

            If AutoPlay_Jiki1_1_Cmt >= 251 And AutoPlay_Jiki1_1_Cmt <= 287 Then

                ' The heading turns 10 degrees per call. At count 251 the heading is 0, so Px
                ' gains 8; at 260 it is 90 degrees, so Py gains 8. The 37 calls cover 0 through
                ' 360 degrees, and the headings 0 to 350 cancel out. In exact arithmetic, the
                ' extra step at 360 leaves a net shift of 8 to the right.
                ch_Jiki1_1_Px += 8 * Math.Cos(10 * (AutoPlay_Jiki1_1_Cmt - 251) * Math.PI / 180)
                ch_Jiki1_1_Py += 8 * Math.Sin(10 * (AutoPlay_Jiki1_1_Cmt - 251) * Math.PI / 180)

            End If


            ' The headings run from 0 to -360 degrees, so in exact arithmetic this loop also ends
            ' 8 to the right of where it began.
            If AutoPlay_Jiki1_1_Cmt >= 301 And AutoPlay_Jiki1_1_Cmt <= 337 Then

                ' The negative angle runs this loop the other way round from the first.
                ch_Jiki1_1_Px += 8 * Math.Cos(-10 * (AutoPlay_Jiki1_1_Cmt - 301) * Math.PI / 180)
                ch_Jiki1_1_Py += 8 * Math.Sin(-10 * (AutoPlay_Jiki1_1_Cmt - 301) * Math.PI / 180)

            End If

            If AutoPlay_Jiki1_1_Cmt >= 351 And AutoPlay_Jiki1_1_Cmt <= 387 Then

                ' The heading starts at 270 degrees, so the first call gives cos 0 and sin -1 and
                ' Py drops by 10. The 37 headings end at 630, which is 270 again, so the loop ends
                ' 10 above its start. A step of 10 makes this loop larger than the first two.
                ch_Jiki1_1_Px += 10 * Math.Cos(3 * Math.PI / 2 + 10 * (AutoPlay_Jiki1_1_Cmt - 351) * Math.PI / 180)
                ch_Jiki1_1_Py += 10 * Math.Sin(3 * Math.PI / 2 + 10 * (AutoPlay_Jiki1_1_Cmt - 351) * Math.PI / 180)

            End If


            ' Counts 288 to 300, 338 to 350 and 388 move nothing; the call that reaches 388
            ' restarts the cycle.
            If AutoPlay_Jiki1_1_Cmt >= 388 Then
                AutoPlay_Jiki1_1_Cmt = 0
            End If
        End If

        ' These clamps run on every call for modes 1 to 3, including before time 270 when no
        ' pattern moves. Because they run after the pattern step, a run that reaches a limit is
        ' cut short, and its return run then leaves the ship away from where the pair began.
        If m_AutoPlay_On >= 1 And m_AutoPlay_On <= 3 Then
            ' The left limit applies only from time 261, like the manual one, which leaves the
            ' negative start set by InitJiki1_1 free during the entry.
            If m_GameTime >= 261 Then

                '自機位置補正
                If ch_Jiki1_1_Px <= 0 Then ch_Jiki1_1_Px = 0

            End If
            ' The right limit depends on time: BW640-800 from -201 to 200 and BW640-480 from 201
            ' to 4300. Outside these windows there is no right limit.
            If m_GameTime >= -201 And m_GameTime <= 200 Then
                If ch_Jiki1_1_Px >= BW640 - 800 Then ch_Jiki1_1_Px = BW640 - 800
            End If
            If m_GameTime >= 201 And m_GameTime <= 4300 Then
                If ch_Jiki1_1_Px >= BW640 - 480 Then ch_Jiki1_1_Px = BW640 - 480
            End If
            ' Py is held between 40 and BH360-90 at all times for these modes. The bottom test
            ' runs last, so it wins if the two bounds cross.
            If ch_Jiki1_1_Py <= 40 Then ch_Jiki1_1_Py = 40
            If ch_Jiki1_1_Py >= BH360 - 40 - 50 Then ch_Jiki1_1_Py = BH360 - 40 - 50

        End If

    End Sub

    ''' <summary>
    ''' Resets Jiki1_1 to x -800 and y 330, zeroes all the other counters listed here, and sets
    ''' Active to 1.
    ''' </summary>
    Public Sub InitJiki1_1()
        ch_Jiki1_1_Px = -800
        ch_Jiki1_1_Py = 330

        ch_Jiki1_1_Dx = 0
        ch_Jiki1_1_Dy = 0

        ch_Jiki1_1_Sx1_1 = 0
        ch_Jiki1_1_Sx1_2 = 0
        ch_Jiki1_1_Sy1_1 = 0
        ch_Jiki1_1_Sy1_2 = 0

        ch_Jiki1_1_BkfCt1_1 = 0
        ch_Jiki1_1_BkfCnt1_1 = 0
        ch_Jiki1_1_BkfCt1_2 = 0
        ch_Jiki1_1_BkfCnt1_2 = 0

        ch_Jiki1_1_BonBon = 0
        ch_Jiki1_1_BonBon_Cnt = 0
        ch_Jiki1_1_BonBon2 = 0
        ch_Jiki1_1_BonBon2_Cnt = 0

        ch_Jiki1_1_Acnt = 0
        ch_Jiki1_1_Acn = 0
        ch_Jiki1_1_Bmnt = 0
        ch_Jiki1_1_Bmn = 0

        ch_Jiki1_1_Active = 1

    End Sub

End Class
