' Draws a blade-circle picture for the current m_Jiki_No choice, and manages a pool of enemy slots
' held in parallel ch_Teki1_1_ arrays that share one slot index. InitTeki1_1 parks every slot and
' clears its flags and counters. PutTeki1_1p claims one free slot by index, giving it a position
' and Dx/Dy values, and marks it active. The ch_Teki1_1_Active flag is the only gate between the
' two: a slot can be placed again only once its Active value is back to 0.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing is drawn while m_Muteki_On is nonzero. Otherwise m_Jiki_No picks both the picture
    ''' box image and the number passed along: 1 gives 18, 2 gives 36 and 3 gives 54. Any other
    ''' value draws nothing, and since only one branch can match, each call makes at most one draw.
    ''' </summary>
    Public Sub DisplayJiki1_1_BladeCircle1_1_1(ByVal CanvasWork As Bitmap)
        If (m_Muteki_On = 0) Then
            If (m_Jiki_No = 1) Then
                Draw_Ptn_Jiki1_1_BladeCircle1_1_1(CanvasWork, Me.PicJiki1_1_Bld1_1_1.Image, 18)
            End If
            If (m_Jiki_No = 2) Then
                Draw_Ptn_Jiki1_1_BladeCircle1_1_1(CanvasWork, Me.PicJiki1_2_Bld1_1_1.Image, 36)
            End If
            If (m_Jiki_No = 3) Then
                Draw_Ptn_Jiki1_1_BladeCircle1_1_1(CanvasWork, Me.PicJiki1_3_Bld1_1_1.Image, 54)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The loop is inclusive, so it touches indices 0 through ch_Teki1_1_MAX, and each array needs
    ''' at least ch_Teki1_1_MAX + 1 elements.
    ''' </summary>
    Public Sub InitTeki1_1()
        Dim ti1_1 As Integer
        For ti1_1 = 0 To ch_Teki1_1_MAX
            ' Every slot is parked at (5550, 345) with zero Dx and Dy until PutTeki1_1p overwrites
            ' it.
            ch_Teki1_1_Px(ti1_1) = 5550
            ch_Teki1_1_Py(ti1_1) = 345
            ch_Teki1_1_Dx(ti1_1) = 0
            ch_Teki1_1_Dy(ti1_1) = 0
            ch_Teki1_1_BonBon(ti1_1) = 0
            ch_Teki1_1_BonBon_Cnt(ti1_1) = 0
            ' Clearing Active is what makes the slot claimable by PutTeki1_1p.
            ch_Teki1_1_Active(ti1_1) = 0
            ch_Teki1_1_Mrt1_1(ti1_1) = 0
            ch_Teki1_1_Mr1_1(ti1_1) = 0
            ch_Teki1_1_Drt1_1(ti1_1) = 0
            ch_Teki1_1_Dr1_1(ti1_1) = 0
            ch_Teki1_1_Drt1_1(ti1_1) = 0
            ch_Teki1_1_Dr1_1(ti1_1) = 0
            ch_Teki1_1_Rt1_1(ti1_1) = 0
            ch_Teki1_1_Rot1_1(ti1_1) = 0
            ch_Teki1_1_Rt1_2(ti1_1) = 0
            ch_Teki1_1_Rot1_2(ti1_1) = 0
            ch_Teki1_1_Rt1_3(ti1_1) = 0
            ch_Teki1_1_Rot1_3(ti1_1) = 0
            ch_Teki1_1_Rt1_4(ti1_1) = 0
            ch_Teki1_1_Rt1_5(ti1_1) = 0
            ch_Teki1_1_Rt1_6(ti1_1) = 0
            ch_Teki1_1_Rt1_7(ti1_1) = 0
            ch_Teki1_1_Rt1_8(ti1_1) = 0
            ch_Teki1_1_Rt1_9(ti1_1) = 0
            ch_Teki1_1_Rt1_10(ti1_1) = 0
            ch_Teki1_1_Rt1_11(ti1_1) = 0
            ch_Teki1_1_Rt1_12(ti1_1) = 0
            ch_Teki1_1_Rt1_13(ti1_1) = 0
            ch_Teki1_1_Rt1_14(ti1_1) = 0
            ch_Teki1_1_Rt1_15(ti1_1) = 0
            ch_Teki1_1_Rt1_16(ti1_1) = 0
            ch_Teki1_1_Rt1_17(ti1_1) = 0
            ch_Teki1_1_Rt1_18(ti1_1) = 0
            ch_Teki1_1_Rtk1_1(ti1_1) = 0
            ch_Teki1_1_Rtk1_2(ti1_1) = 0
            ch_Teki1_1_Rtk1_3(ti1_1) = 0
            ch_Teki1_1_Rtk1_4(ti1_1) = 0
            ch_Teki1_1_Rtk1_5(ti1_1) = 0
            ch_Teki1_1_Rtk1_6(ti1_1) = 0
            ch_Teki1_1_Rtk1_7(ti1_1) = 0
            ch_Teki1_1_Rtk1_8(ti1_1) = 0
            ch_Teki1_1_Sxyt1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_2(ti1_1) = 0
            ch_Teki1_1_Sy1_1(ti1_1) = 0
            ch_Teki1_1_Sy1_2(ti1_1) = 0
            ch_Teki1_1_BkfCt1_1(ti1_1) = 0
            ch_Teki1_1_BkfCnt1_1(ti1_1) = 0
        Next ti1_1
    End Sub

    ''' <summary>
    ''' Acts only on an inactive slot, so an occupied slot keeps its enemy untouched and the call is
    ''' silently ignored. For example, PutTeki1_1p(3, 640, 200, -4, 0) on an idle slot 3 sets
    ''' Px=640, Py=200, Dx=-4 and Dy=0, then sets Active=1, and a repeat of the same call does
    ''' nothing. ti1_1 is not range-checked, so an index outside the arrays throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public Sub PutTeki1_1p(ByVal ti1_1 As Integer, ByVal PUT_PX As Integer, ByVal PUT_PY As Integer, ByVal ADD_DX As Integer, ByVal ADD_DY As Integer)
        If (ch_Teki1_1_Active(ti1_1) = 0) Then
            ch_Teki1_1_Px(ti1_1) = PUT_PX
            ch_Teki1_1_Py(ti1_1) = PUT_PY
            ch_Teki1_1_Dx(ti1_1) = ADD_DX
            ch_Teki1_1_Dy(ti1_1) = ADD_DY
            ch_Teki1_1_Mrt1_1(ti1_1) = 0
            ch_Teki1_1_Mr1_1(ti1_1) = 0
            ch_Teki1_1_Drt1_1(ti1_1) = 0
            ch_Teki1_1_Dr1_1(ti1_1) = 0
            ch_Teki1_1_Rt1_1(ti1_1) = 0
            ch_Teki1_1_Rot1_1(ti1_1) = 0
            ch_Teki1_1_Rt1_2(ti1_1) = 0
            ch_Teki1_1_Rot1_2(ti1_1) = 0
            ch_Teki1_1_Rt1_3(ti1_1) = 0
            ch_Teki1_1_Rot1_3(ti1_1) = 0
            ch_Teki1_1_Rot1_4(ti1_1) = 0
            ch_Teki1_1_Rt1_4(ti1_1) = 0
            ch_Teki1_1_Rt1_5(ti1_1) = 0
            ch_Teki1_1_Rt1_6(ti1_1) = 0
            ch_Teki1_1_Rt1_7(ti1_1) = 0
            ch_Teki1_1_Rt1_8(ti1_1) = 0
            ch_Teki1_1_Rt1_9(ti1_1) = 0
            ch_Teki1_1_Rt1_10(ti1_1) = 0
            ch_Teki1_1_Rt1_11(ti1_1) = 0
            ch_Teki1_1_Rt1_12(ti1_1) = 0
            ch_Teki1_1_Rt1_13(ti1_1) = 0
            ch_Teki1_1_Rt1_14(ti1_1) = 0
            ch_Teki1_1_Rt1_15(ti1_1) = 0
            ch_Teki1_1_Rt1_16(ti1_1) = 0
            ch_Teki1_1_Rt1_17(ti1_1) = 0
            ch_Teki1_1_Rt1_18(ti1_1) = 0
            ch_Teki1_1_Rtk1_1(ti1_1) = 0
            ch_Teki1_1_Rtk1_2(ti1_1) = 0
            ch_Teki1_1_Rtk1_3(ti1_1) = 0
            ch_Teki1_1_Rtk1_4(ti1_1) = 0
            ch_Teki1_1_Rtk1_5(ti1_1) = 0
            ch_Teki1_1_Rtk1_6(ti1_1) = 0
            ch_Teki1_1_Rtk1_7(ti1_1) = 0
            ch_Teki1_1_Rtk1_8(ti1_1) = 0
            ch_Teki1_1_Sxyt1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_1(ti1_1) = 0
            ch_Teki1_1_Sx1_2(ti1_1) = 0
            ch_Teki1_1_Sy1_1(ti1_1) = 0
            ch_Teki1_1_Sy1_2(ti1_1) = 0
            ch_Teki1_1_BkfCt1_1(ti1_1) = 0
            ch_Teki1_1_BkfCnt1_1(ti1_1) = 0
            ch_Teki1_1_BonBon(ti1_1) = 0
            ch_Teki1_1_BonBon_Cnt(ti1_1) = 0
            ' Active is raised last, after every counter is zeroed, so the slot is marked in use
            ' only once its state has been fully reset.
            ch_Teki1_1_Active(ti1_1) = 1
        End If
    End Sub

End Class
