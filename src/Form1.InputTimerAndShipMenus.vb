' Turns keyboard, mouse and menu input into integer fields of Form1 that the rest of the form
' reads, and controls Timer1 directly. Key presses set flags such as Keys_Up or
' ch_Jiki1_1_Shot1_1_Py_Ft on KeyDown, and the matching KeyUp clears them, so a flag reads 1 only
' while its key is held. m_GameTime decides what an arrow key or a click does: at 201 and above
' arrows drive movement, and from -1200 to 200 they pick m_Jiki_No. The menu handlers act as radio
' groups for Timer1.Interval, m_Jiki_No and m_Jiki_Suu. Several handlers write the same fields,
' and whichever runs last wins.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Handles every key press on the form. Keys held down repeat this event, so the counters
    ''' bumped here grow once per repeat, not once per press. The arrow branches test two m_GameTime
    ''' windows that do not overlap: 201 and above, or -1200 to 200. At most one of them acts per
    ''' event, and below -1200 the arrows do nothing. Letter and function keys ignore m_GameTime
    ''' entirely.
    ''' </summary>
    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                ' From m_GameTime 201 on, Up raises Keys_Up and ramps up the two _1_2 counters.
                ' KeyUp sets Keys_Up back to 0.
                If m_GameTime >= 201 Then
                    Keys_Up = 1
                    ' The counter only grows while it is between 0 and 10. Starting from 0,
                    ' repeats give 4, 8, then 12, and at 12 the test fails, so it stays there
                    ' until KeyUp. A value below 0 is never increased here.
                    If ch_Jiki1_1_Sx1_2 >= 0 And ch_Jiki1_1_Sx1_2 <= 10 Then
                        ch_Jiki1_1_Sx1_2 += 4
                    End If
                    ' Same ramp with a step of 5 and a limit of 16. From 0 the repeats give 5, 10,
                    ' 15, then 20, where it stops because 20 is above 16.
                    If ch_Jiki1_1_Sy1_2 >= 0 And ch_Jiki1_1_Sy1_2 <= 16 Then
                        ch_Jiki1_1_Sy1_2 += 5
                    End If
                End If
                ' Before play starts, in the -1200 to 200 window, Up does not move anything and
                ' only sets m_Jiki_No to 3. Down does the same.
                If m_GameTime >= -1200 And m_GameTime <= 200 Then
                    m_Jiki_No = 3
                End If
            Case Keys.Down
                ' Mirrors the Up branch but drives Keys_Down and the _1_1 counters. Up and Down
                ' therefore ramp separate pairs, and holding both ramps all four.
                If m_GameTime >= 201 Then
                    Keys_Down = 1
                    If ch_Jiki1_1_Sx1_1 >= 0 And ch_Jiki1_1_Sx1_1 <= 10 Then
                        ch_Jiki1_1_Sx1_1 += 4
                    End If
                    If ch_Jiki1_1_Sy1_1 >= 0 And ch_Jiki1_1_Sy1_1 <= 16 Then
                        ch_Jiki1_1_Sy1_1 += 5
                    End If
                End If
                If m_GameTime >= -1200 And m_GameTime <= 200 Then
                    m_Jiki_No = 3
                End If
            Case Keys.Left
                ' Left and Right only set their flag during play. They have no ramp counters.
                If m_GameTime >= 201 Then
                    Keys_Left = 1
                End If
                ' In the selection window Left chooses m_Jiki_No 1 and Right chooses 2, so the
                ' arrows can reach all three values with Up or Down giving 3.
                If m_GameTime >= -1200 And m_GameTime <= 200 Then
                    m_Jiki_No = 1
                End If
            Case Keys.Right
                If m_GameTime >= 201 Then
                    Keys_Right = 1
                End If
                If m_GameTime >= -1200 And m_GameTime <= 200 Then
                    m_Jiki_No = 2
                End If
            ' Space raises the shot flag only once m_Jiki_No is 1 or more. KeyUp for Space clears
            ' it, so firing lasts as long as the key is held.
            Case Keys.Space
                If m_Jiki_No >= 1 Then
                    ch_Jiki1_1_Shot1_1_Py_Ft = 1
                End If
            ' In Visual Basic a Case with no body does nothing and never falls through, so B has
            ' no effect and does not reach the N branch.
            Case Keys.B
            ' N sets the same shot flag as Space, but KeyUp has no case for N. The flag stays at 1
            ' after N is released until M is pressed or Space is released.
            Case Keys.N
                If m_Jiki_No >= 1 Then
                    ch_Jiki1_1_Shot1_1_Py_Ft = 1
                End If

            Case Keys.M
                If m_Jiki_No >= 1 Then
                    ch_Jiki1_1_Shot1_1_Py_Ft = 0
                End If
            ' T and Y, U and I, O and P each form an on/off pair for one flag. They set 1 or 0
            ' outright rather than toggling, so pressing the same key again changes nothing.
            Case Keys.T
                m_Laser_On = 1
            Case Keys.Y
                m_Laser_On = 0
            Case Keys.U
                m_SpeedUp_On = 1
            Case Keys.I
                m_SpeedUp_On = 0
            Case Keys.O
                m_Muteki_On = 1
            Case Keys.P
                m_Muteki_On = 0
            Case Keys.L
                ' Steps m_Back_No through 1 to 7 and wraps. Starting at 7 it becomes 8, the inner
                ' test then resets it to 1, so 8 itself is never left in place. A value of 0, or
                ' one above 8, is outside the test and is not changed.
                If m_Back_No >= 1 And m_Back_No <= 8 Then
                    m_Back_No += 1
                    If m_Back_No >= 8 Then
                        m_Back_No = 1
                    End If
                End If
            ' Q and W set and clear D2_1D, and E and R do the same for m_Lock_Mk, using the same
            ' pattern as the other flag pairs.
            Case Keys.Q
                D2_1D = 1
            Case Keys.W
                D2_1D = 0
            Case Keys.E
                m_Lock_Mk = 1
            Case Keys.R
                m_Lock_Mk = 0
            ' Z, X and C set m_Jiki_No at any m_GameTime, unlike the arrows. They do not update
            ' the JikiType menu checks, so the menu can show a different value from the one in
            ' use.
            Case Keys.Z
                m_Jiki_No = 1
            Case Keys.X
                m_Jiki_No = 2
            Case Keys.C
                m_Jiki_No = 3
            Case Keys.S
                ' S stops Timer1 and A starts it again. Because of the guards, a repeated S while
                ' stopped, or A while running, does nothing. Any work driven by Timer1 freezes
                ' while it is off, but these input handlers keep running.
                If Timer1.Enabled = True Then
                    Timer1.Enabled = False
                End If
            Case Keys.A
                If Timer1.Enabled = False Then
                    Timer1.Enabled = True
                End If
            ' F1 to F8 form four off/on pairs, with the odd key writing 0 and the even key writing
            ' 1, for m_Gage_On, m_Jiki_Suu_Gage_On, m_Score_On and m_Filter_On.
            Case Keys.F1
                m_Gage_On = 0
            Case Keys.F2
                m_Gage_On = 1
            Case Keys.F3
                m_Jiki_Suu_Gage_On = 0
            Case Keys.F4
                m_Jiki_Suu_Gage_On = 1
            Case Keys.F5
                m_Score_On = 0
            Case Keys.F6
                m_Score_On = 1
            Case Keys.F7
                m_Filter_On = 0
            Case Keys.F8
                m_Filter_On = 1
            Case Keys.Escape
                ' Stops any sound started through My.Computer.Audio before closing the form, so
                ' playback does not go on after Escape.
                My.Computer.Audio.Stop()
                Me.Close()

        End Select

    End Sub
    ''' <summary>
    ''' Undoes the held-key state set by KeyDown. Only the arrows and Space are handled here. Every
    ''' other key's setting stays until another key changes it.
    ''' </summary>
    Private Sub Form1_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        Select Case e.KeyCode
            Case Keys.Up
                Keys_Up = 0
                ' Writing -1 and then clamping with the test below always leaves the counter at 0.
                ' The next Up press therefore starts the ramp again from 0.
                ch_Jiki1_1_Sx1_2 = -1
                If ch_Jiki1_1_Sx1_2 <= 0 Then ch_Jiki1_1_Sx1_2 = 0
                ch_Jiki1_1_Sy1_2 = -1
                If ch_Jiki1_1_Sy1_2 <= 0 Then ch_Jiki1_1_Sy1_2 = 0
            Case Keys.Down
                Keys_Down = 0
                ' The same reset to 0 for the _1_1 counters used by Down.
                ch_Jiki1_1_Sx1_1 = -1
                If ch_Jiki1_1_Sx1_1 <= 0 Then ch_Jiki1_1_Sx1_1 = 0
                ch_Jiki1_1_Sy1_1 = -1
                If ch_Jiki1_1_Sy1_1 <= 0 Then ch_Jiki1_1_Sy1_1 = 0
            Case Keys.Left
                ' These lines clear the Left and Right flags with no m_GameTime test, so a key
                ' released after the window changes still drops its flag.
                Keys_Left = 0
            Case Keys.Right
                Keys_Right = 0
            Case Keys.Space
                ' Clears the shot flag when Space is released, but only if m_Jiki_No is 1 or more,
                ' the same condition KeyDown used to set it.
                If m_Jiki_No >= 1 Then
                    ch_Jiki1_1_Shot1_1_Py_Ft = 0
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Makes the position follow the pointer when m_Mouse_Play_On is 1, offset up and to the left.
    ''' A pointer at (200, 100) gives ch_Jiki1_1_Px 110 and ch_Jiki1_1_Py 80. The values are not
    ''' limited, so a pointer near the left or top edge gives negative positions.
    ''' </summary>
    Private Sub Form1_MouseMove(sender As Object, e As MouseEventArgs) Handles MyBase.MouseMove
        If m_Mouse_Play_On = 1 Then
            ch_Jiki1_1_Px = e.X - 90
            ch_Jiki1_1_Py = e.Y - 20

        End If
    End Sub
    ''' <summary>
    ''' Mouse version of firing and of choosing m_Jiki_No, active only when m_Mouse_Play_On is 1.
    ''' Its two m_GameTime windows overlap from -200 to 200, so a click there both toggles the shot
    ''' and advances the choice of m_Jiki_No.
    ''' </summary>
    Private Sub Form1_Click(sender As Object, e As EventArgs) Handles MyBase.Click
        If m_Mouse_Play_On = 1 Then

            If m_GameTime >= -200 And m_GameTime <= 6800 Then
                Click_Shot_No += 1

                ' Click_Shot_No makes clicks alternate. The first click brings it to 1 and sets
                ' the shot flag, and the second brings it to 2, clears the flag and resets the
                ' counter to 0. The flag therefore stays on between clicks rather than only while
                ' the button is held.
                If Click_Shot_No = 1 Then
                    If m_Jiki_No >= 1 Then
                        ch_Jiki1_1_Shot1_1_Py_Ft = 1
                    End If
                End If
                If Click_Shot_No = 2 Then
                    If m_Jiki_No >= 1 Then
                        ch_Jiki1_1_Shot1_1_Py_Ft = 0
                    End If
                End If
                If Click_Shot_No >= 2 Then
                    Click_Shot_No = 0
                End If
                ' Advances on every click in the window, whatever the toggle does, cycling 0 to
                ' 11. At 11 the next click gives 12, which is reset at once to 0.
                ch_Jiki1_1_Shot1_1_No += 1
                If ch_Jiki1_1_Shot1_1_No >= 12 Then
                    ch_Jiki1_1_Shot1_1_No = 0
                End If
            End If
            ' Successive clicks give ships 1, 2, 3, 1, 2, 3. The sixth click resets the counter
            ' to 0, so the seventh click starts again at ship 1.
            If m_GameTime >= -1200 And m_GameTime <= 200 Then
                Click_Jiki_No += 1
                If Click_Jiki_No = 0 Then
                    m_Jiki_No = 1
                End If
                If Click_Jiki_No = 1 Then
                    m_Jiki_No = 1
                End If
                If Click_Jiki_No = 2 Then
                    m_Jiki_No = 2
                End If
                If Click_Jiki_No = 3 Then
                    m_Jiki_No = 3
                End If
                If Click_Jiki_No = 4 Then
                    m_Jiki_No = 1
                End If
                If Click_Jiki_No = 5 Then
                    m_Jiki_No = 2
                End If
                If Click_Jiki_No = 6 Then
                    m_Jiki_No = 3
                End If
                If Click_Jiki_No >= 6 Then
                    Click_Jiki_No = 0
                End If
            End If

        End If

    End Sub
    Private Sub Form1_DoubleClick(sender As Object, e As EventArgs) Handles MyBase.DoubleClick
        ' Flips Tenmetu between 0 and 1, and any value other than 0 becomes 0. The JikiTenmetu
        ' menu's check mark is not updated, so after a double-click it can disagree with Tenmetu.
        If Tenmetu = 0 Then
            Tenmetu = 1

        Else
            Tenmetu = 0

        End If
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        ' Shows Version1 each time the item is clicked. No check is made on whether it is already
        ' open.
        Version1.Show()
    End Sub

    ''' <summary>
    ''' One of 15 handlers, for intervals 5 to 50 in steps of 5 and then 60 to 100 in steps of 10,
    ''' that together act as a radio group for Timer1.Interval. Each one sets the interval only if
    ''' its own item reads as checked, then clears every other item. If the click left this item
    ''' unchecked, the interval keeps its old value and no item shows a check.
    ''' </summary>
    Private Sub Timer5ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer5ToolStripMenuItem.Click
        If Timer5ToolStripMenuItem.Checked = True Then
            ' Timer1.Interval is in milliseconds, so 5 asks for a tick every 5 ms. Changing it
            ' while the timer runs takes effect without stopping it, and a timer paused with S
            ' stays paused.
            Timer1.Interval = 5
        End If
        ' All 14 other items are cleared unconditionally, so at most this item remains checked.
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    Private Sub Timer10ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer10ToolStripMenuItem.Click
        If Timer10ToolStripMenuItem.Checked = True Then
            ' An interval of 10 asks for up to 100 ticks a second, half the rate of 5. Every
            ' tick-driven step runs correspondingly slower.
            Timer1.Interval = 10
        End If
        Timer5ToolStripMenuItem.Checked = False

        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub


    Private Sub Timer15ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer15ToolStripMenuItem.Click
        If Timer15ToolStripMenuItem.Checked = True Then
            ' Same pattern for 15 ms, with the other 14 items cleared below.
            Timer1.Interval = 15
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False

        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub

    Private Sub Timer20ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer20ToolStripMenuItem.Click
        If Timer20ToolStripMenuItem.Checked = True Then
            ' A 20 ms interval, about 50 ticks a second at most.
            Timer1.Interval = 20
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False

        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    Private Sub Timer25ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer25ToolStripMenuItem.Click
        If Timer25ToolStripMenuItem.Checked = True Then
            ' The 25 ms choice. Like every handler in this group, it reads its own Checked state
            ' before clearing the others.
            Timer1.Interval = 25
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False

        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    Private Sub Timer30ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer30ToolStripMenuItem.Click
        If Timer30ToolStripMenuItem.Checked = True Then
            ' At 30 ms the timer asks for roughly 33 ticks a second.
            Timer1.Interval = 30
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False

        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    Private Sub Timer35ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer35ToolStripMenuItem.Click
        If Timer35ToolStripMenuItem.Checked = True Then
            ' The 35 ms entry, following the same set-then-clear order.
            Timer1.Interval = 35
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False

        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    Private Sub Timer40ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer40ToolStripMenuItem.Click
        If Timer40ToolStripMenuItem.Checked = True Then
            ' At 40 ms there are at most 25 ticks a second.
            Timer1.Interval = 40
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False

        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    Private Sub Timer45ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer45ToolStripMenuItem.Click
        If Timer45ToolStripMenuItem.Checked = True Then
            ' The 45 ms entry.
            Timer1.Interval = 45
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False

        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    Private Sub Timer50ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer50ToolStripMenuItem.Click
        If Timer50ToolStripMenuItem.Checked = True Then
            ' The 50 ms entry is the last of the 5 ms steps. The items after it go up in steps of
            ' 10.
            Timer1.Interval = 50
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False

        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    Private Sub Timer60ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer60ToolStripMenuItem.Click
        If Timer60ToolStripMenuItem.Checked = True Then
            ' At 60 ms, about 16 ticks a second.
            Timer1.Interval = 60
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False

        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    Private Sub Timer70ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer70ToolStripMenuItem.Click
        If Timer70ToolStripMenuItem.Checked = True Then
            ' The 70 ms entry.
            Timer1.Interval = 70
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False

        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    Private Sub Timer80ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer80ToolStripMenuItem.Click
        If Timer80ToolStripMenuItem.Checked = True Then
            ' The 80 ms entry. Any item left unmentioned below would stay checked alongside this
            ' one, so the list must name all other 14.
            Timer1.Interval = 80
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False

        Timer90ToolStripMenuItem.Checked = False
        Timer100ToolStripMenuItem.Checked = False
    End Sub
    Private Sub Timer90ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer90ToolStripMenuItem.Click
        If Timer90ToolStripMenuItem.Checked = True Then
            ' The 90 ms entry.
            Timer1.Interval = 90
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False

        Timer100ToolStripMenuItem.Checked = False
    End Sub
    Private Sub Timer100ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Timer100ToolStripMenuItem.Click
        ' 100 ms is the slowest choice, 10 ticks a second, one twentieth of the 5 ms rate.
        If Timer100ToolStripMenuItem.Checked = True Then
            Timer1.Interval = 100
        End If
        Timer5ToolStripMenuItem.Checked = False
        Timer10ToolStripMenuItem.Checked = False
        Timer15ToolStripMenuItem.Checked = False
        Timer20ToolStripMenuItem.Checked = False
        Timer25ToolStripMenuItem.Checked = False
        Timer30ToolStripMenuItem.Checked = False
        Timer35ToolStripMenuItem.Checked = False
        Timer40ToolStripMenuItem.Checked = False
        Timer45ToolStripMenuItem.Checked = False
        Timer50ToolStripMenuItem.Checked = False
        Timer60ToolStripMenuItem.Checked = False
        Timer70ToolStripMenuItem.Checked = False
        Timer80ToolStripMenuItem.Checked = False
        Timer90ToolStripMenuItem.Checked = False

    End Sub
    ''' <summary>
    ''' The three JikiType items form a radio group for m_Jiki_No 1 to 3, using the same
    ''' check-then-clear pattern as the timer items. Keys Z, X and C and mouse clicks also set
    ''' m_Jiki_No without touching these checks.
    ''' </summary>
    Private Sub JikiType1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiType1ToolStripMenuItem.Click
        If JikiType1ToolStripMenuItem.Checked = True Then
            m_Jiki_No = 1
        End If
        JikiType2ToolStripMenuItem.Checked = False
        JikiType3ToolStripMenuItem.Checked = False

    End Sub
    Private Sub JikiType2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiType2ToolStripMenuItem.Click
        If JikiType2ToolStripMenuItem.Checked = True Then
            m_Jiki_No = 2
        End If
        JikiType1ToolStripMenuItem.Checked = False
        JikiType3ToolStripMenuItem.Checked = False

    End Sub
    Private Sub JikiType3ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiType3ToolStripMenuItem.Click
        If JikiType3ToolStripMenuItem.Checked = True Then
            m_Jiki_No = 3
        End If
        JikiType1ToolStripMenuItem.Checked = False
        JikiType2ToolStripMenuItem.Checked = False

    End Sub


    ''' <summary>
    ''' Copies the item's check state into Tenmetu, 1 when checked and 0 when not, so the menu can
    ''' switch it off as well as on. This differs from the radio groups.
    ''' </summary>
    Private Sub JikiTenmetuToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiTenmetuToolStripMenuItem.Click
        If JikiTenmetuToolStripMenuItem.Checked = True Then
            Tenmetu = 1
        End If
        If JikiTenmetuToolStripMenuItem.Checked = False Then
            Tenmetu = 0
        End If
    End Sub
    ''' <summary>
    ''' The JikiSuu items form a radio group over 14 entries, 0 to 10 and then 100, 1000 and 10000,
    ''' for m_Jiki_Suu. Each handler shown sets its own value only when checked and clears the other
    ''' 13 entries.
    ''' </summary>
    Private Sub JikiSuu0ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu0ToolStripMenuItem.Click
        If JikiSuu0ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 0
        End If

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
        JikiSuu10000ToolStripMenuItem.Checked = False

    End Sub
    Private Sub JikiSuu1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu1ToolStripMenuItem.Click
        ' Sets m_Jiki_Suu to 1 and clears every other JikiSuu entry, including the 100, 1000 and
        ' 10000 items.
        If JikiSuu1ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 1
        End If

        JikiSuu0ToolStripMenuItem.Checked = False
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
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub
    Private Sub JikiSuu2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu2ToolStripMenuItem.Click
        ' Sets m_Jiki_Suu to 2 under the same rule. An unchecked click leaves the old value in
        ' place.
        If JikiSuu2ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 2
        End If

        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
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
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub
    Private Sub JikiSuu3ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu3ToolStripMenuItem.Click
        ' Sets m_Jiki_Suu to 3 when checked.
        If JikiSuu3ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 3
        End If

        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub
    Private Sub JikiSuu4ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu4ToolStripMenuItem.Click
        ' Sets m_Jiki_Suu to 4 when checked.
        If JikiSuu4ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 4
        End If

        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub
    Private Sub JikiSuu5ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu5ToolStripMenuItem.Click
        ' Sets m_Jiki_Suu to 5 when checked.
        If JikiSuu5ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 5
        End If

        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu6ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub
    Private Sub JikiSuu6ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JikiSuu6ToolStripMenuItem.Click
        ' Sets m_Jiki_Suu to 6 when checked, then clears the remaining 13 entries so only this one
        ' can show a check.
        If JikiSuu6ToolStripMenuItem.Checked = True Then
            m_Jiki_Suu = 6
        End If

        JikiSuu0ToolStripMenuItem.Checked = False
        JikiSuu1ToolStripMenuItem.Checked = False
        JikiSuu2ToolStripMenuItem.Checked = False
        JikiSuu3ToolStripMenuItem.Checked = False
        JikiSuu4ToolStripMenuItem.Checked = False
        JikiSuu5ToolStripMenuItem.Checked = False
        JikiSuu7ToolStripMenuItem.Checked = False
        JikiSuu8ToolStripMenuItem.Checked = False
        JikiSuu9ToolStripMenuItem.Checked = False
        JikiSuu10ToolStripMenuItem.Checked = False
        JikiSuu100ToolStripMenuItem.Checked = False
        JikiSuu1000ToolStripMenuItem.Checked = False
        JikiSuu10000ToolStripMenuItem.Checked = False
    End Sub

End Class
