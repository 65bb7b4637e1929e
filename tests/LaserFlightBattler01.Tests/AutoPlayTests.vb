''' <summary>
''' Checks the three auto-play modes and Off against the ship's position fields, read by reflection
''' through Game. Each test starts with Game.StartStage and then ticks a fixed number of times, so
''' each assertion lands on a known frame of the stage.
''' </summary>
Public Class AutoPlayTests

    Private Shared Function Position(game As Game) As Point
        Return New Point(CInt(game("ch_Jiki1_1_Px")), CInt(game("ch_Jiki1_1_Py")))
    End Function

    <Fact>
    Public Sub ModesMoveTheShipByScriptFromFrame270AndOffLeavesItToThePlayer()
        Using game As New Game()
            game.StartStage()
            ' Counting from frame 201 after StartStage, 68 ticks end on frame 269, so the next 30
            ' ticks start at frame 270.
            game.Tick(68)
            For Each mode In {"AutoPlay1ToolStripMenuItem", "AutoPlay2ToolStripMenuItem", "AutoPlay3ToolStripMenuItem"}
                game.Menu(mode)
                Dim before = Position(game)
                game.Tick(30)
                Assert.NotEqual(before, Position(game))
            Next
            ' With Off and no key held, the ship must stay where it stood.
            game.Menu("AutoPlayOffToolStripMenuItem")
            Dim still = Position(game)
            game.Tick(30)
            Assert.Equal(still, Position(game))
        End Using
    End Sub

    <Fact>
    Public Sub AutoPlay1EndsTheEntryWhereManualPlayDoesAndItsCyclesReturn()
        Using manual As New Game(), auto As New Game()
            auto.Menu("AutoPlay1ToolStripMenuItem")
            For Each game In {manual, auto}
                game.StartStage()
                game.Tick(68)
            Next
            Assert.Equal(269, CInt(auto("m_GameTime")))
            Assert.Equal(CInt(manual("ch_Jiki1_1_Px")), CInt(auto("ch_Jiki1_1_Px")))
            Dim y = CInt(auto("ch_Jiki1_1_Py"))
            ' After three runs of 121 ticks, the auto ship's height is expected to be back where
            ' it was.
            auto.Tick(3 * 121)
            Assert.Equal(y, CInt(auto("ch_Jiki1_1_Py")))
        End Using
    End Sub

    <Fact>
    Public Sub AutoPlay3RunsItsSecondLoopTheOtherWay()
        Using game As New Game()
            game.Menu("AutoPlay3ToolStripMenuItem")
            game.StartStage()
            ' The ship must move down the screen from frame 519 to 538 and up from 569 to 588, so
            ' the second loop reverses the first.
            game.Tick(318)
            Dim y = CInt(game("ch_Jiki1_1_Py"))
            game.Tick(19)
            Assert.True(CInt(game("ch_Jiki1_1_Py")) > y)
            game.Tick(31)
            y = CInt(game("ch_Jiki1_1_Py"))
            game.Tick(19)
            Assert.True(CInt(game("ch_Jiki1_1_Py")) < y)
        End Using
    End Sub
End Class
