''' <summary>
''' Drives ship choice, movement, firing, blinking and enemy sway through the form's key, mouse,
''' click and menu handlers, and checks the fields they set. Setting the frame counter to -1000 puts
''' the form in ship select, and Game.StartStage puts it in flight.
''' </summary>
Public Class InputTests

    <Fact>
    Public Sub ArrowsPickShipsInTheSelectWindowZXCAndTheMenuAtAnyTime()
        Using game As New Game()
            game("m_GameTime") = -1000
            For Each pick In {(Keys.Left, 1), (Keys.Right, 2), (Keys.Up, 3)}
                game.KeyDown(pick.Item1)
                Assert.Equal(pick.Item2, CInt(game("m_Jiki_No")))
            Next
            game.StartStage()
            ' Once the ship is flying, arrows no longer pick a ship, so the choice stays 3.
            game.KeyDown(Keys.Left)
            Assert.Equal(3, CInt(game("m_Jiki_No")))
            ' Z, X and C pick ships 1 to 3 in flight as well.
            For Each pick In {(Keys.Z, 1), (Keys.X, 2), (Keys.C, 3)}
                game.KeyDown(pick.Item1)
                Assert.Equal(pick.Item2, CInt(game("m_Jiki_No")))
            Next
            ' Menu items also pick the ship, and each unchecks the previous type.
            Dim type1 = game.Menu("JikiType1ToolStripMenuItem")
            game.Menu("JikiType2ToolStripMenuItem")
            Assert.Equal(2, CInt(game("m_Jiki_No")))
            Assert.False(type1.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub HoldingRightFliesTheShipRightAndReleasingStopsIt()
        Using game As New Game()
            game.Menu("KeyboadPlayToolStripMenuItem")
            game.StartStage()
            game.Tick(60)
            Dim x = CInt(game("ch_Jiki1_1_Px"))
            game.KeyDown(Keys.Right)
            ' Two ticks with Right held move the ship 40 px, or 20 px per tick. After release, two
            ' more ticks must not move it.
            game.Tick(2)
            Assert.Equal(x + 40, CInt(game("ch_Jiki1_1_Px")))
            game.KeyUp(Keys.Right)
            game.Tick(2)
            Assert.Equal(x + 40, CInt(game("ch_Jiki1_1_Px")))
        End Using
    End Sub

    <Fact>
    Public Sub InMousePlayTheShipFollowsTheCursor()
        Using game As New Game()
            game.Menu("MousePlayToolStripMenuItem")
            ' The ship is placed at the cursor less 90 px in x and 20 px in y, so a cursor at
            ' (300, 200) puts it at (210, 180).
            game.Handler("Form1_MouseMove", New MouseEventArgs(MouseButtons.None, 0, 300, 200, 0))
            Assert.Equal(210, CInt(game("ch_Jiki1_1_Px")))
            Assert.Equal(180, CInt(game("ch_Jiki1_1_Py")))
            game.Menu("KeyboadPlayToolStripMenuItem")
            ' In keyboard play the mouse is ignored and x stays 210.
            game.Handler("Form1_MouseMove", New MouseEventArgs(MouseButtons.None, 0, 500, 400, 0))
            Assert.Equal(210, CInt(game("ch_Jiki1_1_Px")))
        End Using
    End Sub

    <Fact>
    Public Sub SpaceNAndShotOnFireAndReleaseMAndShotOffStop()
        Using game As New Game()
            game.StartStage()
            ' Holding Space for four ticks launches at least one shot. Releasing Space, M or Shot
            ' Off clears the fire flag, and N or Shot On sets it.
            game.KeyDown(Keys.Space)
            game.Tick(4)
            Dim active = CType(game("ch_Jiki1_1_Shot1_1_Active"), Integer())
            Assert.Contains(1, active)
            game.KeyUp(Keys.Space)
            Assert.Equal(0, CInt(game("ch_Jiki1_1_Shot1_1_Py_Ft")))
            game.KeyDown(Keys.N)
            Assert.Equal(1, CInt(game("ch_Jiki1_1_Shot1_1_Py_Ft")))
            game.KeyDown(Keys.M)
            Assert.Equal(0, CInt(game("ch_Jiki1_1_Shot1_1_Py_Ft")))
            game.Menu("ShotOnToolStripMenuItem")
            Assert.Equal(1, CInt(game("ch_Jiki1_1_Shot1_1_Py_Ft")))
            game.Menu("ShotOffToolStripMenuItem")
            Assert.Equal(0, CInt(game("ch_Jiki1_1_Shot1_1_Py_Ft")))
        End Using
    End Sub

    <Fact>
    Public Sub TenmetuItemAndDoubleClickSwitchBlinking()
        Using game As New Game()
            game.Menu("JikiTenmetuToolStripMenuItem")
            Assert.Equal(1, CInt(game("Tenmetu")))
            ' Double-click and the menu item are both expected to flip the same flag, so the
            ' second double-click and the last menu click cancel each other out.
            game.Handler("Form1_DoubleClick", EventArgs.Empty)
            Assert.Equal(0, CInt(game("Tenmetu")))
            game.Handler("Form1_DoubleClick", EventArgs.Empty)
            game.Menu("JikiTenmetuToolStripMenuItem")
            Assert.Equal(0, CInt(game("Tenmetu")))
        End Using
    End Sub

    <Fact>
    Public Sub QAndWSwitchTheEnemySwayOnAndOff()
        Using game As New Game()
            ' W clears the sway flag after Q, and Q sets it again.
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
                ' Each click steps the ship through 1, 2 and 3, then wraps back to 1.
                game.Handler("Form1_Click", EventArgs.Empty)
                ships.Add(CInt(game("m_Jiki_No")))
            Next
            Assert.Equal({1, 2, 3, 1, 2, 3, 1}, ships)
        End Using
    End Sub
End Class
