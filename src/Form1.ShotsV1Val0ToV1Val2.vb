' Runs three families of enemy shots, each stored in parallel two-dimensional arrays indexed by
' the firing enemy row and a shot slot from 0 to 99. Init parks every slot off-screen and clears
' it. The Set routines advance a per-row counter and, at fixed counts, call Put to activate slots
' at positions derived from the enemy's coordinates. Move steers each active shot by a heading and
' a tick counter, retires it once it leaves the field and flags a hit on the player, and Display
' draws it rotated to its heading. Which family acts depends on m_Back_No: the first on 1 to 7,
' the second on 2, the third's placement on 3.
Imports System.Drawing.Drawing2D
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Steers one shot of rows 3 to 9 from its tick counter drt, which the caller has already
    ''' advanced. For ticks 1 to 10 the heading dr is pinned to Suuji1 degrees, converted to
    ''' radians. For ticks 11 to 300 it turns one degree less per tick. Example with Suuji1 = 188:
    ''' after tick 300 the heading is 188 − 290 = −102 degrees.
    ''' </summary>
    Sub MovePtnTeki1_1_V1_Val0_0_0_n3_9(ie0 As Integer, ie1 As Integer, Suuji1 As Integer)

        If ch_Teki1_1_V1_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val0_0_0_drt(ie0, ie1) <= 10 Then
            ch_Teki1_1_V1_Val0_0_0_dr(ie0, ie1) = Suuji1 * PI / 180
        End If

        If ch_Teki1_1_V1_Val0_0_0_drt(ie0, ie1) >= 11 And ch_Teki1_1_V1_Val0_0_0_drt(ie0, ie1) <= 300 Then
            ch_Teki1_1_V1_Val0_0_0_dr(ie0, ie1) -= (Math.PI / 180)
        End If

        ' On tick 301 the heading is left unchanged and the counter drops to 0, so the next tick
        ' re-pins it and the cycle is 301 ticks long.
        If ch_Teki1_1_V1_Val0_0_0_drt(ie0, ie1) >= 301 Then
            ch_Teki1_1_V1_Val0_0_0_drt(ie0, ie1) = 0
        End If

    End Sub

    ''' <summary>
    ''' Applies the same 301-tick pin-then-turn schedule as the rows 3 to 9 helper, to the shots of
    ''' rows 10 to 19.
    ''' </summary>
    Sub MovePtnTeki1_1_V1_Val0_0_0_n10_19(ie0 As Integer, ie1 As Integer, Suuji1 As Integer)

        If ch_Teki1_1_V1_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val0_0_0_drt(ie0, ie1) <= 10 Then
            ch_Teki1_1_V1_Val0_0_0_dr(ie0, ie1) = Suuji1 * PI / 180
        End If

        If ch_Teki1_1_V1_Val0_0_0_drt(ie0, ie1) >= 11 And ch_Teki1_1_V1_Val0_0_0_drt(ie0, ie1) <= 300 Then
            ch_Teki1_1_V1_Val0_0_0_dr(ie0, ie1) -= (Math.PI / 180)
        End If

        If ch_Teki1_1_V1_Val0_0_0_drt(ie0, ie1) >= 301 Then
            ch_Teki1_1_V1_Val0_0_0_drt(ie0, ie1) = 0
        End If

    End Sub

    ''' <summary>
    ''' Advances every active first-family shot by one tick. Rows 0 to 2 follow the pin-then-turn
    ''' schedule from a heading of PI, and rows 3 to 19 use the helpers with a start angle chosen by
    ''' slot band. Each active shot is then moved, retired if off-field and tested against the
    ''' player. Steering happens only while m_Back_No is 1 to 7; otherwise shots keep their last
    ''' heading.
    ''' </summary>
    Sub MoveTeki1_1_V1_Val0_0_0()

        For ie0 = 0 To ch_Teki1_1_MAX
            For ie1 = 0 To 99

                If ch_Teki1_1_V1_Val0_0_0_active(ie0, ie1) = 1 Then

                    ' Rows 0 to 2 start every slot at PI, pointing left, with the same 10-tick
                    ' hold, one-degree turn per tick and reset at 301 as the helpers.
                    If m_Back_No >= 1 And m_Back_No <= 7 And ie0 >= 0 And ie0 <= 2 Then
                        ch_Teki1_1_V1_Val0_0_0_drt(ie0, ie1) += 1
                        If ch_Teki1_1_V1_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val0_0_0_drt(ie0, ie1) <= 10 Then
                            ch_Teki1_1_V1_Val0_0_0_dr(ie0, ie1) = PI
                        End If
                        If ch_Teki1_1_V1_Val0_0_0_drt(ie0, ie1) >= 11 And ch_Teki1_1_V1_Val0_0_0_drt(ie0, ie1) <= 300 Then
                            ch_Teki1_1_V1_Val0_0_0_dr(ie0, ie1) -= (Math.PI / 180)
                        End If
                        If ch_Teki1_1_V1_Val0_0_0_drt(ie0, ie1) >= 301 Then
                            ch_Teki1_1_V1_Val0_0_0_drt(ie0, ie1) = 0
                        End If

                    End If

                    ' Slots are split into bands of 20, and each band starts at its own angle, so
                    ' 188, 180 and 172 degrees fan three shots around straight left. Slots 60 and
                    ' above in these rows have drt advanced but are not steered.
                    If m_Back_No >= 1 And m_Back_No <= 7 And ie0 >= 3 And ie0 <= 9 Then
                        ch_Teki1_1_V1_Val0_0_0_drt(ie0, ie1) += 1
                        If ie1 >= 0 And ie1 <= 19 Then
                            MovePtnTeki1_1_V1_Val0_0_0_n3_9(ie0, ie1, 188)
                        End If
                        If ie1 >= 20 And ie1 <= 39 Then
                            MovePtnTeki1_1_V1_Val0_0_0_n3_9(ie0, ie1, 180)
                        End If
                        If ie1 >= 40 And ie1 <= 59 Then
                            MovePtnTeki1_1_V1_Val0_0_0_n3_9(ie0, ie1, 172)
                        End If
                    End If

                    ' Five bands fan from 196 down to 164 degrees in 8-degree steps. The fourth
                    ' band's upper bound is ch_Teki1_1_V4_Val0_0_0_MAX rather than a literal.
                    If m_Back_No >= 1 And m_Back_No <= 7 And ie0 >= 10 And ie0 <= 19 Then
                        ch_Teki1_1_V1_Val0_0_0_drt(ie0, ie1) += 1
                        If ie1 >= 0 And ie1 <= 19 Then
                            MovePtnTeki1_1_V1_Val0_0_0_n10_19(ie0, ie1, 196)
                        End If
                        If ie1 >= 20 And ie1 <= 39 Then
                            MovePtnTeki1_1_V1_Val0_0_0_n10_19(ie0, ie1, 188)
                        End If
                        If ie1 >= 40 And ie1 <= 59 Then
                            MovePtnTeki1_1_V1_Val0_0_0_n10_19(ie0, ie1, 180)
                        End If
                        If ie1 >= 60 And ie1 <= ch_Teki1_1_V4_Val0_0_0_MAX Then
                            MovePtnTeki1_1_V1_Val0_0_0_n10_19(ie0, ie1, 172)
                        End If
                        If ie1 >= 80 And ie1 <= 99 Then
                            MovePtnTeki1_1_V1_Val0_0_0_n10_19(ie0, ie1, 164)
                        End If
                    End If

                    ' Polar step: dx and dy are speeds scaled by the cosine and sine of the
                    ' heading. Example with speed 16 and heading 188 degrees: cos ≈ −0.990 and sin
                    ' ≈ −0.139, so x moves about −15.8 and y about −2.2 per tick, left and
                    ' slightly up on screen.
                    ch_Teki1_1_V1_Val0_0_0_x(ie0, ie1) += ch_Teki1_1_V1_Val0_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_V1_Val0_0_0_dr(ie0, ie1))
                    ch_Teki1_1_V1_Val0_0_0_y(ie0, ie1) += ch_Teki1_1_V1_Val0_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_V1_Val0_0_0_dr(ie0, ie1))

                    ' The field is asymmetric (x from −60 to 1340, y from −600 to 1320). A shot
                    ' crossing any bound is parked at the rest point (3830, 355) used by Init,
                    ' stopped, and freed so Put can reuse the slot.
                    If ch_Teki1_1_V1_Val0_0_0_x(ie0, ie1) <= -60 Or ch_Teki1_1_V1_Val0_0_0_x(ie0, ie1) >= 1340 Or ch_Teki1_1_V1_Val0_0_0_y(ie0, ie1) <= -600 Or ch_Teki1_1_V1_Val0_0_0_y(ie0, ie1) >= 1320 Then
                        ch_Teki1_1_V1_Val0_0_0_x(ie0, ie1) = 3830
                        ch_Teki1_1_V1_Val0_0_0_y(ie0, ie1) = 355
                        ch_Teki1_1_V1_Val0_0_0_dx(ie0, ie1) = 0
                        ch_Teki1_1_V1_Val0_0_0_dy(ie0, ie1) = 0
                        ch_Teki1_1_V1_Val0_0_0_active(ie0, ie1) = 0
                    End If

                    ' Hit test runs only for shots with positive x, and only while the player is
                    ' active and not yet hit. The box is 40 pixels wide and 20 high, offset (30,
                    ' 20) from the player's Px, Py. Once BonBon is 1, later shots in this pass
                    ' skip the test.
                    If ch_Teki1_1_V1_Val0_0_0_x(ie0, ie1) > 0 Then
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If (ch_Teki1_1_V1_Val0_0_0_x(ie0, ie1)) >= ch_Jiki1_1_Px + 30 And (ch_Teki1_1_V1_Val0_0_0_x(ie0, ie1)) <= ch_Jiki1_1_Px + 70 Then
                                If (ch_Teki1_1_V1_Val0_0_0_y(ie0, ie1)) >= ch_Jiki1_1_Py + 20 And (ch_Teki1_1_V1_Val0_0_0_y(ie0, ie1)) <= ch_Jiki1_1_Py + 40 Then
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
    ''' Draws every active first-family shot whose bonbon flag is 0, only while m_Back_No is 1 to 7.
    ''' </summary>
    Sub DisplayTeki1_1_V1_Val0_0_0(CanvasWork As Bitmap)

        If m_Back_No >= 1 And m_Back_No <= 7 Then
            For ie0 = 0 To 19
                For ie1 = 0 To 99

                    If ch_Teki1_1_V1_Val0_0_0_active(ie0, ie1) = 1 Then
                        If ch_Teki1_1_V1_Val0_0_0_bonbon(ie0, ie1) = 0 Then

                            Dim g2 As Graphics
                            Dim tmpMat1 As Matrix
                            tmpMat1 = New Matrix
                            ' The rotation is the heading in degrees plus 180, rounded by CInt,
                            ' about the shot's centre. A heading of PI gives 360, so a left-moving
                            ' shot is drawn unrotated; a heading of 188 degrees gives 368, an
                            ' 8-degree tilt.
                            tmpMat1.RotateAt(CInt(180 + (ch_Teki1_1_V1_Val0_0_0_dr(ie0, ie1) * 180 / PI)), New Point(ch_Teki1_1_V1_Val0_0_0_x(ie0, ie1), ch_Teki1_1_V1_Val0_0_0_y(ie0, ie1)))
                            ' A separate Graphics is created per shot so each can carry its own
                            ' transform; it and the matrix are disposed after drawing.
                            g2 = Graphics.FromImage(CanvasWork)
                            g2.Transform = tmpMat1
                            ' The 34 by 22 sprite is offset by (−17, −11) so its centre sits on
                            ' the shot position, which is also the rotation centre.
                            g2.DrawImage(PicZak1y_Val1_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val0_0_0_x(ie0, ie1) - 17, ch_Teki1_1_V1_Val0_0_0_y(ie0, ie1) - 11), New Size(34, 22)), New Rectangle(New Point(0, 0), New Size(34, 22)), GraphicsUnit.Pixel)
                            ' Put sets stf to 1. The overlay is drawn the first time the shot is
                            ' displayed and cleared straight after, so it shows for one frame.
                            If ch_Teki1_1_V1_Val0_0_0_stf(ie0, ie1) = 1 Then
                                g2.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val0_0_0_x(ie0, ie1) - 17 + 12, ch_Teki1_1_V1_Val0_0_0_y(ie0, ie1) - 12), New Size(24, 24)), New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)
                                ch_Teki1_1_V1_Val0_0_0_stf(ie0, ie1) = 0
                            End If
                            g2.Dispose()
                            tmpMat1.Dispose()
                        End If
                    End If

                Next
            Next
        End If

    End Sub

    ''' <summary>
    ''' Resets the second family: every slot of every row up to ch_Teki1_1_MAX is parked at (3830,
    ''' 355), zeroed and marked inactive, and each row's spawn counter is cleared. Put fills only
    ''' inactive slots, so this must run before the first spawn.
    ''' </summary>
    Sub InitTeki1_1_V1_Val1_0_0()

        For ie0 = 0 To ch_Teki1_1_MAX
            For ie1 = 0 To 99
                ch_Teki1_1_V1_Val1_0_0_x(ie0, ie1) = 3830
                ch_Teki1_1_V1_Val1_0_0_y(ie0, ie1) = 355
                ch_Teki1_1_V1_Val1_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_V1_Val1_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_V1_Val1_0_0_dr(ie0, ie1) = 0
                ch_Teki1_1_V1_Val1_0_0_drt(ie0, ie1) = 0
                ch_Teki1_1_V1_Val1_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_V1_Val1_0_0_stf(ie0, ie1) = 0
                ch_Teki1_1_V1_Val1_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_V1_Val1_0_0_bonbon_cnt(ie0, ie1) = 0
                ch_Teki1_1_V1_Val1_0_0_active(ie0, ie1) = 0
            Next
            ch_Teki1_1_V1_Val1_0_0_cnt(ie0) = 0
        Next

    End Sub

    ''' <summary>
    ''' Activates one slot only if it is free; a busy slot is left untouched, so a shot still in
    ''' flight when its spawn time recurs is skipped that cycle. Position, speed 16 and heading PI
    ''' are set only when m_Back_No is 2. The counters and flags below are reset, and the slot
    ''' activated, either way.
    ''' </summary>
    Sub PutTeki1_1_V1_Val1_0_0(Kazu0 As Integer, Kazu1 As Integer)

        If ch_Teki1_1_V1_Val1_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 2 Then
                If (Kazu0 >= 0 And Kazu0 <= 2) Or (Kazu0 >= 10 And Kazu0 <= 19) Then
                    ' Rows 0 to 2 and 10 to 19 spawn at the enemy's Px, Py offset by (−30, 15).
                    ch_Teki1_1_V1_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 45
                    ch_Teki1_1_V1_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15
                    ch_Teki1_1_V1_Val1_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V1_Val1_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V1_Val1_0_0_dr(Kazu0, Kazu1) = PI
                End If
                If Kazu0 >= 3 And Kazu0 <= 9 Then
                    ' Rows 3 to 9 add twice the enemy's Rt1_2 and Rt1_3 values; the constants
                    ' alone sum to (−50, 15).
                    ch_Teki1_1_V1_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 10 - 40 + 20 - 2 * ch_Teki1_1_Rt1_2(Kazu0) - 20
                    ch_Teki1_1_V1_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 10 + 13 + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 12
                    ch_Teki1_1_V1_Val1_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V1_Val1_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V1_Val1_0_0_dr(Kazu0, Kazu1) = PI
                End If
            End If
            ch_Teki1_1_V1_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V1_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V1_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V1_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V1_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V1_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If

    End Sub

    ''' <summary>
    ''' Spawns slot ie1 when the row counter equals 5 + 5 × ie1, so slots 0 to 19 fire at counts 5,
    ''' 10, … 100; for example, slot 3 fires at count 20.
    ''' </summary>
    Sub Set_Put1_Teki1_1_V1_Val1_0_0(Kazu0 As Integer, ie1 As Integer)

        If ch_Teki1_1_V1_Val1_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then
            PutTeki1_1_V1_Val1_0_0(Kazu0, ie1)
        End If

    End Sub

    ''' <summary>
    ''' Uses the same timing as Set_Put1 but fires slot ie1 in each of three 20-slot bands at once,
    ''' one per start angle that Move uses for rows 3 to 9.
    ''' </summary>
    Sub Set_Put2_Teki1_1_V1_Val1_0_0(Kazu0 As Integer, ie1 As Integer)

        If ch_Teki1_1_V1_Val1_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then
            PutTeki1_1_V1_Val1_0_0(Kazu0, ie1)
            PutTeki1_1_V1_Val1_0_0(Kazu0, 20 + ie1)
            PutTeki1_1_V1_Val1_0_0(Kazu0, 40 + ie1)
        End If

    End Sub

    ''' <summary>
    ''' Uses the same timing but fires five shots per trigger, one in each 20-slot band steered for
    ''' rows 10 to 19.
    ''' </summary>
    Sub Set_Put3_Teki1_1_V1_Val1_0_0(Kazu0 As Integer, ie1 As Integer)

        If ch_Teki1_1_V1_Val1_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then
            PutTeki1_1_V1_Val1_0_0(Kazu0, ie1)
            PutTeki1_1_V1_Val1_0_0(Kazu0, 20 + ie1)
            PutTeki1_1_V1_Val1_0_0(Kazu0, 40 + ie1)
            PutTeki1_1_V1_Val1_0_0(Kazu0, 60 + ie1)
            PutTeki1_1_V1_Val1_0_0(Kazu0, 80 + ie1)
        End If

    End Sub

    ''' <summary>
    ''' While m_Back_No is 2, each call increments the row's counter, lets all 20 slots check their
    ''' trigger count and wraps the counter at 200. With triggers at 5 to 100, each 200-call cycle
    ''' spawns during its first half and is quiet for the rest.
    ''' </summary>
    Sub SetTeki1_1_V1_Val1_0_0(Kazu0 As Integer)

        If m_Back_No = 2 Then
            If Kazu0 >= 0 And Kazu0 <= 2 Then
                ch_Teki1_1_V1_Val1_0_0_cnt(Kazu0) += 1
                For ie1 = 0 To 19
                    Set_Put1_Teki1_1_V1_Val1_0_0(Kazu0, ie1)
                Next
                ' The reset comes after the spawn checks, so a count of 200 triggers nothing and
                ' the next call starts again at 1.
                If ch_Teki1_1_V1_Val1_0_0_cnt(Kazu0) >= 200 Then
                    ch_Teki1_1_V1_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
            If Kazu0 >= 3 And Kazu0 <= 9 Then
                ch_Teki1_1_V1_Val1_0_0_cnt(Kazu0) += 1
                For ie1 = 0 To 19
                    Set_Put2_Teki1_1_V1_Val1_0_0(Kazu0, ie1)
                Next
                If ch_Teki1_1_V1_Val1_0_0_cnt(Kazu0) >= 200 Then
                    ch_Teki1_1_V1_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
            If Kazu0 >= 10 And Kazu0 <= 19 Then
                ch_Teki1_1_V1_Val1_0_0_cnt(Kazu0) += 1
                For ie1 = 0 To 19
                    Set_Put3_Teki1_1_V1_Val1_0_0(Kazu0, ie1)
                Next
                If ch_Teki1_1_V1_Val1_0_0_cnt(Kazu0) >= 200 Then
                    ch_Teki1_1_V1_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Holds the heading at Suuji1 degrees for ticks 1 to 300, so these shots fly straight; the
    ''' reset at 301 only restarts the counter.
    ''' </summary>
    Sub MovePtnTeki1_1_V1_Val1_0_0_n3_9(ie0 As Integer, ie1 As Integer, Suuji1 As Integer)

        If ch_Teki1_1_V1_Val1_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val1_0_0_drt(ie0, ie1) <= 300 Then
            ch_Teki1_1_V1_Val1_0_0_dr(ie0, ie1) = Suuji1 * PI / 180
        End If
        If ch_Teki1_1_V1_Val1_0_0_drt(ie0, ie1) >= 301 Then
            ch_Teki1_1_V1_Val1_0_0_drt(ie0, ie1) = 0
        End If

    End Sub

    ''' <summary>
    ''' Uses the same 301-tick schedule as the first family: pinned for ticks 1 to 10, then one
    ''' degree less each tick.
    ''' </summary>
    Sub MovePtnTeki1_1_V1_Val1_0_0_n10_19(ie0 As Integer, ie1 As Integer, Suuji1 As Integer)

        If ch_Teki1_1_V1_Val1_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val1_0_0_drt(ie0, ie1) <= 10 Then
            ch_Teki1_1_V1_Val1_0_0_dr(ie0, ie1) = Suuji1 * PI / 180
        End If
        If ch_Teki1_1_V1_Val1_0_0_drt(ie0, ie1) >= 11 And ch_Teki1_1_V1_Val1_0_0_drt(ie0, ie1) <= 300 Then
            ch_Teki1_1_V1_Val1_0_0_dr(ie0, ie1) -= (Math.PI / 180)
        End If
        If ch_Teki1_1_V1_Val1_0_0_drt(ie0, ie1) >= 301 Then
            ch_Teki1_1_V1_Val1_0_0_drt(ie0, ie1) = 0
        End If

    End Sub

    ''' <summary>
    ''' Second-family counterpart of the first family's Move, steering only when m_Back_No is 2.
    ''' Rows 0 to 2 have no steering branch, so they keep the heading PI set by Put and fly straight
    ''' left.
    ''' </summary>
    Sub MoveTeki1_1_V1_Val1_0_0()

        For ie0 = 0 To ch_Teki1_1_MAX
            For ie1 = 0 To 99

                If ch_Teki1_1_V1_Val1_0_0_active(ie0, ie1) = 1 Then

                    If m_Back_No = 2 And ie0 >= 3 And ie0 <= 9 Then
                        ch_Teki1_1_V1_Val1_0_0_drt(ie0, ie1) += 1
                        If ie1 >= 0 And ie1 <= 19 Then
                            MovePtnTeki1_1_V1_Val1_0_0_n3_9(ie0, ie1, 188)
                        End If
                        If ie1 >= 20 And ie1 <= 39 Then
                            MovePtnTeki1_1_V1_Val1_0_0_n3_9(ie0, ie1, 180)
                        End If
                        If ie1 >= 40 And ie1 <= 59 Then
                            MovePtnTeki1_1_V1_Val1_0_0_n3_9(ie0, ie1, 172)
                        End If
                    End If

                    ' Five bands start at 204, 188, 180, 172 and 156 degrees, symmetric about 180
                    ' with a wider outer spread than the first family.
                    If m_Back_No = 2 And ie0 >= 10 And ie0 <= 19 Then
                        ch_Teki1_1_V1_Val1_0_0_drt(ie0, ie1) += 1
                        If ie1 >= 0 And ie1 <= 19 Then
                            MovePtnTeki1_1_V1_Val1_0_0_n10_19(ie0, ie1, 204)
                        End If
                        If ie1 >= 20 And ie1 <= 39 Then
                            MovePtnTeki1_1_V1_Val1_0_0_n10_19(ie0, ie1, 188)
                        End If
                        If ie1 >= 40 And ie1 <= 59 Then
                            MovePtnTeki1_1_V1_Val1_0_0_n10_19(ie0, ie1, 180)
                        End If
                        If ie1 >= 60 And ie1 <= ch_Teki1_1_V4_Val0_0_0_MAX Then
                            MovePtnTeki1_1_V1_Val1_0_0_n10_19(ie0, ie1, 172)
                        End If
                        If ie1 >= 80 And ie1 <= 99 Then
                            MovePtnTeki1_1_V1_Val1_0_0_n10_19(ie0, ie1, 156)
                        End If
                    End If

                    ' Uses the same polar step, field bounds, retirement and hit box as the first
                    ' family.
                    ch_Teki1_1_V1_Val1_0_0_x(ie0, ie1) += ch_Teki1_1_V1_Val1_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_V1_Val1_0_0_dr(ie0, ie1))
                    ch_Teki1_1_V1_Val1_0_0_y(ie0, ie1) += ch_Teki1_1_V1_Val1_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_V1_Val1_0_0_dr(ie0, ie1))

                    If ch_Teki1_1_V1_Val1_0_0_x(ie0, ie1) <= -60 Or ch_Teki1_1_V1_Val1_0_0_x(ie0, ie1) >= 1340 Or ch_Teki1_1_V1_Val1_0_0_y(ie0, ie1) <= -600 Or ch_Teki1_1_V1_Val1_0_0_y(ie0, ie1) >= 1320 Then
                        ch_Teki1_1_V1_Val1_0_0_x(ie0, ie1) = 3830
                        ch_Teki1_1_V1_Val1_0_0_y(ie0, ie1) = 355
                        ch_Teki1_1_V1_Val1_0_0_dx(ie0, ie1) = 0
                        ch_Teki1_1_V1_Val1_0_0_dy(ie0, ie1) = 0
                        ch_Teki1_1_V1_Val1_0_0_active(ie0, ie1) = 0
                    End If

                    If ch_Teki1_1_V1_Val1_0_0_x(ie0, ie1) > 0 Then
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If (ch_Teki1_1_V1_Val1_0_0_x(ie0, ie1)) >= ch_Jiki1_1_Px + 30 And (ch_Teki1_1_V1_Val1_0_0_x(ie0, ie1)) <= ch_Jiki1_1_Px + 70 Then
                                If (ch_Teki1_1_V1_Val1_0_0_y(ie0, ie1)) >= ch_Jiki1_1_Py + 20 And (ch_Teki1_1_V1_Val1_0_0_y(ie0, ie1)) <= ch_Jiki1_1_Py + 40 Then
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
    ''' Draws active second-family shots with bonbon 0, only when m_Back_No is 2, using the same
    ''' rotation rule as the first family.
    ''' </summary>
    Sub DisplayTeki1_1_V1_Val1_0_0(CanvasWork As Bitmap)

        If m_Back_No = 2 Then
            For ie0 = 0 To 19
                For ie1 = 0 To 99

                    If ch_Teki1_1_V1_Val1_0_0_active(ie0, ie1) = 1 Then
                        If ch_Teki1_1_V1_Val1_0_0_bonbon(ie0, ie1) = 0 Then

                            Dim g2 As Graphics
                            Dim tmpMat1 As Matrix
                            tmpMat1 = New Matrix
                            tmpMat1.RotateAt(CInt(180 + (ch_Teki1_1_V1_Val1_0_0_dr(ie0, ie1) * 180 / PI)), New Point(ch_Teki1_1_V1_Val1_0_0_x(ie0, ie1), ch_Teki1_1_V1_Val1_0_0_y(ie0, ie1)))
                            g2 = Graphics.FromImage(CanvasWork)
                            g2.Transform = tmpMat1
                            ' A 34 by 24 sprite is offset by (−17, −12) to centre it on the shot
                            ' position.
                            g2.DrawImage(PicZak2y_Val1_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val1_0_0_x(ie0, ie1) - 17, ch_Teki1_1_V1_Val1_0_0_y(ie0, ie1) - 12), New Size(34, 24)), New Rectangle(New Point(0, 0), New Size(34, 24)), GraphicsUnit.Pixel)
                            If ch_Teki1_1_V1_Val1_0_0_stf(ie0, ie1) = 1 Then
                                ' The one-frame overlay is 36 by 30, shifted 18 pixels right of
                                ' the sprite's left edge.
                                g2.DrawImage(PicZak2y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val1_0_0_x(ie0, ie1) - 17 + 18, ch_Teki1_1_V1_Val1_0_0_y(ie0, ie1) - 15), New Size(36, 30)), New Rectangle(New Point(0, 0), New Size(36, 30)), GraphicsUnit.Pixel)
                                ch_Teki1_1_V1_Val1_0_0_stf(ie0, ie1) = 0
                            End If
                            g2.Dispose()
                            tmpMat1.Dispose()
                        End If
                    End If

                Next
            Next
        End If

    End Sub

    ''' <summary>
    ''' Resets the third family like the second: all slots are parked at (3830, 355), zeroed and
    ''' made inactive, and the row counters are cleared.
    ''' </summary>
    Sub InitTeki1_1_V1_Val2_0_0()

        For ie0 = 0 To ch_Teki1_1_MAX
            For ie1 = 0 To 99
                ch_Teki1_1_V1_Val2_0_0_x(ie0, ie1) = 3830
                ch_Teki1_1_V1_Val2_0_0_y(ie0, ie1) = 355
                ch_Teki1_1_V1_Val2_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_V1_Val2_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_V1_Val2_0_0_dr(ie0, ie1) = 0
                ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) = 0
                ch_Teki1_1_V1_Val2_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_V1_Val2_0_0_stf(ie0, ie1) = 0
                ch_Teki1_1_V1_Val2_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_V1_Val2_0_0_bonbon_cnt(ie0, ie1) = 0
                ch_Teki1_1_V1_Val2_0_0_active(ie0, ie1) = 0
            Next
            ch_Teki1_1_V1_Val2_0_0_cnt(ie0) = 0
        Next

    End Sub

    ''' <summary>
    ''' Activates a free third-family slot. Placement applies only when m_Back_No is 3; the
    ''' bookkeeping fields are reset and the slot activated either way.
    ''' </summary>
    Sub PutTeki1_1_V1_Val2_0_0(Kazu0 As Integer, Kazu1 As Integer)

        If ch_Teki1_1_V1_Val2_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No = 3 Then
                If (Kazu0 >= 0 And Kazu0 <= 2) Or (Kazu0 >= 10 And Kazu0 <= 19) Then
                    ' For rows 0 to 2 and 10 to 19, each band spawns from its own offset relative
                    ' to (Px + 15, Py + 15): band 0 at (−55, 0), band 1 at (−40, 17), band 2 at
                    ' (−30, −24), band 3 at (22, −25).
                    If Kazu1 >= 0 And Kazu1 <= 19 Then
                        ch_Teki1_1_V1_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 55
                        ch_Teki1_1_V1_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15
                    End If
                    If Kazu1 >= 20 And Kazu1 <= 39 Then
                        ch_Teki1_1_V1_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 40
                        ch_Teki1_1_V1_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 17
                    End If
                    If Kazu1 >= 40 And Kazu1 <= 59 Then
                        ch_Teki1_1_V1_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 30
                        ch_Teki1_1_V1_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 24
                    End If
                    If Kazu1 >= 60 And Kazu1 <= ch_Teki1_1_V4_Val0_0_0_MAX Then
                        ch_Teki1_1_V1_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 22
                        ch_Teki1_1_V1_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 25
                    End If
                    ch_Teki1_1_V1_Val2_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V1_Val2_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V1_Val2_0_0_dr(Kazu0, Kazu1) = PI
                End If
                If Kazu0 >= 3 And Kazu0 <= 9 Then
                    ' Rows 3 to 9 use the Rt1_2 and Rt1_3 offsets like the second family, with
                    ' constants summing to (−60, 15).
                    ch_Teki1_1_V1_Val2_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 45 + 20 - 2 * ch_Teki1_1_Rt1_2(Kazu0) - 20
                    ch_Teki1_1_V1_Val2_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 15 + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 15
                    ch_Teki1_1_V1_Val2_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V1_Val2_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V1_Val2_0_0_dr(Kazu0, Kazu1) = PI
                End If
            End If
            ch_Teki1_1_V1_Val2_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V1_Val2_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V1_Val2_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V1_Val2_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V1_Val2_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V1_Val2_0_0_active(Kazu0, Kazu1) = 1
        End If

    End Sub

    ''' <summary>
    ''' Fires slot ie1 in four bands (offsets 0, 20, 40 and 60) when the counter reaches 5 + 5 ×
    ''' ie1, matching the four placement bands in Put.
    ''' </summary>
    Sub Set_Put1_Teki1_1_V1_Val2_0_0(Kazu0 As Integer, ie1 As Integer)

        If ch_Teki1_1_V1_Val2_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then
            PutTeki1_1_V1_Val2_0_0(Kazu0, ie1)
            PutTeki1_1_V1_Val2_0_0(Kazu0, 20 + ie1)
            PutTeki1_1_V1_Val2_0_0(Kazu0, 40 + ie1)
            PutTeki1_1_V1_Val2_0_0(Kazu0, 60 + ie1)
        End If

    End Sub

    ''' <summary>
    ''' Three-band variant with the same trigger timing.
    ''' </summary>
    Sub Set_Put2_Teki1_1_V1_Val2_0_0(Kazu0 As Integer, ie1 As Integer)

        If ch_Teki1_1_V1_Val2_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then
            PutTeki1_1_V1_Val2_0_0(Kazu0, ie1)
            PutTeki1_1_V1_Val2_0_0(Kazu0, 20 + ie1)
            PutTeki1_1_V1_Val2_0_0(Kazu0, 40 + ie1)
        End If

    End Sub

End Class
