' Runs pools of enemy shots for the Teki1_1 enemies, but only while m_Back_No is 1 to 7. Each pool
' is a set of parallel 2-D arrays indexed by enemy number and shot slot. Each Set call steps a
' per-enemy counter, and at fixed counter values the Put routines claim inactive slots, place them
' relative to the enemy and aim them at the player. Move advances active V5_Val1 shots on fixed
' per-band headings, frees shots that leave the field and flags a player hit. Display draws each
' active shot rotated to its heading, with a one-frame overlay. Init parks every slot and zeroes
' the counters.
Imports System.Math

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws every active V5_Val0 shot of enemies 20 to ch_Teki1_1_Bkf1_1_Hn1_1_MAX whose bonbon
    ''' flag is 0. Slots with bonbon set are skipped, and nothing is drawn outside m_Back_No 1 to 7.
    ''' </summary>
    Sub DisplayTeki1_1_V5_Val0_0_0(ByVal CanvasWork As Bitmap)
        If m_Back_No >= 1 And m_Back_No <= 7 Then
            For ie0 As Integer = 20 To ch_Teki1_1_Bkf1_1_Hn1_1_MAX
                For ie1 As Integer = 0 To 99
                    If ch_Teki1_1_V5_Val0_0_0_active(ie0, ie1) = 1 Then
                        If ch_Teki1_1_V5_Val0_0_0_bonbon(ie0, ie1) = 0 Then
                            Dim gmx As New System.Drawing.Drawing2D.Matrix
                            ' The angle in degrees is 180 plus the heading converted from radians,
                            ' rounded by CInt, and the shot's centre is the pivot. For example, dr
                            ' = π gives 360, so the sprite is not turned, while dr = 0 turns it by
                            ' 180.
                            gmx.RotateAt(CInt(180 + ch_Teki1_1_V5_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(ch_Teki1_1_V5_Val0_0_0_x(ie0, ie1), ch_Teki1_1_V5_Val0_0_0_y(ie0, ie1)))
                            ' A new Graphics is made for each shot so each shot gets its own
                            ' transform. It and the matrix are disposed at the end of the block.
                            Dim CVS As Graphics = Graphics.FromImage(CanvasWork)
                            CVS.Transform = gmx
                            ' The 52 by 16 source frame is placed centred on (x, y), so the
                            ' rotation spins it about its own middle.
                            CVS.DrawImage(PicSt1_Ks_Zak0_5_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V5_Val0_0_0_x(ie0, ie1) - 26, ch_Teki1_1_V5_Val0_0_0_y(ie0, ie1) - 8), New Size(52, 16)), New Rectangle(New Point(0, 0), New Size(52, 16)), GraphicsUnit.Pixel)
                            '
                            If ch_Teki1_1_V5_Val0_0_0_stf(ie0, ie1) = 1 Then
                                ' The 24 by 24 overlay sits 5 pixels left of the centre (-17 + 12
                                ' = -5) and 12 pixels above it. stf is cleared straight after, so
                                ' the overlay shows once each time stf is set.
                                CVS.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_V5_Val0_0_0_x(ie0, ie1) - 17 + 12, ch_Teki1_1_V5_Val0_0_0_y(ie0, ie1) - 12), New Size(24, 24)), New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)
                                ch_Teki1_1_V5_Val0_0_0_stf(ie0, ie1) = 0
                            End If
                            CVS.Dispose()
                            gmx.Dispose()
                            '
                        End If
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Parks all 100 slots of each enemy row at (3830, 355) with zero speed and clears every flag
    ''' and timer, so each slot reads as inactive and free for Put.
    ''' </summary>
    Public Sub InitTeki1_1_V5_Val1_0_0()
        For ie0 As Integer = 0 To ch_Teki1_1_MAX
            For ie1 As Integer = 0 To 99
                ch_Teki1_1_V5_Val1_0_0_x(ie0, ie1) = 3830
                ch_Teki1_1_V5_Val1_0_0_y(ie0, ie1) = 355
                ch_Teki1_1_V5_Val1_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_V5_Val1_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_V5_Val1_0_0_dr(ie0, ie1) = 0
                ch_Teki1_1_V5_Val1_0_0_drt(ie0, ie1) = 0
                ch_Teki1_1_V5_Val1_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_V5_Val1_0_0_stf(ie0, ie1) = 0
                ch_Teki1_1_V5_Val1_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_V5_Val1_0_0_bonbon_cnt(ie0, ie1) = 0
                ch_Teki1_1_V5_Val1_0_0_active(ie0, ie1) = 0
            Next
            ch_Teki1_1_V5_Val1_0_0_cnt(ie0) = 0
        Next
    End Sub

    ''' <summary>
    ''' Claims slot Kazu1 of enemy Kazu0 only if it is inactive, so a shot still in flight is never
    ''' overwritten. A placement block sets position, speed 12 and aim, and the common tail then
    ''' resets timers, raises stf and marks the slot active.
    ''' </summary>
    Public Sub PutTeki1_1_V5_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_V5_Val1_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No >= 1 And m_Back_No <= 7 Then
                '**************************
                '敵配置
                '**************************
                If Kazu0 >= 20 And Kazu0 <= ch_Teki1_1_Bkf1_1_Hn1_1_MAX Then
                    ' The constant offsets sum to -200 on x and +63 on y, so the shot starts at
                    ' (Px - 200 - 5 * Rt1_2, Py + 63) of its enemy.
                    ch_Teki1_1_V5_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 74 - 3 - 55 - 93 + 50 - 5 * ch_Teki1_1_Rt1_2(Kazu0) - 10
                    ch_Teki1_1_V5_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 21 + 5 + 12 + 30 + 10
                    ch_Teki1_1_V5_Val1_0_0_dx(Kazu0, Kazu1) = 12
                    ch_Teki1_1_V5_Val1_0_0_dy(Kazu0, Kazu1) = 12
                    ' π plus Atan2(shot minus target) is the heading from the shot toward (player
                    ' x + 60, player y + 30). For example, a shot at (500, 300) and a target at
                    ' (200, 300) give Atan2(0, 300) = 0, so dr = π and the shot points left.
                    ch_Teki1_1_V5_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI + Math.Atan2(ch_Teki1_1_V5_Val1_0_0_y(Kazu0, Kazu1) - (ch_Jiki1_1_Py + 30),
                                                                        ch_Teki1_1_V5_Val1_0_0_x(Kazu0, Kazu1) - (ch_Jiki1_1_Px + 60)
                                                                        )
                End If
                '
                '敵配置
                If Kazu0 >= 24 And Kazu0 <= 27 Then
                    ' Enemies 24 to 27 start at (Px - 25 - 2 * Rt1_2, Py + 15 + Rt1_3). This block
                    ' runs after the first, so its values win for any Kazu0 that falls in both
                    ' ranges.
                    ch_Teki1_1_V5_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 30 + 20 - 2 * ch_Teki1_1_Rt1_2(Kazu0) - 10
                    ch_Teki1_1_V5_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 10 + ch_Teki1_1_Rt1_3(Kazu0) + 10
                    ch_Teki1_1_V5_Val1_0_0_dx(Kazu0, Kazu1) = 12
                    ch_Teki1_1_V5_Val1_0_0_dy(Kazu0, Kazu1) = 12
                    ch_Teki1_1_V5_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI + Math.Atan2(ch_Teki1_1_V5_Val1_0_0_y(Kazu0, Kazu1) - (ch_Jiki1_1_Py + 30),
                                                                        ch_Teki1_1_V5_Val1_0_0_x(Kazu0, Kazu1) - (ch_Jiki1_1_Px + 60)
                                                                        )
                End If
            End If
            '
            '敵配置完了
            ch_Teki1_1_V5_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V5_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ' stf = 1 tells Display to draw the overlay on the shot's first drawn frame.
            ch_Teki1_1_V5_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V5_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V5_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Activation happens even when no placement block matched, and the slot then keeps
            ' whatever x, y, speed and heading it last held.
            ch_Teki1_1_V5_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    '
    '
    Public Sub Set_Put1_Teki1_1_V5_Val1_0_0(ByVal Kazu0 As Integer, ByVal st As Integer, ByVal ie1 As Integer)
        ' Fires only when the enemy's counter equals st exactly, and claims slot ie1 in each of
        ' the five 20-slot bands. Move gives each band its own heading, so one trigger yields a
        ' five-way spread. Any of the five slots still active is left untouched.
        If ch_Teki1_1_V5_Val1_0_0_cnt(Kazu0) = st Then
            PutTeki1_1_V5_Val1_0_0(Kazu0, ie1)
            PutTeki1_1_V5_Val1_0_0(Kazu0, 20 + ie1)
            PutTeki1_1_V5_Val1_0_0(Kazu0, 40 + ie1)
            PutTeki1_1_V5_Val1_0_0(Kazu0, 60 + ie1)
            PutTeki1_1_V5_Val1_0_0(Kazu0, 80 + ie1)
        End If
    End Sub
    '*****************
    '**************************************
    '		敵の配置
    '**************************************
    '**************************************
    '		敵配置データ保管用
    '**************************************
    '*****************
    Public Sub SetTeki1_1_V5_Val1_0_0(ByVal Kazu0 As Integer)
        If m_Back_No >= 1 And m_Back_No <= 7 And (Kazu0 >= 20 And Kazu0 <= ch_Teki1_1_Bkf1_1_Hn1_1_MAX Or Kazu0 >= 24 And Kazu0 <= 27) Then
            ' The counter rises by one per call. The twenty triggers come in pairs two counts
            ' apart every 20 counts (5, 7, 25, 27 ... 185, 187), with ie1 running 0 to 19. For
            ' example, at count 25 slots 2, 22, 42, 62 and 82 are placed.
            ch_Teki1_1_V5_Val1_0_0_cnt(Kazu0) += 1
            Set_Put1_Teki1_1_V5_Val1_0_0(Kazu0, 5, 0)
            Set_Put1_Teki1_1_V5_Val1_0_0(Kazu0, 7, 1)
            Set_Put1_Teki1_1_V5_Val1_0_0(Kazu0, 25, 2)
            Set_Put1_Teki1_1_V5_Val1_0_0(Kazu0, 27, 3)
            Set_Put1_Teki1_1_V5_Val1_0_0(Kazu0, 45, 4)
            Set_Put1_Teki1_1_V5_Val1_0_0(Kazu0, 47, 5)
            Set_Put1_Teki1_1_V5_Val1_0_0(Kazu0, 65, 6)
            Set_Put1_Teki1_1_V5_Val1_0_0(Kazu0, 67, 7)
            Set_Put1_Teki1_1_V5_Val1_0_0(Kazu0, 85, 8)
            Set_Put1_Teki1_1_V5_Val1_0_0(Kazu0, 87, 9)
            Set_Put1_Teki1_1_V5_Val1_0_0(Kazu0, 105, 10)
            Set_Put1_Teki1_1_V5_Val1_0_0(Kazu0, 107, 11)
            Set_Put1_Teki1_1_V5_Val1_0_0(Kazu0, 125, 12)
            Set_Put1_Teki1_1_V5_Val1_0_0(Kazu0, 127, 13)
            Set_Put1_Teki1_1_V5_Val1_0_0(Kazu0, 145, 14)
            Set_Put1_Teki1_1_V5_Val1_0_0(Kazu0, 147, 15)
            Set_Put1_Teki1_1_V5_Val1_0_0(Kazu0, 165, 16)
            Set_Put1_Teki1_1_V5_Val1_0_0(Kazu0, 167, 17)
            Set_Put1_Teki1_1_V5_Val1_0_0(Kazu0, 185, 18)
            Set_Put1_Teki1_1_V5_Val1_0_0(Kazu0, 187, 19)
            '
            If ch_Teki1_1_V5_Val1_0_0_cnt(Kazu0) >= 240 Then
                ' Resetting at 240 leaves counts 188 to 239 with no trigger, and the next call
                ' starts the pattern again from count 1.
                ch_Teki1_1_V5_Val1_0_0_cnt(Kazu0) = 0
            End If
            '
        End If
        '
    End Sub
    '**************************************
    '
    '
    '*****************
    '**************************************
    '   敵動作
    '**************************************
    Public Sub MovePtnTeki1_1_V5_Val1_0_0_n20_23(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal Suuji1 As Integer)
        ' While drt is 1 to 300, the heading is forced to Suuji1 degrees converted to radians. For
        ' example, 180 gives π, which is pure leftward motion.
        If ch_Teki1_1_V5_Val1_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V5_Val1_0_0_drt(ie0, ie1) <= 300 Then ch_Teki1_1_V5_Val1_0_0_dr(ie0, ie1) = Suuji1 * Math.PI / 180
        ' Past 300, drt wraps to 0, and the caller's next increment brings it back to 1, so the
        ' fixed heading keeps applying for the shot's whole life.
        If ch_Teki1_1_V5_Val1_0_0_drt(ie0, ie1) >= 301 Then ch_Teki1_1_V5_Val1_0_0_drt(ie0, ie1) = 0
    End Sub
    '
    Public Sub MoveTeki1_1_V5_Val1_0_0()
        For ie0 As Integer = 0 To ch_Teki1_1_MAX
            For ie1 As Integer = 0 To 99
                If ch_Teki1_1_V5_Val1_0_0_active(ie0, ie1) = 1 Then
                    If m_Back_No >= 1 And m_Back_No <= 7 And (ie0 >= 20 And ie0 <= ch_Teki1_1_Bkf1_1_Hn1_1_MAX Or ie0 >= 24 And ie0 <= 27) Then
                        ' drt is increased before the pattern call, so on a shot's first Move tick
                        ' drt is 1. The aimed heading from Put is then replaced by its band's
                        ' fixed angle before the shot first moves.
                        ch_Teki1_1_V5_Val1_0_0_drt(ie0, ie1) += 1
                        'action0024-0027,0100-0101,0104,0110,0112
                        If ie1 >= 0 And ie1 <= 19 Then MovePtnTeki1_1_V5_Val1_0_0_n20_23(ie0, ie1, 180)
                        ' Slots 0-19 head 180°, 20-39 head 188° and 40-59 head 172°. Slots from 60
                        ' up to ch_Teki1_1_V4_Val0_0_0_MAX head 196°, and 80-99 head 164°, with
                        ' the later call winning where both apply. The bands spread the burst at
                        ' 0, +8, -8, +16 and -16 degrees around due left.
                        If ie1 >= 20 And ie1 <= 39 Then MovePtnTeki1_1_V5_Val1_0_0_n20_23(ie0, ie1, 188)
                        If ie1 >= 40 And ie1 <= 59 Then MovePtnTeki1_1_V5_Val1_0_0_n20_23(ie0, ie1, 172)
                        If ie1 >= 60 And ie1 <= ch_Teki1_1_V4_Val0_0_0_MAX Then MovePtnTeki1_1_V5_Val1_0_0_n20_23(ie0, ie1, 196)
                        If ie1 >= 80 And ie1 <= 99 Then MovePtnTeki1_1_V5_Val1_0_0_n20_23(ie0, ie1, 164)
                    End If
                    '
                    ch_Teki1_1_V5_Val1_0_0_x(ie0, ie1) += ch_Teki1_1_V5_Val1_0_0_dx(ie0, ie1) * Cos(ch_Teki1_1_V5_Val1_0_0_dr(ie0, ie1))
                    ' Each tick adds speed times the cosine and sine of dr. With dx = dy = 12 and
                    ' dr = 188°, that is about (-11.9, -1.7), so the shot drifts up the screen as
                    ' y shrinks.
                    ch_Teki1_1_V5_Val1_0_0_y(ie0, ie1) += ch_Teki1_1_V5_Val1_0_0_dy(ie0, ie1) * Sin(ch_Teki1_1_V5_Val1_0_0_dr(ie0, ie1))
                    '
                    If ch_Teki1_1_V5_Val1_0_0_x(ie0, ie1) <= -60 Or ch_Teki1_1_V5_Val1_0_0_x(ie0, ie1) >= 1340 Or ch_Teki1_1_V5_Val1_0_0_y(ie0, ie1) <= -600 Or ch_Teki1_1_V5_Val1_0_0_y(ie0, ie1) >= 1320 Then
                        ch_Teki1_1_V5_Val1_0_0_x(ie0, ie1) = 3830
                        ch_Teki1_1_V5_Val1_0_0_y(ie0, ie1) = 355
                        ch_Teki1_1_V5_Val1_0_0_dx(ie0, ie1) = 0
                        ch_Teki1_1_V5_Val1_0_0_dy(ie0, ie1) = 0
                        ch_Teki1_1_V5_Val1_0_0_active(ie0, ie1) = 0
                    End If
                    'ボンボンと当たった際
                    '
                    If ch_Teki1_1_V5_Val1_0_0_x(ie0, ie1) > 0 Then
                        ' The test runs only while the player is active and no hit is flagged yet.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box spans player x + 30 to + 70 and y + 20 to + 40, both
                            ' ends inclusive, and only shots with x > 0 are tested. A hit only
                            ' sets ch_Jiki1_1_BonBon, and the shot itself stays active.
                            If ch_Teki1_1_V5_Val1_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 30 And ch_Teki1_1_V5_Val1_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 70 Then
                                If ch_Teki1_1_V5_Val1_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_V5_Val1_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 40 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                    '
                End If
            Next
        Next
    End Sub
    '
    Sub DisplayTeki1_1_V5_Val1_0_0(ByVal CanvasWork As Bitmap)
        '*************************
        '敵表示
        '*************************
        If m_Back_No >= 1 And m_Back_No <= 7 Then
            ' The first pass draws enemies 20 to ch_Teki1_1_Bkf1_1_Hn1_1_MAX using the 14 by 14
            ' frame at source x 0, centred on the shot and rotated about that centre.
            For ie0 As Integer = 20 To ch_Teki1_1_Bkf1_1_Hn1_1_MAX
                For ie1 As Integer = 0 To 99
                    If ch_Teki1_1_V5_Val1_0_0_active(ie0, ie1) = 1 Then
                        If ch_Teki1_1_V5_Val1_0_0_bonbon(ie0, ie1) = 0 Then
                            Dim gmx As New System.Drawing.Drawing2D.Matrix
                            gmx.RotateAt(CInt(180 + ch_Teki1_1_V5_Val1_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(ch_Teki1_1_V5_Val1_0_0_x(ie0, ie1), ch_Teki1_1_V5_Val1_0_0_y(ie0, ie1)))
                            Dim CVS As Graphics = Graphics.FromImage(CanvasWork)
                            CVS.Transform = gmx
                            CVS.DrawImage(PicSt1_Ks_Zak0_5_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V5_Val1_0_0_x(ie0, ie1) - 7, ch_Teki1_1_V5_Val1_0_0_y(ie0, ie1) - 7), New Size(14, 14)), New Rectangle(New Point(0, 0), New Size(14, 14)), GraphicsUnit.Pixel)
                            '
                            If ch_Teki1_1_V5_Val1_0_0_stf(ie0, ie1) = 1 Then
                                CVS.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_V5_Val1_0_0_x(ie0, ie1) - 17 + 12, ch_Teki1_1_V5_Val1_0_0_y(ie0, ie1) - 12), New Size(24, 24)), New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)
                                ch_Teki1_1_V5_Val1_0_0_stf(ie0, ie1) = 0
                            End If
                            CVS.Dispose()
                            gmx.Dispose()
                            '
                        End If
                    End If
                Next
            Next
        End If
        '
        '敵表示(Display)2 2段砲台
        If m_Back_No >= 1 And m_Back_No <= 7 Then
            ' The second pass draws enemies 24 to 27 using the frame at source x 14 (for 24 and
            ' 25) or x 28 (for 26 and 27). Where these rows also fall in the first range, this
            ' drawing lands on top of the first. The overlay is not repeated, because the first
            ' pass already cleared stf.
            For ie0 As Integer = 24 To 27
                For ie1 As Integer = 0 To 99
                    If ch_Teki1_1_V5_Val1_0_0_active(ie0, ie1) = 1 Then
                        If ch_Teki1_1_V5_Val1_0_0_bonbon(ie0, ie1) = 0 Then
                            Dim gmx As New System.Drawing.Drawing2D.Matrix
                            gmx.RotateAt(CInt(180 + ch_Teki1_1_V5_Val1_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(ch_Teki1_1_V5_Val1_0_0_x(ie0, ie1), ch_Teki1_1_V5_Val1_0_0_y(ie0, ie1)))
                            Dim CVS As Graphics = Graphics.FromImage(CanvasWork)
                            CVS.Transform = gmx
                            If ie0 = 24 Or ie0 = 25 Then CVS.DrawImage(PicSt1_Ks_Zak0_5_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V5_Val1_0_0_x(ie0, ie1) - 7, ch_Teki1_1_V5_Val1_0_0_y(ie0, ie1) - 7), New Size(14, 14)), New Rectangle(New Point(14, 0), New Size(14, 14)), GraphicsUnit.Pixel)
                            If ie0 = 26 Or ie0 = 27 Then CVS.DrawImage(PicSt1_Ks_Zak0_5_Val01.Image, New Rectangle(New Point(ch_Teki1_1_V5_Val1_0_0_x(ie0, ie1) - 7, ch_Teki1_1_V5_Val1_0_0_y(ie0, ie1) - 7), New Size(14, 14)), New Rectangle(New Point(28, 0), New Size(14, 14)), GraphicsUnit.Pixel)
                            '
                            If ch_Teki1_1_V5_Val1_0_0_stf(ie0, ie1) = 1 Then
                                CVS.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_V5_Val1_0_0_x(ie0, ie1) - 17 + 12, ch_Teki1_1_V5_Val1_0_0_y(ie0, ie1) - 12), New Size(24, 24)), New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)
                                ch_Teki1_1_V5_Val1_0_0_stf(ie0, ie1) = 0
                            End If
                            CVS.Dispose()
                            gmx.Dispose()
                            '
                        End If
                    End If
                Next
            Next
        End If
        '
    End Sub
    '
    Public Sub InitTeki1_1_V7_Val0_0_0()
        ' Performs the same reset as the V5 pool but over 140 slots per enemy row, which matches
        ' the seven 20-slot bands that Set_Put3 fills.
        For ie0 As Integer = 0 To ch_Teki1_1_MAX
            For ie1 As Integer = 0 To 139
                ch_Teki1_1_V7_Val0_0_0_x(ie0, ie1) = 3830
                ch_Teki1_1_V7_Val0_0_0_y(ie0, ie1) = 355
                ch_Teki1_1_V7_Val0_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_V7_Val0_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_V7_Val0_0_0_dr(ie0, ie1) = 0
                ch_Teki1_1_V7_Val0_0_0_drt(ie0, ie1) = 0
                ch_Teki1_1_V7_Val0_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_V7_Val0_0_0_stf(ie0, ie1) = 0
                ch_Teki1_1_V7_Val0_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_V7_Val0_0_0_bonbon_cnt(ie0, ie1) = 0
                ch_Teki1_1_V7_Val0_0_0_active(ie0, ie1) = 0
            Next
            ch_Teki1_1_V7_Val0_0_0_cnt(ie0) = 0
        Next
    End Sub
    '
    Public Sub PutTeki1_1_V7_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' Follows the same claim-and-activate flow as the V5 Put, but with speed 16 and aim at
        ' (player x + 30, player y + 60) instead.
        If ch_Teki1_1_V7_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No >= 1 And m_Back_No <= 7 Then
                '**************************
                '敵配置
                '**************************
                If Kazu0 >= 28 And Kazu0 <= 32 Then
                    ' The constants sum to -250 on x and +61 on y, giving (Px - 250 -
                    ' ch_Teki1_1_V4_Val0_0_0_MAX - 5 * Rt1_3, Py + 61 - 3 * Rt1_2).
                    ch_Teki1_1_V7_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 - ch_Teki1_1_V4_Val0_0_0_MAX - 11 - 29 - 52 - 13 - 120 + 50 - 5 * ch_Teki1_1_Rt1_3(Kazu0) - 10
                    ch_Teki1_1_V7_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 30 + 22 - 10 + 11 + 28 - 9 + 9 + 30 - 3 * ch_Teki1_1_Rt1_2(Kazu0) + 10
                    ch_Teki1_1_V7_Val0_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V7_Val0_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V7_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI + Math.Atan2(ch_Teki1_1_V7_Val0_0_0_y(Kazu0, Kazu1) - (ch_Jiki1_1_Py + 60),
                                                                        ch_Teki1_1_V7_Val0_0_0_x(Kazu0, Kazu1) - (ch_Jiki1_1_Px + 30)
                                                                        )
                End If
                '
                If Kazu0 >= 47 And Kazu0 <= 52 Then
                    ' The start point lies on a circle of radius 480 at angle 160 - 8 * Rtk1_4
                    ' degrees. For example, with Rtk1_4 = 0 the angle is 160°, so x ≈ Px - 126 +
                    ' 451 = Px + 325 and y ≈ Py - 47 - 164 = Py - 211.
                    ch_Teki1_1_V7_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 226 - 350 + 450 - 480 * Math.Cos((160 - 8 * ch_Teki1_1_Rtk1_4(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_V7_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 117 + 30 + 40 - 480 * Math.Sin((160 - 8 * ch_Teki1_1_Rtk1_4(Kazu0)) * Math.PI / 180)
                    ch_Teki1_1_V7_Val0_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V7_Val0_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V7_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI + Math.Atan2(ch_Teki1_1_V7_Val0_0_0_y(Kazu0, Kazu1) - (ch_Jiki1_1_Py + 60),
                                                                        ch_Teki1_1_V7_Val0_0_0_x(Kazu0, Kazu1) - (ch_Jiki1_1_Px + 30)
                                                                        )
                End If
                '
                'Kaman2
                'Kaman2.bmp
                If Kazu0 = ch_Teki1_1_MAX Then
                    ' The start point lies on a circle of radius 274 at angle Rtk1_4 degrees. At
                    ' angle 0 the +274 and -274·cos terms cancel, giving (Px - 338, Py + 3).
                    ch_Teki1_1_V7_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 48 - 57 - 28 - 180 + 274 - 274 * Math.Cos(ch_Teki1_1_Rtk1_4(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_V7_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 - 19 - 17 + 38 + 10 + 11 - 274 * Math.Sin(ch_Teki1_1_Rtk1_4(Kazu0) * Math.PI / 180)
                    ch_Teki1_1_V7_Val0_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V7_Val0_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_V7_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI + Math.Atan2(ch_Teki1_1_V7_Val0_0_0_y(Kazu0, Kazu1) - (ch_Jiki1_1_Py + 60),
                                                                        ch_Teki1_1_V7_Val0_0_0_x(Kazu0, Kazu1) - (ch_Jiki1_1_Px + 30)
                                                                        )
                End If
                '
            End If
            '
            '敵配置完了
            ch_Teki1_1_V7_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V7_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V7_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V7_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V7_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V7_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    '*****************
    '
    '
    Public Sub Set_Put1_Teki1_1_V7_Val0_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)
        ' Places a single slot when the counter hits 5 + 5 * ie1; for example, ie1 = 3 fires at
        ' count 20.
        If ch_Teki1_1_V7_Val0_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then
            PutTeki1_1_V7_Val0_0_0(Kazu0, ie1)
        End If
    End Sub
    '
    Public Sub Set_Put3_Teki1_1_V7_Val0_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)
        ' Uses the same timing but fills slot ie1 in all seven 20-slot bands, up to slot 120 + 19
        ' = 139.
        If ch_Teki1_1_V7_Val0_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then
            PutTeki1_1_V7_Val0_0_0(Kazu0, ie1)
            PutTeki1_1_V7_Val0_0_0(Kazu0, 20 + ie1)
            PutTeki1_1_V7_Val0_0_0(Kazu0, 40 + ie1)
            PutTeki1_1_V7_Val0_0_0(Kazu0, 60 + ie1)
            PutTeki1_1_V7_Val0_0_0(Kazu0, 80 + ie1)
            PutTeki1_1_V7_Val0_0_0(Kazu0, 100 + ie1)
            PutTeki1_1_V7_Val0_0_0(Kazu0, 120 + ie1)
        End If
    End Sub
    '
    '*****************
    Public Sub SetTeki1_1_V7_Val0_0_0(ByVal Kazu0 As Integer)
        '**************************************
        '		敵の配置
        '**************************************
        '**************************************
        '		敵配置データ保管用
        '**************************************
        If m_Back_No >= 1 And m_Back_No <= 7 And (Kazu0 >= 28 And Kazu0 <= 32) Then
            ' Each call steps the counter and tests all twenty ie1 values, so bursts land at
            ' counts 5, 10 ... 100. The reset at 200 then leaves counts 101 to 199 quiet before
            ' the cycle repeats.
            ch_Teki1_1_V7_Val0_0_0_cnt(Kazu0) += 1
            For ie1 As Integer = 0 To 19
                Set_Put3_Teki1_1_V7_Val0_0_0(Kazu0, ie1)
            Next
            '
            If ch_Teki1_1_V7_Val0_0_0_cnt(Kazu0) >= 200 Then
                ch_Teki1_1_V7_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If
        '
        '
        If m_Back_No >= 1 And m_Back_No <= 7 And (Kazu0 >= 47 And Kazu0 <= 52) Then
            ' This counter advances only while ch_Teki1_1_Rtk1_3 is 21 to 100 and otherwise holds
            ' its value. With the reset at 100, the last burst (ie1 = 19 at count 100) fires in
            ' the same call that zeroes the counter, so the bursts run back to back with no gap.
            If ch_Teki1_1_Rtk1_3(Kazu0) >= 21 And ch_Teki1_1_Rtk1_3(Kazu0) <= 100 Then
                ch_Teki1_1_V7_Val0_0_0_cnt(Kazu0) += 1
                For ie1 As Integer = 0 To 19
                    Set_Put3_Teki1_1_V7_Val0_0_0(Kazu0, ie1)
                Next
                '
                If ch_Teki1_1_V7_Val0_0_0_cnt(Kazu0) >= 100 Then
                    ch_Teki1_1_V7_Val0_0_0_cnt(Kazu0) = 0
                End If
                '
            End If
        End If
        '
        '
        'Kaman2
        If m_Back_No >= 1 And m_Back_No <= 7 Then
            If Kazu0 = ch_Teki1_1_MAX Then
                ' Runs the same 100-count cycle for the enemy at index ch_Teki1_1_MAX, with no
                ' Rtk1_3 gate.
                ch_Teki1_1_V7_Val0_0_0_cnt(Kazu0) += 1
                '
                For ie1 As Integer = 0 To 19
                    Set_Put3_Teki1_1_V7_Val0_0_0(Kazu0, ie1)
                Next
                '
                If ch_Teki1_1_V7_Val0_0_0_cnt(Kazu0) >= 100 Then
                    ch_Teki1_1_V7_Val0_0_0_cnt(Kazu0) = 0
                End If
                '
            End If
        End If
        '
    End Sub
    '**************************************
    '
    '*****************
    '**************************************
    '   敵動作
    '**************************************
    Public Sub MovePtnTeki1_1_V7_Val0_0_0_n28_32(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal Suuji1 As Integer)
        ' Applies the same fixed-heading rule as the V5 pattern to the V7 arrays. It only reads
        ' drt and wraps it after 300, so drt has to be advanced before each call for the 1 to 300
        ' window to apply.
        If ch_Teki1_1_V7_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V7_Val0_0_0_drt(ie0, ie1) <= 300 Then ch_Teki1_1_V7_Val0_0_0_dr(ie0, ie1) = Suuji1 * Math.PI / 180
        If ch_Teki1_1_V7_Val0_0_0_drt(ie0, ie1) >= 301 Then ch_Teki1_1_V7_Val0_0_0_drt(ie0, ie1) = 0
    End Sub
    '
End Class
