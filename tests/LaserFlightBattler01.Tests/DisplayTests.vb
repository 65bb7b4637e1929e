''' <summary>
''' Switches HUD parts, backgrounds, ending scenes and the lives count through keys and menu clicks
''' on a real Form1. Drawing is judged by whether a routine paints any pixel on an empty canvas, or
''' by comparing its pixels before and after a change.
''' </summary>
Public Class DisplayTests

    <Fact>
    Public Sub FunctionKeysAndDisplayItemsSwitchGaugeLivesAndScore()
        Using game As New Game()
            game.StartStage()
            ' Each tuple holds a drawing routine, the key that hides it, the key that shows it and
            ' the menu item that switches it.
            For Each toggle In {("Draw_Gage1_1_1", Keys.F1, Keys.F2, "GageToolStripMenuItem"),
                                ("DrawJikiSuu1_1_1", Keys.F3, Keys.F4, "ZankiSuuToolStripMenuItem"),
                                ("DisplayScore1_1_1", Keys.F5, Keys.F6, "ScoreToolStripMenuItem")}
                Assert.True(game.Draws(toggle.Item1))
                game.KeyDown(toggle.Item2)
                Assert.False(game.Draws(toggle.Item1))
                game.KeyDown(toggle.Item3)
                Assert.True(game.Draws(toggle.Item1))
                ' After the key has shown the part, two clicks are expected to leave it hidden and
                ' a third to show it again.
                game.Menu(toggle.Item4)
                game.Menu(toggle.Item4)
                Assert.False(game.Draws(toggle.Item1))
                game.Menu(toggle.Item4)
                Assert.True(game.Draws(toggle.Item1))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub BackItemsSetTheStageBackgroundAndLCyclesIt()
        Using game As New Game()
            game.StartStage()
            Dim back1 = game.Menu("BackNo1ToolStripMenuItem")
            game.Menu("BackNo7ToolStripMenuItem")
            Assert.Equal(7, CInt(game("m_Back_No")))
            Assert.False(back1.Checked)
            ' L steps the background and wraps from 7 round to 1.
            game.KeyDown(Keys.L)
            Assert.Equal(1, CInt(game("m_Back_No")))
            game.KeyDown(Keys.L)
            Assert.Equal(2, CInt(game("m_Back_No")))
        End Using
    End Sub

    <Fact>
    Public Sub EndingItemsJumpToTheirScenesAndTheLoopPlaysThem()
        Using game As New Game()
            ' Each item sets the frame counter to the start of its scene and sets background 1. A
            ' further 120 ticks must add exactly 120, so the loop plays the scene frame by frame.
            For Each scene In {("EndCgToolStripMenuItem", 8000), ("CdCgToolStripMenuItem", 9000), ("StaffRollToolStripMenuItem", 10600)}
                game.Menu(scene.Item1)
                Assert.Equal(scene.Item2, CInt(game("m_GameTime")))
                Assert.Equal(1, CInt(game("m_Back_No")))
                game.Tick(120)
                Assert.Equal(scene.Item2 + 120, CInt(game("m_GameTime")))
            Next
            ' This is the staff-roll position expected after its 120 frames.
            Assert.Equal(820 - 21, CInt(game("ch_StaffRoll1_1_Py")))
            game.Menu("StaffRollKazarigataToolStripMenuItem")
            game.Menu("StaffRollKazarigataToolStripMenuItem")
            Assert.Equal(0, CInt(game("m_Kz_Staff_Roll_On")))
        End Using
    End Sub

    <Fact>
    Public Sub LivesItemsSetTheCountShownInTheHud()
        Using game As New Game()
            game.StartStage()
            ' Keeps the pixels of the lives display from before the count changes, for the
            ' comparison below.
            Dim shown = game.Paint("DrawJikiSuu1_1_1")
            game.Menu("JikiSuu100ToolStripMenuItem")
            Assert.Equal(100, CInt(game("m_Jiki_Suu")))
            Assert.NotEqual(shown, game.Paint("DrawJikiSuu1_1_1"))
        End Using
    End Sub
End Class
