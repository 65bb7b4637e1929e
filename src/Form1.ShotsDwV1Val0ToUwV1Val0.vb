' Drives three families of projectiles, each kept in parallel arrays indexed by a source number
' and a slot from 0 to 19 that hold position, per-axis speed, heading dr, phase counter drt, flag
' stf, hit flag bonbon and an active flag. The Set routines count calls per source and, through
' Set_Put1, launch one slot every five counts using the Put routines, which fill only inactive
' slots at offsets from ch_Teki1_1_Px/Py. The Move routines steer each active projectile by its
' drt phase, step it by speed times cos/sin of dr, park and deactivate it once it leaves the
' bounds, and set ch_Jiki1_1_BonBon on contact. The Display routines draw active projectiles with
' bonbon at 0 onto a bitmap, rotated about their own position. Nearly every step is gated on
' m_Back_No being 1 to 7 and on set ranges of source numbers.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Advances every active Dw projectile of every source by one step. Steering applies only to
    ''' the listed source ranges; the rest keep their current dr and travel in a straight line.
    ''' </summary>
    Public Sub MoveTeki1_1_Dw_V1_Val0_0_0()

        For ie0 = 0 To ch_Teki1_1_MAX
            For ie1 = 0 To 19

                ' Inactive slots are skipped entirely, so parked projectiles neither move nor
                ' collide.
                If ch_Teki1_1_Dw_V1_Val0_0_0_active(ie0, ie1) = 1 Then

                    ' VB's And binds tighter than Or, but the parentheses group the three source
                    ' ranges, so the m_Back_No test applies to all of them.
                    If m_Back_No >= 1 And m_Back_No <= 7 And (ie0 >= 20 And ie0 <= ch_Teki1_1_Bkf1_1_Hn1_1_MAX Or ie0 >= 28 And ie0 <= 32 Or ie0 >= 33 And ie0 <= 36) Then

                        ' drt is incremented before it is tested, so the first steered frame after
                        ' a reset sees drt = 1.
                        ch_Teki1_1_Dw_V1_Val0_0_0_drt(ie0, ie1) += 1
                        If ch_Teki1_1_Dw_V1_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_Dw_V1_Val0_0_0_drt(ie0, ie1) <= 10 Then
                            ' For drt 1 to 10 the heading is pinned at π, where cos is -1 and sin
                            ' is about 0, so x drops by dx each frame and y barely changes.
                            ch_Teki1_1_Dw_V1_Val0_0_0_dr(ie0, ie1) = Math.PI
                        End If
                        If ch_Teki1_1_Dw_V1_Val0_0_0_drt(ie0, ie1) >= 11 And ch_Teki1_1_Dw_V1_Val0_0_0_drt(ie0, ie1) <= 300 Then
                            ' From drt 11 to 300 the heading turns by 1.4 degrees per frame; over
                            ' those 290 frames that adds up to 406 degrees, a bit more than a full
                            ' circle.
                            ch_Teki1_1_Dw_V1_Val0_0_0_dr(ie0, ie1) -= 1.4 * Math.PI / 180
                        End If
                        If ch_Teki1_1_Dw_V1_Val0_0_0_drt(ie0, ie1) >= 301 Then
                            ' At 301 the phase wraps to 0, so on the next frame drt becomes 1 and
                            ' the heading snaps back to π.
                            ch_Teki1_1_Dw_V1_Val0_0_0_drt(ie0, ie1) = 0
                        End If

                    Else

                    End If

                    ' dx and dy act as speeds along each axis, scaled by the cosine and sine of
                    ' dr.
                    ch_Teki1_1_Dw_V1_Val0_0_0_x(ie0, ie1) += ch_Teki1_1_Dw_V1_Val0_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_Dw_V1_Val0_0_0_dr(ie0, ie1))
                    ch_Teki1_1_Dw_V1_Val0_0_0_y(ie0, ie1) += ch_Teki1_1_Dw_V1_Val0_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_Dw_V1_Val0_0_0_dr(ie0, ie1))
                    ' The bounds run from -60 to 1340 in x and from -600 to 1320 in y, and each
                    ' limit counts as outside when it is reached.
                    If ch_Teki1_1_Dw_V1_Val0_0_0_x(ie0, ie1) <= -60 Or ch_Teki1_1_Dw_V1_Val0_0_0_x(ie0, ie1) >= 1340 Or ch_Teki1_1_Dw_V1_Val0_0_0_y(ie0, ie1) <= -600 Or ch_Teki1_1_Dw_V1_Val0_0_0_y(ie0, ie1) >= 1320 Then

                        ' A projectile that leaves the bounds is parked at 3830,355 with zero
                        ' speed and marked inactive, which matches the state the Init routines
                        ' give a free slot.
                        ch_Teki1_1_Dw_V1_Val0_0_0_x(ie0, ie1) = 3830
                        ch_Teki1_1_Dw_V1_Val0_0_0_y(ie0, ie1) = 355
                        ch_Teki1_1_Dw_V1_Val0_0_0_dx(ie0, ie1) = 0
                        ch_Teki1_1_Dw_V1_Val0_0_0_dy(ie0, ie1) = 0
                        ch_Teki1_1_Dw_V1_Val0_0_0_active(ie0, ie1) = 0

                    End If

                    ' The contact test runs only while x is positive.
                    If ch_Teki1_1_Dw_V1_Val0_0_0_x(ie0, ie1) > 0 Then
                        ' Contact counts only while the ch_Jiki1_1 object is active and its BonBon
                        ' flag is still 0, so it is set at most once until something clears it.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is x from Px+30 to Px+70 and y from Py+20 to Py+40, all
                            ' inclusive; with Px 100 and Py 200 a projectile at 150,230 hits.
                            If ch_Teki1_1_Dw_V1_Val0_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 30 And ch_Teki1_1_Dw_V1_Val0_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 70 Then
                                If ch_Teki1_1_Dw_V1_Val0_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_Dw_V1_Val0_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 40 Then

                                    ' Only the flag is set here; the projectile stays active and
                                    ' keeps moving.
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
    ''' Draws Dw projectiles for three source groups, each with its own sprite, and draws nothing
    ''' unless m_Back_No is 1 to 7.
    ''' </summary>
    Public Sub DisplayTeki1_1_Dw_V1_Val0_0_0(ByVal CanvasWork As Bitmap)

        If m_Back_No >= 1 And m_Back_No <= 7 Then

            ' First group: sources 20 to ch_Teki1_1_Bkf1_1_Hn1_1_MAX, which use a 30 by 8 sprite.
            For ie0 = 20 To ch_Teki1_1_Bkf1_1_Hn1_1_MAX
                For ie1 = 0 To 19

                    If ch_Teki1_1_Dw_V1_Val0_0_0_active(ie0, ie1) = 1 Then
                        ' Projectiles whose bonbon is nonzero are still active but are not drawn.
                        If ch_Teki1_1_Dw_V1_Val0_0_0_bonbon(ie0, ie1) = 0 Then

                            Dim myMtx As New System.Drawing.Drawing2D.Matrix()
                            ' The angle is dr in degrees plus 180, rounded by CInt; with dr = π it
                            ' is 360, which draws the same as 0. Rotating about x,y turns the
                            ' sprite around its own centre.
                            myMtx.RotateAt(CInt(180 + ch_Teki1_1_Dw_V1_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(ch_Teki1_1_Dw_V1_Val0_0_0_x(ie0, ie1), ch_Teki1_1_Dw_V1_Val0_0_0_y(ie0, ie1)))
                            Dim myGrp As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                            myGrp.Transform = myMtx
                            ' The destination rectangle is centred on x,y: a 30 by 8 sprite starts
                            ' at x-15, y-4.
                            myGrp.DrawImage(PicSt1_Ks_Zak0_0_Val00.Image, New Rectangle(New Point(ch_Teki1_1_Dw_V1_Val0_0_0_x(ie0, ie1) - 15, ch_Teki1_1_Dw_V1_Val0_0_0_y(ie0, ie1) - 4), New Size(30, 8)), New Rectangle(New Point(0, 0), New Size(30, 8)), GraphicsUnit.Pixel)

                            ' When stf is exactly 100, a 24 by 24 overlay is drawn with its corner
                            ' at x-5, y-12 under the same rotation.
                            If ch_Teki1_1_Dw_V1_Val0_0_0_stf(ie0, ie1) = 100 Then

                                myGrp.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_Dw_V1_Val0_0_0_x(ie0, ie1) - 17 + 12, ch_Teki1_1_Dw_V1_Val0_0_0_y(ie0, ie1) - 12), New Size(24, 24)), New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)

                                ' Clearing stf right after drawing means the overlay appears for
                                ' one displayed frame per time stf is set to 100.
                                ch_Teki1_1_Dw_V1_Val0_0_0_stf(ie0, ie1) = 0

                            End If

                            ' A Graphics object and a Matrix are created for each projectile and
                            ' disposed here, so none outlives the loop iteration.
                            myGrp.Dispose()
                            myMtx.Dispose()

                        End If
                    End If

                Next
            Next

            ' Second group, sources 28 to 32, which use a 32 by 10 sprite centred by the -16,-5
            ' offset.
            For ie0 = 28 To 32
                For ie1 = 0 To 19

                    If ch_Teki1_1_Dw_V1_Val0_0_0_active(ie0, ie1) = 1 Then
                        If ch_Teki1_1_Dw_V1_Val0_0_0_bonbon(ie0, ie1) = 0 Then

                            Dim myMtx As New System.Drawing.Drawing2D.Matrix()
                            myMtx.RotateAt(CInt(180 + ch_Teki1_1_Dw_V1_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(ch_Teki1_1_Dw_V1_Val0_0_0_x(ie0, ie1), ch_Teki1_1_Dw_V1_Val0_0_0_y(ie0, ie1)))
                            Dim myGrp As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                            myGrp.Transform = myMtx
                            myGrp.DrawImage(PicSt1_Ks_Zak1_6_Val00.Image, New Rectangle(New Point(ch_Teki1_1_Dw_V1_Val0_0_0_x(ie0, ie1) - 16, ch_Teki1_1_Dw_V1_Val0_0_0_y(ie0, ie1) - 5), New Size(32, 10)), New Rectangle(New Point(0, 0), New Size(32, 10)), GraphicsUnit.Pixel)

                            If ch_Teki1_1_Dw_V1_Val0_0_0_stf(ie0, ie1) = 100 Then

                                myGrp.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_Dw_V1_Val0_0_0_x(ie0, ie1) - 17 + 12, ch_Teki1_1_Dw_V1_Val0_0_0_y(ie0, ie1) - 12), New Size(24, 24)), New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)

                                ch_Teki1_1_Dw_V1_Val0_0_0_stf(ie0, ie1) = 0

                            End If

                            myGrp.Dispose()
                            myMtx.Dispose()

                        End If
                    End If

                Next
            Next

            ' Third group, sources 33 to 36, which share one transform but pick a sprite by source
            ' number.
            For ie0 = 33 To 36
                For ie1 = 0 To 19

                    If ch_Teki1_1_Dw_V1_Val0_0_0_active(ie0, ie1) = 1 Then
                        If ch_Teki1_1_Dw_V1_Val0_0_0_bonbon(ie0, ie1) = 0 Then

                            Dim myMtx As New System.Drawing.Drawing2D.Matrix()
                            myMtx.RotateAt(CInt(180 + ch_Teki1_1_Dw_V1_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(ch_Teki1_1_Dw_V1_Val0_0_0_x(ie0, ie1), ch_Teki1_1_Dw_V1_Val0_0_0_y(ie0, ie1)))
                            Dim myGrp As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                            myGrp.Transform = myMtx

                            ' Sources 33 and 34 use a 28 by 10 sprite; sources 35 and 36 use a 32
                            ' by 8 one.
                            If ie0 = 33 Or ie0 = 34 Then

                                myGrp.DrawImage(PicSt1_Ks_Zak1_0_Op0_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_Dw_V1_Val0_0_0_x(ie0, ie1) - 14, ch_Teki1_1_Dw_V1_Val0_0_0_y(ie0, ie1) - 5), New Size(28, 10)), New Rectangle(New Point(0, 0), New Size(28, 10)), GraphicsUnit.Pixel)

                            End If

                            If ie0 = 35 Or ie0 = 36 Then

                                myGrp.DrawImage(PicSt1_Ks_Zak1_0_Op0_1_Val02.Image, New Rectangle(New Point(ch_Teki1_1_Dw_V1_Val0_0_0_x(ie0, ie1) - 16, ch_Teki1_1_Dw_V1_Val0_0_0_y(ie0, ie1) - 4), New Size(32, 8)), New Rectangle(New Point(0, 0), New Size(32, 8)), GraphicsUnit.Pixel)

                            End If

                            If ch_Teki1_1_Dw_V1_Val0_0_0_stf(ie0, ie1) = 100 Then

                                myGrp.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_Dw_V1_Val0_0_0_x(ie0, ie1) - 17 + 12, ch_Teki1_1_Dw_V1_Val0_0_0_y(ie0, ie1) - 12), New Size(24, 24)), New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)

                                ch_Teki1_1_Dw_V1_Val0_0_0_stf(ie0, ie1) = 0

                            End If

                            myGrp.Dispose()
                            myMtx.Dispose()

                        End If
                    End If

                Next
            Next

        End If

    End Sub

    ''' <summary>
    ''' Puts every Ut slot of every source into the parked, inactive state and zeroes each source's
    ''' launch counter, ready for PutTeki1_1_Ut_V1_Val1_0_0.
    ''' </summary>
    Public Sub InitTeki1_1_Ut_V1_Val1_0_0()

        For ie0 = 0 To ch_Teki1_1_MAX
            For ie1 = 0 To 19

                ch_Teki1_1_Ut_V1_Val1_0_0_x(ie0, ie1) = 3830
                ch_Teki1_1_Ut_V1_Val1_0_0_y(ie0, ie1) = 355
                ch_Teki1_1_Ut_V1_Val1_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_Ut_V1_Val1_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_Ut_V1_Val1_0_0_dr(ie0, ie1) = 0

                ch_Teki1_1_Ut_V1_Val1_0_0_drt(ie0, ie1) = 0
                ch_Teki1_1_Ut_V1_Val1_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_Ut_V1_Val1_0_0_stf(ie0, ie1) = 0
                ch_Teki1_1_Ut_V1_Val1_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_Ut_V1_Val1_0_0_bonbon_cnt(ie0, ie1) = 0

                ch_Teki1_1_Ut_V1_Val1_0_0_active(ie0, ie1) = 0

            Next

            ' One cnt per source drives the launch schedule in SetTeki1_1_Ut_V1_Val1_0_0.
            ch_Teki1_1_Ut_V1_Val1_0_0_cnt(ie0) = 0

        Next

    End Sub

    ''' <summary>
    ''' Launches Ut slot Kazu1 of source Kazu0. A slot that is already active is left untouched.
    ''' </summary>
    Public Sub PutTeki1_1_Ut_V1_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_Ut_V1_Val1_0_0_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No >= 1 And m_Back_No <= 7 Then
                If Kazu0 >= 28 And Kazu0 <= 32 Then

                    ' The constants sum to -37, so x = Px - 37 + 9 * Rt1_3; with Rt1_3 = 0 the
                    ' projectile starts 37 to the left of Px.
                    ch_Teki1_1_Ut_V1_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 + 77 - 55 - 30 + 3 * ch_Teki1_1_Rt1_3(Kazu0) - 60 + 6 * ch_Teki1_1_Rt1_3(Kazu0) + 96
                    ' The constants sum to -99, so y = Py - 99 - 2 * Rt1_2 + 4 * Rt1_3.
                    ch_Teki1_1_Ut_V1_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 30 - 37 + 6 + 20 - 2 * ch_Teki1_1_Rt1_2(Kazu0) - 40 + 4 * ch_Teki1_1_Rt1_3(Kazu0) - 18
                    ch_Teki1_1_Ut_V1_Val1_0_0_dx(Kazu0, Kazu1) = 12
                    ch_Teki1_1_Ut_V1_Val1_0_0_dy(Kazu0, Kazu1) = 12
                    ' This starting heading is overwritten by the Move routine on its first
                    ' steered frame, when drt becomes 1.
                    ch_Teki1_1_Ut_V1_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI

                End If

            End If

            ' These resets and the activation run even when the position branch above is skipped,
            ' and in that case the slot keeps its previous position and speed.
            ch_Teki1_1_Ut_V1_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Ut_V1_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ' stf starts at 1 here; the Display routine draws its overlay only when stf equals
            ' 100.
            ch_Teki1_1_Ut_V1_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Ut_V1_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Ut_V1_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Ut_V1_Val1_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Launches slot ie1 when the source's counter reaches 5 + 5 * ie1: slot 0 at count 5, slot 1
    ''' at 10, slot 19 at 100.
    ''' </summary>
    Public Sub Set_Put1_Teki1_1_Ut_V1_Val1_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)

        If ch_Teki1_1_Ut_V1_Val1_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then

            PutTeki1_1_Ut_V1_Val1_0_0(Kazu0, ie1)

        End If

    End Sub

    ''' <summary>
    ''' Advances one source's launch cycle by one count. Only sources 28 to 32 are handled, and only
    ''' while m_Back_No is 1 to 7.
    ''' </summary>
    Public Sub SetTeki1_1_Ut_V1_Val1_0_0(ByVal Kazu0 As Integer)

        If m_Back_No >= 1 And m_Back_No <= 7 Then
            If Kazu0 >= 28 And Kazu0 <= 32 Then

                ch_Teki1_1_Ut_V1_Val1_0_0_cnt(Kazu0) += 1

                ' All 20 slots are checked on every call, but at most the one whose scheduled
                ' count matches is launched.
                For ie1 = 0 To 19

                    Set_Put1_Teki1_1_Ut_V1_Val1_0_0(Kazu0, ie1)

                Next

                ' Wrapping at 200 gives a 200-call cycle: slots launch at counts 5 to 100, then
                ' nothing launches for the remaining 100 calls. A slot still in flight when its
                ' turn comes is skipped for that cycle.
                If ch_Teki1_1_Ut_V1_Val1_0_0_cnt(Kazu0) >= 200 Then

                    ch_Teki1_1_Ut_V1_Val1_0_0_cnt(Kazu0) = 0

                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Sets the heading from the drt phase without advancing drt. For drt 1 to 10 it pins dr at
    ''' Suuji1 degrees, and from 11 to 300 it turns one degree per call; with Suuji1 = 200 it
    ''' reaches -90 degrees at drt 300. At 301 drt wraps to 0.
    ''' </summary>
    Public Sub MovePtnTeki1_1_Ut_V1_Val1_0_0_n20_23(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal Suuji1 As Integer)

        If ch_Teki1_1_Ut_V1_Val1_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_Ut_V1_Val1_0_0_drt(ie0, ie1) <= 10 Then
            ch_Teki1_1_Ut_V1_Val1_0_0_dr(ie0, ie1) = Suuji1 * Math.PI / 180
        End If
        If ch_Teki1_1_Ut_V1_Val1_0_0_drt(ie0, ie1) >= 11 And ch_Teki1_1_Ut_V1_Val1_0_0_drt(ie0, ie1) <= 300 Then
            ch_Teki1_1_Ut_V1_Val1_0_0_dr(ie0, ie1) -= 1 * Math.PI / 180
        End If
        If ch_Teki1_1_Ut_V1_Val1_0_0_drt(ie0, ie1) >= 301 Then
            ch_Teki1_1_Ut_V1_Val1_0_0_drt(ie0, ie1) = 0
        End If

    End Sub

    ''' <summary>
    ''' Moves every active Ut projectile. Only sources 28 to 32 are steered; the others travel
    ''' straight. Bounds and contact rules are the same as for Dw.
    ''' </summary>
    Public Sub MoveTeki1_1_Ut_V1_Val1_0_0()

        For ie0 = 0 To ch_Teki1_1_MAX
            For ie1 = 0 To 19

                If ch_Teki1_1_Ut_V1_Val1_0_0_active(ie0, ie1) = 1 Then

                    If m_Back_No >= 1 And m_Back_No <= 7 And (ie0 >= 28 And ie0 <= 32) Then

                        ch_Teki1_1_Ut_V1_Val1_0_0_drt(ie0, ie1) += 1
                        ' At drt 1 the heading is 3π/2, where cos is 0 and sin is -1, so the first
                        ' step moves the projectile straight up by dy, toward smaller y.
                        If ch_Teki1_1_Ut_V1_Val1_0_0_drt(ie0, ie1) = 1 Then
                            ch_Teki1_1_Ut_V1_Val1_0_0_dr(ie0, ie1) = Math.PI * 3 / 2
                        End If
                        If ch_Teki1_1_Ut_V1_Val1_0_0_drt(ie0, ie1) >= 2 And ch_Teki1_1_Ut_V1_Val1_0_0_drt(ie0, ie1) <= 6 Then
                            ' For drt 2 to 6 the heading turns 18 degrees per frame, through 252,
                            ' 234, 216 and 198 to 180 degrees, a quarter turn in five frames.
                            ch_Teki1_1_Ut_V1_Val1_0_0_dr(ie0, ie1) -= 18 * Math.PI / 180
                        End If
                        If ch_Teki1_1_Ut_V1_Val1_0_0_drt(ie0, ie1) >= 7 And ch_Teki1_1_Ut_V1_Val1_0_0_drt(ie0, ie1) <= 300 Then
                            ' From drt 7 to 300 the heading stays at π, so the projectile moves
                            ' toward smaller x by dx per frame, 12 when launched by
                            ' PutTeki1_1_Ut_V1_Val1_0_0.
                            ch_Teki1_1_Ut_V1_Val1_0_0_dr(ie0, ie1) = Math.PI
                        End If
                        ' After the wrap, the next frame restarts the upward hook from 3π/2.
                        If ch_Teki1_1_Ut_V1_Val1_0_0_drt(ie0, ie1) >= 301 Then
                            ch_Teki1_1_Ut_V1_Val1_0_0_drt(ie0, ie1) = 0
                        End If

                    Else

                    End If

                    ' The position is stepped after steering, so the heading chosen for this drt
                    ' applies to this frame's movement.
                    ch_Teki1_1_Ut_V1_Val1_0_0_x(ie0, ie1) += ch_Teki1_1_Ut_V1_Val1_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_Ut_V1_Val1_0_0_dr(ie0, ie1))
                    ch_Teki1_1_Ut_V1_Val1_0_0_y(ie0, ie1) += ch_Teki1_1_Ut_V1_Val1_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_Ut_V1_Val1_0_0_dr(ie0, ie1))
                    ' Projectiles leaving the same bounds as Dw are parked at 3830,355 and
                    ' deactivated.
                    If ch_Teki1_1_Ut_V1_Val1_0_0_x(ie0, ie1) <= -60 Or ch_Teki1_1_Ut_V1_Val1_0_0_x(ie0, ie1) >= 1340 Or ch_Teki1_1_Ut_V1_Val1_0_0_y(ie0, ie1) <= -600 Or ch_Teki1_1_Ut_V1_Val1_0_0_y(ie0, ie1) >= 1320 Then

                        ch_Teki1_1_Ut_V1_Val1_0_0_x(ie0, ie1) = 3830
                        ch_Teki1_1_Ut_V1_Val1_0_0_y(ie0, ie1) = 355
                        ch_Teki1_1_Ut_V1_Val1_0_0_dx(ie0, ie1) = 0
                        ch_Teki1_1_Ut_V1_Val1_0_0_dy(ie0, ie1) = 0
                        ch_Teki1_1_Ut_V1_Val1_0_0_active(ie0, ie1) = 0

                    End If

                    ' The contact box matches the Dw one: x from Px+30 to Px+70 and y from Py+20
                    ' to Py+40.
                    If ch_Teki1_1_Ut_V1_Val1_0_0_x(ie0, ie1) > 0 Then
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_Ut_V1_Val1_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 30 And ch_Teki1_1_Ut_V1_Val1_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 70 Then
                                If ch_Teki1_1_Ut_V1_Val1_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_Ut_V1_Val1_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 40 Then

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
    ''' Draws Ut projectiles of sources 28 to 32 without rotation, and draws nothing unless
    ''' m_Back_No is 1 to 7.
    ''' </summary>
    Public Sub DisplayTeki1_1_Ut_V1_Val1_0_0(ByVal CanvasWork As Bitmap)

        If m_Back_No >= 1 And m_Back_No <= 7 Then

            For ie0 = 28 To 32
                For ie1 = 0 To 19

                    If ch_Teki1_1_Ut_V1_Val1_0_0_active(ie0, ie1) = 1 Then
                        If ch_Teki1_1_Ut_V1_Val1_0_0_bonbon(ie0, ie1) = 0 Then

                            Dim myMtx As New System.Drawing.Drawing2D.Matrix()
                            ' A zero-degree RotateAt leaves the transform as identity, so the
                            ' sprite is not rotated by its heading.
                            myMtx.RotateAt(0, New Point(ch_Teki1_1_Ut_V1_Val1_0_0_x(ie0, ie1), ch_Teki1_1_Ut_V1_Val1_0_0_y(ie0, ie1)))
                            Dim myGrp As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
                            myGrp.Transform = myMtx
                            ' A 48 by 10 sprite is centred on x,y by the -24,-5 offset.
                            myGrp.DrawImage(PicSt1_Ks_Zak1_7_Val02.Image, New Rectangle(New Point(ch_Teki1_1_Ut_V1_Val1_0_0_x(ie0, ie1) - 24, ch_Teki1_1_Ut_V1_Val1_0_0_y(ie0, ie1) - 5), New Size(48, 10)), New Rectangle(New Point(0, 0), New Size(48, 10)), GraphicsUnit.Pixel)

                            ' Same one-frame overlay as in the Dw display: drawn only when stf
                            ' equals 100, then cleared.
                            If ch_Teki1_1_Ut_V1_Val1_0_0_stf(ie0, ie1) = 100 Then

                                myGrp.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_Ut_V1_Val1_0_0_x(ie0, ie1) - 17 + 12, ch_Teki1_1_Ut_V1_Val1_0_0_y(ie0, ie1) - 12), New Size(24, 24)), New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)

                                ch_Teki1_1_Ut_V1_Val1_0_0_stf(ie0, ie1) = 0

                            End If

                            myGrp.Dispose()
                            myMtx.Dispose()

                        End If
                    End If

                Next
            Next

        End If

    End Sub

    ''' <summary>
    ''' Parks and deactivates every Uw slot of every source and zeroes each source's launch counter.
    ''' </summary>
    Public Sub InitTeki1_1_Uw_V1_Val0_0_0()

        For ie0 = 0 To ch_Teki1_1_MAX
            For ie1 = 0 To 19

                ch_Teki1_1_Uw_V1_Val0_0_0_x(ie0, ie1) = 3830
                ch_Teki1_1_Uw_V1_Val0_0_0_y(ie0, ie1) = 355
                ch_Teki1_1_Uw_V1_Val0_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_Uw_V1_Val0_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_Uw_V1_Val0_0_0_dr(ie0, ie1) = 0
                ch_Teki1_1_Uw_V1_Val0_0_0_drt(ie0, ie1) = 0
                ch_Teki1_1_Uw_V1_Val0_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_Uw_V1_Val0_0_0_stf(ie0, ie1) = 0
                ch_Teki1_1_Uw_V1_Val0_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_Uw_V1_Val0_0_0_bonbon_cnt(ie0, ie1) = 0
                ch_Teki1_1_Uw_V1_Val0_0_0_active(ie0, ie1) = 0

            Next

            ch_Teki1_1_Uw_V1_Val0_0_0_cnt(ie0) = 0

        Next

    End Sub

    ''' <summary>
    ''' Launches Uw slot Kazu1 of source Kazu0 if it is inactive, with a start point that depends on
    ''' whether the source is in 28 to 32 or equals ch_Teki1_1_MAX.
    ''' </summary>
    Public Sub PutTeki1_1_Uw_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_Uw_V1_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No >= 1 And m_Back_No <= 7 Then
                If Kazu0 >= 28 And Kazu0 <= 32 Then

                    ' The constants sum to -115, so x = Px - 115 - ch_Teki1_1_V4_Val0_0_0_MAX, and
                    ' y works out to exactly Py.
                    ch_Teki1_1_Uw_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 - ch_Teki1_1_V4_Val0_0_0_MAX - 11 - 29 - 10
                    ch_Teki1_1_Uw_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 30 + 22 - 10 + 11 + 7
                    ch_Teki1_1_Uw_V1_Val0_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_Uw_V1_Val0_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_Uw_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI

                End If

                ' Source ch_Teki1_1_MAX gets its own start point: x = Px + 58 and y = Py - 79 once
                ' the constants are summed.
                If Kazu0 = ch_Teki1_1_MAX Then

                    ch_Teki1_1_Uw_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 43 + 1 + 49 - 10
                    ch_Teki1_1_Uw_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 - 27 - 35 - 42 + 45
                    ch_Teki1_1_Uw_V1_Val0_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_Uw_V1_Val0_0_0_dy(Kazu0, Kazu1) = 16
                    ' Both branches use speed 16 and heading π, where the cos/sin step moves
                    ' toward smaller x.
                    ch_Teki1_1_Uw_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI

                End If

            End If

            ' As with Ut, the flags are reset and the slot is activated even if neither branch set
            ' a position.
            ch_Teki1_1_Uw_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Uw_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Uw_V1_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Uw_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Uw_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Uw_V1_Val0_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Uses the same schedule as the Ut version: slot ie1 launches when the counter equals 5 + 5 *
    ''' ie1.
    ''' </summary>
    Public Sub Set_Put1_Teki1_1_Uw_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)

        If ch_Teki1_1_Uw_V1_Val0_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then

            PutTeki1_1_Uw_V1_Val0_0_0(Kazu0, ie1)

        End If

    End Sub

    ''' <summary>
    ''' Advances the launch counters for Uw. Sources 28 to 32 run a 200-count cycle, and source
    ''' ch_Teki1_1_MAX runs a 100-count cycle.
    ''' </summary>
    Public Sub SetTeki1_1_Uw_V1_Val0_0_0(ByVal Kazu0 As Integer)

        If m_Back_No >= 1 And m_Back_No <= 7 Then
            If Kazu0 >= 28 And Kazu0 <= 32 Then

                ch_Teki1_1_Uw_V1_Val0_0_0_cnt(Kazu0) += 1

                For ie1 = 0 To 19

                    Set_Put1_Teki1_1_Uw_V1_Val0_0_0(Kazu0, ie1)

                Next

                If ch_Teki1_1_Uw_V1_Val0_0_0_cnt(Kazu0) >= 200 Then

                    ch_Teki1_1_Uw_V1_Val0_0_0_cnt(Kazu0) = 0

                End If

            End If

            ' This block sits inside the m_Back_No test but outside the 28 to 32 range test.
            If Kazu0 = ch_Teki1_1_MAX Then

                ch_Teki1_1_Uw_V1_Val0_0_0_cnt(Kazu0) += 1

                For ie1 = 0 To 19

                    Set_Put1_Teki1_1_Uw_V1_Val0_0_0(Kazu0, ie1)

                Next

                ' Slot 19 launches at count 100 before this reset, so all 20 slots fire each
                ' cycle; the next slot 0 follows five calls later, keeping a steady five-call
                ' spacing.
                If ch_Teki1_1_Uw_V1_Val0_0_0_cnt(Kazu0) >= 100 Then

                    ch_Teki1_1_Uw_V1_Val0_0_0_cnt(Kazu0) = 0

                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Same steering as MovePtnTeki1_1_Ut_V1_Val1_0_0_n20_23, applied to the Uw arrays. It leaves
    ''' advancing drt to the caller and only wraps it at 301.
    ''' </summary>
    Public Sub MovePtnTeki1_1_Uw_V1_Val0_0_0_n20_23(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal Suuji1 As Integer)

        If ch_Teki1_1_Uw_V1_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_Uw_V1_Val0_0_0_drt(ie0, ie1) <= 10 Then
            ch_Teki1_1_Uw_V1_Val0_0_0_dr(ie0, ie1) = Suuji1 * Math.PI / 180
        End If
        If ch_Teki1_1_Uw_V1_Val0_0_0_drt(ie0, ie1) >= 11 And ch_Teki1_1_Uw_V1_Val0_0_0_drt(ie0, ie1) <= 300 Then
            ch_Teki1_1_Uw_V1_Val0_0_0_dr(ie0, ie1) -= 1 * Math.PI / 180
        End If
        If ch_Teki1_1_Uw_V1_Val0_0_0_drt(ie0, ie1) >= 301 Then
            ch_Teki1_1_Uw_V1_Val0_0_0_drt(ie0, ie1) = 0
        End If

    End Sub

End Class
