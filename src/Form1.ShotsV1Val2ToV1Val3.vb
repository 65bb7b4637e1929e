' Runs enemy shot volleys stored in parallel two-dimensional arrays, indexed by enemy group and
' shot slot, where each block of 20 slots forms a lane with its own start point, heading curve and
' sprite. A per-group tick counter drives firing: the Set routines advance it, and when it equals
' 5 + 5 * n a volley places slot n of every lane, so for Val2 twenty volleys go out between ticks
' 5 and 100 of each 200-tick cycle. Each frame the move routine turns every active shot along its
' lane's heading schedule, steps it by its speed, parks it once it leaves the field and sets
' ch_Jiki1_1_BonBon when it enters a box around ch_Jiki1_1_Px/Py. The display routines then draw
' each shot rotated to its heading onto the canvas bitmap, adding a flash once after placement.
' The Val2 routines act when m_Back_No is 3, while the Val3 routines place shots when it is 4 and
' hold 140 slots per group so they can fire seven lanes.
Partial Public Class Form1
	Inherits Form

#Region "Form1"

#Region "Program"

#Region "MoveObject"


	''' <summary>
	''' Fires one volley for group Kazu0 when the group's counter equals 5 + 5 * ie1, placing slot
	''' ie1 of each of the five 20-slot lanes. With ie1 from 0 to 19 the matches fall on ticks 5, 10
	''' and so on up to 100. For example, tick 35 gives ie1 = 6 and fires slots 6, 26, 46, 66 and
	''' 86.
	''' </summary>
	Public Sub Set_Put3_Teki1_1_V1_Val2_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)

		If ch_Teki1_1_V1_Val2_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then
			PutTeki1_1_V1_Val2_0_0(Kazu0, ie1)
			PutTeki1_1_V1_Val2_0_0(Kazu0, 20 + ie1)
			PutTeki1_1_V1_Val2_0_0(Kazu0, 40 + ie1)
			PutTeki1_1_V1_Val2_0_0(Kazu0, 60 + ie1)
			PutTeki1_1_V1_Val2_0_0(Kazu0, 80 + ie1)
		End If

	End Sub

	''' <summary>
	''' Advances group Kazu0's counter by one tick while m_Back_No is 3 and offers every index 0-19
	''' to a volley routine, so at most one volley matches per call. Groups 0-2 and 10-19 use
	''' Set_Put1 and groups 3-9 use Set_Put3, and any other Kazu0 or m_Back_No does nothing.
	''' </summary>
	Public Sub SetTeki1_1_V1_Val2_0_0(ByVal Kazu0 As Integer)

		Dim ie1 As Integer

		If m_Back_No = 3 And Kazu0 >= 0 And Kazu0 <= 2 Then
			ch_Teki1_1_V1_Val2_0_0_cnt(Kazu0) += 1
			For ie1 = 0 To 19
				Set_Put1_Teki1_1_V1_Val2_0_0(Kazu0, ie1)
			Next ie1
			' The counter wraps after 200 calls: calls 1-100 hold the twenty volley ticks, 101-200
			' are silent, and the call after the reset counts from 1 again.
			If ch_Teki1_1_V1_Val2_0_0_cnt(Kazu0) >= 200 Then
				ch_Teki1_1_V1_Val2_0_0_cnt(Kazu0) = 0
			End If
		End If

		If m_Back_No = 3 And Kazu0 >= 3 And Kazu0 <= 9 Then
			ch_Teki1_1_V1_Val2_0_0_cnt(Kazu0) += 1
			For ie1 = 0 To 19
				Set_Put3_Teki1_1_V1_Val2_0_0(Kazu0, ie1)
			Next ie1
			If ch_Teki1_1_V1_Val2_0_0_cnt(Kazu0) >= 200 Then
				ch_Teki1_1_V1_Val2_0_0_cnt(Kazu0) = 0
			End If
		End If

		If m_Back_No = 3 And Kazu0 >= 10 And Kazu0 <= 19 Then
			ch_Teki1_1_V1_Val2_0_0_cnt(Kazu0) += 1
			For ie1 = 0 To 19
				Set_Put1_Teki1_1_V1_Val2_0_0(Kazu0, ie1)
			Next ie1
			If ch_Teki1_1_V1_Val2_0_0_cnt(Kazu0) >= 200 Then
				ch_Teki1_1_V1_Val2_0_0_cnt(Kazu0) = 0
			End If
		End If

	End Sub

#End Region

#Region "MovePtn"



	''' <summary>
	''' Heading schedule for groups 3-9, driven by drt, which the caller has already advanced this
	''' tick. For ticks 1-10 the heading is fixed at Suuji1 degrees, and from tick 11 to 300 it
	''' drops 1 degree per tick. For example, Suuji1 = 204 gives 204 through tick 10, 203 at tick 11
	''' and 204 - 290 = -86 at tick 300. At 301 the timer returns to 0, so the next tick snaps back
	''' to Suuji1.
	''' </summary>
	Public Sub MovePtnTeki1_1_V1_Val2_0_0_n3_9(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal Suuji1 As Integer)

		If ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) <= 10 Then
			ch_Teki1_1_V1_Val2_0_0_dr(ie0, ie1) = Suuji1 * Math.PI / 180
		End If
		If ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) >= 11 And ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) <= 300 Then
			ch_Teki1_1_V1_Val2_0_0_dr(ie0, ie1) -= 1 * Math.PI / 180
		End If
		If ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) >= 301 Then
			ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) = 0
		End If

	End Sub


	''' <summary>
	''' Per-frame update of every Val2 slot in every group. For each active slot it updates the
	''' heading from the lane's schedule and moves by dx*cos and dy*sin of that heading. It then
	''' retires shots that leave the field and tests the rest against the box. Headings are radians,
	''' and 180 degrees gives cos = -1, so a shot at that heading moves toward smaller x.
	''' </summary>
	Public Sub MoveTeki1_1_V1_Val2_0_0()

		Dim ie0 As Integer
		Dim ie1 As Integer

		For ie0 = 0 To ch_Teki1_1_MAX
			For ie1 = 0 To 99
				If ch_Teki1_1_V1_Val2_0_0_active(ie0, ie1) = 1 Then
					' VB's And binds tighter than Or, so this reads as (m_Back_No 3 and group 0-2)
					' or (m_Back_No 3 and group 10-19).
					If m_Back_No = 3 And ie0 >= 0 And ie0 <= 2 Or m_Back_No = 3 And ie0 >= 10 And ie0 <= 19 Then
						' Lanes 20-39 and 40-59 mirror each other: both hold 180 degrees for 10
						' ticks, then turn 1.2 degrees per tick in opposite directions, reaching
						' 180 - 348 and 180 + 348 at tick 300. Slots outside the three bands here
						' get no timer step or heading change and keep the heading they were
						' placed with.
						If ie1 >= 20 And ie1 <= 39 Then
							ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) += 1
							If ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) <= 10 Then
								ch_Teki1_1_V1_Val2_0_0_dr(ie0, ie1) = 180 * Math.PI / 180
							End If
							If ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) >= 11 And ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) <= 300 Then
								ch_Teki1_1_V1_Val2_0_0_dr(ie0, ie1) -= 1.2 * Math.PI / 180
							End If
							If ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) >= 301 Then
								ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) = 0
							End If
						End If
						If ie1 >= 40 And ie1 <= 59 Then
							ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) += 1
							If ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) <= 10 Then
								ch_Teki1_1_V1_Val2_0_0_dr(ie0, ie1) = 180 * Math.PI / 180
							End If
							If ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) >= 11 And ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) <= 300 Then
								ch_Teki1_1_V1_Val2_0_0_dr(ie0, ie1) += 1.2 * Math.PI / 180
							End If
							If ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) >= 301 Then
								ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) = 0
							End If
						End If
						' Starts at 315 degrees for 5 ticks, then swings 13.5 degrees per tick
						' over ticks 6-15 (10 times 13.5 is 135), landing on 180. From tick 16 it
						' drifts 1 degree per tick.
						If ie1 >= 60 And ie1 <= ch_Teki1_1_V4_Val0_0_0_MAX Then
							ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) += 1
							If ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) <= 5 Then
								ch_Teki1_1_V1_Val2_0_0_dr(ie0, ie1) = 315 * Math.PI / 180
							End If
							If ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) >= 6 And ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) <= 15 Then
								ch_Teki1_1_V1_Val2_0_0_dr(ie0, ie1) -= 13.5 * Math.PI / 180
							End If
							If ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) >= 16 And ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) <= 300 Then
								ch_Teki1_1_V1_Val2_0_0_dr(ie0, ie1) -= 1 * Math.PI / 180
							End If
							If ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) >= 301 Then
								ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) = 0
							End If
						End If
					End If
					' Groups 3-9 fan out: the bands start at 204, 188, 180, 172 and 156 degrees,
					' which sit at plus or minus 8 and 24 around 180. All of them then curve at
					' the same 1 degree per tick through MovePtnTeki1_1_V1_Val2_0_0_n3_9.
					If m_Back_No = 3 And ie0 >= 3 And ie0 <= 9 Then
						ch_Teki1_1_V1_Val2_0_0_drt(ie0, ie1) += 1
						If ie1 >= 0 And ie1 <= 19 Then
							MovePtnTeki1_1_V1_Val2_0_0_n3_9(ie0, ie1, 204)
						End If
						If ie1 >= 20 And ie1 <= 39 Then
							MovePtnTeki1_1_V1_Val2_0_0_n3_9(ie0, ie1, 188)
						End If
						If ie1 >= 40 And ie1 <= 59 Then
							MovePtnTeki1_1_V1_Val2_0_0_n3_9(ie0, ie1, 180)
						End If
						If ie1 >= 60 And ie1 <= ch_Teki1_1_V4_Val0_0_0_MAX Then
							MovePtnTeki1_1_V1_Val2_0_0_n3_9(ie0, ie1, 172)
						End If
						If ie1 >= 80 And ie1 <= 99 Then
							MovePtnTeki1_1_V1_Val2_0_0_n3_9(ie0, ie1, 156)
						End If
					End If
					' The two axes have separate speeds, so dx scales only the horizontal step and
					' dy only the vertical one.
					ch_Teki1_1_V1_Val2_0_0_x(ie0, ie1) += ch_Teki1_1_V1_Val2_0_0_dx(ie0, ie1) * Math.Cos(ch_Teki1_1_V1_Val2_0_0_dr(ie0, ie1))
					ch_Teki1_1_V1_Val2_0_0_y(ie0, ie1) += ch_Teki1_1_V1_Val2_0_0_dy(ie0, ie1) * Math.Sin(ch_Teki1_1_V1_Val2_0_0_dr(ie0, ie1))
					' The field runs from -60 to 1340 in x and from -600 to 1320 in y, each bound
					' written as a value divided by 3. A shot reaching any edge is parked at
					' (3830, 355) with zero speed and marked inactive, the same rest state the
					' Init routine writes.
					If ch_Teki1_1_V1_Val2_0_0_x(ie0, ie1) <= -180 / 3 Or ch_Teki1_1_V1_Val2_0_0_x(ie0, ie1) >= 4020 / 3 Or ch_Teki1_1_V1_Val2_0_0_y(ie0, ie1) <= -1800 / 3 Or ch_Teki1_1_V1_Val2_0_0_y(ie0, ie1) >= 3960 / 3 Then
						ch_Teki1_1_V1_Val2_0_0_x(ie0, ie1) = 11490 / 3
						ch_Teki1_1_V1_Val2_0_0_y(ie0, ie1) = 1065 / 3
						ch_Teki1_1_V1_Val2_0_0_dx(ie0, ie1) = 0
						ch_Teki1_1_V1_Val2_0_0_dy(ie0, ie1) = 0
						ch_Teki1_1_V1_Val2_0_0_active(ie0, ie1) = 0
					End If
					' Only shots with positive x are tested. The box spans Px+30 to Px+70 and
					' Py+20 to Py+40, so a shot at (Px+50, Py+30) sets ch_Jiki1_1_BonBon.
					If ch_Teki1_1_V1_Val2_0_0_x(ie0, ie1) > 0 Then
						' Both conditions are required, so the test runs only while the ship is
						' active and ch_Jiki1_1_BonBon is not yet set.
						If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
							If ch_Teki1_1_V1_Val2_0_0_x(ie0, ie1) >= ch_Jiki1_1_Px + 30 And ch_Teki1_1_V1_Val2_0_0_x(ie0, ie1) <= ch_Jiki1_1_Px + 70 Then
								If ch_Teki1_1_V1_Val2_0_0_y(ie0, ie1) >= ch_Jiki1_1_Py + 20 And ch_Teki1_1_V1_Val2_0_0_y(ie0, ie1) <= ch_Jiki1_1_Py + 40 Then
									ch_Jiki1_1_BonBon = 1
								End If
							End If
						End If
					End If
				End If
			Next ie1
		Next ie0

	End Sub

#End Region

#Region "DisplayObject"


	''' <summary>
	''' Draws one Val2 shot of groups 0-2 or 10-19 when it is active and its bonbon flag is 0,
	''' choosing sprite and size by the slot's 20-slot band. The transform rotates about the shot's
	''' position by 180 plus the heading in degrees, rounded by CInt, so at heading 180 the turn is
	''' 360 and the sprite is drawn as stored. The destination rectangle is centred on the shot; for
	''' example, the 38 by 26 image starts at x-19, y-13.
	''' </summary>
	Public Sub DisplayPtnTeki1_1_V1_Val2_0_0_n1(ByVal CanvasWork As Bitmap, ByVal ievm1_1_0_0 As Integer, ByVal ievm1_1_0_1 As Integer)

		Dim g_Graphics As Graphics
		Dim g_Matrix As Drawing2D.Matrix

		If ievm1_1_0_1 >= 0 And ievm1_1_0_1 <= 19 Then
			If ch_Teki1_1_V1_Val2_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
				If ch_Teki1_1_V1_Val2_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0 Then
					g_Matrix = New Drawing2D.Matrix
					g_Matrix.RotateAt(CInt(180 + ch_Teki1_1_V1_Val2_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) * 180 / Math.PI), New Point(ch_Teki1_1_V1_Val2_0_0_x(ievm1_1_0_0, ievm1_1_0_1), ch_Teki1_1_V1_Val2_0_0_y(ievm1_1_0_0, ievm1_1_0_1)))
					g_Graphics = Graphics.FromImage(CanvasWork)
					g_Graphics.Transform = g_Matrix

					g_Graphics.DrawImage(PicZak3y_Val1_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val2_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 19, ch_Teki1_1_V1_Val2_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 13), New Size(38, 26)), New Rectangle(New Point(0, 0), New Size(38, 26)), GraphicsUnit.Pixel)

					' stf marks a newly placed shot: the flash is drawn once at an offset toward
					' +x in the sprite's own frame (x-17+29 = x+12). The flag is then cleared, so
					' the flash shows on a single drawn frame.
					If ch_Teki1_1_V1_Val2_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
						g_Graphics.DrawImage(PicZak3y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val2_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 17 + 29, ch_Teki1_1_V1_Val2_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 14), New Size(26, 28)), New Rectangle(New Point(0, 0), New Size(26, 28)), GraphicsUnit.Pixel)
						ch_Teki1_1_V1_Val2_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0
					End If
					' Graphics and Matrix are created and disposed for each shot, so one shot's
					' rotation never carries into the next draw.
					g_Graphics.Dispose()
					g_Matrix.Dispose()
				End If
			End If
		End If

		If ievm1_1_0_1 >= 20 And ievm1_1_0_1 <= 39 Then
			If ch_Teki1_1_V1_Val2_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
				If ch_Teki1_1_V1_Val2_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0 Then
					g_Matrix = New Drawing2D.Matrix
					g_Matrix.RotateAt(CInt(180 + ch_Teki1_1_V1_Val2_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) * 180 / Math.PI), New Point(ch_Teki1_1_V1_Val2_0_0_x(ievm1_1_0_0, ievm1_1_0_1), ch_Teki1_1_V1_Val2_0_0_y(ievm1_1_0_0, ievm1_1_0_1)))
					g_Graphics = Graphics.FromImage(CanvasWork)
					g_Graphics.Transform = g_Matrix

					g_Graphics.DrawImage(PicZak3y_Val2_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val2_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 15, ch_Teki1_1_V1_Val2_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 11), New Size(30, 22)), New Rectangle(New Point(0, 0), New Size(30, 22)), GraphicsUnit.Pixel)

					If ch_Teki1_1_V1_Val2_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
						g_Graphics.DrawImage(PicZak3y_Val2_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val2_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 15 + 27, ch_Teki1_1_V1_Val2_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 11 - 1), New Size(22, 24)), New Rectangle(New Point(0, 0), New Size(22, 24)), GraphicsUnit.Pixel)
						ch_Teki1_1_V1_Val2_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0
					End If
					g_Graphics.Dispose()
					g_Matrix.Dispose()
				End If
			End If
		End If

		If ievm1_1_0_1 >= 40 And ievm1_1_0_1 <= 59 Then
			If ch_Teki1_1_V1_Val2_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
				If ch_Teki1_1_V1_Val2_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0 Then
					g_Matrix = New Drawing2D.Matrix
					g_Matrix.RotateAt(CInt(180 + ch_Teki1_1_V1_Val2_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) * 180 / Math.PI), New Point(ch_Teki1_1_V1_Val2_0_0_x(ievm1_1_0_0, ievm1_1_0_1), ch_Teki1_1_V1_Val2_0_0_y(ievm1_1_0_0, ievm1_1_0_1)))
					g_Graphics = Graphics.FromImage(CanvasWork)
					g_Graphics.Transform = g_Matrix

					g_Graphics.DrawImage(PicZak3y_Val3_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val2_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 13, ch_Teki1_1_V1_Val2_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 9), New Size(26, 18)), New Rectangle(New Point(0, 0), New Size(26, 18)), GraphicsUnit.Pixel)

					If ch_Teki1_1_V1_Val2_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
						g_Graphics.DrawImage(PicZak3y_Val3_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val2_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 13 + 23, ch_Teki1_1_V1_Val2_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 9 - 1), New Size(24, 20)), New Rectangle(New Point(0, 0), New Size(24, 20)), GraphicsUnit.Pixel)
						ch_Teki1_1_V1_Val2_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0
					End If
					g_Graphics.Dispose()
					g_Matrix.Dispose()
				End If
			End If
		End If

		' This band has no flash image, but stf is still cleared as in the other bands. Slots
		' above this band's upper bound are not drawn by this routine.
		If ievm1_1_0_1 >= 60 And ievm1_1_0_1 <= ch_Teki1_1_V4_Val0_0_0_MAX Then
			If ch_Teki1_1_V1_Val2_0_0_active(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
				If ch_Teki1_1_V1_Val2_0_0_bonbon(ievm1_1_0_0, ievm1_1_0_1) = 0 Then
					g_Matrix = New Drawing2D.Matrix
					g_Matrix.RotateAt(CInt(180 + ch_Teki1_1_V1_Val2_0_0_dr(ievm1_1_0_0, ievm1_1_0_1) * 180 / Math.PI), New Point(ch_Teki1_1_V1_Val2_0_0_x(ievm1_1_0_0, ievm1_1_0_1), ch_Teki1_1_V1_Val2_0_0_y(ievm1_1_0_0, ievm1_1_0_1)))
					g_Graphics = Graphics.FromImage(CanvasWork)
					g_Graphics.Transform = g_Matrix

					g_Graphics.DrawImage(PicZak3y_Val4_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val2_0_0_x(ievm1_1_0_0, ievm1_1_0_1) - 18, ch_Teki1_1_V1_Val2_0_0_y(ievm1_1_0_0, ievm1_1_0_1) - 12), New Size(36, 24)), New Rectangle(New Point(0, 0), New Size(36, 24)), GraphicsUnit.Pixel)

					If ch_Teki1_1_V1_Val2_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 1 Then
						ch_Teki1_1_V1_Val2_0_0_stf(ievm1_1_0_0, ievm1_1_0_1) = 0
					End If
					g_Graphics.Dispose()
					g_Matrix.Dispose()
				End If
			End If
		End If

	End Sub


	''' <summary>
	''' Draws every Val2 shot when m_Back_No is 3, in group order 0-2, 3-9, 10-19, so later groups
	''' paint over earlier ones. Groups 3-9 are drawn inline with the first band's sprite and flash
	''' for all 100 slots. The other groups go through the per-band routine.
	''' </summary>
	Public Sub DisplayTeki1_1_V1_Val2_0_0(ByVal CanvasWork As Bitmap)

		Dim ie0 As Integer
		Dim ie1 As Integer

		Dim g_Graphics As Graphics
		Dim g_Matrix As Drawing2D.Matrix

		If m_Back_No = 3 Then
			For ie0 = 0 To 2
				For ie1 = 0 To 99
					DisplayPtnTeki1_1_V1_Val2_0_0_n1(CanvasWork, ie0, ie1)
				Next ie1
			Next ie0
		End If

		If m_Back_No = 3 Then
			For ie0 = 3 To 9
				For ie1 = 0 To 99
					If ie1 >= 0 And ie1 <= 99 Then

						If ch_Teki1_1_V1_Val2_0_0_active(ie0, ie1) = 1 Then
							If ch_Teki1_1_V1_Val2_0_0_bonbon(ie0, ie1) = 0 Then
								g_Matrix = New Drawing2D.Matrix
								g_Matrix.RotateAt(CInt(180 + ch_Teki1_1_V1_Val2_0_0_dr(ie0, ie1) * 180 / Math.PI), New Point(ch_Teki1_1_V1_Val2_0_0_x(ie0, ie1), ch_Teki1_1_V1_Val2_0_0_y(ie0, ie1)))
								g_Graphics = Graphics.FromImage(CanvasWork)
								g_Graphics.Transform = g_Matrix

								g_Graphics.DrawImage(PicZak3y_Val1_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val2_0_0_x(ie0, ie1) - 19, ch_Teki1_1_V1_Val2_0_0_y(ie0, ie1) - 13), New Size(38, 26)), New Rectangle(New Point(0, 0), New Size(38, 26)), GraphicsUnit.Pixel)
								If ch_Teki1_1_V1_Val2_0_0_stf(ie0, ie1) = 1 Then
									g_Graphics.DrawImage(PicZak3y_Val1_1_Stf1_1.Image, New Rectangle(New Point(ch_Teki1_1_V1_Val2_0_0_x(ie0, ie1) - 17 + 29, ch_Teki1_1_V1_Val2_0_0_y(ie0, ie1) - 14), New Size(26, 28)), New Rectangle(New Point(0, 0), New Size(26, 28)), GraphicsUnit.Pixel)
									ch_Teki1_1_V1_Val2_0_0_stf(ie0, ie1) = 0
								End If
								g_Graphics.Dispose()
								g_Matrix.Dispose()
							End If
						End If
					End If
				Next ie1
			Next ie0
		End If

		If m_Back_No = 3 Then
			For ie0 = 10 To 19
				For ie1 = 0 To 99
					DisplayPtnTeki1_1_V1_Val2_0_0_n1(CanvasWork, ie0, ie1)
				Next ie1
			Next ie0
		End If

	End Sub

#End Region

#Region "Init"



	''' <summary>
	''' Resets every Val3 slot of every group to the parked rest state at (3830, 355), with speed,
	''' heading, timers and flags at zero and the slot inactive. It also clears each group's fire
	''' counter. Slots run to 139 because Set_Put2 places up to slot 120 + 19.
	''' </summary>
	Public Sub InitTeki1_1_V1_Val3_0_0()

		Dim Kazu0 As Integer

		Dim Kazu1 As Integer

		For Kazu0 = 0 To ch_Teki1_1_MAX

			For Kazu1 = 0 To 139

				ch_Teki1_1_V1_Val3_0_0_x(Kazu0, Kazu1) = 11490 / 3
				ch_Teki1_1_V1_Val3_0_0_y(Kazu0, Kazu1) = 1065 / 3
				ch_Teki1_1_V1_Val3_0_0_dx(Kazu0, Kazu1) = 0
				ch_Teki1_1_V1_Val3_0_0_dy(Kazu0, Kazu1) = 0
				ch_Teki1_1_V1_Val3_0_0_dr(Kazu0, Kazu1) = 0
				ch_Teki1_1_V1_Val3_0_0_drt(Kazu0, Kazu1) = 0
				ch_Teki1_1_V1_Val3_0_0_acnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_V1_Val3_0_0_stf(Kazu0, Kazu1) = 0
				ch_Teki1_1_V1_Val3_0_0_bonbon(Kazu0, Kazu1) = 0
				ch_Teki1_1_V1_Val3_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
				ch_Teki1_1_V1_Val3_0_0_active(Kazu0, Kazu1) = 0
			Next Kazu1
			ch_Teki1_1_V1_Val3_0_0_cnt(Kazu0) = 0

		Next Kazu0

	End Sub


	''' <summary>
	''' Places a Val3 shot only if its slot is free, so a volley skips any lane whose shot is still
	''' in flight. When m_Back_No is 4, groups 0-2 and 10-19 spawn from the group's position plus
	''' 15, with a different offset per 20-slot band. Groups 3-9 spawn at Px - 110 - 2*Rt1_2, Py +
	''' 15 + 3*Rt1_3. Both kinds get speed 16 on each axis and heading 180 degrees.
	''' </summary>
	Public Sub PutTeki1_1_V1_Val3_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

		If ch_Teki1_1_V1_Val3_0_0_active(Kazu0, Kazu1) = 0 Then
			If m_Back_No = 4 Then
				If Kazu0 >= 0 And Kazu0 <= 2 Or Kazu0 >= 10 And Kazu0 <= 19 Then
					If Kazu1 >= 0 And Kazu1 <= 19 Then
						ch_Teki1_1_V1_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 75
						ch_Teki1_1_V1_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15
					End If
					If Kazu1 >= 20 And Kazu1 <= 39 Then
						' This band's x offset is ch_Teki1_1_MAX rather than a fixed number, so it
						' moves whenever that bound does.
						ch_Teki1_1_V1_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - ch_Teki1_1_MAX
						ch_Teki1_1_V1_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 26
					End If
					If Kazu1 >= 40 And Kazu1 <= 59 Then
						ch_Teki1_1_V1_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 46
						ch_Teki1_1_V1_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 25
					End If
					If Kazu1 >= 60 And Kazu1 <= ch_Teki1_1_V4_Val0_0_0_MAX Then
						ch_Teki1_1_V1_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 + 45
						ch_Teki1_1_V1_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 - 48
					End If
					If Kazu1 >= 80 And Kazu1 <= 99 Then
						ch_Teki1_1_V1_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) + 15 - 12
						ch_Teki1_1_V1_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) + 15 + 52
					End If
					ch_Teki1_1_V1_Val3_0_0_dx(Kazu0, Kazu1) = 16
					ch_Teki1_1_V1_Val3_0_0_dy(Kazu0, Kazu1) = 16
					ch_Teki1_1_V1_Val3_0_0_dr(Kazu0, Kazu1) = 180 * Math.PI / 180
				End If
				If Kazu0 >= 3 And Kazu0 <= 9 Then
					ch_Teki1_1_V1_Val3_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 20 - 70 + 20 - 2 * ch_Teki1_1_Rt1_2(Kazu0) - 40
					ch_Teki1_1_V1_Val3_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 + 18 + 3 * ch_Teki1_1_Rt1_3(Kazu0) + 17
					ch_Teki1_1_V1_Val3_0_0_dx(Kazu0, Kazu1) = 16
					ch_Teki1_1_V1_Val3_0_0_dy(Kazu0, Kazu1) = 16
					ch_Teki1_1_V1_Val3_0_0_dr(Kazu0, Kazu1) = 180 * Math.PI / 180
				End If
			End If
			' These resets run whatever the value of m_Back_No, so with any other value the slot
			' becomes active with its previous position and speed. Likewise, a slot matching none
			' of the bands above keeps its previous position. stf = 1 arms the one-time flash for
			' the draw routine.
			ch_Teki1_1_V1_Val3_0_0_drt(Kazu0, Kazu1) = 0
			ch_Teki1_1_V1_Val3_0_0_acnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_V1_Val3_0_0_stf(Kazu0, Kazu1) = 1
			ch_Teki1_1_V1_Val3_0_0_bonbon(Kazu0, Kazu1) = 0
			ch_Teki1_1_V1_Val3_0_0_bonbon_cnt(Kazu0, Kazu1) = 0
			ch_Teki1_1_V1_Val3_0_0_active(Kazu0, Kazu1) = 1
		End If

	End Sub

#End Region

#Region "Put"


	''' <summary>
	''' Val3 five-lane volley: the same 5 + 5 * ie1 tick match places slot ie1 in the lanes at
	''' offsets 0, 20, 40, 60 and 80.
	''' </summary>
	Public Sub Set_Put1_Teki1_1_V1_Val3_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)

		If ch_Teki1_1_V1_Val3_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then
			PutTeki1_1_V1_Val3_0_0(Kazu0, ie1)
			PutTeki1_1_V1_Val3_0_0(Kazu0, 20 + ie1)
			PutTeki1_1_V1_Val3_0_0(Kazu0, 40 + ie1)
			PutTeki1_1_V1_Val3_0_0(Kazu0, 60 + ie1)
			PutTeki1_1_V1_Val3_0_0(Kazu0, 80 + ie1)
		End If

	End Sub


	''' <summary>
	''' Seven-lane variant that adds lanes at 100 and 120, reaching slot 139, the top index the Init
	''' routine resets. For example, at tick 5 + 5 * 3 = 20 it places slots 3, 23, 43, 63, 83, 103
	''' and 123.
	''' </summary>
	Public Sub Set_Put2_Teki1_1_V1_Val3_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)

		If ch_Teki1_1_V1_Val3_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then
			PutTeki1_1_V1_Val3_0_0(Kazu0, ie1)
			PutTeki1_1_V1_Val3_0_0(Kazu0, 20 + ie1)
			PutTeki1_1_V1_Val3_0_0(Kazu0, 40 + ie1)
			PutTeki1_1_V1_Val3_0_0(Kazu0, 60 + ie1)
			PutTeki1_1_V1_Val3_0_0(Kazu0, 80 + ie1)
			PutTeki1_1_V1_Val3_0_0(Kazu0, 100 + ie1)
			PutTeki1_1_V1_Val3_0_0(Kazu0, 120 + ie1)
		End If

	End Sub

#End Region

#End Region

#End Region

End Class
