''' <summary>Rules of enemy shots, items and backgrounds that the game loop rests on.</summary>
Public Class RuleTests

    <Fact>
    Public Sub TheUpWaveShotOfEnemies28To32CurvesUp()
        Using game As New Game()
            game.StartStage()
            ' Enemy 28 is placed at (900, 400) with arguments 8 and 7; its up-wave shot in slot 0
            ' must be active five ticks later.
            game.Call("PutTeki1_1p", 28, 900, 400, 8, 7)
            game.Tick(5)
            Assert.Equal(1, CInt(game("ch_Teki1_1_Uw_V1_Val1_0_0_active")(28, 0)))
            game.Tick(9)
            Dim y = CDbl(game("ch_Teki1_1_Uw_V1_Val1_0_0_y")(28, 0))
            game.Tick(10)
            ' Screen y grows downward, so a smaller y ten ticks later means the shot is climbing.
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
            ' Nineteen ticks after the hit, item slot 0 of enemy 56 already has a dx of 8, with no
            ' slower start.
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
            ' Mc read after 30 ticks must return to the same value 121 ticks later.
            Assert.Equal(mc, CInt(game("ch_Back6_0_0_Bou00_Mc")))
        End Using
    End Sub

    <Fact>
    Public Sub EnemyShotSpritesAreCentredWhereTheyFly()
        Using game As New Game()
            game.StartStage()
            ' Each tuple gives the sprite's picture box, the prefix of the shot's fields, the
            ' enemy slot and the paint routine; a plain 64 by 64 red image replaces the art so its
            ' painted rows can be measured.
            For Each shot In {("PicSt1_Ks_Zak0_4_Val00", "ch_Teki1_1_V3_Val0_0_0_", 20, "DisplayTeki1_1_V3_Val0_0_0"),
                              ("PicSt1_Fbs0_12_Val01", "ch_Teki1_1_Bw_U_V1_Val0_0_0_", 56, "DisplayTeki1_1_Bw_U_V1_Val0_0_0")}
                Dim art As New Bitmap(64, 64)
                Graphics.FromImage(art).Clear(Color.Red)
                CType(game(shot.Item1), PictureBox).Image = art
                game(shot.Item2 & "active")(shot.Item3, 0) = 1
                game(shot.Item2 & "x")(shot.Item3, 0) = 600
                game(shot.Item2 & "y")(shot.Item3, 0) = 300
                game(shot.Item2 & "dr")(shot.Item3, 0) = Math.PI
                Dim pixels = game.Paint(shot.Item4)
                ' The painted frame is read as 720 rows of 1280 pixels, keeping rows where column
                ' 600 is painted; with h = 64 centred on 300 they run from 268 to 331, and 268 +
                ' 331 = 599.
                Dim rows = Enumerable.Range(0, 720).Where(Function(y) pixels(y * 1280 + 600) <> 0).ToList()
                ' Rows y - h/2 to y + h/2 - 1 are painted when the sprite is centred on y = 300.
                Assert.Equal(599, rows.First() + rows.Last())
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Ship2sGaugeHasNoShip3Colour()
        Using game As New Game()
            game.StartStage()
            game("m_Jiki_No") = 2
            ' Any pixel with Cyan's ARGB value in ship 2's painted gauge fails the test.
            Assert.DoesNotContain(Color.Cyan.ToArgb(), game.Paint("Draw_Gage1_1_1"))
        End Using
    End Sub
End Class
