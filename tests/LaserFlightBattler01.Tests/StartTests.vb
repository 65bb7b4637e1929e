''' <summary>
''' Checks the game outside stage play: the title state a new Game opens in, the run into stage 1
''' and back to the title with the high score kept, and the menu items and keys that control the
''' timer, window shape, music, the version window and closing. Each test builds its own Game in a
''' Using block, so it starts from fresh state and ends with that Game's Dispose. Menu returns the
''' item it clicks, which tests keep to read its Checked state after later choices.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub GameLoadsPlaysStage1AndReturnsToTheTitleKeepingTheHighScore()
        Using game As New Game()
            ' A new Game sits at the title with game time -1600 and background 0; 800 ticks later
            ' background 1 shows and game time reads 200.
            Assert.Equal(-1600, CInt(game("m_GameTime")))
            Assert.Equal(0, CInt(game("m_Back_No")))
            game.Tick(800)
            Assert.Equal(1, CInt(game("m_Back_No")))
            Assert.Equal(200, CInt(game("m_GameTime")))
            Dim frame = game.Form.BackgroundImage
            game.Tick()
            ' Each tick shows a new frame and releases the one it replaces.
            Assert.NotSame(frame, game.Form.BackgroundImage)
            ' A disposed GDI+ bitmap throws ArgumentException on property access, so reading Width
            ' proves the old frame was released.
            Assert.Throws(Of ArgumentException)(Function() frame.Width)
            game.ShotMeetsEnemy(0, 600)
            game.Tick()
            Dim score = CInt(game("m_Score"))
            Assert.True(score > 0)
            ' From game time 18229 one tick is expected to bring back the title values and carry
            ' the stage's score into the high score.
            game("m_GameTime") = 18229
            game.Tick()
            Assert.Equal(0, CInt(game("m_Back_No")))
            Assert.Equal(-1600, CInt(game("m_GameTime")))
            Assert.Equal(score, CInt(game("m_HiScore")))
        End Using
    End Sub

    <Fact>
    Public Sub GameStartReturnsToTheTitle()
        Using game As New Game()
            game.StartStage()
            game.Tick(10)
            ' Chosen mid-stage, this item must restore the same title values a new Game starts
            ' with.
            game.Menu("GameStartToolStripMenuItem")
            Assert.Equal(-1600, CInt(game("m_GameTime")))
            Assert.Equal(0, CInt(game("m_Back_No")))
        End Using
    End Sub

    <Fact>
    Public Sub TimerItemsSetTheSpeedAndStopSAndAPauseIt()
        Using game As New Game()
            ' The 40 item is kept so the test can check that choosing 20 unchecks it.
            Dim timer40 = game.Menu("Timer40ToolStripMenuItem")
            game.Menu("Timer20ToolStripMenuItem")
            Assert.Equal(20, game.Timer.Interval)
            Assert.False(timer40.Checked)
            game.KeyDown(Keys.A)
            Assert.True(game.Timer.Enabled)
            game.KeyDown(Keys.S)
            Assert.False(game.Timer.Enabled)
            ' From the stopped timer, two Stop choices must leave it running and a third must stop
            ' it, so a plain flip of Enabled on each click would fail here.
            game.Menu("StopToolStripMenuItem")
            game.Menu("StopToolStripMenuItem")
            Assert.True(game.Timer.Enabled)
            game.Menu("StopToolStripMenuItem")
            Assert.False(game.Timer.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TitleBarAndScreenItemsShapeTheWindow()
        Using game As New Game()
            game.Menu("TitleBarOffToolStripMenuItem")
            Assert.Equal(FormBorderStyle.None, game.Form.FormBorderStyle)
            game.Menu("TitleBarOnToolStripMenuItem")
            Assert.Equal(FormBorderStyle.Sizable, game.Form.FormBorderStyle)
            game.Menu("Screen640360DotToolStripMenuItem")
            ' This item is expected to set the form's own Size to exactly 640 by 360.
            Assert.Equal(New Size(640, 360), game.Form.Size)
        End Using
    End Sub

    <Fact>
    Public Sub BgmOnAndOffUncheckEachOtherAndTheLoopIsInTheOutput()
        Using game As New Game()
            Dim bgmOff = game.Menu("SoundBgmOffToolStripMenuItem")
            Dim bgmOn = game.Menu("SoundBgmOnToolStripMenuItem")
            Assert.True(bgmOn.Checked)
            Assert.False(bgmOff.Checked)
            game.Menu("SoundBgmOffToolStripMenuItem")
            Assert.True(bgmOff.Checked)
            Assert.False(bgmOn.Checked)
        End Using
        ' Both the On item and the stage start play this loop, read relative to the working directory.
        Dim wav = IO.File.ReadAllBytes("sound/bgm01_loop1_f_in_out.wav")
        ' A WAV file begins with RIFF at byte 0 and WAVE at byte 8, which these two checks read.
        Assert.Equal("RIFF", Text.Encoding.ASCII.GetString(wav, 0, 4))
        Assert.Equal("WAVE", Text.Encoding.ASCII.GetString(wav, 8, 4))
    End Sub

    <Fact>
    Public Sub AboutOpensTheVersionWindow()
        Using game As New Game()
            game.Menu("AboutToolStripMenuItem")
            ' Single fails if the About item opened no Version1 window or more than one.
            Dim about = Application.OpenForms.OfType(Of Version1)().Single()
            Assert.Equal("LaserFlightBattler01", about.Controls("LabelTitle").Text)
            ' Clicking OK must close the window, leaving no Version1 among the open forms.
            CType(about.Controls("OKButton"), Button).PerformClick()
            Assert.Empty(Application.OpenForms.OfType(Of Version1)())
        End Using
    End Sub

    <Fact>
    Public Sub ExitAndEscapeCloseTheWindow()
        Using game As New Game()
            game.Menu("ExitToolStripMenuItem")
            Assert.True(game.Form.IsDisposed)
        End Using
        ' A second Game is needed because Exit has already disposed the first one's form.
        Using game As New Game()
            game.KeyDown(Keys.Escape)
            Assert.True(game.Form.IsDisposed)
        End Using
    End Sub
End Class
