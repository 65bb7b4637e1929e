' Resets the scrolling background layers and per-object state, then moves and draws those layers
' once per tick. InitData1_1 zeroes each layer's Px, Py, Dx and Dy and the Back6 pulse counters,
' then calls the object Init routines. MoveBack0_0_0 uses m_Back_No to choose which layers move
' and m_GameTime to set their leftward speed, which grows by 0.005 per tick. The Display routines
' only read the Px and Py fields that MoveBack0_0_0 writes, so calling it first in a frame shows
' the current tick and calling it after shows the previous one. Each layer wraps by snapping Px
' back to 0 after a full B1280 of travel, and each Display routine draws a second copy B1280
' further right to hide the seam. Option Strict Off lets fractional position sums be narrowed to
' Integer where Point needs them, with no explicit conversion.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Imaging
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    'B1280*B720 Offset


    'B0
    'Back0
    'Back0_0_0 Offset Dy
    'OkunoBack0

    'Back0_0_0 Var

    'Back2_0_0_Bou00
    'Back2_0_0 Var

    'Back3_0_0_Wdu00
    'Back3_0_0_Wdu00 Var

    'Back4_0_0_Bou00
    'Back4_0_0_Bou00 Var

    'Back6_0_0_Bou00
    'Jiki1_1_0 PY


    Sub InitData1_1()
        'BackData

        'Back0
        'Offset Dy
        'Back0_0_0_Ptn1_1_1
        'Back0_0_0 Var
        ch_Back0_0_0_Px = 0
        ' Zeroing puts the far layer's base copy at the left canvas edge and its second copy B1280
        ' to the right, the same state that the wrap and the tick-10600 reset in MoveBack0_0_0
        ' return it to.
        ch_Back0_0_0_Py = 0
        ch_Back0_0_0_Dx = 0
        ch_Back0_0_0_Dy = 0

        'Back2_0_0 Offset Dy
        'Back2_0_0 Var
        ch_Back2_0_0_Bou00_Px = 0
        ch_Back2_0_0_Bou00_Py = 0
        ch_Back2_0_0_Bou00_Dx = 0
        ch_Back2_0_0_Bou00_Dy = 0

        'Back3_0_0 Offset Dy
        'Back3_0_0_Wdu00 Var
        ch_Back3_0_0_Wdu00_Px = 0
        ch_Back3_0_0_Wdu00_Py = 0
        ch_Back3_0_0_Wdu00_Dx = 0
        ch_Back3_0_0_Wdu00_Dy = 0

        'Back4_0_0 Offset Dy
        'Back4_0_0_Bou00 Var
        ch_Back4_0_0_Bou00_Px = 0
        ch_Back4_0_0_Bou00_Py = 0
        ch_Back4_0_0_Bou00_Dx = 0
        ch_Back4_0_0_Bou00_Dy = 0

        'Back6_0_0 Offset Dy
        ch_Back6_0_0_Bou00_Px = 0
        ch_Back6_0_0_Bou00_Py = 0
        ch_Back6_0_0_Bou00_Dx = 0
        ch_Back6_0_0_Bou00_Dy = 0
        ' Mct is the phase counter and Mc the value it pulses; both start at 0, so the first cycle
        ' lifts Mc from 0 to 50 and brings it back to 0.
        ch_Back6_0_0_Bou00_Mct = 0
        ch_Back6_0_0_Bou00_Mc = 0


        'objData

        InitAutoPlay_Jiki1_1()
        ' Object setup runs only after the background fields are reset, and in this fixed order,
        ' so a routine that reads state set by an earlier one must stay below it in the list.
        InitJiki1_1()
        InitJiki1_1Shot1_1()
        InitJiki1_1_Stb1_1_Shot1_1()
        InitJiki1_1_Bakuhatuen1_1_0()
        InitTeki1_1()
        InitTeki1_1_Bakuhatuen1_1_0()
        InitTeki1_1_V1_Val0_0_0()
        InitTeki1_1_V1_Val1_0_0()
        InitTeki1_1_V1_Val2_0_0()
        InitTeki1_1_V1_Val3_0_0()
        InitTeki1_1_V1_Val4_0_0()
        InitTeki1_1_V1_Val5_0_0()
        InitTeki1_1_V1_Val6_0_0()
        InitTeki1_1_V3_Val0_0_0()
        InitTeki1_1_V3_Val1_0_0()
        InitTeki1_1_V4_Val0_0_0()
        InitTeki1_1_V5_Val0_0_0()
        InitTeki1_1_V5_Val1_0_0()
        InitTeki1_1_V7_Val0_0_0()
        InitTeki1_1_Dw_V1_Val0_0_0()
        InitTeki1_1_Uw_V1_Val0_0_0()
        InitTeki1_1_Uw_V1_Val1_0_0()
        InitTeki1_1_Dt_V1_Val0_0_0()
        InitTeki1_1_Dt_V1_Val1_0_0()
        InitTeki1_1_Ut_V1_Val1_0_0()
        InitTeki1_1_Bw_U_V1_Val0_0_0()
        InitTeki1_1_Bw_U_V1_Val1_0_0()
        InitTeki1_1_Bw_D_V1_Val0_0_0()
        InitTeki1_1_Bw_D_V1_Val1_0_0()
        InitTeki1_1_Dw_V5_Val0_0_0()
        InitTeki1_1_Uw_V5_Val0_0_0()

        InitItem1_1()
    End Sub

    'Back0_0-_0
    Sub MoveBack0_0_0()
        'Back0
        If (m_Back_No >= 1 And m_Back_No <= 7) Then

            'Backim0
            If m_GameTime >= 201 And m_GameTime <= 8000 Then
                'Backim0
                If m_Back_No >= 1 And m_Back_No <= 7 Then
                    ' Speed grows linearly with game time: at tick 201 Dx is -(1 + 1.005) =
                    ' -2.005, and at tick 8000 it is -(1 + 40) = -41 pixels per call; the negative
                    ' sign moves the layer left.
                    ch_Back0_0_0_Dx = -(1 + 0.005 * m_GameTime)   'SpeedPx
                End If
                If m_Back_No >= 1 And m_Back_No <= 9 Then
                    ch_Back0_0_0_Dy = 0
                End If
                ' Dy is chosen by m_Back_No: 1-9 keep the layer level, while 10-70 offset it
                ' against ch_Jiki1_1_Py. With Py = 435, Dy = -0.5 * (435 + 25 - 360) = -50; with
                ' Py = 335 it is 0.
                If m_Back_No >= 10 And m_Back_No <= 70 Then
                    'Jiki3aHeih
                    ch_Back0_0_0_Dy = -0.5 * (ch_Jiki1_1_Py + 25 - 360)
                End If
                If m_GameTime >= 201 And m_GameTime <= 8000 Then
                    ch_Back0_0_0_Px += ch_Back0_0_0_Dx
                    ' Py is set to Dy, not increased by it, so the vertical offset follows the
                    ' current ch_Jiki1_1_Py directly and never builds up over time.
                    ch_Back0_0_0_Py = ch_Back0_0_0_Dy
                End If
                ' After a full B1280 of leftward travel, the second copy drawn at Px + B1280 sits
                ' exactly where the base copy started, so resetting to 0 changes nothing on screen
                ' and keeps Px bounded. Any overshoot past -B1280 is lost rather than carried
                ' over.
                If ch_Back0_0_0_Px <= -B1280 Then 'Then 1280
                    ch_Back0_0_0_Px = 0
                End If
            End If

            ' During ticks 8001-10599 the far layer is not advanced and stays where it stopped. At
            ' tick 10600 its position and speed go back to 0, so the second scroll window starts
            ' from the wrap origin.
            If m_GameTime = 10600 Then
                'Init
                'Back0
                'Back0_0_0_Ptn1_1_1
                'Back0_0_0
                ch_Back0_0_0_Px = 0
                ch_Back0_0_0_Py = 0
                ch_Back0_0_0_Dx = 0
                ch_Back0_0_0_Dy = 0
            End If

            'BackIM1
            If m_GameTime >= 10601 And m_GameTime <= 18230 Then
                'Backim0
                If m_Back_No >= 1 And m_Back_No <= 7 Then
                    ' Speed is measured from tick 10601, so it restarts at -1 and reaches -(1 +
                    ' 0.005 * 7629) = -39.145 at tick 18230.
                    ch_Back0_0_0_Dx = -(1 + 0.005 * (m_GameTime - 10601))   'SpeedPx
                End If
                If m_Back_No >= 1 And m_Back_No <= 9 Then
                    ch_Back0_0_0_Dy = 0
                End If
                If m_Back_No >= 10 And m_Back_No <= 70 Then
                    'Jiki3aHeih
                    ch_Back0_0_0_Dy = -0.5 * (ch_Jiki1_1_Py + 25 - 360)
                End If
                If m_GameTime >= 10601 And m_GameTime <= 18230 Then
                    ch_Back0_0_0_Px += ch_Back0_0_0_Dx
                    ch_Back0_0_0_Py = ch_Back0_0_0_Dy
                End If
                If ch_Back0_0_0_Px <= -B1280 Then 'Then 1280
                    ch_Back0_0_0_Px = 0
                End If
            End If
        End If


        'Back2_0_0_Bou00
        'If m_Back_No <= 9 = Stage1 Sunset
        If m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 7 Then

            'Backim0
            'Backim0
            If m_Back_No = 2 Or m_Back_No = 3 Or m_Back_No = 7 Then
                ' Unlike the far layer, this layer uses absolute game time and has only one
                ' window: Px moves only during ticks 201-8000. Its Dx, Dy and wrap test are still
                ' evaluated on every call while m_Back_No is 2, 3 or 7.
                ch_Back2_0_0_Bou00_Dx = -(2 + 0.005 * m_GameTime)   'SpeedPx
            End If
            If m_Back_No >= 1 And m_Back_No <= 9 Then
                ch_Back2_0_0_Bou00_Dy = 0
            End If
            If m_Back_No >= 10 And m_Back_No <= 70 Then
                'Jiki3aHeih
                ch_Back2_0_0_Bou00_Dy = -0.5 * (ch_Jiki1_1_Py + 25 - 360)
            End If
            If m_GameTime >= 201 And m_GameTime <= 8000 Then
                ch_Back2_0_0_Bou00_Px += ch_Back2_0_0_Bou00_Dx
                ch_Back2_0_0_Bou00_Py = ch_Back2_0_0_Bou00_Dy
            End If
            If ch_Back2_0_0_Bou00_Px <= -B1280 Then 'Then 1280
                ch_Back2_0_0_Bou00_Px = 0
            End If
        End If

        'Back3_0_0_Wdu00
        If m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 6 Or m_Back_No = 7 Then

            'Backim0
            If m_Back_No = 3 Or m_Back_No = 5 Then
                ' Base speed depends on m_Back_No: 3 for numbers 3 and 5, 8 for 6 and 7. At tick
                ' 1000 that gives -(3 + 5) = -8 or -(8 + 5) = -13 pixels per call.
                ch_Back3_0_0_Wdu00_Dx = -(3 + 0.005 * m_GameTime)   'SpeedPx
            End If
            If m_Back_No = 6 Or m_Back_No = 7 Then
                ch_Back3_0_0_Wdu00_Dx = -(8 + 0.005 * m_GameTime)   'SpeedPx
            End If
            If m_Back_No >= 1 And m_Back_No <= 9 Then
                ch_Back3_0_0_Wdu00_Dy = 0
            End If
            If m_Back_No >= 10 And m_Back_No <= 70 Then
                'Jiki3aHeih
                ch_Back3_0_0_Wdu00_Dy = -0.5 * (ch_Jiki1_1_Py + 25 - 360)
            End If
            If m_GameTime >= 201 And m_GameTime <= 8000 Then
                ch_Back3_0_0_Wdu00_Px += ch_Back3_0_0_Wdu00_Dx
                ch_Back3_0_0_Wdu00_Py = ch_Back3_0_0_Wdu00_Dy
            End If
            If ch_Back3_0_0_Wdu00_Px <= -B1280 Then 'Then 1280
                ch_Back3_0_0_Wdu00_Px = 0
            End If
        End If

        'Back4_0_0_Bou00
        If m_Back_No = 4 Or m_Back_No = 5 Or m_Back_No = 6 Or m_Back_No = 7 Then

            'Backim0
            If m_Back_No = 4 Or m_Back_No = 5 Then
                ' Base speed is 4 for m_Back_No 4 and 5 and 6 for 6 and 7, so, like the Back3
                ' layer, this layer scrolls faster on 6 and 7.
                ch_Back4_0_0_Bou00_Dx = -(4 + 0.005 * m_GameTime)   'SpeedPx
            End If
            If m_Back_No = 6 Or m_Back_No = 7 Then
                ch_Back4_0_0_Bou00_Dx = -(6 + 0.005 * m_GameTime)   'SpeedPx
            End If
            If m_Back_No >= 1 And m_Back_No <= 9 Then
                ch_Back4_0_0_Bou00_Dy = 0
            End If
            If m_Back_No >= 10 And m_Back_No <= 70 Then
                'Jiki3aHeih
                ch_Back4_0_0_Bou00_Dy = -0.5 * (ch_Jiki1_1_Py + 25 - 360)
            End If
            If m_GameTime >= 201 And m_GameTime <= 8000 Then
                ch_Back4_0_0_Bou00_Px += ch_Back4_0_0_Bou00_Dx
                ch_Back4_0_0_Bou00_Py = ch_Back4_0_0_Bou00_Dy
            End If
            If ch_Back4_0_0_Bou00_Px <= -B1280 Then 'Then 1280
                ch_Back4_0_0_Bou00_Px = 0
            End If
        End If


        'Back6_0_0_Bou00
        If m_Back_No = 6 Or m_Back_No = 7 Then

            'Backim0
            If m_Back_No = 6 Or m_Back_No = 7 Then
                ' Base speed is 4 for both 6 and 7, so this layer matches Back4's speed on numbers
                ' 4 and 5 but trails its 6-and-7 speed by 2 pixels per call at every tick.
                ch_Back6_0_0_Bou00_Dx = -(4 + 0.005 * m_GameTime)   'SpeedPx
            End If
            If m_Back_No >= 1 And m_Back_No <= 9 Then
                ch_Back6_0_0_Bou00_Dy = 0
            End If
            If m_Back_No >= 10 And m_Back_No <= 70 Then
                'Jiki3aHeih
                ch_Back6_0_0_Bou00_Dy = -0.5 * (ch_Jiki1_1_Py + 25 - 360)
            End If
            If m_GameTime >= 201 And m_GameTime <= 8000 Then
                ch_Back6_0_0_Bou00_Px += ch_Back6_0_0_Bou00_Dx
                ch_Back6_0_0_Bou00_Py = ch_Back6_0_0_Bou00_Dy
            End If
            If ch_Back6_0_0_Bou00_Px <= -B1280 Then 'Then 1280
                ch_Back6_0_0_Bou00_Px = 0
            End If

            If m_Back_No = 6 Or m_Back_No = 7 Then
                ' Mct advances on every call while m_Back_No is 6 or 7, even outside ticks
                ' 201-8000, so the pulse keeps running when the layer has stopped scrolling.
                ch_Back6_0_0_Bou00_Mct += 1
                ' Mc rises on ticks 11-60, which is 50 ticks, and holds on 61-70.
                If ch_Back6_0_0_Bou00_Mct >= 11 And ch_Back6_0_0_Bou00_Mct <= 60 Then
                    ch_Back6_0_0_Bou00_Mc += 1
                End If
                ' Mc falls on ticks 71-120, which is 50 ticks, so each cycle returns it to where it
                ' began. It holds on 1-10 of the next cycle.
                If ch_Back6_0_0_Bou00_Mct >= 71 And ch_Back6_0_0_Bou00_Mct <= 120 Then
                    ch_Back6_0_0_Bou00_Mc -= 1
                End If
                ' At 121 the counter drops to 0 and the next call makes it 1, so a full cycle
                ' takes 121 calls and Mc reaches its peak at count 60.
                If (ch_Back6_0_0_Bou00_Mct >= 121) Then
                    ch_Back6_0_0_Bou00_Mct = 0
                End If
            End If
        End If

    End Sub
    'Back0_0-0
    Sub DisplayOkunoBack0_0_0_Ptn1_1_1(CanvasWork As Bitmap, Img As Image)
        '3x4
        '20+19
        '19+20
        Dim g As Graphics
        ' The far layer is copied as a 4 by 4 grid of 320 by 180 tiles. Each tile is drawn at the
        ' same offset from (Px, Py) that it has in Img, so together the tiles rebuild the region
        ' 0-1280 by 0-720 of Img.
        g = Graphics.FromImage(CanvasWork)
        ' These first 16 tiles form the second copy, shifted B1280 right. It fills the canvas as
        ' Px nears -B1280 and makes the wrap back to 0 invisible.
        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 0 + B1280, ch_Back0_0_0_Py + 0), New Size(320, 180)), New Rectangle(0, 0, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 0 + B1280, ch_Back0_0_0_Py + 180), New Size(320, 180)), New Rectangle(0, 180, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 320 + B1280, ch_Back0_0_0_Py + 0), New Size(320, 180)), New Rectangle(320, 0, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 320 + B1280, ch_Back0_0_0_Py + 180), New Size(320, 180)), New Rectangle(320, 180, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 0 + B1280, ch_Back0_0_0_Py + 360), New Size(320, 180)), New Rectangle(0, 360, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 0 + B1280, ch_Back0_0_0_Py + 540), New Size(320, 180)), New Rectangle(0, 540, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 320 + B1280, ch_Back0_0_0_Py + 360), New Size(320, 180)), New Rectangle(320, 360, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 320 + B1280, ch_Back0_0_0_Py + 540), New Size(320, 180)), New Rectangle(320, 540, 320, 180), GraphicsUnit.Pixel)

        '2x3
        '10x10 40x20
        '2x2x5 40x40x5
        '4x4x10
        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 640 + B1280, ch_Back0_0_0_Py + 0), New Size(320, 180)), New Rectangle(640, 0, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 640 + B1280, ch_Back0_0_0_Py + 180), New Size(320, 180)), New Rectangle(640, 180, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 640 + 320 + B1280, ch_Back0_0_0_Py + 0), New Size(320, 180)), New Rectangle(960, 0, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 640 + 320 + B1280, ch_Back0_0_0_Py + 180), New Size(320, 180)), New Rectangle(960, 180, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 640 + B1280, ch_Back0_0_0_Py + 360), New Size(320, 180)), New Rectangle(640, 360, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 640 + B1280, ch_Back0_0_0_Py + 540), New Size(320, 180)), New Rectangle(640, 540, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 640 + 320 + B1280, ch_Back0_0_0_Py + 360), New Size(320, 180)), New Rectangle(960, 360, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 640 + 320 + B1280, ch_Back0_0_0_Py + 540), New Size(320, 180)), New Rectangle(960, 540, 320, 180), GraphicsUnit.Pixel)

        '2 Ichi
        '2x3
        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 0, ch_Back0_0_0_Py + 0), New Size(320, 180)), New Rectangle(0, 0, 320, 180), GraphicsUnit.Pixel)

        ' The base copy at Px itself starts on the line above. Because it is drawn after the
        ' shifted copy, it lies on top wherever the two overlap.
        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 0, ch_Back0_0_0_Py + 180), New Size(320, 180)), New Rectangle(0, 180, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 320, ch_Back0_0_0_Py + 0), New Size(320, 180)), New Rectangle(320, 0, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 320, ch_Back0_0_0_Py + 180), New Size(320, 180)), New Rectangle(320, 180, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 0, ch_Back0_0_0_Py + 360), New Size(320, 180)), New Rectangle(0, 360, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 0, ch_Back0_0_0_Py + 540), New Size(320, 180)), New Rectangle(0, 540, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 320, ch_Back0_0_0_Py + 360), New Size(320, 180)), New Rectangle(320, 360, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 320, ch_Back0_0_0_Py + 540), New Size(320, 180)), New Rectangle(320, 540, 320, 180), GraphicsUnit.Pixel)

        '3x3
        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 640, ch_Back0_0_0_Py + 0), New Size(320, 180)), New Rectangle(640, 0, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 640, ch_Back0_0_0_Py + 180), New Size(320, 180)), New Rectangle(640, 180, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 640 + 320, ch_Back0_0_0_Py + 0), New Size(320, 180)), New Rectangle(960, 0, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 640 + 320, ch_Back0_0_0_Py + 180), New Size(320, 180)), New Rectangle(960, 180, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 640, ch_Back0_0_0_Py + 360), New Size(320, 180)), New Rectangle(640, 360, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 640, ch_Back0_0_0_Py + 540), New Size(320, 180)), New Rectangle(640, 540, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 640 + 320, ch_Back0_0_0_Py + 360), New Size(320, 180)), New Rectangle(960, 360, 320, 180), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back0_0_0_Px + 640 + 320, ch_Back0_0_0_Py + 540), New Size(320, 180)), New Rectangle(960, 540, 320, 180), GraphicsUnit.Pixel)
        ' Only the Graphics created in this routine is disposed here; CanvasWork and Img remain in
        ' the caller's hands and stay usable.
        g.Dispose()

    End Sub

    'Back2_0_0
    Sub DisplayBack2_0_0_Bou00_Ptn1_1_1(CanvasWork As Bitmap, Img As Image)
        Dim g As Graphics
        ' Draws the 1000-wide, 126-tall strip at the top of Img as four 250-pixel tiles, twice:
        ' once at Px and once B1280 further right. Its top is at B720 - 63, so the strip is
        ' centred on the line B720, moved by Py.
        g = Graphics.FromImage(CanvasWork)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back2_0_0_Bou00_Px + 0, ch_Back2_0_0_Bou00_Py + B720 - 63), New Size(250, 126)), New Rectangle(0, 0, 250, 126), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back2_0_0_Bou00_Px + 250, ch_Back2_0_0_Bou00_Py + B720 - 63), New Size(250, 126)), New Rectangle(250, 0, 250, 126), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back2_0_0_Bou00_Px + 500, ch_Back2_0_0_Bou00_Py + B720 - 63), New Size(250, 126)), New Rectangle(500, 0, 250, 126), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back2_0_0_Bou00_Px + 750, ch_Back2_0_0_Bou00_Py + B720 - 63), New Size(250, 126)), New Rectangle(750, 0, 250, 126), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back2_0_0_Bou00_Px + B1280, ch_Back2_0_0_Bou00_Py + B720 - 63), New Size(250, 126)), New Rectangle(0, 0, 250, 126), GraphicsUnit.Pixel)

        ' These offsets are literal: 1530, 1780 and 2030 are 250, 500 and 750 past 1280, so they
        ' line up with the tile at Px + B1280 only while B1280 equals 1280.
        g.DrawImage(Img, New Rectangle(New Point(ch_Back2_0_0_Bou00_Px + 1530, ch_Back2_0_0_Bou00_Py + B720 - 63), New Size(250, 126)), New Rectangle(250, 0, 250, 126), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back2_0_0_Bou00_Px + 1780, ch_Back2_0_0_Bou00_Py + B720 - 63), New Size(250, 126)), New Rectangle(500, 0, 250, 126), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back2_0_0_Bou00_Px + 2030, ch_Back2_0_0_Bou00_Py + B720 - 63), New Size(250, 126)), New Rectangle(750, 0, 250, 126), GraphicsUnit.Pixel)
        g.Dispose()

    End Sub

End Class
