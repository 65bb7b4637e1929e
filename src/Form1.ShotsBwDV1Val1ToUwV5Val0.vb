' Drives two sets of moving shots held in parallel arrays indexed by an owner index and a slot:
' the Bw_D_V1 set has 20 slots per owner and the Dw_V5 set has 100, and the Uw_V5 arrays are only
' reset here. Each frame the Move routines advance a drt counter that bends the heading dr, step x
' and y along cos and sin of dr, and park any shot that leaves the bounds at (3830, 355) as
' inactive. They also set ch_Jiki1_1_BonBon on a box hit. The Display routines then draw each
' active shot onto the given bitmap, rotated about its position. For Dw_V5, Init clears the
' arrays, SetTeki is called each frame to count and fire volleys through Set_Put3 and Put, and
' Move and Display act on the slots that Put activated.
Option Explicit On
Imports System.Environment

Partial Public Class Form1
    Inherits System.Windows.Forms.Form




#Region "MyTeki1-1-V5"







    ''' <summary>
    ''' Each active shot gets its steering only when m_Back_No is 1 to 7 and its owner index falls
    ''' in one of three bands. Shots outside those cases keep their dr and travel straight.
    ''' Movement, the bounds check and the hit test run for every active slot whatever its owner.
    ''' </summary>
    Public Sub MoveTeki1_1_Bw_D_V1_Val1_0_0()
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To 19
                If ch_Teki1_1_Bw_D_V1_Val1_0_0_active(i, j) = 1 Then
                    ' Owners 28 to 32 turn through three phases. For frames 1 to 3 the heading is
                    ' fixed at 30 degrees. Frames 4 to 18 add 10 degrees each, so after frame 18
                    ' it is 30 + 15*10 = 180 degrees. Frames 19 to 300 then add a slow 0.4 degrees
                    ' each.
                    If m_Back_No >= 1 And m_Back_No <= 7 And i >= 28 And i <= 32 Then
                        ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) += 1
                        If ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_Bw_D_V1_Val1_0_0_dr(i, j) = (30) * Math.PI / 180.0
                        If ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) <= 18 Then ch_Teki1_1_Bw_D_V1_Val1_0_0_dr(i, j) += 10 * Math.PI / 180.0
                        If ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) >= 19 And ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) <= 300 Then ch_Teki1_1_Bw_D_V1_Val1_0_0_dr(i, j) += 0.4 * Math.PI / 180.0
                        ' Clearing drt at 301 makes the next frame count 1 again, so the heading
                        ' snaps back to its starting angle and the whole curve repeats every 301
                        ' frames.
                        If ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) >= 301 Then ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) = 0
                    End If

                    ' Owners 33 to 36 start at 40 degrees and add 14 degrees per frame over frames
                    ' 4 to 13. That is 10 steps, so they also reach 40 + 140 = 180 degrees before
                    ' the 0.4 degree drift.
                    If m_Back_No >= 1 And m_Back_No <= 7 And i >= 33 And i <= 36 Then
                        ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) += 1
                        If ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_Bw_D_V1_Val1_0_0_dr(i, j) = (+40) * Math.PI / 180.0
                        If ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) <= 13 Then ch_Teki1_1_Bw_D_V1_Val1_0_0_dr(i, j) += 14 * Math.PI / 180.0
                        If ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) >= 14 And ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) <= 300 Then ch_Teki1_1_Bw_D_V1_Val1_0_0_dr(i, j) += 0.4 * Math.PI / 180.0
                        If ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) >= 301 Then ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) = 0
                    End If


                    If m_Back_No >= 1 And m_Back_No <= 7 And i = ch_Teki1_1_MAX Then
                        ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) += 1
                        ' The start angle depends on ch_Teki1_1_Rtk1_4 for this owner. For
                        ' example, a value of 1 gives 33 degrees, and 21 steps of 7 degrees over
                        ' frames 4 to 24 then bring it to 33 + 147 = 180.
                        If ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) <= 3 Then ch_Teki1_1_Bw_D_V1_Val1_0_0_dr(i, j) = (30 + ch_Teki1_1_Rtk1_4(i) * 3) * Math.PI / 180.0
                        If ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) >= 4 And ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) <= 24 Then ch_Teki1_1_Bw_D_V1_Val1_0_0_dr(i, j) += 7 * Math.PI / 180.0
                        If ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) >= 25 And ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) <= 300 Then ch_Teki1_1_Bw_D_V1_Val1_0_0_dr(i, j) += 0.4 * Math.PI / 180.0
                        If ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) >= 301 Then ch_Teki1_1_Bw_D_V1_Val1_0_0_drt(i, j) = 0
                    End If

                    ' dx and dy scale the cosine and sine separately, so equal values give a true
                    ' heading of dr at that speed. Unequal values stretch the path.
                    ch_Teki1_1_Bw_D_V1_Val1_0_0_x(i, j) += ch_Teki1_1_Bw_D_V1_Val1_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_Bw_D_V1_Val1_0_0_dr(i, j))
                    ch_Teki1_1_Bw_D_V1_Val1_0_0_y(i, j) += ch_Teki1_1_Bw_D_V1_Val1_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_Bw_D_V1_Val1_0_0_dr(i, j))

                    ' The bounds are wider than the drawn area, especially above (y down to -600),
                    ' so shots can travel far off the top before they are retired.
                    If ch_Teki1_1_Bw_D_V1_Val1_0_0_x(i, j) <= (-60) Or ch_Teki1_1_Bw_D_V1_Val1_0_0_x(i, j) >= (1340) Or ch_Teki1_1_Bw_D_V1_Val1_0_0_y(i, j) <= (-600) Or ch_Teki1_1_Bw_D_V1_Val1_0_0_y(i, j) >= (1320) Then 'New!
                        ' A retired shot is parked at (3830, 355) with zero speed. This is the
                        ' same state the Init routines use, so a later spawn starts from a known
                        ' value.
                        ch_Teki1_1_Bw_D_V1_Val1_0_0_x(i, j) = 3830
                        ch_Teki1_1_Bw_D_V1_Val1_0_0_y(i, j) = 355
                        ch_Teki1_1_Bw_D_V1_Val1_0_0_dx(i, j) = 0
                        ch_Teki1_1_Bw_D_V1_Val1_0_0_dy(i, j) = 0
                        ch_Teki1_1_Bw_D_V1_Val1_0_0_active(i, j) = 0
                    End If

                    'Teki Collision With Player
                    If ch_Teki1_1_Bw_D_V1_Val1_0_0_x(i, j) > 0 Then
                        ' The hit test runs only while ch_Jiki1_1_Active is 1 and
                        ' ch_Jiki1_1_BonBon is still 0, so at most the first hit in a frame
                        ' changes the flag. The shot itself stays active after a hit.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then 'New!
                            ' The hit box is the point test x in [Px+30, Px+70] and y in [Py+20,
                            ' Py+40] on the ch_Jiki1_1 position. It is 40 by 20 pixels and ignores
                            ' the shot's size.
                            If ch_Teki1_1_Bw_D_V1_Val1_0_0_x(i, j) >= ch_Jiki1_1_Px + 30 And ch_Teki1_1_Bw_D_V1_Val1_0_0_x(i, j) <= ch_Jiki1_1_Px + 70 Then
                                If ch_Teki1_1_Bw_D_V1_Val1_0_0_y(i, j) >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_Bw_D_V1_Val1_0_0_y(i, j) <= ch_Jiki1_1_Py + 40 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If

                End If
            Next j
        Next i
    End Sub

    ''' <summary>
    ''' Draws the three Bw_D_V1 owner bands with a different sprite each, only while m_Back_No is 1
    ''' to 7, and skips slots whose bonbon is nonzero. Each shot gets its own Graphics and Matrix,
    ''' which are disposed before the next one.
    ''' </summary>
    Public Sub DisplayTeki1_1_Bw_D_V1_Val1_0_0(ByVal CanvasWork As Bitmap)
        If m_Back_No >= 1 And m_Back_No <= 7 Then
            For i = 28 To 32
                For j = 0 To 19
                    If ch_Teki1_1_Bw_D_V1_Val1_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_Bw_D_V1_Val1_0_0_bonbon(i, j) = 0 Then

                            Dim g As Graphics
                            Dim m As New Drawing2D.Matrix
                            ' RotateAt takes degrees, so dr is converted from radians and offset
                            ' by 180. CInt rounds it to a whole degree. The pivot is the shot
                            ' position, so the sprite spins in place.
                            m.RotateAt(CInt(180 + ch_Teki1_1_Bw_D_V1_Val1_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_Bw_D_V1_Val1_0_0_x(i, j), ch_Teki1_1_Bw_D_V1_Val1_0_0_y(i, j)))
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = m
                            ' The destination is 42 by 14 pixels with its top-left at (x-21, y-7),
                            ' which centres it on the shot. Source and destination are the same
                            ' size, so there is no scaling.
                            g.DrawImage(PicSt1_Ks_Zak1_8_Val00.Image, (New Rectangle(New Point(ch_Teki1_1_Bw_D_V1_Val1_0_0_x(i, j) - 21, ch_Teki1_1_Bw_D_V1_Val1_0_0_y(i, j) - 7), New Size(14 * 3, 14))), (New Rectangle(New Point(0, 0), New Size(14 * 3, 14))), GraphicsUnit.Pixel)

                            ' The extra 24 by 24 overlay at (x-5, y-12) is drawn only when stf is
                            ' exactly 100. Resetting stf to 0 limits it to a single frame per
                            ' trigger.
                            If ch_Teki1_1_Bw_D_V1_Val1_0_0_stf(i, j) = 100 Then
                                g.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, (New Rectangle(New Point(ch_Teki1_1_Bw_D_V1_Val1_0_0_x(i, j) - 17 + 12, ch_Teki1_1_Bw_D_V1_Val1_0_0_y(i, j) - 12), New Size(12 * 2, 12 * 2))), (New Rectangle(New Point(0, 0), New Size(12 * 2, 12 * 2))), GraphicsUnit.Pixel)
                                ch_Teki1_1_Bw_D_V1_Val1_0_0_stf(i, j) = 0
                            End If
                            g.Dispose()
                            m.Dispose()

                        End If

                    End If
                Next j
            Next i

            For i = 33 To 36
                For j = 0 To 19
                    If ch_Teki1_1_Bw_D_V1_Val1_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_Bw_D_V1_Val1_0_0_bonbon(i, j) = 0 Then

                            Dim g As Graphics
                            Dim m As New Drawing2D.Matrix
                            m.RotateAt(CInt(180 + ch_Teki1_1_Bw_D_V1_Val1_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_Bw_D_V1_Val1_0_0_x(i, j), ch_Teki1_1_Bw_D_V1_Val1_0_0_y(i, j)))
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = m
                            ' This band draws a 14 by 12 sprite centred with offsets of -7 and -6,
                            ' and uses the same rotation and overlay rules as above.
                            g.DrawImage(PicSt1_Ks_Zak1_0_Op0_2_Val00.Image, (New Rectangle(New Point(ch_Teki1_1_Bw_D_V1_Val1_0_0_x(i, j) - 7, ch_Teki1_1_Bw_D_V1_Val1_0_0_y(i, j) - 6), New Size(7 * 2, 6 * 2))), (New Rectangle(New Point(0, 0), New Size(7 * 2, 6 * 2))), GraphicsUnit.Pixel)

                            If ch_Teki1_1_Bw_D_V1_Val1_0_0_stf(i, j) = 100 Then
                                g.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, (New Rectangle(New Point(ch_Teki1_1_Bw_D_V1_Val1_0_0_x(i, j) - 17 + 12, ch_Teki1_1_Bw_D_V1_Val1_0_0_y(i, j) - 12), New Size(12 * 2, 12 * 2))), (New Rectangle(New Point(0, 0), New Size(12 * 2, 12 * 2))), GraphicsUnit.Pixel)
                                ch_Teki1_1_Bw_D_V1_Val1_0_0_stf(i, j) = 0
                            End If
                            g.Dispose()
                            m.Dispose()

                        End If

                    End If
                Next j
            Next i

            ' This loop covers the single owner index ch_Teki1_1_MAX, which matches the third
            ' steering band in the Move routine.
            For i = ch_Teki1_1_MAX To ch_Teki1_1_MAX
                For j = 0 To 19
                    If ch_Teki1_1_Bw_D_V1_Val1_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_Bw_D_V1_Val1_0_0_bonbon(i, j) = 0 Then

                            Dim g As Graphics
                            Dim m As New Drawing2D.Matrix
                            m.RotateAt(CInt(180 + ch_Teki1_1_Bw_D_V1_Val1_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_Bw_D_V1_Val1_0_0_x(i, j), ch_Teki1_1_Bw_D_V1_Val1_0_0_y(i, j)))
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = m
                            ' The sprite is 46 by 12 pixels, centred by offsets of -23 and -6.
                            g.DrawImage(PicSt1_Fbs0_9_Val01.Image, (New Rectangle(New Point(ch_Teki1_1_Bw_D_V1_Val1_0_0_x(i, j) - 23, ch_Teki1_1_Bw_D_V1_Val1_0_0_y(i, j) - 6), New Size(23 * 2, 6 * 2))), (New Rectangle(New Point(0, 0), New Size(23 * 2, 6 * 2))), GraphicsUnit.Pixel)

                            If ch_Teki1_1_Bw_D_V1_Val1_0_0_stf(i, j) = 100 Then
                                g.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, (New Rectangle(New Point(ch_Teki1_1_Bw_D_V1_Val1_0_0_x(i, j) - 17 + 12, ch_Teki1_1_Bw_D_V1_Val1_0_0_y(i, j) - 12), New Size(12 * 2, 12 * 2))), (New Rectangle(New Point(0, 0), New Size(12 * 2, 12 * 2))), GraphicsUnit.Pixel)
                                ch_Teki1_1_Bw_D_V1_Val1_0_0_stf(i, j) = 0
                            End If
                            g.Dispose()
                            m.Dispose()

                        End If

                    End If
                Next j
            Next i


        End If
    End Sub


    '-----
    Public Sub InitTeki1_1_Dw_V5_Val0_0_0()
        ' Every owner and all 100 slots are parked at (3830, 355) with speeds, counters and flags
        ' zeroed. Put only fills slots whose active flag is 0, so this reset has to run before any
        ' firing.
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To 99
                ch_Teki1_1_Dw_V5_Val0_0_0_x(i, j) = 3830
                ch_Teki1_1_Dw_V5_Val0_0_0_y(i, j) = 355
                ch_Teki1_1_Dw_V5_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_Dw_V5_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_Dw_V5_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_Dw_V5_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_Dw_V5_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_Dw_V5_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_Dw_V5_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_Dw_V5_Val0_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_Dw_V5_Val0_0_0_active(i, j) = 0
            Next j
            ' The per-owner volley counter restarts from 0, so the first volley fires when SetTeki
            ' has counted 5 calls.
            ch_Teki1_1_Dw_V5_Val0_0_0_cnt(i) = 0
        Next i

    End Sub

    ''' <summary>
    ''' Put does nothing if the slot is already active, so an in-flight shot is never restarted. The
    ''' position and speed are written only for owners 47 to 52 with m_Back_No 1 to 7. The flags
    ''' below are set in every inactive-slot case.
    ''' </summary>
    Public Sub PutTeki1_1_Dw_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_Dw_V5_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No >= 1 And m_Back_No <= 7 Then
                If Kazu0 >= 47 And Kazu0 <= 52 Then 'Up Left Corner<->Bottom Left Corner'x_df = 64, y_df = 42
                    ' The spawn point is a fixed offset from the owner position. -226 + 131 - 10
                    ' gives x = Px - 105, and -117 + 221 gives y = Py + 104.
                    ch_Teki1_1_Dw_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 226 + 131 - 10
                    ch_Teki1_1_Dw_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 117 + 221
                    ch_Teki1_1_Dw_V5_Val0_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_Dw_V5_Val0_0_0_dy(Kazu0, Kazu1) = 16
                    ' atan2 gives the angle from the point (ch_Jiki1_1_Px+30, ch_Jiki1_1_Py+60) to
                    ' the shot, and adding PI reverses it to point at that target. For example, a
                    ' shot at (500, 300) with the target at (100, 300) gives atan2(0, 400) = 0,
                    ' then PI, so cos = -1 moves it left.
                    ch_Teki1_1_Dw_V5_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI + Math.Atan2(ch_Teki1_1_Dw_V5_Val0_0_0_y(Kazu0, Kazu1) - (ch_Jiki1_1_Py + 60), ch_Teki1_1_Dw_V5_Val0_0_0_x(Kazu0, Kazu1) - (ch_Jiki1_1_Px + 30))
                End If
            End If
            ' If the position branch above was skipped, the slot keeps its parked x of 3830 with
            ' zero speed. The next Move then fails the bounds check and deactivates it.
            ch_Teki1_1_Dw_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Dw_V5_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Dw_V5_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Dw_V5_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Dw_V5_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Dw_V5_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub

    ''' <summary>
    ''' Fires only slot ie1, when the owner counter equals 5 + 5*ie1. For example, ie1 = 2 fires at
    ''' count 15.
    ''' </summary>
    Public Sub Set_Put1_Teki1_1_Dw_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)
        If ch_Teki1_1_Dw_V5_Val0_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then
            PutTeki1_1_Dw_V5_Val0_0_0(Kazu0, ie1)
        End If
    End Sub

    ''' <summary>
    ''' On the count 5 + 5*ie1, fires one slot from each of the five 20-slot groups. For example,
    ''' ie1 = 3 at count 20 fires slots 3, 23, 43, 63 and 83, which Move then gives five different
    ''' base angles.
    ''' </summary>
    Public Sub Set_Put3_Teki1_1_Dw_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)
        If ch_Teki1_1_Dw_V5_Val0_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then
            PutTeki1_1_Dw_V5_Val0_0_0(Kazu0, ie1)
            PutTeki1_1_Dw_V5_Val0_0_0(Kazu0, 0 + 20 + ie1)
            PutTeki1_1_Dw_V5_Val0_0_0(Kazu0, 0 + 40 + ie1)
            PutTeki1_1_Dw_V5_Val0_0_0(Kazu0, 0 + 60 + ie1)
            PutTeki1_1_Dw_V5_Val0_0_0(Kazu0, 0 + 80 + ie1)
        End If
    End Sub

    ''' <summary>
    ''' Called once per frame per owner, this raises the counter and checks all 20 volley indices.
    ''' Only one index matches a given count, so counts 5, 10 and so on up to 100 each release one
    ''' five-shot volley.
    ''' </summary>
    Public Sub SetTeki1_1_Dw_V5_Val0_0_0(ByVal Kazu0 As Integer)
        If m_Back_No >= 1 And m_Back_No <= 7 Then
            If Kazu0 >= 47 And Kazu0 <= 52 Then
                ch_Teki1_1_Dw_V5_Val0_0_0_cnt(Kazu0) += 1
                For i = 0 To 19
                    Set_Put3_Teki1_1_Dw_V5_Val0_0_0(Kazu0, i)
                Next i
                ' The counter wraps at 200, so each 200-call cycle has 20 volleys spread over
                ' counts 5 to 100 and then a quiet stretch until the wrap.
                If ch_Teki1_1_Dw_V5_Val0_0_0_cnt(Kazu0) >= 200 Then
                    ch_Teki1_1_Dw_V5_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Move increments drt before this call. The first moving frame therefore has drt = 1, which
    ''' replaces the aimed heading from Put with the fixed Suuji1 angle before any position step.
    ''' </summary>
    Public Sub MovePtnTeki1_1_Dw_V5_Val0_0_0_n47_52(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal Suuji1 As Integer)
        If ch_Teki1_1_Dw_V5_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_Dw_V5_Val0_0_0_drt(ie0, ie1) <= 10 Then ch_Teki1_1_Dw_V5_Val0_0_0_dr(ie0, ie1) = (Suuji1) * Math.PI / 180.0
        ' From frame 11 the heading turns by -1.4 degrees per frame. For example, with Suuji1 =
        ' 180, frame 60 is at 180 - 50*1.4 = 110 degrees.
        If ch_Teki1_1_Dw_V5_Val0_0_0_drt(ie0, ie1) >= 11 And ch_Teki1_1_Dw_V5_Val0_0_0_drt(ie0, ie1) <= 300 Then ch_Teki1_1_Dw_V5_Val0_0_0_dr(ie0, ie1) -= 1.4 * Math.PI / 180.0
        ' At 301 drt returns to 0, so the next frame restarts the 10-frame straight run at Suuji1.
        If ch_Teki1_1_Dw_V5_Val0_0_0_drt(ie0, ie1) >= 301 Then ch_Teki1_1_Dw_V5_Val0_0_0_drt(ie0, ie1) = 0
    End Sub

    ''' <summary>
    ''' The structure matches the Bw_D_V1 mover but covers 100 slots per owner. Steering applies
    ''' only to owners 47 to 52 while m_Back_No is 1 to 7.
    ''' </summary>
    Public Sub MoveTeki1_1_Dw_V5_Val0_0_0()
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To 99
                If ch_Teki1_1_Dw_V5_Val0_0_0_active(i, j) = 1 Then
                    If m_Back_No >= 1 And m_Back_No <= 7 Then
                        If i >= 47 And i <= 52 Then 'Up Left Corner<->Bottom Left Corner'x_df = 64, y_df = 42
                            ch_Teki1_1_Dw_V5_Val0_0_0_drt(i, j) += 1
                            ' The slot's group of 20 picks its base heading: 180, 188, 172, 196
                            ' and 164 degrees. This fans a five-shot volley out symmetrically
                            ' around 180.
                            If j >= 0 And j <= 19 Then MovePtnTeki1_1_Dw_V5_Val0_0_0_n47_52(i, j, 180)
                            If j >= 20 And j <= 39 Then MovePtnTeki1_1_Dw_V5_Val0_0_0_n47_52(i, j, 180 + 8)
                            If j >= 40 And j <= 59 Then MovePtnTeki1_1_Dw_V5_Val0_0_0_n47_52(i, j, 180 - 8)
                            ' The upper bound of this group comes from ch_Teki1_1_V4_Val0_0_0_MAX
                            ' rather than a literal, so the slots that get 196 depend on that
                            ' value.
                            If j >= 60 And j <= ch_Teki1_1_V4_Val0_0_0_MAX Then MovePtnTeki1_1_Dw_V5_Val0_0_0_n47_52(i, j, 180 + 16)
                            If j >= 80 And j <= 99 Then MovePtnTeki1_1_Dw_V5_Val0_0_0_n47_52(i, j, 180 - 16)
                        End If
                    End If

                    ' Speed is 16 on both axes from Put, so each frame moves 16 pixels along dr.
                    ch_Teki1_1_Dw_V5_Val0_0_0_x(i, j) += ch_Teki1_1_Dw_V5_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_Dw_V5_Val0_0_0_dr(i, j))
                    ch_Teki1_1_Dw_V5_Val0_0_0_y(i, j) += ch_Teki1_1_Dw_V5_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_Dw_V5_Val0_0_0_dr(i, j))

                    If ch_Teki1_1_Dw_V5_Val0_0_0_x(i, j) <= (-60) Or ch_Teki1_1_Dw_V5_Val0_0_0_x(i, j) >= (1340) Or ch_Teki1_1_Dw_V5_Val0_0_0_y(i, j) <= (-600) Or ch_Teki1_1_Dw_V5_Val0_0_0_y(i, j) >= (1320) Then 'New!
                        ch_Teki1_1_Dw_V5_Val0_0_0_x(i, j) = 3830
                        ch_Teki1_1_Dw_V5_Val0_0_0_y(i, j) = 355
                        ch_Teki1_1_Dw_V5_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_Dw_V5_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_Dw_V5_Val0_0_0_active(i, j) = 0
                    End If

                    'Teki Collision With Player
                    If ch_Teki1_1_Dw_V5_Val0_0_0_x(i, j) > 0 Then
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then 'New!
                            If ch_Teki1_1_Dw_V5_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 30 And ch_Teki1_1_Dw_V5_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 70 Then
                                If ch_Teki1_1_Dw_V5_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_Dw_V5_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 40 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If

                End If
            Next j
        Next i
    End Sub

    ''' <summary>
    ''' Only owners 47 to 52 are drawn. The drawing and overlay rules are the same as for the
    ''' Bw_D_V1 shots.
    ''' </summary>
    Public Sub DisplayTeki1_1_Dw_V5_Val0_0_0(ByVal CanvasWork As Bitmap)
        If m_Back_No >= 1 And m_Back_No <= 7 Then
            For i = 47 To 52
                For j = 0 To 99
                    If ch_Teki1_1_Dw_V5_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_Dw_V5_Val0_0_0_bonbon(i, j) = 0 Then

                            Dim g As Graphics
                            Dim m As New Drawing2D.Matrix
                            m.RotateAt(CInt(180 + ch_Teki1_1_Dw_V5_Val0_0_0_dr(i, j) * 180 / Math.PI), New Point(ch_Teki1_1_Dw_V5_Val0_0_0_x(i, j), ch_Teki1_1_Dw_V5_Val0_0_0_y(i, j)))
                            g = Graphics.FromImage(CanvasWork)
                            g.Transform = m
                            ' The sprite is 60 by 16 pixels, centred by offsets of -30 and -8 at
                            ' its natural size.
                            g.DrawImage(PicSt1_Rb_y0_0_Val00.Image, (New Rectangle(New Point(ch_Teki1_1_Dw_V5_Val0_0_0_x(i, j) - 15 * 2, ch_Teki1_1_Dw_V5_Val0_0_0_y(i, j) - 4 * 2), New Size(30 * 2, 8 * 2))), (New Rectangle(New Point(0, 0), New Size(30 * 2, 8 * 2))), GraphicsUnit.Pixel)

                            If ch_Teki1_1_Dw_V5_Val0_0_0_stf(i, j) = 100 Then
                                g.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, (New Rectangle(New Point(ch_Teki1_1_Dw_V5_Val0_0_0_x(i, j) - 17 + 12, ch_Teki1_1_Dw_V5_Val0_0_0_y(i, j) - 12), New Size(12 * 2, 12 * 2))), (New Rectangle(New Point(0, 0), New Size(12 * 2, 12 * 2))), GraphicsUnit.Pixel)
                                ch_Teki1_1_Dw_V5_Val0_0_0_stf(i, j) = 0
                            End If
                            g.Dispose()
                            m.Dispose()

                        End If

                    End If
                Next j
            Next i

        End If
    End Sub

    '-----
    Public Sub InitTeki1_1_Uw_V5_Val0_0_0()
        ' Applies the same full reset as the Dw_V5 Init to the Uw_V5 arrays: parked position, zero
        ' speeds, cleared flags and zeroed per-owner counters.
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To 99
                ch_Teki1_1_Uw_V5_Val0_0_0_x(i, j) = 3830
                ch_Teki1_1_Uw_V5_Val0_0_0_y(i, j) = 355
                ch_Teki1_1_Uw_V5_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_Uw_V5_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_Uw_V5_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_Uw_V5_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_Uw_V5_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_Uw_V5_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_Uw_V5_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_Uw_V5_Val0_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_Uw_V5_Val0_0_0_active(i, j) = 0
            Next j
            ch_Teki1_1_Uw_V5_Val0_0_0_cnt(i) = 0
        Next i

    End Sub



#End Region





End Class
