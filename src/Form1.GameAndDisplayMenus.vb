'ゲーム作成　LFB(Laser Flight Battler

Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	
	
	'Windows フォーム デザイナーで必要です。
	
	Private Sub JikiSuu7ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu7ToolStripMenuItem.Click
		' The handler reads the item's Checked state as it stands when Click runs. If Checked is
		' False, m_Jiki_Suu keeps whatever count it already held, because nothing in this method
		' resets it.
		If JikiSuu7ToolStripMenuItem.Checked = True Then
			m_Jiki_Suu = 7
		End If
		
		' Each of the thirteen other count items is unticked so the group behaves like a set of
		' radio buttons. The clicked item itself is never touched, so its own Checked state
		' decides whether any entry stays ticked. Adding a new count entry means adding a line to
		' this list and to the list in every sibling handler.
		JikiSuu0ToolStripMenuItem.Checked = False
		JikiSuu1ToolStripMenuItem.Checked = False
		JikiSuu2ToolStripMenuItem.Checked = False
		JikiSuu3ToolStripMenuItem.Checked = False
		JikiSuu4ToolStripMenuItem.Checked = False
		JikiSuu5ToolStripMenuItem.Checked = False
		JikiSuu6ToolStripMenuItem.Checked = False
		JikiSuu8ToolStripMenuItem.Checked = False
		JikiSuu9ToolStripMenuItem.Checked = False
		JikiSuu10ToolStripMenuItem.Checked = False
		JikiSuu100ToolStripMenuItem.Checked = False
		JikiSuu1000ToolStripMenuItem.Checked = False
		JikiSuu10000ToolStripMenuItem.Checked = False
		
	End Sub
	
	''' <summary>
	''' This follows the same pattern as the count-7 handler, with 8 as the stored value. The list
	''' below names every count item except this one.
	''' </summary>
	Private Sub JikiSuu8ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu8ToolStripMenuItem.Click
		
		' A click that leaves this item unticked still clears its siblings but keeps the previous
		' m_Jiki_Suu. The menu can then show no count ticked while the last chosen number stays in
		' force.
		If JikiSuu8ToolStripMenuItem.Checked = True Then
			m_Jiki_Suu = 8
		End If
		
		JikiSuu0ToolStripMenuItem.Checked = False
		JikiSuu1ToolStripMenuItem.Checked = False
		JikiSuu2ToolStripMenuItem.Checked = False
		JikiSuu3ToolStripMenuItem.Checked = False
		JikiSuu4ToolStripMenuItem.Checked = False
		JikiSuu5ToolStripMenuItem.Checked = False
		JikiSuu6ToolStripMenuItem.Checked = False
		JikiSuu7ToolStripMenuItem.Checked = False
		JikiSuu9ToolStripMenuItem.Checked = False
		JikiSuu10ToolStripMenuItem.Checked = False
		JikiSuu100ToolStripMenuItem.Checked = False
		JikiSuu1000ToolStripMenuItem.Checked = False
		JikiSuu10000ToolStripMenuItem.Checked = False
		
	End Sub
	
	''' <summary>
	''' This is the same radio-style pattern again, storing 9 in m_Jiki_Suu.
	''' </summary>
	Private Sub JikiSuu9ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu9ToolStripMenuItem.Click
		
		If JikiSuu9ToolStripMenuItem.Checked = True Then
			m_Jiki_Suu = 9
		End If
		
		JikiSuu0ToolStripMenuItem.Checked = False
		JikiSuu1ToolStripMenuItem.Checked = False
		JikiSuu2ToolStripMenuItem.Checked = False
		JikiSuu3ToolStripMenuItem.Checked = False
		JikiSuu4ToolStripMenuItem.Checked = False
		JikiSuu5ToolStripMenuItem.Checked = False
		JikiSuu6ToolStripMenuItem.Checked = False
		JikiSuu7ToolStripMenuItem.Checked = False
		JikiSuu8ToolStripMenuItem.Checked = False
		JikiSuu10ToolStripMenuItem.Checked = False
		JikiSuu100ToolStripMenuItem.Checked = False
		JikiSuu1000ToolStripMenuItem.Checked = False
		JikiSuu10000ToolStripMenuItem.Checked = False
		
	End Sub
	
	''' <summary>
	''' 10 is the last entry in the step-by-one run. Above it the stored values jump to 100, 1000
	''' and 10000.
	''' </summary>
	Private Sub JikiSuu10ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu10ToolStripMenuItem.Click
		
		If JikiSuu10ToolStripMenuItem.Checked = True Then
			m_Jiki_Suu = 10
		End If
		
		JikiSuu0ToolStripMenuItem.Checked = False
		JikiSuu1ToolStripMenuItem.Checked = False
		JikiSuu2ToolStripMenuItem.Checked = False
		JikiSuu3ToolStripMenuItem.Checked = False
		JikiSuu4ToolStripMenuItem.Checked = False
		JikiSuu5ToolStripMenuItem.Checked = False
		JikiSuu6ToolStripMenuItem.Checked = False
		JikiSuu7ToolStripMenuItem.Checked = False
		JikiSuu8ToolStripMenuItem.Checked = False
		JikiSuu9ToolStripMenuItem.Checked = False
		JikiSuu100ToolStripMenuItem.Checked = False
		JikiSuu1000ToolStripMenuItem.Checked = False
		JikiSuu10000ToolStripMenuItem.Checked = False
		
	End Sub
	
	''' <summary>
	''' This stores 100 in m_Jiki_Suu. The sibling list omits only JikiSuu100.
	''' </summary>
	Private Sub JikiSuu100ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu100ToolStripMenuItem.Click
		
		If JikiSuu100ToolStripMenuItem.Checked = True Then
			m_Jiki_Suu = 100
		End If
		
		JikiSuu0ToolStripMenuItem.Checked = False
		JikiSuu1ToolStripMenuItem.Checked = False
		JikiSuu2ToolStripMenuItem.Checked = False
		JikiSuu3ToolStripMenuItem.Checked = False
		JikiSuu4ToolStripMenuItem.Checked = False
		JikiSuu5ToolStripMenuItem.Checked = False
		JikiSuu6ToolStripMenuItem.Checked = False
		JikiSuu7ToolStripMenuItem.Checked = False
		JikiSuu8ToolStripMenuItem.Checked = False
		JikiSuu9ToolStripMenuItem.Checked = False
		JikiSuu10ToolStripMenuItem.Checked = False
		JikiSuu1000ToolStripMenuItem.Checked = False
		JikiSuu10000ToolStripMenuItem.Checked = False
	End Sub
	
	''' <summary>
	''' This stores 1000 in m_Jiki_Suu. The sibling list omits only JikiSuu1000.
	''' </summary>
	Private Sub JikiSuu1000ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu1000ToolStripMenuItem.Click
		
		If JikiSuu1000ToolStripMenuItem.Checked = True Then
			m_Jiki_Suu = 1000
		End If
		
		JikiSuu0ToolStripMenuItem.Checked = False
		JikiSuu1ToolStripMenuItem.Checked = False
		JikiSuu2ToolStripMenuItem.Checked = False
		JikiSuu3ToolStripMenuItem.Checked = False
		JikiSuu4ToolStripMenuItem.Checked = False
		JikiSuu5ToolStripMenuItem.Checked = False
		JikiSuu6ToolStripMenuItem.Checked = False
		JikiSuu7ToolStripMenuItem.Checked = False
		JikiSuu8ToolStripMenuItem.Checked = False
		JikiSuu9ToolStripMenuItem.Checked = False
		JikiSuu10ToolStripMenuItem.Checked = False
		JikiSuu100ToolStripMenuItem.Checked = False
		JikiSuu10000ToolStripMenuItem.Checked = False
		
	End Sub
	
	''' <summary>
	''' 10000 is the largest count any handler here writes into m_Jiki_Suu. Any code that reads
	''' m_Jiki_Suu has to cope with values this large.
	''' </summary>
	Private Sub JikiSuu10000ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JikiSuu10000ToolStripMenuItem.Click
		
		If JikiSuu10000ToolStripMenuItem.Checked = True Then
			m_Jiki_Suu = 10000
		End If
		
		JikiSuu0ToolStripMenuItem.Checked = False
		JikiSuu1ToolStripMenuItem.Checked = False
		JikiSuu2ToolStripMenuItem.Checked = False
		JikiSuu3ToolStripMenuItem.Checked = False
		JikiSuu4ToolStripMenuItem.Checked = False
		JikiSuu5ToolStripMenuItem.Checked = False
		JikiSuu6ToolStripMenuItem.Checked = False
		JikiSuu7ToolStripMenuItem.Checked = False
		JikiSuu8ToolStripMenuItem.Checked = False
		JikiSuu9ToolStripMenuItem.Checked = False
		JikiSuu10ToolStripMenuItem.Checked = False
		JikiSuu100ToolStripMenuItem.Checked = False
		JikiSuu1000ToolStripMenuItem.Checked = False
		
	End Sub
	
	''' <summary>
	''' Close goes through the form's normal closing sequence. Dispose at the end of this class is
	''' called as part of that.
	''' </summary>
	Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
		Me.Close()
	End Sub
	
	''' <summary>
	''' These four scene items (GameStart, StaffRoll, EndCg, CdCg) form one radio-style group. Each
	''' one calls InitData1_1 and then jumps m_GameTime to its own starting point.
	''' </summary>
	Private Sub GameStartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GameStartToolStripMenuItem.Click
		If GameStartToolStripMenuItem.Checked = True Then
			
			' InitData1_1 runs before the two assignments below. Because of that order, m_Back_No
			' and m_GameTime end up with the values set here, whatever InitData1_1 leaves behind.
			InitData1_1()
			
			m_Back_No = 0
			' The game starts at -1600, which is below the 201..8000 window that the background
			' handlers accept. A BackNo click therefore leaves m_Back_No at 0 while m_GameTime is
			' below 201.
			m_GameTime = -1600
			
		End If
		
		' This scene is the only one that sets m_Back_No to 0. The other three scenes all set it
		' to 1.
		EndCgToolStripMenuItem.Checked = False
		CdCgToolStripMenuItem.Checked = False
		StaffRollToolStripMenuItem.Checked = False
		
	End Sub
	
	''' <summary>
	''' Each BackNo item stores its own number (1–7) in m_Back_No. The store happens only when the
	''' item is ticked and m_GameTime is inside the range checked below.
	''' </summary>
	Private Sub BackNo1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackNo1ToolStripMenuItem.Click
		If BackNo1ToolStripMenuItem.Checked = True Then
			' The window runs from 201 to 8000 inclusive. For the scene starts set in this file,
			' 8000 (EndCg) passes. The values -1600 (GameStart), 9000 (CdCg) and 10600 (StaffRoll)
			' fail, so m_Back_No keeps its old value. Because `And` is not short-circuiting, both
			' comparisons are always evaluated, which is harmless for plain numbers.
			If m_GameTime >= 201 And m_GameTime <= 8000 Then
				m_Back_No = 1
			End If
		End If
		
		' The siblings are cleared even when the time check rejected the change. In that case the
		' clicked item can appear ticked while m_Back_No still holds a different number.
		BackNo2ToolStripMenuItem.Checked = False
		BackNo3ToolStripMenuItem.Checked = False
		BackNo4ToolStripMenuItem.Checked = False
		BackNo5ToolStripMenuItem.Checked = False
		BackNo6ToolStripMenuItem.Checked = False
		BackNo7ToolStripMenuItem.Checked = False
		
	End Sub
	
	''' <summary>
	''' This uses the same time window and sibling clearing as BackNo1 and stores 2.
	''' </summary>
	Private Sub BackNo2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackNo2ToolStripMenuItem.Click
		If BackNo2ToolStripMenuItem.Checked = True Then
			If m_GameTime >= 201 And m_GameTime <= 8000 Then
				m_Back_No = 2
			End If
		End If
		
		BackNo1ToolStripMenuItem.Checked = False
		BackNo3ToolStripMenuItem.Checked = False
		BackNo4ToolStripMenuItem.Checked = False
		BackNo5ToolStripMenuItem.Checked = False
		BackNo6ToolStripMenuItem.Checked = False
		BackNo7ToolStripMenuItem.Checked = False
		
	End Sub
	
	Private Sub BackNo3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackNo3ToolStripMenuItem.Click
		If BackNo3ToolStripMenuItem.Checked = True Then
			If m_GameTime >= 201 And m_GameTime <= 8000 Then
				m_Back_No = 3
			End If
		End If
		
		BackNo1ToolStripMenuItem.Checked = False
		BackNo2ToolStripMenuItem.Checked = False
		BackNo4ToolStripMenuItem.Checked = False
		BackNo5ToolStripMenuItem.Checked = False
		BackNo6ToolStripMenuItem.Checked = False
		BackNo7ToolStripMenuItem.Checked = False
		
	End Sub
	
	''' <summary>
	''' This uses the same pattern and stores 4. The condition on the next line must stay identical
	''' across all seven BackNo handlers, or the options would be accepted at different times.
	''' </summary>
	Private Sub BackNo4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackNo4ToolStripMenuItem.Click
		If BackNo4ToolStripMenuItem.Checked = True Then
			If m_GameTime >= 201 And m_GameTime <= 8000 Then
				m_Back_No = 4
			End If
		End If
		
		BackNo1ToolStripMenuItem.Checked = False
		BackNo2ToolStripMenuItem.Checked = False
		BackNo3ToolStripMenuItem.Checked = False
		BackNo5ToolStripMenuItem.Checked = False
		BackNo6ToolStripMenuItem.Checked = False
		BackNo7ToolStripMenuItem.Checked = False
		
	End Sub
	
	Private Sub BackNo5ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackNo5ToolStripMenuItem.Click
		If BackNo5ToolStripMenuItem.Checked = True Then
			If m_GameTime >= 201 And m_GameTime <= 8000 Then
				m_Back_No = 5
			End If
		End If
		
		BackNo1ToolStripMenuItem.Checked = False
		BackNo2ToolStripMenuItem.Checked = False
		BackNo3ToolStripMenuItem.Checked = False
		BackNo4ToolStripMenuItem.Checked = False
		BackNo6ToolStripMenuItem.Checked = False
		BackNo7ToolStripMenuItem.Checked = False
		
	End Sub
	
	Private Sub BackNo6ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackNo6ToolStripMenuItem.Click
		If BackNo6ToolStripMenuItem.Checked = True Then
			If m_GameTime >= 201 And m_GameTime <= 8000 Then
				m_Back_No = 6
			End If
		End If
		
		BackNo1ToolStripMenuItem.Checked = False
		BackNo2ToolStripMenuItem.Checked = False
		BackNo3ToolStripMenuItem.Checked = False
		BackNo4ToolStripMenuItem.Checked = False
		BackNo5ToolStripMenuItem.Checked = False
		BackNo7ToolStripMenuItem.Checked = False
		
	End Sub
	
	''' <summary>
	''' BackNo7 is the highest background number any handler here can store.
	''' </summary>
	Private Sub BackNo7ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackNo7ToolStripMenuItem.Click
		If BackNo7ToolStripMenuItem.Checked = True Then
			If m_GameTime >= 201 And m_GameTime <= 8000 Then
				m_Back_No = 7
			End If
		End If
		
		BackNo1ToolStripMenuItem.Checked = False
		BackNo2ToolStripMenuItem.Checked = False
		BackNo3ToolStripMenuItem.Checked = False
		BackNo4ToolStripMenuItem.Checked = False
		BackNo5ToolStripMenuItem.Checked = False
		BackNo6ToolStripMenuItem.Checked = False
		
	End Sub
	
	''' <summary>
	''' ShotOn and ShotOff form a two-item group that writes 1 or 0 into ch_Jiki1_1_Shot1_1_Py_Ft.
	''' </summary>
	Private Sub ShotOnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShotOnToolStripMenuItem.Click
		If ShotOnToolStripMenuItem.Checked = True Then
			ch_Jiki1_1_Shot1_1_Py_Ft = 1
		End If
		
		' Only the opposite item is cleared. If the click unticks this item, the flag keeps its
		' previous value.
		ShotOffToolStripMenuItem.Checked = False
		
	End Sub
	
	''' <summary>
	''' This is the counterpart of ShotOn and stores 0 when ticked.
	''' </summary>
	Private Sub ShotOffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShotOffToolStripMenuItem.Click
		If ShotOffToolStripMenuItem.Checked = True Then
			ch_Jiki1_1_Shot1_1_Py_Ft = 0
		End If
		
		ShotOnToolStripMenuItem.Checked = False
		
	End Sub
	
	''' <summary>
	''' The mouse play item and the mouse-plus-keyboard item both store 1 in m_Mouse_Play_On, so
	''' nothing in m_Mouse_Play_On tells those two modes apart. Only the keyboard item stores 0.
	''' </summary>
	Private Sub MousePlayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MousePlayToolStripMenuItem.Click
		If MousePlayToolStripMenuItem.Checked = True Then
			m_Mouse_Play_On = 1
		End If
	End Sub
	
	''' <summary>
	''' Unlike the other groups in this file, the three play-mode handlers do not untick each other.
	''' Keeping their checks consistent is left to however the items are set up.
	''' </summary>
	Private Sub KeyboadPlayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeyboadPlayToolStripMenuItem.Click
		If KeyboadPlayToolStripMenuItem.Checked = True Then
			m_Mouse_Play_On = 0
		End If
	End Sub
	
	Private Sub MouseKeyboadPlayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MouseKeyboadPlayToolStripMenuItem.Click
		If MouseKeyboadPlayToolStripMenuItem.Checked = True Then
			m_Mouse_Play_On = 1
		End If
	End Sub
	
	''' <summary>
	''' Sizable shows the window frame and title bar. The screen-size handlers below switch the
	''' border to None without updating these two items, so the ticks here can fall out of step with
	''' the real border.
	''' </summary>
	Private Sub TitleBarOnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TitleBarOnToolStripMenuItem.Click
		If TitleBarOnToolStripMenuItem.Checked = True Then
			Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
		End If
		
		TitleBarOffToolStripMenuItem.Checked = False
		
	End Sub
	
	''' <summary>
	''' With FormBorderStyle.None the window has no title bar, and the user cannot drag or resize it
	''' through the frame.
	''' </summary>
	Private Sub TitleBarOffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TitleBarOffToolStripMenuItem.Click
		If TitleBarOffToolStripMenuItem.Checked = True Then
			Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		End If
		
		TitleBarOnToolStripMenuItem.Checked = False
		
	End Sub
	
	''' <summary>
	''' A sound is restarted only when this item ends up ticked after the click.
	''' </summary>
	Private Sub SoundBgmOnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoundBgmOnToolStripMenuItem.Click
		If SoundBgmOnToolStripMenuItem.Checked = True Then
			' Stopping first means any sound started earlier through My.Computer.Audio is stopped
			' before the loop begins, so at most one sound from this API plays at a time.
			My.Computer.Audio.Stop()
			' BackgroundLoop returns at once and repeats the file until Stop is called. The
			' relative path is resolved against the process's current working directory.
			My.Computer.Audio.Play("sound/bgm01_loop1_f_in_out.wav", AudioPlayMode.BackgroundLoop)
		End If
		
		SoundBgmOffToolStripMenuItem.Checked = False
		
	End Sub
	
	Private Sub SoundBgmOffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoundBgmOffToolStripMenuItem.Click
		If SoundBgmOffToolStripMenuItem.Checked = True Then
			' Stop halts only sound started through My.Computer.Audio, which includes the loop
			' started by SoundBgmOn.
			My.Computer.Audio.Stop()
		End If
		
		SoundBgmOnToolStripMenuItem.Checked = False
		
	End Sub
	
	
	''' <summary>
	''' Each screen-size handler records its option in igs1_1 (1 for the smallest size up to 8 for
	''' the largest), removes the border, and places the window at fixed coordinates. Those
	''' coordinates are literals and are not calculated from the actual display.
	''' </summary>
	Private Sub Screen480270DotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Screen480270DotToolStripMenuItem.Click
		If Screen480270DotToolStripMenuItem.Checked = True Then
			' The nested test compares against the value just stored, so the block runs whenever
			' this item is ticked.
			igs1_1 = 1
			If igs1_1 = 1 Then
				
				Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
				' 443 + 480 + 443 = 1366, so the 480×270 window sits centred across a 1366-wide
				' area. Vertically, 228 + 270 + 228 = 726.
				Me.Left = 443
				Me.Top = 228
				Me.Size = New System.Drawing.Size(480, 270)
				
			End If
			
		End If
		
		Screen640360DotToolStripMenuItem.Checked = False
		Screen800450DotToolStripMenuItem.Checked = False
		Screen1024576DotToolStripMenuItem.Checked = False
		Screen1280720DotToolStripMenuItem.Checked = False
		Screen1366768DotToolStripMenuItem.Checked = False
		Screen1600900DotToolStripMenuItem.Checked = False
		Screen19201080DotToolStripMenuItem.Checked = False
		
	End Sub
	
	Private Sub Screen640360DotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Screen640360DotToolStripMenuItem.Click
		If Screen640360DotToolStripMenuItem.Checked = True Then
			igs1_1 = 2
			If igs1_1 = 2 Then
				
				Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
				' 363 + 640 + 363 = 1366 and 204 + 360 + 204 = 768, so this size is centred within
				' 1366×768.
				Me.Left = 363
				Me.Top = 204
				Me.Size = New System.Drawing.Size(640, 360)
				
			End If
			
		End If
		
		Screen480270DotToolStripMenuItem.Checked = False
		Screen800450DotToolStripMenuItem.Checked = False
		Screen1024576DotToolStripMenuItem.Checked = False
		Screen1280720DotToolStripMenuItem.Checked = False
		Screen1366768DotToolStripMenuItem.Checked = False
		Screen1600900DotToolStripMenuItem.Checked = False
		Screen19201080DotToolStripMenuItem.Checked = False
		
	End Sub
	
	Private Sub Screen800450DotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Screen800450DotToolStripMenuItem.Click
		If Screen800450DotToolStripMenuItem.Checked = True Then
			igs1_1 = 3
			If igs1_1 = 3 Then
				
				Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
				' 283 + 800 + 283 = 1366 and 159 + 450 + 159 = 768, which gives the same centring
				' as the 640×360 option.
				Me.Left = 283
				Me.Top = 159
				Me.Size = New System.Drawing.Size(800, 450)
				
			End If
			
		End If
		
		Screen480270DotToolStripMenuItem.Checked = False
		Screen640360DotToolStripMenuItem.Checked = False
		Screen1024576DotToolStripMenuItem.Checked = False
		Screen1280720DotToolStripMenuItem.Checked = False
		Screen1366768DotToolStripMenuItem.Checked = False
		Screen1600900DotToolStripMenuItem.Checked = False
		Screen19201080DotToolStripMenuItem.Checked = False
		
	End Sub
	
	Private Sub Screen1024576DotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Screen1024576DotToolStripMenuItem.Click
		If Screen1024576DotToolStripMenuItem.Checked = True Then
			igs1_1 = 4
			If igs1_1 = 4 Then
				
				Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
				' 166 + 1024 + 166 = 1356 and 77 + 576 + 77 = 730.
				Me.Left = 166
				Me.Top = 77
				Me.Size = New System.Drawing.Size(1024, 576)
				
			End If
			
		End If
		
		Screen480270DotToolStripMenuItem.Checked = False
		Screen640360DotToolStripMenuItem.Checked = False
		Screen800450DotToolStripMenuItem.Checked = False
		Screen1280720DotToolStripMenuItem.Checked = False
		Screen1366768DotToolStripMenuItem.Checked = False
		Screen1600900DotToolStripMenuItem.Checked = False
		Screen19201080DotToolStripMenuItem.Checked = False
		
	End Sub
	
	Private Sub Screen1280720DotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Screen1280720DotToolStripMenuItem.Click
		If Screen1280720DotToolStripMenuItem.Checked = True Then
			igs1_1 = 5
			If igs1_1 = 5 Then
				
				Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
				Me.Left = 38
				Me.Top = 5
				' Unlike every other size option, the width and height come from B1280 and B720
				' rather than literals. Changing those values changes this option's size, while
				' the placement at (38, 5) stays fixed.
				Me.Size = New System.Drawing.Size(B1280, B720)
				
			End If
			
		End If
		
		Screen480270DotToolStripMenuItem.Checked = False
		Screen640360DotToolStripMenuItem.Checked = False
		Screen800450DotToolStripMenuItem.Checked = False
		Screen1024576DotToolStripMenuItem.Checked = False
		Screen1366768DotToolStripMenuItem.Checked = False
		Screen1600900DotToolStripMenuItem.Checked = False
		Screen19201080DotToolStripMenuItem.Checked = False
		
	End Sub
	
	Private Sub Screen1366768DotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Screen1366768DotToolStripMenuItem.Click
		If Screen1366768DotToolStripMenuItem.Checked = True Then
			igs1_1 = 6
			If igs1_1 = 6 Then
				
				Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
				' From this size upward the window is placed at the top-left corner (0, 0) instead
				' of being offset.
				Me.Left = 0
				Me.Top = 0
				Me.Size = New System.Drawing.Size(1366, 768)
				
			End If
			
		End If
		
		Screen480270DotToolStripMenuItem.Checked = False
		Screen640360DotToolStripMenuItem.Checked = False
		Screen800450DotToolStripMenuItem.Checked = False
		Screen1024576DotToolStripMenuItem.Checked = False
		Screen1280720DotToolStripMenuItem.Checked = False
		Screen1600900DotToolStripMenuItem.Checked = False
		Screen19201080DotToolStripMenuItem.Checked = False
		
	End Sub
	
	Private Sub Screen1600900DotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Screen1600900DotToolStripMenuItem.Click
		If Screen1600900DotToolStripMenuItem.Checked = True Then
			igs1_1 = 7
			If igs1_1 = 7 Then
				
				Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
				Me.Left = 0
				Me.Top = 0
				Me.Size = New System.Drawing.Size(1600, 900)
				
			End If
			
		End If
		
		Screen480270DotToolStripMenuItem.Checked = False
		Screen640360DotToolStripMenuItem.Checked = False
		Screen800450DotToolStripMenuItem.Checked = False
		Screen1024576DotToolStripMenuItem.Checked = False
		Screen1280720DotToolStripMenuItem.Checked = False
		Screen1366768DotToolStripMenuItem.Checked = False
		Screen19201080DotToolStripMenuItem.Checked = False
		
	End Sub
	
	''' <summary>
	''' Option 8 is the largest size and is placed at (0, 0), like options 6 and 7.
	''' </summary>
	Private Sub Screen19201080DotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Screen19201080DotToolStripMenuItem.Click
		If Screen19201080DotToolStripMenuItem.Checked = True Then
			igs1_1 = 8
			If igs1_1 = 8 Then
				
				Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
				Me.Left = 0
				Me.Top = 0
				Me.Size = New System.Drawing.Size(1920, 1080)
				
			End If
			
		End If
		
		Screen480270DotToolStripMenuItem.Checked = False
		Screen640360DotToolStripMenuItem.Checked = False
		Screen800450DotToolStripMenuItem.Checked = False
		Screen1024576DotToolStripMenuItem.Checked = False
		Screen1280720DotToolStripMenuItem.Checked = False
		Screen1366768DotToolStripMenuItem.Checked = False
		Screen1600900DotToolStripMenuItem.Checked = False
		
	End Sub
	
	''' <summary>
	''' The three numbered auto-play items store 1, 2 or 3 in m_AutoPlay_On when ticked and 0 when
	''' unticked, so m_AutoPlay_On is always 0–3 after any of these handlers. For example, clicking
	''' AutoPlay2 while it is already on (so it ends up unticked) leaves m_AutoPlay_On at 0.
	''' </summary>
	Private Sub AutoPlay1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoPlay1ToolStripMenuItem.Click
		If AutoPlay1ToolStripMenuItem.Checked = True Then
			m_AutoPlay_On = 1
		End If
		If AutoPlay1ToolStripMenuItem.Checked = False Then
			m_AutoPlay_On = 0
		End If
		
		' Each numbered item also unticks the Off item, which keeps the four entries radio-like.
		AutoPlay2ToolStripMenuItem.Checked = False
		AutoPlay3ToolStripMenuItem.Checked = False
		AutoPlayOffToolStripMenuItem.Checked = False
		
	End Sub
	
	Private Sub AutoPlay2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoPlay2ToolStripMenuItem.Click
		If AutoPlay2ToolStripMenuItem.Checked = True Then
			m_AutoPlay_On = 2
		End If
		If AutoPlay2ToolStripMenuItem.Checked = False Then
			m_AutoPlay_On = 0
		End If
		
		AutoPlay1ToolStripMenuItem.Checked = False
		AutoPlay3ToolStripMenuItem.Checked = False
		AutoPlayOffToolStripMenuItem.Checked = False
		
	End Sub
	
	Private Sub AutoPlay3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoPlay3ToolStripMenuItem.Click
		If AutoPlay3ToolStripMenuItem.Checked = True Then
			m_AutoPlay_On = 3
		End If
		If AutoPlay3ToolStripMenuItem.Checked = False Then
			m_AutoPlay_On = 0
		End If
		
		AutoPlay1ToolStripMenuItem.Checked = False
		AutoPlay2ToolStripMenuItem.Checked = False
		AutoPlayOffToolStripMenuItem.Checked = False
		
	End Sub
	
	''' <summary>
	''' The Off item stores 0 whether it ends up ticked or not, so clicking it always turns auto
	''' play off.
	''' </summary>
	Private Sub AutoPlayOffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoPlayOffToolStripMenuItem.Click
		If AutoPlayOffToolStripMenuItem.Checked = True Then
			m_AutoPlay_On = 0
		End If
		
		If AutoPlayOffToolStripMenuItem.Checked = False Then
			m_AutoPlay_On = 0
		End If
		
		AutoPlay1ToolStripMenuItem.Checked = False
		AutoPlay2ToolStripMenuItem.Checked = False
		AutoPlay3ToolStripMenuItem.Checked = False
		
	End Sub
	
	''' <summary>
	''' Gage, ZankiSuu and Score are independent on/off items. Each one copies its tick into a 1/0
	''' flag and has no siblings to clear.
	''' </summary>
	Private Sub GageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GageToolStripMenuItem.Click
		If GageToolStripMenuItem.Checked = True Then
			m_Gage_On = 1
		End If
		If GageToolStripMenuItem.Checked = False Then
			m_Gage_On = 0
		End If
		
	End Sub
	
	''' <summary>
	''' m_Jiki_Suu_Gage_On follows this item's tick in the same 1/0 way.
	''' </summary>
	Private Sub ZankiSuuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZankiSuuToolStripMenuItem.Click
		If ZankiSuuToolStripMenuItem.Checked = True Then
			m_Jiki_Suu_Gage_On = 1
		End If
		If ZankiSuuToolStripMenuItem.Checked = False Then
			m_Jiki_Suu_Gage_On = 0
		End If
		
	End Sub
	
	''' <summary>
	''' m_Score_On is 1 while this item is ticked and 0 otherwise.
	''' </summary>
	Private Sub ScoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScoreToolStripMenuItem.Click
		If ScoreToolStripMenuItem.Checked = True Then
			m_Score_On = 1
		End If
		If ScoreToolStripMenuItem.Checked = False Then
			m_Score_On = 0
		End If
		
	End Sub
	
	''' <summary>
	''' Timer1's Enabled value is the inverse of this item's tick. While Stop is ticked, Timer1
	''' raises no Tick events, and unticking the item resumes them.
	''' </summary>
	Private Sub StopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopToolStripMenuItem.Click
		If StopToolStripMenuItem.Checked = True Then
			Timer1.Enabled = False
		End If
		If StopToolStripMenuItem.Checked = False Then
			Timer1.Enabled = True
		End If
	End Sub
	
	''' <summary>
	''' m_Kz_Staff_Roll_On mirrors this item's tick as 1 or 0. It is separate from the StaffRoll
	''' scene item below and does not clear it.
	''' </summary>
	Private Sub StaffRollKazarigataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StaffRollKazarigataToolStripMenuItem.Click
		If StaffRollKazarigataToolStripMenuItem.Checked = True Then
			m_Kz_Staff_Roll_On = 1
		End If
		If StaffRollKazarigataToolStripMenuItem.Checked = False Then
			m_Kz_Staff_Roll_On = 0
		End If
		
	End Sub
	
	''' <summary>
	''' The StaffRoll scene resets through InitData1_1, then sets background 1 and jumps m_GameTime
	''' to 10600.
	''' </summary>
	Private Sub StaffRollToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StaffRollToolStripMenuItem.Click
		If StaffRollToolStripMenuItem.Checked = True Then
			
			InitData1_1()
			
			m_Back_No = 1
			' 10600 is the highest starting time among the four scene items. It is outside the
			' 201..8000 window, so BackNo clicks are ignored from this start.
			m_GameTime = 10600
			
		End If
		
		GameStartToolStripMenuItem.Checked = False
		EndCgToolStripMenuItem.Checked = False
		CdCgToolStripMenuItem.Checked = False
		
	End Sub
	
	''' <summary>
	''' The EndCg scene uses background 1 and starts at m_GameTime 8000.
	''' </summary>
	Private Sub EndCgToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndCgToolStripMenuItem.Click
		If EndCgToolStripMenuItem.Checked = True Then
			
			InitData1_1()
			
			m_Back_No = 1
			' 8000 is exactly the upper limit that the BackNo handlers accept, so background
			' changes still apply at this starting point.
			m_GameTime = 8000
			
		End If
		
		GameStartToolStripMenuItem.Checked = False
		StaffRollToolStripMenuItem.Checked = False
		CdCgToolStripMenuItem.Checked = False
		
	End Sub
	
	''' <summary>
	''' The CdCg scene uses background 1 and starts at m_GameTime 9000, which falls between the
	''' EndCg start (8000) and the StaffRoll start (10600).
	''' </summary>
	Private Sub CdCgToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CdCgToolStripMenuItem.Click
		If CdCgToolStripMenuItem.Checked = True Then
			
			InitData1_1()
			
			m_Back_No = 1
			' At 9000 the value is above 8000, so BackNo clicks leave m_Back_No at 1 from this
			' start.
			m_GameTime = 9000
			
		End If
		
		GameStartToolStripMenuItem.Checked = False
		StaffRollToolStripMenuItem.Checked = False
		EndCgToolStripMenuItem.Checked = False
		
	End Sub
	
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' The Finally block ensures the base form's disposal runs even if disposing the component
		' container throws.
		Try
			' The container is released only for an explicit Dispose (disposing True) and only if
			' it exists. On a finalizer call, other managed objects must not be touched.
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			' The base class call comes last so the form's own handles are released after the
			' components that belong to it.
			MyBase.Dispose(disposing)
		End Try
	End Sub
	
End Class
