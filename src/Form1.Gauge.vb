' Draws the on-screen gauges onto a bitmap the caller supplies. The upper panel has a ring dial
' with a needle, a "JIKI LIFE" bar, a "GAME TIME" progress bar and, lower down, the shot,
' BladeCircle and BAKUHATU bars. Each method makes its own Graphics from the bitmap and picks its
' colors from m_Jiki_No (1, 2 or 3). Each disposes every pen, brush, font and Graphics it creates
' before returning. Both methods only read the form's shared fields (m_GameTime, m_Gage_On,
' m_Jiki_No, m_Jiki_Suu and the counters) and never write them, so whatever is drawn later on the
' same bitmap covers what was drawn earlier.
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

#Region "DRAW Start"

	''' <summary>
	''' Renders the full gauge set, with the upper panel themed by m_Jiki_No and the lower bars
	''' always in fixed colors.
	''' </summary>
	Public Sub Draw_Gage1_1_1(ByVal CanvasWork As Bitmap)

		' Nothing is drawn until m_GameTime reaches 201, and only when m_Gage_On is exactly 1.
		' Both exits come before the Graphics is created, so nothing needs disposing on these
		' paths.
		If m_GameTime < 201 Then Exit Sub
		If m_Gage_On <> 1 Then Exit Sub
		Dim g As Graphics = Graphics.FromImage(CanvasWork)

		' The three panel blocks differ only in color. A m_Jiki_No other than 1, 2 or 3 skips the
		' upper panel but still draws the lower bars.
		If m_Jiki_No = 1 Then

			' Cnt_x2 moves the whole upper panel down by 20 pixels, so changing it shifts the
			' rings, needle, labels and bars together.
			Dim Cnt_x2 As Integer = 20

			Dim myPen As New Pen(Color.Yellow, 2)
			' All three rings share the centre (70, 100): 15 + 110/2 = 70 and 25 + 20 + 110/2 =
			' 100. The needle below starts from that same point.
			g.DrawEllipse(myPen, 15, 25 + Cnt_x2, 110, 110)
			g.DrawEllipse(myPen, 20, 30 + Cnt_x2, 100, 100)
			Dim myPen02 As New Pen(Color.Yellow, 10)
			g.DrawEllipse(myPen02, 30, 40 + Cnt_x2, 80, 80)

			' The needle is 50 pixels long and starts at 1.5π, which points straight up because
			' screen y grows downward. It turns 18 degrees per unit of ch_Jiki1_1_BonBon_Cnt, so
			' 20 units make a full turn. For example, a count of 5 gives 270° + 90° = 360°, so the
			' needle points right to (120, 100).
			g.DrawLine(myPen, 70, 80 + Cnt_x2, CSng(70 + 50 * System.Math.Cos(1.5 * System.Math.PI + 18 * ch_Jiki1_1_BonBon_Cnt * System.Math.PI / 180)), CSng(80 + Cnt_x2 + 50 * System.Math.Sin(1.5 * System.Math.PI + 18 * ch_Jiki1_1_BonBon_Cnt * System.Math.PI / 180)))

			Dim myFont_04 As New Font("Geneva", 12, FontStyle.Bold)
			Dim myBrush_04 As New SolidBrush(Color.Yellow)
			Dim myPoint_04 As New Point(130, 50 + Cnt_x2)
			g.DrawString("JIKI LIFE", myFont_04, myBrush_04, myPoint_04)

			Dim myPen_LifeBar As New Pen(Color.DarkOrange, 16)
			' The life track runs from x 130 to 250, and the overlay below shortens by 1.5 pixels
			' per count. A count of 0 fills it completely, and a count of 20 ends the overlay at
			' 220.
			g.DrawLine(myPen_LifeBar, 130, 80 + Cnt_x2, 250, 80 + Cnt_x2)
			Dim myPen_LifeBar_Jiki As New Pen(Color.Yellow, 16)
			g.DrawLine(myPen_LifeBar_Jiki, 130, 80 + Cnt_x2, CSng(250 - 1.5 * ch_Jiki1_1_BonBon_Cnt), 80 + Cnt_x2)

			Dim myFont_06 As New Font("Geneva", 12, FontStyle.Bold)
			Dim myBrush_06 As New SolidBrush(Color.Yellow)
			Dim myPoint_06 As New Point(330, 50 + Cnt_x2)
			g.DrawString("GAME TIME", myFont_06, myBrush_06, myPoint_06)

			Dim myPen_LongBar As New Pen(Color.DarkOrange, 12)
			g.DrawLine(myPen_LongBar, 320, 80 + Cnt_x2, 650, 80 + Cnt_x2)
			Dim myPen_LongBar_Run As New Pen(Color.Yellow, 4)
			' The run grows one pixel per 100 units of m_GameTime from x 330. At 201 it is about 2
			' pixels long, and at 32000 it reaches 650, the end of the track.
			g.DrawLine(myPen_LongBar_Run, 330, 80 + Cnt_x2, CSng(330 + 0.01 * m_GameTime), 80 + Cnt_x2)

			Dim myFont_07 As New Font("Geneva", 10, FontStyle.Bold)
			Dim myBrush_07 As New SolidBrush(Color.Yellow)
			Dim myPoint_07 As New Point(330, 90 + Cnt_x2)
			g.DrawString("PROCESS", myFont_07, myBrush_07, myPoint_07)
			' These objects are disposed inside the block because they are created per call.
			' Without this, every frame would leave GDI+ handles to the finalizer.
			myPen.Dispose()
			myPen02.Dispose()
			myFont_04.Dispose()
			myBrush_04.Dispose()
			myPen_LifeBar.Dispose()
			myPen_LifeBar_Jiki.Dispose()
			myFont_06.Dispose()
			myBrush_06.Dispose()
			myPen_LongBar.Dispose()
			myPen_LongBar_Run.Dispose()
			myFont_07.Dispose()
			myBrush_07.Dispose()

		End If


		' This has the same geometry as block 1 but uses OrangeRed, and its progress run stays
		' Yellow so it stands out on the OrangeRed track.
		If m_Jiki_No = 2 Then

			Dim Cnt_x2 As Integer = 20

			Dim myPen02 As New Pen(Color.OrangeRed, 2)
			g.DrawEllipse(myPen02, 15, 25 + Cnt_x2, 110, 110)
			g.DrawEllipse(myPen02, 20, 30 + Cnt_x2, 100, 100)
			Dim myPen02_02 As New Pen(Color.OrangeRed, 10)
			g.DrawEllipse(myPen02_02, 30, 40 + Cnt_x2, 80, 80)

			g.DrawLine(myPen02, 70, 80 + Cnt_x2, CSng(70 + 50 * System.Math.Cos(1.5 * System.Math.PI + 18 * ch_Jiki1_1_BonBon_Cnt * System.Math.PI / 180)), CSng(80 + Cnt_x2 + 50 * System.Math.Sin(1.5 * System.Math.PI + 18 * ch_Jiki1_1_BonBon_Cnt * System.Math.PI / 180)))


			Dim myFont_04 As New Font("Geneva", 12, FontStyle.Bold)
			Dim myBrush_04 As New SolidBrush(Color.OrangeRed)
			Dim myPoint_04 As New Point(130, 50 + Cnt_x2)
			g.DrawString("JIKI LIFE", myFont_04, myBrush_04, myPoint_04)

			Dim myPen_LifeBar As New Pen(Color.DarkOrange, 16)
			g.DrawLine(myPen_LifeBar, 130, 80 + Cnt_x2, 250, 80 + Cnt_x2)
			Dim myPen_LifeBar_Jiki As New Pen(Color.OrangeRed, 16)
			g.DrawLine(myPen_LifeBar_Jiki, 130, 80 + Cnt_x2, CSng(250 - 1.5 * ch_Jiki1_1_BonBon_Cnt), 80 + Cnt_x2)

			Dim myFont_06 As New Font("Geneva", 12, FontStyle.Bold)
			Dim myBrush_06 As New SolidBrush(Color.OrangeRed)
			Dim myPoint_06 As New Point(330, 50 + Cnt_x2)
			g.DrawString("GAME TIME", myFont_06, myBrush_06, myPoint_06)

			Dim myPen_LongBar As New Pen(Color.OrangeRed, 12)
			g.DrawLine(myPen_LongBar, 320, 80 + Cnt_x2, 650, 80 + Cnt_x2)
			Dim myPen_LongBar_Run As New Pen(Color.Yellow, 4)
			g.DrawLine(myPen_LongBar_Run, 330, 80 + Cnt_x2, CSng(330 + 0.01 * m_GameTime), 80 + Cnt_x2)

			Dim myFont_07 As New Font("Geneva", 10, FontStyle.Bold)
			Dim myBrush_07 As New SolidBrush(Color.OrangeRed)
			Dim myPoint_07 As New Point(330, 90 + Cnt_x2)
			g.DrawString("PROCESS", myFont_07, myBrush_07, myPoint_07)
			myPen02.Dispose()
			myPen02_02.Dispose()
			myFont_04.Dispose()
			myBrush_04.Dispose()
			myPen_LifeBar.Dispose()
			myPen_LifeBar_Jiki.Dispose()
			myFont_06.Dispose()
			myBrush_06.Dispose()
			myPen_LongBar.Dispose()
			myPen_LongBar_Run.Dispose()
			myFont_07.Dispose()
			myBrush_07.Dispose()

		End If

		' This uses the same geometry in Cyan, with a Blue life track and a Violet time track.
		If m_Jiki_No = 3 Then

			Dim Cnt_x2 As Integer = 20

			Dim myPen03 As New Pen(Color.Cyan, 2)
			g.DrawEllipse(myPen03, 15, 25 + Cnt_x2, 110, 110)
			g.DrawEllipse(myPen03, 20, 30 + Cnt_x2, 100, 100)
			Dim myPen03_03 As New Pen(Color.Cyan, 10)
			g.DrawEllipse(myPen03_03, 30, 40 + Cnt_x2, 80, 80)

			g.DrawLine(myPen03, 70, 80 + Cnt_x2, CSng(70 + 50 * System.Math.Cos(1.5 * System.Math.PI + 18 * ch_Jiki1_1_BonBon_Cnt * System.Math.PI / 180)), CSng(80 + Cnt_x2 + 50 * System.Math.Sin(1.5 * System.Math.PI + 18 * ch_Jiki1_1_BonBon_Cnt * System.Math.PI / 180)))


			Dim myFont_04 As New Font("Geneva", 12, FontStyle.Bold)
			Dim myBrush_04 As New SolidBrush(Color.Cyan)
			Dim myPoint_04 As New Point(130, 50 + Cnt_x2)
			g.DrawString("JIKI LIFE", myFont_04, myBrush_04, myPoint_04)

			Dim myPen_LifeBar As New Pen(Color.Blue, 16)
			g.DrawLine(myPen_LifeBar, 130, 80 + Cnt_x2, 250, 80 + Cnt_x2)
			Dim myPen_LifeBar_Jiki As New Pen(Color.Cyan, 16)
			g.DrawLine(myPen_LifeBar_Jiki, 130, 80 + Cnt_x2, CSng(250 - 1.5 * ch_Jiki1_1_BonBon_Cnt), 80 + Cnt_x2)

			Dim myFont_06 As New Font("Geneva", 12, FontStyle.Bold)
			Dim myBrush_06 As New SolidBrush(Color.Cyan)
			Dim myPoint_06 As New Point(330, 50 + Cnt_x2)
			g.DrawString("GAME TIME", myFont_06, myBrush_06, myPoint_06)

			Dim myPen_LongBar As New Pen(Color.Violet, 12)
			g.DrawLine(myPen_LongBar, 320, 80 + Cnt_x2, 650, 80 + Cnt_x2)
			Dim myPen_LongBar_Run As New Pen(Color.Cyan, 4)
			g.DrawLine(myPen_LongBar_Run, 330, 80 + Cnt_x2, CSng(330 + 0.01 * m_GameTime), 80 + Cnt_x2)

			Dim myFont_07 As New Font("Geneva", 10, FontStyle.Bold)
			Dim myBrush_07 As New SolidBrush(Color.Cyan)
			Dim myPoint_07 As New Point(330, 90 + Cnt_x2)
			g.DrawString("PROCESS", myFont_07, myBrush_07, myPoint_07)
			myPen03.Dispose()
			myPen03_03.Dispose()
			myFont_04.Dispose()
			myBrush_04.Dispose()
			myPen_LifeBar.Dispose()
			myPen_LifeBar_Jiki.Dispose()
			myFont_06.Dispose()
			myBrush_06.Dispose()
			myPen_LongBar.Dispose()
			myPen_LongBar_Run.Dispose()
			myFont_07.Dispose()
			myBrush_07.Dispose()

		End If


		' The lower bars use fixed coordinates without the Cnt_x2 offset and are drawn for every
		' m_Jiki_No.
		Dim myFont_01 As New Font("Geneva", 10, FontStyle.Bold)
		Dim myBrush_01 As New SolidBrush(Color.Yellow)
		Dim myPoint_01 As New Point(200, 650)
		' Str puts a leading space before non-negative numbers, so the label shows two spaces
		' after the colon.
		g.DrawString("SHOT : " & Str(ch_Jiki1_1_Shot1_1_Py_St), myFont_01, myBrush_01, myPoint_01)

		Dim myPen01 As New Pen(Color.Red, 16)
		g.DrawLine(myPen01, 200, 680, 396, 680)
		Dim myPen02_00 As New Pen(Color.Yellow, 16)
		' The bar grows 2 pixels per unit from x 200, and the red track ends at 396, so a value of
		' 98 fills it. For example, a value of 30 ends the bar at 260.
		g.DrawLine(myPen02_00, 200, 680, 200 + 2 * ch_Jiki1_1_Shot1_1_Py_St, 680)


		Dim myFont_03 As New Font("Geneva", 10, FontStyle.Bold)
		Dim myBrush_03 As New SolidBrush(Color.Yellow)
		Dim myPoint_03 As New Point(470, 650)
		g.DrawString("BladeCircle : " & Str(ch_Jiki1_1_BonBon_Cnt), myFont_03, myBrush_03, myPoint_03)
		Dim myPen03_00 As New Pen(Color.Magenta, 16)
		g.DrawLine(myPen03_00, 470, 680, 470 + 120, 680)

		Dim myPen04 As New Pen(Color.Yellow, 16)
		' This makes a rise-and-fall bar. For counts 0–10 it grows 12 pixels per step to a full
		' 120. At 11 it is full again and then shrinks, so 20 ends at 482. Counts outside 0–20
		' leave only the magenta track.
		If ch_Jiki1_1_BonBon_Cnt >= 0 And ch_Jiki1_1_BonBon_Cnt <= 10 Then
			g.DrawLine(myPen04, 470, 680, 470 + 12 * ch_Jiki1_1_BonBon_Cnt, 680)
		End If
		If ch_Jiki1_1_BonBon_Cnt >= 11 And ch_Jiki1_1_BonBon_Cnt <= 20 Then
			g.DrawLine(myPen04, 470, 680, 590 - 12 * (ch_Jiki1_1_BonBon_Cnt - 11), 680)
		End If

		Dim myFont_04_00 As New Font("Geneva", 12, FontStyle.Bold)
		Dim myBrush_04_00 As New SolidBrush(Color.Yellow)
		Dim myPoint_04_00 As New Point(1000, 650)

		' The red track (990–1190, 24 wide) frames the thinner explosion bar, which starts at
		' 1000.
		Dim myPen_Teki_LifeBar As New Pen(Color.Red, 24)
		g.DrawLine(myPen_Teki_LifeBar, 990, 680, 990 + 200, 680)
		Dim myPen_Teki_LifeBar_Bakuhatu As New Pen(Color.Magenta, 16)
		' The loop visits indices 0 through ch_Teki1_1_MAX, so the array needs at least
		' ch_Teki1_1_MAX + 1 elements. Every index draws at the same spot, so bars from later
		' indices overlay earlier ones, and the label is redrawn on each pass.
		For A01 As Integer = 0 To ch_Teki1_1_MAX

			g.DrawString("BAKUHATU", myFont_04_00, myBrush_04_00, myPoint_04_00)

			' The bar moves 18 pixels per step. A count of 10 and a count of 11 both end at 1180,
			' and a count of 20 ends at 1018, tracing the same rise and fall as the BladeCircle
			' bar.
			If ch_Teki1_1_BonBon_Cnt(A01) >= 0 And ch_Teki1_1_BonBon_Cnt(A01) <= 10 Then
				g.DrawLine(myPen_Teki_LifeBar_Bakuhatu, 1000, 680, 1000 + 18 * ch_Teki1_1_BonBon_Cnt(A01), 680)
			End If
			If ch_Teki1_1_BonBon_Cnt(A01) >= 11 And ch_Teki1_1_BonBon_Cnt(A01) <= 20 Then
				g.DrawLine(myPen_Teki_LifeBar_Bakuhatu, 1000, 680, 1180 - 18 * (ch_Teki1_1_BonBon_Cnt(A01) - 11), 680)
			End If

		Next A01
		myFont_01.Dispose()
		myBrush_01.Dispose()
		myPen01.Dispose()
		myPen02_00.Dispose()
		myFont_03.Dispose()
		myBrush_03.Dispose()
		myPen03_00.Dispose()
		myPen04.Dispose()
		myFont_04_00.Dispose()
		myBrush_04_00.Dispose()
		myPen_Teki_LifeBar.Dispose()
		myPen_Teki_LifeBar_Bakuhatu.Dispose()
		' The Graphics is released last, after every draw call that uses it.
		g.Dispose()

	End Sub



	''' <summary>
	''' Writes m_Jiki_Suu at (52, 26) in a 6-point font colored by m_Jiki_No. Unlike the gauge
	''' method it has no game-time or m_Gage_On check, and for other m_Jiki_No values it only
	''' creates and disposes the Graphics.
	''' </summary>
	Public Sub Draw_Ptn_JikiSuu1_1_1(ByVal CanvasWork As Bitmap)
		Dim g As Graphics = Graphics.FromImage(CanvasWork)

		If m_Jiki_No = 1 Then

			Dim myFont_01 As New Font("Geneva", 6, FontStyle.Bold)
			Dim myBrush_01 As New SolidBrush(Color.Yellow)
			Dim myPoint_01 As New Point(52, 26)
			' As above, Str adds a leading space for non-negative values.
			g.DrawString("JIKI SUU : ▶ * " & Str(m_Jiki_Suu), myFont_01, myBrush_01, myPoint_01)
			myFont_01.Dispose()
			myBrush_01.Dispose()

		End If

		If m_Jiki_No = 2 Then

			Dim myFont_01 As New Font("Geneva", 6, FontStyle.Bold)
			Dim myBrush_01 As New SolidBrush(Color.OrangeRed)
			Dim myPoint_01 As New Point(52, 26)
			g.DrawString("JIKI SUU : ▶ * " & Str(m_Jiki_Suu), myFont_01, myBrush_01, myPoint_01)
			myFont_01.Dispose()
			myBrush_01.Dispose()

		End If

		If m_Jiki_No = 3 Then

			Dim myFont_01 As New Font("Geneva", 6, FontStyle.Bold)
			Dim myBrush_01 As New SolidBrush(Color.Cyan)
			Dim myPoint_01 As New Point(52, 26)
			g.DrawString("JIKI SUU : ▶ * " & Str(m_Jiki_Suu), myFont_01, myBrush_01, myPoint_01)
			myFont_01.Dispose()
			myBrush_01.Dispose()

		End If
		' The Graphics is disposed on every path, including when no block matched.
		g.Dispose()

	End Sub

#End Region
End Class
