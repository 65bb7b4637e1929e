Public Class ShotTests

    ''' <summary>Places enemy slot n by the stage's own spawn routine and a flying shot 40 px to its left.</summary>
    Friend Shared Sub ShotMeetsEnemy(game As Game, n As Integer, x As Integer)
        game.Call("PutTeki1_1p", n, x, 300, 6, 6)
        game("ch_Jiki1_1_Shot1_1_Active")(0) = 1
        game("ch_Jiki1_1_Shot1_1_Px")(0) = x - 40
        game("ch_Jiki1_1_Shot1_1_Py")(0) = 300
    End Sub

    <Fact>
    Public Sub AShotDestroysAnEnemyOnTheRightOfTheScreen()
        Using game As New Game()
            game.StartStage()
            ShotMeetsEnemy(game, 0, 1000)
            Dim score = CInt(game("m_Score"))
            game.Tick()
            Assert.Equal(1, CInt(game("ch_Teki1_1_BonBon")(0)))
            Assert.Equal(score + 2, CInt(game("m_Score")))
        End Using
    End Sub

    <Fact>
    Public Sub EveryShipOfTheLastBandExplodes()
        Using game As New Game()
            game.StartStage()
            ShotMeetsEnemy(game, 51, 500)
            game.Tick()
            Assert.Equal(1, CInt(game("ch_Teki1_1_BonBon")(51)))
        End Using
    End Sub

    <Fact>
    Public Sub Ship3sFansBendAsMirrors()
        Using game As New Game()
            game.StartStage()
            game("m_Jiki_No") = 3
            For Each slot In {150, 200}
                game("ch_Jiki1_1_Shot1_1_Active")(slot) = 1
                game("ch_Jiki1_1_Shot1_1_Px")(slot) = -1000
                game("ch_Jiki1_1_Shot1_1_Py")(slot) = 300
            Next
            For i = 1 To 30
                game.Call("MoveJiki1_1Shot1_1")
            Next
            Dim dr = CType(game("ch_Jiki1_1_Shot1_1_Dr"), Double())
            Assert.Equal(-dr(150), dr(200), 9)
        End Using
    End Sub
End Class
