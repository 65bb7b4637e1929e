' Renders one frame of a timed credits sequence onto a caller-supplied bitmap, driven by the
' shared counters m_GameTime and m_Back_No. m_Jiki_No picks the text colour and which Draw_Kz_Stf
' routine and image run. Each call paints a black field with two side-by-side copies of a
' background image, then DisplayTeki1_1's output, then the scrolling text block, then two timed
' picture overlays through Draw_2DTextCg1_1_1, so later steps land on top. The text block's
' position lives in the ch_StaffRoll1_1 fields: it is reset one game-time step before scrolling
' starts and moved up one pixel on every call inside the scroll window.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Each call produces one frame, and nothing is drawn unless m_Back_No is between 1 and 7
	''' inclusive. Every later step also depends on m_GameTime, and the windows are nested: the
	''' background runs 10601–18230 and encloses the roll (10700–15000) and both overlays
	''' (17801–18000 and 18011–18210). Moving one window without the others changes what shows under
	''' what.
	''' </summary>
	Public Sub DrawStaffRoll1_1_1(ByVal CanvasWork As Bitmap)
		'ÉXÉyÅ[ÉVÅ[±ÇéƒÇ∑âÊñ ÂËídìd(åªç›Ç÷ÇÃâ¡éZ)
		'ÇêÊÇ…èàóù
		If m_Back_No >= 1 And m_Back_No <= 7 Then
			' This is the widest window, so the black field and background sit under every other
			' layer drawn here. From 10601 to 10699 only the background and DisplayTeki1_1 appear,
			' and after the second overlay ends at 18210 the background alone runs for 20 more
			' steps.
			If m_GameTime >= 10601 And m_GameTime <= 18230 Then
				Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
					' The black fill clears whatever the canvas held before, so any gap the
					' background images do not cover shows black instead of an earlier frame.
					g.FillRectangle(System.Drawing.Brushes.Black, 0, 0, B1280, B720)
					' Two copies of the same image are drawn B1280 apart horizontally, so as
					' ch_Back0_0_0_Px moves between -B1280 and 0 the second copy fills the area
					' the first one leaves. With Px = -300, the first copy covers x from -300 to
					' B1280-300 and the second begins exactly where it ends.
					g.DrawImage(PicAmi4_0_0.Image, ch_Back0_0_0_Px, ch_Back0_0_0_Py, B1280, B720) '4:0:0
					g.DrawImage(PicAmi4_0_0.Image, ch_Back0_0_0_Px + B1280, ch_Back0_0_0_Py, B1280, B720) '4:0:0
				End Using

				' Called after the background is drawn, so whatever it draws appears over the
				' background and under the credits text.
				DisplayTeki1_1(CanvasWork)

			End If
			' The reset happens on the step just before the scroll window opens at 10700, so the
			' first scrolled frame starts from a known position rather than wherever an earlier
			' run left it. The test is an exact match, so if m_GameTime ever skips 10699 the old
			' position is kept.
			If m_GameTime = 10699 Then
				' x 390 stays fixed for the whole roll because Px is never moved. y 820 is the top
				' of the first line, and each later line sits a multiple of 160 below it.
				ch_StaffRoll1_1_Px = 390                            'cStcY
				ch_StaffRoll1_1_Py = 820                            'cStcY
				ch_StaffRoll1_1_Dx = 0                              'cStcY
				ch_StaffRoll1_1_Dy = 0                              'cStcY
			End If
			' Worked timing, assuming one call per game-time step and no other writer of Py: at
			' time t the block is drawn at Py = 820 - (t - 10700), so 10700 draws at 820, 11520 at
			' 0, and 15000 at -3480. The last credit line, offset 1920, has its top reach y = 0 at
			' Py = -1920, which is time 13440. After that the text is drawn above the canvas.
			If m_GameTime >= 10700 And m_GameTime <= 15000 Then
				' A fresh generator is made on each call and feeds the shake offsets below. Each
				' offset is Next(10) - Next(10), so it ranges from -9 to +9 on each axis, with 0
				' the most likely value.
				Dim Rnd1 As New System.Random

				' The three roll variants draw the same lines at the same offsets and differ only
				' in their Draw_Kz_Stf routine, image and brush colour. An m_Jiki_No outside 1 to
				' 3 draws no text, yet Py still moves at the end of the block.
				If m_Jiki_No = 1 Then
					'Çdå≥î
					Draw_Kz_Stf1_0(CanvasWork, PicKz_Stf_1_0.Image)
					' Draw_Kz_Stf1_0 has already run on the canvas, so text drawn from here on
					' lands on top of its output.
					Dim f As System.Drawing.Font = New System.Drawing.Font("Geneva", 11, System.Drawing.FontStyle.Bold)
					Dim f2 As System.Drawing.Font = New System.Drawing.Font("Geneva", 12, System.Drawing.FontStyle.Bold)
					Dim textBrush As New System.Drawing.SolidBrush(System.Drawing.Color.Yellow)
					' This Graphics is not in a Using block, so it is released only by the
					' explicit Dispose calls at the end of the branch, along with the fonts and
					' brush.
					Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)

					' Credit line k is drawn at Py + 160*k and shakes only while that position
					' lies between 160 and 320, which is why each test's range is the previous one
					' shifted down by 160. For example, at Py = 100 only the Programing line at y
					' = 260 shakes, while STAFF ROLL at y = 100 and the CG line at y = 420 stay
					' still. At a shared bound such as Py = 160, two neighbouring lines shake at
					' once.
					If ch_StaffRoll1_1_Py >= 160 And ch_StaffRoll1_1_Py <= 320 Then
						Dim p1 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("STAFF ROLL", f, textBrush, p1)
					Else
						' Outside its shake band a line is placed exactly, so its only motion is
						' the steady one-pixel-per-call scroll.
						Dim p1 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py)
						g.DrawString("STAFF ROLL", f, textBrush, p1)
					End If

					If ch_StaffRoll1_1_Py >= 0 And ch_StaffRoll1_1_Py <= 160 Then
						Dim p2 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 160 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Programing   K. Morgan", f, textBrush, p2)
					Else
						Dim p2 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 160)
						g.DrawString("Programing   K. Morgan", f, textBrush, p2)
					End If

					If ch_StaffRoll1_1_Py >= -160 And ch_StaffRoll1_1_Py <= 0 Then
						Dim p3 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 320 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("CG   Kenneth Morgan", f, textBrush, p3)
					Else
						Dim p3 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 320)
						g.DrawString("CG   Kenneth Morgan", f, textBrush, p3)
					End If

					If ch_StaffRoll1_1_Py >= -320 And ch_StaffRoll1_1_Py <= -160 Then
						Dim p5 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 480 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("BGM  Nora Vale", f, textBrush, p5)
					Else
						Dim p5 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 480)
						g.DrawString("BGM  Nora Vale", f, textBrush, p5)
					End If

					If ch_StaffRoll1_1_Py >= -480 And ch_StaffRoll1_1_Py <= -320 Then
						Dim p10 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 640 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Produce  Owen Brook", f, textBrush, p10)
					Else
						Dim p10 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 640)
						g.DrawString("Produce  Owen Brook", f, textBrush, p10)
					End If

					If ch_StaffRoll1_1_Py >= -640 And ch_StaffRoll1_1_Py <= -480 Then
						Dim p16 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 800 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Text  Mirel", f, textBrush, p16)
					Else
						Dim p16 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 800)
						g.DrawString("Text  Mirel", f, textBrush, p16)
					End If

					If ch_StaffRoll1_1_Py >= -800 And ch_StaffRoll1_1_Py <= -640 Then
						Dim p17 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 960 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Test Play   Sable Finch", f, textBrush, p17)
					Else
						Dim p17 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 960)
						g.DrawString("Test Play   Sable Finch", f, textBrush, p17)
					End If

					If ch_StaffRoll1_1_Py >= -960 And ch_StaffRoll1_1_Py <= -800 Then
						Dim p18 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 1120 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Hp  STARGLIDE GAME WORLD", f, textBrush, p18)
					Else
						Dim p18 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1120)
						g.DrawString("Hp  STARGLIDE GAME WORLD", f, textBrush, p18)
					End If

					If ch_StaffRoll1_1_Py >= -1120 And ch_StaffRoll1_1_Py <= -960 Then
						' The offset here is the field B1280 rather than a literal, so this line's
						' position and its shake band depend on that field's value.
						Dim p19 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + B1280 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Hp  STARGLIDE STG COM", f, textBrush, p19)
					Else
						Dim p19 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + B1280)
						g.DrawString("Hp  STARGLIDE STG COM", f, textBrush, p19)
					End If

					If ch_StaffRoll1_1_Py >= -1280 And ch_StaffRoll1_1_Py <= -1120 Then
						Dim p20 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 1440 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Hp  ONLINE SABLE FINCH RHYTHM", f, textBrush, p20)
					Else
						Dim p20 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1440)
						g.DrawString("Hp  ONLINE SABLE FINCH RHYTHM", f, textBrush, p20)
					End If

					If ch_StaffRoll1_1_Py >= -1440 And ch_StaffRoll1_1_Py <= -1280 Then
						Dim p21 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 1600 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Blog  STARGLIDE BLOG", f, textBrush, p21)
					Else
						Dim p21 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1600)
						g.DrawString("Blog  STARGLIDE BLOG", f, textBrush, p21)
					End If

					If ch_StaffRoll1_1_Py >= -1600 And ch_StaffRoll1_1_Py <= -1440 Then
						Dim p22 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 1760 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Ci-en  STARGLIDE", f, textBrush, p22)
					Else
						Dim p22 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1760)
						g.DrawString("Ci-en  STARGLIDE", f, textBrush, p22)
					End If

					' The last line has offset 1920, so it shakes for Py from -1760 to -1600 and
					' is the last line to leave the top.
					If ch_StaffRoll1_1_Py >= -1760 And ch_StaffRoll1_1_Py <= -1600 Then
						Dim p23 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 1920 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("(c)2025  STARGLIDE", f, textBrush, p23)
					Else
						Dim p23 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1920)
						g.DrawString("(c)2025  STARGLIDE", f, textBrush, p23)
					End If
					' Releases the GDI+ objects made for this call, since every call allocates new
					' ones.
					f.Dispose()
					f2.Dispose()
					textBrush.Dispose()
					g.Dispose()
				End If

				' Same layout as the first variant, with an OrangeRed brush and the Draw_Kz_Stf2_0
				' routine. Any change to the line offsets or shake bands has to be repeated in all
				' three branches to keep them matching.
				If m_Jiki_No = 2 Then
					'Ç`å≥î
					Draw_Kz_Stf2_0(CanvasWork, PicKz_Stf_2_0.Image)
					Dim f As System.Drawing.Font = New System.Drawing.Font("Geneva", 11, System.Drawing.FontStyle.Bold)
					Dim f2 As System.Drawing.Font = New System.Drawing.Font("Geneva", 12, System.Drawing.FontStyle.Bold)
					Dim textBrush As New System.Drawing.SolidBrush(System.Drawing.Color.OrangeRed)
					Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)

					If ch_StaffRoll1_1_Py >= 160 And ch_StaffRoll1_1_Py <= 320 Then
						Dim p1 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("STAFF ROLL", f, textBrush, p1)
					Else
						Dim p1 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py)
						g.DrawString("STAFF ROLL", f, textBrush, p1)
					End If

					If ch_StaffRoll1_1_Py >= 0 And ch_StaffRoll1_1_Py <= 160 Then
						Dim p2 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 160 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Programing   K. Morgan", f, textBrush, p2)
					Else
						Dim p2 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 160)
						g.DrawString("Programing   K. Morgan", f, textBrush, p2)
					End If

					If ch_StaffRoll1_1_Py >= -160 And ch_StaffRoll1_1_Py <= 0 Then
						Dim p3 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 320 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("CG   Kenneth Morgan", f, textBrush, p3)
					Else
						Dim p3 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 320)
						g.DrawString("CG   Kenneth Morgan", f, textBrush, p3)
					End If

					If ch_StaffRoll1_1_Py >= -320 And ch_StaffRoll1_1_Py <= -160 Then
						Dim p5 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 480 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("BGM  Nora Vale", f, textBrush, p5)
					Else
						Dim p5 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 480)
						g.DrawString("BGM  Nora Vale", f, textBrush, p5)
					End If

					If ch_StaffRoll1_1_Py >= -480 And ch_StaffRoll1_1_Py <= -320 Then
						Dim p11 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 640 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Produce  Owen Brook", f, textBrush, p11)
					Else
						Dim p11 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 640)
						g.DrawString("Produce  Owen Brook", f, textBrush, p11)
					End If

					If ch_StaffRoll1_1_Py >= -640 And ch_StaffRoll1_1_Py <= -480 Then
						Dim p16 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 800 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Text  Mirel", f, textBrush, p16)
					Else
						Dim p16 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 800)
						g.DrawString("Text  Mirel", f, textBrush, p16)
					End If

					If ch_StaffRoll1_1_Py >= -800 And ch_StaffRoll1_1_Py <= -640 Then
						Dim p17 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 960 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Test Play   Sable Finch", f, textBrush, p17)
					Else
						Dim p17 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 960)
						g.DrawString("Test Play   Sable Finch", f, textBrush, p17)
					End If

					If ch_StaffRoll1_1_Py >= -960 And ch_StaffRoll1_1_Py <= -800 Then
						Dim p18 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 1120 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Hp  STARGLIDE GAME WORLD", f, textBrush, p18)
					Else
						Dim p18 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1120)
						g.DrawString("Hp  STARGLIDE GAME WORLD", f, textBrush, p18)
					End If

					If ch_StaffRoll1_1_Py >= -1120 And ch_StaffRoll1_1_Py <= -960 Then
						Dim p19 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + B1280 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Hp  STARGLIDE STG COM", f, textBrush, p19)
					Else
						Dim p19 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + B1280)
						g.DrawString("Hp  STARGLIDE STG COM", f, textBrush, p19)
					End If

					If ch_StaffRoll1_1_Py >= -1280 And ch_StaffRoll1_1_Py <= -1120 Then
						Dim p20 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 1440 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Hp  ONLINE SABLE FINCH RHYTHM", f, textBrush, p20)
					Else
						Dim p20 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1440)
						g.DrawString("Hp  ONLINE SABLE FINCH RHYTHM", f, textBrush, p20)
					End If

					If ch_StaffRoll1_1_Py >= -1440 And ch_StaffRoll1_1_Py <= -1280 Then
						Dim p21 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 1600 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Blog  STARGLIDE BLOG", f, textBrush, p21)
					Else
						Dim p21 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1600)
						g.DrawString("Blog  STARGLIDE BLOG", f, textBrush, p21)
					End If

					If ch_StaffRoll1_1_Py >= -1600 And ch_StaffRoll1_1_Py <= -1440 Then
						Dim p22 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 1760 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Ci-en  STARGLIDE", f, textBrush, p22)
					Else
						Dim p22 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1760)
						g.DrawString("Ci-en  STARGLIDE", f, textBrush, p22)
					End If

					If ch_StaffRoll1_1_Py >= -1760 And ch_StaffRoll1_1_Py <= -1600 Then
						Dim p23 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 1920 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("(c)2025  STARGLIDE", f, textBrush, p23)
					Else
						Dim p23 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1920)
						g.DrawString("(c)2025  STARGLIDE", f, textBrush, p23)
					End If

					f.Dispose()
					f2.Dispose()
					textBrush.Dispose()
					g.Dispose()
				End If
				' Third variant, with a Cyan brush and Draw_Kz_Stf3_0, otherwise identical in
				' text, offsets and shake bands.
				If m_Jiki_No = 3 Then
					'Ç`å≥î
					Draw_Kz_Stf3_0(CanvasWork, PicKz_Stf_3_0.Image)
					Dim f As System.Drawing.Font = New System.Drawing.Font("Geneva", 11, System.Drawing.FontStyle.Bold)
					Dim f2 As System.Drawing.Font = New System.Drawing.Font("Geneva", 12, System.Drawing.FontStyle.Bold)
					Dim textBrush As New System.Drawing.SolidBrush(System.Drawing.Color.Cyan)
					Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(CanvasWork)
					If ch_StaffRoll1_1_Py >= 160 And ch_StaffRoll1_1_Py <= 320 Then
						Dim p1 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("STAFF ROLL", f, textBrush, p1)
					Else
						Dim p1 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py)
						g.DrawString("STAFF ROLL", f, textBrush, p1)
					End If

					If ch_StaffRoll1_1_Py >= 0 And ch_StaffRoll1_1_Py <= 160 Then
						Dim p2 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 160 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Programing   K. Morgan", f, textBrush, p2)
					Else
						Dim p2 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 160)
						g.DrawString("Programing   K. Morgan", f, textBrush, p2)
					End If

					If ch_StaffRoll1_1_Py >= -160 And ch_StaffRoll1_1_Py <= 0 Then
						Dim p3 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 320 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("CG   Kenneth Morgan", f, textBrush, p3)
					Else
						Dim p3 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 320)
						g.DrawString("CG   Kenneth Morgan", f, textBrush, p3)
					End If

					If ch_StaffRoll1_1_Py >= -320 And ch_StaffRoll1_1_Py <= -160 Then
						Dim p5 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 480 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("BGM  Nora Vale", f, textBrush, p5)
					Else
						Dim p5 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 480)
						g.DrawString("BGM  Nora Vale", f, textBrush, p5)
					End If

					If ch_StaffRoll1_1_Py >= -480 And ch_StaffRoll1_1_Py <= -320 Then
						Dim p12 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 640 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Produce  Owen Brook", f, textBrush, p12)
					Else
						Dim p12 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 640)
						g.DrawString("Produce  Owen Brook", f, textBrush, p12)
					End If

					If ch_StaffRoll1_1_Py >= -640 And ch_StaffRoll1_1_Py <= -480 Then
						Dim p16 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 800 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Text  Mirel", f, textBrush, p16)
					Else
						Dim p16 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 800)
						g.DrawString("Text  Mirel", f, textBrush, p16)
					End If

					If ch_StaffRoll1_1_Py >= -800 And ch_StaffRoll1_1_Py <= -640 Then
						Dim p17 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 960 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Test Play   Sable Finch", f, textBrush, p17)
					Else
						Dim p17 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 960)
						g.DrawString("Test Play   Sable Finch", f, textBrush, p17)
					End If

					If ch_StaffRoll1_1_Py >= -960 And ch_StaffRoll1_1_Py <= -800 Then
						Dim p18 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 1120 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Hp  STARGLIDE GAME WORLD", f, textBrush, p18)
					Else
						Dim p18 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1120)
						g.DrawString("Hp  STARGLIDE GAME WORLD", f, textBrush, p18)
					End If

					If ch_StaffRoll1_1_Py >= -1120 And ch_StaffRoll1_1_Py <= -960 Then
						Dim p19 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + B1280 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Hp  STARGLIDE STG COM", f, textBrush, p19)
					Else
						Dim p19 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + B1280)
						g.DrawString("Hp  STARGLIDE STG COM", f, textBrush, p19)
					End If

					If ch_StaffRoll1_1_Py >= -1280 And ch_StaffRoll1_1_Py <= -1120 Then
						Dim p20 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 1440 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Hp  ONLINE SABLE FINCH RHYTHM", f, textBrush, p20)
					Else
						Dim p20 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1440)
						g.DrawString("Hp  ONLINE SABLE FINCH RHYTHM", f, textBrush, p20)
					End If

					If ch_StaffRoll1_1_Py >= -1440 And ch_StaffRoll1_1_Py <= -1280 Then
						Dim p21 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 1600 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Blog  STARGLIDE BLOG", f, textBrush, p21)
					Else
						Dim p21 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1600)
						g.DrawString("Blog  STARGLIDE BLOG", f, textBrush, p21)
					End If

					If ch_StaffRoll1_1_Py >= -1600 And ch_StaffRoll1_1_Py <= -1440 Then
						Dim p22 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 1760 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("Ci-en  STARGLIDE", f, textBrush, p22)
					Else
						Dim p22 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1760)
						g.DrawString("Ci-en  STARGLIDE", f, textBrush, p22)
					End If

					If ch_StaffRoll1_1_Py >= -1760 And ch_StaffRoll1_1_Py <= -1600 Then
						Dim p23 As New System.Drawing.Point(ch_StaffRoll1_1_Px + Rnd1.Next(10) - Rnd1.Next(10), ch_StaffRoll1_1_Py + 1920 + Rnd1.Next(10) - Rnd1.Next(10))
						g.DrawString("(c)2025  STARGLIDE", f, textBrush, p23)
					Else
						Dim p23 As New System.Drawing.Point(ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py + 1920)
						g.DrawString("(c)2025  STARGLIDE", f, textBrush, p23)
					End If

					f.Dispose()
					f2.Dispose()
					textBrush.Dispose()
					g.Dispose()
				End If
				' Px is left unchanged, so the roll never drifts sideways; only Py moves.
				ch_StaffRoll1_1_Px += 0                                                                 'ê›íËÅ´ÇRêîÇÃÇÕÇ∏
				' The decrement comes after all drawing, so each call draws at the position
				' reached by the previous call, then moves the block up one pixel for the next.
				ch_StaffRoll1_1_Py -= 1                                                                 'ê›íËÅ´ÇRêîÇÃÇÕÇ∏
			End If
			' The first overlay covers 17801 to 18000, which is 200 steps. The value 17800 passed
			' in is the step just before this window opens, and Draw_2DTextCg1_1_1 receives it as
			' its third argument.
			If m_GameTime >= 17801 And m_GameTime <= 17800 + 200 Then
				'Ar 4:3 Å® > 16:9 1091:909 Å® 350:720
				Draw_2DTextCg1_1_1(CanvasWork, PicTx1_CGOA00.Image, 17800) 'Åöéˆóùå`èû 0729,
			End If

			' The second overlay runs 18011 to 18210 with base 18010: the same 200-step length
			' shifted by 210. This leaves steps 18001 to 18010 with neither overlay drawn.
			If m_GameTime >= 17801 + 210 And m_GameTime <= 17800 + 210 + 200 Then
				'Ar 4:3 Å® > 16:9 1091:909 Å® 350:720
				Draw_2DTextCg1_1_1(CanvasWork, PicTx1_CGCA00.Image, 17800 + 210)
			End If

		End If
	End Sub

End Class
