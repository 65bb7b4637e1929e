' Runs several families of enemy shots for stages where m_Back_No is 1 to 7: the Uw_V1 Val0 and
' Val1 shots and the Bw_U_V1 Val0 shots. Each family keeps parallel two-dimensional arrays,
' indexed by enemy row and one of 20 shot slots, plus a fire counter for each row. Init parks
' every slot and clears the counters, so it must run before anything else. Each Set call advances
' a row's counter, and Set_Put1 hands a slot to Put when the count reaches that slot's time; Put
' places the shot relative to the enemy's Px and Py. Move then steers, advances, retires and
' hit-tests each active shot, and Display draws it rotated onto the canvas bitmap.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Zako1
    'Val0
    Public Sub MoveTeki1_1_Uw_V1_Val0_0_0()
        ' Walks every enemy row and all 20 slots. Only active slots are updated. Only rows 28 to
        ' 32 and row ch_Teki1_1_MAX have their heading steered here. Shots in any other row keep
        ' whatever dr they already had and fly straight.
        Dim i As Integer
        Dim j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To 19
                If ch_Teki1_1_Uw_V1_Val0_0_0_active(i, j) = 1 Then
                    ' Rows 28 to 32 use the per-shot tick drt. For ticks 1 to 10, dr is held at π,
                    ' where cos is -1 and sin is 0, so the shot flies straight left at dx per
                    ' tick. Ticks 11 to 300 add a fixed step to dr each tick. At 301, drt is
                    ' cleared, so the next tick counts as 1 and dr snaps back to π, which repeats
                    ' the pattern every 300 ticks.
                    If m_Back_No >= 1 And m_Back_No <= 7 And i >= 28 And i <= 32 Then
                        ch_Teki1_1_Uw_V1_Val0_0_0_drt(i, j) += 1
                        If ch_Teki1_1_Uw_V1_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_Uw_V1_Val0_0_0_drt(i, j) <= 10 Then
                            ch_Teki1_1_Uw_V1_Val0_0_0_dr(i, j) = Math.PI
                        End If
                        If ch_Teki1_1_Uw_V1_Val0_0_0_drt(i, j) >= 11 And ch_Teki1_1_Uw_V1_Val0_0_0_drt(i, j) <= 300 Then
                            ch_Teki1_1_Uw_V1_Val0_0_0_dr(i, j) += 0.024434609527920613
                        End If
                        If ch_Teki1_1_Uw_V1_Val0_0_0_drt(i, j) >= 301 Then
                            ch_Teki1_1_Uw_V1_Val0_0_0_drt(i, j) = 0
                        End If
                    End If
                    ' Row ch_Teki1_1_MAX flies straight for only 3 ticks and then turns 2π/200 per
                    ' tick, so a full turn takes 200 ticks. Example: at drt 103, dr = π +
                    ' 100·π/100 = 2π, and the shot heads right. By tick 300 it has added 297
                    ' steps, for dr ≈ 3.97π.
                    If m_Back_No >= 1 And m_Back_No <= 7 And i = ch_Teki1_1_MAX Then
                        ch_Teki1_1_Uw_V1_Val0_0_0_drt(i, j) += 1
                        If ch_Teki1_1_Uw_V1_Val0_0_0_drt(i, j) >= 1 And ch_Teki1_1_Uw_V1_Val0_0_0_drt(i, j) <= 3 Then
                            ch_Teki1_1_Uw_V1_Val0_0_0_dr(i, j) = Math.PI
                        End If
                        If ch_Teki1_1_Uw_V1_Val0_0_0_drt(i, j) >= 4 And ch_Teki1_1_Uw_V1_Val0_0_0_drt(i, j) <= 300 Then
                            ch_Teki1_1_Uw_V1_Val0_0_0_dr(i, j) += (2 * Math.PI) / 200
                        End If
                        If ch_Teki1_1_Uw_V1_Val0_0_0_drt(i, j) >= 301 Then
                            ch_Teki1_1_Uw_V1_Val0_0_0_drt(i, j) = 0
                        End If
                    End If

                    ' dx and dy act as per-axis speeds scaled by the cosine and sine of dr, so
                    ' with dx = dy the shot moves that many pixels along its heading. Bitmap y
                    ' grows downward, so a negative sine moves the shot up.
                    ch_Teki1_1_Uw_V1_Val0_0_0_x(i, j) += ch_Teki1_1_Uw_V1_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_Uw_V1_Val0_0_0_dr(i, j))
                    ch_Teki1_1_Uw_V1_Val0_0_0_y(i, j) += ch_Teki1_1_Uw_V1_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_Uw_V1_Val0_0_0_dr(i, j))

                    ' The bounds are x ≤ -60, x ≥ 1340, y ≤ -600 or y ≥ 1320. A shot outside them
                    ' is parked at (3830, 355) with zero speed and marked inactive. Put only fills
                    ' slots whose active flag is 0, so this frees the slot for reuse.
                    If ch_Teki1_1_Uw_V1_Val0_0_0_x(i, j) <= -60 Or ch_Teki1_1_Uw_V1_Val0_0_0_x(i, j) >= 1279 + 61 Or ch_Teki1_1_Uw_V1_Val0_0_0_y(i, j) <= -600 Or ch_Teki1_1_Uw_V1_Val0_0_0_y(i, j) >= 1320 Then
                        ch_Teki1_1_Uw_V1_Val0_0_0_x(i, j) = 3830
                        ch_Teki1_1_Uw_V1_Val0_0_0_y(i, j) = 355
                        ch_Teki1_1_Uw_V1_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_Uw_V1_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_Uw_V1_Val0_0_0_active(i, j) = 0
                    End If

                    ' The hit test uses the position after this tick's move and needs x > 0. The
                    ' player must be active and not already flagged. The box spans Px+30 to Px+70
                    ' and Py+20 to Py+40; for Px = 100 and Py = 200, that is x 130 to 170 and y
                    ' 220 to 240. A hit only sets the player's flag; the shot stays active and
                    ' keeps flying.
                    If ch_Teki1_1_Uw_V1_Val0_0_0_x(i, j) > 0 Then
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_Uw_V1_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 30 And ch_Teki1_1_Uw_V1_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 70 Then

                                If ch_Teki1_1_Uw_V1_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_Uw_V1_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 40 Then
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
    ''' Draws each active shot whose bonbon is 0, for rows 28 to 32 and then row ch_Teki1_1_MAX.
    ''' Each shot gets its own Graphics and rotation matrix, and both are disposed after that one
    ''' shot is drawn. Nothing is drawn outside stages 1 to 7.
    ''' </summary>
    Public Sub DisplayTeki1_1_Uw_V1_Val0_0_0(CanvasWork As System.Drawing.Bitmap)
        Dim i As Integer
        Dim j As Integer

        If m_Back_No >= 1 And m_Back_No <= 7 Then
            Dim gg_Painter As Graphics
            Dim gg_Matrix As System.Drawing.Drawing2D.Matrix
            For i = 28 To 32
                For j = 0 To 19
                    If ch_Teki1_1_Uw_V1_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_Uw_V1_Val0_0_0_bonbon(i, j) = 0 Then
                            gg_Matrix = New System.Drawing.Drawing2D.Matrix()

                            ' The angle is 180 degrees plus dr in degrees, rounded by CInt. For dr
                            ' = π that gives 360, the same as no rotation, so a shot flying left
                            ' shows its image as stored. For dr = 1.5π it gives 450, which acts as
                            ' 90. The pivot is the shot's own position, so the sprite turns in
                            ' place.
                            gg_Matrix.RotateAt(CInt(180 + ch_Teki1_1_Uw_V1_Val0_0_0_dr(i, j) * 180 / Math.PI), New System.Drawing.Point(ch_Teki1_1_Uw_V1_Val0_0_0_x(i, j), ch_Teki1_1_Uw_V1_Val0_0_0_y(i, j)))

                            gg_Painter = Graphics.FromImage(CanvasWork)
                            gg_Painter.Transform = gg_Matrix
                            ' The 30×12 source is copied unscaled into a rectangle centred on (x,
                            ' y), which is why the corner is offset by half the size.
                            gg_Painter.DrawImage(PicSt1_Ks_Zak1_4_Val00.Image, New Rectangle(New Point(ch_Teki1_1_Uw_V1_Val0_0_0_x(i, j) - 15, ch_Teki1_1_Uw_V1_Val0_0_0_y(i, j) - 6), New Size(30, 12)), New Rectangle(0, 0, 30, 12), GraphicsUnit.Pixel)

                            ' An stf value of 100 adds a 24×24 overlay whose corner sits at (x-5,
                            ' y-12). Clearing stf straight after means the overlay shows for one
                            ' frame each time stf becomes 100. Put sets stf to 1, which does not
                            ' trigger it.
                            If ch_Teki1_1_Uw_V1_Val0_0_0_stf(i, j) = 100 Then
                                gg_Painter.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_Uw_V1_Val0_0_0_x(i, j) - 17 + 12, ch_Teki1_1_Uw_V1_Val0_0_0_y(i, j) - 12), New Size(24, 24)), New Rectangle(0, 0, 24, 24), GraphicsUnit.Pixel)
                                ch_Teki1_1_Uw_V1_Val0_0_0_stf(i, j) = 0
                            End If
                            gg_Painter.Dispose()
                            gg_Matrix.Dispose()

                        End If
                    End If
                Next
            Next


            ' This single-row loop handles ch_Teki1_1_MAX. It draws a larger 42×14 image, again
            ' centred on the shot with offsets of half its size.
            For i = ch_Teki1_1_MAX To ch_Teki1_1_MAX
                For j = 0 To 19
                    If ch_Teki1_1_Uw_V1_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_Uw_V1_Val0_0_0_bonbon(i, j) = 0 Then
                            Dim gg_Painter1 As Graphics
                            Dim gg_Matrix1 As System.Drawing.Drawing2D.Matrix

                            gg_Matrix1 = New System.Drawing.Drawing2D.Matrix()
                            gg_Matrix1.RotateAt(CInt(180 + ch_Teki1_1_Uw_V1_Val0_0_0_dr(i, j) * 180 / Math.PI), New System.Drawing.Point(ch_Teki1_1_Uw_V1_Val0_0_0_x(i, j), ch_Teki1_1_Uw_V1_Val0_0_0_y(i, j)))
                            gg_Painter1 = Graphics.FromImage(CanvasWork)
                            gg_Painter1.Transform = gg_Matrix1
                            gg_Painter1.DrawImage(PicSt1_Fbs0_12_Val00.Image, New Rectangle(New Point(ch_Teki1_1_Uw_V1_Val0_0_0_x(i, j) - 21, ch_Teki1_1_Uw_V1_Val0_0_0_y(i, j) - 7), New Size(42, 14)), New Rectangle(0, 0, 42, 14), GraphicsUnit.Pixel)

                            If ch_Teki1_1_Uw_V1_Val0_0_0_stf(i, j) = 100 Then
                                gg_Painter1.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_Uw_V1_Val0_0_0_x(i, j) - 17 + 12, ch_Teki1_1_Uw_V1_Val0_0_0_y(i, j) - 12), New Size(24, 24)), New Rectangle(0, 0, 24, 24), GraphicsUnit.Pixel)
                                ch_Teki1_1_Uw_V1_Val0_0_0_stf(i, j) = 0
                            End If
                            gg_Painter1.Dispose()
                            gg_Matrix1.Dispose()
                        End If
                    End If
                Next
            Next

        End If
    End Sub

    'Val1
    Public Sub InitTeki1_1_Uw_V1_Val1_0_0()
        ' Parks every slot of every row at (3830, 355) with zero speed, heading and ticks, and
        ' marks it inactive. It also zeroes each row's fire counter, so the Set cycle starts from
        ' 0 and Put sees every slot as free.
        Dim i As Integer
        Dim j As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To 19
                ch_Teki1_1_Uw_V1_Val1_0_0_x(i, j) = 3830
                ch_Teki1_1_Uw_V1_Val1_0_0_y(i, j) = 355
                ch_Teki1_1_Uw_V1_Val1_0_0_dx(i, j) = 0
                ch_Teki1_1_Uw_V1_Val1_0_0_dy(i, j) = 0
                ch_Teki1_1_Uw_V1_Val1_0_0_dr(i, j) = 0
                ch_Teki1_1_Uw_V1_Val1_0_0_drt(i, j) = 0
                ch_Teki1_1_Uw_V1_Val1_0_0_acnt(i, j) = 0
                ch_Teki1_1_Uw_V1_Val1_0_0_stf(i, j) = 0
                ch_Teki1_1_Uw_V1_Val1_0_0_bonbon(i, j) = 0
                ch_Teki1_1_Uw_V1_Val1_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_Uw_V1_Val1_0_0_active(i, j) = 0
            Next
            ch_Teki1_1_Uw_V1_Val1_0_0_cnt(i) = 0
        Next
    End Sub
    Public Sub PutTeki1_1_Uw_V1_Val1_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        ' Only a free slot is filled. Calling Put on a shot still in flight does nothing, so that
        ' shot is never restarted.
        If ch_Teki1_1_Uw_V1_Val1_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No >= 1 And m_Back_No <= 7 Then
                If Kazu0 >= 28 And Kazu0 <= 32 Then
                    ' The constants sum to -143 and the Rt1_3 terms to 9·Rt1_3, so x = Px - 143 +
                    ' 9·Rt1_3. Likewise y = Py - 71 - 2·Rt1_2 + 4·Rt1_3. Example: with Px 800, Py
                    ' 300 and both Rt values 0, the shot starts at (657, 229).
                    ch_Teki1_1_Uw_V1_Val1_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 + 77 - 55 - 30 + 3 * ch_Teki1_1_Rt1_3(Kazu0) - 60 + 6 * ch_Teki1_1_Rt1_3(Kazu0) - 10
                    ch_Teki1_1_Uw_V1_Val1_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 30 - 37 + 6 + 20 - 2 * ch_Teki1_1_Rt1_2(Kazu0) - 40 + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 10
                    ch_Teki1_1_Uw_V1_Val1_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_Uw_V1_Val1_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_Uw_V1_Val1_0_0_dr(Kazu0, Kazu1) = Math.PI
                End If
            End If

            ' These resets and the activation run whatever the outcome of the stage and row checks
            ' above. Outside those ranges the slot becomes active with the position and speed it
            ' already had, which after Init or retirement are the parked values with zero speed.
            ch_Teki1_1_Uw_V1_Val1_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Uw_V1_Val1_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Uw_V1_Val1_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Uw_V1_Val1_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Uw_V1_Val1_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Uw_V1_Val1_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    Public Sub Set_Put1_Teki1_1_Uw_V1_Val1_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)
        ' Slot ie1 fires when its row's counter equals 5 + 5·ie1. That is count 5 for slot 0, 10
        ' for slot 1 and 100 for slot 19, so each slot gets one chance per cycle.
        If ch_Teki1_1_Uw_V1_Val1_0_0_cnt(Kazu0) = 5 + (5 * ie1) Then
            PutTeki1_1_Uw_V1_Val1_0_0(Kazu0, ie1)
        End If
    End Sub
    Public Sub SetTeki1_1_Uw_V1_Val1_0_0(ByVal Kazu0 As Integer)
        Dim i As Integer

        ' The counter rises before the slots are checked, so the first shot comes on the fifth
        ' call after a reset. Twenty shots leave over counts 5 to 100, then no shot leaves for
        ' counts 101 to 199.
        If m_Back_No >= 1 And m_Back_No <= 7 Then
            If Kazu0 >= 28 And Kazu0 <= 32 Then
                ch_Teki1_1_Uw_V1_Val1_0_0_cnt(Kazu0) += 1
                For i = 0 To 19
                    Set_Put1_Teki1_1_Uw_V1_Val1_0_0(Kazu0, i)
                Next i
                ' A slot never matches count 200, since the highest slot fires at 100. The reset
                ' makes the next call count 1, so one cycle is 200 calls.
                If ch_Teki1_1_Uw_V1_Val1_0_0_cnt(Kazu0) >= 200 Then
                    ch_Teki1_1_Uw_V1_Val1_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' This steering routine reads drt but never increments it, so the caller must advance drt
    ''' first. For ticks 1 to 10 the heading is Suuji1 degrees; from 11 to 300 it turns 1 degree per
    ''' tick the other way. Example: with Suuji1 = 180, at tick 100 the heading is 180 - 90 = 90
    ''' degrees, cos is 0 and sin is 1, so the shot moves straight down.
    ''' </summary>
    Public Sub MovePtnTeki1_1_Uw_V1_Val1_0_0_n20_23(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal Suuji1 As Integer)
        If ch_Teki1_1_Uw_V1_Val1_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_Uw_V1_Val1_0_0_drt(ie0, ie1) <= 10 Then
            ch_Teki1_1_Uw_V1_Val1_0_0_dr(ie0, ie1) = Suuji1 * Math.PI / 180
        End If
        If ch_Teki1_1_Uw_V1_Val1_0_0_drt(ie0, ie1) >= 11 And ch_Teki1_1_Uw_V1_Val1_0_0_drt(ie0, ie1) <= 300 Then
            ch_Teki1_1_Uw_V1_Val1_0_0_dr(ie0, ie1) -= (2 * Math.PI) / 360
        End If
        ' Clearing drt at 301 makes the caller's next increment start the 300-tick pattern over at
        ' 1.
        If ch_Teki1_1_Uw_V1_Val1_0_0_drt(ie0, ie1) >= 301 Then
            ch_Teki1_1_Uw_V1_Val1_0_0_drt(ie0, ie1) = 0
        End If
    End Sub

    ''' <summary>
    ''' Moves each active shot like the Val0 routine, but only rows 28 to 32 are steered here.
    ''' Active shots in other rows keep a fixed heading. The bounds, parking and hit box are the
    ''' same as in Val0.
    ''' </summary>
    Public Sub MoveTeki1_1_Uw_V1_Val1_0_0()
        Dim i As Integer
        Dim j As Integer
        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To 19
                If ch_Teki1_1_Uw_V1_Val1_0_0_active(i, j) = 1 Then
                    If m_Back_No >= 1 And m_Back_No <= 7 Then
                        If i >= 28 And i <= 32 Then
                            ch_Teki1_1_Uw_V1_Val1_0_0_drt(i, j) += 1
                            If ch_Teki1_1_Uw_V1_Val1_0_0_drt(i, j) >= 1 And ch_Teki1_1_Uw_V1_Val1_0_0_drt(i, j) <= 10 Then
                                ch_Teki1_1_Uw_V1_Val1_0_0_dr(i, j) = Math.PI
                            End If
                            If ch_Teki1_1_Uw_V1_Val1_0_0_drt(i, j) >= 11 And ch_Teki1_1_Uw_V1_Val1_0_0_drt(i, j) <= 300 Then
                                ' Adding to PI gives a negative sin, so like Val0 this shot
                                ' curves upward first.
                                ch_Teki1_1_Uw_V1_Val1_0_0_dr(i, j) += 0.024434609527920613
                            End If
                            If ch_Teki1_1_Uw_V1_Val1_0_0_drt(i, j) >= 301 Then
                                ch_Teki1_1_Uw_V1_Val1_0_0_drt(i, j) = 0
                            End If
                        End If
                    End If

                    ch_Teki1_1_Uw_V1_Val1_0_0_x(i, j) += ch_Teki1_1_Uw_V1_Val1_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_Uw_V1_Val1_0_0_dr(i, j))
                    ch_Teki1_1_Uw_V1_Val1_0_0_y(i, j) += ch_Teki1_1_Uw_V1_Val1_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_Uw_V1_Val1_0_0_dr(i, j))

                    If ch_Teki1_1_Uw_V1_Val1_0_0_x(i, j) <= -60 Or ch_Teki1_1_Uw_V1_Val1_0_0_x(i, j) >= 1279 + 61 Or ch_Teki1_1_Uw_V1_Val1_0_0_y(i, j) <= -600 Or ch_Teki1_1_Uw_V1_Val1_0_0_y(i, j) >= 1320 Then
                        ch_Teki1_1_Uw_V1_Val1_0_0_x(i, j) = 3830
                        ch_Teki1_1_Uw_V1_Val1_0_0_y(i, j) = 355
                        ch_Teki1_1_Uw_V1_Val1_0_0_dx(i, j) = 0
                        ch_Teki1_1_Uw_V1_Val1_0_0_dy(i, j) = 0
                        ch_Teki1_1_Uw_V1_Val1_0_0_active(i, j) = 0
                    End If

                    If ch_Teki1_1_Uw_V1_Val1_0_0_x(i, j) > 0 Then
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_Uw_V1_Val1_0_0_x(i, j) >= ch_Jiki1_1_Px + 30 And ch_Teki1_1_Uw_V1_Val1_0_0_x(i, j) <= ch_Jiki1_1_Px + 70 Then

                                If ch_Teki1_1_Uw_V1_Val1_0_0_y(i, j) >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_Uw_V1_Val1_0_0_y(i, j) <= ch_Jiki1_1_Py + 40 Then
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
    ''' Only rows 28 to 32 are drawn. A shot active in another row still moves and can hit the
    ''' player, but is not drawn by this routine.
    ''' </summary>
    Public Sub DisplayTeki1_1_Uw_V1_Val1_0_0(CanvasWork As System.Drawing.Bitmap)
        Dim i As Integer
        Dim j As Integer

        If m_Back_No >= 1 And m_Back_No <= 7 Then
            For i = 28 To 32
                For j = 0 To 19
                    If ch_Teki1_1_Uw_V1_Val1_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_Uw_V1_Val1_0_0_bonbon(i, j) = 0 Then
                            Dim gg_Painter As Graphics
                            Dim gg_Matrix As System.Drawing.Drawing2D.Matrix

                            gg_Matrix = New System.Drawing.Drawing2D.Matrix()

                            gg_Matrix.RotateAt(CInt(180 + ch_Teki1_1_Uw_V1_Val1_0_0_dr(i, j) * 180 / Math.PI), New System.Drawing.Point(ch_Teki1_1_Uw_V1_Val1_0_0_x(i, j), ch_Teki1_1_Uw_V1_Val1_0_0_y(i, j)))

                            gg_Painter = Graphics.FromImage(CanvasWork)
                            gg_Painter.Transform = gg_Matrix
                            ' The 40×10 image is centred on the shot, offset by half its width and
                            ' height.
                            gg_Painter.DrawImage(PicSt1_Ks_Zak1_7_Val01.Image, New Rectangle(New Point(ch_Teki1_1_Uw_V1_Val1_0_0_x(i, j) - 20, ch_Teki1_1_Uw_V1_Val1_0_0_y(i, j) - 5), New Size(40, 10)), New Rectangle(0, 0, 40, 10), GraphicsUnit.Pixel)

                            If ch_Teki1_1_Uw_V1_Val1_0_0_stf(i, j) = 100 Then
                                gg_Painter.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_Uw_V1_Val1_0_0_x(i, j) - 17 + 12, ch_Teki1_1_Uw_V1_Val1_0_0_y(i, j) - 12), New Size(24, 24)), New Rectangle(0, 0, 24, 24), GraphicsUnit.Pixel)
                                ch_Teki1_1_Uw_V1_Val1_0_0_stf(i, j) = 0
                            End If
                            gg_Painter.Dispose()
                            gg_Matrix.Dispose()

                        End If
                    End If
                Next
            Next
        End If
    End Sub

    'Boss
    'Boss1
    Public Sub InitTeki1_1_Bw_U_V1_Val0_0_0()
        ' Same reset as the Val1 Init. It parks all slots at (3830, 355), clears speeds, ticks and
        ' flags, and zeroes each row's counter.
        Dim i As Integer
        Dim j As Integer

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To 19
                ch_Teki1_1_Bw_U_V1_Val0_0_0_x(i, j) = 3830
                ch_Teki1_1_Bw_U_V1_Val0_0_0_y(i, j) = 355
                ch_Teki1_1_Bw_U_V1_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_Bw_U_V1_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(i, j) = 0
                ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_Bw_U_V1_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_Bw_U_V1_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_Bw_U_V1_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_Bw_U_V1_Val0_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_Bw_U_V1_Val0_0_0_active(i, j) = 0
            Next
            ch_Teki1_1_Bw_U_V1_Val0_0_0_cnt(i) = 0
        Next
    End Sub
    Public Sub PutTeki1_1_Bw_U_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_Bw_U_V1_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No >= 1 And m_Back_No <= 7 Then
                ' The row ranges are separate If blocks, not ElseIf. A row that matches more than
                ' one block, such as 26 falling inside 20 to ch_Teki1_1_Bkf1_1_Hn1_1_MAX, ends up
                ' with the later block's values. Every block sets dr to 0, so cos is 1 and the
                ' shot heads right. Here x = Px + 86 and y = Py - 44 + 4·Rt1_3.
                If Kazu0 >= 20 And Kazu0 <= ch_Teki1_1_Bkf1_1_Hn1_1_MAX Then
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 + 31 + 70
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 12 - 40 + 4 * ch_Teki1_1_Rt1_3(Kazu0) - 1
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_dx(Kazu0, Kazu1) = 12
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_dy(Kazu0, Kazu1) = 12
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0
                End If
                If Kazu0 = 26 Then
                    ' The constants reduce to a start of (Px + 25, Py - 6).
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 + 30
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 - 1
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_dx(Kazu0, Kazu1) = 12
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_dy(Kazu0, Kazu1) = 12
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0
                End If
                If Kazu0 >= 28 And Kazu0 <= 32 Then
                    ' This reduces to x = Px + 141 + 3·Rt1_3 and y = Py - 148 + 8·Rt1_2 + 4·Rt1_3.
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 65 + 118 - 30 + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 118
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 30 - 80 + 8 * ch_Teki1_1_Rt1_2(Kazu0) - 40 + 4 * ch_Teki1_1_Rt1_3(Kazu0) + 2
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_dx(Kazu0, Kazu1) = 12
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_dy(Kazu0, Kazu1) = 12
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0
                End If
                If Kazu0 >= 47 And Kazu0 <= 52 Then
                    ' This reduces to (Px - 40, Py - 77), with the faster speed of 16.
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 226 + 186
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 117 + 40
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0
                End If
                If Kazu0 = ch_Teki1_1_MAX Then
                    ' This reduces to (Px + 106, Py - 130), at speed 16.
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 + 43 + 1 + 49 + 38
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 - 27 - 35 - 42 - 6
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_dx(Kazu0, Kazu1) = 16
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_dy(Kazu0, Kazu1) = 16
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_dr(Kazu0, Kazu1) = 0
                End If
            End If

            ' As in the Val1 Put, these run whatever the outcome of the row checks. A row matching
            ' no block is activated at its existing position and speed.
            ch_Teki1_1_Bw_U_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Bw_U_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Bw_U_V1_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Bw_U_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Bw_U_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Bw_U_V1_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    Public Sub Set_Put1_Teki1_1_Bw_U_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)
        If ch_Teki1_1_Bw_U_V1_Val0_0_0_cnt(Kazu0) = 5 + (5 * ie1) Then
            PutTeki1_1_Bw_U_V1_Val0_0_0(Kazu0, ie1)
        End If
    End Sub
    Public Sub SetTeki1_1_Bw_U_V1_Val0_0_0(ByVal Kazu0 As Integer)
        Dim i As Integer

        If m_Back_No >= 1 And m_Back_No <= 7 Then
            ' In Visual Basic, And binds tighter than Or, so this reads as four row ranges joined
            ' by Or.
            If Kazu0 >= 20 And Kazu0 <= ch_Teki1_1_Bkf1_1_Hn1_1_MAX Or Kazu0 = 26 Or Kazu0 >= 28 And Kazu0 <= 32 Or Kazu0 >= 47 And Kazu0 <= 52 Then
                ch_Teki1_1_Bw_U_V1_Val0_0_0_cnt(Kazu0) += 1
                For i = 0 To 19
                    Set_Put1_Teki1_1_Bw_U_V1_Val0_0_0(Kazu0, i)
                Next i
                ' Slots fire on counts 5 to 100, then no shot leaves for counts 101 to 199 of each
                ' 200-call cycle.
                If ch_Teki1_1_Bw_U_V1_Val0_0_0_cnt(Kazu0) >= 200 Then
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If

        ' Row ch_Teki1_1_MAX wraps at 100 instead. Slot 19 fires at count 100 just before the
        ' reset, so a shot leaves every 5 calls with no quiet gap. If ch_Teki1_1_MAX also lies in
        ' one of the ranges above, both blocks run and its counter rises twice per call.
        If m_Back_No >= 1 And m_Back_No <= 7 Then
            If Kazu0 = ch_Teki1_1_MAX Then
                Dim i1 As Integer
                ch_Teki1_1_Bw_U_V1_Val0_0_0_cnt(Kazu0) += 1
                For i1 = 0 To 19
                    Set_Put1_Teki1_1_Bw_U_V1_Val0_0_0(Kazu0, i1)
                Next i1
                If ch_Teki1_1_Bw_U_V1_Val0_0_0_cnt(Kazu0) >= 100 Then
                    ch_Teki1_1_Bw_U_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
        End If
    End Sub

End Class
