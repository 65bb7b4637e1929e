' Runs two sets of enemy shots, each stored as parallel 2-D arrays indexed by enemy row and one of
' 20 shot slots. For the Val0 set, Move is called once per step. For each active slot it advances
' the tick counter drt and turns the heading dr by a schedule that depends on the row. It then
' steps the slot along dx·cos and dy·sin, parks it off the field when it leaves, and flags the
' player's ship when the slot enters its hit box. Display then draws each live slot rotated to its
' heading. For the Val1 set, Init clears every slot, each Set call counts up a per-row timer, and
' at fixed counts Put places the next slot relative to that row's enemy. The MovePtn helpers only
' read drt, so callers must advance it first.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Heading schedule keyed on drt, which the caller must already have advanced. Ticks 1 to 10
    ''' hold the heading at Suuji1 degrees, converted to radians. Ticks 11 to 300 lower it by 1
    ''' degree per tick, 290 degrees in all.
    ''' </summary>
    Public Sub MovePtnTeki1_1_Bw_U_V1_Val0_0_0_n20_23(ie0 As Integer, ie1 As Integer, Suuji1 As Integer)

        If ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) <= 10 Then
            ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(ie0, ie1) = Suuji1 * System.Math.PI / 180
        End If

        If ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) >= 11 And ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) <= 300 Then
            ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(ie0, ie1) -= 1 * System.Math.PI / 180
        End If

        ' At 301 the counter drops to 0 and the heading is not changed on this tick. The caller's
        ' next increment brings drt to 1, which snaps the heading back to Suuji1.
        If ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) >= 301 Then
            ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) = 0
        End If

    End Sub
    ''' <summary>
    ''' Same shape as the n20_23 schedule but with a fast turn first. Traced with Suuji1 = 315, as
    ''' Move passes it: ticks 1 to 10 fix the heading at 315 degrees. Ticks 11 to 20 take 14 degrees
    ''' each, down to 175. Ticks 21 to 300 take 0.5 degrees each (280 ticks, 140 degrees), ending at
    ''' 35, and then the counter wraps.
    ''' </summary>
    Public Sub MovePtnTeki1_1_Bw_U_V1_Val0_0_0_n47_52(ie0 As Integer, ie1 As Integer, Suuji1 As Integer)

        If ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) <= 10 Then
            ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(ie0, ie1) = Suuji1 * System.Math.PI / 180
        End If

        If ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) >= 11 And ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) <= 20 Then
            ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(ie0, ie1) -= 14 * System.Math.PI / 180
        End If

        If ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) >= 21 And ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) <= 300 Then
            ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(ie0, ie1) -= 0.5 * System.Math.PI / 180
        End If

        If ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) >= 301 Then
            ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) = 0
        End If

    End Sub
    ''' <summary>
    ''' Advances every Val0 slot by one step. It scans rows 0 to ch_Teki1_1_MAX with 20 columns each
    ''' and touches only slots whose active flag is 1. Steering depends on the row and happens only
    ''' while m_Back_No is 1 to 7. Movement, culling and the hit test run for any active slot.
    ''' </summary>
    Public Sub MoveTeki1_1_Bw_U_V1_Val0_0_0()

        Dim ie0 As Integer
        Dim ie1 As Integer

        ie0 = 0
        Do While ie0 <= ch_Teki1_1_MAX

            ie1 = 0
            Do While ie1 <= 20 - 1

                If ch_Teki1_1_Bw_U_V1_Val0_0_0_active(ie0, ie1) = 1 Then

                    ' Rows 20 to ch_Teki1_1_Bkf1_1_Hn1_1_MAX and rows 28 to 32 follow this
                    ' schedule. Ticks 1 to 3 point the shot at heading 0. Ticks 4 to 24 subtract 9
                    ' degrees each (21 ticks, 189 degrees). Ticks 25 to 300 subtract 0.4 degrees
                    ' each (276 ticks, about 110 degrees).
                    If m_Back_No >= 1 And m_Back_No <= 7 Then
                        If (ie0 >= 20 And ie0 <= ch_Teki1_1_Bkf1_1_Hn1_1_MAX) Or (ie0 >= 28 And ie0 <= 32) Then
                            ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) += 1
                            If ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) <= 3 Then
                                ' Heading 0 points along +x, because the step below uses cos for x
                                ' and sin for y.
                                ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(ie0, ie1) = 0
                            End If
                            If ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) >= 4 And ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) <= 24 Then
                                ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(ie0, ie1) -= 9 * System.Math.PI / 180
                            End If
                            If ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) >= 25 And ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) <= 300 Then
                                ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(ie0, ie1) -= 0.4 * System.Math.PI / 180
                            End If
                            ' Wrapping to 0 restarts the cycle: the next call increments drt to 1,
                            ' and the heading goes back to 0.
                            If ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) >= 301 Then
                                ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) = 0
                            End If
                        End If
                    End If

                    ' Row 26 starts the same way, but ticks 4 to 14 turn 18 degrees each (11
                    ' ticks, 198 degrees). Ticks 15 to 24 fall in no range, so the heading holds
                    ' for those ten ticks before the slow 0.4-degree drift begins.
                    If m_Back_No >= 1 And m_Back_No <= 7 Then
                        If ie0 = 26 Then
                            ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) += 1
                            If ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) <= 3 Then
                                ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(ie0, ie1) = 0
                            End If
                            If ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) >= 4 And ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) <= 14 Then
                                ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(ie0, ie1) -= 18 * System.Math.PI / 180
                            End If
                            If ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) >= 25 And ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) <= 300 Then
                                ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(ie0, ie1) -= 0.4 * System.Math.PI / 180
                            End If
                            If ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) >= 301 Then
                                ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) = 0
                            End If
                        End If
                    End If

                    ' Rows 47 to 52, and in the next block the last row, use the n47_52 schedule
                    ' starting at 315 degrees. drt is bumped here because the helper only reads
                    ' it.
                    If m_Back_No >= 1 And m_Back_No <= 7 Then
                        If ie0 >= 47 And ie0 <= 52 Then
                            ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) += 1
                            MovePtnTeki1_1_Bw_U_V1_Val0_0_0_n47_52(ie0, ie1, 315)
                        End If
                    End If

                    If m_Back_No >= 1 And m_Back_No <= 7 Then
                        If ie0 = ch_Teki1_1_MAX Then
                            ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(ie0, ie1) += 1
                            MovePtnTeki1_1_Bw_U_V1_Val0_0_0_n47_52(ie0, ie1, 315)
                        End If
                    End If

                    ' Polar step with separate x and y speeds. Example: dr at 315 degrees with dx
                    ' = dy = 16 gives cos 0.707 and sin -0.707. So x grows by about 11.3 and y
                    ' shrinks by about 11.3, which is up and to the right on a canvas whose y
                    ' grows downward.
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_x(ie0, ie1) += ch_Teki1_1_Bw_U_V1_Val0_0_0_dx(ie0, ie1) * System.Math.Cos(ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(ie0, ie1))
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_y(ie0, ie1) += ch_Teki1_1_Bw_U_V1_Val0_0_0_dy(ie0, ie1) * System.Math.Sin(ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(ie0, ie1))

                    ' Leaving the field x -60 to 1340, y -600 to 1320 parks the slot at (3830,
                    ' 355) with zero speed and clears active. That is the same parked state Init
                    ' gives Val1 slots, and Move and Display skip the slot from then on.
                    If ch_Teki1_1_Bw_U_V1_Val0_0_0_x(ie0, ie1) <= -60 Or ch_Teki1_1_Bw_U_V1_Val0_0_0_x(ie0, ie1) >= 1340 Or ch_Teki1_1_Bw_U_V1_Val0_0_0_y(ie0, ie1) <= -600 Or ch_Teki1_1_Bw_U_V1_Val0_0_0_y(ie0, ie1) >= 1320 Then
                        ch_Teki1_1_Bw_U_V1_Val0_0_0_x(ie0, ie1) = 3830
                        ch_Teki1_1_Bw_U_V1_Val0_0_0_y(ie0, ie1) = 355
                        ch_Teki1_1_Bw_U_V1_Val0_0_0_dx(ie0, ie1) = 0
                        ch_Teki1_1_Bw_U_V1_Val0_0_0_dy(ie0, ie1) = 0
                        ch_Teki1_1_Bw_U_V1_Val0_0_0_active(ie0, ie1) = 0
                    End If

                    ' Only shots with x above 0 are tested against the ship.
                    If ch_Teki1_1_Bw_U_V1_Val0_0_0_x(ie0, ie1) > 0 Then

                        ' The test runs only while the ship is active and BonBon is still 0.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is fixed relative to the ship's origin: x from Px + 30
                            ' to Px + 70, y from Py + 20 to Py + 40. With the ship at (100, 200),
                            ' a shot at (150, 230) hits and one at (150, 245) misses. A hit only
                            ' sets the ship's BonBon flag; the shot stays active and keeps flying.
                            If ch_Teki1_1_Bw_U_V1_Val0_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 30 And ch_Teki1_1_Bw_U_V1_Val0_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 70 Then
                                If ch_Teki1_1_Bw_U_V1_Val0_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_Bw_U_V1_Val0_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 40 Then
                                    ch_Jiki1_1_BonBon = 1

                                End If

                            End If
                        End If

                    End If

                End If

                ie1 += 1
            Loop

            ie0 += 1
        Loop

    End Sub
    ''' <summary>
    ''' Draws every live Val0 shot onto CanvasWork, one row group at a time, each group with its own
    ''' sprite and size. Nothing is drawn unless m_Back_No is 1 to 7, and slots whose bonbon flag is
    ''' not 0 are skipped. Each shot gets its own Graphics and Matrix, both disposed right after
    ''' drawing, so one shot's rotation is not carried into the next.
    ''' </summary>
    Public Sub DisplayTeki1_1_Bw_U_V1_Val0_0_0(CanvasWork As Bitmap)

        Dim i As Integer
        Dim j As Integer

        Dim g0 As Graphics
        Dim m_mat As System.Drawing.Drawing2D.Matrix

        If m_Back_No >= 1 And m_Back_No <= 7 Then

            i = 20
            Do While i <= ch_Teki1_1_Bkf1_1_Hn1_1_MAX
                j = 0
                Do While j <= 20 - 1
                    If ch_Teki1_1_Bw_U_V1_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_Bw_U_V1_Val0_0_0_bonbon(i, j) = 0 Then

                            m_mat = New System.Drawing.Drawing2D.Matrix
                            ' Rotation is about the shot's own rounded position, by the heading in
                            ' degrees plus a half turn. CInt rounds this to the nearest whole
                            ' degree. Example: dr of 315 degrees gives 495, which is the same as
                            ' 135.
                            m_mat.RotateAt(CInt(180 + ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(i, j) * 180 / System.Math.PI), New Point(CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_y(i, j))))
                            g0 = System.Drawing.Graphics.FromImage(CanvasWork)
                            g0.Transform = m_mat

                            ' The destination is centred on (x, y): 40 by 8 at x - 20, y - 4,
                            ' matching the 40 by 8 source crop. So the sprite spins about its
                            ' middle.
                            g0.DrawImage(PicSt1_Ks_Zak0_1_Val00.Image,
                                        New Rectangle(New Point(CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_x(i, j) - 20), CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_y(i, j) - 4)),
                                        New Size(40, 8)),
                                        New Rectangle(New Point(0, 0), New Size(40, 8)), GraphicsUnit.Pixel)

                            ' The 24 by 24 overlay sits at x - 5, y - 12 and is drawn only on a
                            ' frame where stf equals 100. Clearing stf right after means it shows
                            ' for that one frame, until stf is set to 100 again.
                            If ch_Teki1_1_Bw_U_V1_Val0_0_0_stf(i, j) = 100 Then
                                g0.DrawImage(PicZak1y_Val1_1_Stf1_1.Image,
                                             New Rectangle(New Point(CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_x(i, j) - 17 + 12),
                                                                     CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_y(i, j) - 12)),
                                                           New Size(24, 24)),
                                           New Rectangle(New Point(0, 0), New Size(24, 24)),
                                           GraphicsUnit.Pixel)

                                ch_Teki1_1_Bw_U_V1_Val0_0_0_stf(i, j) = 0
                            End If
                            g0.Dispose()
                            m_mat.Dispose()

                        End If

                    End If

                    j += 1
                Loop

                i += 1
            Loop

            ' Row 26 on its own, with a 30 by 10 sprite centred the same way.
            i = 26
            Do While i <= 26
                j = 0
                Do While j <= 20 - 1
                    If ch_Teki1_1_Bw_U_V1_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_Bw_U_V1_Val0_0_0_bonbon(i, j) = 0 Then

                            m_mat = New System.Drawing.Drawing2D.Matrix
                            m_mat.RotateAt(CInt(180 + ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(i, j) * 180 / System.Math.PI), New Point(CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_y(i, j))))
                            g0 = System.Drawing.Graphics.FromImage(CanvasWork)
                            g0.Transform = m_mat

                            g0.DrawImage(PicSt1_Ks_Zak0_0_Op0_1_Val02.Image,
                                        New Rectangle(New Point(CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_x(i, j) - 15), CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_y(i, j) - 5)),
                                        New Size(30, 10)),
                                        New Rectangle(New Point(0, 0), New Size(30, 10)), GraphicsUnit.Pixel)

                            If ch_Teki1_1_Bw_U_V1_Val0_0_0_stf(i, j) = 100 Then
                                g0.DrawImage(PicZak1y_Val1_1_Stf1_1.Image,
                                             New Rectangle(New Point(CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_x(i, j) - 17 + 12),
                                                                     CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_y(i, j) - 12)),
                                                           New Size(24, 24)),
                                           New Rectangle(New Point(0, 0), New Size(24, 24)),
                                           GraphicsUnit.Pixel)

                                ch_Teki1_1_Bw_U_V1_Val0_0_0_stf(i, j) = 0
                            End If
                            g0.Dispose()
                            m_mat.Dispose()

                        End If

                    End If

                    j += 1
                Loop

                i += 1
            Loop

            ' Rows 28 to 32, with a 50 by 16 sprite centred on the shot.
            i = 28
            Do While i <= 32
                j = 0
                Do While j <= 20 - 1
                    If ch_Teki1_1_Bw_U_V1_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_Bw_U_V1_Val0_0_0_bonbon(i, j) = 0 Then

                            m_mat = New System.Drawing.Drawing2D.Matrix
                            m_mat.RotateAt(CInt(180 + ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(i, j) * 180 / System.Math.PI), New Point(CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_y(i, j))))
                            g0 = System.Drawing.Graphics.FromImage(CanvasWork)
                            g0.Transform = m_mat

                            g0.DrawImage(PicSt1_Ks_Zak1_1_Val01.Image,
                                        New Rectangle(New Point(CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_x(i, j) - 25), CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_y(i, j) - 8)),
                                        New Size(50, 16)),
                                        New Rectangle(New Point(0, 0), New Size(50, 16)), GraphicsUnit.Pixel)

                            If ch_Teki1_1_Bw_U_V1_Val0_0_0_stf(i, j) = 100 Then
                                g0.DrawImage(PicZak1y_Val1_1_Stf1_1.Image,
                                             New Rectangle(New Point(CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_x(i, j) - 17 + 12),
                                                                     CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_y(i, j) - 12)),
                                                           New Size(24, 24)),
                                           New Rectangle(New Point(0, 0), New Size(24, 24)),
                                           GraphicsUnit.Pixel)

                                ch_Teki1_1_Bw_U_V1_Val0_0_0_stf(i, j) = 0
                            End If
                            g0.Dispose()
                            m_mat.Dispose()

                        End If

                    End If

                    j += 1
                Loop

                i += 1
            Loop

            ' Rows 47 to 52, with a 54 by 20 sprite centred on the shot.
            i = 47
            Do While i <= 52
                j = 0
                Do While j <= 20 - 1
                    If ch_Teki1_1_Bw_U_V1_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_Bw_U_V1_Val0_0_0_bonbon(i, j) = 0 Then

                            m_mat = New System.Drawing.Drawing2D.Matrix
                            m_mat.RotateAt(CInt(180 + ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(i, j) * 180 / System.Math.PI), New Point(CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_y(i, j))))
                            g0 = System.Drawing.Graphics.FromImage(CanvasWork)
                            g0.Transform = m_mat

                            g0.DrawImage(PicSt1_Rb_y0_0_Val03.Image,
                                        New Rectangle(New Point(CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_x(i, j) - 27), CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_y(i, j) - 10)),
                                        New Size(54, 20)),
                                        New Rectangle(New Point(0, 0), New Size(54, 20)), GraphicsUnit.Pixel)

                            If ch_Teki1_1_Bw_U_V1_Val0_0_0_stf(i, j) = 100 Then
                                g0.DrawImage(PicZak1y_Val1_1_Stf1_1.Image,
                                             New Rectangle(New Point(CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_x(i, j) - 17 + 12),
                                                                     CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_y(i, j) - 12)),
                                                           New Size(24, 24)),
                                           New Rectangle(New Point(0, 0), New Size(24, 24)),
                                           GraphicsUnit.Pixel)

                                ch_Teki1_1_Bw_U_V1_Val0_0_0_stf(i, j) = 0
                            End If
                            g0.Dispose()
                            m_mat.Dispose()

                        End If

                    End If

                    j += 1
                Loop

                i += 1
            Loop

            ' Only the last row, ch_Teki1_1_MAX.
            i = ch_Teki1_1_MAX
            Do While i <= ch_Teki1_1_MAX
                j = 0
                Do While j <= 20 - 1
                    If ch_Teki1_1_Bw_U_V1_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_Bw_U_V1_Val0_0_0_bonbon(i, j) = 0 Then

                            m_mat = New System.Drawing.Drawing2D.Matrix
                            m_mat.RotateAt(CInt(180 + ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(i, j) * 180 / System.Math.PI), New Point(CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_x(i, j)), CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_y(i, j))))
                            g0 = System.Drawing.Graphics.FromImage(CanvasWork)
                            g0.Transform = m_mat

                            ' This sprite's box spans y - 7 to y + 7, centred on the pivot.
                            g0.DrawImage(PicSt1_Fbs0_12_Val01.Image,
                                        New Rectangle(New Point(CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_x(i, j) - 23), CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_y(i, j) - 7)),
                                        New Size(46, 14)),
                                        New Rectangle(New Point(0, 0), New Size(46, 14)), GraphicsUnit.Pixel)

                            If ch_Teki1_1_Bw_U_V1_Val0_0_0_stf(i, j) = 100 Then
                                g0.DrawImage(PicZak1y_Val1_1_Stf1_1.Image,
                                             New Rectangle(New Point(CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_x(i, j) - 17 + 12),
                                                                     CInt(ch_Teki1_1_Bw_U_V1_Val0_0_0_y(i, j) - 12)),
                                                           New Size(24, 24)),
                                           New Rectangle(New Point(0, 0), New Size(24, 24)),
                                           GraphicsUnit.Pixel)

                                ch_Teki1_1_Bw_U_V1_Val0_0_0_stf(i, j) = 0
                            End If
                            g0.Dispose()
                            m_mat.Dispose()

                        End If

                    End If

                    j += 1
                Loop

                i += 1
            Loop

        End If

    End Sub
    ''' <summary>
    ''' Resets every Val1 slot and every row's spawn counter to the parked state: position (3830,
    ''' 355), zero speed, heading and counters, all flags 0, inactive. Put only places shots in
    ''' inactive slots, so this must run before the first Set for a clean start.
    ''' </summary>
    Public Sub InitTeki1_1_Bw_U_V1_Val1_0_0()

        Dim ie0 As Integer
        Dim ie1 As Integer

        'ALL
        ie0 = 0
        Do While ie0 <= ch_Teki1_1_MAX

            ie1 = 0
            Do While ie1 <= 20 - 1
                ch_Teki1_1_Bw_U_V1_Val1_0_0_x(ie0, ie1) = 3830
                ch_Teki1_1_Bw_U_V1_Val1_0_0_y(ie0, ie1) = 355
                ch_Teki1_1_Bw_U_V1_Val1_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_Bw_U_V1_Val1_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_Bw_U_V1_Val1_0_0_dr(ie0, ie1) = 0.0#
                ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) = 0
                ch_Teki1_1_Bw_U_V1_Val1_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_Bw_U_V1_Val1_0_0_stf(ie0, ie1) = 0
                ch_Teki1_1_Bw_U_V1_Val1_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_Bw_U_V1_Val1_0_0_bonbon_cnt(ie0, ie1) = 0
                ch_Teki1_1_Bw_U_V1_Val1_0_0_active(ie0, ie1) = 0
                ie1 += 1
            Loop

            ' The per-row counter drives Set's spawn timing. It is cleared once per row, outside
            ' the column loop.
            ch_Teki1_1_Bw_U_V1_Val1_0_0_cnt(ie0) = 0

            ie0 += 1
        Loop


    End Sub
    ''' <summary>
    ''' Places one Val1 shot in row Kazu0, slot Kazu1, only if that slot is inactive. A slot still
    ''' in flight is left alone, and that spawn does not happen.
    ''' </summary>
    Public Sub PutTeki1_1_Bw_U_V1_Val1_0_0(Kazu0 As Integer, Kazu1 As Integer)

        If ch_Teki1_1_Bw_U_V1_Val1_0_0_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No >= 1 And m_Back_No <= 7 Then
                If Kazu0 >= 28 And Kazu0 <= 32 Then
                    ' For rows 28 to 32 the offsets reduce to x = Px + 37 + 9 * Rt1_3 and y = Py -
                    ' 71 - 2 * Rt1_2 + 4 * Rt1_3, using that row's enemy. Example: Px = 400, Py =
                    ' 300, Rt1_2 = 0, Rt1_3 = 2 gives (455, 237).
                    ch_Teki1_1_Bw_U_V1_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 + 77 - 55 - 30 + 3 * ch_Teki1_1_Rt1_3(Kazu0) - 60 + 6 * ch_Teki1_1_Rt1_3(Kazu0) + 170
                    ch_Teki1_1_Bw_U_V1_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 30 - 37 + 6 + 20 - 2 * ch_Teki1_1_Rt1_2(Kazu0) - 40 + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 10

                    ' Rows 28 to 32 get speed 12 on both axes; the other two groups get 16.
                    ch_Teki1_1_Bw_U_V1_Val1_0_0_dx(Kazu0, Kazu1) = 12
                    ch_Teki1_1_Bw_U_V1_Val1_0_0_dy(Kazu0, Kazu1) = 12
                    ch_Teki1_1_Bw_U_V1_Val1_0_0_dr(Kazu0, Kazu1) = 0
                End If
                If Kazu0 >= 47 And Kazu0 <= 52 Then
                    ' Rows 47 to 52 use a plain offset from the enemy: (Px + 52, Py - 87).
                    ch_Teki1_1_Bw_U_V1_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 226 + 278
                    ch_Teki1_1_Bw_U_V1_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 117 + 30
                    ch_Teki1_1_Bw_U_V1_Val1_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_Bw_U_V1_Val1_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_Bw_U_V1_Val1_0_0_dr(Kazu0, Kazu1) = 0
                End If
                If Kazu0 = ch_Teki1_1_MAX Then
                    ' For the last row, x = Px + 303 - 3 * Rtk1_4 and y = Py - 174 - 2 * Rtk1_4.
                    ' Example: Px = 100, Py = 500, Rtk1_4 = 10 gives (373, 306).
                    ch_Teki1_1_Bw_U_V1_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 43 + 1 + 49 + 131 - 3 * ch_Teki1_1_Rtk1_4(Kazu0) + 104
                    ch_Teki1_1_Bw_U_V1_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 - 27 - 35 - 42 - 44 - 2 * ch_Teki1_1_Rtk1_4(Kazu0) - 6
                    ch_Teki1_1_Bw_U_V1_Val1_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_Bw_U_V1_Val1_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_Bw_U_V1_Val1_0_0_dr(Kazu0, Kazu1) = 0
                End If
            End If

            ' These run for any free slot, even when no group above matched. In that case position
            ' and speed keep whatever the slot held before. stf starts at 1 and drt at 0, so a
            ' schedule counting from drt 1 begins on the first increment.
            ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Bw_U_V1_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Bw_U_V1_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Bw_U_V1_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Bw_U_V1_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Bw_U_V1_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If

    End Sub
    ''' <summary>
    ''' Places column ie1 exactly when the row's counter equals 5 + 5 * ie1: column 0 at count 5,
    ''' column 3 at 20, column 19 at 100. Each count matches at most one column.
    ''' </summary>
    Public Sub Set_Put1_Teki1_1_Bw_U_V1_Val1_0_0(Kazu0 As Integer, ie1 As Integer)

        If ch_Teki1_1_Bw_U_V1_Val1_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then PutTeki1_1_Bw_U_V1_Val1_0_0(Kazu0, ie1)

    End Sub
    ''' <summary>
    ''' Per-call spawn timer for one enemy row. Each call raises that row's counter by 1 and lets
    ''' every column check its spawn count, so the 20 shots leave 5 calls apart.
    ''' </summary>
    Public Sub SetTeki1_1_Bw_U_V1_Val1_0_0(Kazu0 As Integer)

        Dim ie1 As Integer

        If m_Back_No >= 1 And m_Back_No <= 7 Then
            If (Kazu0 >= 28 And Kazu0 <= 32) Or (Kazu0 >= 47 And Kazu0 <= 52) Then
                ch_Teki1_1_Bw_U_V1_Val1_0_0_cnt(Kazu0) += 1
                ie1 = 0 : Do While ie1 <= 20 - 1
                    Set_Put1_Teki1_1_Bw_U_V1_Val1_0_0(Kazu0, ie1)
                    ie1 += 1 : Loop
                ' Rows 28 to 32 and 47 to 52 wrap at 200. Shots go out over counts 5 to 100, and
                ' calls 101 to 199 place nothing. On the 200th call the counter drops to 0, so the
                ' next call starts a new volley.
                If ch_Teki1_1_Bw_U_V1_Val1_0_0_cnt(Kazu0) >= 10 * 20 Then
                    ch_Teki1_1_Bw_U_V1_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        If m_Back_No >= 1 And m_Back_No <= 7 Then
            If Kazu0 = ch_Teki1_1_MAX Then
                ch_Teki1_1_Bw_U_V1_Val1_0_0_cnt(Kazu0) += 1
                ie1 = 0 : Do While ie1 <= 20 - 1
                    Set_Put1_Teki1_1_Bw_U_V1_Val1_0_0(Kazu0, ie1)
                    ie1 += 1 : Loop
                ' The last row wraps at 100 instead. The check comes after the spawn loop, so
                ' column 19 still fires on count 100. The volley then repeats every 100 calls,
                ' leaving only 5 calls between the last shot and the next volley's first.
                If ch_Teki1_1_Bw_U_V1_Val1_0_0_cnt(Kazu0) >= 5 * 20 Then
                    ch_Teki1_1_Bw_U_V1_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Val1 copy of the n20_23 schedule: the heading is fixed at Suuji1 degrees for drt 1 to 10,
    ''' then drops 1 degree per tick through 300. Example: Suuji1 = 180 ends at -110 degrees, the
    ''' same direction as 250. The caller must advance drt first.
    ''' </summary>
    Public Sub MovePtnTeki1_1_Bw_U_V1_Val1_0_0_n20_23(ie0 As Integer, ie1 As Integer, Suuji1 As Integer)

        If ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) <= 10 Then
            ch_Teki1_1_Bw_U_V1_Val1_0_0_dr(ie0, ie1) = Suuji1 * System.Math.PI / 180
        End If

        If ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) >= 11 And ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) <= 300 Then
            ch_Teki1_1_Bw_U_V1_Val1_0_0_dr(ie0, ie1) -= 1 * System.Math.PI / 180
        End If

        If ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) >= 301 Then
            ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) = 0
        End If

    End Sub

End Class
