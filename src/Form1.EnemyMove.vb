' Advances the entry at index ti1_1 of the ch_Teki1_1 arrays by one step per call, and does so
' only while its Active flag is 1. Each call first ticks two looping counters: BkfCt/BkfCnt
' always, and the Sxyt-driven Sx/Sy offsets when D2_1D is 1. Then, when m_Back_No is 1 to 7, it
' runs each path block whose index range holds ti1_1; in each block the step counter Mrt decides
' how the heading Mr (in degrees) turns, and Px/Py then move by Dx/Dy along that heading.
' Afterwards an entry that leaves the rectangle -800..7280 by -1500..2190 is parked and
' deactivated, and inside a game-time window an overlap with the ch_Jiki1_1 box raises both BonBon
' flags. All state lives in Form1 fields indexed by ti1_1, so each period below is counted in
' calls made for that one index.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ti1_1 is used directly as an index into every ch_Teki1_1 array, so it must be in range for
    ''' all of them.
    ''' </summary>
    Sub MoveTeki1_1(ByVal ti1_1 As Integer)
        ' When Active is anything but 1, the call changes nothing at all, including the counters,
        ' the bounds check and the hit test.
        If ch_Teki1_1_Active(ti1_1) = 1 Then

            ' BkfCt runs a 21-call loop. Starting from 0, calls 1 to 10 raise BkfCnt by 1 each,
            ' calls 11 to 20 lower it by 1 each, and call 21 resets BkfCt to 0 with BkfCnt back
            ' where it began. A negative BkfCt is never incremented or reset, so it stays frozen.
            If (ch_Teki1_1_BkfCt1_1(ti1_1) >= 0 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 21) Then
                ch_Teki1_1_BkfCt1_1(ti1_1) += 1
            End If
            If (ch_Teki1_1_BkfCt1_1(ti1_1) >= 1 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 10) Then
                ch_Teki1_1_BkfCnt1_1(ti1_1) += 1
            End If
            If (ch_Teki1_1_BkfCt1_1(ti1_1) >= 11 And ch_Teki1_1_BkfCt1_1(ti1_1) <= 20) Then
                ch_Teki1_1_BkfCnt1_1(ti1_1) -= 1
            End If
            ' A BkfCt above 21 is not incremented by the first test, but it still falls into this
            ' reset, so it re-enters the loop at 0.
            If (ch_Teki1_1_BkfCt1_1(ti1_1) >= 21) Then
                ch_Teki1_1_BkfCt1_1(ti1_1) = 0
            End If

            ' The Sxyt wobble runs only for indices 0 to 4 and only when D2_1D is 1. Its counter
            ' keeps running for any m_Back_No.
            If (D2_1D = 1) Then

                If (ti1_1 >= 0 And ti1_1 <= 4) Then
                    ' Sxyt runs a 40-call loop. Sx1_1/Sy1_1 move by +2 on calls 1 to 10, by -2 on
                    ' calls 11 to 30 and by +2 on calls 31 to 40, so the offset goes 0, +20, 0,
                    ' -20, 0. Sx1_2/Sy1_2 always move by the opposite amount, so each pair's sum
                    ' stays constant.
                    If (ch_Teki1_1_Sxyt1_1(ti1_1) >= 0 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 40) Then
                        ch_Teki1_1_Sxyt1_1(ti1_1) += 1
                    End If
                    If (ch_Teki1_1_Sxyt1_1(ti1_1) >= 1 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 10) Then
                        ch_Teki1_1_Sx1_1(ti1_1) += 2 : ch_Teki1_1_Sy1_1(ti1_1) += 2
                        ch_Teki1_1_Sx1_2(ti1_1) -= 2 : ch_Teki1_1_Sy1_2(ti1_1) -= 2
                    End If
                    If (ch_Teki1_1_Sxyt1_1(ti1_1) >= 11 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 20) Then
                        ch_Teki1_1_Sx1_1(ti1_1) -= 2 : ch_Teki1_1_Sy1_1(ti1_1) -= 2
                        ch_Teki1_1_Sx1_2(ti1_1) += 2 : ch_Teki1_1_Sy1_2(ti1_1) += 2
                    End If
                    If (ch_Teki1_1_Sxyt1_1(ti1_1) >= 21 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 30) Then
                        ch_Teki1_1_Sx1_1(ti1_1) -= 2 : ch_Teki1_1_Sy1_1(ti1_1) -= 2
                        ch_Teki1_1_Sx1_2(ti1_1) += 2 : ch_Teki1_1_Sy1_2(ti1_1) += 2
                    End If
                    If (ch_Teki1_1_Sxyt1_1(ti1_1) >= 31 And ch_Teki1_1_Sxyt1_1(ti1_1) <= 40) Then
                        ch_Teki1_1_Sx1_1(ti1_1) += 2 : ch_Teki1_1_Sy1_1(ti1_1) += 2
                        ch_Teki1_1_Sx1_2(ti1_1) -= 2 : ch_Teki1_1_Sy1_2(ti1_1) -= 2
                    End If
                    ' The reset happens on the same call that made step 40, so that step has
                    ' already applied its +2. The next call starts again at step 1.
                    If (ch_Teki1_1_Sxyt1_1(ti1_1) >= 40) Then
                        ch_Teki1_1_Sxyt1_1(ti1_1) = 0
                    End If

                End If

            End If

            ' Every movement block below is gated on m_Back_No being 1 to 7. Outside that range
            ' Px/Py do not move, but the bounds check and hit test still run.
            If (m_Back_No >= 1 And m_Back_No <= 7) Then
                ' In VB, And binds tighter than Or, so each And pair is one inclusive index range.
                ' The range 20..ch_Teki1_1_Bkf1_1_Hn1_1_MAX is empty whenever that field is below
                ' 20.
                If (ti1_1 >= 0 And ti1_1 <= 9 Or ti1_1 >= 20 And ti1_1 <= ch_Teki1_1_Bkf1_1_Hn1_1_MAX Or ti1_1 >= 24 And ti1_1 <= 27 Or ti1_1 >= 28 And ti1_1 <= 32 Or ti1_1 >= 33 And ti1_1 <= 36 Or ti1_1 >= 47 And ti1_1 <= 52 Or ti1_1 >= 53 And ti1_1 <= 55 Or ti1_1 = ch_Teki1_1_MAX) Then

                    ' Mrt runs a 201-call loop here. In each 10-call band from 1 to 120, Mr swings
                    ' by 90 degrees in the order +,-,-,+, which returns it to its start every 40
                    ' calls. Calls 121 to 160 then add 360 and calls 161 to 200 take it back off.
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 201) Then
                        ch_Teki1_1_Mrt1_1(ti1_1) += 1
                    End If

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 10) Then ch_Teki1_1_Mr1_1(ti1_1) += 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 11 And ch_Teki1_1_Mrt1_1(ti1_1) <= 20) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 21 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 40) Then ch_Teki1_1_Mr1_1(ti1_1) += 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 41 And ch_Teki1_1_Mrt1_1(ti1_1) <= 50) Then ch_Teki1_1_Mr1_1(ti1_1) += 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 51 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 70) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 71 And ch_Teki1_1_Mrt1_1(ti1_1) <= 80) Then ch_Teki1_1_Mr1_1(ti1_1) += 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 81 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90) Then ch_Teki1_1_Mr1_1(ti1_1) += 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 100) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 101 And ch_Teki1_1_Mrt1_1(ti1_1) <= 110) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 111 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then ch_Teki1_1_Mr1_1(ti1_1) += 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 160) Then ch_Teki1_1_Mr1_1(ti1_1) += 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 161 And ch_Teki1_1_Mrt1_1(ti1_1) <= 200) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9

                    ' At 201 no band matches, so Mr is left unchanged and the next call begins
                    ' again at step 1 with the same heading.
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 201) Then ch_Teki1_1_Mrt1_1(ti1_1) = 0

                    ' The heading is π plus Mr in radians. With Mr = 0, cos = -1 and sin ≈ 0, so
                    ' Px drops by Dx and Py stays put. With Mr = 90, cos ≈ 0 and sin = -1, so Py
                    ' drops by Dy. With Mr = -90, Py rises by Dy.
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(Math.PI + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(Math.PI + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180)

                End If
            End If
            If (m_Back_No >= 1 And m_Back_No <= 7) Then
                If (ti1_1 >= 10 And ti1_1 <= 14) Then
                    ' Indices 10 to 14 follow a one-way script. Steps 1 to 120 swing Mr by ±90 and
                    ' return it to its start. Steps 121 to 480 turn it by -2 per call, which is
                    ' -720 in all. Steps 481 to 520 swing it and return it again.
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 881) Then
                        ch_Teki1_1_Mrt1_1(ti1_1) += 1
                    End If

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 10) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 11 And ch_Teki1_1_Mrt1_1(ti1_1) <= 20) Then ch_Teki1_1_Mr1_1(ti1_1) += 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 21 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30) Then ch_Teki1_1_Mr1_1(ti1_1) += 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 40) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 41 And ch_Teki1_1_Mrt1_1(ti1_1) <= 50) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 51 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60) Then ch_Teki1_1_Mr1_1(ti1_1) += 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 70) Then ch_Teki1_1_Mr1_1(ti1_1) += 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 71 And ch_Teki1_1_Mrt1_1(ti1_1) <= 80) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 81 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 100) Then ch_Teki1_1_Mr1_1(ti1_1) += 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 101 And ch_Teki1_1_Mrt1_1(ti1_1) <= 110) Then ch_Teki1_1_Mr1_1(ti1_1) += 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 111 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9

                    ' The two -2 bands together cover 360 calls, so Mr ends 720 degrees lower,
                    ' which points the same way as before the spin.
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 300) Then ch_Teki1_1_Mr1_1(ti1_1) -= 2
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 301 And ch_Teki1_1_Mrt1_1(ti1_1) <= 480) Then ch_Teki1_1_Mr1_1(ti1_1) -= 2

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 481 And ch_Teki1_1_Mrt1_1(ti1_1) <= 490) Then ch_Teki1_1_Mr1_1(ti1_1) += 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 491 And ch_Teki1_1_Mrt1_1(ti1_1) <= 500) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 501 And ch_Teki1_1_Mrt1_1(ti1_1) <= 510) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 511 And ch_Teki1_1_Mrt1_1(ti1_1) <= 520) Then ch_Teki1_1_Mr1_1(ti1_1) += 9

                    ' From step 521 the heading is forced to -90, regardless of what the spin left
                    ' behind. Steps 531 to 580 then move it -90, 0, (no change for 541 to 550),
                    ' -90, -180, -90.
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 521 And ch_Teki1_1_Mrt1_1(ti1_1) <= 530) Then ch_Teki1_1_Mr1_1(ti1_1) = -90
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 531 And ch_Teki1_1_Mrt1_1(ti1_1) <= 540) Then ch_Teki1_1_Mr1_1(ti1_1) += 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 551 And ch_Teki1_1_Mrt1_1(ti1_1) <= 560) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 561 And ch_Teki1_1_Mrt1_1(ti1_1) <= 570) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 571 And ch_Teki1_1_Mrt1_1(ti1_1) <= 580) Then ch_Teki1_1_Mr1_1(ti1_1) += 9
                    ' Steps 581 to 880 pin Mr at -90.
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 581 And ch_Teki1_1_Mrt1_1(ti1_1) <= 880) Then ch_Teki1_1_Mr1_1(ti1_1) = -90
                    ' Step 881 sends the counter back to 581, and no band changes Mr on that call.
                    ' From then on the entry stays in the pinned range and keeps heading -90 for
                    ' as long as it is active.
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 881) Then ch_Teki1_1_Mrt1_1(ti1_1) = 581

                    ' The base angle here is 4.71238898038469 radians. With the pinned Mr = -90,
                    ' the sum is 4.71238898038469 - 1.5707963267948966 ≈ 3.14159, so cos = -1 and
                    ' Px drops by Dx each call. With Mr = 0, sin = -1 and Py drops by Dy instead.
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(4.71238898038469 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(4.71238898038469 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180)

                End If
            End If
            If (m_Back_No >= 1 And m_Back_No <= 7) Then
                If (ti1_1 >= 15 And ti1_1 <= 19) Then
                    ' Indices 15 to 19 run the same step schedule as 10 to 14, but with every turn
                    ' reversed in sign and the pinned heading at +90.
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 881) Then
                        ch_Teki1_1_Mrt1_1(ti1_1) += 1
                    End If

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 10) Then ch_Teki1_1_Mr1_1(ti1_1) += 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 11 And ch_Teki1_1_Mrt1_1(ti1_1) <= 20) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 21 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 40) Then ch_Teki1_1_Mr1_1(ti1_1) += 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 41 And ch_Teki1_1_Mrt1_1(ti1_1) <= 50) Then ch_Teki1_1_Mr1_1(ti1_1) += 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 51 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 70) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 71 And ch_Teki1_1_Mrt1_1(ti1_1) <= 80) Then ch_Teki1_1_Mr1_1(ti1_1) += 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 81 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90) Then ch_Teki1_1_Mr1_1(ti1_1) += 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 100) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 101 And ch_Teki1_1_Mrt1_1(ti1_1) <= 110) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 111 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then ch_Teki1_1_Mr1_1(ti1_1) += 9

                    ' Here the spin adds +2 per call, so it totals +720 over steps 121 to 480.
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 121 And ch_Teki1_1_Mrt1_1(ti1_1) <= 300) Then ch_Teki1_1_Mr1_1(ti1_1) += 2
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 301 And ch_Teki1_1_Mrt1_1(ti1_1) <= 480) Then ch_Teki1_1_Mr1_1(ti1_1) += 2

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 481 And ch_Teki1_1_Mrt1_1(ti1_1) <= 490) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 491 And ch_Teki1_1_Mrt1_1(ti1_1) <= 500) Then ch_Teki1_1_Mr1_1(ti1_1) += 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 501 And ch_Teki1_1_Mrt1_1(ti1_1) <= 510) Then ch_Teki1_1_Mr1_1(ti1_1) += 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 511 And ch_Teki1_1_Mrt1_1(ti1_1) <= 520) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 521 And ch_Teki1_1_Mrt1_1(ti1_1) <= 530) Then ch_Teki1_1_Mr1_1(ti1_1) = 90
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 531 And ch_Teki1_1_Mrt1_1(ti1_1) <= 540) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 551 And ch_Teki1_1_Mrt1_1(ti1_1) <= 560) Then ch_Teki1_1_Mr1_1(ti1_1) += 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 561 And ch_Teki1_1_Mrt1_1(ti1_1) <= 570) Then ch_Teki1_1_Mr1_1(ti1_1) += 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 571 And ch_Teki1_1_Mrt1_1(ti1_1) <= 580) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 581 And ch_Teki1_1_Mrt1_1(ti1_1) <= 880) Then ch_Teki1_1_Mr1_1(ti1_1) = 90
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 881) Then ch_Teki1_1_Mrt1_1(ti1_1) = 581

                    ' With base 1.5707963267948966 and the pinned Mr = 90, the sum is again ≈
                    ' 3.14159, so this group ends up moving the same way as indices 10 to 14: Px
                    ' drops by Dx. At Mr = 0, though, sin = 1 and Py rises by Dy, which mirrors
                    ' the other group.
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(1.5707963267948966 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(1.5707963267948966 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180)

                End If
            End If
            If (m_Back_No >= 1 And m_Back_No <= 7) Then
                If (ti1_1 >= 37 And ti1_1 <= 41) Then
                    ' Indices 37 to 41 run a loop. Steps 1 to 10 set Mr to 0, and steps 11 to 30
                    ' ease it to -90 in 4.5-degree steps. From step 31 the heading cycles -180, 0,
                    ' -90, -180, 0, -90. Steps 71 to 80 leave Mr unchanged.
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 121) Then
                        ch_Teki1_1_Mrt1_1(ti1_1) += 1
                    End If

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 10) Then ch_Teki1_1_Mr1_1(ti1_1) = 0
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 11 And ch_Teki1_1_Mrt1_1(ti1_1) <= 20) Then ch_Teki1_1_Mr1_1(ti1_1) -= 4.5

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 21 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30) Then ch_Teki1_1_Mr1_1(ti1_1) -= 4.5
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 40) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 41 And ch_Teki1_1_Mrt1_1(ti1_1) <= 50) Then ch_Teki1_1_Mr1_1(ti1_1) += 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 51 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60) Then ch_Teki1_1_Mr1_1(ti1_1) += 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 70) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 81 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 100) Then ch_Teki1_1_Mr1_1(ti1_1) += 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 101 And ch_Teki1_1_Mrt1_1(ti1_1) <= 110) Then ch_Teki1_1_Mr1_1(ti1_1) += 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 111 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9
                    ' Step 121 sends the counter back to 31 without touching Mr, which is then
                    ' -90, the same value the first pass had on reaching step 31. The repeating
                    ' cycle is therefore 91 calls long.
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 121) Then ch_Teki1_1_Mrt1_1(ti1_1) = 31

                    ' The base is the same as for indices 10 to 14. Mr = 0 makes Py drop by Dy,
                    ' -90 makes Px drop by Dx, and -180 gives 4.71238898038469 - π ≈ 1.5708, so Py
                    ' rises by Dy.
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(4.71238898038469 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(4.71238898038469 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180)

                End If
            End If
            If (m_Back_No >= 1 And m_Back_No <= 7) Then
                If (ti1_1 >= 42 And ti1_1 <= 46) Then
                    ' Indices 42 to 46 mirror 37 to 41. They follow the same steps and the same
                    ' loop back to 31, but the turns are positive, so the heading cycles 180, 0,
                    ' 90.
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 0 And ch_Teki1_1_Mrt1_1(ti1_1) <= 121) Then
                        ch_Teki1_1_Mrt1_1(ti1_1) += 1
                    End If

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 1 And ch_Teki1_1_Mrt1_1(ti1_1) <= 10) Then ch_Teki1_1_Mr1_1(ti1_1) = 0
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 11 And ch_Teki1_1_Mrt1_1(ti1_1) <= 20) Then ch_Teki1_1_Mr1_1(ti1_1) += 4.5

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 21 And ch_Teki1_1_Mrt1_1(ti1_1) <= 30) Then ch_Teki1_1_Mr1_1(ti1_1) += 4.5
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 31 And ch_Teki1_1_Mrt1_1(ti1_1) <= 40) Then ch_Teki1_1_Mr1_1(ti1_1) += 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 41 And ch_Teki1_1_Mrt1_1(ti1_1) <= 50) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 51 And ch_Teki1_1_Mrt1_1(ti1_1) <= 60) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 61 And ch_Teki1_1_Mrt1_1(ti1_1) <= 70) Then ch_Teki1_1_Mr1_1(ti1_1) += 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 81 And ch_Teki1_1_Mrt1_1(ti1_1) <= 90) Then ch_Teki1_1_Mr1_1(ti1_1) += 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 91 And ch_Teki1_1_Mrt1_1(ti1_1) <= 100) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 101 And ch_Teki1_1_Mrt1_1(ti1_1) <= 110) Then ch_Teki1_1_Mr1_1(ti1_1) -= 9

                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 111 And ch_Teki1_1_Mrt1_1(ti1_1) <= 120) Then ch_Teki1_1_Mr1_1(ti1_1) += 9
                    If (ch_Teki1_1_Mrt1_1(ti1_1) >= 121) Then ch_Teki1_1_Mrt1_1(ti1_1) = 31

                    ' With base 1.5707963267948966, Mr = 0 makes Py rise by Dy, 90 makes Px drop
                    ' by Dx, and 180 makes Py drop by Dy, which is the opposite vertical sense
                    ' from indices 37 to 41.
                    ch_Teki1_1_Px(ti1_1) += ch_Teki1_1_Dx(ti1_1) * Math.Cos(1.5707963267948966 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180)
                    ch_Teki1_1_Py(ti1_1) += ch_Teki1_1_Dy(ti1_1) * Math.Sin(1.5707963267948966 + (ch_Teki1_1_Mr1_1(ti1_1) * Math.PI) / 180)

                End If
            End If

            ' The limits are inclusive. For example, Px = -800 or Py = 2190 already counts as
            ' outside. The test uses the position after this call's move, so an entry that steps
            ' past a limit is caught on that same call.
            If (ch_Teki1_1_Px(ti1_1) <= -800) Or (ch_Teki1_1_Px(ti1_1) >= 7280) Or (ch_Teki1_1_Py(ti1_1) <= -1500) Or (ch_Teki1_1_Py(ti1_1) >= 2190 + 0) Then
                ' An entry that left the area is moved to the fixed point (3550, 345) and its
                ' Active flag is cleared. From the next call on it does nothing until some other
                ' code sets Active back to 1.
                ch_Teki1_1_Px(ti1_1) = 3550
                ch_Teki1_1_Py(ti1_1) = 345
                ch_Teki1_1_Active(ti1_1) = 0
            End If

            'JIKI AND TEKI HIT ?
            If m_GameTime >= 1 * 201 And m_GameTime <= 8000 Then

                ' The test point is the entry's position offset by (15, 15). It hits when that
                ' point lies inside the inclusive box from (ch_Jiki1_1_Px, ch_Jiki1_1_Py) to
                ' (+120, +50). For example, with the box corner at (1000, 300), an entry at (985,
                ' 285) tests the point (1000, 300) and hits, while an entry at (1106, 285) tests x
                ' = 1121, which is past 1120, and misses.
                If (ch_Teki1_1_Px(ti1_1) + 15 <= ch_Jiki1_1_Px + 120) And (ch_Teki1_1_Px(ti1_1) + 15 >= ch_Jiki1_1_Px) And (ch_Teki1_1_Py(ti1_1) + 15 <= ch_Jiki1_1_Py + 50) And (ch_Teki1_1_Py(ti1_1) + 15 >= ch_Jiki1_1_Py + 0) Then
                    If ti1_1 = ch_Teki1_1_MAX And m_GameTime = 6500 Then
                        ch_Teki1_1_BonBon(ti1_1) = 1
                    Else
                        ch_Teki1_1_BonBon(ti1_1) = 1
                    End If
                    ' This flag is set on any hit, from any index. It is never cleared here.
                    ch_Jiki1_1_BonBon = 1
                End If

            End If

        End If
    End Sub


End Class
