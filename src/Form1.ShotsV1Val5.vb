' Spawns, steers, moves and draws a formation of enemy parts for background 6. Each part lives in
' 2-D arrays indexed by group (ie0) and part (ie1, 0–139). SetTeki1_1_V1_Val5_0_0 keeps a counter
' per group and releases parts in columns through Set_Put1_Teki1_1_V1_Val5_0_0 and
' PutTeki1_1_V1_Val5_0_0. MoveTeki1_1_V1_Val5_0_0 then advances each active part's timer drt,
' picks its heading dr by group and band, moves it, retires it off screen and flags a hit on the
' player. The display methods read the same ch_Teki1_1_V1_Val5_0_0_* arrays to draw each active,
' unhit part rotated to dr, so heading changes from the move pass show in the next draw.
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Places one column of the formation: when the group counter equals 5 + 5*ie1, parts ie1,
    ''' ie1+20, … ie1+120 (one from each band of twenty) are placed together. With ie1 from 0 to 19
    ''' the triggers fall on counts 5, 10, … 100. For example, count 15 places parts 2, 22, 42, 62,
    ''' 82, 102 and 122, and by count 100 all 140 slots have been placed once.
    ''' </summary>
    Public Sub Set_Put1_Teki1_1_V1_Val5_0_0(Kazu0 As Integer, ie1 As Integer)
        '敵の軌道③各パーツセットサブルーチン
        '敵の描画。
        If ch_Teki1_1_V1_Val5_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then
            PutTeki1_1_V1_Val5_0_0(Kazu0, ie1)
            PutTeki1_1_V1_Val5_0_0(Kazu0, 20 + ie1)
            PutTeki1_1_V1_Val5_0_0(Kazu0, 40 + ie1)
            PutTeki1_1_V1_Val5_0_0(Kazu0, 60 + ie1)
            PutTeki1_1_V1_Val5_0_0(Kazu0, 80 + ie1)
            PutTeki1_1_V1_Val5_0_0(Kazu0, 100 + ie1)
            PutTeki1_1_V1_Val5_0_0(Kazu0, 120 + ie1)
        End If
    End Sub
    ''' <summary>
    ''' Advances group Kazu0's counter once per call and releases any column due at that count. Only
    ''' background 6 and groups 0–19 are handled; any other group or background leaves the counter
    ''' untouched. The counter runs up to 200 and is then zeroed, so a wave repeats every 200 calls;
    ''' the count of 200 itself spawns nothing, since the last trigger is 100.
    ''' </summary>
    Public Sub SetTeki1_1_V1_Val5_0_0(Kazu0 As Integer)
        '敵の軌道③セットサブルーチン
        '敵の描画。
        If m_Back_No = 6 And (Kazu0 >= 0 And Kazu0 <= 2) Then
            '0.20-20-40-60-80-100-120
            ch_Teki1_1_V1_Val5_0_0_cnt(Kazu0) += 1
            ' All twenty columns are tested, but at most one matches, because each column has its
            ' own trigger count.
            For ie1 As Integer = 0 To 19
                Set_Put1_Teki1_1_V1_Val5_0_0(Kazu0, ie1) '5
            Next ie1
            '敵の寿命の追加。
            If ch_Teki1_1_V1_Val5_0_0_cnt(Kazu0) < 200 Then
            Else
                ' Zeroing here means the next call counts 1, so the first column reappears five
                ' calls into the new cycle.
                ch_Teki1_1_V1_Val5_0_0_cnt(Kazu0) = 0
            End If
        End If

        '3.0-20-40-60-80-100-120
        If m_Back_No = 6 And (Kazu0 >= 3 And Kazu0 <= 9) Then
            ' The three blocks in this method do the same work; their group ranges do not overlap,
            ' so exactly one block runs for any group from 0 to 19.
            ch_Teki1_1_V1_Val5_0_0_cnt(Kazu0) += 1
            For ie1 As Integer = 0 To 19
                Set_Put1_Teki1_1_V1_Val5_0_0(Kazu0, ie1) '5
            Next ie1
            '敵の寿命の追加。
            If ch_Teki1_1_V1_Val5_0_0_cnt(Kazu0) < 200 Then
            Else
                ch_Teki1_1_V1_Val5_0_0_cnt(Kazu0) = 0
            End If
        End If

        '10.20-20-40-60-80-100-120
        If m_Back_No = 6 And (Kazu0 >= 10 And Kazu0 <= 19) Then
            ch_Teki1_1_V1_Val5_0_0_cnt(Kazu0) += 1
            For ie1 As Integer = 0 To 19
                Set_Put1_Teki1_1_V1_Val5_0_0(Kazu0, ie1) '5
            Next ie1
            '敵の寿命の追加。
            If ch_Teki1_1_V1_Val5_0_0_cnt(Kazu0) < 200 Then
            Else
                ch_Teki1_1_V1_Val5_0_0_cnt(Kazu0) = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Heading rule for the fan groups 3–9, called after the caller has already incremented drt.
    ''' For drt 1–20 the part flies at the fixed angle Suuji1 degrees, and at drt 21 it turns once
    ''' toward the player. From drt 22 to 300 it keeps that heading, and at 301 drt drops to 0, so
    ''' the next increment restarts the fixed-angle phase. Example: Suuji1 = 180 gives dr = π, so
    ''' cos is -1 and the part moves left by dx per frame.
    ''' </summary>
    Public Sub MovePtnTeki1_1_V1_Val5_0_0_n3_9(ie0 As Integer, ie1 As Integer, Suuji1 As Integer)
        'moveteki1_1_V1_Val5_dr-1-20番。化け猫のとなり片目。
        If ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) <= 20 Then
            ch_Teki1_1_V1_Val5_0_0_dr(ie0, ie1) = Suuji1 * Math.PI / 180 'DegreeからRadianへの変換
        End If
        If ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) = 21 Then
            ' Atan2 of (y - (Py - 30), x - (Px - 60)) is the direction from the point (Px - 60, Py
            ' - 30) to the part; adding π reverses it, so the part heads toward that point. This
            ' is computed on a single tick only, so later player movement does not change the aim.
            ch_Teki1_1_V1_Val5_0_0_dr(ie0, ie1) = Math.PI + Math.Atan2(ch_Teki1_1_V1_Val5_0_0_y(ie0, ie1) - ch_Jiki1_1_Py + 30, ch_Teki1_1_V1_Val5_0_0_x(ie0, ie1) - ch_Jiki1_1_Px + 60)
        End If
        ' Resetting to 0 rather than 1 relies on the caller's increment coming before the next
        ' call.
        If ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) >= 301 Then
            ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) = 0
        End If
    End Sub
    ''' <summary>
    ''' Per-frame update for every group up to ch_Teki1_1_MAX and all 140 parts; inactive slots are
    ''' skipped entirely. Heading rules run only on background 6, with groups 0–2 and 10–19 sharing
    ''' one set and groups 3–9 another. Any active part outside those still moves on its current dr,
    ''' can be retired off screen and can hit the player.
    ''' </summary>
    Public Sub MoveTeki1_1_V1_Val5_0_0()
        '敵の軌道③座標演算サブルーチン
        For ie0 As Integer = 0 To ch_Teki1_1_MAX
            For ie1 As Integer = 0 To 139
                If ch_Teki1_1_V1_Val5_0_0_active(ie0, ie1) = 1 Then
                    '左面。
                    If m_Back_No = 6 And (ie0 >= 0 And ie0 <= 2 Or ie0 >= 10 And ie0 <= 19) Then
                        '下面。
                        If ie1 >= 20 And ie1 <= 39 Then
                            ' Parts 0–19 of these groups have no block here, so their drt never
                            ' advances in this pass and their dr stays as it was when placed.
                            ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) += 1
                            ' Bands 20–99 share one pattern: a fixed heading for drt 1–24, a
                            ' single aim at the player on drt 25, then that heading held until drt
                            ' wraps at 301. Each angle π·n/90 equals 2n degrees: 85 gives 170°, 80
                            ' gives 160°, 95 gives 190° and 100 gives 200°, spreading the bands
                            ' around straight left (180°).
                            If ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) <= 24 Then
                                ch_Teki1_1_V1_Val5_0_0_dr(ie0, ie1) = Math.PI * 85 / 90
                            End If
                            If ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) = 25 Then
                                ch_Teki1_1_V1_Val5_0_0_dr(ie0, ie1) = Math.PI + Math.Atan2(ch_Teki1_1_V1_Val5_0_0_y(ie0, ie1) - ch_Jiki1_1_Py + 30, ch_Teki1_1_V1_Val5_0_0_x(ie0, ie1) - ch_Jiki1_1_Px + 60)
                            End If
                            If ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) >= 301 Then
                                ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) = 0
                            End If
                        End If
                        '上面。
                        If ie1 >= 40 And ie1 <= 59 Then
                            ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) += 1
                            If ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) <= 24 Then
                                ch_Teki1_1_V1_Val5_0_0_dr(ie0, ie1) = Math.PI * 80 / 90
                            End If
                            If ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) = 25 Then
                                ch_Teki1_1_V1_Val5_0_0_dr(ie0, ie1) = Math.PI + Math.Atan2(ch_Teki1_1_V1_Val5_0_0_y(ie0, ie1) - ch_Jiki1_1_Py + 30, ch_Teki1_1_V1_Val5_0_0_x(ie0, ie1) - ch_Jiki1_1_Px + 60)
                            End If
                            If ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) >= 301 Then
                                ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) = 0
                            End If
                        End If
                        '中央面。
                        If ie1 >= 60 And ie1 <= ch_Teki1_1_V4_Val0_0_0_MAX Then
                            ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) += 1
                            If ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) <= 24 Then
                                ch_Teki1_1_V1_Val5_0_0_dr(ie0, ie1) = Math.PI * 95 / 90
                            End If
                            If ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) = 25 Then
                                ch_Teki1_1_V1_Val5_0_0_dr(ie0, ie1) = Math.PI + Math.Atan2(ch_Teki1_1_V1_Val5_0_0_y(ie0, ie1) - ch_Jiki1_1_Py + 30, ch_Teki1_1_V1_Val5_0_0_x(ie0, ie1) - ch_Jiki1_1_Px + 60)
                            End If
                            If ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) >= 301 Then
                                ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) = 0
                            End If
                        End If
                        '五角錐面。
                        If ie1 >= 80 And ie1 <= 99 Then
                            ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) += 1
                            If ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) <= 24 Then
                                ch_Teki1_1_V1_Val5_0_0_dr(ie0, ie1) = Math.PI * 100 / 90
                            End If
                            If ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) = 25 Then
                                ch_Teki1_1_V1_Val5_0_0_dr(ie0, ie1) = Math.PI + Math.Atan2(ch_Teki1_1_V1_Val5_0_0_y(ie0, ie1) - ch_Jiki1_1_Py + 30, ch_Teki1_1_V1_Val5_0_0_x(ie0, ie1) - ch_Jiki1_1_Px + 60)
                            End If
                            If ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) >= 301 Then
                                ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) = 0
                            End If
                        End If
                        '互い違い。
                        If ie1 >= 100 And ie1 <= 119 Then
                            ' Bands 100–119 and 120–139 curve instead of aiming. They start at
                            ' 315° and 45°, mirror images about the horizontal, then turn 13.5°
                            ' per frame for drt 3–11. That is nine frames and 121.5° in total,
                            ' ending at 193.5° and 166.5°. From drt 13 to 300 they keep turning
                            ' 0.6° per frame, 172.8° more, before drt wraps.
                            ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) += 1
                            If ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) <= 2 Then
                                ch_Teki1_1_V1_Val5_0_0_dr(ie0, ie1) = Math.PI * 315 / 180
                            End If
                            If ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) >= 3 And ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) <= 11 Then
                                ch_Teki1_1_V1_Val5_0_0_dr(ie0, ie1) -= Math.PI * 13.5 / 180
                            End If
                            ' A drt of 12 matches none of the ranges, so the heading holds for
                            ' that one frame.
                            If ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) >= 13 And ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) <= 300 Then
                                ch_Teki1_1_V1_Val5_0_0_dr(ie0, ie1) -= Math.PI * 0.6 / 180
                            End If
                            ' After the wrap, the next frame's drt of 1 resets dr to 315°, so a
                            ' part still on screen restarts the whole curve.
                            If ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) >= 301 Then
                                ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) = 0
                            End If
                        End If
                        If ie1 >= 120 And ie1 <= 139 Then
                            ' Same timing as band 100–119, with every turn sign flipped and a
                            ' start at 45°, so the two bands sweep in opposite directions.
                            ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) += 1
                            If ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) <= 2 Then
                                ch_Teki1_1_V1_Val5_0_0_dr(ie0, ie1) = Math.PI * 45 / 180
                            End If
                            If ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) >= 3 And ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) <= 11 Then
                                ch_Teki1_1_V1_Val5_0_0_dr(ie0, ie1) += Math.PI * 13.5 / 180
                            End If
                            If ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) >= 13 And ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) <= 300 Then
                                ch_Teki1_1_V1_Val5_0_0_dr(ie0, ie1) += Math.PI * 0.6 / 180
                            End If
                            If ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) >= 301 Then
                                ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) = 0
                            End If
                        End If
                    End If

                    '左面化け猫。
                    If m_Back_No = 6 And (ie0 >= 3 And ie0 <= 9) Then

                        ' For groups 3–9, drt advances once here for every part before the band
                        ' dispatch, so MovePtnTeki1_1_V1_Val5_0_0_n3_9 sees the new value. The
                        ' seven band angles spread symmetrically about 180°: ±8 (188/172), ±16
                        ' (196/164) and ±32 (212/148), with band 0–19 straight left.
                        ch_Teki1_1_V1_Val5_0_0_drt(ie0, ie1) += 1
                        If ie1 >= 0 And ie1 <= 19 Then
                            Call MovePtnTeki1_1_V1_Val5_0_0_n3_9(ie0, ie1, 180)
                        End If
                        If ie1 >= 20 And ie1 <= 39 Then
                            Call MovePtnTeki1_1_V1_Val5_0_0_n3_9(ie0, ie1, 188)
                        End If
                        If ie1 >= 40 And ie1 <= 59 Then
                            Call MovePtnTeki1_1_V1_Val5_0_0_n3_9(ie0, ie1, 172)
                        End If
                        ' The upper bound is ch_Teki1_1_V4_Val0_0_0_MAX rather than a literal. Any
                        ' index that also falls in a later band runs both calls in the same frame,
                        ' and the later angle wins for the fixed phase.
                        If ie1 >= 60 And ie1 <= ch_Teki1_1_V4_Val0_0_0_MAX Then
                            Call MovePtnTeki1_1_V1_Val5_0_0_n3_9(ie0, ie1, 196)
                        End If
                        If ie1 >= 80 And ie1 <= 99 Then
                            Call MovePtnTeki1_1_V1_Val5_0_0_n3_9(ie0, ie1, 164)
                        End If
                        If ie1 >= 100 And ie1 <= 119 Then
                            Call MovePtnTeki1_1_V1_Val5_0_0_n3_9(ie0, ie1, 212)
                        End If
                        If ie1 >= 120 And ie1 <= 139 Then
                            Call MovePtnTeki1_1_V1_Val5_0_0_n3_9(ie0, ie1, 148)
                        End If
                    End If

                    ' dx and dy scale cos and sin separately, so each axis has its own speed; with
                    ' dx = dy the part moves at that speed along dr. Screen y grows downward, so
                    ' with a positive dy a positive sin moves the part down.
                    ch_Teki1_1_V1_Val5_0_0_x(ie0, ie1) += ch_Teki1_1_V1_Val5_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_V1_Val5_0_0_dr(ie0, ie1))
                    ch_Teki1_1_V1_Val5_0_0_y(ie0, ie1) += ch_Teki1_1_V1_Val5_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_V1_Val5_0_0_dr(ie0, ie1))
                    '画面の外に出たら敵1を消して再利用可にする。
                    If ch_Teki1_1_V1_Val5_0_0_x(ie0, ie1) <= -60 Or ch_Teki1_1_V1_Val5_0_0_x(ie0, ie1) >= 1340 Or ch_Teki1_1_V1_Val5_0_0_y(ie0, ie1) <= -600 Or ch_Teki1_1_V1_Val5_0_0_y(ie0, ie1) >= 1320 Then
                        ' Parking at (3830, 355) with zero speed and active set to 0 frees the
                        ' slot for reuse. The hit test below still runs this frame, but it sees
                        ' the parked coordinates.
                        ch_Teki1_1_V1_Val5_0_0_x(ie0, ie1) = 3830
                        ch_Teki1_1_V1_Val5_0_0_y(ie0, ie1) = 355
                        ch_Teki1_1_V1_Val5_0_0_dx(ie0, ie1) = 0
                        ch_Teki1_1_V1_Val5_0_0_dy(ie0, ie1) = 0
                        ch_Teki1_1_V1_Val5_0_0_active(ie0, ie1) = 0
                    End If
                    'bonbonされる。
                    If ch_Teki1_1_V1_Val5_0_0_x(ie0, ie1) > 0 Then
                        ' The part's point counts as touching the player when it lies in the 40×20
                        ' box spanning Px+30..Px+70 and Py+20..Py+40. A hit only sets
                        ' ch_Jiki1_1_BonBon to 1, and no further hits register while it is
                        ' nonzero. The enclosing x > 0 test excludes parts at or left of the
                        ' screen edge.
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_V1_Val5_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 30 And ch_Teki1_1_V1_Val5_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 70 Then
                                If ch_Teki1_1_V1_Val5_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_V1_Val5_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 40 Then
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
    ''' Draws one part of one group, choosing the sprite and its size by band: 0–19, 20–59, 60–99,
    ''' 100–119 and 120–139 each use their own image. Only active parts whose bonbon flag is 0 are
    ''' drawn, and indices outside 0–139 draw nothing.
    ''' </summary>
    Public Sub DisplayPtnTeki1_1_V1_Val5_0_0_n1(CanvasWork As Bitmap, ievm1_1_0_0 As Integer, ievm1_1_0_1 As Integer)
        '敵の描画。
        If ievm1_1_0_1 >= 0 And ievm1_1_0_1 <= 19 Then
            If ch_Teki1_1_V1_Val5_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                If ch_Teki1_1_V1_Val5_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0 Then
                    '敵1を描画する。

                    Dim Beki1 As New Drawing2D.Matrix
                    ' The rotation is 180 plus dr in degrees, rounded to a whole degree by CInt,
                    ' about the part's point. A part heading left (dr = π) gets 360°, so its
                    ' sprite is drawn unturned; dr = 170° gives 350°.
                    Beki1.RotateAt(CInt(180 + ch_Teki1_1_V1_Val5_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) * 180 / Math.PI), New System.Drawing.Point(ch_Teki1_1_V1_Val5_0_0_x(ievm1_1_0_0, ievm1_1_0_1), ch_Teki1_1_V1_Val5_0_0_y(ievm1_1_0_0, ievm1_1_0_1)))
                    ' A fresh Graphics per drawn part keeps this part's rotation from carrying
                    ' over to the next part.
                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    g2.Transform = Beki1
                    ' The 38×22 destination is offset by half its size, so it is centred on (x, y)
                    ' and turns about its own centre.
                    g2.DrawImage(PicZak6y_Val1_1.Image,
                             New Rectangle(New Point(ch_Teki1_1_V1_Val5_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 19, ch_Teki1_1_V1_Val5_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 11),
                                           New Size(38, 22)),
                             New Rectangle(New Point(0, 0), New Size(38, 22)),
                             GraphicsUnit.Pixel)

                    ' stf is a one-shot flag. When it is set, an overlay is drawn beside the body
                    ' in the same rotated frame (here 28×28 at x+20, y-14). The flag is then
                    ' cleared, so the overlay shows for a single frame unless something sets it
                    ' again.
                    If ch_Teki1_1_V1_Val5_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                        g2.DrawImage(PicZak6y_Val1_1_Stf1_1.Image,
                                New Rectangle(New Point(ch_Teki1_1_V1_Val5_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 19 + 39, ch_Teki1_1_V1_Val5_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 14),
                                              New Size(28, 28)),
                                New Rectangle(New Point(0, 0), New Size(28, 28)),
                                GraphicsUnit.Pixel)
                        ch_Teki1_1_V1_Val5_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0
                    End If
                    g2.Dispose()
                    Beki1.Dispose()
                End If
            End If
        End If
        If ievm1_1_0_1 >= 20 And ievm1_1_0_1 <= 59 Then
            If ch_Teki1_1_V1_Val5_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                If ch_Teki1_1_V1_Val5_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0 Then
                    '敵1を描画する。

                    Dim Beki1 As New Drawing2D.Matrix
                    Beki1.RotateAt(CInt(180 + ch_Teki1_1_V1_Val5_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) * 180 / Math.PI), New System.Drawing.Point(ch_Teki1_1_V1_Val5_0_0_x(ievm1_1_0_0, ievm1_1_0_1), ch_Teki1_1_V1_Val5_0_0_y(ievm1_1_0_0, ievm1_1_0_1)))
                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    g2.Transform = Beki1
                    ' Bands 20–59 use a 40×22 body, centred by offsets of 20 and 11.
                    g2.DrawImage(PicZak6y_Val2_1.Image,
                             New Rectangle(New Point(ch_Teki1_1_V1_Val5_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 20, ch_Teki1_1_V1_Val5_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 11),
                                           New Size(40, 22)),
                             New Rectangle(New Point(0, 0), New Size(40, 22)),
                             GraphicsUnit.Pixel)

                    If ch_Teki1_1_V1_Val5_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                        ' Overlay 28×24 at x+20, y-12, again rotated with the body.
                        g2.DrawImage(PicZak6y_Val2_1_Stf1_1.Image,
                                New Rectangle(New Point(ch_Teki1_1_V1_Val5_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 20 + 40, ch_Teki1_1_V1_Val5_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 12),
                                              New Size(28, 24)),
                                New Rectangle(New Point(0, 0), New Size(28, 24)),
                                GraphicsUnit.Pixel)
                        ch_Teki1_1_V1_Val5_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0
                    End If
                    g2.Dispose()
                    Beki1.Dispose()
                End If
            End If
        End If
        If ievm1_1_0_1 >= 60 And ievm1_1_0_1 <= 99 Then
            If ch_Teki1_1_V1_Val5_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                If ch_Teki1_1_V1_Val5_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0 Then
                    '敵1を描画する。

                    Dim Beki1 As New Drawing2D.Matrix
                    Beki1.RotateAt(CInt(180 + ch_Teki1_1_V1_Val5_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) * 180 / Math.PI), New System.Drawing.Point(ch_Teki1_1_V1_Val5_0_0_x(ievm1_1_0_0, ievm1_1_0_1), ch_Teki1_1_V1_Val5_0_0_y(ievm1_1_0_0, ievm1_1_0_1)))
                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    g2.Transform = Beki1
                    ' Bands 60–99 use a 34×22 body; the overlay below is 26×26 at x+21, y-13.
                    g2.DrawImage(PicZak6y_Val3_1.Image,
                             New Rectangle(New Point(ch_Teki1_1_V1_Val5_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 17, ch_Teki1_1_V1_Val5_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 11),
                                           New Size(34, 22)),
                             New Rectangle(New Point(0, 0), New Size(34, 22)),
                             GraphicsUnit.Pixel)

                    If ch_Teki1_1_V1_Val5_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                        g2.DrawImage(PicZak6y_Val3_1_Stf1_1.Image,
                                New Rectangle(New Point(ch_Teki1_1_V1_Val5_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 17 + 38, ch_Teki1_1_V1_Val5_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 13),
                                              New Size(26, 26)),
                                New Rectangle(New Point(0, 0), New Size(26, 26)),
                                GraphicsUnit.Pixel)
                        ch_Teki1_1_V1_Val5_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0
                    End If
                    g2.Dispose()
                    Beki1.Dispose()
                End If
            End If
        End If
        If ievm1_1_0_1 >= 100 And ievm1_1_0_1 <= 119 Then
            If ch_Teki1_1_V1_Val5_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                If ch_Teki1_1_V1_Val5_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0 Then
                    '敵1を描画する。

                    Dim Beki1 As New Drawing2D.Matrix
                    Beki1.RotateAt(CInt(180 + ch_Teki1_1_V1_Val5_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) * 180 / Math.PI), New System.Drawing.Point(ch_Teki1_1_V1_Val5_0_0_x(ievm1_1_0_0, ievm1_1_0_1), ch_Teki1_1_V1_Val5_0_0_y(ievm1_1_0_0, ievm1_1_0_1)))
                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    g2.Transform = Beki1
                    ' Bands 100–119 and 120–139 share the 38×22 body size but use different images
                    ' and overlay offsets (x+21 here, x+16 for the last band).
                    g2.DrawImage(PicZak6y_Val4_1.Image,
                             New Rectangle(New Point(ch_Teki1_1_V1_Val5_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 19, ch_Teki1_1_V1_Val5_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 11),
                                           New Size(38, 22)),
                             New Rectangle(New Point(0, 0), New Size(38, 22)),
                             GraphicsUnit.Pixel)

                    If ch_Teki1_1_V1_Val5_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                        g2.DrawImage(PicZak6y_Val4_1_Stf1_1.Image,
                                New Rectangle(New Point(ch_Teki1_1_V1_Val5_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 19 + 40, ch_Teki1_1_V1_Val5_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 14),
                                              New Size(24, 28)),
                                New Rectangle(New Point(0, 0), New Size(24, 28)),
                                GraphicsUnit.Pixel)
                        ch_Teki1_1_V1_Val5_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0
                    End If
                    g2.Dispose()
                    Beki1.Dispose()
                End If
            End If
        End If
        '矢尻。
        If ievm1_1_0_1 >= 120 And ievm1_1_0_1 <= 139 Then
            If ch_Teki1_1_V1_Val5_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                If ch_Teki1_1_V1_Val5_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0 Then
                    '敵1を描画する。

                    Dim Beki1 As New Drawing2D.Matrix
                    Beki1.RotateAt(CInt(180 + ch_Teki1_1_V1_Val5_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) * 180 / Math.PI), New System.Drawing.Point(ch_Teki1_1_V1_Val5_0_0_x(ievm1_1_0_0, ievm1_1_0_1), ch_Teki1_1_V1_Val5_0_0_y(ievm1_1_0_0, ievm1_1_0_1)))
                    Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                    g2.Transform = Beki1
                    g2.DrawImage(PicZak6y_Val5_1.Image,
                             New Rectangle(New Point(ch_Teki1_1_V1_Val5_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 19, ch_Teki1_1_V1_Val5_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 11),
                                           New Size(38, 22)),
                             New Rectangle(New Point(0, 0), New Size(38, 22)),
                             GraphicsUnit.Pixel)

                    If ch_Teki1_1_V1_Val5_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
                        g2.DrawImage(PicZak6y_Val5_1_Stf1_1.Image,
                                New Rectangle(New Point(ch_Teki1_1_V1_Val5_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 19 + 35, ch_Teki1_1_V1_Val5_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 14),
                                              New Size(24, 28)),
                                New Rectangle(New Point(0, 0), New Size(24, 28)),
                                GraphicsUnit.Pixel)
                        ch_Teki1_1_V1_Val5_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0
                    End If
                    g2.Dispose()
                    Beki1.Dispose()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws all formation parts onto CanvasWork in group order, so later groups cover earlier
    ''' ones. On background 6, groups 0–2 go through the per-band drawer. Groups 3–9 are drawn
    ''' inline, with every part using the first band's sprite and overlay whatever its index.
    ''' </summary>
    Public Sub DisplayTeki1_1_V1_Val5_0_0(CanvasWork As Bitmap)
        '敵の描画サブルーチン。
        '敵の描画。
        If m_Back_No = 6 Then
            '0-2左側面。
            For ie0 As Integer = 0 To 2
                For ie1 As Integer = 0 To 139
                    Call DisplayPtnTeki1_1_V1_Val5_0_0_n1(CanvasWork, ie0, ie1)
                Next ie1
            Next ie0

            '3-9左化け猫。
            For ie0 As Integer = 3 To 9
                For ie1 As Integer = 0 To 139
                    If ie1 >= 0 And ie1 <= 139 Then
                        If ch_Teki1_1_V1_Val5_0_0_active(ie0, ie1) = 1 Then
                            If ch_Teki1_1_V1_Val5_0_0_bonbon(ie0, ie1) = 0 Then
                                '敵1を描画する。

                                Dim Beki1 As New Drawing2D.Matrix
                                ' Same rotation rule as in the per-band drawer: 180 plus dr in
                                ' degrees, rounded, about (x, y).
                                Beki1.RotateAt(CInt(180 + ch_Teki1_1_V1_Val5_0_0_dr(ie0, ie1) * 180 / Math.PI), New System.Drawing.Point(ch_Teki1_1_V1_Val5_0_0_x(ie0, ie1), ch_Teki1_1_V1_Val5_0_0_y(ie0, ie1)))
                                Dim g2 As Graphics = Graphics.FromImage(CanvasWork)
                                g2.Transform = Beki1
                                g2.DrawImage(PicZak6y_Val1_1.Image,
                                         New Rectangle(New Point(ch_Teki1_1_V1_Val5_0_0_x(ie0, ie1) - 19, ch_Teki1_1_V1_Val5_0_0_y(ie0, ie1) - 11),
                                                       New Size(38, 22)),
                                         New Rectangle(New Point(0, 0), New Size(38, 22)),
                                         GraphicsUnit.Pixel)

                                If ch_Teki1_1_V1_Val5_0_0_stf(ie0, ie1) = 1 Then
                                    g2.DrawImage(PicZak6y_Val1_1_Stf1_1.Image,
                                            New Rectangle(New Point(ch_Teki1_1_V1_Val5_0_0_x(ie0, ie1) - 19 + 39, ch_Teki1_1_V1_Val5_0_0_y(ie0, ie1) - 14),
                                                          New Size(28, 28)),
                                            New Rectangle(New Point(0, 0), New Size(28, 28)),
                                            GraphicsUnit.Pixel)
                                    ' Clearing stf limits this overlay to one frame, as in the
                                    ' per-band drawer.
                                    ch_Teki1_1_V1_Val5_0_0_stf(ie0, ie1) = 0
                                End If
                                g2.Dispose()
                                Beki1.Dispose()
                            End If
                        End If
                    End If
                Next ie1
            Next ie0
        End If
        '10-19右側面。
        For ie0 As Integer = 10 To 19
            ' This loop sits outside the m_Back_No test, so groups 10–19 are drawn on any
            ' background, gated only by their active and bonbon flags.
            For ie1 As Integer = 0 To 139
                Call DisplayPtnTeki1_1_V1_Val5_0_0_n1(CanvasWork, ie0, ie1)
            Next ie1
        Next ie0
    End Sub
End Class                                 'form1はLaserFlightBattler01のもの 2/2
