' Moves, draws and launches two pools of enemy shots stored in form-level arrays indexed by enemy
' slot X0 and shot slot X1, where X1 runs 0 to 59 as three groups of 20. For the Val0_0_0 pool,
' MoveTeki1_1_V3_Val0_0_0 advances each active shot's timer, picks a heading pattern by X0 range
' and X1 group, steps the position, parks shots that leave the field and tests hits on the player.
' DisplayTeki1_1_V3_Val0_0_0 then draws those shots rotated to their headings. For the Val1_0_0
' pool, InitTeki1_1_V3_Val1_0_0 clears all slots, SetTeki1_1_V3_Val1_0_0 counts frames and
' launches volleys of three through PutTeki1_1_V3_Val1_0_0, and MoveTeki1_1_V3_Val1_0_0 steers and
' moves them.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turning pattern driven by the per-shot timer drt, which the caller advances before each
    ''' call. On ticks 1 to 5 the heading dr is set to Suuji1 degrees in radians. On ticks 6 to 300
    ''' dr falls by 1.6 degrees per call. At 301 the timer returns to 0, so the cycle restarts.
    ''' Example: Suuji1 = 180 gives dr = π, and the 295 turning ticks then rotate it by 472 degrees
    ''' in all.
    ''' </summary>
    Public Sub MovePtnTeki1_1_V3_Val0_0_0_n56(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal Suuji1 As Integer)

        If ch_Teki1_1_V3_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V3_Val0_0_0_drt(ie0, ie1) <= 5 Then
            ch_Teki1_1_V3_Val0_0_0_dr(ie0, ie1) = Suuji1 * Math.PI / 180.0#
        End If

        ' Because dr shrinks while x follows cos and y follows sin on a y-down bitmap, the shot
        ' curls counter-clockwise on screen.
        If ch_Teki1_1_V3_Val0_0_0_drt(ie0, ie1) >= 6 And ch_Teki1_1_V3_Val0_0_0_drt(ie0, ie1) <= 300 Then
            ch_Teki1_1_V3_Val0_0_0_dr(ie0, ie1) -= 1.6# * Math.PI / 180.0#
        End If

        ' At 301 dr keeps its last value for this frame. The caller's next increment brings drt to
        ' 1, which snaps dr back to Suuji1.
        If ch_Teki1_1_V3_Val0_0_0_drt(ie0, ie1) >= 301 Then
            ch_Teki1_1_V3_Val0_0_0_drt(ie0, ie1) = 0
        End If

    End Sub

    ''' <summary>
    ''' Per-frame update for every active Val0_0_0 shot. Each slot's timer and heading pattern
    ''' depend on its enemy slot X0 and its group of 20 within X1. The shot then moves along its
    ''' heading, is parked and deactivated once outside the field, and, while its x is positive, is
    ''' tested against the player's hit box. DisplayTeki1_1_V3_Val0_0_0 draws from the positions and
    ''' headings written here.
    ''' </summary>
    Public Sub MoveTeki1_1_V3_Val0_0_0()

        Dim X0 As Integer

        For X0 = 0 To ch_Teki1_1_MAX
            Dim X1 As Integer

            For X1 = 0 To 59

                ' Inactive slots are skipped entirely, so parked shots keep their parked position
                ' and zero speeds.
                If ch_Teki1_1_V3_Val0_0_0_active(X0, X1) = 1 Then

                    ' The range blocks below are separate Ifs, not ElseIf. A slot whose X0 matches
                    ' several of them has drt advanced once per matching block in the same frame,
                    ' and each matching block calls its pattern in turn.
                    If m_Back_No >= 1 And m_Back_No <= 7 And (X0 >= 20 And X0 <= ch_Teki1_1_Bkf1_1_Hn1_1_MAX) Then
                        ch_Teki1_1_V3_Val0_0_0_drt(X0, X1) += 1
                        ' X1 is split into groups 0-19, 20-39 and 40-59, each with its own third
                        ' argument: here 180, 188 and 196.
                        If X1 >= 0 And X1 <= 19 Then
                            MovePtnTeki1_1_V3_Val0_0_0_n24_25(X0, X1, 180 + 0)
                        End If
                        If X1 >= 20 And X1 <= 39 Then
                            MovePtnTeki1_1_V3_Val0_0_0_n24_25(X0, X1, 180 + 8)
                        End If
                        If X1 >= 40 And X1 <= 59 Then
                            MovePtnTeki1_1_V3_Val0_0_0_n24_25(X0, X1, 180 + 16)
                        End If
                    End If

                    ' Slots 24-27 and 35-36 use 180, 188 and 172, so the second and third groups
                    ' sit 8 either side of 180.
                    If m_Back_No >= 1 And m_Back_No <= 7 And (X0 >= 24 And X0 <= 27 Or X0 >= 35 And X0 <= 36) Then
                        ch_Teki1_1_V3_Val0_0_0_drt(X0, X1) += 1
                        If X1 >= 0 And X1 <= 19 Then
                            MovePtnTeki1_1_V3_Val0_0_0_n24_25(X0, X1, 180 + 0)
                        End If
                        If X1 >= 20 And X1 <= 39 Then
                            MovePtnTeki1_1_V3_Val0_0_0_n24_25(X0, X1, 180 + 8)
                        End If
                        If X1 >= 40 And X1 <= 59 Then
                            MovePtnTeki1_1_V3_Val0_0_0_n24_25(X0, X1, 180 - 8)
                        End If
                    End If

                    ' Slots 37-41 use 225, 235 and 215. Slots 42-46 below use 135, 145 and 125, so
                    ' the two sets lie 45 either side of 180.
                    If m_Back_No >= 1 And m_Back_No <= 7 And (X0 >= 37 And X0 <= 41) Then
                        ch_Teki1_1_V3_Val0_0_0_drt(X0, X1) += 1
                        If X1 >= 0 And X1 <= 19 Then
                            MovePtnTeki1_1_V3_Val0_0_0_n24_25(X0, X1, 180 + 45)
                        End If
                        If X1 >= 20 And X1 <= 39 Then
                            MovePtnTeki1_1_V3_Val0_0_0_n24_25(X0, X1, 180 + 55)
                        End If
                        If X1 >= 40 And X1 <= 59 Then
                            MovePtnTeki1_1_V3_Val0_0_0_n24_25(X0, X1, 180 + 35)
                        End If
                    End If

                    If m_Back_No >= 1 And m_Back_No <= 7 And (X0 >= 42 And X0 <= 46) Then
                        ch_Teki1_1_V3_Val0_0_0_drt(X0, X1) += 1
                        If X1 >= 0 And X1 <= 19 Then
                            MovePtnTeki1_1_V3_Val0_0_0_n24_25(X0, X1, 180 - 45)
                        End If
                        If X1 >= 20 And X1 <= 39 Then
                            MovePtnTeki1_1_V3_Val0_0_0_n24_25(X0, X1, 180 - 35)
                        End If
                        If X1 >= 40 And X1 <= 59 Then
                            MovePtnTeki1_1_V3_Val0_0_0_n24_25(X0, X1, 180 - 55)
                        End If
                    End If

                    ' Only the last enemy slot uses the shown turning pattern n56. Its start value
                    ' is 180, 190 or 170 minus that slot's ch_Teki1_1_Rtk1_4 entry. For example,
                    ' an entry of 20 starts the first group at 160 degrees, about 2.79 rad.
                    If m_Back_No >= 1 And m_Back_No <= 7 And (X0 = ch_Teki1_1_MAX) Then
                        ch_Teki1_1_V3_Val0_0_0_drt(X0, X1) += 1
                        If X1 >= 0 And X1 <= 19 Then
                            MovePtnTeki1_1_V3_Val0_0_0_n56(X0, X1, 180 - ch_Teki1_1_Rtk1_4(X0))
                        End If
                        If X1 >= 20 And X1 <= 39 Then
                            MovePtnTeki1_1_V3_Val0_0_0_n56(X0, X1, 180 + 10 - ch_Teki1_1_Rtk1_4(X0))
                        End If
                        If X1 >= 40 And X1 <= 59 Then
                            MovePtnTeki1_1_V3_Val0_0_0_n56(X0, X1, 180 - 10 - ch_Teki1_1_Rtk1_4(X0))
                        End If
                    End If

                    ' Position step: dx scales cos and dy scales sin of the heading. With dx = dy
                    ' = 16 and dr = π, the shot moves 16 pixels left and, since sin π is about 0,
                    ' essentially not at all vertically.
                    ch_Teki1_1_V3_Val0_0_0_x(X0, X1) += ch_Teki1_1_V3_Val0_0_0_dx(X0, X1) * Math.Cos(ch_Teki1_1_V3_Val0_0_0_dr(X0, X1))
                    ch_Teki1_1_V3_Val0_0_0_y(X0, X1) += ch_Teki1_1_V3_Val0_0_0_dy(X0, X1) * Math.Sin(ch_Teki1_1_V3_Val0_0_0_dr(X0, X1))


                    ' The field runs from x -60 to 1340 (840+420+80) and from y -600 to 1320
                    ' (840+420+60). Touching or crossing any edge parks the shot at (3830, 355)
                    ' with zero speed and frees the slot for reuse.
                    If ch_Teki1_1_V3_Val0_0_0_x(X0, X1) <= -60 Or ch_Teki1_1_V3_Val0_0_0_x(X0, X1) >= 840 + 420 + 80 Or ch_Teki1_1_V3_Val0_0_0_y(X0, X1) <= -600 Or ch_Teki1_1_V3_Val0_0_0_y(X0, X1) >= 840 + 420 + 60 Then
                        ch_Teki1_1_V3_Val0_0_0_x(X0, X1) = 420 * 9 + 50
                        ch_Teki1_1_V3_Val0_0_0_y(X0, X1) = 355
                        ch_Teki1_1_V3_Val0_0_0_dx(X0, X1) = 0
                        ch_Teki1_1_V3_Val0_0_0_dy(X0, X1) = 0
                        ch_Teki1_1_V3_Val0_0_0_active(X0, X1) = 0
                    End If

                    ' The hit test uses the position after this frame's move and any parking, and
                    ' runs only for positive x.
                    If ch_Teki1_1_V3_Val0_0_0_x(X0, X1) > 0 Then

                        ' The test runs only while the ship is active and not yet marked destroyed.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then

                            ' The hit box is 40 wide and 20 tall, spanning (Px+30, Py+20) to
                            ' (Px+70, Py+40), edges included. A shot at (Px+50, Py+30) hits; one
                            ' at (Px+71, Py+30) does not.
                            If ch_Teki1_1_V3_Val0_0_0_x(X0, X1) >= ch_Jiki1_1_Px + 30 And ch_Teki1_1_V3_Val0_0_0_x(X0, X1) <= ch_Jiki1_1_Px + 70 Then

                                If ch_Teki1_1_V3_Val0_0_0_y(X0, X1) >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_V3_Val0_0_0_y(X0, X1) <= ch_Jiki1_1_Py + 40 Then

                                    ' A hit only marks the player; the shot stays active and keeps
                                    ' moving. While the flag stays 1, no further shot is tested.
                                    ch_Jiki1_1_BonBon = 1

                                End If
                            End If
                        End If
                    End If

                End If

            Next X1

        Next X0

    End Sub

    ''' <summary>
    ''' Draws Val0_0_0 shots onto CanvasWork, only on backgrounds 1 to 7. Five loops over fixed X0
    ''' ranges each pick a sprite and size. Every active shot whose bonbon flag is 0 is drawn
    ''' through a rotation about its own position. Later loops draw over earlier ones, and a slot
    ''' whose X0 falls in two ranges is drawn by both loops.
    ''' </summary>
    Public Sub DisplayTeki1_1_V3_Val0_0_0(ByVal CanvasWork As Bitmap)

        If m_Back_No >= 1 And m_Back_No <= 7 Then
            Dim X0 As Integer

            For X0 = 20 To ch_Teki1_1_Bkf1_1_Hn1_1_MAX
                Dim X1 As Integer

                For X1 = 0 To 59

                    If ch_Teki1_1_V3_Val0_0_0_active(X0, X1) = 1 Then

                        ' Shots with a nonzero bonbon flag are not drawn, even while active.
                        If ch_Teki1_1_V3_Val0_0_0_bonbon(X0, X1) = 0 Then

                            Dim canvasMat = New System.Drawing.Drawing2D.Matrix()
                            ' The rotation is 180 degrees plus dr converted from radians, rounded
                            ' by CInt to whole degrees. For example, dr = π gives 360, the same as
                            ' no turn, and dr = 3π/2 gives 450, a 90-degree turn. The pivot is
                            ' also rounded to whole pixels.
                            canvasMat.RotateAt(CInt(180 + ch_Teki1_1_V3_Val0_0_0_dr(X0, X1) * 180.0# / Math.PI), New Point(CInt(ch_Teki1_1_V3_Val0_0_0_x(X0, X1)), CInt(ch_Teki1_1_V3_Val0_0_0_y(X0, X1))))

                            ' A new Graphics is opened for each shot so it can carry that shot's
                            ' transform. Both it and the Matrix are disposed once the shot is
                            ' drawn.
                            Dim DisplayGmen As Graphics
                            DisplayGmen = Graphics.FromImage(CanvasWork)
                            ' The 34 × 10 image is placed at (x-17, y-5) so it is centred on the
                            ' rotation pivot.
                            DisplayGmen.Transform = canvasMat
                            'System.Drawing.Rectangle(x, y, width, height)
                            DisplayGmen.DrawImage(PicSt1_Ks_Zak0_4_Val00.Image, New System.Drawing.Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V3_Val0_0_0_x(X0, X1) - 17), CInt(ch_Teki1_1_V3_Val0_0_0_y(X0, X1) - 5)), New System.Drawing.Size(34, 10)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(34, 10)), GraphicsUnit.Pixel)

                            ' stf = 100 requests a 24 × 24 overlay at (x-5, y-12) under the same
                            ' rotation. Clearing stf straight after means it appears for this one
                            ' frame each time stf is set to 100.
                            If ch_Teki1_1_V3_Val0_0_0_stf(X0, X1) = 100 Then
                                'System.Drawing.Rectangle(x, y, width, height)
                                DisplayGmen.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New System.Drawing.Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V3_Val0_0_0_x(X0, X1) - 17 + 12), CInt(ch_Teki1_1_V3_Val0_0_0_y(X0, X1) - 12)), New System.Drawing.Size(24, 24)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(24, 24)), GraphicsUnit.Pixel)
                                ch_Teki1_1_V3_Val0_0_0_stf(X0, X1) = 0
                            End If
                            DisplayGmen.Dispose()
                            canvasMat.Dispose()

                        End If

                    End If

                Next X1

            Next X0

            ' Slots 24 and 25 draw a 50 × 20 image at (x-25, y-10); slots 26 and 27 draw a 36 × 16
            ' image at (x-18, y-8). Both are centred on the pivot.
            For X0 = 24 To 27
                Dim X1 As Integer

                For X1 = 0 To 59

                    If ch_Teki1_1_V3_Val0_0_0_active(X0, X1) = 1 Then

                        If ch_Teki1_1_V3_Val0_0_0_bonbon(X0, X1) = 0 Then


                            Dim canvasMat = New System.Drawing.Drawing2D.Matrix()
                            canvasMat.RotateAt(CInt(180 + ch_Teki1_1_V3_Val0_0_0_dr(X0, X1) * 180.0# / Math.PI), New Point(CInt(ch_Teki1_1_V3_Val0_0_0_x(X0, X1)), CInt(ch_Teki1_1_V3_Val0_0_0_y(X0, X1))))

                            Dim DisplayGmen As Graphics
                            DisplayGmen = Graphics.FromImage(CanvasWork)
                            DisplayGmen.Transform = canvasMat
                            'System.Drawing.Rectangle(x, y, width, height)
                            If X0 = 24 Or X0 = 25 Then
                                DisplayGmen.DrawImage(PicSt1_Ks_Zak0_0_Op0_1_Val00.Image, New System.Drawing.Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V3_Val0_0_0_x(X0, X1) - 25), CInt(ch_Teki1_1_V3_Val0_0_0_y(X0, X1) - 10)), New System.Drawing.Size(50, 20)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(50, 20)), GraphicsUnit.Pixel)
                            End If

                            If X0 = 26 Or X0 = 27 Then
                                DisplayGmen.DrawImage(PicSt1_Ks_Zak0_0_Op0_1_Val01.Image, New System.Drawing.Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V3_Val0_0_0_x(X0, X1) - 18), CInt(ch_Teki1_1_V3_Val0_0_0_y(X0, X1) - 8)), New System.Drawing.Size(36, 16)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(36, 16)), GraphicsUnit.Pixel)
                            End If

                            If ch_Teki1_1_V3_Val0_0_0_stf(X0, X1) = 100 Then
                                'System.Drawing.Rectangle(x, y, width, height)
                                DisplayGmen.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New System.Drawing.Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V3_Val0_0_0_x(X0, X1) - 17 + 12), CInt(ch_Teki1_1_V3_Val0_0_0_y(X0, X1) - 12)), New System.Drawing.Size(24, 24)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(24, 24)), GraphicsUnit.Pixel)
                                ch_Teki1_1_V3_Val0_0_0_stf(X0, X1) = 0
                            End If
                            DisplayGmen.Dispose()
                            canvasMat.Dispose()

                        End If

                    End If

                Next X1

            Next X0

            ' Slots 35-36 and, in the next loop, 37-46 share one 38 × 16 sprite centred at (x-19,
            ' y-8).
            For X0 = 35 To 36
                Dim X1 As Integer

                For X1 = 0 To 59

                    If ch_Teki1_1_V3_Val0_0_0_active(X0, X1) = 1 Then

                        If ch_Teki1_1_V3_Val0_0_0_bonbon(X0, X1) = 0 Then


                            Dim canvasMat = New System.Drawing.Drawing2D.Matrix()
                            canvasMat.RotateAt(CInt(180 + ch_Teki1_1_V3_Val0_0_0_dr(X0, X1) * 180.0# / Math.PI), New Point(CInt(ch_Teki1_1_V3_Val0_0_0_x(X0, X1)), CInt(ch_Teki1_1_V3_Val0_0_0_y(X0, X1))))

                            Dim DisplayGmen As Graphics
                            DisplayGmen = Graphics.FromImage(CanvasWork)
                            DisplayGmen.Transform = canvasMat
                            'System.Drawing.Rectangle(x, y, width, height)

                            DisplayGmen.DrawImage(PicSt1_Ks_Zak1_0_Op0_1_Val04.Image, New System.Drawing.Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V3_Val0_0_0_x(X0, X1) - 19), CInt(ch_Teki1_1_V3_Val0_0_0_y(X0, X1) - 8)), New System.Drawing.Size(38, 16)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(38, 16)), GraphicsUnit.Pixel)

                            If ch_Teki1_1_V3_Val0_0_0_stf(X0, X1) = 100 Then
                                'System.Drawing.Rectangle(x, y, width, height)
                                DisplayGmen.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New System.Drawing.Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V3_Val0_0_0_x(X0, X1) - 17 + 12), CInt(ch_Teki1_1_V3_Val0_0_0_y(X0, X1) - 12)), New System.Drawing.Size(24, 24)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(24, 24)), GraphicsUnit.Pixel)
                                ch_Teki1_1_V3_Val0_0_0_stf(X0, X1) = 0
                            End If
                            DisplayGmen.Dispose()
                            canvasMat.Dispose()

                        End If

                    End If

                Next X1

            Next X0

            For X0 = 37 To 46
                Dim X1 As Integer

                For X1 = 0 To 59

                    If ch_Teki1_1_V3_Val0_0_0_active(X0, X1) = 1 Then

                        If ch_Teki1_1_V3_Val0_0_0_bonbon(X0, X1) = 0 Then


                            Dim canvasMat = New System.Drawing.Drawing2D.Matrix()
                            canvasMat.RotateAt(CInt(180 + ch_Teki1_1_V3_Val0_0_0_dr(X0, X1) * 180.0# / Math.PI), New Point(CInt(ch_Teki1_1_V3_Val0_0_0_x(X0, X1)), CInt(ch_Teki1_1_V3_Val0_0_0_y(X0, X1))))

                            Dim DisplayGmen As Graphics
                            DisplayGmen = Graphics.FromImage(CanvasWork)
                            DisplayGmen.Transform = canvasMat
                            'System.Drawing.Rectangle(x, y, width, height)

                            DisplayGmen.DrawImage(PicSt1_Ks_Zak1_0_Op0_1_Val04.Image, New System.Drawing.Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V3_Val0_0_0_x(X0, X1) - 19), CInt(ch_Teki1_1_V3_Val0_0_0_y(X0, X1) - 8)), New System.Drawing.Size(38, 16)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(38, 16)), GraphicsUnit.Pixel)

                            If ch_Teki1_1_V3_Val0_0_0_stf(X0, X1) = 100 Then
                                'System.Drawing.Rectangle(x, y, width, height)
                                DisplayGmen.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New System.Drawing.Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V3_Val0_0_0_x(X0, X1) - 17 + 12), CInt(ch_Teki1_1_V3_Val0_0_0_y(X0, X1) - 12)), New System.Drawing.Size(24, 24)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(24, 24)), GraphicsUnit.Pixel)
                                ch_Teki1_1_V3_Val0_0_0_stf(X0, X1) = 0
                            End If
                            DisplayGmen.Dispose()
                            canvasMat.Dispose()

                        End If

                    End If

                Next X1

            Next X0

            ' The last enemy slot alone uses a 40 × 12 sprite centred at (x-20, y-6). This loop
            ' runs for that single X0 only.
            For X0 = ch_Teki1_1_MAX To ch_Teki1_1_MAX
                Dim X1 As Integer

                For X1 = 0 To 59

                    If ch_Teki1_1_V3_Val0_0_0_active(X0, X1) = 1 Then

                        If ch_Teki1_1_V3_Val0_0_0_bonbon(X0, X1) = 0 Then

                            Dim DisplayGmen As Graphics
                            Dim canvasMat = New System.Drawing.Drawing2D.Matrix()
                            canvasMat.RotateAt(CInt(180 + ch_Teki1_1_V3_Val0_0_0_dr(X0, X1) * 180.0# / Math.PI), New Point(CInt(ch_Teki1_1_V3_Val0_0_0_x(X0, X1)), CInt(ch_Teki1_1_V3_Val0_0_0_y(X0, X1))))
                            DisplayGmen = Graphics.FromImage(CanvasWork)
                            DisplayGmen.Transform = canvasMat
                            'System.Drawing.Rectangle(x, y, width, height)

                            DisplayGmen.DrawImage(PicSt1_Fbs0_8_Val00.Image, New System.Drawing.Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V3_Val0_0_0_x(X0, X1) - 20), CInt(ch_Teki1_1_V3_Val0_0_0_y(X0, X1) - 6)), New System.Drawing.Size(40, 12)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(40, 12)), GraphicsUnit.Pixel)


                            If ch_Teki1_1_V3_Val0_0_0_stf(X0, X1) = 100 Then
                                'System.Drawing.Rectangle(x, y, width, height)
                                DisplayGmen.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New System.Drawing.Rectangle(New System.Drawing.Point(CInt(ch_Teki1_1_V3_Val0_0_0_x(X0, X1) - 17 + 12), CInt(ch_Teki1_1_V3_Val0_0_0_y(X0, X1) - 12)), New System.Drawing.Size(24, 24)), New System.Drawing.Rectangle(New System.Drawing.Point(0, 0), New System.Drawing.Size(24, 24)), GraphicsUnit.Pixel)
                                ch_Teki1_1_V3_Val0_0_0_stf(X0, X1) = 0
                            End If
                            DisplayGmen.Dispose()
                            canvasMat.Dispose()

                        End If

                    End If

                Next X1

            Next X0

        End If

    End Sub

    ''' <summary>
    ''' Puts every Val1_0_0 slot of every enemy into the parked, inactive state and zeroes each
    ''' enemy's volley counter, so SetTeki1_1_V3_Val1_0_0 restarts its cycle. The parked x of 3830
    ''' (420 × 9 + 50) lies past the 1340 limit used when moving, but inactive slots are never
    ''' moved.
    ''' </summary>
    Public Sub InitTeki1_1_V3_Val1_0_0()

        Dim X0 As Integer

        For X0 = 0 To ch_Teki1_1_MAX
            Dim X1 As Integer

            For X1 = 0 To 59

                ch_Teki1_1_V3_Val1_0_0_x(X0, X1) = 420 * 9 + 50
                ch_Teki1_1_V3_Val1_0_0_y(X0, X1) = 355

                ch_Teki1_1_V3_Val1_0_0_dx(X0, X1) = 0
                ch_Teki1_1_V3_Val1_0_0_dy(X0, X1) = 0

                ch_Teki1_1_V3_Val1_0_0_dr(X0, X1) = 0.0#
                ch_Teki1_1_V3_Val1_0_0_drt(X0, X1) = 0
                ch_Teki1_1_V3_Val1_0_0_acnt(X0, X1) = 0

                ch_Teki1_1_V3_Val1_0_0_stf(X0, X1) = 0
                ch_Teki1_1_V3_Val1_0_0_bonbon(X0, X1) = 0
                ch_Teki1_1_V3_Val1_0_0_bonbon_cnt(X0, X1) = 0
                ch_Teki1_1_V3_Val1_0_0_active(X0, X1) = 0

            Next X1

            ' The counter belongs to the enemy, not to a shot, so it is cleared once after that
            ' enemy's 60 slots.
            ch_Teki1_1_V3_Val1_0_0_cnt(X0) = 0

        Next X0

    End Sub

    ''' <summary>
    ''' Launches one shot into slot (Kazu0, Kazu1) only if that slot is free; calling it for a slot
    ''' still in flight does nothing.
    ''' </summary>
    Public Sub PutTeki1_1_V3_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_V3_Val1_0_0_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No >= 1 And m_Back_No <= 7 Then
                ' Position, speed and aim are set only for the last enemy slot on backgrounds 1 to
                ' 7. In any other case the slot keeps the position, speeds and heading it already
                ' had, and only the timers and flags below change.
                If Kazu0 = ch_Teki1_1_MAX Then
                    ' The shot starts 140 pixels left of the enemy (25+48+57+10) and 26 pixels
                    ' above it (20+19+17-30).
                    ch_Teki1_1_V3_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 48 - 57 - 10
                    ch_Teki1_1_V3_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 - 19 - 17 + 30

                    ch_Teki1_1_V3_Val1_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V3_Val1_0_0_dy(Kazu0, Kazu1) = 16

                    ' Atan2 gives the direction from the target point (player Px+60, Py+30) to the
                    ' shot, and adding π reverses it toward the target. Example: shot at (500,
                    ' 300) and target at (100, 300) give Atan2(0, 400) = 0, so dr = π and the shot
                    ' heads left.
                    ch_Teki1_1_V3_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI + Math.Atan2(ch_Teki1_1_V3_Val1_0_0_y(Kazu0, Kazu1) - (ch_Jiki1_1_Py + 30), ch_Teki1_1_V3_Val1_0_0_x(Kazu0, Kazu1) - (ch_Jiki1_1_Px + 60))

                End If
            End If

            ch_Teki1_1_V3_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V3_Val1_0_0_acnt(Kazu0, Kazu1) = 0

            ch_Teki1_1_V3_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V3_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V3_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' active is set last, after every other field has been reset, so the next move starts
            ' this shot with drt = 0.
            ch_Teki1_1_V3_Val1_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Fires the single shot ie1 when the enemy's counter equals 5 + 5 × ie1; for example, ie1 = 3
    ''' fires at count 20.
    ''' </summary>
    Public Sub Set_Put1_Teki1_1_V3_Val1_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)

        If ch_Teki1_1_V3_Val1_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then

            PutTeki1_1_V3_Val1_0_0(Kazu0, ie1)

        End If

    End Sub

    ''' <summary>
    ''' Uses the same timing as Set_Put1_Teki1_1_V3_Val1_0_0 but fires three shots, one in each
    ''' group of 20 slots, so each group gets its own start angle in MoveTeki1_1_V3_Val1_0_0. A slot
    ''' still active is skipped by PutTeki1_1_V3_Val1_0_0.
    ''' </summary>
    Public Sub Set_Put3_Teki1_1_V3_Val1_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)

        If ch_Teki1_1_V3_Val1_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then

            PutTeki1_1_V3_Val1_0_0(Kazu0, ie1)

            PutTeki1_1_V3_Val1_0_0(Kazu0, 20 + ie1)
            PutTeki1_1_V3_Val1_0_0(Kazu0, 40 + ie1)

        End If

    End Sub

    ''' <summary>
    ''' Per-frame volley scheduler for the last enemy slot on backgrounds 1 to 7. The counter rises
    ''' by one per call and is checked against the 20 times 5, 10, ..., 100, so a volley of three
    ''' fires every 5 calls. The reset comes after the check: count 100 still fires volley 19, and
    ''' the next call sees 1, giving a 100-call cycle.
    ''' </summary>
    Public Sub SetTeki1_1_V3_Val1_0_0(ByVal Kazu0 As Integer)

        If m_Back_No >= 1 And m_Back_No <= 7 And Kazu0 = ch_Teki1_1_MAX Then
            ch_Teki1_1_V3_Val1_0_0_cnt(Kazu0) += 1

            Dim X1 As Integer

            For X1 = 0 To 19

                Set_Put3_Teki1_1_V3_Val1_0_0(Kazu0, X1)

            Next X1

            If ch_Teki1_1_V3_Val1_0_0_cnt(Kazu0) >= 100 Then

                ch_Teki1_1_V3_Val1_0_0_cnt(Kazu0) = 0

            End If

        End If

    End Sub

    ''' <summary>
    ''' Holds the heading fixed. On every tick from 1 to 300, dr is set to Suuji1 degrees in radians
    ''' (200 gives about 3.49), and at 301 the timer restarts.
    ''' </summary>
    Public Sub MovePtnTeki1_1_V3_Val1_0_0_n24_25(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal Suuji1 As Integer)

        If ch_Teki1_1_V3_Val1_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V3_Val1_0_0_drt(ie0, ie1) <= 300 Then
            ch_Teki1_1_V3_Val1_0_0_dr(ie0, ie1) = Suuji1 * Math.PI / 180.0#
        End If

        If ch_Teki1_1_V3_Val1_0_0_drt(ie0, ie1) >= 301 Then
            ch_Teki1_1_V3_Val1_0_0_drt(ie0, ie1) = 0
        End If

    End Sub

    ''' <summary>
    ''' Uses the same three-phase timer as MovePtnTeki1_1_V3_Val0_0_0_n56, except that on ticks 6 to
    ''' 300 dr grows by 1.6 degrees per call. The shot therefore curls clockwise on the y-down
    ''' bitmap.
    ''' </summary>
    Public Sub MovePtnTeki1_1_V3_Val1_0_0_n56(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal Suuji1 As Integer)

        If ch_Teki1_1_V3_Val1_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V3_Val1_0_0_drt(ie0, ie1) <= 5 Then
            ch_Teki1_1_V3_Val1_0_0_dr(ie0, ie1) = Suuji1 * Math.PI / 180.0#
        End If

        If ch_Teki1_1_V3_Val1_0_0_drt(ie0, ie1) >= 6 And ch_Teki1_1_V3_Val1_0_0_drt(ie0, ie1) <= 300 Then
            ch_Teki1_1_V3_Val1_0_0_dr(ie0, ie1) += 1.6# * Math.PI / 180.0#
        End If

        If ch_Teki1_1_V3_Val1_0_0_drt(ie0, ie1) >= 301 Then
            ch_Teki1_1_V3_Val1_0_0_drt(ie0, ie1) = 0
        End If

    End Sub

    ''' <summary>
    ''' Per-frame update for Val1_0_0 shots. Only the last enemy slot gets timer-driven steering.
    ''' Every active shot then moves, is parked when out of the field, and is tested against the
    ''' player with the same bounds and hit box as the Val0_0_0 pool.
    ''' </summary>
    Public Sub MoveTeki1_1_V3_Val1_0_0()

        Dim X0 As Integer

        For X0 = 0 To ch_Teki1_1_MAX
            Dim X1 As Integer

            For X1 = 0 To 59

                If ch_Teki1_1_V3_Val1_0_0_active(X0, X1) = 1 Then

                    ' On the first frame after PutTeki1_1_V3_Val1_0_0 the timer becomes 1. n56
                    ' then replaces the aimed heading set there with 180, 190 or 200 degrees for
                    ' the three groups, before the shot first moves.
                    If m_Back_No >= 1 And m_Back_No <= 7 And X0 = ch_Teki1_1_MAX Then
                        ch_Teki1_1_V3_Val1_0_0_drt(X0, X1) += 1
                        If X1 >= 0 And X1 <= 19 Then
                            MovePtnTeki1_1_V3_Val1_0_0_n56(X0, X1, 180 + 0)
                        End If
                        If X1 >= 20 And X1 <= 39 Then
                            MovePtnTeki1_1_V3_Val1_0_0_n56(X0, X1, 180 + 10)
                        End If
                        If X1 >= 40 And X1 <= 59 Then
                            MovePtnTeki1_1_V3_Val1_0_0_n56(X0, X1, 180 + 20)
                        End If
                    End If

                    ch_Teki1_1_V3_Val1_0_0_x(X0, X1) += ch_Teki1_1_V3_Val1_0_0_dx(X0, X1) * Math.Cos(ch_Teki1_1_V3_Val1_0_0_dr(X0, X1))
                    ch_Teki1_1_V3_Val1_0_0_y(X0, X1) += ch_Teki1_1_V3_Val1_0_0_dy(X0, X1) * Math.Sin(ch_Teki1_1_V3_Val1_0_0_dr(X0, X1))

                    ' Outside x -60..1340 or y -600..1320, the shot is parked at (3830, 355),
                    ' stopped, and freed for a later volley.
                    If ch_Teki1_1_V3_Val1_0_0_x(X0, X1) <= -60 Or ch_Teki1_1_V3_Val1_0_0_x(X0, X1) >= 840 + 420 + 80 Or ch_Teki1_1_V3_Val1_0_0_y(X0, X1) <= -600 Or ch_Teki1_1_V3_Val1_0_0_y(X0, X1) >= 840 + 420 + 60 Then
                        ch_Teki1_1_V3_Val1_0_0_x(X0, X1) = 420 * 9 + 50
                        ch_Teki1_1_V3_Val1_0_0_y(X0, X1) = 355
                        ch_Teki1_1_V3_Val1_0_0_dx(X0, X1) = 0
                        ch_Teki1_1_V3_Val1_0_0_dy(X0, X1) = 0
                        ch_Teki1_1_V3_Val1_0_0_active(X0, X1) = 0
                    End If

                    ' As in the Val0_0_0 pool, only positive x is tested. A hit sets the player's
                    ' BonBon flag and leaves the shot in flight.
                    If ch_Teki1_1_V3_Val1_0_0_x(X0, X1) > 0 Then

                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then

                            If ch_Teki1_1_V3_Val1_0_0_x(X0, X1) >= ch_Jiki1_1_Px + 30 And ch_Teki1_1_V3_Val1_0_0_x(X0, X1) <= ch_Jiki1_1_Px + 70 Then

                                If ch_Teki1_1_V3_Val1_0_0_y(X0, X1) >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_V3_Val1_0_0_y(X0, X1) <= ch_Jiki1_1_Py + 40 Then

                                    ch_Jiki1_1_BonBon = 1

                                End If
                            End If
                        End If
                    End If

                End If

            Next X1

        Next X0

    End Sub

End Class
