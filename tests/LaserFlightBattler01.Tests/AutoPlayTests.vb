Public Class AutoPlayTests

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
            auto.Tick(3 * 121)
            Assert.Equal(y, CInt(auto("ch_Jiki1_1_Py")))
        End Using
    End Sub
End Class
