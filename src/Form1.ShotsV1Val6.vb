' Spawns, steers and retires the shots fired by the enemies of background 7. Each enemy owns 140
' shot slots, held in parallel two-dimensional arrays indexed by enemy and slot.
' InitTeki1_1_V1_Val6_0_0 parks every slot. SetTeki1_1_V1_Val6_0_0 is called per enemy to advance
' a 200-step counter, which releases volleys through the Set_Put routines into
' PutTeki1_1_V1_Val6_0_0. MoveTeki1_1_V1_Val6_0_0 steps every active slot, turning it by a pattern
' chosen from its enemy index and slot band; enemies 0 to 2 and 10 to 19 share one family of
' patterns, while enemies 3 to 9 use one that aims at the player. A shot that leaves the bounds is
' parked and freed for reuse, and a shot inside the player's box sets ch_Jiki1_1_BonBon.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts every slot of every enemy into the same parked state that MoveTeki1_1_V1_Val6_0_0
    ''' restores when a shot leaves the field: off at (3830, 355), no speed, no turning, inactive.
    ''' Each enemy's volley counter is zeroed, so its first volley comes at count 5 again.
    ''' </summary>
    Public Sub InitTeki1_1_V1_Val6_0_0()

        '敵の初期化t
        Dim ie0, ie1 As Integer
        For ie0 = 0 To ch_Teki1_1_MAX
            ' Slots 0 to 139 form seven bands of 20, and the band decides where a shot starts and
            ' how it turns.
            For ie1 = 0 To 139
                ch_Teki1_1_V1_Val6_0_0_x(ie0, ie1) = 3830
                ch_Teki1_1_V1_Val6_0_0_y(ie0, ie1) = 355
                ch_Teki1_1_V1_Val6_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_V1_Val6_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_V1_Val6_0_0_dr(ie0, ie1) = 0
                ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) = 0
                ch_Teki1_1_V1_Val6_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_V1_Val6_0_0_stf(ie0, ie1) = 0
                ch_Teki1_1_V1_Val6_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_V1_Val6_0_0_bonbon_cnt(ie0, ie1) = 0
                ch_Teki1_1_V1_Val6_0_0_active(ie0, ie1) = 0

            Next

            ch_Teki1_1_V1_Val6_0_0_cnt(ie0) = 0

        Next

    End Sub
    ''' <summary>
    ''' Arms a slot only if it is free, so a volley that reaches a slot still in flight skips it
    ''' rather than restarting it. Start position and speed are set only while m_Back_No is 7, while
    ''' the counters and flags below are reset whatever the background.
    ''' </summary>
    Public Sub PutTeki1_1_V1_Val6_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        'put
        If ch_Teki1_1_V1_Val6_0_0_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No = 7 Then
                '迫る敵
                If (Kazu0 >= 0 And Kazu0 <= 2) Or (Kazu0 >= 10 And Kazu0 <= 19) Then
                    ' Each band of 20 starts at its own offset from the enemy position plus 15;
                    ' e.g. with the enemy at (200, 100), slot 5 starts at (125, 109) and slot 25
                    ' at (128, 123).
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_V1_Val6_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 90
                        ch_Teki1_1_V1_Val6_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 6
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_V1_Val6_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 87
                        ch_Teki1_1_V1_Val6_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 8
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_V1_Val6_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 75
                        ch_Teki1_1_V1_Val6_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 28
                    End If
                    ' The upper end of this band comes from ch_Teki1_1_V4_Val0_0_0_MAX, so its
                    ' extent follows that value.
                    If Kazu1 >= 60 And Kazu1 <= ch_Teki1_1_V4_Val0_0_0_MAX Then
                        ch_Teki1_1_V1_Val6_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 84
                        ch_Teki1_1_V1_Val6_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 20
                    End If
                    If Kazu1 >= 80 And Kazu1 <= 99 Then
                        ch_Teki1_1_V1_Val6_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 68
                        ch_Teki1_1_V1_Val6_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 60
                    End If
                    If Kazu1 >= 100 And Kazu1 <= 119 Then
                        ch_Teki1_1_V1_Val6_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 68
                        ch_Teki1_1_V1_Val6_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 52
                    End If

                    ' Speed 16 on both axes with heading PI (180 degrees) moves the shot 16 left
                    ' and none vertically on each step, until MoveTeki1_1_V1_Val6_0_0 turns it.
                    ch_Teki1_1_V1_Val6_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V1_Val6_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V1_Val6_0_0_dr(Kazu0, Kazu1) = 180 * PI / 180
                End If

                '迎撃用マシン
                If Kazu0 >= 3 And Kazu0 <= 9 Then
                    ' All slots of enemies 3 to 9 start from one point, x = Px - 149 - 2 * Rt1_2
                    ' and y = Py + 15 + 4 * Rt1_3; e.g. Px 300 with Rt1_2 at 10 gives x 131.
                    ch_Teki1_1_V1_Val6_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 35 - 94 + 20 - 2 * ch_Teki1_1_Rt1_2(Kazu0) - 40
                    ch_Teki1_1_V1_Val6_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 35 + 25 + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 25
                    ch_Teki1_1_V1_Val6_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V1_Val6_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V1_Val6_0_0_dr(Kazu0, Kazu1) = 180 * PI / 180
                End If

            End If

            ' drt restarts at 0, so the first move step sees 1 and runs the pattern from its
            ' start; acnt, stf, bonbon and bonbon_cnt are reset for the new flight.
            ch_Teki1_1_V1_Val6_0_0_drt(Kazu0, Kazu1) = 0

            ch_Teki1_1_V1_Val6_0_0_acnt(Kazu0, Kazu1) = 0

            ch_Teki1_1_V1_Val6_0_0_stf(Kazu0, Kazu1) = 1

            ch_Teki1_1_V1_Val6_0_0_bonbon(Kazu0, Kazu1) = 0

            ch_Teki1_1_V1_Val6_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

            ' Setting active to 1 both marks the slot for MoveTeki1_1_V1_Val6_0_0 and blocks any
            ' further Put on it until the shot is parked.
            ch_Teki1_1_V1_Val6_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub
    ''' <summary>
    ''' Releases column ie1 when the enemy's counter equals 5 + 5 * ie1, arming that position in
    ''' each of the six bands 0 to 119; e.g. count 35 arms slots 6, 26, 46, 66, 86 and 106.
    ''' </summary>
    Public Sub Set_Put1_Teki1_1_V1_Val6_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)

        '迫る敵
        If ch_Teki1_1_V1_Val6_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then
            PutTeki1_1_V1_Val6_0_0(Kazu0, ie1)
            PutTeki1_1_V1_Val6_0_0(Kazu0, 20 + ie1)
            PutTeki1_1_V1_Val6_0_0(Kazu0, 40 + ie1)
            PutTeki1_1_V1_Val6_0_0(Kazu0, 60 + ie1)
            PutTeki1_1_V1_Val6_0_0(Kazu0, 80 + ie1)
            PutTeki1_1_V1_Val6_0_0(Kazu0, 100 + ie1)
        End If

    End Sub
    ''' <summary>
    ''' Uses the same timing as Set_Put1_Teki1_1_V1_Val6_0_0 but arms seven slots, adding band 120
    ''' to 139.
    ''' </summary>
    Public Sub Set_Put2_Teki1_1_V1_Val6_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)

        '迎撃用
        If ch_Teki1_1_V1_Val6_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then
            PutTeki1_1_V1_Val6_0_0(Kazu0, ie1)
            PutTeki1_1_V1_Val6_0_0(Kazu0, 20 + ie1)
            PutTeki1_1_V1_Val6_0_0(Kazu0, 40 + ie1)
            PutTeki1_1_V1_Val6_0_0(Kazu0, 60 + ie1)
            PutTeki1_1_V1_Val6_0_0(Kazu0, 80 + ie1)
            PutTeki1_1_V1_Val6_0_0(Kazu0, 100 + ie1)
            PutTeki1_1_V1_Val6_0_0(Kazu0, 120 + ie1)
        End If

    End Sub
    ''' <summary>
    ''' Called once per enemy per tick, and does nothing unless m_Back_No is 7. The counter rises by
    ''' one on each call and every ie1 from 0 to 19 is checked. Columns therefore fire at counts 5,
    ''' 10, ... 100, counts 101 to 199 are quiet, and at 200 the counter returns to 0. The result is
    ''' a 200-call cycle holding 20 volleys.
    ''' </summary>
    Public Sub SetTeki1_1_V1_Val6_0_0(ByVal Kazu0 As Integer)

        '迫る敵
        If m_Back_No = 7 And (Kazu0 >= 0 And Kazu0 <= 2) Then
            ch_Teki1_1_V1_Val6_0_0_cnt(Kazu0) += 1
            Dim ie1 As Integer
            For ie1 = 0 To 19
                'put
                Set_Put1_Teki1_1_V1_Val6_0_0(Kazu0, ie1)
            Next
            If ch_Teki1_1_V1_Val6_0_0_cnt(Kazu0) >= 200 Then ch_Teki1_1_V1_Val6_0_0_cnt(Kazu0) = 0
        End If

        '迎撃用
        If m_Back_No = 7 And (Kazu0 >= 3 And Kazu0 <= 9) Then
            ch_Teki1_1_V1_Val6_0_0_cnt(Kazu0) += 1
            Dim ie1 As Integer
            For ie1 = 0 To 19
                'put
                Set_Put2_Teki1_1_V1_Val6_0_0(Kazu0, ie1)
            Next
            If ch_Teki1_1_V1_Val6_0_0_cnt(Kazu0) >= 200 Then ch_Teki1_1_V1_Val6_0_0_cnt(Kazu0) = 0
        End If

        '迫る敵
        If m_Back_No = 7 And (Kazu0 >= 10 And Kazu0 <= 19) Then
            ch_Teki1_1_V1_Val6_0_0_cnt(Kazu0) += 1
            Dim ie1 As Integer
            For ie1 = 0 To 19
                'put
                Set_Put1_Teki1_1_V1_Val6_0_0(Kazu0, ie1)
            Next
            If ch_Teki1_1_V1_Val6_0_0_cnt(Kazu0) >= 200 Then ch_Teki1_1_V1_Val6_0_0_cnt(Kazu0) = 0
        End If

    End Sub
    ''' <summary>
    ''' Turning pattern for enemies 3 to 9, called after the caller has already advanced drt. For
    ''' drt 1 to 20 the shot holds the fixed heading of Suuji1 degrees, at drt 21 it is aimed once
    ''' at the player, and after that it keeps that heading.
    ''' </summary>
    Public Sub MovePtnTeki1_1_V1_Val6_0_0_n3_9(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal Suuji1 As Integer)


        If ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) <= 20 Then ch_Teki1_1_V1_Val6_0_0_dr(ie0, ie1) = Suuji1 * PI / 180
        ' Atan2 of the shot's offset from (Px - 60, Py - 30) gives the direction from that point
        ' to the shot, and adding PI reverses it so the shot heads toward that point. E.g. a shot
        ' at (500, 200) with the player at (160, 230) has offset (400, 0), so Atan2 is 0 and dr is
        ' PI, straight left.
        If ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) = 21 Then ch_Teki1_1_V1_Val6_0_0_dr(ie0, ie1) = PI + Atan2((ch_Teki1_1_V1_Val6_0_0_y(ie0, ie1) - ch_Jiki1_1_Py) + 30, (ch_Teki1_1_V1_Val6_0_0_x(ie0, ie1) - ch_Jiki1_1_Px) + 60)

        ' At 301 drt returns to 0, so the shot replays its fixed heading for 20 steps and re-aims
        ' at step 21.
        If ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) >= 301 Then ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) = 0

    End Sub
    ''' <summary>
    ''' Advances every active slot of every enemy by one step: picks or adjusts its heading, moves
    ''' it, parks it if it is out of bounds, then tests it against the player.
    ''' </summary>
    Public Sub MoveTeki1_1_V1_Val6_0_0()

        Dim ie0, ie1 As Integer
        For ie0 = 0 To ch_Teki1_1_MAX
            For ie1 = 0 To 139

                If ch_Teki1_1_V1_Val6_0_0_active(ie0, ie1) = 1 Then

                    '迫る敵
                    If m_Back_No = 7 And (ie0 >= 0 And ie0 <= 2 Or ie0 >= 10 And ie0 <= 19) Then

                        '迫る敵Move
                        If ie1 >= 40 And ie1 <= 59 Then
                            ' Band 40 to 59 flies straight left for 10 steps, then its heading
                            ' drops 1 degree per step up to step 300. Slots 0 to 39 have no case
                            ' here and keep heading PI.
                            ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) += 1
                            If ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) <= 10 Then ch_Teki1_1_V1_Val6_0_0_dr(ie0, ie1) = 180 * PI / 180
                            If ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) >= 11 And ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) <= 300 Then ch_Teki1_1_V1_Val6_0_0_dr(ie0, ie1) -= 1 * PI / 180
                            If ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) >= 301 Then ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) = 0
                        End If

                        ' Mirror of the band above: after 10 straight steps the heading rises 1
                        ' degree per step.
                        If ie1 >= 60 And ie1 <= ch_Teki1_1_V4_Val0_0_0_MAX Then
                            ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) += 1
                            If ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) <= 10 Then ch_Teki1_1_V1_Val6_0_0_dr(ie0, ie1) = 180 * PI / 180
                            If ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) >= 11 And ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) <= 300 Then ch_Teki1_1_V1_Val6_0_0_dr(ie0, ie1) += 1 * PI / 180
                            If ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) >= 301 Then ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) = 0
                        End If

                        If ie1 >= 80 And ie1 <= 99 Then
                            ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) += 1
                            ' Band 80 to 99 starts at 315 degrees and drops 13.5 degrees on each
                            ' of steps 3 to 11, nine steps or 121.5 degrees, ending at 193.5. It
                            ' holds on step 12, then drops 0.6 degrees per step until step 300.
                            If ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) <= 2 Then ch_Teki1_1_V1_Val6_0_0_dr(ie0, ie1) = 315 * PI / 180
                            If ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) >= 3 And ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) <= 11 Then ch_Teki1_1_V1_Val6_0_0_dr(ie0, ie1) -= 13.5 * PI / 180
                            If ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) >= 13 And ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) <= 300 Then ch_Teki1_1_V1_Val6_0_0_dr(ie0, ie1) -= 0.6 * PI / 180
                            If ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) >= 301 Then ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) = 0
                        End If

                        If ie1 >= 100 And ie1 <= 119 Then
                            ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) += 1
                            ' Mirror of band 80 to 99: from 45 degrees it gains 121.5 to reach
                            ' 166.5, then keeps gaining 0.6 per step.
                            If ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) <= 2 Then ch_Teki1_1_V1_Val6_0_0_dr(ie0, ie1) = 45 * PI / 180
                            If ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) >= 3 And ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) <= 11 Then ch_Teki1_1_V1_Val6_0_0_dr(ie0, ie1) += 13.5 * PI / 180
                            If ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) >= 13 And ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) <= 300 Then ch_Teki1_1_V1_Val6_0_0_dr(ie0, ie1) += 0.6 * PI / 180
                            If ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) >= 301 Then ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) = 0
                        End If

                    End If

                    '迎撃用マシンMove
                    If m_Back_No = 7 And (ie0 >= 3 And ie0 <= 9) Then

                        ' drt is advanced before the band pattern runs, so
                        ' MovePtnTeki1_1_V1_Val6_0_0_n3_9 sees 1 on a shot's first step.
                        ch_Teki1_1_V1_Val6_0_0_drt(ie0, ie1) += 1

                        If ie1 >= 0 And ie1 <= 19 Then
                            MovePtnTeki1_1_V1_Val6_0_0_n3_9(ie0, ie1, 180)
                        End If
                        If ie1 >= 20 And ie1 <= 39 Then
                            MovePtnTeki1_1_V1_Val6_0_0_n3_9(ie0, ie1, 188)
                        End If
                        If ie1 >= 40 And ie1 <= 59 Then
                            MovePtnTeki1_1_V1_Val6_0_0_n3_9(ie0, ie1, 172)
                        End If
                        If ie1 >= 60 And ie1 <= ch_Teki1_1_V4_Val0_0_0_MAX Then
                            MovePtnTeki1_1_V1_Val6_0_0_n3_9(ie0, ie1, 212)
                        End If
                        If ie1 >= 80 And ie1 <= 99 Then
                            MovePtnTeki1_1_V1_Val6_0_0_n3_9(ie0, ie1, 180 - 32)
                        End If
                        If ie1 >= 100 And ie1 <= 119 Then
                            MovePtnTeki1_1_V1_Val6_0_0_n3_9(ie0, ie1, 220)
                        End If
                        If ie1 >= 120 And ie1 <= 139 Then
                            MovePtnTeki1_1_V1_Val6_0_0_n3_9(ie0, ie1, 180 - 40)
                        End If

                    End If

                    'Move
                    ch_Teki1_1_V1_Val6_0_0_x(ie0, ie1) += ch_Teki1_1_V1_Val6_0_0_dx(ie0, ie1) * Cos(ch_Teki1_1_V1_Val6_0_0_dr(ie0, ie1))
                    ' Together with the x step above, this moves the shot dx along the cosine and
                    ' dy along the sine of its heading; since dx and dy are both 16, the shot
                    ' covers 16 per step in any direction.
                    ch_Teki1_1_V1_Val6_0_0_y(ie0, ie1) += ch_Teki1_1_V1_Val6_0_0_dy(ie0, ie1) * Sin(ch_Teki1_1_V1_Val6_0_0_dr(ie0, ie1))

                    '消去
                    If ch_Teki1_1_V1_Val6_0_0_x(ie0, ie1) <= -60 Or ch_Teki1_1_V1_Val6_0_0_x(ie0, ie1) >= 1340 Or ch_Teki1_1_V1_Val6_0_0_y(ie0, ie1) <= -600 Or ch_Teki1_1_V1_Val6_0_0_y(ie0, ie1) >= 1320 Then
                        ' The bounds are wide on y (-600 to 1320) but tight on the left at -60. A
                        ' shot past them is parked at the spot InitTeki1_1_V1_Val6_0_0 uses and
                        ' freed for the next Put. drt is not cleared here, but
                        ' PutTeki1_1_V1_Val6_0_0 clears it on reuse.
                        ch_Teki1_1_V1_Val6_0_0_x(ie0, ie1) = 3830
                        ch_Teki1_1_V1_Val6_0_0_y(ie0, ie1) = 355
                        ch_Teki1_1_V1_Val6_0_0_dx(ie0, ie1) = 0
                        ch_Teki1_1_V1_Val6_0_0_dy(ie0, ie1) = 0
                        ch_Teki1_1_V1_Val6_0_0_active(ie0, ie1) = 0
                    End If

                    'dead judge
                    If ch_Teki1_1_V1_Val6_0_0_x(ie0, ie1) > 0 Then
                        ' Tests only a live player who is not already hit. A shot whose point lies
                        ' within x Px + 30 to Px + 70 and y Py + 20 to Py + 40 sets
                        ' ch_Jiki1_1_BonBon to 1, and the shot itself stays active.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            'JikiBakudan1_0_V1_Val6_0_0
                            If ch_Teki1_1_V1_Val6_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 30 And ch_Teki1_1_V1_Val6_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 70 Then
                                If ch_Teki1_1_V1_Val6_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_V1_Val6_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 40 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If

                End If

            Next
        Next

    End Sub


End Class
