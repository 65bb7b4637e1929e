' Moves, draws, resets and launches shots kept in parallel two-dimensional arrays, indexed by the
' firing enemy (first index) and one of 20 shot slots (second index). The Val0 arrays are moved
' and drawn here. Each moving shot follows a per-frame angle schedule driven by its drt counter,
' and each step adds dx·cos(dr) and dy·sin(dr) to its position. The Val1 arrays are reset, counted
' and launched here: SetTeki1_1_Bw_D_V1_Val1_0_0 advances a per-enemy counter, Set_Put1 picks the
' slot due at that count, and PutTeki1_1_Bw_D_V1_Val1_0_0 places and activates it. MovePtn applies
' a separate two-phase steering pattern to one Val1 shot.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Advances every active Val0 shot by one frame: steers its angle dr from its drt timer, moves
    ''' it, retires it once it leaves the bounds, and tests it against the ch_Jiki1_1 box.
    ''' </summary>
    Public Sub MoveTeki1_1_Bw_D_V1_Val0_0_0()

        Dim ie0 As Integer
        Dim ie1 As Integer


        ' Covers every enemy index from 0 to ch_Teki1_1_MAX, while the steering blocks below act
        ' only on their own index ranges. Shots of any other index keep a fixed dr and still move,
        ' retire and collide.
        For ie0 = 0 To ch_Teki1_1_MAX

            For ie1 = 0 To 10 * 2 - 1

                ' Inactive slots are skipped entirely, so parked shots neither move nor collide.
                If ch_Teki1_1_Bw_D_V1_Val0_0_0_active(ie0, ie1) = 1 Then

                    ' Steering runs only while m_Back_No is 1 to 7. Otherwise dr stays as it is
                    ' and the shot flies straight.
                    If m_Back_No >= 1 And m_Back_No <= 7 Then
                        If ie0 >= 20 And ie0 <= ch_Teki1_1_Bkf1_1_Hn1_1_MAX Then
                            ' drt counts frames from 1. An index that falls in more than one of
                            ' the ranges below runs each matching block, so its drt advances more
                            ' than once per frame.
                            ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) += 1

                            ' Frames 1 to 3 hold the heading at 0 radians, which is a restart
                            ' point every cycle.
                            If ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) <= 3 Then
                                ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(ie0, ie1) = 0
                            End If

                            ' Frames 4 to 24 turn by π/20 per frame. The 21 steps add 21π/20,
                            ' about 189°.
                            If ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) >= 4 And ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) <= 24 Then
                                ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(ie0, ie1) += 360 / 360 * Math.PI / 20
                            End If

                            ' Frames 25 to 300 turn slowly by π/450 per frame. The 276 steps add
                            ' about 110°.
                            If ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) >= 25 And ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) <= 300 Then
                                ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(ie0, ie1) += 360 / 360 * Math.PI / 450
                            End If

                            ' At 301 the timer resets without touching dr. The next frame reads
                            ' drt = 1 and snaps dr back to 0, so one cycle lasts 301 frames.
                            If ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) >= 301 Then
                                ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) = 0
                            End If
                        End If
                    End If

                    If m_Back_No >= 1 And m_Back_No <= 7 Then
                        If ie0 = 27 Then
                            ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) += 1

                            If ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) <= 3 Then
                                ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(ie0, ie1) = 0
                            End If

                            ' Index 27 turns faster, by π/10 per frame over frames 4 to 14 (11
                            ' steps, 198°). Frames 15 to 24 match no block, so its heading holds
                            ' there.
                            If ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) >= 4 And ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) <= 14 Then
                                ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(ie0, ie1) += 360 / 360 * Math.PI / 10
                            End If

                            If ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) >= 25 And ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) <= 300 Then
                                ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(ie0, ie1) += 360 / 360 * Math.PI / 450
                            End If

                            If ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) >= 301 Then
                                ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) = 0
                            End If
                        End If
                    End If


                    If m_Back_No >= 1 And m_Back_No <= 7 Then
                        If ie0 >= 28 And ie0 <= 32 Then
                            ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) += 1

                            If ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) <= 3 Then
                                ' Indices 28 to 32 start at 40°. The 21 steps of 7° on frames 4 to
                                ' 24 bring them to 187° before the slow phase.
                                ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(ie0, ie1) = 40 * Math.PI / 180
                            End If

                            If ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) >= 4 And ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) <= 24 Then
                                ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(ie0, ie1) += 7 * Math.PI / 180
                            End If

                            If ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) >= 25 And ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) <= 300 Then
                                ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(ie0, ie1) += 360 / 360 * Math.PI / 450
                            End If

                            If ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) >= 301 Then
                                ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) = 0
                            End If
                        End If
                    End If

                    If m_Back_No >= 1 And m_Back_No <= 7 Then
                        If ie0 = ch_Teki1_1_MAX Then
                            ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) += 1

                            If ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) <= 3 Then
                                ' The last enemy's start angle depends on ch_Teki1_1_Rtk1_4. For
                                ' example, Rtk1_4 = 10 gives 10·3+40 = 70°, about 1.22 radians.
                                ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(ie0, ie1) = (ch_Teki1_1_Rtk1_4(ie0) * 3 + 40) * Math.PI / 180

                            End If

                            If ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) >= 4 And ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) <= 24 Then
                                ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(ie0, ie1) += 7 * Math.PI / 180
                            End If

                            If ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) >= 25 And ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) <= 300 Then
                                ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(ie0, ie1) += 360 / 360 * Math.PI / 450
                            End If

                            If ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) >= 301 Then
                                ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) = 0
                            End If
                        End If
                    End If

                    ' dx and dy are separate per-axis speeds. They scale cos and sin
                    ' independently, so the step follows dr exactly only when dx equals dy.
                    ch_Teki1_1_Bw_D_V1_Val0_0_0_x(ie0, ie1) += ch_Teki1_1_Bw_D_V1_Val0_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(ie0, ie1))
                    ch_Teki1_1_Bw_D_V1_Val0_0_0_y(ie0, ie1) += ch_Teki1_1_Bw_D_V1_Val0_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(ie0, ie1))

                    ' Leaving this box retires the shot. It is parked at (3830, 355) with zero
                    ' speed and marked inactive, which matches the state Init gives the Val1
                    ' slots.
                    If ch_Teki1_1_Bw_D_V1_Val0_0_0_x(ie0, ie1) <= -60 Or ch_Teki1_1_Bw_D_V1_Val0_0_0_x(ie0, ie1) >= 1340 Or ch_Teki1_1_Bw_D_V1_Val0_0_0_y(ie0, ie1) <= -600 Or ch_Teki1_1_Bw_D_V1_Val0_0_0_y(ie0, ie1) >= 1320 Then
                        ch_Teki1_1_Bw_D_V1_Val0_0_0_x(ie0, ie1) = 3830
                        ch_Teki1_1_Bw_D_V1_Val0_0_0_y(ie0, ie1) = 355
                        ch_Teki1_1_Bw_D_V1_Val0_0_0_dx(ie0, ie1) = 0
                        ch_Teki1_1_Bw_D_V1_Val0_0_0_dy(ie0, ie1) = 0
                        ch_Teki1_1_Bw_D_V1_Val0_0_0_active(ie0, ie1) = 0
                    End If

                    ' The hit test runs after the bounds check in the same pass, so a just-parked
                    ' shot is tested at its parked coordinates.
                    If ch_Teki1_1_Bw_D_V1_Val0_0_0_x(ie0, ie1) > 0 Then

                        ' The test only applies while ch_Jiki1_1_Active is 1 and ch_Jiki1_1_BonBon
                        ' is still 0, so a hit only sets the flag once.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box spans Px+30 to Px+70 horizontally and Py+20 to Py+40
                            ' vertically, a 40 by 20 area offset from the ch_Jiki1_1 origin. The
                            ' shot itself stays active after a hit.
                            If ch_Teki1_1_Bw_D_V1_Val0_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 30 And ch_Teki1_1_Bw_D_V1_Val0_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 70 Then
                                If ch_Teki1_1_Bw_D_V1_Val0_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_Bw_D_V1_Val0_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 40 Then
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
    ''' Draws each active Val0 shot whose bonbon flag is 0 onto CanvasWork. Each enemy range has its
    ''' own sprite, rotated to the shot's current heading, and draws nothing unless m_Back_No is 1
    ''' to 7.
    ''' </summary>
    Public Sub DisplayTeki1_1_Bw_D_V1_Val0_0_0(CanvasWork As Bitmap)

        Dim ie0 As Integer
        Dim ie1 As Integer

        Dim g As System.Drawing.Graphics
        Dim m As Drawing.Drawing2D.Matrix

        If m_Back_No >= 1 And m_Back_No <= 7 Then

            ' The enemy ranges match the steering groups in MoveTeki1_1_Bw_D_V1_Val0_0_0. An index
            ' inside more than one range is drawn once per range.
            For ie0 = 20 To ch_Teki1_1_Bkf1_1_Hn1_1_MAX

                For ie1 = 0 To 10 * 2 - 1

                    If ch_Teki1_1_Bw_D_V1_Val0_0_0_active(ie0, ie1) = 1 Then
                        If ch_Teki1_1_Bw_D_V1_Val0_0_0_bonbon(ie0, ie1) = 0 Then

                            m = New Drawing.Drawing2D.Matrix()

                            ' The rotation is 180° plus dr converted to degrees, rounded by CInt
                            ' to whole degrees. It pivots on the shot's own position so the sprite
                            ' turns in place; dr = π/2, for example, gives 270°.
                            m.RotateAt(CInt(180 + ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(ch_Teki1_1_Bw_D_V1_Val0_0_0_x(ie0, ie1), ch_Teki1_1_Bw_D_V1_Val0_0_0_y(ie0, ie1)))

                            ' Each shot gets its own Graphics, which starts without a transform.
                            ' This keeps one shot's rotation from carrying over to the next.
                            g = Graphics.FromImage(CanvasWork)

                            g.Transform = m

                            ' The 40 by 12 source image is drawn centred on (x, y) by offsetting
                            ' half its width and height.
                            g.DrawImage(PicSt1_Ks_Zak0_1_Val01.Image, New Rectangle(New Point(ch_Teki1_1_Bw_D_V1_Val0_0_0_x(ie0, ie1) - 20, ch_Teki1_1_Bw_D_V1_Val0_0_0_y(ie0, ie1) - 6), New Size(40, 12)), New Rectangle(New Point(0, 0), New Size(40, 12)), GraphicsUnit.Pixel)


                            ' A stf value of exactly 100 adds a 24 by 24 overlay. Its left edge
                            ' sits at x−5 and it is centred vertically.
                            If ch_Teki1_1_Bw_D_V1_Val0_0_0_stf(ie0, ie1) = 100 Then

                                g.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_Bw_D_V1_Val0_0_0_x(ie0, ie1) - 17 + 12, ch_Teki1_1_Bw_D_V1_Val0_0_0_y(ie0, ie1) - 12), New Size(24, 24)), New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)

                                ' Clearing stf after drawing shows the overlay for a single frame
                                ' until stf is set to 100 again.
                                ch_Teki1_1_Bw_D_V1_Val0_0_0_stf(ie0, ie1) = 0
                            End If
                            ' Both the Graphics and the Matrix are disposed per shot, since a new
                            ' pair is created on every pass.
                            g.Dispose()
                            m.Dispose()
                        End If
                    End If
                Next ie1
            Next ie0

            For ie0 = 27 To 27

                For ie1 = 0 To 10 * 2 - 1

                    If ch_Teki1_1_Bw_D_V1_Val0_0_0_active(ie0, ie1) = 1 Then
                        If ch_Teki1_1_Bw_D_V1_Val0_0_0_bonbon(ie0, ie1) = 0 Then

                            m = New Drawing.Drawing2D.Matrix()

                            m.RotateAt(CInt(180 + ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(ch_Teki1_1_Bw_D_V1_Val0_0_0_x(ie0, ie1), ch_Teki1_1_Bw_D_V1_Val0_0_0_y(ie0, ie1)))

                            g = Graphics.FromImage(CanvasWork)

                            g.Transform = m

                            ' Index 27 uses a 30 by 10 sprite, centred the same way.
                            g.DrawImage(PicSt1_Ks_Zak0_0_Op0_1_Val02.Image, New Rectangle(New Point(ch_Teki1_1_Bw_D_V1_Val0_0_0_x(ie0, ie1) - 15, ch_Teki1_1_Bw_D_V1_Val0_0_0_y(ie0, ie1) - 5), New Size(30, 10)), New Rectangle(New Point(0, 0), New Size(30, 10)), GraphicsUnit.Pixel)

                            If ch_Teki1_1_Bw_D_V1_Val0_0_0_stf(ie0, ie1) = 100 Then

                                g.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_Bw_D_V1_Val0_0_0_x(ie0, ie1) - 17 + 12, ch_Teki1_1_Bw_D_V1_Val0_0_0_y(ie0, ie1) - 12), New Size(24, 24)), New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)

                                ch_Teki1_1_Bw_D_V1_Val0_0_0_stf(ie0, ie1) = 0
                            End If
                            g.Dispose()
                            m.Dispose()
                        End If
                    End If
                Next ie1
            Next ie0

            For ie0 = 28 To 32

                For ie1 = 0 To 10 * 2 - 1

                    If ch_Teki1_1_Bw_D_V1_Val0_0_0_active(ie0, ie1) = 1 Then
                        If ch_Teki1_1_Bw_D_V1_Val0_0_0_bonbon(ie0, ie1) = 0 Then

                            m = New Drawing.Drawing2D.Matrix()

                            m.RotateAt(CInt(180 + ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(ch_Teki1_1_Bw_D_V1_Val0_0_0_x(ie0, ie1), ch_Teki1_1_Bw_D_V1_Val0_0_0_y(ie0, ie1)))

                            g = Graphics.FromImage(CanvasWork)

                            g.Transform = m

                            ' Indices 28 to 32 use a 46 by 18 sprite.
                            g.DrawImage(PicSt1_Ks_Zak1_1_Val02.Image, New Rectangle(New Point(ch_Teki1_1_Bw_D_V1_Val0_0_0_x(ie0, ie1) - 23, ch_Teki1_1_Bw_D_V1_Val0_0_0_y(ie0, ie1) - 9), New Size(46, 18)), New Rectangle(New Point(0, 0), New Size(46, 18)), GraphicsUnit.Pixel)

                            If ch_Teki1_1_Bw_D_V1_Val0_0_0_stf(ie0, ie1) = 100 Then

                                g.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_Bw_D_V1_Val0_0_0_x(ie0, ie1) - 17 + 12, ch_Teki1_1_Bw_D_V1_Val0_0_0_y(ie0, ie1) - 12), New Size(24, 24)), New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)

                                ch_Teki1_1_Bw_D_V1_Val0_0_0_stf(ie0, ie1) = 0
                            End If
                            g.Dispose()
                            m.Dispose()
                        End If
                    End If
                Next ie1
            Next ie0

            ' The last enemy index uses a 44 by 14 sprite, drawn through its own local Graphics
            ' and Matrix.
            For ie0 = ch_Teki1_1_MAX To ch_Teki1_1_MAX

                For ie1 = 0 To 10 * 2 - 1

                    If ch_Teki1_1_Bw_D_V1_Val0_0_0_active(ie0, ie1) = 1 Then
                        If ch_Teki1_1_Bw_D_V1_Val0_0_0_bonbon(ie0, ie1) = 0 Then

                            Dim m1 As Drawing.Drawing2D.Matrix
                            Dim g1 As System.Drawing.Graphics


                            m1 = New Drawing.Drawing2D.Matrix()

                            m1.RotateAt(CInt(180 + ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(ch_Teki1_1_Bw_D_V1_Val0_0_0_x(ie0, ie1), ch_Teki1_1_Bw_D_V1_Val0_0_0_y(ie0, ie1)))

                            g1 = Graphics.FromImage(CanvasWork)

                            g1.Transform = m1

                            g1.DrawImage(PicSt1_Fbs0_9_Val00.Image, New Rectangle(New Point(ch_Teki1_1_Bw_D_V1_Val0_0_0_x(ie0, ie1) - 22, ch_Teki1_1_Bw_D_V1_Val0_0_0_y(ie0, ie1) - 7), New Size(44, 14)), New Rectangle(New Point(0, 0), New Size(44, 14)), GraphicsUnit.Pixel)

                            If ch_Teki1_1_Bw_D_V1_Val0_0_0_stf(ie0, ie1) = 100 Then

                                g1.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_Bw_D_V1_Val0_0_0_x(ie0, ie1) - 17 + 12, ch_Teki1_1_Bw_D_V1_Val0_0_0_y(ie0, ie1) - 12), New Size(24, 24)), New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)

                                ch_Teki1_1_Bw_D_V1_Val0_0_0_stf(ie0, ie1) = 0
                            End If
                            g1.Dispose()
                            m1.Dispose()
                        End If
                    End If
                Next ie1
            Next ie0
        End If

    End Sub


    ''' <summary>
    ''' Returns every Val1 slot of every enemy to the parked, inactive state and zeroes each enemy's
    ''' launch counter. This must run before Set or Put rely on the arrays.
    ''' </summary>
    Public Sub InitTeki1_1_Bw_D_V1_Val1_0_0()
        Dim ie0 As Integer
        Dim ie1 As Integer

        For ie0 = 0 To ch_Teki1_1_MAX

            For ie1 = 0 To 10 * 2 - 1

                ' Parked shots sit at (3830, 355) with zero speed, the same spot retired Val0
                ' shots are moved to.
                ch_Teki1_1_Bw_D_V1_Val1_0_0_x(ie0, ie1) = 3830
                ch_Teki1_1_Bw_D_V1_Val1_0_0_y(ie0, ie1) = 355

                ch_Teki1_1_Bw_D_V1_Val1_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_Bw_D_V1_Val1_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_Bw_D_V1_Val1_0_0_dr(ie0, ie1) = 0

                ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(ie0, ie1) = 0

                ch_Teki1_1_Bw_D_V1_Val1_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_Bw_D_V1_Val1_0_0_stf(ie0, ie1) = 0

                ch_Teki1_1_Bw_D_V1_Val1_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_Bw_D_V1_Val1_0_0_bonbon_cnt(ie0, ie1) = 0

                ch_Teki1_1_Bw_D_V1_Val1_0_0_active(ie0, ie1) = 0

            Next ie1

            ' The per-enemy counter drives which slot SetTeki1_1_Bw_D_V1_Val1_0_0 launches next.
            ch_Teki1_1_Bw_D_V1_Val1_0_0_cnt(ie0) = 0

        Next ie0

    End Sub


    ''' <summary>
    ''' Launches one Val1 shot from enemy Kazu0 into slot Kazu1, placing it relative to that enemy's
    ''' ch_Teki1_1_Px and ch_Teki1_1_Py according to its index range.
    ''' </summary>
    Public Sub PutTeki1_1_Bw_D_V1_Val1_0_0(Kazu0 As Integer, Kazu1 As Integer)

        ' An active slot is left alone, so a shot still in flight is never restarted. That slot's
        ' turn in the schedule is simply skipped.
        If ch_Teki1_1_Bw_D_V1_Val1_0_0_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No >= 1 And m_Back_No <= 7 Then
                If Kazu0 >= 28 And Kazu0 <= 32 Then
                    ' Simplified, x = Px + 141 − V4_Val0_0_0_MAX and y = Py + 40 +
                    ' V4_Val0_0_0_MAX. The same constant shifts the point left and down by equal
                    ' amounts.
                    ch_Teki1_1_Bw_D_V1_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 - ch_Teki1_1_V4_Val0_0_0_MAX + 24 + 24 + 158
                    ch_Teki1_1_Bw_D_V1_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 30 + 22 + 29 + 19 + ch_Teki1_1_V4_Val0_0_0_MAX
                    ch_Teki1_1_Bw_D_V1_Val1_0_0_dx(Kazu0, Kazu1) = 12
                    ch_Teki1_1_Bw_D_V1_Val1_0_0_dy(Kazu0, Kazu1) = 12
                    ch_Teki1_1_Bw_D_V1_Val1_0_0_dr(Kazu0, Kazu1) = 0
                End If
                If Kazu0 >= 33 And Kazu0 <= 36 Then
                    ' Simplified, x = Px + 66 − 2·Rt1_2(Kazu0) and y = Py + 41 + 2·Rt1_3(Kazu0).
                    ch_Teki1_1_Bw_D_V1_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 54 + 20 - 2 * ch_Teki1_1_Rt1_2(Kazu0) + 62 + 43
                    ch_Teki1_1_Bw_D_V1_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 26 - 20 + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 12 + 28
                    ch_Teki1_1_Bw_D_V1_Val1_0_0_dx(Kazu0, Kazu1) = 12
                    ch_Teki1_1_Bw_D_V1_Val1_0_0_dy(Kazu0, Kazu1) = 12
                    ch_Teki1_1_Bw_D_V1_Val1_0_0_dr(Kazu0, Kazu1) = 0
                End If
                If Kazu0 = ch_Teki1_1_MAX Then
                    ' The shot starts on a circle of radius 110 around (Px+83, Py+62), at angle
                    ' 30° + 3·Rtk1_4°. With Rtk1_4 = 20 the angle is 90°, giving (Px+83, Py+172).
                    ' It moves at speed 24 rather than 12.
                    ch_Teki1_1_Bw_D_V1_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 18 + 90 + 110 * Math.Cos(Math.PI / 6 + ch_Teki1_1_Rtk1_4(Kazu0) * 3 * Math.PI / 180)
                    ch_Teki1_1_Bw_D_V1_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 + 25 - 13 + 70 + 110 * Math.Sin(Math.PI / 6 + ch_Teki1_1_Rtk1_4(Kazu0) * 3 * Math.PI / 180)
                    ch_Teki1_1_Bw_D_V1_Val1_0_0_dx(Kazu0, Kazu1) = 24
                    ch_Teki1_1_Bw_D_V1_Val1_0_0_dy(Kazu0, Kazu1) = 24
                    ch_Teki1_1_Bw_D_V1_Val1_0_0_dr(Kazu0, Kazu1) = 0
                End If
            End If
            ' These fields are set for every launch. An index or m_Back_No matching none of the
            ' branches above still becomes active with whatever position and speed the slot
            ' already held.
            ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(Kazu0, Kazu1) = 0

            ch_Teki1_1_Bw_D_V1_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ' The overlay flag starts at 1 for new shots.
            ch_Teki1_1_Bw_D_V1_Val1_0_0_stf(Kazu0, Kazu1) = 1

            ch_Teki1_1_Bw_D_V1_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Bw_D_V1_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

            ch_Teki1_1_Bw_D_V1_Val1_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub


    ''' <summary>
    ''' Launches slot ie1 only when enemy Kazu0's counter equals 5 + 5·ie1. Slot 0 fires at count 5,
    ''' slot 1 at 10, and slot 19 at 100.
    ''' </summary>
    Public Sub Set_Put1_Teki1_1_Bw_D_V1_Val1_0_0(Kazu0 As Integer, ie1 As Integer)
        If ch_Teki1_1_Bw_D_V1_Val1_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then
            PutTeki1_1_Bw_D_V1_Val1_0_0(Kazu0, ie1)
        End If
    End Sub


    ''' <summary>
    ''' Steps the launch schedule for one enemy by one tick. The counter advances and the one slot
    ''' whose turn it is gets launched. Indices 28 to 36 and the last index use different cycle
    ''' lengths.
    ''' </summary>
    Public Sub SetTeki1_1_Bw_D_V1_Val1_0_0(Kazu0 As Integer)

        Dim ie1 As Integer


        If m_Back_No >= 1 And m_Back_No <= 7 Then
            If Kazu0 >= 28 And Kazu0 <= 32 Or Kazu0 >= 33 And Kazu0 <= 36 Then

                ' The counter is incremented before the slot scan, so the first launch happens on
                ' the fifth call after a reset.
                ch_Teki1_1_Bw_D_V1_Val1_0_0_cnt(Kazu0) += 1

                ' At most one slot matches any given count, so each call launches no more than one
                ' shot.
                For ie1 = 0 To 10 * 2 - 1

                    Set_Put1_Teki1_1_Bw_D_V1_Val1_0_0(Kazu0, ie1)

                Next ie1

                ' Slots fire at counts 5 to 100, then nothing fires from 101 to 199. The reset at
                ' 200 gives a 200-call cycle with a pause between volleys.
                If ch_Teki1_1_Bw_D_V1_Val1_0_0_cnt(Kazu0) >= 200 Then
                    ch_Teki1_1_Bw_D_V1_Val1_0_0_cnt(Kazu0) = 0
                End If

            End If
        End If


        If m_Back_No >= 1 And m_Back_No <= 7 Then
            If Kazu0 = ch_Teki1_1_MAX Then

                ch_Teki1_1_Bw_D_V1_Val1_0_0_cnt(Kazu0) += 1

                For ie1 = 0 To 10 * 2 - 1

                    Set_Put1_Teki1_1_Bw_D_V1_Val1_0_0(Kazu0, ie1)

                Next ie1

                ' The reset at 100 comes after the scan, so slot 19 still fires at count 100. The
                ' next call then starts again at 1, firing volleys back to back every 100 calls.
                If ch_Teki1_1_Bw_D_V1_Val1_0_0_cnt(Kazu0) >= 100 Then
                    ch_Teki1_1_Bw_D_V1_Val1_0_0_cnt(Kazu0) = 0
                End If

            End If
        End If

    End Sub


    ''' <summary>
    ''' Steers one Val1 shot by its drt timer: it holds a fixed heading of Suuji1 degrees, then
    ''' turns steadily. drt is not advanced here, so the caller must step it each frame for the
    ''' pattern to progress.
    ''' </summary>
    Public Sub MovePtnTeki1_1_Bw_D_V1_Val1_0_0_n20_23(ie0 As Integer, ie1 As Integer, Suuji1 As Integer)

        If ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(ie0, ie1) <= 10 Then
            ' Frames 1 to 10 hold the heading at Suuji1 degrees, converted to radians.
            ch_Teki1_1_Bw_D_V1_Val1_0_0_dr(ie0, ie1) = Suuji1 * Math.PI / 180
        End If

        If ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(ie0, ie1) >= 11 And ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(ie0, ie1) <= 300 Then
            ' Frames 11 to 300 reduce the angle by 1° per frame. The 290 steps take Suuji1 = 90
            ' down to −200°, the same direction as 160°.
            ch_Teki1_1_Bw_D_V1_Val1_0_0_dr(ie0, ie1) -= 360 / 360 * Math.PI / 180
        End If

        ' At 301 the timer resets, and the next cycle starts again at Suuji1 degrees once drt
        ' reaches 1.
        If ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(ie0, ie1) >= 301 Then
            ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(ie0, ie1) = 0
        End If

    End Sub

End Class
