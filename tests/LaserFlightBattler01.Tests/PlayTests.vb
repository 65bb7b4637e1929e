''' <summary>
''' Drives a running stage through the Game harness to check play: enemies the schedule sends, a
''' collision costing one life, game over, items dropped by a destroyed enemy, and ship 3's mirrored
''' shots. Each test starts a stage, writes game fields by their string names through the indexer,
''' advances frames with Tick, then asserts on fields again. Because fields are named as strings,
''' renaming one in the game breaks these tests only at run time.
''' </summary>
Public Class PlayTests

    <Fact>
    Public Sub TheScheduleSendsEnemiesAndACollisionCostsALife()
        Using game As New Game()
            game.StartStage()
            ' Setting game time to 600 and ticking once is expected to make enemy slot 0 active.
            game("m_GameTime") = 600
            game.Tick()
            Assert.Equal(1, CInt(game("ch_Teki1_1_Active")(0)))
            game.KeyDown(Keys.P)
            Dim lives = CInt(game("m_Jiki_Suu"))
            ' Puts enemy 5 at 40 right of and 10 below the ship, with its last two arguments zero,
            ' so the 25 ticks that follow must cost exactly one life.
            game.Call("PutTeki1_1p", 5, CInt(game("ch_Jiki1_1_Px")) + 40, CInt(game("ch_Jiki1_1_Py")) + 10, 0, 0)
            game.Tick(25)
            Assert.Equal(lives - 1, CInt(game("m_Jiki_Suu")))
        End Using
    End Sub

    <Fact>
    Public Sub LosingTheLastLifePlaysGameOverAndInvincibilityKeepsLives()
        Using game As New Game()
            game.StartStage()
            game.Menu("JikiSuu1ToolStripMenuItem")
            game("ch_Jiki1_1_BonBon") = 1
            ' With one life left, a set explosion flag and 21 ticks are expected to end at zero
            ' lives with the ship's Active field at 2.
            game.Tick(21)
            Assert.Equal(0, CInt(game("m_Jiki_Suu")))
            Assert.Equal(2, CInt(game("ch_Jiki1_1_Active")))
            ' A still enemy shot in the gone ship's hit box starts no second blast.
            game.Tick(40)
            game("ch_Teki1_1_V1_Val0_0_0_active")(3, 0) = 1
            game("ch_Teki1_1_V1_Val0_0_0_x")(3, 0) = CInt(game("ch_Jiki1_1_Px")) + 50
            game("ch_Teki1_1_V1_Val0_0_0_y")(3, 0) = CInt(game("ch_Jiki1_1_Py")) + 30
            game.Tick()
            Assert.Equal(0, CInt(game("ch_Jiki1_1_BonBon")))
            game.Tick(141)
            Assert.Equal(10, CInt(game("m_Jiki_Suu")))
            ' After the O key, a new explosion flag and 30 ticks leave the 10 lives unchanged.
            game.KeyDown(Keys.O)
            game("ch_Jiki1_1_BonBon") = 1
            game.Tick(30)
            Assert.Equal(10, CInt(game("m_Jiki_Suu")))
        End Using
    End Sub

    <Fact>
    Public Sub ADestroyedEnemyDropsItemsThatTheShipCollects()
        Using game As New Game()
            game.StartStage()
            game.Tick(60)
            game("m_GameTime") = 1200
            game.ShotMeetsEnemy(5, 600)
            game.Tick(200)
            Assert.Equal(9, CInt(game("m_Itemusuu")))
            ' Worked out, 2 + 46 + 2592 = 2640; the 2 matches the award for one destroyed enemy in
            ' the right-side test.
            Assert.Equal(2 + 46 + 9 * 24 * 6 * 2, CInt(game("m_Score")))
            Assert.Equal(8, CInt(game("ch_Item1_1_Jiki1_1_Speed")))
            game.KeyDown(Keys.I)
            game.ShotMeetsEnemy(6, 600)
            game.Tick(200)
            Assert.Equal(18, CInt(game("m_Itemusuu")))
            Assert.Equal(0, CInt(game("ch_Item1_1_Jiki1_1_Speed")))
        End Using
    End Sub

    <Fact>
    Public Sub AShotDestroysAnEnemyOnTheRightOfTheScreen()
        Using game As New Game()
            game.StartStage()
            game.ShotMeetsEnemy(0, 1000)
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
            game.ShotMeetsEnemy(51, 500)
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
            ' Both slots start at the same point, so after 30 moves equal and opposite directions,
            ' to nine decimal places, show the two fans mirror each other.
            Assert.Equal(-dr(150), dr(200), 9)
        End Using
    End Sub
End Class
