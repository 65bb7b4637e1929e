Public Class StartTests

    <Fact>
    Public Sub GameLoadsAndAdvancesFromTheTitleIntoStage1()
        Using game As New Game()
            Assert.Equal(-1600, CInt(game("m_GameTime")))
            Assert.Equal(0, CInt(game("m_Back_No")))
            game.Tick(800)
            Assert.Equal(1, CInt(game("m_Back_No")))
            Assert.Equal(200, CInt(game("m_GameTime")))
        End Using
    End Sub
End Class
