' Draws and spawns enemy shots that live in shared two-dimensional Form arrays, indexed by an
' owner row and a shot column. The V1 drawing routines read position, angle and flag fields and
' paint rotated sprites onto a bitmap the caller supplies, choosing a sprite set from the column's
' band. The V3 routines reset their pool, then spawn shots at offsets from the owning row's
' ch_Teki1_1_Px/Py position, aimed at the point (ch_Jiki1_1_Px + 60, ch_Jiki1_1_Py + 30). A
' per-row counter, advanced once per SetTeki1_1_V3_Val0_0_0 call, decides which columns spawn.
' InitTeki1_1_V3_Val0_0_0 must run before spawning, because spawning only fills inactive slots and
' relies on the counter starting from zero.
Option Strict Off
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Draws the V1 shot at row ievm1_1_0_0, column ievm1_1_0_1, only while its active flag is 1
    ''' and its bonbon flag is 0. The column's band of twenty picks the body and extra sprite images
    ''' and their sizes; the rotation and flag handling are the same in every band.
    ''' </summary>
    Public Sub DisplayPtnTeki1_1_V1_Val6_0_0_n1(ByVal CanvasWork As Bitmap, ByVal ievm1_1_0_0 As Integer, ByVal ievm1_1_0_1 As Integer)
        ' The body sprite is centred on (x, y) by subtracting half its size, so x = 200, y = 100
        ' gives a 36x24 rectangle whose top-left is (182, 88).
        If ievm1_1_0_1 >= 0 And ievm1_1_0_1 <= 19 Then
            If ch_Teki1_1_V1_Val6_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                If ch_Teki1_1_V1_Val6_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0 Then
                    Dim Gj As Graphics
                    Dim Mat As New Drawing2D.Matrix
                    ' Rotation in degrees is 180 plus dr converted from radians, rounded by CInt
                    ' and applied about the shot's centre so the sprite stays centred; dr = 0
                    ' gives 180 and dr = π/2 gives 270.
                    Mat.RotateAt(CInt(180 + ch_Teki1_1_V1_Val6_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V1_Val6_0_0_x(ievm1_1_0_0, ievm1_1_0_1)), CInt(ch_Teki1_1_V1_Val6_0_0_y(ievm1_1_0_0, ievm1_1_0_1))))
                    ' A fresh Graphics is made for each shot so its transform affects only this
                    ' shot's two draws; both it and the matrix are disposed before the branch
                    ' ends.
                    Gj = Graphics.FromImage(CanvasWork)
                    Gj.Transform = Mat
                    Gj.DrawImage(PicZak7y_Val1_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V1_Val6_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 18), CInt(ch_Teki1_1_V1_Val6_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 12)), New Size(36, 24)), New Rectangle(New Point(0, 0), New Size(36, 24)), GraphicsUnit.Pixel)
                    ' A stf value of 1 draws the extra sprite to the right of the body in the
                    ' sprite's own rotated frame (x - 18 + 39 = x + 21), then clears the flag so
                    ' it shows on one frame only.
                    If ch_Teki1_1_V1_Val6_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                        Gj.DrawImage(PicZak7y_Val1_1_Stf1_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V1_Val6_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 18 + 39), CInt(ch_Teki1_1_V1_Val6_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 13)), New Size(28, 26)), New Rectangle(New Point(0, 0), New Size(28, 26)), GraphicsUnit.Pixel)
                        ch_Teki1_1_V1_Val6_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0
                    End If
                    Gj.Dispose()
                    Mat.Dispose()
                End If
            End If
        End If
        ' Same steps as the first band, with its own sprite images and rectangle sizes.
        If ievm1_1_0_1 >= 20 And ievm1_1_0_1 <= 39 Then
            If ch_Teki1_1_V1_Val6_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                If ch_Teki1_1_V1_Val6_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0 Then
                    Dim Gj As Graphics
                    Dim Mat As New Drawing2D.Matrix
                    Mat.RotateAt(CInt(180 + ch_Teki1_1_V1_Val6_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V1_Val6_0_0_x(ievm1_1_0_0, ievm1_1_0_1)), CInt(ch_Teki1_1_V1_Val6_0_0_y(ievm1_1_0_0, ievm1_1_0_1))))
                    Gj = Graphics.FromImage(CanvasWork)
                    Gj.Transform = Mat
                    Gj.DrawImage(PicZak7y_Val2_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V1_Val6_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 17), CInt(ch_Teki1_1_V1_Val6_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 10)), New Size(34, 20)), New Rectangle(New Point(0, 0), New Size(34, 20)), GraphicsUnit.Pixel)
                    If ch_Teki1_1_V1_Val6_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                        Gj.DrawImage(PicZak7y_Val2_1_Stf1_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V1_Val6_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 15 + 36), CInt(ch_Teki1_1_V1_Val6_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 9)), New Size(30, 18)), New Rectangle(New Point(0, 0), New Size(30, 18)), GraphicsUnit.Pixel)
                        ch_Teki1_1_V1_Val6_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0
                    End If
                    Gj.Dispose()
                    Mat.Dispose()
                End If
            End If
        End If
        If ievm1_1_0_1 >= 40 And ievm1_1_0_1 <= 59 Then
            If ch_Teki1_1_V1_Val6_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                If ch_Teki1_1_V1_Val6_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0 Then
                    Dim Gj As Graphics
                    Dim Mat As New Drawing2D.Matrix
                    Mat.RotateAt(CInt(180 + ch_Teki1_1_V1_Val6_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V1_Val6_0_0_x(ievm1_1_0_0, ievm1_1_0_1)), CInt(ch_Teki1_1_V1_Val6_0_0_y(ievm1_1_0_0, ievm1_1_0_1))))
                    Gj = Graphics.FromImage(CanvasWork)
                    Gj.Transform = Mat
                    Gj.DrawImage(PicZak7y_Val3_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V1_Val6_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 18), CInt(ch_Teki1_1_V1_Val6_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 13)), New Size(36, 26)), New Rectangle(New Point(0, 0), New Size(36, 26)), GraphicsUnit.Pixel)
                    If ch_Teki1_1_V1_Val6_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                        Gj.DrawImage(PicZak7y_Val3_1_Stf1_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V1_Val6_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 18 + 38), CInt(ch_Teki1_1_V1_Val6_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 13)), New Size(36, 26)), New Rectangle(New Point(0, 0), New Size(36, 26)), GraphicsUnit.Pixel)
                        ch_Teki1_1_V1_Val6_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0
                    End If
                    Gj.Dispose()
                    Mat.Dispose()
                End If
            End If
        End If
        ' The upper bound is ch_Teki1_1_V4_Val0_0_0_MAX rather than a fixed number, so whether
        ' columns from 80 upward are also drawn here depends on that value.
        If ievm1_1_0_1 >= 60 And ievm1_1_0_1 <= ch_Teki1_1_V4_Val0_0_0_MAX Then
            If ch_Teki1_1_V1_Val6_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                If ch_Teki1_1_V1_Val6_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0 Then
                    Dim Gj As Graphics
                    Dim Mat As New Drawing2D.Matrix
                    Mat.RotateAt(CInt(180 + ch_Teki1_1_V1_Val6_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V1_Val6_0_0_x(ievm1_1_0_0, ievm1_1_0_1)), CInt(ch_Teki1_1_V1_Val6_0_0_y(ievm1_1_0_0, ievm1_1_0_1))))
                    Gj = Graphics.FromImage(CanvasWork)
                    Gj.Transform = Mat
                    Gj.DrawImage(PicZak7y_Val4_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V1_Val6_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 18), CInt(ch_Teki1_1_V1_Val6_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 13)), New Size(36, 26)), New Rectangle(New Point(0, 0), New Size(36, 26)), GraphicsUnit.Pixel)
                    If ch_Teki1_1_V1_Val6_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                        Gj.DrawImage(PicZak7y_Val4_1_Stf1_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V1_Val6_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 18 + 40), CInt(ch_Teki1_1_V1_Val6_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 14)), New Size(24, 28)), New Rectangle(New Point(0, 0), New Size(24, 28)), GraphicsUnit.Pixel)
                        ch_Teki1_1_V1_Val6_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0
                    End If
                    Gj.Dispose()
                    Mat.Dispose()
                End If
            End If
        End If
        ' Columns 120 to 139 match none of the fixed bands, so they are drawn only if they fall
        ' inside the band above.
        If ievm1_1_0_1 >= 80 And ievm1_1_0_1 <= 99 Then
            If ch_Teki1_1_V1_Val6_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                If ch_Teki1_1_V1_Val6_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0 Then
                    Dim Gj As Graphics
                    Dim Mat As New Drawing2D.Matrix
                    Mat.RotateAt(CInt(180 + ch_Teki1_1_V1_Val6_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V1_Val6_0_0_x(ievm1_1_0_0, ievm1_1_0_1)), CInt(ch_Teki1_1_V1_Val6_0_0_y(ievm1_1_0_0, ievm1_1_0_1))))
                    Gj = Graphics.FromImage(CanvasWork)
                    Gj.Transform = Mat
                    Gj.DrawImage(PicZak7y_Val5_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V1_Val6_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 18), CInt(ch_Teki1_1_V1_Val6_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 13)), New Size(36, 26)), New Rectangle(New Point(0, 0), New Size(36, 26)), GraphicsUnit.Pixel)
                    If ch_Teki1_1_V1_Val6_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                        Gj.DrawImage(PicZak7y_Val5_1_Stf1_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V1_Val6_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 18 + 35), CInt(ch_Teki1_1_V1_Val6_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 17)), New Size(26, 34)), New Rectangle(New Point(0, 0), New Size(26, 34)), GraphicsUnit.Pixel)
                        ch_Teki1_1_V1_Val6_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0
                    End If
                    Gj.Dispose()
                    Mat.Dispose()
                End If
            End If
        End If
        If ievm1_1_0_1 >= 100 And ievm1_1_0_1 <= 119 Then
            If ch_Teki1_1_V1_Val6_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                If ch_Teki1_1_V1_Val6_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0 Then
                    Dim Gj As Graphics
                    Dim Mat As New Drawing2D.Matrix
                    Mat.RotateAt(CInt(180 + ch_Teki1_1_V1_Val6_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V1_Val6_0_0_x(ievm1_1_0_0, ievm1_1_0_1)), CInt(ch_Teki1_1_V1_Val6_0_0_y(ievm1_1_0_0, ievm1_1_0_1))))
                    Gj = Graphics.FromImage(CanvasWork)
                    Gj.Transform = Mat
                    Gj.DrawImage(PicZak7y_Val6_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V1_Val6_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 18), CInt(ch_Teki1_1_V1_Val6_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 13)), New Size(36, 26)), New Rectangle(New Point(0, 0), New Size(36, 26)), GraphicsUnit.Pixel)
                    If ch_Teki1_1_V1_Val6_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                        Gj.DrawImage(PicZak7y_Val6_1_Stf1_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V1_Val6_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 18 + 35), CInt(ch_Teki1_1_V1_Val6_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 17)), New Size(26, 34)), New Rectangle(New Point(0, 0), New Size(26, 34)), GraphicsUnit.Pixel)
                        ch_Teki1_1_V1_Val6_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0
                    End If
                    Gj.Dispose()
                    Mat.Dispose()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Draws every visible V1 shot for one frame by walking rows and all 140 columns; rows 0 to 9
    ''' are drawn only when m_Back_No is 7, and rows 10 to 19 are drawn on each call.
    ''' </summary>
    Public Sub DisplayTeki1_1_V1_Val6_0_0(ByVal CanvasWork As Bitmap)
        Dim ievm1_1_0_0 As Integer
        Dim ievm1_1_0_1 As Integer
        Dim Gj As Graphics
        Dim Mat As Drawing2D.Matrix

        If m_Back_No = 7 Then
            For ievm1_1_0_0 = 0 To 2
                For ievm1_1_0_1 = 0 To 139
                    Call DisplayPtnTeki1_1_V1_Val6_0_0_n1(CanvasWork, ievm1_1_0_0, ievm1_1_0_1)
                Next
            Next
            ' Rows 3 to 9 use the first band's sprites for every column, repeating the helper's
            ' steps inline rather than choosing a band. The range test below holds for each column
            ' this loop produces.
            For ievm1_1_0_0 = 3 To 9
                For ievm1_1_0_1 = 0 To 139
                    If ievm1_1_0_1 >= 0 And ievm1_1_0_1 <= 139 Then
                        If ch_Teki1_1_V1_Val6_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                            If ch_Teki1_1_V1_Val6_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0 Then
                                Mat = New Drawing2D.Matrix
                                Mat.RotateAt(CInt(180 + ch_Teki1_1_V1_Val6_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_V1_Val6_0_0_x(ievm1_1_0_0, ievm1_1_0_1)), CInt(ch_Teki1_1_V1_Val6_0_0_y(ievm1_1_0_0, ievm1_1_0_1))))
                                Gj = Graphics.FromImage(CanvasWork)
                                Gj.Transform = Mat
                                Gj.DrawImage(PicZak7y_Val1_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V1_Val6_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 18), CInt(ch_Teki1_1_V1_Val6_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 12)), New Size(36, 24)), New Rectangle(New Point(0, 0), New Size(36, 24)), GraphicsUnit.Pixel)
                                If ch_Teki1_1_V1_Val6_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                                    Gj.DrawImage(PicZak7y_Val1_1_Stf1_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_V1_Val6_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 18 + 39), CInt(ch_Teki1_1_V1_Val6_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 13)), New Size(28, 26)), New Rectangle(New Point(0, 0), New Size(28, 26)), GraphicsUnit.Pixel)
                                    ch_Teki1_1_V1_Val6_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0
                                End If
                                Gj.Dispose()
                                Mat.Dispose()
                            End If
                        End If
                    End If
                Next
            Next
        End If
        ' Rows 10 to 19 go through the banded helper on every call, whatever m_Back_No is.
        For ievm1_1_0_0 = 10 To 19
            For ievm1_1_0_1 = 0 To 139
                Call DisplayPtnTeki1_1_V1_Val6_0_0_n1(CanvasWork, ievm1_1_0_0, ievm1_1_0_1)
            Next
        Next
    End Sub
    ''' <summary>
    ''' Parks every V3 slot in rows 0 to ch_Teki1_1_MAX at a fixed position with zero motion, all
    ''' flags cleared and inactive, and sets each row's schedule counter back to 0.
    ''' </summary>
    Public Sub InitTeki1_1_V3_Val0_0_0()
        Dim ievm1_1_0_0 As Integer
        Dim ievm1_1_0_1 As Integer

        For ievm1_1_0_0 = 0 To ch_Teki1_1_MAX
            ' Columns 0 to 59 cover every column the scheduler can spawn: ie0, 20 + ie0 and 40 +
            ' ie0 for ie0 up to 19.
            For ievm1_1_0_1 = 0 To 59
                ch_Teki1_1_V3_Val0_0_0_x(ievm1_1_0_0, ievm1_1_0_1) = 3830
                ch_Teki1_1_V3_Val0_0_0_y(ievm1_1_0_0, ievm1_1_0_1) = 355
                ch_Teki1_1_V3_Val0_0_0_dx(ievm1_1_0_0, ievm1_1_0_1) = 0
                ch_Teki1_1_V3_Val0_0_0_dy(ievm1_1_0_0, ievm1_1_0_1) = 0
                ch_Teki1_1_V3_Val0_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) = 0
                ch_Teki1_1_V3_Val0_0_0_drt(ievm1_1_0_0, ievm1_1_0_1) = 0
                ch_Teki1_1_V3_Val0_0_0_acnt(ievm1_1_0_0, ievm1_1_0_1) = 0

                ch_Teki1_1_V3_Val0_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0

                ch_Teki1_1_V3_Val0_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0
                ch_Teki1_1_V3_Val0_0_0_bonbon_cnt(ievm1_1_0_0, ievm1_1_0_1) = 0

                ch_Teki1_1_V3_Val0_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 0
            Next
            ch_Teki1_1_V3_Val0_0_0_cnt(ievm1_1_0_0) = 0
        Next
    End Sub
    ''' <summary>
    ''' Spawns the V3 shot in slot (Kazu0, Kazu1) next to its owner row's position, aimed at the
    ''' point offset from ch_Jiki1_1_Px/Py. Nothing happens if the slot is already active, so a
    ''' scheduled shot is dropped while the slot's previous shot is still live.
    ''' </summary>
    Public Sub PutTeki1_1_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_V3_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

            If m_Back_No >= 1 And m_Back_No <= 7 Then
                ' For these rows the shot starts at (Px - 157, Py + 43) after the constant offsets
                ' are summed, with a speed of 16 on each axis.
                If Kazu0 >= 20 And Kazu0 <= ch_Teki1_1_Bkf1_1_Hn1_1_MAX Then
                    ch_Teki1_1_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 74 - 3 - 55 - 10
                    ch_Teki1_1_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 21 + 5 + 12 + 20

                    ch_Teki1_1_V3_Val0_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V3_Val0_0_0_dy(Kazu0, Kazu1) = 16
                    ' Adding π to Atan2 of (shot minus target) turns the angle to point from the
                    ' shot toward the target. A shot at (300, 100) with the target at (100, 100)
                    ' gives Atan2(0, 200) = 0, so dr = π, pointing toward smaller x.
                    ch_Teki1_1_V3_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI) + Math.Atan2((ch_Teki1_1_V3_Val0_0_0_y(Kazu0, Kazu1)) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V3_Val0_0_0_x(Kazu0, Kazu1)) - (ch_Jiki1_1_Px + 60))
                End If
                ' These rows can also match the range above; the blocks run in order, so this
                ' later block overwrites the position, giving (Px - 25 - 2*Rt1_2, Py + 15 +
                ' Rt1_3).
                If Kazu0 >= 24 And Kazu0 <= 27 Then
                    ch_Teki1_1_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 30 + 20 - 2 * ch_Teki1_1_Rt1_2(Kazu0) - 10
                    ch_Teki1_1_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 10 + ch_Teki1_1_Rt1_3(Kazu0) + 10

                    ch_Teki1_1_V3_Val0_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V3_Val0_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V3_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI) + Math.Atan2((ch_Teki1_1_V3_Val0_0_0_y(Kazu0, Kazu1)) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V3_Val0_0_0_x(Kazu0, Kazu1)) - (ch_Jiki1_1_Px + 60))
                End If
                ' Summed offsets give (Px - 49 - 2*Rt1_2, Py + 21 + 2*Rt1_3).
                If Kazu0 = 35 Or Kazu0 = 36 Then
                    ch_Teki1_1_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 54 + 20 - 2 * ch_Teki1_1_Rt1_2(Kazu0) - 10
                    ch_Teki1_1_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 26 - 20 + 2 * ch_Teki1_1_Rt1_3(Kazu0) + 20

                    ch_Teki1_1_V3_Val0_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V3_Val0_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V3_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI) + Math.Atan2((ch_Teki1_1_V3_Val0_0_0_y(Kazu0, Kazu1)) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V3_Val0_0_0_x(Kazu0, Kazu1)) - (ch_Jiki1_1_Px + 60))
                End If
                ' Rows 37 to 46 spawn at a plain offset of 15 on both axes from the owner.
                If Kazu0 >= 37 And Kazu0 <= 46 Then
                    ch_Teki1_1_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15
                    ch_Teki1_1_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15

                    ch_Teki1_1_V3_Val0_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V3_Val0_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V3_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI) + Math.Atan2((ch_Teki1_1_V3_Val0_0_0_y(Kazu0, Kazu1)) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V3_Val0_0_0_x(Kazu0, Kazu1)) - (ch_Jiki1_1_Px + 60))
                End If
                ' The last row spawns on a circle of radius 140 around (Px + 78, Py + 74) at angle
                ' -Rtk1_4 degrees. With Rtk1_4 = 0 this gives (Px - 62, Py + 74); with Rtk1_4 = 90
                ' it gives (Px + 78, Py + 214).
                If Kazu0 = ch_Teki1_1_MAX Then
                    ch_Teki1_1_V3_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 18 - 55 + 140 - (140) * Math.Cos((0 - ch_Teki1_1_Rtk1_4(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_V3_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 + 25 + 55 + 14 - (140) * Math.Sin((0 - ch_Teki1_1_Rtk1_4(Kazu0)) * Math.PI / 180)

                    ch_Teki1_1_V3_Val0_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V3_Val0_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V3_Val0_0_0_dr(Kazu0, Kazu1) = (Math.PI) + Math.Atan2((ch_Teki1_1_V3_Val0_0_0_y(Kazu0, Kazu1)) - (ch_Jiki1_1_Py + 30), (ch_Teki1_1_V3_Val0_0_0_x(Kazu0, Kazu1)) - (ch_Jiki1_1_Px + 60))
                End If

            End If

            ' These resets and the activation run whenever the slot was inactive, even when
            ' m_Back_No is outside 1 to 7 or no row range matched. In that case position, speed
            ' and direction keep the values last stored in the slot.
            ch_Teki1_1_V3_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V3_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ' stf starts at 1, the same one-shot flag that the V1 drawing routine clears after
            ' drawing its extra sprite.
            ch_Teki1_1_V3_Val0_0_0_stf(Kazu0, Kazu1) = 1

            ch_Teki1_1_V3_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V3_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

            ch_Teki1_1_V3_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Spawns a single shot in column ie1 when the row's counter reaches 5 + 5*ie1; for example
    ''' column 3 fires at count 20.
    ''' </summary>
    Public Sub Set_Put1_Teki1_1_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)
        If ch_Teki1_1_V3_Val0_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then Call PutTeki1_1_V3_Val0_0_0(Kazu0, ie1)
    End Sub
    ''' <summary>
    ''' On the same count as above, spawns three shots at once in columns ie1, 20 + ie1 and 40 +
    ''' ie1, one from each band of twenty.
    ''' </summary>
    Public Sub Set_Put3_Teki1_1_V3_Val0_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)
        If ch_Teki1_1_V3_Val0_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then
            Call PutTeki1_1_V3_Val0_0_0(Kazu0, ie1)
            Call PutTeki1_1_V3_Val0_0_0(Kazu0, 20 + ie1)
            Call PutTeki1_1_V3_Val0_0_0(Kazu0, 40 + ie1)
        End If
    End Sub
    ''' <summary>
    ''' Advances the schedule for one owner row by one tick. Each tick checks all twenty columns, so
    ''' at counts 5, 10, ..., 100 the triple for column (count - 5) / 5 is spawned.
    ''' </summary>
    Public Sub SetTeki1_1_V3_Val0_0_0(ByVal Kazu0 As Integer)
        Dim ie0 As Integer

        If (m_Back_No >= 1 And m_Back_No <= 7) Then
            ' VB's And binds tighter than Or, so this reads as a union of ranges; a row matching
            ' several ranges still advances only once here.
            If Kazu0 >= 20 And Kazu0 <= ch_Teki1_1_Bkf1_1_Hn1_1_MAX Or Kazu0 >= 24 And Kazu0 <= 27 Or Kazu0 = 35 Or Kazu0 = 36 Or Kazu0 >= 37 And Kazu0 <= 46 Then
                ch_Teki1_1_V3_Val0_0_0_cnt(Kazu0) += 1
                For ie0 = 0 To 19
                    Call Set_Put3_Teki1_1_V3_Val0_0_0(Kazu0, ie0)
                Next
                ' Counting up to 200 makes a 200-tick cycle for these rows: spawns on counts 5 to
                ' 100, then 100 quiet ticks, and the next call starts again from 1.
                If ch_Teki1_1_V3_Val0_0_0_cnt(Kazu0) >= 200 Then ch_Teki1_1_V3_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If
        If (m_Back_No >= 1 And m_Back_No <= 7) Then
            If Kazu0 = ch_Teki1_1_MAX Then
                ch_Teki1_1_V3_Val0_0_0_cnt(Kazu0) += 1
                For ie0 = 0 To 19
                    Call Set_Put3_Teki1_1_V3_Val0_0_0(Kazu0, ie0)
                Next
                ' The last row wraps at 100, so its cycle is 100 ticks. The count-100 spawn
                ' (column 19) fires in the same call that resets the counter.
                If ch_Teki1_1_V3_Val0_0_0_cnt(Kazu0) >= 100 Then ch_Teki1_1_V3_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' While the slot's drt value is between 1 and 300, overwrites its direction with Suuji1
    ''' degrees converted to radians; for example, 90 gives π/2. A drt of 0 leaves dr unchanged, and
    ''' this routine never increments drt.
    ''' </summary>
    Public Sub MovePtnTeki1_1_V3_Val0_0_0_n24_25(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal Suuji1 As Integer)
        If ch_Teki1_1_V3_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V3_Val0_0_0_drt(ie0, ie1) <= 300 Then
            ch_Teki1_1_V3_Val0_0_0_dr(ie0, ie1) = Suuji1 * Math.PI / 180.0#
        End If

        ' Once drt passes 300 it is set back to 0, which stops the direction override above on
        ' later calls until drt rises again.
        If ch_Teki1_1_V3_Val0_0_0_drt(ie0, ie1) >= 301 Then ch_Teki1_1_V3_Val0_0_0_drt(ie0, ie1) = 0
    End Sub

End Class
