' Runs the Val4 family of projectile slots on background 5 and starts the Val5 family for
' background 6. Each slot is addressed by an emitter index and a slot index from 0 to 139, and its
' state sits in parallel 2-D arrays shared across the partial Form1. For each emitter, SetTeki
' advances a counter and fires volleys through Set_Put1 or Set_Put2 into PutTeki. PutTeki
' activates free slots at offsets from ch_Teki1_1_Px and ch_Teki1_1_Py. MoveTeki steers, advances,
' culls and hit-tests the active slots against the Jiki1_1 ship, and DisplayTeki draws them
' rotated to their heading.
Option Strict Off
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Activates one slot only while it is inactive, so repeated calls for a live slot change
    ''' nothing. The position depends on the emitter group and the slot band, the speed is 16 on
    ''' each axis, and the heading is PI, which moves the slot toward smaller x because cos PI = -1.
    ''' </summary>
    Public Sub PutTeki1_1_V1_Val4_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        '出現
        If ch_Teki1_1_V1_Val4_0_0_active(Kazu0, Kazu1) = 0 Then
            ' Positions and velocities are set only on background 5, but the timer, flag and
            ' active resets below run whatever the background number is.
            If m_Back_No = 5 Then
                If (Kazu0 >= 0 And Kazu0 <= 2) Or (Kazu0 >= 10 And Kazu0 <= 19) Then
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ' Worked offset: slots 0-19 start at x = Px - 63, y = Py + 13, so with Px
                        ' = 500 and Py = 300 the slot appears at (437, 313).
                        ch_Teki1_1_V1_Val4_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 78
                        ch_Teki1_1_V1_Val4_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 2
                    End If
                    ' Slots 20-59 share one spawn offset, Px - 50 and Py + 40.
                    If (Kazu1 >= 20 And Kazu1 <= 39) Or (Kazu1 >= 40 And Kazu1 <= 59) Then
                        ch_Teki1_1_V1_Val4_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 65
                        ch_Teki1_1_V1_Val4_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 25
                    End If
                    ' This band runs from 60 up to ch_Teki1_1_V4_Val0_0_0_MAX, plus 80-99, and
                    ' starts at Px - 43, Py - 9. Slots 100-139 get no position from this emitter
                    ' group.
                    If (Kazu1 >= 60 And Kazu1 <= ch_Teki1_1_V4_Val0_0_0_MAX) Or (Kazu1 >= 80 And Kazu1 <= 99) Then
                        ch_Teki1_1_V1_Val4_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 58
                        ch_Teki1_1_V1_Val4_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 24
                    End If
                    ' dx and dy are per-tick speeds that MoveTeki multiplies by the cosine and
                    ' sine of dr.
                    ch_Teki1_1_V1_Val4_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V1_Val4_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V1_Val4_0_0_dr(Kazu0, Kazu1) = Math.PI
                End If
                If Kazu0 >= 3 And Kazu0 <= 9 Then
                    ' Emitters 3-9 put every slot at one point shifted by Rt1_2 and Rt1_3: x = Px
                    ' - 115 - 2*Rt1_2 and y = Py + 15 + 4*Rt1_3. For example, Rt1_2 = 5 and Rt1_3
                    ' = 2 give Px - 125, Py + 23.
                    ch_Teki1_1_V1_Val4_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 70 + 20 - 2 * ch_Teki1_1_Rt1_2(Kazu0) - 40
                    ch_Teki1_1_V1_Val4_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 25 + 20 + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 20
                    ch_Teki1_1_V1_Val4_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V1_Val4_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V1_Val4_0_0_dr(Kazu0, Kazu1) = Math.PI
                End If
            End If
            ' drt restarts the steering timer that MoveTeki counts up. stf = 1 asks the display
            ' code to draw the Stf overlay on the next draw only.
            ch_Teki1_1_V1_Val4_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V1_Val4_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V1_Val4_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V1_Val4_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V1_Val4_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V1_Val4_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Fires when the emitter's counter equals 5 + 5*ie1. Because SetTeki tries ie1 from 0 to 19,
    ''' volleys happen at counts 5, 10, ..., 100, and each count matches at most one ie1. A volley
    ''' fills five slots, one per band of 20: at count 15, ie1 = 2 fills slots 2, 22, 42, 62 and 82.
    ''' </summary>
    Public Sub Set_Put1_Teki1_1_V1_Val4_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)
        '配置(X/5の法則)
        If ch_Teki1_1_V1_Val4_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then
            Call PutTeki1_1_V1_Val4_0_0(Kazu0, ie1)
            Call PutTeki1_1_V1_Val4_0_0(Kazu0, 20 + ie1)
            Call PutTeki1_1_V1_Val4_0_0(Kazu0, 40 + ie1)
            Call PutTeki1_1_V1_Val4_0_0(Kazu0, 60 + ie1)
            Call PutTeki1_1_V1_Val4_0_0(Kazu0, 80 + ie1)
        End If
    End Sub
    ''' <summary>
    ''' Uses the same schedule as Set_Put1 but fills seven slots, adding the 100-119 and 120-139
    ''' bands. At count 15 it fills slots 2, 22, 42, 62, 82, 102 and 122.
    ''' </summary>
    Public Sub Set_Put2_Teki1_1_V1_Val4_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)
        '配置(5/5の法則)
        If ch_Teki1_1_V1_Val4_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then
            Call PutTeki1_1_V1_Val4_0_0(Kazu0, ie1)
            Call PutTeki1_1_V1_Val4_0_0(Kazu0, 20 + ie1)
            Call PutTeki1_1_V1_Val4_0_0(Kazu0, 40 + ie1)
            Call PutTeki1_1_V1_Val4_0_0(Kazu0, 60 + ie1)
            Call PutTeki1_1_V1_Val4_0_0(Kazu0, 80 + ie1)
            Call PutTeki1_1_V1_Val4_0_0(Kazu0, 100 + ie1)
            Call PutTeki1_1_V1_Val4_0_0(Kazu0, 120 + ie1)
        End If
    End Sub
    ''' <summary>
    ''' Per-tick driver for one emitter, active only on background 5. The counter goes up by one,
    ''' and then every ie1 is tried so the volley matching the new count fires. Emitters 0-2 and
    ''' 10-19 fire five-shot volleys and emitters 3-9 fire seven-shot volleys.
    ''' </summary>
    Public Sub SetTeki1_1_V1_Val4_0_0(ByVal Kazu0 As Integer)
        If m_Back_No = 5 And (Kazu0 >= 0 And Kazu0 <= 2) Then
            '配置カウンタ
            ch_Teki1_1_V1_Val4_0_0_cnt(Kazu0) += 1
            Dim ie1 As Integer
            For ie1 = 0 To 19
                '配置(X/5の法則)
                Call Set_Put1_Teki1_1_V1_Val4_0_0(Kazu0, ie1)
            Next
            ' The wrap comes after the volley check, so one cycle lasts 200 calls. Counts 101 to
            ' 200 pass with no volley, and the next call starts again at 1.
            If ch_Teki1_1_V1_Val4_0_0_cnt(Kazu0) >= 200 Then ch_Teki1_1_V1_Val4_0_0_cnt(Kazu0) = 0
        End If
        If m_Back_No = 5 And (Kazu0 >= 3 And Kazu0 <= 9) Then
            '配置カウンタ
            ch_Teki1_1_V1_Val4_0_0_cnt(Kazu0) += 1
            Dim ie1 As Integer
            For ie1 = 0 To 19
                '配置(5/5の法則)
                Call Set_Put2_Teki1_1_V1_Val4_0_0(Kazu0, ie1)
            Next
            ' Same wrap rule, so emitters 3-9 also repeat their seven-shot schedule every 200
            ' calls.
            If ch_Teki1_1_V1_Val4_0_0_cnt(Kazu0) >= 200 Then ch_Teki1_1_V1_Val4_0_0_cnt(Kazu0) = 0
        End If
        If m_Back_No = 5 And (Kazu0 >= 10 And Kazu0 <= 19) Then
            '配置カウンタ
            ch_Teki1_1_V1_Val4_0_0_cnt(Kazu0) += 1
            Dim ie1 As Integer
            For ie1 = 0 To 19
                '配置(X/5の法則)
                Call Set_Put1_Teki1_1_V1_Val4_0_0(Kazu0, ie1)
            Next
            ' Emitters 10-19 follow the five-shot schedule and the 200-call wrap of emitters 0-2.
            If ch_Teki1_1_V1_Val4_0_0_cnt(Kazu0) >= 200 Then ch_Teki1_1_V1_Val4_0_0_cnt(Kazu0) = 0
        End If
    End Sub
    ''' <summary>
    ''' Steering for emitters 0-2 and 10-19. While drt is between 1 and 300 the heading is set to
    ''' Suuji1 degrees in radians. At 301, drt goes back to 0, and because MoveTeki increments drt
    ''' before calling, the next tick sees 1 and applies the same heading again, so the heading
    ''' stays fixed.
    ''' </summary>
    Public Sub MovePtnTeki1_1_V1_Val4_0_0_n0_2(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal Suuji1 As Integer)
        'パターン0
        If ch_Teki1_1_V1_Val4_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val4_0_0_drt(ie0, ie1) <= 300 Then
            ch_Teki1_1_V1_Val4_0_0_dr(ie0, ie1) = Suuji1 * Math.PI / 180
        End If
        If ch_Teki1_1_V1_Val4_0_0_drt(ie0, ie1) >= 301 Then ch_Teki1_1_V1_Val4_0_0_drt(ie0, ie1) = 0
    End Sub
    ''' <summary>
    ''' Steering for emitters 3-9. On ticks 1-20 the slot flies at Suuji1 degrees. On tick 21 it
    ''' locks once onto the Jiki1_1 ship and keeps that heading until drt passes 300 and the cycle
    ''' starts over at the fixed angle.
    ''' </summary>
    Public Sub MovePtnTeki1_1_V1_Val4_0_0_n3_9(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal Suuji1 As Integer)
        'パターン3~9
        If ch_Teki1_1_V1_Val4_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val4_0_0_drt(ie0, ie1) <= 20 Then
            ch_Teki1_1_V1_Val4_0_0_dr(ie0, ie1) = Suuji1 * Math.PI / 180
        End If
        If ch_Teki1_1_V1_Val4_0_0_drt(ie0, ie1) = 21 Then '自機を狙い撃ち
            ' Atan2 of the slot's position minus (Px - 60, Py - 30) points away from that point,
            ' and adding PI turns it toward the point. For example, a slot at (400, 300) with Px =
            ' 160 and Py = 330 gives Atan2(0, 300) = 0, so dr = PI and the slot moves straight
            ' left.
            ch_Teki1_1_V1_Val4_0_0_dr(ie0, ie1) = Math.PI + Math.Atan2(ch_Teki1_1_V1_Val4_0_0_y(ie0, ie1) - ch_Jiki1_1_Py + 30, ch_Teki1_1_V1_Val4_0_0_x(ie0, ie1) - ch_Jiki1_1_Px + 60)
        End If
        If ch_Teki1_1_V1_Val4_0_0_drt(ie0, ie1) >= 301 Then ch_Teki1_1_V1_Val4_0_0_drt(ie0, ie1) = 0
    End Sub

    ''' <summary>
    ''' On every call, visits every emitter and all 140 slots. For each active slot it advances drt,
    ''' chooses the heading, moves the slot, culls it if it is off screen, and tests for a hit.
    ''' </summary>
    Public Sub MoveTeki1_1_V1_Val4_0_0()
        'Val4_0_0
        Dim ie0, ie1 As Integer
        For ie0 = 0 To ch_Teki1_1_MAX
            For ie1 = 0 To 139
                If ch_Teki1_1_V1_Val4_0_0_active(ie0, ie1) = 1 Then
                    ' For emitters 0-2 and 10-19, only slots 20-99 are steered, and slots 0-19
                    ' keep their spawn heading of PI. At 172 degrees a slot moves about -15.84 in
                    ' x and +2.23 in y per tick.
                    If m_Back_No = 5 And ((ie0 >= 0 And ie0 <= 2) Or (ie0 >= 10 And ie0 <= 19)) Then
                        If ie1 >= 20 And ie1 <= 39 Then
                            ch_Teki1_1_V1_Val4_0_0_drt(ie0, ie1) += 1
                            Call MovePtnTeki1_1_V1_Val4_0_0_n0_2(ie0, ie1, 172)
                        End If
                        If ie1 >= 40 And ie1 <= 59 Then
                            ch_Teki1_1_V1_Val4_0_0_drt(ie0, ie1) += 1
                            Call MovePtnTeki1_1_V1_Val4_0_0_n0_2(ie0, ie1, 164)
                        End If
                        If ie1 >= 60 And ie1 <= ch_Teki1_1_V4_Val0_0_0_MAX Then
                            ch_Teki1_1_V1_Val4_0_0_drt(ie0, ie1) += 1
                            Call MovePtnTeki1_1_V1_Val4_0_0_n0_2(ie0, ie1, 188)
                        End If
                        If ie1 >= 80 And ie1 <= 99 Then
                            ch_Teki1_1_V1_Val4_0_0_drt(ie0, ie1) += 1
                            Call MovePtnTeki1_1_V1_Val4_0_0_n0_2(ie0, ie1, 196)
                        End If
                    End If
                    ' Emitters 3-9 advance drt for every slot. Each band of 20 gets its own angle
                    ' between 156 and 204 degrees, 8 degrees apart around 180.
                    If m_Back_No = 5 And ie0 >= 3 And ie0 <= 9 Then
                        ch_Teki1_1_V1_Val4_0_0_drt(ie0, ie1) += 1
                        If ie1 >= 0 And ie1 <= 19 Then Call MovePtnTeki1_1_V1_Val4_0_0_n3_9(ie0, ie1, 180)
                        If ie1 >= 20 And ie1 <= 39 Then Call MovePtnTeki1_1_V1_Val4_0_0_n3_9(ie0, ie1, 188)
                        If ie1 >= 40 And ie1 <= 59 Then Call MovePtnTeki1_1_V1_Val4_0_0_n3_9(ie0, ie1, 172)
                        If ie1 >= 60 And ie1 <= ch_Teki1_1_V4_Val0_0_0_MAX Then Call MovePtnTeki1_1_V1_Val4_0_0_n3_9(ie0, ie1, 196)
                        If ie1 >= 80 And ie1 <= 99 Then Call MovePtnTeki1_1_V1_Val4_0_0_n3_9(ie0, ie1, 164)
                        If ie1 >= 100 And ie1 <= 119 Then Call MovePtnTeki1_1_V1_Val4_0_0_n3_9(ie0, ie1, 204)
                        If ie1 >= 120 And ie1 <= 139 Then Call MovePtnTeki1_1_V1_Val4_0_0_n3_9(ie0, ie1, 156)
                    End If
                    ' With dr = PI, x drops by 16 each tick and y barely changes, since sin PI is
                    ' almost zero.
                    ch_Teki1_1_V1_Val4_0_0_x(ie0, ie1) += ch_Teki1_1_V1_Val4_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_V1_Val4_0_0_dr(ie0, ie1))
                    ch_Teki1_1_V1_Val4_0_0_y(ie0, ie1) += ch_Teki1_1_V1_Val4_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_V1_Val4_0_0_dr(ie0, ie1))
                    '画面外なら消滅
                    If ch_Teki1_1_V1_Val4_0_0_x(ie0, ie1) <= -60 Or ch_Teki1_1_V1_Val4_0_0_x(ie0, ie1) >= 1340 Or ch_Teki1_1_V1_Val4_0_0_y(ie0, ie1) <= -600 Or ch_Teki1_1_V1_Val4_0_0_y(ie0, ie1) >= 1320 Then
                        '非活性化
                        ch_Teki1_1_V1_Val4_0_0_x(ie0, ie1) = 3830
                        ' A culled slot is parked at the same idle coordinates
                        ' InitTeki1_1_V1_Val5_0_0 uses. The bounds checked above still allow y
                        ' down to -600 before a slot is culled.
                        ch_Teki1_1_V1_Val4_0_0_y(ie0, ie1) = 355
                        ch_Teki1_1_V1_Val4_0_0_dx(ie0, ie1) = 0
                        ch_Teki1_1_V1_Val4_0_0_dy(ie0, ie1) = 0
                        ch_Teki1_1_V1_Val4_0_0_active(ie0, ie1) = 0
                    End If
                    '当たり判定
                    If ch_Teki1_1_V1_Val4_0_0_x(ie0, ie1) > 0 Then
                        ' The hit test runs after culling in the same pass, and only when Jiki1_1
                        ' is active and BonBon is still 0. A slot with x between Px+30 and Px+70
                        ' and y between Py+20 and Py+40 sets BonBon = 1; the slot itself stays
                        ' active.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_V1_Val4_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 30 And ch_Teki1_1_V1_Val4_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 70 Then
                                If ch_Teki1_1_V1_Val4_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_V1_Val4_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 40 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Draws one slot for emitters 0-2 and 10-19, and only if it is active with bonbon = 0. The
    ''' band picks the sprite: 0-19 use Val1_1 at 36x32, 20-59 use Val2_1 at 34x30, and 60-99 use
    ''' Val3_1 at 30x18. Slots 100-139 are not drawn here.
    ''' </summary>
    Public Sub DisplayPtnTeki1_1_V1_Val4_0_0_n1(ByVal CanvasWork As Bitmap, ByVal ievm1_1_0_0 As Integer, ByVal ievm1_1_0_1 As Integer)
        If ievm1_1_0_1 >= 0 And ievm1_1_0_1 <= 19 Then
            If ch_Teki1_1_V1_Val4_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                If ch_Teki1_1_V1_Val4_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0 Then
                    Dim gr As Graphics
                    Dim Matrix As New Drawing2D.Matrix
                    ' Rotates about the slot's centre by 180 plus dr in degrees, so dr = PI gives
                    ' 360, which draws the sprite unrotated. CInt rounds the angle to whole
                    ' degrees, and the target rectangle is offset by half the sprite size so it
                    ' stays centred on (x, y).
                    Matrix.RotateAt(CInt(180 + ch_Teki1_1_V1_Val4_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V1_Val4_0_0_x(ievm1_1_0_0, ievm1_1_0_1)), CInt(ch_Teki1_1_V1_Val4_0_0_y(ievm1_1_0_0, ievm1_1_0_1))))
                    ' A new Graphics is made for each sprite and disposed together with the matrix
                    ' once the drawing is done.
                    gr = Graphics.FromImage(CanvasWork)
                    gr.Transform = Matrix
                    gr.DrawImage(PicZak5y_Val1_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V1_Val4_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 18), CInt(ch_Teki1_1_V1_Val4_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 16)), New Size(36, 32)), New Rectangle(New Point(0, 0), New Size(36, 32)), GraphicsUnit.Pixel)
                    ' The overlay is drawn 25 px right of centre (-18 + 43) on the first draw
                    ' after spawn, then stf is cleared so it shows for only one frame.
                    If ch_Teki1_1_V1_Val4_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                        gr.DrawImage(PicZak5y_Val1_1_Stf1_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V1_Val4_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 18 + 43), CInt(ch_Teki1_1_V1_Val4_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 12)), New Size(26, 24)), New Rectangle(New Point(0, 0), New Size(26, 24)), GraphicsUnit.Pixel)
                        ch_Teki1_1_V1_Val4_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0
                    End If
                    gr.Dispose()
                    Matrix.Dispose()
                End If
            End If
        End If
        If ievm1_1_0_1 >= 20 And ievm1_1_0_1 <= 59 Then
            If ch_Teki1_1_V1_Val4_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                If ch_Teki1_1_V1_Val4_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0 Then
                    Dim gr As Graphics
                    Dim Matrix As New Drawing2D.Matrix
                    Matrix.RotateAt(CInt(180 + ch_Teki1_1_V1_Val4_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V1_Val4_0_0_x(ievm1_1_0_0, ievm1_1_0_1)), CInt(ch_Teki1_1_V1_Val4_0_0_y(ievm1_1_0_0, ievm1_1_0_1))))
                    gr = Graphics.FromImage(CanvasWork)
                    gr.Transform = Matrix
                    gr.DrawImage(PicZak5y_Val2_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V1_Val4_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 17), CInt(ch_Teki1_1_V1_Val4_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 15)), New Size(34, 30)), New Rectangle(New Point(0, 0), New Size(34, 30)), GraphicsUnit.Pixel)
                    If ch_Teki1_1_V1_Val4_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                        ' The overlay for this band sits 18 px right of centre (-17 + 35) and also
                        ' clears stf after one draw.
                        gr.DrawImage(PicZak5y_Val2_1_Stf1_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V1_Val4_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 17 + 35), CInt(ch_Teki1_1_V1_Val4_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 14)), New Size(22, 28)), New Rectangle(New Point(0, 0), New Size(22, 28)), GraphicsUnit.Pixel)
                        ch_Teki1_1_V1_Val4_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0
                    End If
                    gr.Dispose()
                    Matrix.Dispose()
                End If
            End If
        End If
        If ievm1_1_0_1 >= 60 And ievm1_1_0_1 <= 99 Then
            If ch_Teki1_1_V1_Val4_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                If ch_Teki1_1_V1_Val4_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0 Then
                    Dim gr As Graphics
                    Dim Matrix As New Drawing2D.Matrix
                    Matrix.RotateAt(CInt(180 + ch_Teki1_1_V1_Val4_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V1_Val4_0_0_x(ievm1_1_0_0, ievm1_1_0_1)), CInt(ch_Teki1_1_V1_Val4_0_0_y(ievm1_1_0_0, ievm1_1_0_1))))
                    gr = Graphics.FromImage(CanvasWork)
                    gr.Transform = Matrix
                    gr.DrawImage(PicZak5y_Val3_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V1_Val4_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 15), CInt(ch_Teki1_1_V1_Val4_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 9)), New Size(30, 18)), New Rectangle(New Point(0, 0), New Size(30, 18)), GraphicsUnit.Pixel)
                    If ch_Teki1_1_V1_Val4_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                        ' The overlay for this band sits 17 px right of centre (-15 + 32) and is
                        ' shown once.
                        gr.DrawImage(PicZak5y_Val3_1_Stf1_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V1_Val4_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 15 + 32), CInt(ch_Teki1_1_V1_Val4_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 10)), New Size(22, 20)), New Rectangle(New Point(0, 0), New Size(22, 20)), GraphicsUnit.Pixel)
                        ch_Teki1_1_V1_Val4_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0
                    End If
                    gr.Dispose()
                    Matrix.Dispose()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' On background 5, emitters 0-2 go through DisplayPtn, and emitters 3-9 are drawn inline with
    ''' the Val1_1 sprite for all 140 slots. Emitters 10-19 are drawn outside the background check,
    ''' so their active slots appear on any background.
    ''' </summary>
    Public Sub DisplayTeki1_1_V1_Val4_0_0(ByVal CanvasWork As Bitmap)
        Dim ie0, ie1 As Integer
        If m_Back_No = 5 Then
            For ie0 = 0 To 2
                For ie1 = 0 To 139
                    Call DisplayPtnTeki1_1_V1_Val4_0_0_n1(CanvasWork, ie0, ie1)
                Next
            Next
            For ie0 = 3 To 9
                For ie1 = 0 To 139
                    If ie1 >= 0 And ie1 <= 139 Then
                        If ch_Teki1_1_V1_Val4_0_0_active(ie0, ie1) = 1 Then
                            If ch_Teki1_1_V1_Val4_0_0_bonbon(ie0, ie1) = 0 Then
                                Dim gr As Graphics
                                Dim Matrix As New Drawing2D.Matrix
                                Matrix.RotateAt(CInt(180 + ch_Teki1_1_V1_Val4_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V1_Val4_0_0_x(ie0, ie1)), CInt(ch_Teki1_1_V1_Val4_0_0_y(ie0, ie1))))
                                gr = Graphics.FromImage(CanvasWork)
                                gr.Transform = Matrix
                                gr.DrawImage(PicZak5y_Val1_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V1_Val4_0_0_x(ie0, ie1) - 18), CInt(ch_Teki1_1_V1_Val4_0_0_y(ie0, ie1) - 16)), New Size(36, 32)), New Rectangle(New Point(0, 0), New Size(36, 32)), GraphicsUnit.Pixel)
                                If ch_Teki1_1_V1_Val4_0_0_stf(ie0, ie1) = 1 Then
                                    gr.DrawImage(PicZak5y_Val1_1_Stf1_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V1_Val4_0_0_x(ie0, ie1) - 18 + 43), CInt(ch_Teki1_1_V1_Val4_0_0_y(ie0, ie1) - 12)), New Size(26, 24)), New Rectangle(New Point(0, 0), New Size(26, 24)), GraphicsUnit.Pixel)
                                    ch_Teki1_1_V1_Val4_0_0_stf(ie0, ie1) = 0
                                End If
                                gr.Dispose()
                                Matrix.Dispose()
                            End If
                        End If
                    End If
                Next
            Next
        End If
        For ie0 = 10 To 19
            For ie1 = 0 To 139
                Call DisplayPtnTeki1_1_V1_Val4_0_0_n1(CanvasWork, ie0, ie1)
            Next
        Next
    End Sub
    ''' <summary>
    ''' Parks every Val5 slot at (3830, 355), zeroes its motion, timers and flags, and marks it
    ''' inactive. Each emitter's counter is reset so the volley schedule starts again from 1.
    ''' </summary>
    Public Sub InitTeki1_1_V1_Val5_0_0()
        Dim ie0, ie1 As Integer
        For ie0 = 0 To ch_Teki1_1_MAX
            For ie1 = 0 To 139
                ch_Teki1_1_V1_Val5_0_0_x(ie0, ie1) = 3830
                ch_Teki1_1_V1_Val5_0_0_y(ie0, ie1) = 355
                ch_Teki1_1_V1_Val5_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_V1_Val5_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_V1_Val5_0_0_dr(ie0, ie1) = 0
                ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) = 0
                ch_Teki1_1_V1_Val5_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_V1_Val5_0_0_stf(ie0, ie1) = 0
                ch_Teki1_1_V1_Val5_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_V1_Val5_0_0_bonbon_cnt(ie0, ie1) = 0
                ch_Teki1_1_V1_Val5_0_0_active(ie0, ie1) = 0
            Next 'ie1
            ch_Teki1_1_V1_Val5_0_0_cnt(ie0) = 0
        Next 'ie0
    End Sub
    ''' <summary>
    ''' Follows the Val4 spawn rules but for background 6, with different offsets and positions for
    ''' all five bands.
    ''' </summary>
    Public Sub PutTeki1_1_V1_Val5_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        '出現
        If ch_Teki1_1_V1_Val5_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 6 Then
                If (Kazu0 >= 0 And Kazu0 <= 2) Or (Kazu0 >= 10 And Kazu0 <= 19) Then
                    If (Kazu1 >= 0 And Kazu1 <= 19) Then
                        ' Worked offsets for emitters 0-2 and 10-19: slots 0-19 start at Px - 65,
                        ' Py + 13, slots 20-59 at Px - 54, Py + 50, and slots 60-99 at Px - 45, Py
                        ' - 26.
                        ch_Teki1_1_V1_Val5_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 80
                        ch_Teki1_1_V1_Val5_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 2
                    End If
                    If (Kazu1 >= 20 And Kazu1 <= 59) Then
                        ch_Teki1_1_V1_Val5_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 69
                        ch_Teki1_1_V1_Val5_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 35
                    End If
                    If (Kazu1 >= 60 And Kazu1 <= 99) Then
                        ch_Teki1_1_V1_Val5_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 60
                        ch_Teki1_1_V1_Val5_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 41
                    End If
                    If (Kazu1 >= 100 And Kazu1 <= 119) Then
                        ' Slots 100-139 start to the right of the emitter at Px + 60, at Py - 45
                        ' for 100-119 and Py + 75 for 120-139. They still move with heading PI.
                        ch_Teki1_1_V1_Val5_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 45
                        ch_Teki1_1_V1_Val5_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 60
                    End If
                    If (Kazu1 >= 120 And Kazu1 <= 139) Then
                        ch_Teki1_1_V1_Val5_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 45
                        ch_Teki1_1_V1_Val5_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 60
                    End If
                    ch_Teki1_1_V1_Val5_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V1_Val5_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V1_Val5_0_0_dr(Kazu0, Kazu1) = Math.PI
                End If
                If Kazu0 >= 3 And Kazu0 <= 9 Then
                    ' For emitters 3-9, x = Px - 134 - 2*Rt1_2 and y = Py + 15 + 4*Rt1_3. For
                    ' example, Rt1_2 = 5 and Rt1_3 = 2 give Px - 144, Py + 23.
                    ch_Teki1_1_V1_Val5_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 30 - 84 + 20 - 2 * ch_Teki1_1_Rt1_2(Kazu0) - 40
                    ch_Teki1_1_V1_Val5_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 30 + 25 + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 20
                    ch_Teki1_1_V1_Val5_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V1_Val5_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V1_Val5_0_0_dr(Kazu0, Kazu1) = Math.PI
                End If
            End If
            ' These resets and the active flag run whatever m_Back_No is, so a free slot becomes
            ' active even off background 6 and keeps its previous position and speed.
            ch_Teki1_1_V1_Val5_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V1_Val5_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V1_Val5_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V1_Val5_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V1_Val5_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V1_Val5_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
End Class
