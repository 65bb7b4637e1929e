' Spawns, steers, moves, hit-tests and draws a pool of projectiles launched from source indices 47
' to 52 while m_Back_No is 1 to 7, and schedules many other projectile families through their own
' Set and Move methods. Per-shot state lives in arrays indexed by source i0 and slot i1 (0 to 99),
' plus a per-source tick counter. PutTeki1_1_Uw_V5_Val0_0_0 fills a slot,
' MoveTeki1_1_Uw_V5_Val0_0_0 advances it and frees it, and DisplayTeki1_1_Uw_V5_Val0_0_0 renders
' it. Within a frame, each family's Set call comes before its Move call, so a new shot takes its
' first step in the frame it is created, and Set_Move_Dan1_1, Set_Move_Dan2_1 and Set_Move_Dan3_1
' gate spawning on m_Game_Level, m_GameTime and the source's x position.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '

    '

    Public Sub PutTeki1_1_Uw_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' A slot that is still active is left untouched, so repeated calls never restart a shot in
        ' flight; only a free slot is initialised.
        If (ch_Teki1_1_Uw_V5_Val0_0_0_active(Kazu0, Kazu1) = 0) Then
            ' Position, speed and heading are written only for background 1 to 7 and source 47 to
            ' 52; otherwise the slot is still activated below but keeps whatever x, y, dx, dy and
            ' dr it last held.
            If (m_Back_No >= 1 And m_Back_No <= 7) Then
                If (Kazu0 >= 47 And Kazu0 <= 52) Then
                    ' The spawn point is offset +256 in x (−226+482) and −117 in y from the
                    ' source; e.g. a source at (500, 300) gives a shot at (756, 183).
                    ch_Teki1_1_Uw_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 226 + 482
                    ch_Teki1_1_Uw_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 117
                    '
                    ch_Teki1_1_Uw_V5_Val0_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_Uw_V5_Val0_0_0_dy(Kazu0, Kazu1) = 16

                    ' Atan2 of (shot minus target) points from the target point (Px+30, Py+60) to
                    ' the shot, and adding PI reverses it to aim at the target; for the shot at
                    ' (756, 183) and target (256, 483), Atan2(−300, 500) ≈ −0.540, plus PI ≈ 2.60
                    ' rad, so x falls and y rises toward it. The first Move step raises drt to 1,
                    ' and MovePtn then replaces dr with its fixed angle before the shot moves.
                    ch_Teki1_1_Uw_V5_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI + Math.Atan2(ch_Teki1_1_Uw_V5_Val0_0_0_y(Kazu0, Kazu1) - (ch_Jiki1_1_Py + 60), ch_Teki1_1_Uw_V5_Val0_0_0_x(Kazu0, Kazu1) - (ch_Jiki1_1_Px + 30))

                End If
            End If
            '

            ch_Teki1_1_Uw_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Uw_V5_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            '
            ch_Teki1_1_Uw_V5_Val0_0_0_stf(Kazu0, Kazu1) = 1
            '
            ch_Teki1_1_Uw_V5_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Uw_V5_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Marks the slot taken; it stays 1 until MoveTeki1_1_Uw_V5_Val0_0_0 finds the shot
            ' outside its bounds, and a hit on ch_Jiki1_1 does not clear it.
            ch_Teki1_1_Uw_V5_Val0_0_0_active(Kazu0, Kazu1) = 1

        End If
    End Sub

    ''' <summary>
    ''' Fires the single slot ie1 when the source's tick counter equals 5+5*ie1: slot 0 at tick 5,
    ''' slot 1 at tick 10, slot 19 at tick 100.
    ''' </summary>
    Public Sub Set_Put1_Teki1_1_Uw_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)
        If (ch_Teki1_1_Uw_V5_Val0_0_0_cnt(Kazu0) = (5 + 5 * ie1)) Then
            PutTeki1_1_Uw_V5_Val0_0_0(Kazu0, ie1)
        End If
    End Sub

    Public Sub Set_Put3_Teki1_1_Uw_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)

        ' Same timing as Set_Put1, but one tick fills five slots, one in each block of 20; e.g.
        ' ie1 = 3 at tick 20 fills slots 3, 23, 43, 63 and 83, and MoveTeki1_1_Uw_V5_Val0_0_0
        ' gives each block its own base heading, so the five shots fan out.
        If (ch_Teki1_1_Uw_V5_Val0_0_0_cnt(Kazu0) = (5 + 5 * ie1)) Then
            '
            PutTeki1_1_Uw_V5_Val0_0_0(Kazu0, ie1)

            PutTeki1_1_Uw_V5_Val0_0_0(Kazu0, 20 + ie1)

            PutTeki1_1_Uw_V5_Val0_0_0(Kazu0, 40 + ie1)

            PutTeki1_1_Uw_V5_Val0_0_0(Kazu0, 60 + ie1)

            PutTeki1_1_Uw_V5_Val0_0_0(Kazu0, 80 + ie1)
            '

        End If
    End Sub

    ''' <summary>
    ''' Advances the per-source tick once per call and offers every ie1 from 0 to 19 to Set_Put3;
    ''' only the one whose 5+5*ie1 matches the counter fires, so volleys come at ticks 5, 10, …, 100
    ''' and ticks 101 to 199 are silent.
    ''' </summary>
    Public Sub SetTeki1_1_Uw_V5_Val0_0_0(ByVal Kazu0 As Integer)
        '
        If (m_Back_No >= 1 And m_Back_No <= 7) Then
            If (Kazu0 >= 47 And Kazu0 <= 52) Then
                '
                ch_Teki1_1_Uw_V5_Val0_0_0_cnt(Kazu0) += 1
                '
                For i1 As Integer = 0 To 19
                    Set_Put3_Teki1_1_Uw_V5_Val0_0_0(Kazu0, i1)
                Next

                ' The test runs after the increment, so the counter that Set_Put3 sees cycles
                ' through 1 to 200, one 200-call cycle of 20 volleys; a slot still flying from the
                ' previous cycle is skipped by PutTeki1_1_Uw_V5_Val0_0_0 rather than reused.
                If (ch_Teki1_1_Uw_V5_Val0_0_0_cnt(Kazu0) >= 200) Then
                    ch_Teki1_1_Uw_V5_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Shapes the path from the drt clock: ticks 1 to 10 hold the heading at Suuji1 degrees, ticks
    ''' 11 to 20 turn it by −14° each (−140° total), and ticks 21 to 300 turn it by −0.5° each
    ''' (another −140°). With Suuji1 = 315 the heading is 315° through tick 10, 175° after tick 20
    ''' and 35° after tick 300.
    ''' </summary>
    Public Sub MovePtnTeki1_1_Uw_V5_Val0_0_0_n47_52(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal Suuji1 As Integer)

        '*0-10***
        If (ch_Teki1_1_Uw_V5_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_Uw_V5_Val0_0_0_drt(ie0, ie1) <= 10) Then
            '
            ch_Teki1_1_Uw_V5_Val0_0_0_dr(ie0, ie1) = Suuji1 * Math.PI / 180.0
        End If

        '*11-10***
        If (ch_Teki1_1_Uw_V5_Val0_0_0_drt(ie0, ie1) >= 11 And ch_Teki1_1_Uw_V5_Val0_0_0_drt(ie0, ie1) <= 20) Then
            ' With y growing downward, a falling angle turns the shot counter-clockwise on screen.
            ch_Teki1_1_Uw_V5_Val0_0_0_dr(ie0, ie1) -= Math.PI / 180.0 * 14
        End If
        '*16-10***
        If (ch_Teki1_1_Uw_V5_Val0_0_0_drt(ie0, ie1) >= 21 And ch_Teki1_1_Uw_V5_Val0_0_0_drt(ie0, ie1) <= 300) Then
            ch_Teki1_1_Uw_V5_Val0_0_0_dr(ie0, ie1) -= Math.PI / 180.0 * 0.5
        End If

        '*120***
        If (ch_Teki1_1_Uw_V5_Val0_0_0_drt(ie0, ie1) >= 301) Then
            ' Past tick 300 the clock goes back to 0 and the next Move step makes it 1, so the
            ' heading snaps back to Suuji1 and the whole curve repeats for a shot still in bounds.
            ch_Teki1_1_Uw_V5_Val0_0_0_drt(ie0, ie1) = 0
        End If
    End Sub

    ''' <summary>
    ''' Walks every source from 0 to ch_Teki1_1_MAX and every slot from 0 to 99; only sources 47 to
    ''' 52 on background 1 to 7 get the curved path, and any other active slot travels straight on
    ''' its stored dr.
    ''' </summary>
    Public Sub MoveTeki1_1_Uw_V5_Val0_0_0()
        For i0 As Integer = 0 To ch_Teki1_1_MAX

            For i1 As Integer = 0 To 99


                If (ch_Teki1_1_Uw_V5_Val0_0_0_active(i0, i1) = 1) Then


                    If (m_Back_No >= 1 And m_Back_No <= 7) Then
                        ' drt is raised before MovePtn runs, so a freshly spawned shot (drt 0)
                        ' enters the path at tick 1.
                        If (i0 >= 47 And i0 <= 52) Then
                            '
                            ch_Teki1_1_Uw_V5_Val0_0_0_drt(i0, i1) += 1
                            '
                            '*0-19*****************
                            '1
                            If (i1 >= 0 And i1 <= 19) Then
                                ' Block 1 (slots 0 to 19) starts at 315°; with y pointing down,
                                ' cos ≈ 0.707 and sin ≈ −0.707 carry it right and up.
                                MovePtnTeki1_1_Uw_V5_Val0_0_0_n47_52(i0, i1, 180 + 135)
                            End If


                            '*20-39*****************
                            '2
                            If (i1 >= 20 And i1 <= 39) Then
                                ' Block 2 starts 8° lower, at 307°.
                                MovePtnTeki1_1_Uw_V5_Val0_0_0_n47_52(i0, i1, 180 + 127)
                            End If

                            '*40-59*****************
                            '3
                            If (i1 >= 40 And i1 <= 59) Then
                                ' Block 3 starts at 323°, 8° above block 1.
                                MovePtnTeki1_1_Uw_V5_Val0_0_0_n47_52(i0, i1, 180 + 143)
                            End If

                            '*60-79*****************
                            '4
                            If (i1 >= 60 And i1 <= ch_Teki1_1_V4_Val0_0_0_MAX) Then
                                ' Block 4 starts at 299°; its upper slot bound is
                                ' ch_Teki1_1_V4_Val0_0_0_MAX, not a literal.
                                MovePtnTeki1_1_Uw_V5_Val0_0_0_n47_52(i0, i1, 180 + 119)
                            End If

                            '5
                            If (i1 >= 80 And i1 <= 99) Then
                                ' Block 5 starts at 331°, completing a fan of 299°, 307°, 315°,
                                ' 323° and 331°; every later phase turns all blocks by the same
                                ' amount, so the 8° spread holds.
                                MovePtnTeki1_1_Uw_V5_Val0_0_0_n47_52(i0, i1, 180 + 151)
                            End If

                        End If
                    End If


                    ' Moves dx·cos(dr) in x and dy·sin(dr) in y; with dx = dy = 16 and dr = 315°,
                    ' x grows by about 11.3 and y shrinks by about 11.3 per step.
                    ch_Teki1_1_Uw_V5_Val0_0_0_x(i0, i1) += ch_Teki1_1_Uw_V5_Val0_0_0_dx(i0, i1) * Math.Cos(ch_Teki1_1_Uw_V5_Val0_0_0_dr(i0, i1))
                    ch_Teki1_1_Uw_V5_Val0_0_0_y(i0, i1) += ch_Teki1_1_Uw_V5_Val0_0_0_dy(i0, i1) * Math.Sin(ch_Teki1_1_Uw_V5_Val0_0_0_dr(i0, i1))

                    ' The cull box is x ≤ −60 or x ≥ B1280+60, y ≤ −600 or y ≥ 1320; the top
                    ' margin is far larger, so shots climbing off the top stay live for a while
                    ' and may curve back.
                    If (ch_Teki1_1_Uw_V5_Val0_0_0_x(i0, i1) <= -60 Or ch_Teki1_1_Uw_V5_Val0_0_0_x(i0, i1) >= B1280 + 60 Or
                        ch_Teki1_1_Uw_V5_Val0_0_0_y(i0, i1) <= -600 Or ch_Teki1_1_Uw_V5_Val0_0_0_y(i0, i1) >= 1120 + 200) Then
                        ' A freed shot is parked at (3830, 355) with zero speed.
                        ch_Teki1_1_Uw_V5_Val0_0_0_x(i0, i1) = 2950 + 530 + 350
                        ch_Teki1_1_Uw_V5_Val0_0_0_y(i0, i1) = 320 + 20 + 15
                        '
                        ch_Teki1_1_Uw_V5_Val0_0_0_dx(i0, i1) = 0
                        ch_Teki1_1_Uw_V5_Val0_0_0_dy(i0, i1) = 0
                        ' Clearing active lets PutTeki1_1_Uw_V5_Val0_0_0 reuse this slot.
                        ch_Teki1_1_Uw_V5_Val0_0_0_active(i0, i1) = 0

                    End If
                    '
                    '
                    If (ch_Teki1_1_Uw_V5_Val0_0_0_x(i0, i1) > 0) Then
                        '
                        If (ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0) Then

                            '２P
                            If (ch_Teki1_1_Uw_V5_Val0_0_0_x(i0, i1) >= ch_Jiki1_1_Px + 30 And ch_Teki1_1_Uw_V5_Val0_0_0_x(i0, i1) <= ch_Jiki1_1_Px + 60 + 10) Then
                                ' The hit box is relative to ch_Jiki1_1_Px/Py: x from +30 to +70
                                ' and y from +20 to +40, tested only while the shot's x > 0,
                                ' ch_Jiki1_1_Active is 1 and ch_Jiki1_1_BonBon is 0; e.g. with Px
                                ' = 100 and Py = 400, a shot at (150, 430) hits.
                                If (ch_Teki1_1_Uw_V5_Val0_0_0_y(i0, i1) >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_Uw_V5_Val0_0_0_y(i0, i1) <= ch_Jiki1_1_Py + 20 + 20) Then
                                    ' Once this is set, the outer BonBon = 0 test stops every
                                    ' later shot from registering, and the shot that hit stays
                                    ' active and keeps moving.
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
    ''' Draws only sources 47 to 52 on background 1 to 7, and each visible shot gets its own
    ''' Graphics and Matrix on CanvasWork.
    ''' </summary>
    Public Sub DisplayTeki1_1_Uw_V5_Val0_0_0(ByVal CanvasWork As Bitmap)
        If (m_Back_No >= 1 And m_Back_No <= 7) Then
            For i0 As Integer = 47 To 52


                For i1 As Integer = 0 To 99
                    If (ch_Teki1_1_Uw_V5_Val0_0_0_active(i0, i1) = 1) Then

                        If (ch_Teki1_1_Uw_V5_Val0_0_0_bonbon(i0, i1) = 0) Then

                            Dim gra As Graphics
                            Dim mtx As New System.Drawing.Drawing2D.Matrix

                            ' Rotates by dr in degrees plus 180, rounded by CInt, around the
                            ' shot's own position; dr = 315° gives 495°, the same as 135°.
                            mtx.RotateAt(CInt(180 + ch_Teki1_1_Uw_V5_Val0_0_0_dr(i0, i1) * 180 / Math.PI),
                                           New Point(CInt(ch_Teki1_1_Uw_V5_Val0_0_0_x(i0, i1)), CInt(ch_Teki1_1_Uw_V5_Val0_0_0_y(i0, i1))))

                            ' The transform applies to every DrawImage on this Graphics until it
                            ' is disposed.
                            gra = Graphics.FromImage(CanvasWork)
                            gra.Transform = mtx


                            ' The 58×18 sprite is placed at (x−29, y−9), centring it on (x, y),
                            ' which is the rotation point, so it turns in place.
                            gra.DrawImage(PicSt1_Rb_y0_0_Val01.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Uw_V5_Val0_0_0_x(i0, i1) - 45 + 16), CInt(ch_Teki1_1_Uw_V5_Val0_0_0_y(i0, i1) - 9)), New Size(58, 18)),
                            New Rectangle(New Point(0, 0), New Size(58, 18)), GraphicsUnit.Pixel)


                            ' The 24×24 image goes at (x−5, y−12), centred vertically only, and
                            ' stf is reset to 0 so the image appears once for each time stf is set
                            ' to 100.
                            If (ch_Teki1_1_Uw_V5_Val0_0_0_stf(i0, i1) = 100) Then
                                gra.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Uw_V5_Val0_0_0_x(i0, i1) - 17 + 12), CInt(ch_Teki1_1_Uw_V5_Val0_0_0_y(i0, i1) - 12)), New Size(24, 24)),
                                New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)
                                ch_Teki1_1_Uw_V5_Val0_0_0_stf(i0, i1) = 0
                            End If
                            ' Both objects are disposed on every pass because a new pair is made
                            ' for each shot.
                            gra.Dispose()
                            mtx.Dispose()
                            '＜内部＞
                        End If
                    End If
                Next
            Next
        End If

    End Sub

    ''' <summary>
    ''' Runs the schedule on background 1 to 7: each block offers a source range to a family's Set
    ''' call only when m_Game_Level ≥ 3, m_GameTime is within 200 to 6800 and the source's x is
    ''' within 60 to 1200 (60 to 1180 for sources 0 to 19). The Move calls sit outside the level and
    ''' time tests.
    ''' </summary>
    Public Sub Set_Move_Dan1_1()
        If (m_Back_No >= 1 And m_Back_No <= 7) Then
            '
            If (m_Game_Level >= 3) Then
                For i0 As Integer = 0 To 19
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1180) Then
                            SetTeki1_1_V1_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If
            ' Reached whenever the background is 1 to 7, whatever the level or time, so existing
            ' shots keep flying until they leave the bounds.
            MoveTeki1_1_V1_Val0_0_0()
            '
            If (m_Game_Level >= 3) Then
                ' Sources 20 to 27, 35 to 36, 37 to 46 and 56 up to ch_Teki1_1_MAX all feed
                ' SetTeki1_1_V3_Val0_0_0 before its single Move call; 28 to 34 and 47 to 55 are
                ' left out.
                For i0 As Integer = 20 To 27
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_V3_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If
            '
            If (m_Game_Level >= 3) Then
                For i0 As Integer = 35 To 36
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_V3_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If

            If (m_Game_Level >= 3) Then
                For i0 As Integer = 37 To 46
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_V3_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If
            '
            If (m_Game_Level >= 3) Then
                For i0 As Integer = 56 To ch_Teki1_1_MAX
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_V3_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If
            MoveTeki1_1_V3_Val0_0_0()
            '
            If (m_Game_Level >= 3) Then
                ' SetTeki1_1_V3_Val1_0_0 is fed only from source 56 upward.
                For i0 As Integer = 56 To ch_Teki1_1_MAX
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_V3_Val1_0_0(i0)
                        End If
                    End If
                Next
            End If
            MoveTeki1_1_V3_Val1_0_0()
            '
            If (m_Game_Level >= 3) Then
                For i0 As Integer = 33 To 34
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_V4_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If

            If (m_Game_Level >= 3) Then
                For i0 As Integer = 56 To ch_Teki1_1_MAX
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_V4_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If
            MoveTeki1_1_V4_Val0_0_0()
            '
            If (m_Game_Level >= 3) Then
                ' This range ends at ch_Teki1_1_Bkf1_1_Hn1_1_MAX rather than ch_Teki1_1_MAX.
                For i0 As Integer = 20 To ch_Teki1_1_Bkf1_1_Hn1_1_MAX
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_V5_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If
            MoveTeki1_1_V5_Val0_0_0()
            '
            If (m_Game_Level >= 3) Then
                For i0 As Integer = 20 To 27
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_V5_Val1_0_0(i0)
                        End If
                    End If
                Next
            End If
            MoveTeki1_1_V5_Val1_0_0()
            '
            If (m_Game_Level >= 3) Then
                For i0 As Integer = 28 To 32
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_V7_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If

            If (m_Game_Level >= 3) Then
                ' SetTeki1_1_V7_Val0_0_0 is fed from 28 to 32, 47 to 52 and 56 upward, all before
                ' MoveTeki1_1_V7_Val0_0_0.
                For i0 As Integer = 47 To 52
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_V7_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If

            If (m_Game_Level >= 3) Then
                For i0 As Integer = 56 To ch_Teki1_1_MAX
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_V7_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If
            MoveTeki1_1_V7_Val0_0_0()
            '
            If (m_Game_Level >= 3) Then
                For i0 As Integer = 24 To 25
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Dt_V1_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If

            If (m_Game_Level >= 3) Then
                For i0 As Integer = 28 To 32
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Dt_V1_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If
            If (m_Game_Level >= 3) Then
                For i0 As Integer = 33 To 34
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Dt_V1_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If

            If (m_Game_Level >= 3) Then
                ' Sources 47 to 52 also feed the Dt_V1 family, alongside the Dw_V5, Uw_V5 and Bw
                ' families further down.
                For i0 As Integer = 47 To 52
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Dt_V1_Val0_0_0(i0)
                        End If
                    End If
                Next

            End If
            '
            MoveTeki1_1_Dt_V1_Val0_0_0()
            '
            If (m_Game_Level >= 3) Then
                For i0 As Integer = 28 To 32
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Dt_V1_Val1_0_0(i0)
                        End If
                    End If
                Next
            End If
            MoveTeki1_1_Dt_V1_Val1_0_0()
            '
            If (m_Game_Level >= 3) Then
                For i0 As Integer = 20 To ch_Teki1_1_Bkf1_1_Hn1_1_MAX
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Dw_V1_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If

            If (m_Game_Level >= 3) Then
                For i0 As Integer = 28 To 32
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Dw_V1_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If

            If (m_Game_Level >= 3) Then
                For i0 As Integer = 33 To 36
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Dw_V1_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If
            '
            MoveTeki1_1_Dw_V1_Val0_0_0()
            '
            If (m_Game_Level >= 3) Then
                For i0 As Integer = 47 To 52
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Dw_V5_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If
            MoveTeki1_1_Dw_V5_Val0_0_0()
            '
            If (m_Game_Level >= 3) Then
                For i0 As Integer = 28 To 32
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Uw_V1_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If

            If (m_Game_Level >= 3) Then
                For i0 As Integer = 56 To ch_Teki1_1_MAX
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Uw_V1_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If
            MoveTeki1_1_Uw_V1_Val0_0_0()
            '
            If (m_Game_Level >= 3) Then
                For i0 As Integer = 28 To 32
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Uw_V1_Val1_0_0(i0)
                        End If
                    End If
                Next
            End If
            MoveTeki1_1_Uw_V1_Val1_0_0()
            '
            If (m_Game_Level >= 3) Then
                ' Only sources 47 to 52 feed SetTeki1_1_Uw_V5_Val0_0_0, the same range it accepts
                ' itself, so its tick counter rises by one per qualifying frame.
                For i0 As Integer = 47 To 52
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Uw_V5_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If
            ' Called after the Set loop, so a shot placed this frame already takes its first
            ' 16-pixel step.
            MoveTeki1_1_Uw_V5_Val0_0_0()
            '
            If (m_Game_Level >= 3) Then
                For i0 As Integer = 28 To 32
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Ut_V1_Val1_0_0(i0)
                        End If
                    End If
                Next
            End If
            MoveTeki1_1_Ut_V1_Val1_0_0()
            '
            If (m_Game_Level >= 3) Then
                For i0 As Integer = 20 To ch_Teki1_1_Bkf1_1_Hn1_1_MAX
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Bw_U_V1_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If
            '
            If (m_Game_Level >= 3) Then
                ' A one-index loop that covers source 26 only.
                For i0 As Integer = 26 To 26
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Bw_U_V1_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If

            If (m_Game_Level >= 3) Then
                For i0 As Integer = 28 To 32
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Bw_U_V1_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If

            If (m_Game_Level >= 3) Then
                For i0 As Integer = 47 To 52
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Bw_U_V1_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If

            If (m_Game_Level >= 3) Then
                For i0 As Integer = 56 To ch_Teki1_1_MAX
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Bw_U_V1_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If
            MoveTeki1_1_Bw_U_V1_Val0_0_0()
            '
            If (m_Game_Level >= 3) Then
                For i0 As Integer = 28 To 32
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Bw_U_V1_Val1_0_0(i0)
                        End If
                    End If
                Next
            End If
            '
            If (m_Game_Level >= 3) Then
                For i0 As Integer = 47 To 52
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Bw_U_V1_Val1_0_0(i0)
                        End If
                    End If
                Next
            End If

            If (m_Game_Level >= 3) Then
                For i0 As Integer = 56 To ch_Teki1_1_MAX
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Bw_U_V1_Val1_0_0(i0)
                        End If
                    End If
                Next
            End If
            MoveTeki1_1_Bw_U_V1_Val1_0_0()
            '
            If (m_Game_Level >= 3) Then
                For i0 As Integer = 20 To ch_Teki1_1_Bkf1_1_Hn1_1_MAX
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Bw_D_V1_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If

            If (m_Game_Level >= 3) Then
                ' A one-index loop that covers source 27 only.
                For i0 As Integer = 27 To 27
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Bw_D_V1_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If

            If (m_Game_Level >= 3) Then
                For i0 As Integer = 28 To 32
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Bw_D_V1_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If

            If (m_Game_Level >= 3) Then
                For i0 As Integer = 56 To ch_Teki1_1_MAX
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Bw_D_V1_Val0_0_0(i0)
                        End If
                    End If
                Next
            End If
            MoveTeki1_1_Bw_D_V1_Val0_0_0()
            '
            If (m_Game_Level >= 3) Then
                For i0 As Integer = 28 To 32
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Bw_D_V1_Val1_0_0(i0)
                        End If
                    End If
                Next
            End If

            If (m_Game_Level >= 3) Then
                For i0 As Integer = 33 To 36
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Bw_D_V1_Val1_0_0(i0)
                        End If
                    End If
                Next
            End If


            If (m_Game_Level >= 3) Then
                For i0 As Integer = 56 To ch_Teki1_1_MAX
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1200) Then
                            SetTeki1_1_Bw_D_V1_Val1_0_0(i0)
                        End If
                    End If
                Next
            End If
            ' The last Move of the chain; the order of blocks fixes the order in which the
            ' families are updated within a frame.
            MoveTeki1_1_Bw_D_V1_Val1_0_0()

        End If
    End Sub

    ''' <summary>
    ''' Runs only on background 2, Move call included, so shots of the V1_Val1 family are not
    ''' advanced by this method on any other background.
    ''' </summary>
    Public Sub Set_Move_Dan2_1()
        If (m_Back_No = 2) Then
            '
            If (m_Game_Level >= 3) Then
                For i0 As Integer = 0 To 19
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1180) Then
                            SetTeki1_1_V1_Val1_0_0(i0)
                        End If
                    End If
                Next
            End If
            ' Sits inside the background test but outside the level and time tests.
            MoveTeki1_1_V1_Val1_0_0()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for background 3 with the V1_Val2 family; its Move call is likewise reached
    ''' only while m_Back_No is 3.
    ''' </summary>
    Public Sub Set_Move_Dan3_1()
        If (m_Back_No = 3) Then
            '
            If (m_Game_Level >= 3) Then
                For i0 As Integer = 0 To 19
                    If (m_GameTime >= 200 And m_GameTime <= 6800) Then
                        If (ch_Teki1_1_Px(i0) >= 60 And ch_Teki1_1_Px(i0) <= 1180) Then
                            SetTeki1_1_V1_Val2_0_0(i0)
                        End If
                    End If
                Next
            End If
            MoveTeki1_1_V1_Val2_0_0()
        End If
    End Sub

End Class
