' Moves, draws and launches two sets of enemy shots, each stored in parallel 2-D arrays whose
' first index is the owning enemy (0 to ch_Teki1_1_MAX) and whose second index is a slot: the V7
' set has 140 slots per owner and the Dt_V1 set has 20. For Dt_V1, the Init routine parks every
' slot. SetTeki1_1_Dt_V1_Val0_0_0 counts ticks per owner and calls the Put routine at fixed counts
' to arm slots, and MoveTeki1_1_Dt_V1_Val0_0_0 then advances them each frame. Both Move routines
' step the position along the heading dr in radians, park and deactivate shots that leave the
' field, and set ch_Jiki1_1_BonBon when a shot enters the player's box. DisplayTeki1_1_V7_Val0_0_0
' draws V7 shots rotated to their heading. Steering, spawn placement and drawing only happen while
' m_Back_No is 1 to 7.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' ****************************************************************************************************
    '敵 デフォルトファイヤーなし  Val=Value(0ベースの数)でのランダム座標(本、雨、雪など) Active>0 なら有効　　***************************
    '自動





    '敵戦艦系 ****************************************************************************
    '戦艦系 デフォルトファイヤーなし  Val=Value(0ベースの数)でのランダム座標(本、雨、雪など) Active>0 なら有効　**********************
    ' Val=V7
    Public Sub MoveTeki1_1_V7_Val0_0_0()
        Dim ie0, ie1 As Integer
        ' Each frame, every active V7 slot of every owner is visited. Steering depends on the
        ' owner group and on the slot's band of 20, while motion, bounds and the hit test apply to
        ' every active slot.
        For ie0 = 0 To ch_Teki1_1_MAX
            For ie1 = 0 To 139
                If ch_Teki1_1_V7_Val0_0_0_active(ie0, ie1) = 1 Then
                    ' Owners 28 to 32 steer around a base value of 180. The drt tick is advanced
                    ' before the pattern routine is called, so the routine sees the counter for
                    ' this frame.
                    If m_Back_No >= 1 And m_Back_No <= 7 And (ie0 >= 28 And ie0 <= 32) Then
                        ch_Teki1_1_V7_Val0_0_0_drt(ie0, ie1) += 1
                        ' Slot bands fan out symmetrically around the base: 0-19 get 180, then
                        ' pairs of bands add and subtract 8, 16 and 24, which gives 188/172,
                        ' 196/164 and 204/156.
                        If ie1 >= 0 And ie1 <= 19 Then Call MovePtnTeki1_1_V7_Val0_0_0_n28_32(ie0, ie1, 180)
                        If ie1 >= 20 And ie1 <= 39 Then Call MovePtnTeki1_1_V7_Val0_0_0_n28_32(ie0, ie1, 180 + (8))
                        If ie1 >= 40 And ie1 <= 59 Then Call MovePtnTeki1_1_V7_Val0_0_0_n28_32(ie0, ie1, 180 - (8))
                        ' This band's upper bound is ch_Teki1_1_V4_Val0_0_0_MAX rather than a
                        ' literal 79, so its width follows that field.
                        If ie1 >= 60 And ie1 <= ch_Teki1_1_V4_Val0_0_0_MAX Then Call MovePtnTeki1_1_V7_Val0_0_0_n28_32(ie0, ie1, 180 + (16))
                        If ie1 >= 80 And ie1 <= 99 Then Call MovePtnTeki1_1_V7_Val0_0_0_n28_32(ie0, ie1, 180 - (16))
                        If ie1 >= 100 And ie1 <= 119 Then Call MovePtnTeki1_1_V7_Val0_0_0_n28_32(ie0, ie1, 180 + (24))
                        If ie1 >= 120 And ie1 <= 139 Then Call MovePtnTeki1_1_V7_Val0_0_0_n28_32(ie0, ie1, 180 - (24))
                    End If
                    ' Owners 47 to 52 use a base of 340 minus 8 times ch_Teki1_1_Rtk1_4 of the
                    ' owner. For example, Rtk1_4 = 5 gives 300, and the 20-39 band gets 308.
                    If m_Back_No >= 1 And m_Back_No <= 7 And (ie0 >= 47 And ie0 <= 52) Then
                        ch_Teki1_1_V7_Val0_0_0_drt(ie0, ie1) += 1
                        If ie1 >= 0 And ie1 <= 19 Then Call MovePtnTeki1_1_V7_Val0_0_0_n28_32(ie0, ie1, 180 + (160) - (8 * ch_Teki1_1_Rtk1_4(ie0)))
                        If ie1 >= 20 And ie1 <= 39 Then Call MovePtnTeki1_1_V7_Val0_0_0_n28_32(ie0, ie1, 180 + (160) - (8 * ch_Teki1_1_Rtk1_4(ie0)) + (8))
                        If ie1 >= 40 And ie1 <= 59 Then Call MovePtnTeki1_1_V7_Val0_0_0_n28_32(ie0, ie1, 180 + (160) - (8 * ch_Teki1_1_Rtk1_4(ie0)) - (8))
                        If ie1 >= 60 And ie1 <= ch_Teki1_1_V4_Val0_0_0_MAX Then Call MovePtnTeki1_1_V7_Val0_0_0_n28_32(ie0, ie1, 180 + (160) - (8 * ch_Teki1_1_Rtk1_4(ie0)) + (16))
                        If ie1 >= 80 And ie1 <= 99 Then Call MovePtnTeki1_1_V7_Val0_0_0_n28_32(ie0, ie1, 180 + (160) - (8 * ch_Teki1_1_Rtk1_4(ie0)) - (16))
                        If ie1 >= 100 And ie1 <= 119 Then Call MovePtnTeki1_1_V7_Val0_0_0_n28_32(ie0, ie1, 180 + (160) - (8 * ch_Teki1_1_Rtk1_4(ie0)) + (24))
                        If ie1 >= 120 And ie1 <= 139 Then Call MovePtnTeki1_1_V7_Val0_0_0_n28_32(ie0, ie1, 180 + (160) - (8 * ch_Teki1_1_Rtk1_4(ie0)) - (24))
                    End If
                    ' The last owner index uses 180 plus ch_Teki1_1_Rtk1_4 directly as its base,
                    ' with the same band offsets of ±8, ±16 and ±24.
                    If m_Back_No >= 1 And m_Back_No <= 7 And ie0 = ch_Teki1_1_MAX Then
                        ch_Teki1_1_V7_Val0_0_0_drt(ie0, ie1) += 1
                        If ie1 >= 0 And ie1 <= 19 Then Call MovePtnTeki1_1_V7_Val0_0_0_n28_32(ie0, ie1, 180 + ch_Teki1_1_Rtk1_4(ie0))
                        If ie1 >= 20 And ie1 <= 39 Then Call MovePtnTeki1_1_V7_Val0_0_0_n28_32(ie0, ie1, 180 + ch_Teki1_1_Rtk1_4(ie0) + (8))
                        If ie1 >= 40 And ie1 <= 59 Then Call MovePtnTeki1_1_V7_Val0_0_0_n28_32(ie0, ie1, 180 + ch_Teki1_1_Rtk1_4(ie0) - (8))
                        If ie1 >= 60 And ie1 <= ch_Teki1_1_V4_Val0_0_0_MAX Then Call MovePtnTeki1_1_V7_Val0_0_0_n28_32(ie0, ie1, 180 + ch_Teki1_1_Rtk1_4(ie0) + (16))
                        If ie1 >= 80 And ie1 <= 99 Then Call MovePtnTeki1_1_V7_Val0_0_0_n28_32(ie0, ie1, 180 + ch_Teki1_1_Rtk1_4(ie0) - (16))
                        If ie1 >= 100 And ie1 <= 119 Then Call MovePtnTeki1_1_V7_Val0_0_0_n28_32(ie0, ie1, 180 + ch_Teki1_1_Rtk1_4(ie0) + (24))
                        If ie1 >= 120 And ie1 <= 139 Then Call MovePtnTeki1_1_V7_Val0_0_0_n28_32(ie0, ie1, 180 + ch_Teki1_1_Rtk1_4(ie0) - (24))
                    End If

                    ' dr is in radians, and dx and dy act as speeds. For example, dr = π with dx =
                    ' 12 moves x by −12 and leaves y unchanged, since sin π is 0.
                    ch_Teki1_1_V7_Val0_0_0_x(ie0, ie1) += (ch_Teki1_1_V7_Val0_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_V7_Val0_0_0_dr(ie0, ie1)))
                    ch_Teki1_1_V7_Val0_0_0_y(ie0, ie1) += (ch_Teki1_1_V7_Val0_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_V7_Val0_0_0_dr(ie0, ie1)))
                    '枠外判定(-60)
                    If ch_Teki1_1_V7_Val0_0_0_x(ie0, ie1) <= -60 Or ch_Teki1_1_V7_Val0_0_0_x(ie0, ie1) >= 1340 Or ch_Teki1_1_V7_Val0_0_0_y(ie0, ie1) <= -600 Or ch_Teki1_1_V7_Val0_0_0_y(ie0, ie1) >= 1320 Then
                        ch_Teki1_1_V7_Val0_0_0_x(ie0, ie1) = 3830
                        ch_Teki1_1_V7_Val0_0_0_y(ie0, ie1) = 355
                        ch_Teki1_1_V7_Val0_0_0_dx(ie0, ie1) = 0
                        ch_Teki1_1_V7_Val0_0_0_dy(ie0, ie1) = 0
                        ch_Teki1_1_V7_Val0_0_0_active(ie0, ie1) = 0
                    End If
                    ' ***********************************************************
                    If ch_Teki1_1_V7_Val0_0_0_x(ie0, ie1) > 0 Then
                        ' Both are needed: an active player that is not yet exploding.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is 40 by 20 pixels, offset from the player's origin by x
                            ' + 30..70 and y + 20..40. Bounds are inclusive, and a hit only raises
                            ' the flag.
                            If ch_Teki1_1_V7_Val0_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 30 And ch_Teki1_1_V7_Val0_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 70 Then
                                If ch_Teki1_1_V7_Val0_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_V7_Val0_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 40 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                    ' ***********************************************************
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Draws only owners 28-32, 47-52 and ch_Teki1_1_MAX, each group with its own sprite. Slots
    ''' that are inactive or have bonbon set are skipped, and the canvas is changed in place.
    ''' </summary>
    Public Sub DisplayTeki1_1_V7_Val0_0_0(ByVal CanvasWork As Bitmap)
        Dim ie0, ie1 As Integer
        Dim g As Graphics
        Dim m As Drawing2D.Matrix
        ' No V7 shot is drawn outside backgrounds 1 to 7, even though MoveTeki1_1_V7_Val0_0_0
        ' still moves such shots.
        If m_Back_No >= 1 And m_Back_No <= 7 Then
            'Case 28- 32
            For ie0 = 28 To 32
                For ie1 = 0 To 139
                    If ch_Teki1_1_V7_Val0_0_0_active(ie0, ie1) = 1 Then
                        If ch_Teki1_1_V7_Val0_0_0_bonbon(ie0, ie1) = 0 Then
                            ' The rotation angle in degrees is 180 plus dr converted from radians,
                            ' rounded by CInt. For example, dr = π gives 360, which draws the
                            ' sprite unrotated. The pivot is the shot's own centre.
                            m = New Drawing2D.Matrix()
                            'CnvFigPic1_7Deg180 -- 本　　回転角Ｄ
                            m.RotateAt(CInt(180 + (ch_Teki1_1_V7_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI)), New Point(ch_Teki1_1_V7_Val0_0_0_x(ie0, ie1), ch_Teki1_1_V7_Val0_0_0_y(ie0, ie1)))
                            ' A fresh Graphics object is made per sprite so that the transform for
                            ' one shot cannot carry over to the next.
                            g = Graphics.FromImage(CanvasWork) 'CanvasWork
                            g.Transform = m
                            'CnvFigPic1_7Deg180 -- 本　　回転点Ｐ
                            g.DrawImage(PicSt1_Ks_Zak1_7_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V7_Val0_0_0_x(ie0, ie1) - (50 / 2), ch_Teki1_1_V7_Val0_0_0_y(ie0, ie1) - (20 / 2)), New Size(50, 20)), New Rectangle(New Point(0, 0), New Size(50, 20)), GraphicsUnit.Pixel)
                            ' ***********************************************************
                            If ch_Teki1_1_V7_Val0_0_0_stf(ie0, ie1) = 100 Then
                                ' When stf is 100, a 24×24 overlay is drawn at (x − 5, y − 12)
                                ' under the same rotation. stf is then cleared, so the overlay
                                ' shows for one frame each time stf is set to 100.
                                g.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_V7_Val0_0_0_x(ie0, ie1) - 17 + (24 / 2), ch_Teki1_1_V7_Val0_0_0_y(ie0, ie1) - (24 / 2)), New Size(24, 24)), New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)
                                ch_Teki1_1_V7_Val0_0_0_stf(ie0, ie1) = 0
                            End If
                            ' Both the Graphics object and the Matrix are disposed per sprite,
                            ' because each loop pass creates new ones.
                            g.Dispose()
                            m.Dispose()
                        End If
                    End If
                Next
            Next
            'Case 47-52
            For ie0 = 47 To 52
                For ie1 = 0 To 139
                    If ch_Teki1_1_V7_Val0_0_0_active(ie0, ie1) = 1 Then
                        If ch_Teki1_1_V7_Val0_0_0_bonbon(ie0, ie1) = 0 Then
                            ' Same steps as the first group, but with a 60×18 sprite centred on
                            ' (x, y).
                            m = New Drawing2D.Matrix()
                            'CnvFigPic1_7Deg180 -- 本　　回転角Ｄ
                            m.RotateAt(CInt(180 + (ch_Teki1_1_V7_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI)), New Point(ch_Teki1_1_V7_Val0_0_0_x(ie0, ie1), ch_Teki1_1_V7_Val0_0_0_y(ie0, ie1)))
                            g = Graphics.FromImage(CanvasWork) 'CanvasWork
                            g.Transform = m
                            'CnvFigPic1_7Deg180 -- 本　　回転点Ｐ
                            g.DrawImage(PicSt1_Rb_y0_2_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V7_Val0_0_0_x(ie0, ie1) - (60 / 2), ch_Teki1_1_V7_Val0_0_0_y(ie0, ie1) - (18 / 2)), New Size(60, 18)), New Rectangle(New Point(0, 0), New Size(60, 18)), GraphicsUnit.Pixel)
                            ' ***********************************************************
                            If ch_Teki1_1_V7_Val0_0_0_stf(ie0, ie1) = 100 Then
                                g.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_V7_Val0_0_0_x(ie0, ie1) - 17 + (24 / 2), ch_Teki1_1_V7_Val0_0_0_y(ie0, ie1) - (24 / 2)), New Size(24, 24)), New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)
                                ch_Teki1_1_V7_Val0_0_0_stf(ie0, ie1) = 0
                            End If
                            g.Dispose()
                            m.Dispose()
                        End If
                    End If
                Next
            Next
            For ie0 = ch_Teki1_1_MAX To ch_Teki1_1_MAX
                For ie1 = 0 To 139
                    If ch_Teki1_1_V7_Val0_0_0_active(ie0, ie1) = 1 Then
                        If ch_Teki1_1_V7_Val0_0_0_bonbon(ie0, ie1) = 0 Then
                            ' Covers only the single owner ch_Teki1_1_MAX, with a 52×16 sprite
                            ' centred on (x, y).
                            m = New Drawing2D.Matrix()
                            'CnvFigPic1_7Deg180 -- 本　　回転角Ｄ
                            m.RotateAt(CInt(180 + (ch_Teki1_1_V7_Val0_0_0_dr(ie0, ie1) * 180 / Math.PI)), New Point(ch_Teki1_1_V7_Val0_0_0_x(ie0, ie1), ch_Teki1_1_V7_Val0_0_0_y(ie0, ie1)))
                            g = Graphics.FromImage(CanvasWork) 'CanvasWork
                            g.Transform = m
                            'CnvFigPic1_7Deg180 -- 本　　回転点Ｐ
                            g.DrawImage(PicSt1_Fbs0_4_Val00.Image, New Rectangle(New Point(ch_Teki1_1_V7_Val0_0_0_x(ie0, ie1) - (52 / 2), ch_Teki1_1_V7_Val0_0_0_y(ie0, ie1) - (16 / 2)), New Size(52, 16)), New Rectangle(New Point(0, 0), New Size(52, 16)), GraphicsUnit.Pixel)
                            ' ***********************************************************
                            If ch_Teki1_1_V7_Val0_0_0_stf(ie0, ie1) = 100 Then
                                g.DrawImage(PicZak1y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_V7_Val0_0_0_x(ie0, ie1) - 17 + (24 / 2), ch_Teki1_1_V7_Val0_0_0_y(ie0, ie1) - (24 / 2)), New Size(24, 24)), New Rectangle(New Point(0, 0), New Size(24, 24)), GraphicsUnit.Pixel)
                                ch_Teki1_1_V7_Val0_0_0_stf(ie0, ie1) = 0
                            End If
                            g.Dispose()
                            m.Dispose()
                        End If
                    End If
                Next
            Next
        End If
    End Sub


    ''' <summary>
    ''' Resets every Dt_V1 slot (20 per owner) to the parked state: position (3830, 355), all motion
    ''' and status fields zero, inactive. Each owner's launch counter is also cleared, so counting
    ''' starts fresh.
    ''' </summary>
    Public Sub InitTeki1_1_Dt_V1_Val0_0_0()
        Dim ie0, ie1 As Integer
        For ie0 = 0 To ch_Teki1_1_MAX
            For ie1 = 0 To 19
                ch_Teki1_1_Dt_V1_Val0_0_0_x(ie0, ie1) = 3830
                ch_Teki1_1_Dt_V1_Val0_0_0_y(ie0, ie1) = 355
                ch_Teki1_1_Dt_V1_Val0_0_0_dx(ie0, ie1) = 0
                ch_Teki1_1_Dt_V1_Val0_0_0_dy(ie0, ie1) = 0
                ch_Teki1_1_Dt_V1_Val0_0_0_dr(ie0, ie1) = 0
                ch_Teki1_1_Dt_V1_Val0_0_0_drt(ie0, ie1) = 0
                ch_Teki1_1_Dt_V1_Val0_0_0_acnt(ie0, ie1) = 0
                ch_Teki1_1_Dt_V1_Val0_0_0_stf(ie0, ie1) = 0
                ch_Teki1_1_Dt_V1_Val0_0_0_bonbon(ie0, ie1) = 0
                ch_Teki1_1_Dt_V1_Val0_0_0_bonbon_cnt(ie0, ie1) = 0
                ch_Teki1_1_Dt_V1_Val0_0_0_active(ie0, ie1) = 0
            Next
            ch_Teki1_1_Dt_V1_Val0_0_0_cnt(ie0) = 0
        Next
    End Sub

    ''' <summary>
    ''' Arms one Dt_V1 slot beside its owner's position. A slot that is still active is left alone,
    ''' so a shot in flight makes the slot skip its launch turn.
    ''' </summary>
    Public Sub PutTeki1_1_Dt_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)
        If ch_Teki1_1_Dt_V1_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            ' ***********************************************************
            If m_Back_No >= 1 And m_Back_No <= 7 Then
                'Case24-25
                If Kazu0 = 24 Or Kazu0 = 25 Then
                    ' Offsets sum to x = Px − 8 − 2·Rt1_2 and y = Py + 34 + Rt1_3. For example, Px
                    ' = 500 and Rt1_2 = 3 give x = 486.
                    ch_Teki1_1_Dt_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-5) + (-30) + (+20) + (-2 * ch_Teki1_1_Rt1_2(Kazu0)) + (+7)
                    ch_Teki1_1_Dt_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (+10) + (+ch_Teki1_1_Rt1_3(Kazu0)) + (+29)
                    ch_Teki1_1_Dt_V1_Val0_0_0_dx(Kazu0, Kazu1) = (6 * 2)
                    ch_Teki1_1_Dt_V1_Val0_0_0_dy(Kazu0, Kazu1) = (6 * 2)
                    ch_Teki1_1_Dt_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI
                End If
                ' ***********************************************************
                'Case 28- 32
                If Kazu0 >= 28 And Kazu0 <= 32 Then
                    ' Sums to x = Px − 8 − ch_Teki1_1_V4_Val0_0_0_MAX and y = Py + 95.
                    ch_Teki1_1_Dt_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-65) + (-ch_Teki1_1_V4_Val0_0_0_MAX) + (+24) + (+33)
                    ch_Teki1_1_Dt_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-30) + (+22) + (+29) + (+74)
                    ch_Teki1_1_Dt_V1_Val0_0_0_dx(Kazu0, Kazu1) = (6 * 2)
                    ch_Teki1_1_Dt_V1_Val0_0_0_dy(Kazu0, Kazu1) = (6 * 2)
                    ch_Teki1_1_Dt_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI
                End If
                ' ***********************************************************
                'Case 33 - 34
                If Kazu0 = 33 Or Kazu0 = 34 Then
                    ' Sums to x = Px + 8 − 2·Rt1_2 and y = Py + 54 + 2·Rt1_3.
                    ch_Teki1_1_Dt_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-5) + (-54) + (+20) + (-2 * ch_Teki1_1_Rt1_2(Kazu0)) + (+47)
                    ch_Teki1_1_Dt_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-5) + (+26) + (-20) + (+2 * ch_Teki1_1_Rt1_3(Kazu0)) + (+53)
                    ch_Teki1_1_Dt_V1_Val0_0_0_dx(Kazu0, Kazu1) = (6 * 2)
                    ch_Teki1_1_Dt_V1_Val0_0_0_dy(Kazu0, Kazu1) = (6 * 2)
                    ch_Teki1_1_Dt_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI
                End If
                ' ***********************************************************
                'Case 47- 52
                If Kazu0 >= 47 And Kazu0 <= 52 Then
                    ' Sums to x = Px − 236 and y = Py − 5, which is a fixed offset from the owner.
                    ch_Teki1_1_Dt_V1_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + (-226) + (-350) + (+340)
                    ch_Teki1_1_Dt_V1_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + (-117) + (+30) + (+82)
                    ' Speed is 12 on both axes. The heading of π points left, but
                    ' MoveTeki1_1_Dt_V1_Val0_0_0 replaces it on the first tick.
                    ch_Teki1_1_Dt_V1_Val0_0_0_dx(Kazu0, Kazu1) = (6 * 2)
                    ch_Teki1_1_Dt_V1_Val0_0_0_dy(Kazu0, Kazu1) = (6 * 2)
                    ch_Teki1_1_Dt_V1_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI
                End If
            End If
            ' ***********************************************************
            ch_Teki1_1_Dt_V1_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ' These resets run for any owner and background. Outside the listed groups, position
            ' and speed stay as they were before the slot is activated.
            ch_Teki1_1_Dt_V1_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_Dt_V1_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_Dt_V1_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_Dt_V1_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
            ' Setting active last means the slot is only picked up by the Move routine once it is
            ' fully initialised.
            ch_Teki1_1_Dt_V1_Val0_0_0_active(Kazu0, Kazu1) = 1
        End If
    End Sub
    ''' <summary>
    ''' Arms slot ie1 only when the owner's counter equals 5 + 5·ie1. Slot 0 fires at count 5, slot
    ''' 1 at 10, and slot 19 at 100.
    ''' </summary>
    Public Sub Set_Put1_Teki1_1_Dt_V1_Val0_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)
        If ch_Teki1_1_Dt_V1_Val0_0_0_cnt(Kazu0) = 5 + (5 * ie1) Then
            Call PutTeki1_1_Dt_V1_Val0_0_0(Kazu0, ie1)
        End If
    End Sub
    ''' <summary>
    ''' Advances one owner's launch counter by one tick and arms whichever slot is due. Called once
    ''' per tick per owner, this gives 20 shots spaced 5 ticks apart, followed by a pause.
    ''' </summary>
    Public Sub SetTeki1_1_Dt_V1_Val0_0_0(ByVal Kazu0 As Integer)
        If m_Back_No >= 1 And m_Back_No <= 7 Then
            'Case24-25
            'Case 28- 32
            'Case 33 - 34
            If Kazu0 = 24 Or Kazu0 = 25 Or (Kazu0 >= 28 And Kazu0 <= 32) Or Kazu0 = 33 Or Kazu0 = 34 Then
                ' The counter is incremented before the slots are checked, so after a reset to 0
                ' the first count checked is 1.
                ch_Teki1_1_Dt_V1_Val0_0_0_cnt(Kazu0) += 1
                Dim i As Integer
                For i = 0 To 19
                    Call Set_Put1_Teki1_1_Dt_V1_Val0_0_0(Kazu0, i)
                Next
                ' At 200 no slot matches, and the counter wraps to 0. Each cycle is therefore 200
                ' calls long: shots at counts 5 to 100, then 100 quiet ticks.
                If ch_Teki1_1_Dt_V1_Val0_0_0_cnt(Kazu0) >= 200 Then
                    ch_Teki1_1_Dt_V1_Val0_0_0_cnt(Kazu0) = 0
                End If
            End If
            'Case 47- 52
            If Kazu0 >= 47 And Kazu0 <= 52 Then
                ' Owners 47-52 only count while ch_Teki1_1_Rtk1_3 is 21 to 100. Outside that range
                ' the counter holds its value and resumes later from the same count.
                If ch_Teki1_1_Rtk1_3(Kazu0) >= 21 And ch_Teki1_1_Rtk1_3(Kazu0) <= 100 Then
                    ch_Teki1_1_Dt_V1_Val0_0_0_cnt(Kazu0) += 1
                    Dim i As Integer
                    For i = 0 To 19
                        Call Set_Put1_Teki1_1_Dt_V1_Val0_0_0(Kazu0, i)
                    Next
                    If ch_Teki1_1_Dt_V1_Val0_0_0_cnt(Kazu0) >= 200 Then
                        ch_Teki1_1_Dt_V1_Val0_0_0_cnt(Kazu0) = 0
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns one Dt_V1 shot using its drt counter, which this routine reads but never advances, so
    ''' the caller must increment it. For ticks 1-10 the heading is set to Suuji1 degrees, and for
    ''' ticks 11-300 it drops by 1° per call.
    ''' </summary>
    Public Sub MovePtnTeki1_1_Dt_V1_Val0_0_0_n20_23(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal Suuji1 As Integer)
        If ch_Teki1_1_Dt_V1_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_Dt_V1_Val0_0_0_drt(ie0, ie1) <= 10 Then
            ch_Teki1_1_Dt_V1_Val0_0_0_dr(ie0, ie1) = (Suuji1 * Math.PI / 180)
        End If
        If ch_Teki1_1_Dt_V1_Val0_0_0_drt(ie0, ie1) >= 11 And ch_Teki1_1_Dt_V1_Val0_0_0_drt(ie0, ie1) <= 300 Then
            ch_Teki1_1_Dt_V1_Val0_0_0_dr(ie0, ie1) -= (1 * Math.PI / 180)
        End If
        ' Past 300 the counter restarts at 0, so the caller's next increment replays the
        ' fixed-heading phase.
        If ch_Teki1_1_Dt_V1_Val0_0_0_drt(ie0, ie1) >= 301 Then
            ch_Teki1_1_Dt_V1_Val0_0_0_drt(ie0, ie1) = 0
        End If
    End Sub
    ''' <summary>
    ''' Each frame, steps every active Dt_V1 slot through its turn, moves it, checks the bounds and
    ''' tests for a hit on the player.
    ''' </summary>
    Public Sub MoveTeki1_1_Dt_V1_Val0_0_0()
        Dim ie0, ie1 As Integer
        For ie0 = 0 To ch_Teki1_1_MAX
            For ie1 = 0 To 19
                If ch_Teki1_1_Dt_V1_Val0_0_0_active(ie0, ie1) = 1 Then
                    If m_Back_No >= 1 And m_Back_No <= 7 Then
                        'Case24-25
                        'Case 28- 32
                        'Case 33 - 34
                        'Case 47- 52
                        If ie0 = 24 Or ie0 = 25 Or (ie0 >= 28 And ie0 <= 32) Or ie0 = 33 Or ie0 = 34 Or (ie0 >= 47 And ie0 <= 52) Then
                            ' All listed owner groups share one curve, driven by the per-slot drt
                            ' counter that the Put routine sets to 0.
                            ch_Teki1_1_Dt_V1_Val0_0_0_drt(ie0, ie1) += 1
                            ' The first tick points the shot straight down (90°), replacing the π
                            ' set at launch. That step moves y by +12 and x by about 0.
                            If ch_Teki1_1_Dt_V1_Val0_0_0_drt(ie0, ie1) = 1 Then
                                ch_Teki1_1_Dt_V1_Val0_0_0_dr(ie0, ie1) = (90 * Math.PI / 180)
                            End If
                            ' Ticks 2 to 6 add 18° each: 108°, 126°, 144°, 162° and then 180°, so
                            ' the shot curves from downward to leftward over five frames.
                            If ch_Teki1_1_Dt_V1_Val0_0_0_drt(ie0, ie1) >= 2 And ch_Teki1_1_Dt_V1_Val0_0_0_drt(ie0, ie1) <= 6 Then
                                ch_Teki1_1_Dt_V1_Val0_0_0_dr(ie0, ie1) += (18 * Math.PI / 180)
                            End If
                            ' From tick 7 to 300 the heading is held at exactly π, so the shot
                            ' moves 12 pixels left per frame.
                            If ch_Teki1_1_Dt_V1_Val0_0_0_drt(ie0, ie1) >= 7 And ch_Teki1_1_Dt_V1_Val0_0_0_drt(ie0, ie1) <= 300 Then
                                ch_Teki1_1_Dt_V1_Val0_0_0_dr(ie0, ie1) = 180 * Math.PI / 180
                            End If
                            ' A shot still active past tick 300 restarts at 0, and the next frame
                            ' turns it downward again.
                            If ch_Teki1_1_Dt_V1_Val0_0_0_drt(ie0, ie1) >= 301 Then
                                ch_Teki1_1_Dt_V1_Val0_0_0_drt(ie0, ie1) = 0
                            End If
                        End If
                    End If


                    ch_Teki1_1_Dt_V1_Val0_0_0_x(ie0, ie1) += (ch_Teki1_1_Dt_V1_Val0_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_Dt_V1_Val0_0_0_dr(ie0, ie1)))
                    ch_Teki1_1_Dt_V1_Val0_0_0_y(ie0, ie1) += (ch_Teki1_1_Dt_V1_Val0_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_Dt_V1_Val0_0_0_dr(ie0, ie1)))
                    '枠外判定(-60)
                    If ch_Teki1_1_Dt_V1_Val0_0_0_x(ie0, ie1) <= -60 Or ch_Teki1_1_Dt_V1_Val0_0_0_x(ie0, ie1) >= 1340 Or ch_Teki1_1_Dt_V1_Val0_0_0_y(ie0, ie1) <= -600 Or ch_Teki1_1_Dt_V1_Val0_0_0_y(ie0, ie1) >= 1320 Then
                        ch_Teki1_1_Dt_V1_Val0_0_0_x(ie0, ie1) = 3830
                        ch_Teki1_1_Dt_V1_Val0_0_0_y(ie0, ie1) = 355

                        ch_Teki1_1_Dt_V1_Val0_0_0_dx(ie0, ie1) = 0
                        ch_Teki1_1_Dt_V1_Val0_0_0_dy(ie0, ie1) = 0
                        ch_Teki1_1_Dt_V1_Val0_0_0_active(ie0, ie1) = 0
                    End If
                    ' ***********************************************************
                    If ch_Teki1_1_Dt_V1_Val0_0_0_x(ie0, ie1) > 0 Then
                        ' Same test as the V7 set: the hit only counts while the player is active
                        ' and not already exploding, and it sets the player's flag without
                        ' changing the shot.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_Dt_V1_Val0_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 30 And ch_Teki1_1_Dt_V1_Val0_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 70 Then
                                If ch_Teki1_1_Dt_V1_Val0_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_Dt_V1_Val0_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 40 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If
                            End If
                        End If
                    End If
                    ' ***********************************************************
                End If
            Next
        Next
    End Sub
End Class
