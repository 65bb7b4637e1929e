' Drives three per-enemy effects: explosion particles, item pickups and enemy shot volleys, each
' stored in Form-level parallel arrays indexed by enemy number and slot. Each effect has an Init
' that parks every slot far off-screen with its flags cleared, and that inactive state is what the
' spawn checks look for. Particles and items spawn from an enemy's ch_Teki1_1_BonBon_Cnt:
' particles while it is 1 to 22, items on the frame it equals 18. The Move routines then step
' positions, steer items toward the player, handle pickup and score, and park anything that leaves
' the bounds. Shots run on a per-enemy counter that repeats every 200 calls and fires volleys
' through PutTeki1_1_V1_Val0_0_0.
Option Strict On

Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Parks every particle of every enemy at (-2550, -3550) with zero velocity and the inactive
    ''' flag. That spot is outside the bounds test in MoveTeki1_1_Bakuhatuen1_1_0, and slots in this
    ''' state are the ones that can be respawned.
    ''' </summary>
    Public Sub InitTeki1_1_Bakuhatuen1_1_0()

        For k0 As Integer = 0 To ch_Teki1_1_MAX
            For k1 As Integer = 0 To ch_Teki1_1_Bakuhatuen1_1_0_MAX
                ch_Teki1_1_Bakuhatuen1_1_0_x(k0, k1) = -2550
                ch_Teki1_1_Bakuhatuen1_1_0_y(k0, k1) = -3550
                ch_Teki1_1_Bakuhatuen1_1_0_dx(k0, k1) = 0
                ch_Teki1_1_Bakuhatuen1_1_0_dy(k0, k1) = 0
                ch_Teki1_1_Bakuhatuen1_1_0_bonbon(k0, k1) = 0
                ch_Teki1_1_Bakuhatuen1_1_0_active(k0, k1) = 0
            Next

            ch_Teki1_1_Bakuhatuen1_1_0_cnt(k0) = 0
        Next

    End Sub
    Public Sub MoveTeki1_1_Bakuhatuen1_1_0()

        ' One Random is created per call and shared by every spawn made in this pass.
        Dim rnd As New Random

        For k0 As Integer = 0 To ch_Teki1_1_MAX
            For k1 As Integer = 0 To ch_Teki1_1_Bakuhatuen1_1_0_MAX
                ' Spawning needs three things: the enemy's explosion count is between 1 and 22,
                ' the slot is free, and the enemy is active. A particle that leaves the screen
                ' during that window is thrown again from the enemy on a later frame. After the
                ' window, slots simply run out as they exit.
                If ch_Teki1_1_BonBon_Cnt(k0) >= 1 And ch_Teki1_1_BonBon_Cnt(k0) <= 22 Then

                    If ch_Teki1_1_Bakuhatuen1_1_0_active(k0, k1) = 0 And
                       ch_Teki1_1_Active(k0) = 1 Then

                        ' Every particle of an enemy starts at the same point, offset 15 pixels
                        ' right and down from the enemy position.
                        ch_Teki1_1_Bakuhatuen1_1_0_x(k0, k1) = ch_Teki1_1_Px(k0) + 15
                        ch_Teki1_1_Bakuhatuen1_1_0_y(k0, k1) = ch_Teki1_1_Py(k0) + 15

                        ' rnd.Next(n) returns 0 to n-1, so dx ranges from 0-11+1 = -10 up to
                        ' ch_Teki1_1_Bakuhatuen1_1_0_MAX. For example, draws of 3 and 7 give 3-7+1
                        ' = -3.
                        ch_Teki1_1_Bakuhatuen1_1_0_dx(k0, k1) = rnd.Next(ch_Teki1_1_Bakuhatuen1_1_0_MAX) - rnd.Next(12) + 1
                        ' dy ranges from 0-23-1 = -24 up to 23-0-1 = 22, which biases it slightly
                        ' upward. For example, 10-4-1 = 5.
                        ch_Teki1_1_Bakuhatuen1_1_0_dy(k0, k1) = rnd.Next(24) - rnd.Next(24) - 1

                        ch_Teki1_1_Bakuhatuen1_1_0_bonbon(k0, k1) = 0
                        ch_Teki1_1_Bakuhatuen1_1_0_active(k0, k1) = 1
                    End If
                End If

                If ch_Teki1_1_Bakuhatuen1_1_0_active(k0, k1) = 1 Then

                    ch_Teki1_1_Bakuhatuen1_1_0_x(k0, k1) += ch_Teki1_1_Bakuhatuen1_1_0_dx(k0, k1)
                    ch_Teki1_1_Bakuhatuen1_1_0_y(k0, k1) += ch_Teki1_1_Bakuhatuen1_1_0_dy(k0, k1)

                    ' A zero component is replaced only after this frame's move. Such a particle
                    ' holds still on that axis for one frame, then moves 20 right or 20 up, so it
                    ' always leaves the bounds and frees its slot.
                    If ch_Teki1_1_Bakuhatuen1_1_0_dx(k0, k1) = 0 Then ch_Teki1_1_Bakuhatuen1_1_0_dx(k0, k1) = 20
                    If ch_Teki1_1_Bakuhatuen1_1_0_dy(k0, k1) = 0 Then ch_Teki1_1_Bakuhatuen1_1_0_dy(k0, k1) = -20

                    ' The live area is x from -100 to 1380 and y from -100 to 820, both exclusive.
                    ' Leaving it parks the particle and frees the slot.
                    If ch_Teki1_1_Bakuhatuen1_1_0_x(k0, k1) <= -100 Or ch_Teki1_1_Bakuhatuen1_1_0_x(k0, k1) >= 1380 Or
                       ch_Teki1_1_Bakuhatuen1_1_0_y(k0, k1) <= -100 Or ch_Teki1_1_Bakuhatuen1_1_0_y(k0, k1) >= 820 Then

                        ch_Teki1_1_Bakuhatuen1_1_0_x(k0, k1) = -2550
                        ch_Teki1_1_Bakuhatuen1_1_0_y(k0, k1) = -3550
                        ch_Teki1_1_Bakuhatuen1_1_0_active(k0, k1) = 0
                    End If
                End If
            Next
        Next

    End Sub
    ''' <summary>
    ''' Draws each active particle while its enemy's explosion count is 1 to 22. The slot index
    ''' picks the sprite cell and size. Counts 1 to 11 draw at full size, and counts 12 to 22 shrink
    ''' every sprite to nothing about its centre.
    ''' </summary>
    Public Sub DisplayTeki1_1_Bakuhatuen1_1_0(ByVal CanvasWork As Bitmap)

        For k0 As Integer = 0 To ch_Teki1_1_MAX
            For k1 As Integer = 0 To ch_Teki1_1_Bakuhatuen1_1_0_MAX
                If ch_Teki1_1_Bakuhatuen1_1_0_active(k0, k1) = 1 Then
                    If k0 >= 0 And k0 <= ch_Teki1_1_MAX Then

                        ' Full-size phase. Each band of slot indexes takes an 80x80 cell from the
                        ' source strip and draws it scaled to 20, 40, 60 or 80 pixels. The corner
                        ' is moved back by half the size so the particle position stays the
                        ' sprite's centre.
                        If ch_Teki1_1_BonBon_Cnt(k0) >= 1 And ch_Teki1_1_BonBon_Cnt(k0) <= 11 Then
                            If k1 >= 0 And k1 <= 15 Then
                                ' A Graphics is opened on the work bitmap for this single draw and
                                ' disposed straight after.
                                Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicZbak5b_y.Image,
                                            New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(k0, k1) - 10, ch_Teki1_1_Bakuhatuen1_1_0_y(k0, k1) - 10), New Size(20, 20)),
                                            New Rectangle(New Point(80, 0), New Size(80, 80)),
                                            GraphicsUnit.Pixel)
                                g.Dispose()
                            End If

                            If k1 >= 16 And k1 <= 31 Then
                                Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicZbak5b_y.Image,
                                            New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(k0, k1) - 20, ch_Teki1_1_Bakuhatuen1_1_0_y(k0, k1) - 20), New Size(40, 40)),
                                            New Rectangle(New Point(160, 0), New Size(80, 80)),
                                            GraphicsUnit.Pixel)
                                g.Dispose()
                            End If

                            If k1 >= 32 And k1 <= 47 Then
                                Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicZbak5b.Image,
                                            New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(k0, k1) - 30, ch_Teki1_1_Bakuhatuen1_1_0_y(k0, k1) - 30), New Size(60, 60)),
                                            New Rectangle(New Point(240, 0), New Size(80, 80)),
                                            GraphicsUnit.Pixel)
                                g.Dispose()
                            End If

                            If k1 >= 48 And k1 <= 55 Then
                                Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicZbak5b_y.Image,
                                            New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(k0, k1) - 40, ch_Teki1_1_Bakuhatuen1_1_0_y(k0, k1) - 40), New Size(80, 80)),
                                            New Rectangle(New Point(400, 0), New Size(80, 80)),
                                            GraphicsUnit.Pixel)
                                g.Dispose()
                            End If

                            ' This band starts at ch_Teki1_1_MAX instead of a fixed index, so
                            ' which slots use the PicZbak5b cell at 400 depends on that constant.
                            If k1 >= ch_Teki1_1_MAX And k1 <= ch_Teki1_1_Bakuhatuen1_1_0_MAX Then
                                Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicZbak5b.Image,
                                            New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(k0, k1) - 40, ch_Teki1_1_Bakuhatuen1_1_0_y(k0, k1) - 40), New Size(80, 80)),
                                            New Rectangle(New Point(400, 0), New Size(80, 80)),
                                            GraphicsUnit.Pixel)
                                g.Dispose()
                            End If

                        End If
                        ' Shrinking phase. Let s = count - 12, which runs from 0 to 10. Each
                        ' band's size drops by 2s, 4s, 6s or 8s, and its corner moves in by half
                        ' of that, so the centre holds. Example: band 16 to 31 at count 17 gives s
                        ' = 5, size 40-20 = 20 and corner x-20+10 = x-10, still centred. At count
                        ' 22 every band reaches size 0.
                        If ch_Teki1_1_BonBon_Cnt(k0) >= 12 And ch_Teki1_1_BonBon_Cnt(k0) <= 22 Then
                            If k1 >= 0 And k1 <= 15 Then
                                Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicZbak5b_y.Image,
                                            New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(k0, k1) - 10 + (ch_Teki1_1_BonBon_Cnt(k0) - 12),
                                                                    ch_Teki1_1_Bakuhatuen1_1_0_y(k0, k1) - 10 + (ch_Teki1_1_BonBon_Cnt(k0) - 12)),
                                                          New Size(20 - 2 * (ch_Teki1_1_BonBon_Cnt(k0) - 12), 20 - 2 * (ch_Teki1_1_BonBon_Cnt(k0) - 12))),
                                            New Rectangle(New Point(80, 0), New Size(80, 80)),
                                            GraphicsUnit.Pixel)
                                g.Dispose()
                            End If

                            If k1 >= 16 And k1 <= 31 Then
                                Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicZbak5b_y.Image,
                                            New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(k0, k1) - 20 + 2 * (ch_Teki1_1_BonBon_Cnt(k0) - 12),
                                                                    ch_Teki1_1_Bakuhatuen1_1_0_y(k0, k1) - 20 + 2 * (ch_Teki1_1_BonBon_Cnt(k0) - 12)),
                                                          New Size(40 - 4 * (ch_Teki1_1_BonBon_Cnt(k0) - 12), 40 - 4 * (ch_Teki1_1_BonBon_Cnt(k0) - 12))),
                                            New Rectangle(New Point(160, 0), New Size(80, 80)),
                                            GraphicsUnit.Pixel)
                                g.Dispose()
                            End If

                            If k1 >= 32 And k1 <= 47 Then
                                Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicZbak5b.Image,
                                            New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(k0, k1) - 30 + 3 * (ch_Teki1_1_BonBon_Cnt(k0) - 12),
                                                                    ch_Teki1_1_Bakuhatuen1_1_0_y(k0, k1) - 30 + 3 * (ch_Teki1_1_BonBon_Cnt(k0) - 12)),
                                                          New Size(60 - 6 * (ch_Teki1_1_BonBon_Cnt(k0) - 12), 60 - 6 * (ch_Teki1_1_BonBon_Cnt(k0) - 12))),
                                            New Rectangle(New Point(240, 0), New Size(80, 80)),
                                            GraphicsUnit.Pixel)
                                g.Dispose()
                            End If

                            If k1 >= 48 And k1 <= 55 Then
                                Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicZbak5b_y.Image,
                                            New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(k0, k1) - 40 + 4 * (ch_Teki1_1_BonBon_Cnt(k0) - 12),
                                                                    ch_Teki1_1_Bakuhatuen1_1_0_y(k0, k1) - 40 + 4 * (ch_Teki1_1_BonBon_Cnt(k0) - 12)),
                                                          New Size(80 - 8 * (ch_Teki1_1_BonBon_Cnt(k0) - 12), 80 - 8 * (ch_Teki1_1_BonBon_Cnt(k0) - 12))),
                                            New Rectangle(New Point(400, 0), New Size(80, 80)),
                                            GraphicsUnit.Pixel)
                                g.Dispose()
                            End If

                            If k1 >= ch_Teki1_1_MAX And k1 <= ch_Teki1_1_Bakuhatuen1_1_0_MAX Then
                                Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                g.DrawImage(PicZbak5b.Image,
                                            New Rectangle(New Point(ch_Teki1_1_Bakuhatuen1_1_0_x(k0, k1) - 40 + 4 * (ch_Teki1_1_BonBon_Cnt(k0) - 12),
                                                                    ch_Teki1_1_Bakuhatuen1_1_0_y(k0, k1) - 40 + 4 * (ch_Teki1_1_BonBon_Cnt(k0) - 12)),
                                                          New Size(80 - 8 * (ch_Teki1_1_BonBon_Cnt(k0) - 12), 80 - 8 * (ch_Teki1_1_BonBon_Cnt(k0) - 12))),
                                            New Rectangle(New Point(400, 0), New Size(80, 80)),
                                            GraphicsUnit.Pixel)
                                g.Dispose()
                            End If

                        End If
                    End If
                End If
            Next

        Next

    End Sub
    ''' <summary>
    ''' Parks all nine item slots of each enemy at (-5550, 5550), clears their timers and flags, and
    ''' resets the speed bonus that pickups build up.
    ''' </summary>
    Public Sub InitItem1_1()

        For k0 As Integer = 0 To ch_Teki1_1_MAX
            For k1 As Integer = 0 To 8
                ch_Item1_1_x(k0, k1) = -5550
                ch_Item1_1_y(k0, k1) = 5550
                ch_Item1_1_dx(k0, k1) = 0
                ch_Item1_1_dy(k0, k1) = 0
                ch_Item1_1_cnt1_1(k0, k1) = 0
                ch_Item1_1_cn1_1(k0, k1) = 0
                ch_Item1_1_drt1_1(k0, k1) = 0
                ch_Item1_1_dr1_1(k0, k1) = 0
                ch_Item1_1_acnt(k0, k1) = 0
                ch_Item1_1_acn(k0, k1) = 0
                ch_Item1_1_Active(k0, k1) = 0
                ch_Item1_1_Active2(k0, k1) = 0
            Next
        Next

        ch_Item1_1_Jiki1_1_Speed = 0

    End Sub
    ''' <summary>
    ''' Each item slot has two flags. Active means it is flying, with a 121-frame steering cycle.
    ''' Active2 = 1 means it was touched and a 20-frame pickup countdown is running, and Active2 = 2
    ''' means it was collected. The pickup test and the bounds test run for every slot on every
    ''' call.
    ''' </summary>
    Public Sub MoveItem1_1()


        For k0 As Integer = 0 To ch_Teki1_1_MAX
            For k1 As Integer = 0 To 8

                ' Items appear only at item level 5 with items switched on, and only on the single
                ' frame the enemy's explosion count is exactly 18. All free slots of that enemy
                ' spawn together at the enemy position shifted (-1, +7).
                If m_Item_Level = 5 Then
                    If ch_Item1_1_Active(k0, k1) = 0 And
                       ch_Teki1_1_BonBon_Cnt(k0) = 18 And
                       m_Itemu_On = 1 Then

                        ch_Item1_1_x(k0, k1) = CInt(ch_Teki1_1_Px(k0) + (-1))
                        ch_Item1_1_y(k0, k1) = CInt(ch_Teki1_1_Py(k0) + 7)
                        ch_Item1_1_dx(k0, k1) = 0
                        ch_Item1_1_dy(k0, k1) = 0
                        ch_Item1_1_cnt1_1(k0, k1) = 0
                        ch_Item1_1_cn1_1(k0, k1) = 0
                        ch_Item1_1_drt1_1(k0, k1) = 0
                        ' An angle of PI heads left until the steering step sets a new one on the
                        ' same frame.
                        ch_Item1_1_dr1_1(k0, k1) = Math.PI
                        ch_Item1_1_acnt(k0, k1) = 0
                        ch_Item1_1_acn(k0, k1) = 0
                        ch_Item1_1_Active2(k0, k1) = 0
                        ch_Item1_1_Active(k0, k1) = 1
                    End If
                End If

                If ch_Item1_1_Active(k0, k1) = 1 Then

                    ' drt is the phase timer of the steering cycle. It counts 1 to 15 for the
                    ' fan-out, 16 to 120 for homing, then 121 to restart.
                    ch_Item1_1_drt1_1(k0, k1) += 1
                    If ch_Item1_1_drt1_1(k0, k1) >= 1 And ch_Item1_1_drt1_1(k0, k1) <= 15 Then

                        ' Enemies 0 to 55 give speed 8 + m_Back_No, and others give 8. The same
                        ' value goes on both axes, so dx*cos and dy*sin below move the item that
                        ' many pixels along its angle.
                        If k0 >= 0 And k0 <= 55 Then
                            ch_Item1_1_dx(k0, k1) = 8 + m_Back_No
                            ch_Item1_1_dy(k0, k1) = 8 + m_Back_No
                        Else
                            ch_Item1_1_dx(k0, k1) = 8
                            ch_Item1_1_dy(k0, k1) = 8
                        End If

                        If k1 >= 0 And k1 <= 8 Then
                            If m_Back_No = 1 Or m_Back_No = 3 Or m_Back_No = 5 Or m_Back_No = 7 Then
                                ' PI + Atan2(item centre minus player point) is the direction from
                                ' the item centre (x+16, y+8) toward the player point (Px+25,
                                ' Py+30). Odd backgrounds add k1*20° - 80°, fanning the nine items
                                ' from -80° to +80°, and k1 = 4 flies straight at the player.
                                ch_Item1_1_dr1_1(k0, k1) = (20 * k1 * Math.PI / 180) - (80 * Math.PI / 180) + Math.PI + Math.Atan2(ch_Item1_1_y(k0, k1) + 8 - (ch_Jiki1_1_Py + 30), ch_Item1_1_x(k0, k1) + 16 - (ch_Jiki1_1_Px + 25))
                            End If
                            If m_Back_No = 2 Or m_Back_No = 4 Or m_Back_No = 6 Or m_Back_No = 8 Then
                                ' Even backgrounds double the step to 40°, spreading the items
                                ' from -160° to +160°. That sends k1 = 0 and k1 = 8 almost
                                ' directly away from the player.
                                ch_Item1_1_dr1_1(k0, k1) = (40 * k1 * Math.PI / 180) - (160 * Math.PI / 180) + Math.PI + Math.Atan2(ch_Item1_1_y(k0, k1) + 8 - (ch_Jiki1_1_Py + 30), ch_Item1_1_x(k0, k1) + 16 - (ch_Jiki1_1_Px + 25))
                            End If
                        End If

                    End If

                    ' Frames 16 to 120 recompute the angle every frame straight at the player, so
                    ' the items home in.
                    If ch_Item1_1_drt1_1(k0, k1) >= 16 And ch_Item1_1_drt1_1(k0, k1) <= 120 Then
                        If k0 >= 0 And k0 <= 55 Then
                            ch_Item1_1_dx(k0, k1) = 8 + m_Back_No
                            ch_Item1_1_dy(k0, k1) = 8 + m_Back_No
                        Else
                            ch_Item1_1_dx(k0, k1) = 8
                            ch_Item1_1_dy(k0, k1) = 8
                        End If
                        ch_Item1_1_dr1_1(k0, k1) = Math.PI + Math.Atan2(ch_Item1_1_y(k0, k1) + 8 - (ch_Jiki1_1_Py + 30), ch_Item1_1_x(k0, k1) + 16 - (ch_Jiki1_1_Px + 25))
                    End If

                    ' At 121 the timer restarts. This frame still moves along the last angle, and
                    ' the next frame counts 1, so the items fan out again and the cycle repeats.
                    If ch_Item1_1_drt1_1(k0, k1) >= 121 Then
                        ch_Item1_1_drt1_1(k0, k1) = 0
                    End If

                    ' CInt rounds each step to whole pixels. For example, speed 9 at angle PI/4
                    ' moves 9*0.7071 = 6.36, which becomes 6 on each axis.
                    ch_Item1_1_x(k0, k1) = CInt(ch_Item1_1_x(k0, k1) + ch_Item1_1_dx(k0, k1) * Math.Cos(ch_Item1_1_dr1_1(k0, k1)))
                    ch_Item1_1_y(k0, k1) = CInt(ch_Item1_1_y(k0, k1) + ch_Item1_1_dy(k0, k1) * Math.Sin(ch_Item1_1_dr1_1(k0, k1)))

                End If

                If ch_Item1_1_Active2(k0, k1) = 1 Then

                    ch_Item1_1_dx(k0, k1) = 0
                    ch_Item1_1_dy(k0, k1) = 0
                    ' The counter advances only while it is 20 or less, so setting it to 21 below
                    ' freezes it.
                    If ch_Item1_1_cnt1_1(k0, k1) >= 0 And ch_Item1_1_cnt1_1(k0, k1) <= 20 Then
                        ch_Item1_1_cnt1_1(k0, k1) += 1
                    End If
                    ' cn1_1 climbs by 2 over frames 1 to 10, reaching 20. It then falls by 4 over
                    ' frames 11 to 20, ending at -20.
                    If ch_Item1_1_cnt1_1(k0, k1) >= 1 And ch_Item1_1_cnt1_1(k0, k1) <= 10 Then
                        ch_Item1_1_cn1_1(k0, k1) += 2
                    End If
                    If ch_Item1_1_cnt1_1(k0, k1) >= 11 And ch_Item1_1_cnt1_1(k0, k1) <= 20 Then
                        ch_Item1_1_cn1_1(k0, k1) -= 4
                    End If

                    ' On the 20th countdown frame the item is parked and marked 2, so this block
                    ' stops running. The parked spot fails the bounds test below, which clears
                    ' Active in the same pass.
                    If ch_Item1_1_cnt1_1(k0, k1) >= 20 Then
                        ch_Item1_1_cnt1_1(k0, k1) = 21
                        ch_Item1_1_x(k0, k1) = -5550
                        ch_Item1_1_y(k0, k1) = 5550
                        ch_Item1_1_Active2(k0, k1) = 2
                        ' Score grows with enemy index, background and ship number. For example,
                        ' k0 = 2, m_Back_No = 3 and m_Jiki_No = 2 give 24*3*4*2 = 576.
                        m_Score += 24 * (k0 + 1) * (m_Back_No + 1) * m_Jiki_No
                        ' With speed-up off, the bonus returns to 0. With it on, each pickup
                        ' between game times 1000 and 6000 from enemies 0 to 55 adds 1, capped at
                        ' 8, 5 or 2 for ship numbers 1, 2 and 3. Other ship numbers leave it
                        ' unchanged.
                        If m_SpeedUp_On = 0 Then
                            ch_Item1_1_Jiki1_1_Speed = 0
                        End If
                        If m_SpeedUp_On = 1 Then
                            If m_GameTime >= 1000 And m_GameTime <= 6000 Then
                                If k0 >= 0 And k0 <= 55 Then
                                    If m_Jiki_No = 1 Then
                                        ch_Item1_1_Jiki1_1_Speed += 1
                                        If ch_Item1_1_Jiki1_1_Speed >= 8 Then ch_Item1_1_Jiki1_1_Speed = 8
                                    End If
                                    If m_Jiki_No = 2 Then
                                        ch_Item1_1_Jiki1_1_Speed += 1
                                        If ch_Item1_1_Jiki1_1_Speed >= 5 Then ch_Item1_1_Jiki1_1_Speed = 5
                                    End If
                                    If m_Jiki_No = 3 Then
                                        ch_Item1_1_Jiki1_1_Speed += 1
                                        If ch_Item1_1_Jiki1_1_Speed >= 2 Then ch_Item1_1_Jiki1_1_Speed = 2
                                    End If
                                End If
                            End If
                        End If
                        ' m_Itemusuu counts finished pickups, one per item.
                        m_Itemusuu += 1
                    End If

                End If

                ' The pickup test checks whether the item centre (x+16, y+8) lies inside the 80x50
                ' box at the player position. It runs for every slot, and parked slots sit far
                ' enough away not to match.
                If ch_Item1_1_x(k0, k1) + 16 >= ch_Jiki1_1_Px And ch_Item1_1_x(k0, k1) + 16 <= ch_Jiki1_1_Px + 80 And
                   ch_Item1_1_y(k0, k1) + 8 >= ch_Jiki1_1_Py And ch_Item1_1_y(k0, k1) + 8 <= ch_Jiki1_1_Py + 50 Then

                    ch_Item1_1_Active2(k0, k1) = 1
                End If

                ' Leaving the bounds clears movement, counters and Active. Active2, drt and the
                ' angle are left as they are, and the spawn step resets them.
                If ch_Item1_1_x(k0, k1) <= -100 Or ch_Item1_1_x(k0, k1) >= 1380 Or
                   ch_Item1_1_y(k0, k1) <= -100 Or ch_Item1_1_y(k0, k1) >= 820 Then

                    ch_Item1_1_x(k0, k1) = -5550
                    ch_Item1_1_y(k0, k1) = 5550
                    ch_Item1_1_dx(k0, k1) = 0
                    ch_Item1_1_dy(k0, k1) = 0
                    ch_Item1_1_cnt1_1(k0, k1) = 0
                    ch_Item1_1_cn1_1(k0, k1) = 0
                    ch_Item1_1_acnt(k0, k1) = 0
                    ch_Item1_1_acn(k0, k1) = 0
                    ch_Item1_1_Active(k0, k1) = 0
                End If
            Next
        Next

    End Sub
    ''' <summary>
    ''' Items are drawn only on backgrounds 1 to 7, with items switched on and game time at least
    ''' 201. Both flying items and items in their pickup countdown are drawn.
    ''' </summary>
    Public Sub DisplayItem1_1_1(ByVal CanvasWork As Bitmap)
        If m_Back_No >= 1 And m_Back_No <= 7 Then
            If m_Itemu_On = 1 Then

                If m_GameTime >= 201 Then
                    For k0 As Integer = 0 To ch_Teki1_1_MAX
                        For k1 As Integer = 0 To 8
                            If ch_Item1_1_Active(k0, k1) = 1 Or ch_Item1_1_Active2(k0, k1) = 1 Then
                                If m_Back_No >= 1 Then

                                    Dim g As Graphics
                                    Dim m As New Drawing2D.Matrix

                                    ' The rotation angle is 0 about the item centre, so the sprite
                                    ' is drawn axis-aligned. The matrix is disposed together with
                                    ' the Graphics.
                                    m.RotateAt(0, New Point(ch_Item1_1_x(k0, k1) + 16, ch_Item1_1_y(k0, k1) + 8))
                                    g = Graphics.FromImage(CanvasWork)
                                    g.Transform = m

                                    ' The 32x16 source is drawn at 1:1. Its centre (x+16, y+8) is
                                    ' the same point MoveItem1_1 uses for steering and pickup.
                                    g.DrawImage(PicItem1_1.Image,
                                                New Rectangle(New Point(ch_Item1_1_x(k0, k1), ch_Item1_1_y(k0, k1)), New Size(32, 16)),
                                                New Rectangle(New Point(0, 0), New Size(32, 16)),
                                                GraphicsUnit.Pixel)
                                    g.Dispose()
                                    m.Dispose()

                                End If
                            End If
                        Next
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Gives each enemy 100 shot slots parked at (3830, 355) with zero speed, angle and flags, and
    ''' resets each enemy's volley counter to 0.
    ''' </summary>
    Public Sub InitTeki1_1_V1_Val0_0_0()


        For k0 As Integer = 0 To ch_Teki1_1_MAX
            For k1 As Integer = 0 To 99
                ch_Teki1_1_V1_Val0_0_0_x(k0, k1) = 3075.0 + 755
                ch_Teki1_1_V1_Val0_0_0_y(k0, k1) = 255.0 + 100
                ch_Teki1_1_V1_Val0_0_0_dx(k0, k1) = 0
                ch_Teki1_1_V1_Val0_0_0_dy(k0, k1) = 0
                ch_Teki1_1_V1_Val0_0_0_dr(k0, k1) = 0.0
                ch_Teki1_1_V1_Val0_0_0_drt(k0, k1) = 0
                ch_Teki1_1_V1_Val0_0_0_acnt(k0, k1) = 0
                ch_Teki1_1_V1_Val0_0_0_stf(k0, k1) = 0
                ch_Teki1_1_V1_Val0_0_0_bonbon(k0, k1) = 0
                ch_Teki1_1_V1_Val0_0_0_bonbon_cnt(k0, k1) = 0
                ch_Teki1_1_V1_Val0_0_0_active(k0, k1) = 0
            Next
            ch_Teki1_1_V1_Val0_0_0_cnt(k0) = 0
        Next

    End Sub
    ''' <summary>
    ''' A slot is filled only while it is inactive. If a shot from the previous cycle still holds
    ''' that slot, this volley skips it.
    ''' </summary>
    Public Sub PutTeki1_1_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_V1_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No >= 1 And m_Back_No <= 7 Then
                '3 次惑星群　
                If (Kazu0 >= 0 And Kazu0 <= 2) Or
                   (Kazu0 >= 10 And Kazu0 <= 19) Then
                    ' Enemies 0 to 2 and 10 to 19 fire from (Px-5, Py+15) relative to the enemy.
                    ch_Teki1_1_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 20
                    ch_Teki1_1_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15


                    ch_Teki1_1_V1_Val0_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V1_Val0_0_0_dy(Kazu0, Kazu1) = 16

                    ' Adding PI to Atan2(shot minus target) reverses the vector, so the shot aims
                    ' at the player point (Px+30, Py+60). Example: a shot at (500, 300) with the
                    ' target at (200, 300) gives Atan2(0, 300) = 0, plus PI, so it heads left
                    ' toward the target.
                    ch_Teki1_1_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI + Math.Atan2(
                        ch_Teki1_1_V1_Val0_0_0_y(Kazu0, Kazu1) - (ch_Jiki1_1_Py + 60),
                        ch_Teki1_1_V1_Val0_0_0_x(Kazu0, Kazu1) - (ch_Jiki1_1_Px + 30))

                End If

                If Kazu0 >= 3 And Kazu0 <= 9 Then
                    ' Enemies 3 to 9 fire from a point shifted by their Rt1_2 and Rt1_3 values: x
                    ' = Px - 25 - 2*Rt1_2 and y = Py + 15 + 2*Rt1_3. For example, 5 and 3 give
                    ' (Px-35, Py+21).
                    ch_Teki1_1_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 30 + 20 - 2 * ch_Teki1_1_Rt1_2(Kazu0) - 10
                    ch_Teki1_1_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 10 + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 10

                    ch_Teki1_1_V1_Val0_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V1_Val0_0_0_dy(Kazu0, Kazu1) = 16

                    ch_Teki1_1_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI + Math.Atan2(
                        ch_Teki1_1_V1_Val0_0_0_y(Kazu0, Kazu1) - (ch_Jiki1_1_Py + 60),
                        ch_Teki1_1_V1_Val0_0_0_x(Kazu0, Kazu1) - (ch_Jiki1_1_Px + 30))

                End If

            End If

            ' This reset and activation run whenever the slot is free, outside the background and
            ' enemy-range tests above.
            ch_Teki1_1_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V1_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V1_Val0_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Fires slot ie1 when the counter equals 5 + 5*ie1. Since ie1 runs 0 to 19, volleys fall on
    ''' counts 5, 10, and so on up to 100. For example, count 35 gives ie1 = 6.
    ''' </summary>
    Public Sub Set_Put1_Teki1_1_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)

        If ch_Teki1_1_V1_Val0_0_0_cnt(Kazu0) = 5 + (5 * ie1) Then

            PutTeki1_1_V1_Val0_0_0(Kazu0, ie1)

        End If


    End Sub
    ''' <summary>
    ''' Same timing, but fills slots ie1, 20+ie1 and 40+ie1, which PutTeki1_1_V1_Val0_0_0 gives the
    ''' same start point and angle.
    ''' </summary>
    Public Sub Set_Put2_Teki1_1_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)

        If ch_Teki1_1_V1_Val0_0_0_cnt(Kazu0) = 5 + (5 * ie1) Then
            PutTeki1_1_V1_Val0_0_0(Kazu0, ie1)
            PutTeki1_1_V1_Val0_0_0(Kazu0, 20 + ie1)
            PutTeki1_1_V1_Val0_0_0(Kazu0, 40 + ie1)

        End If


    End Sub
    ''' <summary>
    ''' Same timing with five slots, one in each band of 20, so the volleys of one cycle use all 100
    ''' slots.
    ''' </summary>
    Public Sub Set_Put3_Teki1_1_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)

        If ch_Teki1_1_V1_Val0_0_0_cnt(Kazu0) = 5 + (5 * ie1) Then
            PutTeki1_1_V1_Val0_0_0(Kazu0, ie1)
            PutTeki1_1_V1_Val0_0_0(Kazu0, 20 + ie1)
            PutTeki1_1_V1_Val0_0_0(Kazu0, 40 + ie1)
            PutTeki1_1_V1_Val0_0_0(Kazu0, 60 + ie1)
            PutTeki1_1_V1_Val0_0_0(Kazu0, 80 + ie1)

        End If


    End Sub
    ''' <summary>
    ''' Advances one enemy's volley counter and fires the volley due at that count. Enemies 0 to 2
    ''' fire one shot per volley, 3 to 9 fire three, and 10 to 19 fire five. Enemies from 20 up, or
    ''' backgrounds outside 1 to 7, advance no counter and fire nothing.
    ''' </summary>
    Public Sub SetTeki1_1_V1_Val0_0_0(ByVal Kazu0 As Integer)

        '1 直線矢
        If m_Back_No >= 1 And m_Back_No <= 7 Then
            If (Kazu0 >= 0 And Kazu0 <= 2) Then
                ' The counter is incremented before the checks, so the first volley comes on the
                ' fifth call after a reset.
                ch_Teki1_1_V1_Val0_0_0_cnt(Kazu0) += 1
                For k3 As Integer = 0 To 19
                    Set_Put1_Teki1_1_V1_Val0_0_0(Kazu0, k3)
                Next
                ' Volleys fire on counts 5 to 100 and counts 101 to 199 are quiet. Resetting at
                ' 200 makes the next call count 1, giving a cycle of 200 calls.
                If ch_Teki1_1_V1_Val0_0_0_cnt(Kazu0) >= 200 Then
                    ch_Teki1_1_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        '2 多方向 追尾矢
        If m_Back_No >= 1 And m_Back_No <= 7 Then
            If (Kazu0 >= 3 And Kazu0 <= 9) Then
                ch_Teki1_1_V1_Val0_0_0_cnt(Kazu0) += 1
                For k3 As Integer = 0 To 19
                    Set_Put2_Teki1_1_V1_Val0_0_0(Kazu0, k3)
                Next
                If ch_Teki1_1_V1_Val0_0_0_cnt(Kazu0) >= 200 Then
                    ch_Teki1_1_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        '3 次惑星群　
        If m_Back_No >= 1 And m_Back_No <= 7 Then
            If (Kazu0 >= 10 And Kazu0 <= 19) Then
                ch_Teki1_1_V1_Val0_0_0_cnt(Kazu0) += 1
                For k3 As Integer = 0 To 19
                    Set_Put3_Teki1_1_V1_Val0_0_0(Kazu0, k3)
                Next
                If ch_Teki1_1_V1_Val0_0_0_cnt(Kazu0) >= 200 Then
                    ch_Teki1_1_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub

End Class
