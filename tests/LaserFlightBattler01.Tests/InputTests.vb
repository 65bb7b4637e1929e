Public Class InputTests

    <Fact>
    Public Sub QAndWSwitchTheEnemySwayOnAndOff()
        Using game As New Game()
            game.KeyDown(Keys.Q)
            game.KeyDown(Keys.W)
            Assert.Equal(0, CInt(game("D2_1D")))
            game.KeyDown(Keys.Q)
            Assert.Equal(1, CInt(game("D2_1D")))
        End Using
    End Sub

    <Fact>
    Public Sub EveryClickInShipSelectStepsTheShip()
        Using game As New Game()
            game("m_GameTime") = -1000
            Dim ships As New List(Of Integer)
            For i = 1 To 7
                game.Handler("Form1_Click", EventArgs.Empty)
                ships.Add(CInt(game("m_Jiki_No")))
            Next
            Assert.Equal({1, 2, 3, 1, 2, 3, 1}, ships)
        End Using
    End Sub
End Class
