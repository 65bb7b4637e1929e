' Runs enemy shot pools kept in Form-level parallel arrays indexed by (row, slot), with rows 0 to
' ch_Teki1_1_MAX and slots 0 to 19. Init parks every slot inactive off the field and clears the
' row counter. Set advances the row counter and calls Set_Put1, which calls Put to launch the next
' slot every 5 ticks from the row's ch_Teki1_1_Px/Py. Move steers and advances active slots, culls
' those that leave the field and raises ch_Jiki1_1_BonBon on overlap. Display draws active slots
' onto the caller's bitmap. Launch positions, steering and drawing apply only while m_Back_No is 1
' to 7.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " ïœêî"
#End Region
#Region " Teki1_1_Dt_V1_Val0_0_0 "
#End Region
#Region " Teki1_1_Dt_V1_Val1_0_0 "
#End Region
#Region " Teki1_1_Dw_V1_Val0_0_0 "
#End Region
#Region " Dispray Teki1_1_Dt_V1_Val0_0_0 "
    ''' <summary>
    ''' Draws every active, not-exploded Val0 shot of four fixed row groups onto CanvasWork. Each
    ''' group uses its own sprite and size, centred on the shot's x,y. It reads the Val0 arrays but
    ''' changes only stf.
    ''' </summary>
    Public Sub DisplayTeki1_1_Dt_V1_Val0_0_0(CanvasWork As Bitmap) '1  stf=0
        ' Outside background numbers 1 to 7 nothing is drawn, even for active slots.
        If (m_Back_No >= 1 And m_Back_No <= 7) Then
            'íÜ  stf=0 NO1
            For ie0 As Integer = 24 To 25
                ' Each row owns 20 shot slots, matching the 0 to 19 range the Init and Set
                ' routines use.
                For ie1 As Integer = 0 To 19
                    If (ch_Teki1_1_Dt_V1_Val0_0_0_active(ie0, ie1) = 1) Then
                        ' A slot whose bonbon flag is non-zero is skipped here but still counts as
                        ' active.
                        If (ch_Teki1_1_Dt_V1_Val0_0_0_bonbon(ie0, ie1) = 0) Then
                            Dim GrpX0 As New System.Drawing.Drawing2D.Matrix
                            ' A zero-degree RotateAt yields an identity matrix, so the transform
                            ' does not move the sprite. Only the destination rectangle places it.
                            GrpX0.RotateAt(0, New Point(ch_Teki1_1_Dt_V1_Val0_0_0_x(ie0, ie1), ch_Teki1_1_Dt_V1_Val0_0_0_y(ie0, ie1)))
                            ' A fresh Graphics is opened per shot and disposed, together with the
                            ' matrix, before the next slot, so no drawing state carries over
                            ' between shots.
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = GrpX0 '0  ïtâ¡
                            ' The offsets are half the sprite size, which centres the 26x8 sprite.
                            ' For x=100, y=50 it covers 87..113 by 46..54. The Double sums are
                            ' converted to integer pixels for Point.
                            g.DrawImage(PicSt1_Ks_Zak0_0_Op0_1_Val03.Image, New Rectangle(New Point(ch_Teki1_1_Dt_V1_Val0_0_0_x(ie0, ie1) - 13.0, ch_Teki1_1_Dt_V1_Val0_0_0_y(ie0, ie1) - 4.0), New Size(26, 8)), New Rectangle(New Point(0, 0), New Size(26, 8)), GraphicsUnit.Pixel)
                            ' The value 100 in stf asks for a one-frame overlay. Resetting stf to
                            ' 0 right after drawing means the next Display call shows only the
                            ' plain sprite.
                            If (ch_Teki1_1_Dt_V1_Val0_0_0_stf(ie0, ie1) = 100) Then
                                ' -17+12 nets to -5, so the 24x24 overlay spans x-5..x+19 and
                                ' y-12..y+12. It sits right of the shot's centre rather than on
                                ' it.
                                g.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_Dt_V1_Val0_0_0_x(ie0, ie1) - 17.0 + 12.0, ch_Teki1_1_Dt_V1_Val0_0_0_y(ie0, ie1) - 12.0), New Size(24, 24)), New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)
                                ch_Teki1_1_Dt_V1_Val0_0_0_stf(ie0, ie1) = 0
                            End If
                            g.Dispose()
                            GrpX0.Dispose()
                        End If
                    End If
                Next
            Next
            'íÜ  stf=0 NO2
            For ie0 As Integer = 28 To 32
                For ie1 As Integer = 0 To 19
                    If (ch_Teki1_1_Dt_V1_Val0_0_0_active(ie0, ie1) = 1) Then
                        If (ch_Teki1_1_Dt_V1_Val0_0_0_bonbon(ie0, ie1) = 0) Then
                            Dim GrpX0 As New System.Drawing.Drawing2D.Matrix
                            GrpX0.RotateAt(0, New Point(ch_Teki1_1_Dt_V1_Val0_0_0_x(ie0, ie1), ch_Teki1_1_Dt_V1_Val0_0_0_y(ie0, ie1)))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = GrpX0 '0  ïtâ¡
                            ' This group uses a 36x10 sprite, again offset by half its size (18,
                            ' 5) to centre it.
                            g.DrawImage(PicSt1_Ks_Zak1_6_Val01.Image, New Rectangle(New Point(ch_Teki1_1_Dt_V1_Val0_0_0_x(ie0, ie1) - 18.0, ch_Teki1_1_Dt_V1_Val0_0_0_y(ie0, ie1) - 5.0), New Size(36, 10)), New Rectangle(New Point(0, 0), New Size(36, 10)), GraphicsUnit.Pixel)
                            If (ch_Teki1_1_Dt_V1_Val0_0_0_stf(ie0, ie1) = 100) Then
                                g.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_Dt_V1_Val0_0_0_x(ie0, ie1) - 17.0 + 12.0, ch_Teki1_1_Dt_V1_Val0_0_0_y(ie0, ie1) - 12.0), New Size(24, 24)), New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)
                                ch_Teki1_1_Dt_V1_Val0_0_0_stf(ie0, ie1) = 0
                            End If
                            g.Dispose()
                            GrpX0.Dispose()
                        End If
                    End If
                Next
            Next
            'íÜ  stf=0 NO3
            For ie0 As Integer = 33 To 34
                For ie1 As Integer = 0 To 19
                    If (ch_Teki1_1_Dt_V1_Val0_0_0_active(ie0, ie1) = 1) Then
                        If (ch_Teki1_1_Dt_V1_Val0_0_0_bonbon(ie0, ie1) = 0) Then
                            Dim GrpX0 As New System.Drawing.Drawing2D.Matrix
                            GrpX0.RotateAt(0, New Point(ch_Teki1_1_Dt_V1_Val0_0_0_x(ie0, ie1), ch_Teki1_1_Dt_V1_Val0_0_0_y(ie0, ie1)))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = GrpX0 '0  ïtâ¡
                            ' This group uses a 30x8 sprite centred with offsets 15 and 4.
                            g.DrawImage(PicSt1_Ks_Zak1_0_Op0_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_Dt_V1_Val0_0_0_x(ie0, ie1) - 15.0, ch_Teki1_1_Dt_V1_Val0_0_0_y(ie0, ie1) - 4.0), New Size(30, 8)), New Rectangle(New Point(0, 0), New Size(30, 8)), GraphicsUnit.Pixel)
                            If (ch_Teki1_1_Dt_V1_Val0_0_0_stf(ie0, ie1) = 100) Then
                                g.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_Dt_V1_Val0_0_0_x(ie0, ie1) - 17.0 + 12.0, ch_Teki1_1_Dt_V1_Val0_0_0_y(ie0, ie1) - 12.0), New Size(24, 24)), New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)
                                ch_Teki1_1_Dt_V1_Val0_0_0_stf(ie0, ie1) = 0
                            End If
                            g.Dispose()
                            GrpX0.Dispose()
                        End If
                    End If
                Next
            Next
            'íÜ  stf=0 NO4
            For ie0 As Integer = 47 To 52
                For ie1 As Integer = 0 To 19
                    If (ch_Teki1_1_Dt_V1_Val0_0_0_active(ie0, ie1) = 1) Then
                        If (ch_Teki1_1_Dt_V1_Val0_0_0_bonbon(ie0, ie1) = 0) Then
                            Dim GrpX0 As New System.Drawing.Drawing2D.Matrix
                            GrpX0.RotateAt(0, New Point(ch_Teki1_1_Dt_V1_Val0_0_0_x(ie0, ie1), ch_Teki1_1_Dt_V1_Val0_0_0_y(ie0, ie1)))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = GrpX0 '0  ïtâ¡
                            ' This group has the widest sprite, 58x12, centred with offsets 29 and
                            ' 6.
                            g.DrawImage(PicSt1_Rb_y0_2_Val01.Image, New Rectangle(New Point(ch_Teki1_1_Dt_V1_Val0_0_0_x(ie0, ie1) - 29.0, ch_Teki1_1_Dt_V1_Val0_0_0_y(ie0, ie1) - 6.0), New Size(58, 12)), New Rectangle(New Point(0, 0), New Size(58, 12)), GraphicsUnit.Pixel)
                            If (ch_Teki1_1_Dt_V1_Val0_0_0_stf(ie0, ie1) = 100) Then
                                g.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_Dt_V1_Val0_0_0_x(ie0, ie1) - 17.0 + 12.0, ch_Teki1_1_Dt_V1_Val0_0_0_y(ie0, ie1) - 12.0), New Size(24, 24)), New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)
                                ch_Teki1_1_Dt_V1_Val0_0_0_stf(ie0, ie1) = 0
                            End If
                            g.Dispose()
                            GrpX0.Dispose()
                        End If
                    End If
                Next
            Next
        End If
    End Sub
#End Region
#Region " Init Teki1_1_Dt_V1_Val1_0_0 "
    ''' <summary>
    ''' Resets every Val1 slot of every row to an inactive, motionless state and zeroes each row's
    ''' launch counter. Run it before Set, Move or Display use the arrays.
    ''' </summary>
    Public Sub InitTeki1_1_Dt_V1_Val1_0_0() '1
        For ie0 As Integer = 0 To ch_Teki1_1_MAX
            For ie1 As Integer = 0 To 19
                ' (3830, 355) lies beyond the x >= 1340 limit Move culls at. A parked slot is
                ' therefore never on the field.
                ch_Teki1_1_Dt_V1_Val1_0_0_x(ie0, ie1) = 3830.0
                ch_Teki1_1_Dt_V1_Val1_0_0_y(ie0, ie1) = 355.0
                ch_Teki1_1_Dt_V1_Val1_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_Dt_V1_Val1_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_Dt_V1_Val1_0_0_dr(ie0, ie1) = 0.0
                ch_Teki1_1_Dt_V1_Val1_0_0_drt(ie0, ie1) = 0
                ch_Teki1_1_Dt_V1_Val1_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_Dt_V1_Val1_0_0_stf(ie0, ie1) = 0
                ch_Teki1_1_Dt_V1_Val1_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_Dt_V1_Val1_0_0_bonbon_cnt(ie0, ie1) = 0
                ch_Teki1_1_Dt_V1_Val1_0_0_active(ie0, ie1) = 0
            Next
            ' Clearing cnt restarts the row's 200-tick launch cycle from its beginning.
            ch_Teki1_1_Dt_V1_Val1_0_0_cnt(ie0) = 0
        Next
    End Sub
#End Region
#Region " Set Put Teki1_1_Dt_V1_Val1_0_0 "
    ''' <summary>
    ''' Launches slot Kazu1 of row Kazu0 only if that slot is free. A shot still in flight is never
    ''' restarted by a repeated call.
    ''' </summary>
    Public Sub PutTeki1_1_Dt_V1_Val1_0_0(Kazu0 As Integer, Kazu1 As Integer) '1
        If (ch_Teki1_1_Dt_V1_Val1_0_0_active(Kazu0, Kazu1) = 0) Then
            If (m_Back_No >= 1 And m_Back_No <= 7) Then
                If (Kazu0 >= 28 And Kazu0 <= 32) Then
                    ' Constants net to +71, so x = Px + 71 + 3*Rt1_3. With Px=500 and Rt1_3=2 the
                    ' shot starts at x=577.
                    ch_Teki1_1_Dt_V1_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 + 118 - 30 + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 48
                    ' Constants net to -12, giving y = Py - 12 + 8*Rt1_2 + 4*Rt1_3.
                    ch_Teki1_1_Dt_V1_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 30 - 80 + 8 * ch_Teki1_1_Rt1_2(Kazu0) - 40 + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 138
                    ch_Teki1_1_Dt_V1_Val1_0_0_dx(Kazu0, Kazu1) = 12
                    ch_Teki1_1_Dt_V1_Val1_0_0_dy(Kazu0, Kazu1) = 12
                    ' This leftward heading of pi holds only until the first Move, which sets drt
                    ' to 1 and turns the heading to 90 degrees.
                    ch_Teki1_1_Dt_V1_Val1_0_0_dr(Kazu0, Kazu1) = 180.0 * Math.PI / 180.0
                End If
            End If
            ' Rows or backgrounds outside the branch above keep the slot's existing position and
            ' speed. The timers and flags below are still reset.
            ch_Teki1_1_Dt_V1_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Dt_V1_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Dt_V1_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Dt_V1_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Dt_V1_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Setting active last means every field above is ready before Move or Display read the
            ' slot.
            ch_Teki1_1_Dt_V1_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    Public Sub Set_Put1_Teki1_1_Dt_V1_Val1_0_0(Kazu0 As Integer, ie1 As Integer) '1
        ' Slot ie1 fires when the counter reaches 5 + 5*ie1. Slot 0 fires at 5, slot 1 at 10, and
        ' slot 19 at 100.
        If (ch_Teki1_1_Dt_V1_Val1_0_0_cnt(Kazu0) = 5 + 5 * ie1) Then
            PutTeki1_1_Dt_V1_Val1_0_0(Kazu0, ie1)
        End If
    End Sub
    ''' <summary>
    ''' Advances row Kazu0's Val1 counter one tick and tries all 20 slots against it. Each row thus
    ''' fires a 20-shot burst over ticks 5 to 100, then pauses until the counter wraps.
    ''' </summary>
    Public Sub SetTeki1_1_Dt_V1_Val1_0_0(Kazu0 As Integer) '1
        If (m_Back_No >= 1 And m_Back_No <= 7) Then
            If (Kazu0 >= 28 And Kazu0 <= 32) Then
                ' The increment comes before the slot checks, so the counter runs 1 to 200 and
                ' tick 0 is never tested.
                ch_Teki1_1_Dt_V1_Val1_0_0_cnt(Kazu0) += 1 '1
                For ie1 As Integer = 0 To 19
                    Set_Put1_Teki1_1_Dt_V1_Val1_0_0(Kazu0, ie1)
                Next
                ' On reaching 200 the counter returns to 0. The next call makes it 1, which gives
                ' a 200-call cycle.
                If (ch_Teki1_1_Dt_V1_Val1_0_0_cnt(Kazu0) >= 200) Then
                    ch_Teki1_1_Dt_V1_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub
#End Region
#Region " Move Teki1_1_Dt_V1_Val1_0_0 "
    ''' <summary>
    ''' Alternative steering that does not advance drt itself; it relies on the caller to count drt
    ''' up. For drt 1 to 10 the heading is held at Suuji1 degrees. For drt 11 to 300 it turns 1
    ''' degree anticlockwise per call.
    ''' </summary>
    Public Sub MovePtnTeki1_1_Dt_V1_Val1_0_0_n20_23(ie0 As Integer, ie1 As Integer, Suuji1 As Integer) '20 3  '23
        If (1 <= ch_Teki1_1_Dt_V1_Val1_0_0_drt(ie0, ie1) And ch_Teki1_1_Dt_V1_Val1_0_0_drt(ie0, ie1) <= 10) Then
            ch_Teki1_1_Dt_V1_Val1_0_0_dr(ie0, ie1) = Suuji1 * Math.PI / 180.0
        ElseIf (11 <= ch_Teki1_1_Dt_V1_Val1_0_0_drt(ie0, ie1) And ch_Teki1_1_Dt_V1_Val1_0_0_drt(ie0, ie1) <= 300) Then
            ch_Teki1_1_Dt_V1_Val1_0_0_dr(ie0, ie1) -= 1 * Math.PI / 180.0
        End If
        ' Past 300 the timer returns to 0, so the caller's next increment restarts the pattern at
        ' drt 1.
        If (ch_Teki1_1_Dt_V1_Val1_0_0_drt(ie0, ie1) >= 300 + 1) Then
            ch_Teki1_1_Dt_V1_Val1_0_0_drt(ie0, ie1) = 0
        End If
    End Sub
    ''' <summary>
    ''' Steers, moves, culls and hit-tests every active Val1 slot for one tick. Steering applies
    ''' only to rows 28 to 32 on backgrounds 1 to 7. Other active slots keep their heading.
    ''' </summary>
    Public Sub MoveTeki1_1_Dt_V1_Val1_0_0() '1
        For ie0 As Integer = 0 To ch_Teki1_1_MAX
            For ie1 As Integer = 0 To 19
                If (ch_Teki1_1_Dt_V1_Val1_0_0_active(ie0, ie1) = 1) Then
                    If (m_Back_No >= 1 And m_Back_No <= 7) Then
                        If (ie0 >= 28 And ie0 <= 32) Then
                            ch_Teki1_1_Dt_V1_Val1_0_0_drt(ie0, ie1) += 1
                            ' Heading trace: drt 1 gives 90 degrees, straight down since screen y
                            ' grows downward. drt 2 to 6 give 108, 126, 144, 162 and 180. From drt
                            ' 7 the heading holds at 180, straight left.
                            If ((ch_Teki1_1_Dt_V1_Val1_0_0_drt(ie0, ie1) = 1)) Then
                                ch_Teki1_1_Dt_V1_Val1_0_0_dr(ie0, ie1) = 90.0 * Math.PI / 180.0
                            End If
                            If (2 <= ch_Teki1_1_Dt_V1_Val1_0_0_drt(ie0, ie1) And ch_Teki1_1_Dt_V1_Val1_0_0_drt(ie0, ie1) <= 6) Then
                                ch_Teki1_1_Dt_V1_Val1_0_0_dr(ie0, ie1) += 18.0 * Math.PI / 180.0
                            ElseIf (7 <= ch_Teki1_1_Dt_V1_Val1_0_0_drt(ie0, ie1) And ch_Teki1_1_Dt_V1_Val1_0_0_drt(ie0, ie1) <= 300) Then
                                ch_Teki1_1_Dt_V1_Val1_0_0_dr(ie0, ie1) = 180.0 * Math.PI / 180.0
                            End If
                            ' After 300 ticks drt wraps. The next tick sets drt 1 again and
                            ' repeats the downward-then-left hook.
                            If (ch_Teki1_1_Dt_V1_Val1_0_0_drt(ie0, ie1) >= 300 + 1) Then
                                ch_Teki1_1_Dt_V1_Val1_0_0_drt(ie0, ie1) = 0
                            End If
                        End If
                    End If
                    ' dx and dy scale cos and sin separately. At 180 degrees with speed 12, x
                    ' drops 12 and y stays put.
                    ch_Teki1_1_Dt_V1_Val1_0_0_x(ie0, ie1) += ch_Teki1_1_Dt_V1_Val1_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_Dt_V1_Val1_0_0_dr(ie0, ie1))
                    ch_Teki1_1_Dt_V1_Val1_0_0_y(ie0, ie1) += ch_Teki1_1_Dt_V1_Val1_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_Dt_V1_Val1_0_0_dr(ie0, ie1))
                    ' A slot beyond -60..1340 in x or -600..1320 in y is parked at the Init
                    ' position with zero speed and freed for Put to reuse.
                    If (ch_Teki1_1_Dt_V1_Val1_0_0_x(ie0, ie1) <= -60 Or 1340 <= ch_Teki1_1_Dt_V1_Val1_0_0_x(ie0, ie1) Or ch_Teki1_1_Dt_V1_Val1_0_0_y(ie0, ie1) <= -600 Or 1320 <= ch_Teki1_1_Dt_V1_Val1_0_0_y(ie0, ie1)) Then
                        ch_Teki1_1_Dt_V1_Val1_0_0_x(ie0, ie1) = 3830.0
                        ch_Teki1_1_Dt_V1_Val1_0_0_y(ie0, ie1) = 355.0
                        ch_Teki1_1_Dt_V1_Val1_0_0_dx(ie0, ie1) = 0
                        ch_Teki1_1_Dt_V1_Val1_0_0_dy(ie0, ie1) = 0
                        ch_Teki1_1_Dt_V1_Val1_0_0_active(ie0, ie1) = 0
                    End If
                    ' The hit test runs only for x > 0, and only while the player is active and
                    ' not already exploding.
                    If (ch_Teki1_1_Dt_V1_Val1_0_0_x(ie0, ie1) > 0.0) Then
                        If (ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0) Then
                            ' The hit box is 40 by 20 pixels: x from Px+30 to Px+70 and y from
                            ' Py+20 to Py+40, both ends included.
                            If (ch_Teki1_1_Dt_V1_Val1_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 30 And ch_Teki1_1_Dt_V1_Val1_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 70) Then
                                If (ch_Teki1_1_Dt_V1_Val1_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_Dt_V1_Val1_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 40) Then
                                    ' A hit only flags the player. The shot stays active and keeps
                                    ' moving.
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
    ''' Draws the active, not-exploded Val1 shots of rows 28 to 32, the only rows this file's Put
    ''' launches. It uses the same one-frame stf=100 overlay rule as the Val0 drawing.
    ''' </summary>
    Public Sub DisplayTeki1_1_Dt_V1_Val1_0_0(CanvasWork As Bitmap) '1
        If (m_Back_No >= 1 And m_Back_No <= 7) Then
            'íÜ  NO1 stf=1
            For ie0 As Integer = 28 To 32
                For ie1 As Integer = 0 To 19
                    If (ch_Teki1_1_Dt_V1_Val1_0_0_active(ie0, ie1) = 1) Then
                        If (ch_Teki1_1_Dt_V1_Val1_0_0_bonbon(ie0, ie1) = 0) Then
                            Dim GrpX0 As New System.Drawing.Drawing2D.Matrix
                            GrpX0.RotateAt(0, New Point(ch_Teki1_1_Dt_V1_Val1_0_0_x(ie0, ie1), ch_Teki1_1_Dt_V1_Val1_0_0_y(ie0, ie1)))
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            g.Transform = GrpX0 '0  ïtâ¡
                            ' The 46x12 sprite is centred with offsets 23 and 6.
                            g.DrawImage(PicSt1_Ks_Zak1_1_Val00.Image, New Rectangle(New Point(ch_Teki1_1_Dt_V1_Val1_0_0_x(ie0, ie1) - 23.0, ch_Teki1_1_Dt_V1_Val1_0_0_y(ie0, ie1) - 6.0), New Size(46, 12)), New Rectangle(New Point(0, 0), New Size(46, 12)), GraphicsUnit.Pixel)
                            If (ch_Teki1_1_Dt_V1_Val1_0_0_stf(ie0, ie1) = 100) Then
                                g.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_Dt_V1_Val1_0_0_x(ie0, ie1) - 17.0 + 12.0, ch_Teki1_1_Dt_V1_Val1_0_0_y(ie0, ie1) - 12.0), New Size(24, 24)), New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)
                                ch_Teki1_1_Dt_V1_Val1_0_0_stf(ie0, ie1) = 0
                            End If
                            g.Dispose()
                            GrpX0.Dispose()
                        End If
                    End If
                Next
            Next
        End If
    End Sub
#End Region
#Region " Hikouki1_1_Dw_V1_Val0_0_0 "
#Region " Init "
    ''' <summary>
    ''' Same reset as the Val1 Init, applied to the Dw arrays. It parks every slot at (3830, 355),
    ''' inactive, and clears each row's counter.
    ''' </summary>
    Public Sub InitTeki1_1_Dw_V1_Val0_0_0() '1
        For ie0 As Integer = 0 To ch_Teki1_1_MAX
            For ie1 As Integer = 0 To 19
                ch_Teki1_1_Dw_V1_Val0_0_0_x(ie0, ie1) = 3830.0
                ch_Teki1_1_Dw_V1_Val0_0_0_y(ie0, ie1) = 355.0
                ch_Teki1_1_Dw_V1_Val0_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_Dw_V1_Val0_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_Dw_V1_Val0_0_0_dr(ie0, ie1) = 0.0
                ch_Teki1_1_Dw_V1_Val0_0_0_drt(ie0, ie1) = 0
                ch_Teki1_1_Dw_V1_Val0_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_Dw_V1_Val0_0_0_stf(ie0, ie1) = 0
                ch_Teki1_1_Dw_V1_Val0_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_Dw_V1_Val0_0_0_bonbon_cnt(ie0, ie1) = 0
                ch_Teki1_1_Dw_V1_Val0_0_0_active(ie0, ie1) = 0
            Next
            ch_Teki1_1_Dw_V1_Val0_0_0_cnt(ie0) = 0
        Next
    End Sub
#End Region
#Region " Set Put Teki1_1_Dw_V1_Val0_0_0 "
    ''' <summary>
    ''' Launches a Dw slot if free, taking its start point from one of three row ranges. Every range
    ''' uses speed 16 and a leftward heading of pi.
    ''' </summary>
    Public Sub PutTeki1_1_Dw_V1_Val0_0_0(Kazu0 As Integer, Kazu1 As Integer) '1
        If (ch_Teki1_1_Dw_V1_Val0_0_0_active(Kazu0, Kazu1) = 0) Then
            If (m_Back_No >= 1 And m_Back_No <= 7) Then
                ' The three range checks are separate Ifs that run in order. If
                ' ch_Teki1_1_Bkf1_1_Hn1_1_MAX reaches 28 or more, rows in the later ranges are
                ' overwritten by the later formula.
                If (Kazu0 >= 20 And Kazu0 <= ch_Teki1_1_Bkf1_1_Hn1_1_MAX) Then
                    ' Nets to x = Px - 39 - 3*Rt1_3 and y = Py + 67 + Rt1_2.
                    ch_Teki1_1_Dw_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 44 + 30 - 3 * ch_Teki1_1_Rt1_3(Kazu0) - 10
                    ch_Teki1_1_Dw_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 40 - 10 + ch_Teki1_1_Rt1_2(Kazu0) + 52
                    ch_Teki1_1_Dw_V1_Val0_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_Dw_V1_Val0_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_Dw_V1_Val0_0_0_dr(Kazu0, Kazu1) = 180.0 * Math.PI / 180.0
                End If
                If (Kazu0 >= 28 And Kazu0 <= 32) Then
                    ' Nets to x = Px - 43 - ch_Teki1_1_V4_Val0_0_0_MAX and y = Py + 74. With
                    ' Px=600 and that MAX at 10, the shot starts at x=547.
                    ch_Teki1_1_Dw_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 - ch_Teki1_1_V4_Val0_0_0_MAX + 24 - 2
                    ch_Teki1_1_Dw_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 30 + 22 + 29 + 53
                    ch_Teki1_1_Dw_V1_Val0_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_Dw_V1_Val0_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_Dw_V1_Val0_0_0_dr(Kazu0, Kazu1) = 180.0 * Math.PI / 180.0
                End If
                If (Kazu0 >= 33 And Kazu0 <= 36) Then
                    ' Nets to x = Px + 21 - 2*Rt1_2 and y = Py + 57 + 2*Rt1_3.
                    ch_Teki1_1_Dw_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 54 + 20 - 2 * ch_Teki1_1_Rt1_2(Kazu0) + 62 - 2
                    ch_Teki1_1_Dw_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 26 - 20 + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 12 + 44
                    ch_Teki1_1_Dw_V1_Val0_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_Dw_V1_Val0_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_Dw_V1_Val0_0_0_dr(Kazu0, Kazu1) = 180.0 * Math.PI / 180.0
                End If
            End If
            ' As in the Val1 Put, these resets and the activation happen even when no position
            ' branch matched.
            ch_Teki1_1_Dw_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Dw_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Dw_V1_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Dw_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Dw_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Dw_V1_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    Public Sub Set_Put1_Teki1_1_Dw_V1_Val0_0_0(Kazu0 As Integer, ie1 As Integer) '1
        ' Same schedule as Val1. Slot ie1 launches at counter value 5 + 5*ie1, so slot 0 fires at
        ' 5 and slot 19 at 100.
        If (ch_Teki1_1_Dw_V1_Val0_0_0_cnt(Kazu0) = 5 + 5 * ie1) Then
            PutTeki1_1_Dw_V1_Val0_0_0(Kazu0, ie1)
        End If
    End Sub
    Public Sub SetTeki1_1_Dw_V1_Val0_0_0(Kazu0 As Integer) '1
        If (m_Back_No >= 1 And m_Back_No <= 7) Then
            ' And binds tighter than Or, so this is three range tests joined by Or. It matches the
            ' ranges Put knows how to place.
            If (Kazu0 >= 20 And Kazu0 <= ch_Teki1_1_Bkf1_1_Hn1_1_MAX Or Kazu0 >= 28 And Kazu0 <= 32 Or Kazu0 >= 33 And Kazu0 <= 36) Then
                ch_Teki1_1_Dw_V1_Val0_0_0_cnt(Kazu0) += 1 '1
                For ie1 As Integer = 0 To 19
                    Set_Put1_Teki1_1_Dw_V1_Val0_0_0(Kazu0, ie1)
                Next
                ' Wrapping at 200 gives each of these rows a 200-tick cycle, as with the Val1
                ' counter.
                If (ch_Teki1_1_Dw_V1_Val0_0_0_cnt(Kazu0) >= 200) Then
                    ch_Teki1_1_Dw_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub
#End Region
#Region " Move Teki1_1_Dw_V1_Val0_0_0 "
    ''' <summary>
    ''' Dw copy of the Val1 pattern steering. Suuji1 degrees is held for drt 1 to 10, the heading
    ''' then turns 1 degree per call until drt 300, and drt resets after 300.
    ''' </summary>
    Public Sub MovePtnTeki1_1_Dw_V1_Val0_0_0_n20_23(ie0 As Integer, ie1 As Integer, Suuji1 As Integer) '20 3  '23
        If (1 <= ch_Teki1_1_Dw_V1_Val0_0_0_drt(ie0, ie1) And ch_Teki1_1_Dw_V1_Val0_0_0_drt(ie0, ie1) <= 10) Then
            ch_Teki1_1_Dw_V1_Val0_0_0_dr(ie0, ie1) = Suuji1 * Math.PI / 180.0
        ElseIf (11 <= ch_Teki1_1_Dw_V1_Val0_0_0_drt(ie0, ie1) And ch_Teki1_1_Dw_V1_Val0_0_0_drt(ie0, ie1) <= 300) Then
            ch_Teki1_1_Dw_V1_Val0_0_0_dr(ie0, ie1) -= 1 * Math.PI / 180.0
        End If
        If (ch_Teki1_1_Dw_V1_Val0_0_0_drt(ie0, ie1) >= 300 + 1) Then
            ch_Teki1_1_Dw_V1_Val0_0_0_drt(ie0, ie1) = 0
        End If
    End Sub
#End Region
#End Region
End Class
