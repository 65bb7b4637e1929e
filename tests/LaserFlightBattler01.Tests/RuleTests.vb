''' <summary>Rules of enemy shots, items and backgrounds that the game loop rests on.</summary>
Public Class RuleTests

    <Fact>
    Public Sub TheUpWaveShotOfEnemies28To32CurvesUp()
        Using game As New Game()
            game.StartStage()
            game.Call("PutTeki1_1p", 28, 900, 400, 8, 7)
            game.Tick(5)
            Assert.Equal(1, CInt(game("ch_Teki1_1_Uw_V1_Val1_0_0_active")(28, 0)))
            game.Tick(9)
            Dim y = CDbl(game("ch_Teki1_1_Uw_V1_Val1_0_0_y")(28, 0))
            game.Tick(10)
            Assert.True(CDbl(game("ch_Teki1_1_Uw_V1_Val1_0_0_y")(28, 0)) < y)
        End Using
    End Sub

    <Fact>
    Public Sub ItemsFromEnemy56FlyAtSpeed8FromTheFirstFrame()
        Using game As New Game()
            game.StartStage()
            game("m_GameTime") = 3100
            game.ShotMeetsEnemy(56, 600)
            game.Tick(19)
            Assert.Equal(1, CInt(game("ch_Item1_1_Active")(56, 0)))
            Assert.Equal(8, CInt(game("ch_Item1_1_dx")(56, 0)))
        End Using
    End Sub

    <Fact>
    Public Sub Stage6StripsReturnTogetherEveryCycle()
        Using game As New Game()
            game.StartStage()
            game.Menu("BackNo6ToolStripMenuItem")
            game.Tick(30)
            Dim mc = CInt(game("ch_Back6_0_0_Bou00_Mc"))
            game.Tick(121)
            Assert.Equal(mc, CInt(game("ch_Back6_0_0_Bou00_Mc")))
        End Using
    End Sub
End Class
