' Draws every active slot of the ch_Teki1_1 arrays onto a bitmap the caller supplies, and advances
' the countdown of slots whose ch_Teki1_1_BonBon value is positive. DisplayTeki1_1 walks slot
' indices 0 to ch_Teki1_1_MAX. For each slot, its index range and m_Back_No choose which
' picture-box images are layered and at what offsets from ch_Teki1_1_Px and ch_Teki1_1_Py. Moving
' parts read per-slot counters such as ch_Teki1_1_BkfCnt1_1, Rt1_2, Rt1_3, Rtk1_2 and Rtk1_4, and
' a Kaihei_Cnt_* helper is called for the slot before any draw that reads them. Rotating parts get
' their own short-lived Graphics with a Matrix transform, while all other parts share one Graphics
' with no transform. When a counting slot's counter reaches 22, the slot is moved away,
' deactivated and scored.
Option Strict On
Option Explicit On
Option Compare Binary

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Paints one pass over all slots onto CanvasWork. Every array indexed by i3 needs at least
    ''' ch_Teki1_1_MAX + 1 elements, because the loop includes that last index. Every picture box
    ''' used must hold an image, since Graphics.DrawImage throws ArgumentNullException for a null
    ''' image. Within a slot, later DrawImage calls paint over earlier ones, so each group draws its
    ''' back parts first and its main body last; changing the call order changes which part shows on
    ''' top.
    ''' </summary>
    Public Sub DisplayTeki1_1(ByVal CanvasWork As Bitmap)
        '----------------------------------------------------------------------
        '描画
        '----------------------------------------------------------------------

        Dim i3 As Integer
        ' This surface is shared by every part that does not rotate and stays open until after the
        ' loop. Rotating parts do not use it, because a Transform set on it would also move every
        ' part drawn through it afterwards.
        Dim g As Graphics = Graphics.FromImage(CanvasWork)

        '敵表示
        For i3 = 0 To ch_Teki1_1_MAX
            ' A slot whose ch_Teki1_1_Active is anything but 1 is skipped entirely: it is not
            ' drawn, and its BonBon countdown does not advance.
            If ch_Teki1_1_Active(i3) = 1 Then
                ' Drawing happens only while BonBon is 0. A positive BonBon skips all drawing and
                ' runs the countdown further down instead; a negative value does neither.
                If ch_Teki1_1_BonBon(i3) = 0 Then

                    ' The slot ranges are tested with separate If blocks rather than ElseIf, so an
                    ' index that lies in two ranges is drawn by both groups, in the order they
                    ' appear. Slots 0 to 2 draw a body plus a strip. For any m_Back_No other than
                    ' 1 to 7 or 20, 30, 40, 50, 60 and 70, nothing is drawn here.
                    If i3 >= 0 And i3 <= 2 Then
                        ' For m_Back_No 1 to 7, the parts go through a separate Graphics whose
                        ' rotation pivot (Px + 15, Py + 15) is the centre of the 40×40 body drawn
                        ' at Px - 5. The angle passed is 0, so the parts land where the same calls
                        ' through g would put them.
                        If m_Back_No >= 1 And m_Back_No <= 7 Then

                            Dim g_Qk01ZakRt1_1 As Graphics
                            ' The Matrix and the Graphics made for this group are both disposed
                            ' right after its two draws, so each rotated group owns its own pair
                            ' only for the length of that group.
                            Dim m_Qk01ZakRt1_1 As New Drawing2D.Matrix

                            ' RotateAt takes an angle in degrees and a pivot point. Because the
                            ' pivot is the body's centre, any angle given here turns the sprite in
                            ' place rather than moving it.
                            m_Qk01ZakRt1_1.RotateAt(0,
                                                    New Point(ch_Teki1_1_Px(i3) + 15,
                                                              ch_Teki1_1_Py(i3) + 15))

                            ' Graphics.FromImage opens a second surface on the same bitmap. The
                            ' Transform set on it affects only draws made through it and leaves g
                            ' untouched.
                            g_Qk01ZakRt1_1 = Graphics.FromImage(CanvasWork)

                            g_Qk01ZakRt1_1.Transform = m_Qk01ZakRt1_1
                            ' The strip is drawn first so the body covers its left end. It starts
                            ' 30 px right of Px and is 5 × ch_Teki1_1_BkfCnt1_1 wide: a count of 4
                            ' spans Px + 30 to Px + 50, and a count of 0 gives zero width.
                            g_Qk01ZakRt1_1.DrawImage(PicZak1y_Bkf1_1.Image,
                                                     ch_Teki1_1_Px(i3) - 5 + 35, ch_Teki1_1_Py(i3) - 5 + 5,
                                                     5 * ch_Teki1_1_BkfCnt1_1(i3), 26)
                            ' Body sprite, 40×40 from (Px - 5, Py - 5), centred on (Px + 15, Py +
                            ' 15).
                            g_Qk01ZakRt1_1.DrawImage(PicZak1y.Image,
                                                     ch_Teki1_1_Px(i3) - 5, ch_Teki1_1_Py(i3) - 5,
                                                     40, 40)
                            ' The Graphics is disposed before the Matrix that was assigned to it.
                            g_Qk01ZakRt1_1.Dispose()
                            m_Qk01ZakRt1_1.Dispose()
                        End If

                        ' Each larger tier grows the body by 10 px and moves its corner 5 px
                        ' further up and left, so the centre stays at (Px + 15, Py + 15). Here the
                        ' 50×50 body at Px - 10 gives Px - 10 + 25 = Px + 15; the 100×100 body at
                        ' Px - 35 gives the same centre.
                        If m_Back_No = 20 Then
                            ' The strip's width per count step grows with the tier: 6 px here,
                            ' then 9, 10, 10, 10 and 12 px for m_Back_No 30 to 70. A count of 5
                            ' here gives a 30 px strip starting at Px + 35.
                            g.DrawImage(PicZak2y_Bkf1_1.Image,
                                                                     ch_Teki1_1_Px(i3) - 10 + 45, ch_Teki1_1_Py(i3) - 10 + 5,
                                                                     6 * ch_Teki1_1_BkfCnt1_1(i3), 40)
                            g.DrawImage(PicZak2y.Image,
                                                         ch_Teki1_1_Px(i3) - 10, ch_Teki1_1_Py(i3) - 10,
                                                         50, 50)
                        End If

                        ' m_Back_No 30 uses a 60×60 body at Px - 15 and a strip from Px + 30 at 9
                        ' px per count, so a count of 3 draws 27 px.
                        If m_Back_No = 30 Then
                            g.DrawImage(PicZak3y_Bkf1_1.Image,
                                                                     ch_Teki1_1_Px(i3) - 15 + 45, ch_Teki1_1_Py(i3) - 15 + 8,
                                                                     9 * ch_Teki1_1_BkfCnt1_1(i3), 54)
                            g.DrawImage(PicZak3y.Image,
                                                         ch_Teki1_1_Px(i3) - 15, ch_Teki1_1_Py(i3) - 15,
                                                         60, 60)
                        End If

                        If m_Back_No = 40 Then
                            ' For m_Back_No 40 the strip starts at Px + 35 (Px - 20 + 55) and is
                            ' 46 px tall. The 70×70 body is drawn after it and overlaps its left
                            ' part.
                            g.DrawImage(PicZak4y_Bkf1_1.Image,
                                                                     ch_Teki1_1_Px(i3) - 20 + 55, ch_Teki1_1_Py(i3) - 20 + 9,
                                                                     10 * ch_Teki1_1_BkfCnt1_1(i3), 46)

                            g.DrawImage(PicZak4y.Image,
                                                                     ch_Teki1_1_Px(i3) - 20, ch_Teki1_1_Py(i3) - 20,
                                                                     70, 70)
                        End If

                        If m_Back_No = 50 Then
                            ' For m_Back_No 50 the strip starts at Px + 35 under an 80×80 body
                            ' from Px - 25; a count of 6 makes it 60 px wide.
                            g.DrawImage(PicZak5y_Bkf1_1.Image,
                                                                     ch_Teki1_1_Px(i3) - 25 + 60, ch_Teki1_1_Py(i3) - 25 + 8,
                                                                     10 * ch_Teki1_1_BkfCnt1_1(i3), 62)
                            g.DrawImage(PicZak5y.Image,
                                                         ch_Teki1_1_Px(i3) - 25, ch_Teki1_1_Py(i3) - 25,
                                                         80, 80)
                        End If

                        If m_Back_No = 60 Then
                            ' For m_Back_No 60 the strip begins at (Px + 48, Py - 8), inside the
                            ' 90×90 body, which ends at Px + 60.
                            g.DrawImage(PicZak6y_Bkf1_1.Image,
                                          ch_Teki1_1_Px(i3) - 30 + 78, ch_Teki1_1_Py(i3) - 30 + 22,
                                          10 * ch_Teki1_1_BkfCnt1_1(i3), 68)
                            g.DrawImage(PicZak6y.Image,
                                              ch_Teki1_1_Px(i3) - 30, ch_Teki1_1_Py(i3) - 30,
                                              90, 90)
                        End If

                        If m_Back_No = 70 Then
                            ' m_Back_No 70 is the largest tier: a 100×100 body from (Px - 35, Py -
                            ' 35) and a strip from (Px + 53, Py - 8) at 12 px per count.
                            g.DrawImage(PicZak7y_Bkf1_1.Image,
                                          ch_Teki1_1_Px(i3) - 35 + 88, ch_Teki1_1_Py(i3) - 35 + 27,
                                          12 * ch_Teki1_1_BkfCnt1_1(i3), 50)
                            g.DrawImage(PicZak7y.Image,
                                              ch_Teki1_1_Px(i3) - 35, ch_Teki1_1_Py(i3) - 35,
                                              100, 100)
                        End If

                    End If

                    ' Slots 3 to 9 use the same tiers as slots 0 to 2 but add a third part placed
                    ' by ch_Teki1_1_Rt1_2 and ch_Teki1_1_Rt1_3. They draw through g only, not
                    ' through the separate Graphics used by slots 0 to 2.
                    If i3 >= 3 And i3 <= 9 Then
                        ' Kaihei_Cnt_Rt2_4 is called inside each tier branch, before the draws
                        ' that read Rt1_2 or Rt1_3 for this slot. For an m_Back_No that matches no
                        ' tier, it is not called at all.
                        If m_Back_No >= 1 And m_Back_No <= 7 Then
                            '--------------------------------------------------------------
                            '回避、地震
                            '--------------------------------------------------------------
                            Kaihei_Cnt_Rt2_4(i3)

                            g.DrawImage(PicZak1y_Bkf1_1.Image,
                                                                     ch_Teki1_1_Px(i3) - 5 + 35, ch_Teki1_1_Py(i3) - 5 + 5,
                                                                     5 * ch_Teki1_1_BkfCnt1_1(i3), 26)

                            ' This part is placed by the two counters at x = Px - 15 - 2 × Rt1_2
                            ' and y = Py + 5 + 2 × Rt1_3, so Rt1_2 = 3 and Rt1_3 = 1 put its
                            ' corner at (Px - 21, Py + 7). In this tier it is painted after the
                            ' strip and before the body; the other tiers paint it first.
                            g.DrawImage(PicZak1y_ps1_1.Image,
                                                                     ch_Teki1_1_Px(i3) - 5 - 30 + 20 - 2 * ch_Teki1_1_Rt1_2(i3), ch_Teki1_1_Py(i3) - 5 + 10 + 2 * ch_Teki1_1_Rt1_3(i3),
                                                                     50, 20)
                            g.DrawImage(PicZak1y.Image,
                                                                     ch_Teki1_1_Px(i3) - 5, ch_Teki1_1_Py(i3) - 5,
                                                                     40, 40)
                        End If

                        If m_Back_No = 20 Then
                            '--------------------------------------------------------------
                            '回避、地震
                            '--------------------------------------------------------------
                            Kaihei_Cnt_Rt2_4(i3)

                            ' For m_Back_No 20 the counter part is 60×24 at (Px - 30 - 2 × Rt1_2,
                            ' Py + 3 + 2 × Rt1_3), and it lies under both the strip and the body.
                            g.DrawImage(PicZak2y_ps1_1.Image,
                                                                     ch_Teki1_1_Px(i3) - 10 - 40 + 20 - 2 * ch_Teki1_1_Rt1_2(i3), ch_Teki1_1_Py(i3) - 10 + 13 + 2 * ch_Teki1_1_Rt1_3(i3),
                                                                     60, 24)
                            g.DrawImage(PicZak2y_Bkf1_1.Image,
                                                                     ch_Teki1_1_Px(i3) - 10 + 45, ch_Teki1_1_Py(i3) - 10 + 5,
                                                                     6 * ch_Teki1_1_BkfCnt1_1(i3), 40)
                            g.DrawImage(PicZak2y.Image,
                                                                     ch_Teki1_1_Px(i3) - 10, ch_Teki1_1_Py(i3) - 10,
                                                                     50, 50)
                        End If

                        If m_Back_No = 30 Then
                            '--------------------------------------------------------------
                            '回避、地震
                            '--------------------------------------------------------------
                            Kaihei_Cnt_Rt2_4(i3)

                            ' For m_Back_No 30 the counter part is 80×30 at x = Px - 40 - 2 ×
                            ' Rt1_2 and y = Py + 2 × Rt1_3.
                            g.DrawImage(PicZak3y_ps1_1.Image,
                                                                     ch_Teki1_1_Px(i3) - 15 - 45 + 20 - 2 * ch_Teki1_1_Rt1_2(i3), ch_Teki1_1_Py(i3) - 15 + 15 + 2 * ch_Teki1_1_Rt1_3(i3),
                                                                     80, 30)
                            g.DrawImage(PicZak3y_Bkf1_1.Image,
                                                                     ch_Teki1_1_Px(i3) - 15 + 45, ch_Teki1_1_Py(i3) - 15 + 8,
                                                                     9 * ch_Teki1_1_BkfCnt1_1(i3), 54)
                            g.DrawImage(PicZak3y.Image,
                                                         ch_Teki1_1_Px(i3) - 15, ch_Teki1_1_Py(i3) - 15,
                                                         60, 60)
                        End If

                        If m_Back_No = 40 Then
                            '--------------------------------------------------------------
                            '回避、地震
                            '--------------------------------------------------------------
                            Kaihei_Cnt_Rt2_4(i3)

                            ' m_Back_No 40 moves the part 3 px per Rt1_3 step instead of 2: x = Px
                            ' - 70 - 2 × Rt1_2 and y = Py - 2 + 3 × Rt1_3.
                            g.DrawImage(PicZak4y_ps1_1.Image,
                                                                     ch_Teki1_1_Px(i3) - 20 - 70 + 20 - 2 * ch_Teki1_1_Rt1_2(i3), ch_Teki1_1_Py(i3) - 20 + 18 + 3 * ch_Teki1_1_Rt1_3(i3),
                                                                     90, 34)
                            g.DrawImage(PicZak4y_Bkf1_1.Image,
                                                                     ch_Teki1_1_Px(i3) - 20 + 55, ch_Teki1_1_Py(i3) - 20 + 9,
                                                                     10 * ch_Teki1_1_BkfCnt1_1(i3), 46)
                            g.DrawImage(PicZak4y.Image,
                                                                     ch_Teki1_1_Px(i3) - 20, ch_Teki1_1_Py(i3) - 20,
                                                                     70, 70)
                        End If

                        If m_Back_No = 50 Then
                            '--------------------------------------------------------------
                            '回避、地震
                            '--------------------------------------------------------------
                            Kaihei_Cnt_Rt2_4(i3)

                            ' m_Back_No 50 and above move it 4 px per Rt1_3 step. Here x = Px - 75
                            ' - 2 × Rt1_2 and y = Py - 5 + 4 × Rt1_3, so Rt1_3 = 2 drops it to Py
                            ' + 3.
                            g.DrawImage(PicZak5y_ps1_1.Image,
                                                                     ch_Teki1_1_Px(i3) - 25 - 70 + 20 - 2 * ch_Teki1_1_Rt1_2(i3), ch_Teki1_1_Py(i3) - 25 + 20 + 4 * ch_Teki1_1_Rt1_3(i3),
                                                                     110, 40)
                            g.DrawImage(PicZak5y_Bkf1_1.Image,
                                                                     ch_Teki1_1_Px(i3) - 25 + 60, ch_Teki1_1_Py(i3) - 25 + 8,
                                                                     10 * ch_Teki1_1_BkfCnt1_1(i3), 62)
                            g.DrawImage(PicZak5y.Image,
                                                                     ch_Teki1_1_Px(i3) - 25, ch_Teki1_1_Py(i3) - 25,
                                                                     80, 80)
                        End If

                        If m_Back_No = 60 Then
                            '--------------------------------------------------------------
                            '回避、地震
                            '--------------------------------------------------------------
                            Kaihei_Cnt_Rt2_4(i3)

                            ' For m_Back_No 60 the part is 120×40 at x = Px - 94 - 2 × Rt1_2 and y
                            ' = Py - 5 + 4 × Rt1_3.
                            g.DrawImage(PicZak6y_ps1_1.Image,
                                                                     ch_Teki1_1_Px(i3) - 30 - 84 + 20 - 2 * ch_Teki1_1_Rt1_2(i3), ch_Teki1_1_Py(i3) - 30 + 25 + 4 * ch_Teki1_1_Rt1_3(i3),
                                                                     120, 40)
                            g.DrawImage(PicZak6y_Bkf1_1.Image,
                                              ch_Teki1_1_Px(i3) - 30 + 78, ch_Teki1_1_Py(i3) - 30 + 22,
                                              10 * ch_Teki1_1_BkfCnt1_1(i3), 68)
                            g.DrawImage(PicZak6y.Image,
                                                          ch_Teki1_1_Px(i3) - 30, ch_Teki1_1_Py(i3) - 30,
                                                          90, 90)
                        End If

                        If m_Back_No = 70 Then
                            '--------------------------------------------------------------
                            '回避、地震
                            '--------------------------------------------------------------
                            Kaihei_Cnt_Rt2_4(i3)

                            ' For m_Back_No 70 the part is 130×50 at x = Px - 109 - 2 × Rt1_2 and
                            ' y = Py - 10 + 4 × Rt1_3.
                            g.DrawImage(PicZak7y_ps1_1.Image,
                                                                     ch_Teki1_1_Px(i3) - 35 - 94 + 20 - 2 * ch_Teki1_1_Rt1_2(i3), ch_Teki1_1_Py(i3) - 35 + 25 + 4 * ch_Teki1_1_Rt1_3(i3),
                                                                     130, 50)
                            g.DrawImage(PicZak7y_Bkf1_1.Image,
                                          ch_Teki1_1_Px(i3) - 35 + 88, ch_Teki1_1_Py(i3) - 35 + 27,
                                          12 * ch_Teki1_1_BkfCnt1_1(i3), 50)
                            g.DrawImage(PicZak7y.Image,
                                              ch_Teki1_1_Px(i3) - 35, ch_Teki1_1_Py(i3) - 35,
                                              100, 100)
                        End If

                    End If

                    ' Slots 10 to 19 draw the same strip-and-body pairs as slots 0 to 2, at the
                    ' same positions and sizes, but always through g. They call no counter helper.
                    If i3 >= 10 And i3 <= 19 Then
                        If m_Back_No >= 1 And m_Back_No <= 7 Then
                            g.DrawImage(PicZak1y_Bkf1_1.Image,
                                                                     ch_Teki1_1_Px(i3) - 5 + 35, ch_Teki1_1_Py(i3) - 5 + 5,
                                                                     5 * ch_Teki1_1_BkfCnt1_1(i3), 26)
                            g.DrawImage(PicZak1y.Image,
                                                                     ch_Teki1_1_Px(i3) - 5, ch_Teki1_1_Py(i3) - 5,
                                                                     40, 40)
                        End If

                        If m_Back_No = 20 Then
                            g.DrawImage(PicZak2y_Bkf1_1.Image,
                                                                     ch_Teki1_1_Px(i3) - 10 + 45, ch_Teki1_1_Py(i3) - 10 + 5,
                                                                     6 * ch_Teki1_1_BkfCnt1_1(i3), 40)
                            g.DrawImage(PicZak2y.Image,
                                                         ch_Teki1_1_Px(i3) - 10, ch_Teki1_1_Py(i3) - 10,
                                                         50, 50)
                        End If

                        If m_Back_No = 30 Then
                            g.DrawImage(PicZak3y_Bkf1_1.Image,
                                                                     ch_Teki1_1_Px(i3) - 15 + 45, ch_Teki1_1_Py(i3) - 15 + 8,
                                                                     9 * ch_Teki1_1_BkfCnt1_1(i3), 54)
                            g.DrawImage(PicZak3y.Image,
                                                         ch_Teki1_1_Px(i3) - 15, ch_Teki1_1_Py(i3) - 15,
                                                         60, 60)
                        End If

                        If m_Back_No = 40 Then
                            g.DrawImage(PicZak4y_Bkf1_1.Image,
                                                                     ch_Teki1_1_Px(i3) - 20 + 55, ch_Teki1_1_Py(i3) - 20 + 9,
                                                                     10 * ch_Teki1_1_BkfCnt1_1(i3), 46)

                            g.DrawImage(PicZak4y.Image,
                                                                     ch_Teki1_1_Px(i3) - 20, ch_Teki1_1_Py(i3) - 20,
                                                                     70, 70)
                        End If

                        If m_Back_No = 50 Then
                            g.DrawImage(PicZak5y_Bkf1_1.Image,
                                                                     ch_Teki1_1_Px(i3) - 25 + 60, ch_Teki1_1_Py(i3) - 25 + 8,
                                                                     10 * ch_Teki1_1_BkfCnt1_1(i3), 62)
                            g.DrawImage(PicZak5y.Image,
                                                         ch_Teki1_1_Px(i3) - 25, ch_Teki1_1_Py(i3) - 25,
                                                         80, 80)
                        End If

                        If m_Back_No = 60 Then
                            g.DrawImage(PicZak6y_Bkf1_1.Image,
                                          ch_Teki1_1_Px(i3) - 30 + 78, ch_Teki1_1_Py(i3) - 30 + 22,
                                          10 * ch_Teki1_1_BkfCnt1_1(i3), 68)
                            g.DrawImage(PicZak6y.Image,
                                              ch_Teki1_1_Px(i3) - 30, ch_Teki1_1_Py(i3) - 30,
                                              90, 90)
                        End If

                        If m_Back_No = 70 Then
                            g.DrawImage(PicZak7y_Bkf1_1.Image,
                                          ch_Teki1_1_Px(i3) - 35 + 88, ch_Teki1_1_Py(i3) - 35 + 27,
                                          12 * ch_Teki1_1_BkfCnt1_1(i3), 50)
                            g.DrawImage(PicZak7y.Image,
                                              ch_Teki1_1_Px(i3) - 35, ch_Teki1_1_Py(i3) - 35,
                                              100, 100)
                        End If
                    End If

                    ' From slot 20 up to ch_Teki1_1_Bkf1_1_Hn1_1_MAX, a multi-part figure is drawn
                    ' whatever m_Back_No is. The upper bound is a variable; if it is 24 or more,
                    ' this range overlaps the ranges below, and those slots also get the later
                    ' figures drawn on top.
                    If i3 >= 20 And i3 <= ch_Teki1_1_Bkf1_1_Hn1_1_MAX Then
                        '--------------------------------------------------------------
                        '回避、地震
                        '--------------------------------------------------------------
                        Kaihei_Cnt_Rt2_4(i3)

                        ' These parts are placed relative to the 60×60 piece Zak0_0 at (Px - 15,
                        ' Py - 15), which is drawn third. The two pieces before it sit to its left
                        ' and lower, so it covers them where they overlap.
                        g.DrawImage(PicSt1_Ks_Zak0_3.Image,
                                                                 ch_Teki1_1_Px(i3) - 15 - 74 - 3, ch_Teki1_1_Py(i3) - 15 + 21 + 5,
                                                                 40, 40)
                        g.DrawImage(PicSt1_Ks_Zak0_2.Image,
                                                                 ch_Teki1_1_Px(i3) - 15 - 74, ch_Teki1_1_Py(i3) - 15 + 21,
                                                                 120, 40)
                        g.DrawImage(PicSt1_Ks_Zak0_0.Image,
                                                                 ch_Teki1_1_Px(i3) - 15, ch_Teki1_1_Py(i3) - 15,
                                                                 60, 60)

                        ' The pieces from here on are drawn after that body, so they lie on top of
                        ' it. Zak0_4 sits at (Px - 147, Py + 23).
                        g.DrawImage(PicSt1_Ks_Zak0_4.Image,
                                                                 ch_Teki1_1_Px(i3) - 15 - 74 - 3 - 55, ch_Teki1_1_Py(i3) - 15 + 21 + 5 + 12,
                                                                 80, 40)
                        ' This 160 px strip moves 5 px left per Rt1_2 step, at x = Px - 190 - 5 ×
                        ' Rt1_2 and y = Py + 53; Rt1_2 = 2 puts it at Px - 200.
                        g.DrawImage(PicSt1_Ks_Zak0_5.Image,
                                                                 ch_Teki1_1_Px(i3) - 15 - 74 - 3 - 55 - 93 + 50 - 5 * ch_Teki1_1_Rt1_2(i3), ch_Teki1_1_Py(i3) - 15 + 21 + 5 + 12 + 30,
                                                                 160, 20)
                        ' A second copy of Zak0_0 moves with both counters, at x = Px - 29 - 3 ×
                        ' Rt1_3 and y = Py + 15 + Rt1_2.
                        g.DrawImage(PicSt1_Ks_Zak0_0.Image,
                                                                 ch_Teki1_1_Px(i3) - 15 - 44 + 30 - 3 * ch_Teki1_1_Rt1_3(i3), ch_Teki1_1_Py(i3) - 15 + 40 - 10 + ch_Teki1_1_Rt1_2(i3),
                                                                 60, 60)
                        ' The strip and Zak0_1 share the vertical term 4 × Rt1_3, so they move
                        ' together. The strip begins at Px + 68, inside the piece, which spans Px
                        ' + 16 to Px + 76. It grows 11 px per count and is drawn first, so the
                        ' piece covers its start.
                        g.DrawImage(PicSt1_Ks_Zak0_1_Bkf00.Image,
                                                                 ch_Teki1_1_Px(i3) - 15 + 31 + 52, ch_Teki1_1_Py(i3) - 15 + 12 - 40 + 4 * ch_Teki1_1_Rt1_3(i3) + 15,
                                                                 11 * ch_Teki1_1_BkfCnt1_1(i3), 36)
                        g.DrawImage(PicSt1_Ks_Zak0_1.Image,
                                                                 ch_Teki1_1_Px(i3) - 15 + 31, ch_Teki1_1_Py(i3) - 15 + 12 - 40 + 4 * ch_Teki1_1_Rt1_3(i3),
                                                                 60, 80)
                    End If

                    '//追加2023y02m26d
                    If i3 >= 24 And i3 <= 27 Then
                        '--------------------------------------------------------------
                        '回避、地震
                        '--------------------------------------------------------------
                        Kaihei_Cnt_Rt2_4(i3)

                        ' Slots 24 to 27 have Kaihei_Cnt_Rt2_4 called just before this. They add
                        ' to the 40×40 body of the tier-1 slots a small part at x = Px - 15 - 2 ×
                        ' Rt1_2 and y = Py + 5 + Rt1_3, which moves only 1 px per Rt1_3 step. They
                        ' also add an 18 px tall strip at (Px + 30, Py + 3) that grows 6 px per
                        ' count.
                        g.DrawImage(PicSt1_Ks_Zak0_0_Op0_1.Image,
                                                                 ch_Teki1_1_Px(i3) - 5 - 30 + 20 - 2 * ch_Teki1_1_Rt1_2(i3), ch_Teki1_1_Py(i3) - 5 + 10 + ch_Teki1_1_Rt1_3(i3),
                                                                 40, 20)
                        g.DrawImage(PicSt1_Ks_Zak0_0_Op0_1_Bkf00.Image,
                                                                 ch_Teki1_1_Px(i3) - 5 + 35, ch_Teki1_1_Py(i3) - 5 + 8,
                                                                 6 * ch_Teki1_1_BkfCnt1_1(i3), 18)
                        g.DrawImage(PicZak1y.Image,
                                                                 ch_Teki1_1_Px(i3) - 5, ch_Teki1_1_Py(i3) - 5,
                                                                 40, 40)
                    End If

                    '//追加2023y03m05d
                    If i3 >= 28 And i3 <= 32 Then
                        '--------------------------------------------------------------
                        '回避、地震
                        '--------------------------------------------------------------
                        Kaihei_Cnt_Rt2_4(i3)

                        ' Slots 28 to 32 build a larger figure for any m_Back_No. Every part up to
                        ' Zak1_8 is shifted left by ch_Teki1_1_V4_Val0_0_0_MAX, one value not
                        ' indexed by slot. Raising that value moves this lower assembly left,
                        ' while the parts drawn afterwards without that term stay where they are.
                        g.DrawImage(PicSt1_Ks_Zak1_4.Image,
                                                                 ch_Teki1_1_Px(i3) - 65 - ch_Teki1_1_V4_Val0_0_0_MAX - 11 - 29, ch_Teki1_1_Py(i3) - 30 + 22 - 10 + 11,
                                                                 40, 40)
                        ' This strip sits at x = Px - 240 - V4 - 5 × Rt1_3 and y = Py + 51 - 3 ×
                        ' Rt1_2. With V4 = 10, Rt1_3 = 2 and Rt1_2 = 1 that gives (Px - 260, Py +
                        ' 48).
                        g.DrawImage(PicSt1_Ks_Zak1_7.Image,
                                                                 ch_Teki1_1_Px(i3) - 65 - ch_Teki1_1_V4_Val0_0_0_MAX - 11 - 29 - 52 - 13 - 120 + 50 - 5 * ch_Teki1_1_Rt1_3(i3), ch_Teki1_1_Py(i3) - 30 + 22 - 10 + 11 + 28 - 9 + 9 + 30 - 3 * ch_Teki1_1_Rt1_2(i3),
                                                                 160, 20)
                        ' This Zak1_4 copy moves left 5 px per Rt1_2 step from Px - 120 - V4, at a
                        ' fixed y of Py + 12.
                        g.DrawImage(PicSt1_Ks_Zak1_4.Image,
                                                                 ch_Teki1_1_Px(i3) - 65 - ch_Teki1_1_V4_Val0_0_0_MAX - 11 - 29 - 52 - 13 + 50 - 5 * ch_Teki1_1_Rt1_2(i3), ch_Teki1_1_Py(i3) - 30 + 22 - 10 + 11 + 28 - 9,
                                                                 40, 40)
                        g.DrawImage(PicSt1_Ks_Zak1_5.Image,
                                                                 ch_Teki1_1_Px(i3) - 65 - ch_Teki1_1_V4_Val0_0_0_MAX - 11 - 29 - 52, ch_Teki1_1_Py(i3) - 30 + 22 - 10 + 11 + 28,
                                                                 80, 40)
                        ' The remaining lower parts form a chain whose corners step right and
                        ' down, from (Px - 76 - V4, Py - 18) to (Px - 17 - V4, Py + 40). Each is
                        ' drawn after the one to its left, so it overlaps that one.
                        g.DrawImage(PicSt1_Ks_Zak1_3.Image,
                                                                 ch_Teki1_1_Px(i3) - 65 - ch_Teki1_1_V4_Val0_0_0_MAX - 11, ch_Teki1_1_Py(i3) - 30 + 22 - 10,
                                                                 40, 60)
                        g.DrawImage(PicSt1_Ks_Zak1_2.Image,
                                                                 ch_Teki1_1_Px(i3) - 65 - ch_Teki1_1_V4_Val0_0_0_MAX, ch_Teki1_1_Py(i3) - 30 + 22,
                                                                 120, 50)
                        g.DrawImage(PicSt1_Ks_Zak1_6.Image,
                                                                 ch_Teki1_1_Px(i3) - 65 - ch_Teki1_1_V4_Val0_0_0_MAX + 24, ch_Teki1_1_Py(i3) - 30 + 22 + 29,
                                                                 60, 60)
                        g.DrawImage(PicSt1_Ks_Zak1_8.Image,
                                                                 ch_Teki1_1_Px(i3) - 65 - ch_Teki1_1_V4_Val0_0_0_MAX + 24 + 24, ch_Teki1_1_Py(i3) - 30 + 22 + 29 + 19,
                                                                 148, 74)
                        ' From here the parts drop the V4 term and share the offset (3 × Rt1_3, 4
                        ' × Rt1_3) with Zak1_0, which is at (Px - 95, Py - 70) with both counters
                        ' at 0. Rt1_3 = 2 moves the group 6 px right and 8 px down, and this
                        ' Zak1_6 copy also rises 2 px per Rt1_2 step.
                        g.DrawImage(PicSt1_Ks_Zak1_6.Image,
                                                                 ch_Teki1_1_Px(i3) - 65 + 77 - 30 + 3 * ch_Teki1_1_Rt1_3(i3), ch_Teki1_1_Py(i3) - 30 - 37 + 20 - 2 * ch_Teki1_1_Rt1_2(i3) - 40 + 4 * ch_Teki1_1_Rt1_3(i3),
                                                                 60, 60)
                        ' This strip moves 9 px right per Rt1_3 step (3 + 6), three times as far
                        ' as the rest of its group: x = Px - 133 + 9 × Rt1_3.
                        g.DrawImage(PicSt1_Ks_Zak1_7.Image,
                                                                  ch_Teki1_1_Px(i3) - 65 + 77 - 55 - 30 + 3 * ch_Teki1_1_Rt1_3(i3) - 60 + 6 * ch_Teki1_1_Rt1_3(i3), ch_Teki1_1_Py(i3) - 30 - 37 + 6 + 20 - 2 * ch_Teki1_1_Rt1_2(i3) - 40 + 4 * ch_Teki1_1_Rt1_3(i3),
                                                                  160, 20)
                        g.DrawImage(PicSt1_Ks_Zak1_0.Image,
                                                                 ch_Teki1_1_Px(i3) - 65 - 30 + 3 * ch_Teki1_1_Rt1_3(i3), ch_Teki1_1_Py(i3) - 30 - 40 + 4 * ch_Teki1_1_Rt1_3(i3),
                                                                 160, 90)
                        ' The strip and Zak1_1 share every moving term and add 8 × Rt1_2
                        ' vertically, so they move further than the rest. The strip starts 88 px
                        ' right of the piece's corner, 12 px inside its 100 px width, and grows 17
                        ' px per count, so a count of 4 gives 68 px.
                        g.DrawImage(PicSt1_Ks_Zak1_1_Bkf00.Image,
                                                                 ch_Teki1_1_Px(i3) - 65 + 118 - 30 + 3 * ch_Teki1_1_Rt1_3(i3) + 88, ch_Teki1_1_Py(i3) - 30 - 80 + 8 * ch_Teki1_1_Rt1_2(i3) - 40 + 4 * ch_Teki1_1_Rt1_3(i3) + 22,
                                                                 17 * ch_Teki1_1_BkfCnt1_1(i3), 52)
                        g.DrawImage(PicSt1_Ks_Zak1_1.Image,
                                                                 ch_Teki1_1_Px(i3) - 65 + 118 - 30 + 3 * ch_Teki1_1_Rt1_3(i3), ch_Teki1_1_Py(i3) - 30 - 80 + 8 * ch_Teki1_1_Rt1_2(i3) - 40 + 4 * ch_Teki1_1_Rt1_3(i3),
                                                                 100, 120)
                    End If

                    '//追加2023y03m09d
                    If i3 >= 33 And i3 <= 36 Then
                        '--------------------------------------------------------------
                        '回避、地震
                        '--------------------------------------------------------------
                        Kaihei_Cnt_Rt2_4(i3)

                        ' For slots 33 to 36, Zak1_5 and the Op0_2 part share the counter offset
                        ' (-2 × Rt1_2, 2 × Rt1_3). With both counters at 0, Zak1_5 sits at (Px -
                        ' 39, Py + 1) and Op0_2 at (Px + 23, Py + 13). Op0_2 is drawn first, so
                        ' Zak1_5, which reaches to Px + 41, covers its left part.
                        g.DrawImage(PicSt1_Ks_Zak1_0_Op0_2.Image,
                                                                 ch_Teki1_1_Px(i3) - 5 - 54 + 20 - 2 * ch_Teki1_1_Rt1_2(i3) + 62, ch_Teki1_1_Py(i3) - 5 + 26 - 20 + 2 * ch_Teki1_1_Rt1_3(i3) + 12,
                                                                 40, 24)
                        g.DrawImage(PicSt1_Ks_Zak1_5.Image,
                                                                 ch_Teki1_1_Px(i3) - 5 - 54 + 20 - 2 * ch_Teki1_1_Rt1_2(i3), ch_Teki1_1_Py(i3) - 5 + 26 - 20 + 2 * ch_Teki1_1_Rt1_3(i3),
                                                                 80, 40)
                        ' A strip at (Px + 30, Py + 3), 18 px tall and 6 px per count, lies under
                        ' the 40×40 body drawn last.
                        g.DrawImage(PicSt1_Ks_Zak1_0_Op0_1_Bkf00.Image,
                                                                 ch_Teki1_1_Px(i3) - 5 + 35, ch_Teki1_1_Py(i3) - 5 + 8,
                                                                 6 * ch_Teki1_1_BkfCnt1_1(i3), 18)
                        g.DrawImage(PicZak1y.Image,
                                                                 ch_Teki1_1_Px(i3) - 5, ch_Teki1_1_Py(i3) - 5,
                                                                 40, 40)
                    End If

                    '追加2023y01m13d
                    If i3 >= 37 And i3 <= 41 Then
                        ' Slots 37 to 41, like 42 to 46 below, repeat the tier-1 drawing of slots
                        ' 0 to 2 exactly, including the separate Graphics. They draw only for
                        ' m_Back_No 1 to 7; for any other value these slots show nothing.
                        If m_Back_No >= 1 And m_Back_No <= 7 Then

                            Dim g_Qk01ZakRt1_1 As Graphics
                            Dim m_Qk01ZakRt1_1 As New Drawing2D.Matrix

                            m_Qk01ZakRt1_1.RotateAt(0,
                                                    New Point(ch_Teki1_1_Px(i3) + 15,
                                                              ch_Teki1_1_Py(i3) + 15))

                            g_Qk01ZakRt1_1 = Graphics.FromImage(CanvasWork)

                            g_Qk01ZakRt1_1.Transform = m_Qk01ZakRt1_1
                            g_Qk01ZakRt1_1.DrawImage(PicZak1y_Bkf1_1.Image,
                                                     ch_Teki1_1_Px(i3) - 5 + 35, ch_Teki1_1_Py(i3) - 5 + 5,
                                                     5 * ch_Teki1_1_BkfCnt1_1(i3), 26)
                            g_Qk01ZakRt1_1.DrawImage(PicZak1y.Image,
                                                     ch_Teki1_1_Px(i3) - 5, ch_Teki1_1_Py(i3) - 5,
                                                     40, 40)
                            g_Qk01ZakRt1_1.Dispose()
                            m_Qk01ZakRt1_1.Dispose()

                        End If
                    End If

                    ' Same drawing as slots 37 to 41, under the same m_Back_No condition.
                    If i3 >= 42 And i3 <= 46 Then
                        If m_Back_No >= 1 And m_Back_No <= 7 Then

                            Dim g_Qk01ZakRt1_1 As Graphics
                            Dim m_Qk01ZakRt1_1 As New Drawing2D.Matrix

                            m_Qk01ZakRt1_1.RotateAt(0,
                                                    New Point(ch_Teki1_1_Px(i3) + 15,
                                                              ch_Teki1_1_Py(i3) + 15))

                            g_Qk01ZakRt1_1 = Graphics.FromImage(CanvasWork)

                            g_Qk01ZakRt1_1.Transform = m_Qk01ZakRt1_1
                            g_Qk01ZakRt1_1.DrawImage(PicZak1y_Bkf1_1.Image,
                                                     ch_Teki1_1_Px(i3) - 5 + 35, ch_Teki1_1_Py(i3) - 5 + 5,
                                                     5 * ch_Teki1_1_BkfCnt1_1(i3), 26)
                            g_Qk01ZakRt1_1.DrawImage(PicZak1y.Image,
                                                     ch_Teki1_1_Px(i3) - 5, ch_Teki1_1_Py(i3) - 5,
                                                     40, 40)
                            g_Qk01ZakRt1_1.Dispose()
                            m_Qk01ZakRt1_1.Dispose()

                        End If
                    End If

                    '追加2023y01m22d
                    If i3 >= 47 And i3 <= 52 Then
                        ' Slots 47 to 52 draw only for m_Back_No 1 to 7. Kaihei_Cnt_Rtk2 and
                        ' Kaihei_Cnt_Rtk4 run first because every rotation angle below reads
                        ' ch_Teki1_1_Rtk1_2 or ch_Teki1_1_Rtk1_4 for this slot.
                        If m_Back_No >= 1 And m_Back_No <= 7 Then


                            '//////////////////////////////////////////////////////////////////////////////////////////////////////////////////

                            Kaihei_Cnt_Rtk2(i3)

                            Kaihei_Cnt_Rtk4(i3)


                            Dim g_St1_Rb_y0_Rtk2_1 As Graphics
                            Dim m_St1_Rb_y0_Rtk2_1 As New Drawing2D.Matrix

                            ' PicSt1_Rb_y0_1 is drawn twice about the same pivot: once here at
                            ' -Rtk1_2 degrees and once further down at +Rtk1_2, so the two copies
                            ' open symmetrically. With Rtk1_2 = 10 they are 20 degrees apart. The
                            ' pivot (Px + 144, Py + 39) is the piece's left edge, 50 px below its
                            ' top.
                            m_St1_Rb_y0_Rtk2_1.RotateAt(0 - ch_Teki1_1_Rtk1_2(i3),
                                                        New Point(ch_Teki1_1_Px(i3) - 226 + 370,
                                                                  ch_Teki1_1_Py(i3) - 117 + 106 + 50))

                            g_St1_Rb_y0_Rtk2_1 = Graphics.FromImage(CanvasWork)

                            g_St1_Rb_y0_Rtk2_1.Transform = m_St1_Rb_y0_Rtk2_1
                            ' The strip starts at Px + 438, 26 px inside the piece's right end at
                            ' Px + 464. It shrinks by 12 px per count, from 110 px at count 0 to
                            ' 50 px at count 5, and is drawn before the piece so the piece covers
                            ' its start.
                            g_St1_Rb_y0_Rtk2_1.DrawImage(PicSt1_Rb_y0_1_Bkf00.Image,
                                                     ch_Teki1_1_Px(i3) - 226 + 370 + 294, ch_Teki1_1_Py(i3) - 117 + 106 + 55,
                                                     110 - 12 * ch_Teki1_1_BkfCnt1_1(i3), 36)

                            g_St1_Rb_y0_Rtk2_1.DrawImage(PicSt1_Rb_y0_1.Image,
                                                    ch_Teki1_1_Px(i3) - 226 + 370, ch_Teki1_1_Py(i3) - 117 + 106,
                                                    320, 146)
                            g_St1_Rb_y0_Rtk2_1.Dispose()
                            m_St1_Rb_y0_Rtk2_1.Dispose()

                            ' This layer, with no transform, is drawn between the two rotated
                            ' copies, so the -Rtk1_2 copy lies under it and the +Rtk1_2 copy over
                            ' it. Its strip shrinks 8 px per count from 80 px, and the 482×264
                            ' body at (Px - 226, Py - 117) follows it.
                            g.DrawImage(PicSt1_Rb_y0_0_Bkf00.Image,
                                                     ch_Teki1_1_Px(i3) - 226 + 274, ch_Teki1_1_Py(i3) - 117 + ch_Teki1_1_MAX,
                                                     80 - 8 * ch_Teki1_1_BkfCnt1_1(i3), 16)

                            g.DrawImage(PicSt1_Rb_y0_0.Image,
                                                    ch_Teki1_1_Px(i3) - 226, ch_Teki1_1_Py(i3) - 117,
                                                    482, 264)

                            Dim g_St1_Rb_y0_Rtk2_2 As Graphics
                            Dim m_St1_Rb_y0_Rtk2_2 As New Drawing2D.Matrix

                            m_St1_Rb_y0_Rtk2_2.RotateAt(ch_Teki1_1_Rtk1_2(i3),
                                                        New Point(ch_Teki1_1_Px(i3) - 226 + 370,
                                                                  ch_Teki1_1_Py(i3) - 117 + 106 + 50))

                            g_St1_Rb_y0_Rtk2_2 = Graphics.FromImage(CanvasWork)

                            g_St1_Rb_y0_Rtk2_2.Transform = m_St1_Rb_y0_Rtk2_2
                            g_St1_Rb_y0_Rtk2_2.DrawImage(PicSt1_Rb_y0_1_Bkf00.Image,
                                                     ch_Teki1_1_Px(i3) - 226 + 370 + 294, ch_Teki1_1_Py(i3) - 117 + 106 + 55,
                                                     110 - 12 * ch_Teki1_1_BkfCnt1_1(i3), 36)

                            g_St1_Rb_y0_Rtk2_2.DrawImage(PicSt1_Rb_y0_1.Image,
                                                    ch_Teki1_1_Px(i3) - 226 + 370, ch_Teki1_1_Py(i3) - 117 + 106,
                                                    320, 146)
                            g_St1_Rb_y0_Rtk2_2.Dispose()
                            m_St1_Rb_y0_Rtk2_2.Dispose()


                            Dim g_St1_Rb_y0_Rtk2_4 As Graphics
                            Dim m_St1_Rb_y0_Rtk2_4 As New Drawing2D.Matrix

                            ' The third rotating part turns about (Px - 136, Py - 47) by 160 - 8 ×
                            ' Rtk1_4 degrees: Rtk1_4 = 5 gives 120, and Rtk1_4 = 20 gives 0.
                            m_St1_Rb_y0_Rtk2_4.RotateAt(160 - 8 * ch_Teki1_1_Rtk1_4(i3),
                                                    New Point(ch_Teki1_1_Px(i3) - 226 - 350 + 440,
                                                              ch_Teki1_1_Py(i3) - 117 + 30 + 40))

                            g_St1_Rb_y0_Rtk2_4 = Graphics.FromImage(CanvasWork)

                            g_St1_Rb_y0_Rtk2_4.Transform = m_St1_Rb_y0_Rtk2_4
                            ' The effect image stays centred vertically on the pivot at every
                            ' count: its top moves down 46 px per count while its height drops 92
                            ' px, so top plus half the height stays at Py - 47. At count 5 it is
                            ' 460 px tall, and at count 10 its height reaches 0.
                            g_St1_Rb_y0_Rtk2_4.DrawImage(PicSt1_Rb_y0_2_Efvl00.Image,
                                                     ch_Teki1_1_Px(i3) - 226 - 350 - 140, ch_Teki1_1_Py(i3) - 117 + 30 - 420 + 46 * ch_Teki1_1_BkfCnt1_1(i3),
                                                     1200, 920 - 92 * ch_Teki1_1_BkfCnt1_1(i3))

                            ' The arm is 480×80 from (Px - 576, Py - 87), so the pivot sits 440 px
                            ' from its left edge and 40 px down, at its vertical middle. It is
                            ' drawn after the effect and covers it.
                            g_St1_Rb_y0_Rtk2_4.DrawImage(PicSt1_Rb_y0_2.Image,
                                                    ch_Teki1_1_Px(i3) - 226 - 350, ch_Teki1_1_Py(i3) - 117 + 30,
                                                    480, 80)
                            g_St1_Rb_y0_Rtk2_4.Dispose()
                            m_St1_Rb_y0_Rtk2_4.Dispose()
                            '//////////////////////////////////////////////////////////////////////////////////////////////////////////////////

                        End If

                    End If

                    '//追加2023y01m19d
                    If i3 = ch_Teki1_1_MAX Then
                        ' The boss slot draws only on stages 1 to 7. Parts drawn through a rotated
                        ' Graphics turn. Parts drawn through g have no transform and stay upright.
                        If m_Back_No >= 1 And m_Back_No <= 7 Then


                            '//////////////////////////////////////////////////////////////////////////////////////////////////////////////////

                            Kaihei_Cnt_Rtk2(i3)

                            ' Both counter helpers run before any angle or offset below reads
                            ' Rtk1_2 or Rtk1_4 for this slot.
                            Kaihei_Cnt_Rtk4(i3)


                            Dim g_St1_Fbs0_Rtk2_3 As Graphics
                            Dim m_St1_Fbs0_Rtk2_3 As New Drawing2D.Matrix

                            ' Each arm is a rotated Fbs0_3 piece followed by an Fbs0_1 part drawn
                            ' through g. The pivot (Px - 64, Py + 40) is the right-middle point of
                            ' the 80×40 piece at (Px - 144, Py + 20), so the piece, and the 100 px
                            ' Fbs0_5 part reaching left of it from Px - 206, swing about their
                            ' right end.
                            m_St1_Fbs0_Rtk2_3.RotateAt(0 - ch_Teki1_1_Rtk1_4(i3),
                                                        New Point(ch_Teki1_1_Px(i3) - 25 - 48 - 57 - 28 + 14 + 80,
                                                                  ch_Teki1_1_Py(i3) - 20 - 19 - 17 + 38 + 38 + 20))

                            g_St1_Fbs0_Rtk2_3 = Graphics.FromImage(CanvasWork)

                            g_St1_Fbs0_Rtk2_3.Transform = m_St1_Fbs0_Rtk2_3
                            g_St1_Fbs0_Rtk2_3.DrawImage(PicSt1_Fbs0_5.Image,
                                                     ch_Teki1_1_Px(i3) - 25 - 48 - 57 - 28 + 14 - 62, ch_Teki1_1_Py(i3) - 20 - 19 - 17 + 38 + 38 + 11,
                                                     100, 20)
                            g_St1_Fbs0_Rtk2_3.DrawImage(PicSt1_Fbs0_3.Image,
                                                     ch_Teki1_1_Px(i3) - 25 - 48 - 57 - 28 + 14, ch_Teki1_1_Py(i3) - 20 - 19 - 17 + 38 + 38,
                                                     80, 40)
                            g_St1_Fbs0_Rtk2_3.Dispose()
                            m_St1_Fbs0_Rtk2_3.Dispose()
                            ' g has no transform, so this mount stays still while
                            ' the arm drawn just before it turns.
                            g.DrawImage(PicSt1_Fbs0_1.Image,
                                                     ch_Teki1_1_Px(i3) - 25 - 48, ch_Teki1_1_Py(i3) - 20 - 19,
                                                     100, 60)


                            Dim g_St1_Fbs0_Rtk2_1 As Graphics
                            Dim m_St1_Fbs0_Rtk2_1 As New Drawing2D.Matrix

                            ' The second arm turns by +Rtk1_4 against the first arm's -Rtk1_4, so
                            ' the two swing the same amount in opposite directions. Its pivot (Px
                            ' - 78, Py + 2) is again the right-middle point of its Fbs0_3 piece at
                            ' (Px - 158, Py - 18).
                            m_St1_Fbs0_Rtk2_1.RotateAt(ch_Teki1_1_Rtk1_4(i3),
                                                        New Point(ch_Teki1_1_Px(i3) - 25 - 48 - 57 - 28 + 80,
                                                                  ch_Teki1_1_Py(i3) - 20 - 19 - 17 + 38 + 20))

                            g_St1_Fbs0_Rtk2_1 = Graphics.FromImage(CanvasWork)

                            g_St1_Fbs0_Rtk2_1.Transform = m_St1_Fbs0_Rtk2_1
                            ' Fbs0_4 is 274 px long and runs from Px - 338 to Px - 64, ending 14
                            ' px past the pivot, so it turns with the piece as one rod.
                            g_St1_Fbs0_Rtk2_1.DrawImage(PicSt1_Fbs0_4.Image,
                                                     ch_Teki1_1_Px(i3) - 25 - 48 - 57 - 28 - 180, ch_Teki1_1_Py(i3) - 20 - 19 - 17 + 38 + 10,
                                                     274, 22)
                            g_St1_Fbs0_Rtk2_1.DrawImage(PicSt1_Fbs0_3.Image,
                                                     ch_Teki1_1_Px(i3) - 25 - 48 - 57 - 28, ch_Teki1_1_Py(i3) - 20 - 19 - 17 + 38,
                                                     80, 40)
                            g_St1_Fbs0_Rtk2_1.Dispose()
                            m_St1_Fbs0_Rtk2_1.Dispose()
                            ' This Fbs0_1 is drawn after the second arm, so it covers the arm
                            ' where they overlap.
                            g.DrawImage(PicSt1_Fbs0_1.Image,
                                                     ch_Teki1_1_Px(i3) - 25 - 48 - 57, ch_Teki1_1_Py(i3) - 20 - 19 - 17,
                                                     100, 60)

                            '////////////////////////////////////////////////////////////////////////////////////////
                            g.DrawImage(PicSt1_Fbs0_2.Image,
                                                    ch_Teki1_1_Px(i3) - 25 - 48 - 11, ch_Teki1_1_Py(i3) - 20 - 19 + 32,
                                                    40, 40)


                            ' Fbs0_6 at Px + 25 is drawn before the main body Fbs0_0 at (Px - 25,
                            ' Py - 20), whose 80 px width overlaps the left 30 px of Fbs0_6.
                            g.DrawImage(PicSt1_Fbs0_6.Image,
                                                    ch_Teki1_1_Px(i3) - 25 + 50, ch_Teki1_1_Py(i3) - 20 + 1,
                                                    80, 70)
                            g.DrawImage(PicSt1_Fbs0_0.Image,
                                                    ch_Teki1_1_Px(i3) - 25, ch_Teki1_1_Py(i3) - 20,
                                                    80, 70)


                            Dim g_St1_Fbs0_Rtk2_8 As Graphics
                            Dim m_St1_Fbs0_Rtk2_8 As New Drawing2D.Matrix

                            ' Fbs0_8 turns at -Rtk1_4 about (Px + 64, Py + 74), which is 126 px
                            ' along and halfway down the 140×28 image at (Px - 62, Py + 60).
                            ' Fbs0_7 is then drawn over it through g.
                            m_St1_Fbs0_Rtk2_8.RotateAt(0 - ch_Teki1_1_Rtk1_4(i3),
                                                        New Point(ch_Teki1_1_Px(i3) - 25 + 18 - 55 + 126,
                                                                  ch_Teki1_1_Py(i3) - 20 + 25 + 55 + 14))

                            g_St1_Fbs0_Rtk2_8 = Graphics.FromImage(CanvasWork)

                            g_St1_Fbs0_Rtk2_8.Transform = m_St1_Fbs0_Rtk2_8
                            g_St1_Fbs0_Rtk2_8.DrawImage(PicSt1_Fbs0_8.Image,
                                                     ch_Teki1_1_Px(i3) - 25 + 18 - 55, ch_Teki1_1_Py(i3) - 20 + 25 + 55,
                                                     140, 28)
                            g_St1_Fbs0_Rtk2_8.Dispose()
                            m_St1_Fbs0_Rtk2_8.Dispose()
                            g.DrawImage(PicSt1_Fbs0_7.Image,
                                                     ch_Teki1_1_Px(i3) - 25 + 18, ch_Teki1_1_Py(i3) - 20 + 25,
                                                     120, 90)

                            Dim g_St1_Fbs0_Rtk2_9 As Graphics
                            Dim m_St1_Fbs0_Rtk2_9 As New Drawing2D.Matrix
                            ' Fbs0_9 turns 3 degrees per Rtk1_4 step, three times the rate of the
                            ' other Rtk1_4 parts (Rtk1_4 = 4 gives 12 degrees). It turns about (Px
                            ' + 83, Py + 62), the left-middle point of its 140×140 image.
                            m_St1_Fbs0_Rtk2_9.RotateAt(3 * ch_Teki1_1_Rtk1_4(i3),
                                                        New Point(ch_Teki1_1_Px(i3) - 25 + 18 + 90,
                                                                  ch_Teki1_1_Py(i3) - 20 + 25 - 13 + 70))

                            g_St1_Fbs0_Rtk2_9 = Graphics.FromImage(CanvasWork)

                            g_St1_Fbs0_Rtk2_9.Transform = m_St1_Fbs0_Rtk2_9
                            ' The strip starts at Px + 200, 23 px short of the image's right end
                            ' at Px + 223. It shrinks 16 px per count from 160 px and is drawn
                            ' first so the image covers its start.
                            g_St1_Fbs0_Rtk2_9.DrawImage(PicSt1_Fbs0_9_BKf00.Image,
                                                     ch_Teki1_1_Px(i3) - 25 + 18 + 90 + 117, ch_Teki1_1_Py(i3) - 20 + 25 - 13 + 26,
                                                     160 - 16 * ch_Teki1_1_BkfCnt1_1(i3), 62)
                            g_St1_Fbs0_Rtk2_9.DrawImage(PicSt1_Fbs0_9.Image,
                                                     ch_Teki1_1_Px(i3) - 25 + 18 + 90, ch_Teki1_1_Py(i3) - 20 + 25 - 13,
                                                     140, 140)
                            g_St1_Fbs0_Rtk2_9.Dispose()
                            m_St1_Fbs0_Rtk2_9.Dispose()

                            ' Fbs0_10, 11 and 12 stack upward and to the right of the body, with
                            ' corners at (Px + 18, Py - 47), (Px + 19, Py - 82) and (Px + 68, Py -
                            ' 124); each is painted over the one before.
                            g.DrawImage(PicSt1_Fbs0_10.Image,
                                                    ch_Teki1_1_Px(i3) - 25 + 43, ch_Teki1_1_Py(i3) - 20 - 27,
                                                    60, 40)

                            g.DrawImage(PicSt1_Fbs0_11.Image,
                                                    ch_Teki1_1_Px(i3) - 25 + 43 + 1, ch_Teki1_1_Py(i3) - 20 - 27 - 35,
                                                    120, 70)
                            g.DrawImage(PicSt1_Fbs0_12.Image,
                                                    ch_Teki1_1_Px(i3) - 25 + 43 + 1 + 49, ch_Teki1_1_Py(i3) - 20 - 27 - 35 - 42,
                                                    160, 90)


                            Dim g_St1_Fbs0_Rtk2_25 As Graphics
                            Dim m_St1_Fbs0_Rtk2_25 As New Drawing2D.Matrix

                            ' The group that ends with Fbs0_13 shares the offset (-3 × Rtk1_4, -2
                            ' × Rtk1_4) from a base of (Px + 199, Py - 168), so Rtk1_4 = 5 moves
                            ' the whole group 15 px left and 10 px up. These two strips turn by
                            ' half of Rtk1_2 through CInt, which rounds halves to the even
                            ' integer: Rtk1_2 = 3 gives -2 here, and Rtk1_2 = 5 also gives -2.
                            m_St1_Fbs0_Rtk2_25.RotateAt(CInt(-0.5 * ch_Teki1_1_Rtk1_2(i3)),
                                                        New Point(ch_Teki1_1_Px(i3) - 25 + 43 + 1 + 49 + 131 - 3 * ch_Teki1_1_Rtk1_4(i3) + 83,
                                                                  ch_Teki1_1_Py(i3) - 20 - 27 - 35 - 42 - 44 - 2 * ch_Teki1_1_Rtk1_4(i3) + 110 - 10 + 14))

                            g_St1_Fbs0_Rtk2_25 = Graphics.FromImage(CanvasWork)

                            g_St1_Fbs0_Rtk2_25.Transform = m_St1_Fbs0_Rtk2_25
                            ' The strip is 28 px tall at x = base + 83, and its pivot is 14 px
                            ' below its top, at its left edge and vertical middle. Its width
                            ' shrinks 17 px per count from 170 px.
                            g_St1_Fbs0_Rtk2_25.DrawImage(PicSt1_Fbs0_13_BKf00.Image,
                                                     ch_Teki1_1_Px(i3) - 25 + 43 + 1 + 49 + 131 - 3 * ch_Teki1_1_Rtk1_4(i3) + 83, ch_Teki1_1_Py(i3) - 20 - 27 - 35 - 42 - 44 - 2 * ch_Teki1_1_Rtk1_4(i3) + 110 - 10,
                                                     170 - 17 * ch_Teki1_1_BkfCnt1_1(i3), 28)
                            g_St1_Fbs0_Rtk2_25.Dispose()
                            m_St1_Fbs0_Rtk2_25.Dispose()

                            Dim g_St1_Fbs0_Rtk2_26 As Graphics
                            Dim m_St1_Fbs0_Rtk2_26 As New Drawing2D.Matrix

                            ' The twin strip sits 47 px higher and turns the opposite way by the
                            ' same rounded half of Rtk1_2.
                            m_St1_Fbs0_Rtk2_26.RotateAt(CInt(0.5 * ch_Teki1_1_Rtk1_2(i3)),
                                                        New Point(ch_Teki1_1_Px(i3) - 25 + 43 + 1 + 49 + 131 - 3 * ch_Teki1_1_Rtk1_4(i3) + 83,
                                                                  ch_Teki1_1_Py(i3) - 20 - 27 - 35 - 42 - 44 - 2 * ch_Teki1_1_Rtk1_4(i3) + 48 + 5 + 14))

                            g_St1_Fbs0_Rtk2_26 = Graphics.FromImage(CanvasWork)

                            g_St1_Fbs0_Rtk2_26.Transform = m_St1_Fbs0_Rtk2_26
                            g_St1_Fbs0_Rtk2_26.DrawImage(PicSt1_Fbs0_13_BKf00.Image,
                                                     ch_Teki1_1_Px(i3) - 25 + 43 + 1 + 49 + 131 - 3 * ch_Teki1_1_Rtk1_4(i3) + 83, ch_Teki1_1_Py(i3) - 20 - 27 - 35 - 42 - 44 - 2 * ch_Teki1_1_Rtk1_4(i3) + 48 + 5,
                                                     170 - 17 * ch_Teki1_1_BkfCnt1_1(i3), 28)
                            g_St1_Fbs0_Rtk2_26.Dispose()
                            m_St1_Fbs0_Rtk2_26.Dispose()

                            Dim g_St1_Fbs0_Rtk2_27 As Graphics
                            Dim m_St1_Fbs0_Rtk2_27 As New Drawing2D.Matrix

                            ' Three 240×30 Fbs0_14 bars sit 60 px right of the base. This one, at
                            ' base y + 129, turns by -Rtk1_2 about its left-middle point. The
                            ' next, at base y + 78, goes through g, and the last, at base y + 36,
                            ' turns by +Rtk1_2.
                            m_St1_Fbs0_Rtk2_27.RotateAt(0 - ch_Teki1_1_Rtk1_2(i3),
                                                        New Point(ch_Teki1_1_Px(i3) - 25 + 43 + 1 + 49 + 131 - 3 * ch_Teki1_1_Rtk1_4(i3) + 60,
                                                                  ch_Teki1_1_Py(i3) - 20 - 27 - 35 - 42 - 44 - 2 * ch_Teki1_1_Rtk1_4(i3) + 78 + 51 + 15))

                            g_St1_Fbs0_Rtk2_27 = Graphics.FromImage(CanvasWork)

                            g_St1_Fbs0_Rtk2_27.Transform = m_St1_Fbs0_Rtk2_27
                            g_St1_Fbs0_Rtk2_27.DrawImage(PicSt1_Fbs0_14.Image,
                                                     ch_Teki1_1_Px(i3) - 25 + 43 + 1 + 49 + 131 - 3 * ch_Teki1_1_Rtk1_4(i3) + 60, ch_Teki1_1_Py(i3) - 20 - 27 - 35 - 42 - 44 - 2 * ch_Teki1_1_Rtk1_4(i3) + 78 + 51,
                                                     240, 30)
                            g_St1_Fbs0_Rtk2_27.Dispose()
                            m_St1_Fbs0_Rtk2_27.Dispose()
                            g.DrawImage(PicSt1_Fbs0_14.Image,
                                                     ch_Teki1_1_Px(i3) - 25 + 43 + 1 + 49 + 131 - 3 * ch_Teki1_1_Rtk1_4(i3) + 60, ch_Teki1_1_Py(i3) - 20 - 27 - 35 - 42 - 44 - 2 * ch_Teki1_1_Rtk1_4(i3) + 78,
                                                     240, 30)


                            Dim g_St1_Fbs0_Rtk2_22 As Graphics
                            Dim m_St1_Fbs0_Rtk2_22 As New Drawing2D.Matrix

                            m_St1_Fbs0_Rtk2_22.RotateAt(ch_Teki1_1_Rtk1_2(i3),
                                                        New Point(ch_Teki1_1_Px(i3) - 25 + 43 + 1 + 49 + 131 - 3 * ch_Teki1_1_Rtk1_4(i3) + 60,
                                                                  ch_Teki1_1_Py(i3) - 20 - 27 - 35 - 42 - 44 - 2 * ch_Teki1_1_Rtk1_4(i3) + 78 - 42 + 15))

                            g_St1_Fbs0_Rtk2_22 = Graphics.FromImage(CanvasWork)

                            g_St1_Fbs0_Rtk2_22.Transform = m_St1_Fbs0_Rtk2_22
                            g_St1_Fbs0_Rtk2_22.DrawImage(PicSt1_Fbs0_14.Image,
                                                     ch_Teki1_1_Px(i3) - 25 + 43 + 1 + 49 + 131 - 3 * ch_Teki1_1_Rtk1_4(i3) + 60, ch_Teki1_1_Py(i3) - 20 - 27 - 35 - 42 - 44 - 2 * ch_Teki1_1_Rtk1_4(i3) + 78 - 42,
                                                     240, 30)
                            g_St1_Fbs0_Rtk2_22.Dispose()
                            m_St1_Fbs0_Rtk2_22.Dispose()


                            ' Fbs0_13 at the base corner is the last draw of the slot, so it
                            ' covers the strips and bars where they overlap. Those start at base +
                            ' 83 and base + 60, inside its 110 px width.
                            g.DrawImage(PicSt1_Fbs0_13.Image,
                                                    ch_Teki1_1_Px(i3) - 25 + 43 + 1 + 49 + 131 - 3 * ch_Teki1_1_Rtk1_4(i3), ch_Teki1_1_Py(i3) - 20 - 27 - 35 - 42 - 44 - 2 * ch_Teki1_1_Rtk1_4(i3),
                                                    110, 170)

                        End If

                    End If

                End If

                ' This is the countdown for a slot whose BonBon is positive. Its ch_Teki1_1_Dx and
                ' Dy are zeroed and its counter goes up by 1 on each call, and the slot is not
                ' drawn meanwhile. Only active slots reach this point.
                If ch_Teki1_1_BonBon(i3) > 0 Then
                    ch_Teki1_1_Dx(i3) = 0
                    ch_Teki1_1_Dy(i3) = 0
                    ch_Teki1_1_BonBon_Cnt(i3) += 1

                    ' A counter that starts at 0 reaches 22 on the 22nd call, and the slot is
                    ' retired then.
                    If ch_Teki1_1_BonBon_Cnt(i3) >= 22 Then

                        ' The position is set to (3550, 345) before the slot is deactivated.
                        ch_Teki1_1_Px(i3) = 3550
                        ch_Teki1_1_Py(i3) = 345

                        '//追加2023y02m07d
                        If m_Back_No >= 1 And m_Back_No <= 7 Then
                            ' ch_Teki1_1_Mrt1_1 and ch_Teki1_1_Mr1_1 are cleared only for slots 0
                            ' to 9, and only when m_Back_No is 1 to 7; other slots keep their
                            ' values.
                            If i3 >= 0 And i3 <= 9 Then
                                ch_Teki1_1_Mrt1_1(i3) = 0
                                ch_Teki1_1_Mr1_1(i3) = 0
                            End If
                        End If

                        ' The counter is set to ch_Teki1_1_Bkf1_1_Hn1_1_MAX, BonBon to 0 and
                        ' Active to 0. From the next call the loop skips the slot, unless Active
                        ' is set back to 1.
                        ch_Teki1_1_BonBon_Cnt(i3) = ch_Teki1_1_Bkf1_1_Hn1_1_MAX
                        ch_Teki1_1_BonBon(i3) = 0
                        ch_Teki1_1_Active(i3) = 0

                        ' The score added is (32 + 2 × (2 + i3)) × m_Jiki_No × m_Back_No. Slot 5
                        ' with m_Jiki_No 1 and m_Back_No 20 adds 46 × 20 = 920, and slot 0 with
                        ' m_Jiki_No 1 and m_Back_No 1 adds 36. m_Gekituisuu goes up by one for
                        ' each retired slot.
                        m_Score += (32 + 2 * (2 + i3)) * m_Jiki_No * m_Back_No
                        m_Gekituisuu += 1
                    End If
                End If
            End If

        Next
        ' The shared Graphics is released once, after all slots; each rotated Graphics was already
        ' disposed inside its own group.
        g.Dispose()
        '----------------------------------------------------------------------

    End Sub

End Class
