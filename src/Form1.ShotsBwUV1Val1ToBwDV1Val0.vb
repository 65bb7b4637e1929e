' Handles two families of enemy shots, each held in arrays indexed by shooter row ie0 (0 to
' ch_Teki1_1_MAX) and 20 slots per row ie1. For the _U_ family, the move pass steps each active
' slot's tick counter drt, turns its heading dr by a schedule chosen by row, moves it, parks it
' when it leaves the field and tests it against the player; the display pass then draws it rotated
' by that dr. For the _D_ family, Init resets every slot, and Set advances a per-row counter.
' Through Set_Put1 and Put, Set releases slot ie1 when the counter reaches 5 + 5*ie1. Most
' behaviour runs only while m_Back_No is 1 to 7.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '---------------------------------------------------------------------------------
    'グローバル宣言
    '---------------------------------------------------------------------------------


    'キャラクターのデータ


    '下層 動作タイプ 動き タイプ 個数

    '下層 動作タイプ 動き タイプ 個数

    '---------------------------------------------------------------------------------
    Public Sub MovePtnTeki1_1_Bw_U_V1_Val1_0_0_n47_52(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal Suuji1 As Integer)

        ' Steers one slot by its tick counter, which the caller has already incremented. Ticks 1
        ' to 10 hold the heading at Suuji1 degrees, ticks 11 to 20 turn it 14 degrees per tick,
        ' and ticks 21 to 300 turn it 0.5 degrees per tick. With Suuji1 = 315 the heading is 315
        ' through tick 10, 175 at tick 20 and 35 at tick 300.
        If ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) <= 10 Then ch_Teki1_1_Bw_U_V1_Val1_0_0_dr(ie0, ie1) = Suuji1 * System.Math.PI / 180
        If ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) >= 11 And ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) <= 20 Then ch_Teki1_1_Bw_U_V1_Val1_0_0_dr(ie0, ie1) -= 14 * System.Math.PI / 180
        If ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) >= 21 And ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) <= 300 Then ch_Teki1_1_Bw_U_V1_Val1_0_0_dr(ie0, ie1) -= 0.5 * System.Math.PI / 180
        ' On tick 301 dr is left unchanged and the counter drops to 0. The next increment gives 1,
        ' which snaps the heading back to Suuji1, so the cycle repeats every 301 ticks.
        If ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) >= 301 Then ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) = 0

    End Sub
    '---------------------------------------------------------------------------------
    Public Sub MoveTeki1_1_Bw_U_V1_Val1_0_0()
        ' Moves every row from 0 to ch_Teki1_1_MAX, while the display pass draws only rows 28 to
        ' 32, 47 to 52 and ch_Teki1_1_MAX.
        For ie0 As Integer = 0 To ch_Teki1_1_MAX
            For ie1 As Integer = 0 To 19

                ' Inactive slots skip steering, movement, the bounds test and the hit test.
                If ch_Teki1_1_Bw_U_V1_Val1_0_0_active(ie0, ie1) = 1 Then

                    'パターンに応じた動き番号を入れる
                    If m_Back_No >= 1 And m_Back_No <= 7 And (ie0 >= 28 And ie0 <= 32) Then
                        ' The counter is incremented before the range tests, so the first active
                        ' tick counts as 1.
                        ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) += 1


                        ' Rows 28 to 32 use their own schedule. The heading is 0 for ticks 1 to 3,
                        ' then drops 9 degrees per tick for 21 ticks to -189 at tick 24. It then
                        ' drops 0.4 degrees per tick for 276 ticks to -299.4 at tick 300.
                        If ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) <= 3 Then ch_Teki1_1_Bw_U_V1_Val1_0_0_dr(ie0, ie1) = 0 * System.Math.PI / 180
                        If ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) >= 4 And ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) <= 24 Then ch_Teki1_1_Bw_U_V1_Val1_0_0_dr(ie0, ie1) -= 9 * System.Math.PI / 180
                        If ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) >= 25 And ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) <= 300 Then ch_Teki1_1_Bw_U_V1_Val1_0_0_dr(ie0, ie1) -= 0.4 * System.Math.PI / 180
                        If ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) >= 301 Then ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) = 0


                    End If

                    ' Rows 47 to 52 use the shared schedule with a starting heading of 315
                    ' degrees.
                    If m_Back_No >= 1 And m_Back_No <= 7 And (ie0 >= 47 And ie0 <= 52) Then
                        ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) += 1
                        MovePtnTeki1_1_Bw_U_V1_Val1_0_0_n47_52(ie0, ie1, 315)
                    End If

                    ' The last row, ch_Teki1_1_MAX, follows the same 315-degree schedule as rows
                    ' 47 to 52.
                    If m_Back_No >= 1 And m_Back_No <= 7 And ie0 = ch_Teki1_1_MAX Then
                        ch_Teki1_1_Bw_U_V1_Val1_0_0_drt(ie0, ie1) += 1
                        MovePtnTeki1_1_Bw_U_V1_Val1_0_0_n47_52(ie0, ie1, 315)
                    End If


                    ' dx and dy scale the cosine and sine separately, so they act as per-axis
                    ' speeds, and dr must be in radians. With dr = 315 degrees and dx = dy = 12, a
                    ' tick adds about 8.49 to x and subtracts about 8.49 from y.
                    ch_Teki1_1_Bw_U_V1_Val1_0_0_x(ie0, ie1) += ch_Teki1_1_Bw_U_V1_Val1_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_Bw_U_V1_Val1_0_0_dr(ie0, ie1))
                    ch_Teki1_1_Bw_U_V1_Val1_0_0_y(ie0, ie1) += ch_Teki1_1_Bw_U_V1_Val1_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_Bw_U_V1_Val1_0_0_dr(ie0, ie1))


                    ' A slot past x -60 or 1340, or past y -600 or 1320, is parked at (3830, 355)
                    ' with zero speed and marked inactive. This is the same rest state that
                    ' InitTeki1_1_Bw_D_V1_Val0_0_0 gives.
                    If ch_Teki1_1_Bw_U_V1_Val1_0_0_x(ie0, ie1) <= -60 Or ch_Teki1_1_Bw_U_V1_Val1_0_0_x(ie0, ie1) >= 1340 Or ch_Teki1_1_Bw_U_V1_Val1_0_0_y(ie0, ie1) <= -600 Or ch_Teki1_1_Bw_U_V1_Val1_0_0_y(ie0, ie1) >= 1320 Then
                        ch_Teki1_1_Bw_U_V1_Val1_0_0_x(ie0, ie1) = 3830
                        ch_Teki1_1_Bw_U_V1_Val1_0_0_y(ie0, ie1) = 355
                        ch_Teki1_1_Bw_U_V1_Val1_0_0_dx(ie0, ie1) = 0
                        ch_Teki1_1_Bw_U_V1_Val1_0_0_dy(ie0, ie1) = 0
                        ch_Teki1_1_Bw_U_V1_Val1_0_0_active(ie0, ie1) = 0
                    End If

                    'ぼんぼんアクティブ 
                    If ch_Teki1_1_Bw_U_V1_Val1_0_0_x(ie0, ie1) > 0 Then

                        ' The hit test runs only while the player is active and not yet flagged. A
                        ' hit sets the player's ch_Jiki1_1_BonBon, and the shot stays active and
                        ' keeps moving.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box spans x from Px + 30 to Px + 70 and y from Py + 20 to Py
                            ' + 40. For example, with Px = 100 and Py = 200 a shot hits at x 130
                            ' to 170 and y 220 to 240.
                            If ch_Teki1_1_Bw_U_V1_Val1_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 30 And ch_Teki1_1_Bw_U_V1_Val1_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 70 Then
                                If ch_Teki1_1_Bw_U_V1_Val1_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_Bw_U_V1_Val1_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 40 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If

                    End If

                End If

            Next ie1
        Next ie0

    End Sub
    '---------------------------------------------------------------------------------
    Public Sub DisplayTeki1_1_Bw_U_V1_Val1_0_0(ByVal CanvasWork As System.Drawing.Bitmap)
        ' Nothing is drawn outside m_Back_No 1 to 7. Each of the three row groups below draws with
        ' its own sprite and size.
        If m_Back_No >= 1 And m_Back_No <= 7 Then
            For ie0 As Integer = 28 To 32


                For ie1 As Integer = 0 To 19

                    ' A slot is drawn only when it is active and its own bonbon flag is 0.
                    If ch_Teki1_1_Bw_U_V1_Val1_0_0_active(ie0, ie1) = 1 Then
                        If ch_Teki1_1_Bw_U_V1_Val1_0_0_bonbon(ie0, ie1) = 0 Then
                            Dim m As New Drawing2D.Matrix
                            ' The sprite is rotated 180 + dr degrees about the shot's centre, and
                            ' CInt rounds that to whole degrees. For example, dr = 35 degrees
                            ' gives a 215-degree rotation about (x, y).
                            m.RotateAt(CInt(180 + ch_Teki1_1_Bw_U_V1_Val1_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Bw_U_V1_Val1_0_0_x(ie0, ie1)), CInt(ch_Teki1_1_Bw_U_V1_Val1_0_0_y(ie0, ie1))))
                            ' A fresh Graphics object is made for each shot and disposed together
                            ' with the matrix below, so one shot's rotation never carries over to
                            ' the next.
                            Dim gr As Graphics = Graphics.FromImage(CanvasWork)
                            gr.Transform = m

                            ' 46 / 2 is floating division, so the 46x16 destination rectangle
                            ' starts at (x - 23, y - 8) and is centred on the shot. The whole
                            ' source frame is copied.
                            gr.DrawImage(PicSt1_Ks_Zak1_7_Val03.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Bw_U_V1_Val1_0_0_x(ie0, ie1) - 46 / 2), CInt(ch_Teki1_1_Bw_U_V1_Val1_0_0_y(ie0, ie1) - 16 / 2)), New Size(46, 16)), New Rectangle(New Point(0, 0), New Size(46, 16)), GraphicsUnit.Pixel)

                            'アニメーションストック
                            If ch_Teki1_1_Bw_U_V1_Val1_0_0_stf(ie0, ie1) = 100 Then
                                ' The 24x24 overlay is drawn at (x - 5, y - 12), since 34 / 2 + 12
                                ' gives an offset of 5, under the same rotation. Resetting stf to
                                ' 0 makes it appear only on the frame where stf equals 100.
                                gr.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Bw_U_V1_Val1_0_0_x(ie0, ie1) - 34 / 2 + 12), CInt(ch_Teki1_1_Bw_U_V1_Val1_0_0_y(ie0, ie1) - 24 / 2)), New Size(24, 24)), New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)
                                ch_Teki1_1_Bw_U_V1_Val1_0_0_stf(ie0, ie1) = 0
                            End If
                            gr.Dispose()
                            m.Dispose()

                        End If
                    End If

                Next ie1
            Next ie0

            ' Rows 47 to 52 are drawn the same way with a 60x18 sprite centred at (x - 30, y - 9).
            For ie0 As Integer = 47 To 52


                For ie1 As Integer = 0 To 19

                    If ch_Teki1_1_Bw_U_V1_Val1_0_0_active(ie0, ie1) = 1 Then
                        If ch_Teki1_1_Bw_U_V1_Val1_0_0_bonbon(ie0, ie1) = 0 Then
                            Dim m As New Drawing2D.Matrix
                            m.RotateAt(CInt(180 + ch_Teki1_1_Bw_U_V1_Val1_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Bw_U_V1_Val1_0_0_x(ie0, ie1)), CInt(ch_Teki1_1_Bw_U_V1_Val1_0_0_y(ie0, ie1))))
                            Dim gr As Graphics = Graphics.FromImage(CanvasWork)
                            gr.Transform = m
                            gr.DrawImage(PicSt1_Rb_y0_0_Val02.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Bw_U_V1_Val1_0_0_x(ie0, ie1) - 60 / 2), CInt(ch_Teki1_1_Bw_U_V1_Val1_0_0_y(ie0, ie1) - 18 / 2)), New Size(60, 18)), New Rectangle(New Point(0, 0), New Size(60, 18)), GraphicsUnit.Pixel)

                            'アニメーションストック
                            If ch_Teki1_1_Bw_U_V1_Val1_0_0_stf(ie0, ie1) = 100 Then
                                gr.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Bw_U_V1_Val1_0_0_x(ie0, ie1) - 34 / 2 + 12), CInt(ch_Teki1_1_Bw_U_V1_Val1_0_0_y(ie0, ie1) - 24 / 2)), New Size(24, 24)), New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)
                                ch_Teki1_1_Bw_U_V1_Val1_0_0_stf(ie0, ie1) = 0
                            End If
                            gr.Dispose()
                            m.Dispose()

                        End If
                    End If

                Next ie1
            Next ie0


            ' This loop runs exactly once, for the last row only, with a 52x16 sprite centred at
            ' (x - 26, y - 8).
            For ie0 As Integer = ch_Teki1_1_MAX To ch_Teki1_1_MAX


                For ie1 As Integer = 0 To 19

                    If ch_Teki1_1_Bw_U_V1_Val1_0_0_active(ie0, ie1) = 1 Then
                        If ch_Teki1_1_Bw_U_V1_Val1_0_0_bonbon(ie0, ie1) = 0 Then
                            Dim m As New Drawing2D.Matrix
                            m.RotateAt(CInt(180 + ch_Teki1_1_Bw_U_V1_Val1_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(CInt(ch_Teki1_1_Bw_U_V1_Val1_0_0_x(ie0, ie1)), CInt(ch_Teki1_1_Bw_U_V1_Val1_0_0_y(ie0, ie1))))
                            Dim gr As Graphics = Graphics.FromImage(CanvasWork)
                            gr.Transform = m
                            gr.DrawImage(PicSt1_Fbs0_13_Val00.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Bw_U_V1_Val1_0_0_x(ie0, ie1) - 52 / 2), CInt(ch_Teki1_1_Bw_U_V1_Val1_0_0_y(ie0, ie1) - 16 / 2)), New Size(52, 16)), New Rectangle(New Point(0, 0), New Size(52, 16)), GraphicsUnit.Pixel)

                            'アニメーションストック
                            If ch_Teki1_1_Bw_U_V1_Val1_0_0_stf(ie0, ie1) = 100 Then
                                gr.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(CInt(ch_Teki1_1_Bw_U_V1_Val1_0_0_x(ie0, ie1) - 34 / 2 + 12), CInt(ch_Teki1_1_Bw_U_V1_Val1_0_0_y(ie0, ie1) - 24 / 2)), New Size(24, 24)), New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)
                                ch_Teki1_1_Bw_U_V1_Val1_0_0_stf(ie0, ie1) = 0
                            End If
                            gr.Dispose()
                            m.Dispose()

                        End If
                    End If

                Next ie1
            Next ie0

        End If
        '----------------------------------------------------

    End Sub
    '---------------------------------------------------------------------------------
    Public Sub InitTeki1_1_Bw_D_V1_Val0_0_0()
        ' Returns every slot of every row to the rest state: parked off-field, motionless,
        ' inactive and with all counters cleared.
        For ie0 As Integer = 0 To ch_Teki1_1_MAX
            For ie1 As Integer = 0 To 19
                ch_Teki1_1_Bw_D_V1_Val0_0_0_x(ie0, ie1) = 3830
                ch_Teki1_1_Bw_D_V1_Val0_0_0_y(ie0, ie1) = 355
                ch_Teki1_1_Bw_D_V1_Val0_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_Bw_D_V1_Val0_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(ie0, ie1) = 0
                ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) = 0
                ch_Teki1_1_Bw_D_V1_Val0_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_Bw_D_V1_Val0_0_0_stf(ie0, ie1) = 0
                ch_Teki1_1_Bw_D_V1_Val0_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_Bw_D_V1_Val0_0_0_bonbon_cnt(ie0, ie1) = 0
                ch_Teki1_1_Bw_D_V1_Val0_0_0_active(ie0, ie1) = 0
            Next ie1

            ' Clearing the per-row counter makes the next release cycle from Set start again at
            ' slot 0.
            ch_Teki1_1_Bw_D_V1_Val0_0_0_cnt(ie0) = 0

        Next ie0

    End Sub
    '---------------------------------------------------------------------------------
    Public Sub PutTeki1_1_Bw_D_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        '空いているアクティブに設定
        If ch_Teki1_1_Bw_D_V1_Val0_0_0_active(Kazu0, Kazu1) = 0 Then

            ' Placement happens only for stages 1 to 7 and the listed rows. In any other case the
            ' slot is still activated below, keeping whatever position and speed it already had;
            ' after Init that is (3830, 355) with zero speed.
            If m_Back_No >= 1 And m_Back_No <= 7 Then
                If Kazu0 >= 20 And Kazu0 <= ch_Teki1_1_Bkf1_1_Hn1_1_MAX Then
                    ' Simplified, x = Px + 86 and y = Py + 38 + 4 * Rt1_3 for that row, with speed
                    ' 12 and heading 0.
                    ch_Teki1_1_Bw_D_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 31 + 35 + 35
                    ch_Teki1_1_Bw_D_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 12 - 20 - 20 + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 81
                    ch_Teki1_1_Bw_D_V1_Val0_0_0_dx(Kazu0, Kazu1) = 12
                    ch_Teki1_1_Bw_D_V1_Val0_0_0_dy(Kazu0, Kazu1) = 12
                    ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0 * System.Math.PI / 180
                End If

                ' The blocks are tested in order, so a row matched by more than one block keeps
                ' the values of the last one.
                If Kazu0 = 27 Then
                    ch_Teki1_1_Bw_D_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 30
                    ch_Teki1_1_Bw_D_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 41
                    ch_Teki1_1_Bw_D_V1_Val0_0_0_dx(Kazu0, Kazu1) = 12
                    ch_Teki1_1_Bw_D_V1_Val0_0_0_dy(Kazu0, Kazu1) = 12
                    ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0 * System.Math.PI / 180
                End If

                If Kazu0 >= 28 And Kazu0 <= 32 Then
                    ' Simplified, x = Px + 137 + 3 * Rt1_3 and y = Py - 34 + 8 * Rt1_2 + 4 *
                    ' Rt1_3.
                    ch_Teki1_1_Bw_D_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 + 118 - 30 + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 114
                    ch_Teki1_1_Bw_D_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 30 - 80 + 8 * ch_Teki1_1_Rt1_2(Kazu0) - 40 + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 116
                    ch_Teki1_1_Bw_D_V1_Val0_0_0_dx(Kazu0, Kazu1) = 12
                    ch_Teki1_1_Bw_D_V1_Val0_0_0_dy(Kazu0, Kazu1) = 12
                    ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0 * System.Math.PI / 180
                End If

                If Kazu0 = ch_Teki1_1_MAX Then
                    ' Places the shot on a circle of radius 90 (18 * 5) around (Px + 83, Py + 62),
                    ' at 40 + 3 * Rtk1_4 degrees. With Rtk1_4 = 0 that gives about (Px + 151.9, Py
                    ' + 119.9). This row moves faster, at 16.
                    ch_Teki1_1_Bw_D_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 18 + 90 + 18 * 5 * Math.Cos(40 * System.Math.PI / 180 + 3 * ch_Teki1_1_Rtk1_4(Kazu0) * System.Math.PI / 180)
                    ch_Teki1_1_Bw_D_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 + 25 - 13 + 70 + 18 * 5 * Math.Sin(40 * System.Math.PI / 180 + 3 * ch_Teki1_1_Rtk1_4(Kazu0) * System.Math.PI / 180)
                    ch_Teki1_1_Bw_D_V1_Val0_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_Bw_D_V1_Val0_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0 * System.Math.PI / 180
                End If

            End If

            '共通
            ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Bw_D_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ' stf starts at 1 for every newly placed slot.
            ch_Teki1_1_Bw_D_V1_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Bw_D_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0 '0:なし 1:あり
            ch_Teki1_1_Bw_D_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Bw_D_V1_Val0_0_0_active(Kazu0, Kazu1) = 1 '0:なし 1:あり
        End If


    End Sub
    '---------------------------------------------------------------------------------
    Public Sub Set_Put1_Teki1_1_Bw_D_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)
        ' Slot ie1 is released when the row counter equals 5 + 5*ie1, so slot 0 goes at 5 and slot
        ' 19 at 100. Put ignores a slot that is still active, so a shot still in flight misses
        ' that release.
        If ch_Teki1_1_Bw_D_V1_Val0_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then
            PutTeki1_1_Bw_D_V1_Val0_0_0(Kazu0, ie1)
        End If
    End Sub
    '---------------------------------------------------------------------------------
    Public Sub SetTeki1_1_Bw_D_V1_Val0_0_0(ByVal Kazu0 As Integer)
        'タイマーを回す
        If m_Back_No >= 1 And m_Back_No <= 7 And ((Kazu0 >= 20 And Kazu0 <= ch_Teki1_1_Bkf1_1_Hn1_1_MAX) Or Kazu0 = 27 Or (Kazu0 >= 28 And Kazu0 <= 32)) Then
            ' The counter is incremented before the slot checks, so the first release happens on
            ' the fifth call.
            ch_Teki1_1_Bw_D_V1_Val0_0_0_cnt(Kazu0) += 1
            For ie1 As Integer = 0 To 19
                Set_Put1_Teki1_1_Bw_D_V1_Val0_0_0(Kazu0, ie1)
            Next
            ' Wrapping at 200 gives releases at counts 5 to 100 followed by 100 idle calls.
            If ch_Teki1_1_Bw_D_V1_Val0_0_0_cnt(Kazu0) >= 200 Then ch_Teki1_1_Bw_D_V1_Val0_0_0_cnt(Kazu0) = 0
        End If

        If m_Back_No >= 1 And m_Back_No <= 7 And Kazu0 = ch_Teki1_1_MAX Then
            ch_Teki1_1_Bw_D_V1_Val0_0_0_cnt(Kazu0) += 1
            For ie1 As Integer = 0 To 19
                Set_Put1_Teki1_1_Bw_D_V1_Val0_0_0(Kazu0, ie1)
            Next
            ' Wrapping at 100 resets the counter in the same call that releases slot 19. The next
            ' release, slot 0 at count 5, comes five calls later, so this row fires steadily every
            ' five calls.
            If ch_Teki1_1_Bw_D_V1_Val0_0_0_cnt(Kazu0) >= 100 Then ch_Teki1_1_Bw_D_V1_Val0_0_0_cnt(Kazu0) = 0
        End If
    End Sub
    '---------------------------------------------------------------------------------
    Public Sub MovePtnTeki1_1_Bw_D_V1_Val0_0_0_n20_23(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal Suuji1 As Integer)

        ' Ticks 1 to 10 hold the heading at Suuji1 degrees, then ticks 11 to 300 turn it 1 degree
        ' per tick. With Suuji1 = 90 the heading reaches -200 at tick 300.
        If ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) <= 10 Then ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(ie0, ie1) = Suuji1 * System.Math.PI / 180
        If ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) >= 11 And ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) <= 300 Then ch_Teki1_1_Bw_D_V1_Val0_0_0_dr(ie0, ie1) -= 1 * System.Math.PI / 180
        ' The reset at 301 restarts the 301-tick cycle, with the same snap back to Suuji1 on the
        ' next tick as the first family's schedule.
        If ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) >= 301 Then ch_Teki1_1_Bw_D_V1_Val0_0_0_drt(ie0, ie1) = 0

    End Sub
End Class
