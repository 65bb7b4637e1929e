' Runs a family of moving sprites kept in parallel ch_Teki1_1_V1_Val3_0_0 arrays, indexed by group
' ie0 and slot ie1 (0 to 139), and almost all of it acts only while m_Back_No is 4.
' SetTeki1_1_V1_Val3_0_0 starts a group by bumping its counter and handing slots 0 to 19 to
' Set_Put1 or Set_Put2. MoveTeki1_1_V1_Val3_0_0 steers each active slot from its per-slot frame
' counter drt, advances x and y, parks slots that leave the field and tests for a hit on
' ch_Jiki1_1. DisplayTeki1_1_V1_Val3_0_0 draws each active slot whose bonbon is 0, rotated by its
' heading dr, which is kept in radians throughout. InitTeki1_1_V1_Val4_0_0 puts the separate Val4
' arrays into the same parked, inactive state that a Val3 slot gets when it leaves the field.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a wave for group Kazu0: groups 0-2 and 10-19 go through Set_Put1, groups 3-9 through
    ''' Set_Put2, and any Kazu0 outside 0 to 19 or any other background does nothing. Only slots 0
    ''' to 19 of the group are passed on.
    ''' </summary>
    Public Sub SetTeki1_1_V1_Val3_0_0(ByVal Kazu0 As Integer)
        ' Each branch repeats the m_Back_No = 4 test, and the three Kazu0 ranges do not overlap,
        ' so at most one branch runs per call.
        If m_Back_No = 4 And Kazu0 >= 0 And Kazu0 <= 2 Then
            Dim ie0m1_1_0 As Integer = Kazu0

            ch_Teki1_1_V1_Val3_0_0_cnt(ie0m1_1_0) += 1
            For ie1m1_1_0 As Integer = 0 To 19
                Set_Put1_Teki1_1_V1_Val3_0_0(ie0m1_1_0, ie1m1_1_0)
            Next ie1m1_1_0
            ' The group counter cycles through 0..199: the call that would store 200 resets it to
            ' 0 at once.
            If ch_Teki1_1_V1_Val3_0_0_cnt(ie0m1_1_0) >= 200 Then
                ch_Teki1_1_V1_Val3_0_0_cnt(ie0m1_1_0) = 0
            End If
        End If

        If m_Back_No = 4 And Kazu0 >= 3 And Kazu0 <= 9 Then
            Dim ie0m3_9 As Integer = Kazu0
            Dim ie1m3_9 As Integer

            ch_Teki1_1_V1_Val3_0_0_cnt(ie0m3_9) += 1
            For ie1m3_9 = 0 To 19
                Set_Put2_Teki1_1_V1_Val3_0_0(ie0m3_9, ie1m3_9)
            Next ie1m3_9
            If ch_Teki1_1_V1_Val3_0_0_cnt(ie0m3_9) >= 200 Then
                ch_Teki1_1_V1_Val3_0_0_cnt(ie0m3_9) = 0
            End If
        End If

        ' Groups 10-19 use Set_Put1, the same as groups 0-2.
        If m_Back_No = 4 And Kazu0 >= 10 And Kazu0 <= 19 Then
            Dim ie0m10_19 As Integer = Kazu0

            ch_Teki1_1_V1_Val3_0_0_cnt(ie0m10_19) += 1
            Dim ie1m10_19 As Integer
            For ie1m10_19 = 0 To 19
                Set_Put1_Teki1_1_V1_Val3_0_0(ie0m10_19, ie1m10_19)
            Next ie1m10_19

            If ch_Teki1_1_V1_Val3_0_0_cnt(ie0m10_19) >= 200 Then
                ch_Teki1_1_V1_Val3_0_0_cnt(ie0m10_19) = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Holds slot (ie0, ie1) on a fixed heading of Suuji1 degrees, converted to radians, while drt
    ''' is 1 to 300; the caller has already advanced drt this frame. At 301 drt drops to 0 and dr is
    ''' left alone, so the heading is kept for that frame and the next frame starts over at 1.
    ''' Example: Suuji1 = 188 gives dr ≈ 3.281 rad.
    ''' </summary>
    Public Sub MovePtnTeki1_1_V1_Val3_0_0_n3_9(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal Suuji1 As Integer)
        If ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) <= 300 Then
            ch_Teki1_1_V1_Val3_0_0_dr(ie0, ie1) = Suuji1 * Math.PI / 180
        End If
        If ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) >= 301 Then
            ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) = 0
        End If
    End Sub

    ''' <summary>
    ''' Advances every active slot by one frame in a fixed order: the heading dr is updated from drt
    ''' (background 4 only), then x and y move, then an off-field slot is parked and the hit test
    ''' runs. Inactive slots are skipped entirely, so their drt does not advance.
    ''' </summary>
    Public Sub MoveTeki1_1_V1_Val3_0_0()
        ' ie0 runs up to ch_Teki1_1_MAX; any active group outside 0-19 still moves, parks and
        ' hit-tests, but gets no steering.
        For ie0 As Integer = 0 To ch_Teki1_1_MAX
            For ie1 As Integer = 0 To 139
                If ch_Teki1_1_V1_Val3_0_0_active(ie0, ie1) = 1 Then
                    ' Groups 0-2 and 10-19 steer by slot band; slots 0 to 19 are not steered here
                    ' and keep whatever heading they already have.
                    If m_Back_No = 4 And ((ie0 >= 0 And ie0 <= 2) Or (ie0 >= 10 And ie0 <= 19)) Then
                        If ie1 >= 20 And ie1 <= 39 Then
                            ' Band 20-39 points at 180 degrees for frames 1 to 10, then turns -1.2
                            ' degrees a frame for frames 11 to 300 (290 frames, 348 degrees in
                            ' all). At 301 drt wraps to 0, and on the next frame the heading snaps
                            ' back to 180.
                            ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) += 1
                            If ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) <= 10 Then
                                ch_Teki1_1_V1_Val3_0_0_dr(ie0, ie1) = +180 * Math.PI / 180
                            End If
                            If ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) >= 11 And ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) <= 300 Then
                                ch_Teki1_1_V1_Val3_0_0_dr(ie0, ie1) -= 1.2 * Math.PI / 180
                            End If
                            If ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) >= 301 Then
                                ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) = 0
                            End If
                        End If

                        If ie1 >= 40 And ie1 <= 59 Then
                            ' Band 40-59 follows the same timing as band 20-39 but turns +1.2
                            ' degrees a frame.
                            ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) += 1
                            If ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) <= 10 Then
                                ch_Teki1_1_V1_Val3_0_0_dr(ie0, ie1) = +180 * Math.PI / 180
                            End If
                            If ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) >= 11 And ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) <= 300 Then
                                ch_Teki1_1_V1_Val3_0_0_dr(ie0, ie1) += 1.2 * Math.PI / 180
                            End If
                            If ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) >= 301 Then
                                ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) = 0
                            End If
                        End If

                        ' This band's upper end is ch_Teki1_1_V4_Val0_0_0_MAX; if that value is 80
                        ' or more, slots from 80 up also pass the next band's test, so their drt
                        ' advances twice in one frame.
                        If ie1 >= 60 And ie1 <= ch_Teki1_1_V4_Val0_0_0_MAX Then
                            ' Frames 1 to 5 point at 315 degrees, and frames 6 to 15 swing back
                            ' 13.5 degrees each (10 × 13.5 = 135, ending at 180). Frames 16 to 300
                            ' then turn -1 degree a frame.
                            ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) += 1
                            If ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) <= 5 Then
                                ch_Teki1_1_V1_Val3_0_0_dr(ie0, ie1) = +315 * Math.PI / 180
                            End If
                            If ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) >= 6 And ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) <= 15 Then
                                ch_Teki1_1_V1_Val3_0_0_dr(ie0, ie1) -= 13.5 * Math.PI / 180
                            End If
                            If ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) >= 16 And ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) <= 300 Then
                                ch_Teki1_1_V1_Val3_0_0_dr(ie0, ie1) -= 1.0 * Math.PI / 180
                            End If
                            If ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) >= 301 Then
                                ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) = 0
                            End If
                        End If

                        If ie1 >= 80 And ie1 <= 99 Then
                            ' Frames 1 and 2 point at 90 degrees, and frames 3 to 12 add 10
                            ' degrees each to reach 190. Frames 13 to 300 then hold exactly 180.
                            ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) += 1
                            If ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) <= 2 Then
                                ch_Teki1_1_V1_Val3_0_0_dr(ie0, ie1) = +90 * Math.PI / 180
                            End If
                            If ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) >= 3 And ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) <= 12 Then
                                ch_Teki1_1_V1_Val3_0_0_dr(ie0, ie1) += 10 * Math.PI / 180
                            End If
                            If ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) >= 13 And ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) <= 300 Then
                                ch_Teki1_1_V1_Val3_0_0_dr(ie0, ie1) = +180 * Math.PI / 180
                            End If
                            If ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) >= 301 Then
                                ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) = 0
                            End If
                        End If
                    End If

                    ' Groups 3-9 fan out by band, each holding a fixed heading of 180 degrees
                    ' offset by 0, +8, -8, +16, -16, +24 or -24 for bands 0-19 up to 120-139. drt
                    ' advances once per frame for every slot, whatever its band.
                    If m_Back_No = 4 And ie0 >= 3 And ie0 <= 9 Then
                        ch_Teki1_1_V1_Val3_0_0_drt(ie0, ie1) += 1

                        If ie1 >= 0 And ie1 <= 19 Then
                            MovePtnTeki1_1_V1_Val3_0_0_n3_9(ie0, ie1, 180)
                        End If
                        If ie1 >= 20 And ie1 <= 39 Then
                            MovePtnTeki1_1_V1_Val3_0_0_n3_9(ie0, ie1, 180 + 8)
                        End If
                        If ie1 >= 40 And ie1 <= 59 Then
                            MovePtnTeki1_1_V1_Val3_0_0_n3_9(ie0, ie1, 180 - 8)
                        End If
                        ' If ch_Teki1_1_V4_Val0_0_0_MAX is 80 or more, the band 80-99 call below
                        ' also runs for those slots, and its 164 degrees overwrites this one.
                        If ie1 >= 60 And ie1 <= ch_Teki1_1_V4_Val0_0_0_MAX Then
                            MovePtnTeki1_1_V1_Val3_0_0_n3_9(ie0, ie1, 180 + 16)
                        End If
                        If ie1 >= 80 And ie1 <= 99 Then
                            MovePtnTeki1_1_V1_Val3_0_0_n3_9(ie0, ie1, 180 - 16)
                        End If
                        If ie1 >= 100 And ie1 <= 119 Then
                            MovePtnTeki1_1_V1_Val3_0_0_n3_9(ie0, ie1, 180 + 24)
                        End If
                        If ie1 >= 120 And ie1 <= 139 Then
                            MovePtnTeki1_1_V1_Val3_0_0_n3_9(ie0, ie1, 180 - 24)
                        End If
                    End If

                    ' dx and dy scale the cosine and sine separately, so the step only follows dr
                    ' at a uniform speed when dx equals dy. Example: dr = π gives cos = -1 and sin
                    ' ≈ 0, so x falls by dx and y barely changes.
                    ch_Teki1_1_V1_Val3_0_0_x(ie0, ie1) += ch_Teki1_1_V1_Val3_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_V1_Val3_0_0_dr(ie0, ie1))
                    ch_Teki1_1_V1_Val3_0_0_y(ie0, ie1) += ch_Teki1_1_V1_Val3_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_V1_Val3_0_0_dr(ie0, ie1))

                    ' Leaving the field (x outside -60..1340 or y outside -600..1320) parks the
                    ' slot at (3830, 355), zeroes its speeds and clears active. From the next
                    ' frame on, the slot is skipped until something sets active again.
                    If ch_Teki1_1_V1_Val3_0_0_x(ie0, ie1) <= -60 Or ch_Teki1_1_V1_Val3_0_0_x(ie0, ie1) >= 1340 Or
                          ch_Teki1_1_V1_Val3_0_0_y(ie0, ie1) <= -600 Or ch_Teki1_1_V1_Val3_0_0_y(ie0, ie1) >= 1320 Then
                        ch_Teki1_1_V1_Val3_0_0_x(ie0, ie1) = 3830
                        ch_Teki1_1_V1_Val3_0_0_y(ie0, ie1) = 355
                        ch_Teki1_1_V1_Val3_0_0_dx(ie0, ie1) = 0
                        ch_Teki1_1_V1_Val3_0_0_dy(ie0, ie1) = 0
                        ch_Teki1_1_V1_Val3_0_0_active(ie0, ie1) = 0
                    End If

                    ' The hit test runs in the same pass, even just after parking, and checks only
                    ' the slot's centre point against the box Px+30..Px+70 by Py+20..Py+40.
                    ' Example: Px = 100 and Py = 200 give a hit for x in 130..170 and y in
                    ' 220..240. A hit only sets ch_Jiki1_1_BonBon; the slot stays active.
                    If ch_Teki1_1_V1_Val3_0_0_x(ie0, ie1) > 0 Then
                        ' The test runs only while the player is active and not yet hit.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_V1_Val3_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 30 And ch_Teki1_1_V1_Val3_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 70 Then
                                If ch_Teki1_1_V1_Val3_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_V1_Val3_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 40 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If

                End If
            Next ie1
        Next ie0
    End Sub

    ''' <summary>
    ''' Draws one slot of groups 0-2 or 10-19 when it is active and its bonbon is 0, choosing the
    ''' image and size by band: 54×34, 36×24, 30×22, then 24×24 for 60 to
    ''' ch_Teki1_1_V4_Val0_0_0_MAX, and 28×20 for 80-99. Slots outside these bands draw nothing, and
    ''' a slot inside two overlapping bands is drawn twice.
    ''' </summary>
    Public Sub DisplayPtnTeki1_1_V1_Val3_0_0_n1(ByVal CanvasWork As System.Drawing.Bitmap, ByVal ievm1_1_0_0 As Integer, ByVal ievm1_1_0_1 As Integer)
        If ievm1_1_0_1 >= 0 And ievm1_1_0_1 <= 19 Then
            If ch_Teki1_1_V1_Val3_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                If ch_Teki1_1_V1_Val3_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0 Then
                    Dim matrix As New System.Drawing.Drawing2D.Matrix()
                    ' Rotates about the slot's own centre by 180 degrees plus dr in degrees,
                    ' rounded to whole degrees by CInt. For example, dr = π gives 360 and draws
                    ' the image unrotated, while a heading of 188 degrees gives 368, the same as
                    ' 8.
                    matrix.RotateAt(CInt(180 + ch_Teki1_1_V1_Val3_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) * 180 / Math.PI), New Point(ch_Teki1_1_V1_Val3_0_0_x(ievm1_1_0_0, ievm1_1_0_1), ch_Teki1_1_V1_Val3_0_0_y(ievm1_1_0_0, ievm1_1_0_1)))
                    ' Each slot gets a fresh Graphics carrying only its own transform; both it and
                    ' the matrix are disposed at the end of the block, so the rotation never
                    ' carries into the next slot.
                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                    g.Transform = matrix

                    ' The destination rectangle is centred on (x, y) by subtracting half the image
                    ' size, and the source takes the same size from the image's top-left corner,
                    ' so the image is not scaled.
                    g.DrawImage(PicZak4y_Val1_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val3_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 54 / 2, ch_Teki1_1_V1_Val3_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 34 / 2), New Size(54, 34)), New Rectangle(New Point(0, 0), New Size(54, 34)), System.Drawing.GraphicsUnit.Pixel)

                    ' stf is a one-shot flag: when it is 1, the extra Stf image is drawn once,
                    ' shifted right of the sprite under the same rotation, and the flag is then
                    ' cleared. Setting it therefore shows the extra image for a single drawing
                    ' pass.
                    If ch_Teki1_1_V1_Val3_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                        g.DrawImage(PicZak4y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val3_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 54 / 2 + 48, ch_Teki1_1_V1_Val3_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 38 / 2), New Size(32, 38)), New Rectangle(New Point(0, 0), New Size(32, 38)), System.Drawing.GraphicsUnit.Pixel)
                        ch_Teki1_1_V1_Val3_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0
                    End If
                    g.Dispose()
                    matrix.Dispose()

                End If
            End If
        End If

        If ievm1_1_0_1 >= 20 And ievm1_1_0_1 <= 39 Then
            If ch_Teki1_1_V1_Val3_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                If ch_Teki1_1_V1_Val3_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0 Then
                    Dim matrix As New System.Drawing.Drawing2D.Matrix()
                    matrix.RotateAt(CInt(180 + ch_Teki1_1_V1_Val3_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) * 180 / Math.PI), New Point(ch_Teki1_1_V1_Val3_0_0_x(ievm1_1_0_0, ievm1_1_0_1), ch_Teki1_1_V1_Val3_0_0_y(ievm1_1_0_0, ievm1_1_0_1)))
                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                    g.Transform = matrix

                    g.DrawImage(PicZak4y_Val2_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val3_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 36 / 2, ch_Teki1_1_V1_Val3_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 24 / 2), New Size(36, 24)), New Rectangle(New Point(0, 0), New Size(36, 24)), System.Drawing.GraphicsUnit.Pixel)

                    If ch_Teki1_1_V1_Val3_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                        g.DrawImage(PicZak4y_Val2_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val3_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 28 / 2 + 30, ch_Teki1_1_V1_Val3_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 24 / 2), New Size(28, 24)), New Rectangle(New Point(0, 0), New Size(28, 24)), System.Drawing.GraphicsUnit.Pixel)
                        ch_Teki1_1_V1_Val3_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0
                    End If
                    g.Dispose()
                    matrix.Dispose()

                End If
            End If
        End If

        If ievm1_1_0_1 >= 40 And ievm1_1_0_1 <= 59 Then
            If ch_Teki1_1_V1_Val3_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                If ch_Teki1_1_V1_Val3_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0 Then
                    Dim matrix As New System.Drawing.Drawing2D.Matrix()
                    matrix.RotateAt(CInt(180 + ch_Teki1_1_V1_Val3_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) * 180 / Math.PI), New Point(ch_Teki1_1_V1_Val3_0_0_x(ievm1_1_0_0, ievm1_1_0_1), ch_Teki1_1_V1_Val3_0_0_y(ievm1_1_0_0, ievm1_1_0_1)))
                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                    g.Transform = matrix

                    g.DrawImage(PicZak4y_Val3_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val3_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 30 / 2, ch_Teki1_1_V1_Val3_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 22 / 2), New Size(30, 22)), New Rectangle(New Point(0, 0), New Size(30, 22)), System.Drawing.GraphicsUnit.Pixel)

                    If ch_Teki1_1_V1_Val3_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                        g.DrawImage(PicZak4y_Val3_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val3_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 30 / 2 + 30, ch_Teki1_1_V1_Val3_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 18 / 2), New Size(22, 18)), New Rectangle(New Point(0, 0), New Size(22, 18)), System.Drawing.GraphicsUnit.Pixel)
                        ch_Teki1_1_V1_Val3_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0
                    End If
                    g.Dispose()
                    matrix.Dispose()

                End If
            End If
        End If

        ' Same steps as the first band, using the 24×24 image; the upper bound is
        ' ch_Teki1_1_V4_Val0_0_0_MAX rather than a fixed number.
        If ievm1_1_0_1 >= 60 And ievm1_1_0_1 <= ch_Teki1_1_V4_Val0_0_0_MAX Then
            If ch_Teki1_1_V1_Val3_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                If ch_Teki1_1_V1_Val3_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0 Then
                    Dim matrix As New System.Drawing.Drawing2D.Matrix()
                    matrix.RotateAt(CInt(180 + ch_Teki1_1_V1_Val3_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) * 180 / Math.PI), New Point(ch_Teki1_1_V1_Val3_0_0_x(ievm1_1_0_0, ievm1_1_0_1), ch_Teki1_1_V1_Val3_0_0_y(ievm1_1_0_0, ievm1_1_0_1)))
                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                    g.Transform = matrix

                    g.DrawImage(PicZak4y_Val4_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val3_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 24 / 2, ch_Teki1_1_V1_Val3_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 24 / 2), New Size(24, 24)), New Rectangle(New Point(0, 0), New Size(24, 24)), System.Drawing.GraphicsUnit.Pixel)

                    If ch_Teki1_1_V1_Val3_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                        g.DrawImage(PicZak4y_Val4_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val3_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 24 / 2 + 23, ch_Teki1_1_V1_Val3_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 26 / 2), New Size(26, 26)), New Rectangle(New Point(0, 0), New Size(26, 26)), System.Drawing.GraphicsUnit.Pixel)
                        ch_Teki1_1_V1_Val3_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0
                    End If
                    g.Dispose()
                    matrix.Dispose()

                End If
            End If
        End If

        If ievm1_1_0_1 >= 80 And ievm1_1_0_1 <= 99 Then
            If ch_Teki1_1_V1_Val3_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                If ch_Teki1_1_V1_Val3_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0 Then
                    Dim matrix As New System.Drawing.Drawing2D.Matrix()
                    matrix.RotateAt(CInt(180 + ch_Teki1_1_V1_Val3_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) * 180 / Math.PI), New Point(ch_Teki1_1_V1_Val3_0_0_x(ievm1_1_0_0, ievm1_1_0_1), ch_Teki1_1_V1_Val3_0_0_y(ievm1_1_0_0, ievm1_1_0_1)))
                    Dim g As Graphics = Graphics.FromImage(CanvasWork)
                    g.Transform = matrix

                    g.DrawImage(PicZak4y_Val5_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val3_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 28 / 2, ch_Teki1_1_V1_Val3_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 20 / 2), New Size(28, 20)), New Rectangle(New Point(0, 0), New Size(28, 20)), System.Drawing.GraphicsUnit.Pixel)

                    If ch_Teki1_1_V1_Val3_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                        g.DrawImage(PicZak4y_Val5_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val3_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 24 / 2 + 23, ch_Teki1_1_V1_Val3_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 22 / 2), New Size(24, 22)), New Rectangle(New Point(0, 0), New Size(24, 22)), System.Drawing.GraphicsUnit.Pixel)
                        ch_Teki1_1_V1_Val3_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0
                    End If
                    g.Dispose()
                    matrix.Dispose()

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws only on background 4, for groups 0 to 19. Groups 0-2 and 10-19 go through
    ''' DisplayPtnTeki1_1_V1_Val3_0_0_n1, while groups 3-9 are drawn inline with the 54×34 image for
    ''' all 140 slots, whatever their band.
    ''' </summary>
    Public Sub DisplayTeki1_1_V1_Val3_0_0(ByVal CanvasWork As System.Drawing.Bitmap)
        If m_Back_No = 4 Then
            For ie0m1_1_0 As Integer = 0 To 2
                For ie1 As Integer = 0 To 139
                    DisplayPtnTeki1_1_V1_Val3_0_0_n1(CanvasWork, ie0m1_1_0, ie1)
                Next ie1
            Next ie0m1_1_0

            For ie0m3_9 As Integer = 3 To 9
                For ie1 As Integer = 0 To 139
                    ' This test always passes, since the loop already keeps ie1 within 0..139.
                    If ie1 >= 0 And ie1 <= 139 Then
                        If ch_Teki1_1_V1_Val3_0_0_active(ie0m3_9, ie1) = 1 Then
                            If ch_Teki1_1_V1_Val3_0_0_bonbon(ie0m3_9, ie1) = 0 Then
                                Dim matrix As New System.Drawing.Drawing2D.Matrix()
                                matrix.RotateAt(CInt(180 + ch_Teki1_1_V1_Val3_0_0_dr(ie0m3_9, ie1) * 180 / Math.PI), New Point(ch_Teki1_1_V1_Val3_0_0_x(ie0m3_9, ie1), ch_Teki1_1_V1_Val3_0_0_y(ie0m3_9, ie1)))
                                Dim g As Graphics = Graphics.FromImage(CanvasWork)
                                g.Transform = matrix
                                g.DrawImage(PicZak4y_Val1_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val3_0_0_x(ie0m3_9, ie1) - 54 / 2, ch_Teki1_1_V1_Val3_0_0_y(ie0m3_9, ie1) - 34 / 2), New Size(54, 34)), New Rectangle(New Point(0, 0), New Size(54, 34)), System.Drawing.GraphicsUnit.Pixel)
                                If ch_Teki1_1_V1_Val3_0_0_stf(ie0m3_9, ie1) = 1 Then
                                    g.DrawImage(PicZak4y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val3_0_0_x(ie0m3_9, ie1) - 54 / 2 + 48, ch_Teki1_1_V1_Val3_0_0_y(ie0m3_9, ie1) - 38 / 2), New Size(32, 38)), New Rectangle(New Point(0, 0), New Size(32, 38)), System.Drawing.GraphicsUnit.Pixel)
                                    ch_Teki1_1_V1_Val3_0_0_stf(ie0m3_9, ie1) = 0
                                End If
                                g.Dispose()
                                matrix.Dispose()
                            End If
                        End If
                    End If
                Next ie1
            Next ie0m3_9

            For ie0m10_19 As Integer = 10 To 19
                For ie1 As Integer = 0 To 139
                    DisplayPtnTeki1_1_V1_Val3_0_0_n1(CanvasWork, ie0m10_19, ie1)
                Next ie1
            Next ie0m10_19

        End If
    End Sub

    ''' <summary>
    ''' Resets the Val4 arrays for every group 0..ch_Teki1_1_MAX and slot 0..139. Each slot is
    ''' parked at (3830, 355) with motion, timers, flags and hit values at 0 and active cleared, and
    ''' each group's counter is set back to 0. These are the same parked values
    ''' MoveTeki1_1_V1_Val3_0_0 gives a Val3 slot that leaves the field.
    ''' </summary>
    Public Sub InitTeki1_1_V1_Val4_0_0()
        For ie0m0_56 As Integer = 0 To ch_Teki1_1_MAX
            For ie1 As Integer = 0 To 139
                ch_Teki1_1_V1_Val4_0_0_x(ie0m0_56, ie1) = 3830
                ch_Teki1_1_V1_Val4_0_0_y(ie0m0_56, ie1) = 355
                ch_Teki1_1_V1_Val4_0_0_dx(ie0m0_56, ie1) = 0
                ch_Teki1_1_V1_Val4_0_0_dy(ie0m0_56, ie1) = 0
                ch_Teki1_1_V1_Val4_0_0_dr(ie0m0_56, ie1) = 0
                ch_Teki1_1_V1_Val4_0_0_drt(ie0m0_56, ie1) = 0
                ch_Teki1_1_V1_Val4_0_0_acnt(ie0m0_56, ie1) = 0
                ch_Teki1_1_V1_Val4_0_0_stf(ie0m0_56, ie1) = 0
                ch_Teki1_1_V1_Val4_0_0_bonbon(ie0m0_56, ie1) = 0
                ch_Teki1_1_V1_Val4_0_0_bonbon_cnt(ie0m0_56, ie1) = 0

                ch_Teki1_1_V1_Val4_0_0_active(ie0m0_56, ie1) = 0
            Next ie1
            ch_Teki1_1_V1_Val4_0_0_cnt(ie0m0_56) = 0
        Next ie0m0_56
    End Sub

End Class
