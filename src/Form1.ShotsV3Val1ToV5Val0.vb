' Runs three families of enemy shots, each kept as parallel two-dimensional arrays indexed by
' emitter number and shot slot, with the active flag marking which slots are in flight. For each
' family, Init parks every slot; a per-frame Set call advances the emitter's counter and, on
' scheduled counts, calls Put to start free slots next to the emitter, aimed at a point on the
' player. Move then steers active shots onto fixed headings, retires those that leave the play
' area, and raises ch_Jiki1_1_BonBon on contact with the player. Display draws the active,
' unexploded shots as rotated sprites on the work bitmap. All spawning, steering and drawing is
' gated on m_Back_No being 1 to 7.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws only the V3 shots of emitter ch_Teki1_1_MAX, slots 0 to 59, that are active and have
    ''' bonbon = 0, each as a 40x14 sprite centred on its position and turned to its heading.
    ''' </summary>
    Public Sub DisplayTeki1_1_V3_Val1_0_0(ByVal CanvasWork As Bitmap)

        If m_Back_No >= 1 And m_Back_No <= 7 Then

            ' Starting and ending at the same bound, this loop runs exactly once, for the last
            ' emitter only.
            For i = ch_Teki1_1_MAX To ch_Teki1_1_MAX
                For j = 0 To 59
                    If ch_Teki1_1_V3_Val1_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_V3_Val1_0_0_bonbon(i, j) = 0 Then
                            Dim iMatrix As New System.Drawing.Drawing2D.Matrix

                            ' dr is in radians, so it is turned into degrees and 180 is added.
                            ' CInt then rounds to a whole degree. Example: a heading of 184
                            ' degrees gives 364, which draws the same as 4 degrees. The pivot is
                            ' the shot's own position, so the sprite turns in place.
                            iMatrix.RotateAt(CInt(180 + ch_Teki1_1_V3_Val1_0_0_dr(i, j) * 180 / Math.PI),
                            New Point(ch_Teki1_1_V3_Val1_0_0_x(i, j), ch_Teki1_1_V3_Val1_0_0_y(i, j)))

                            ' A new Graphics is made for each shot because its Transform holds
                            ' this shot's rotation. It is disposed below along with the matrix, so
                            ' GDI+ handles do not build up frame after frame.
                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            '回転
                            g.Transform = iMatrix

                            ' The destination rectangle starts at x - 20 and y - 7, so the 40x14
                            ' source is centred on the shot's coordinates.
                            g.DrawImage(PicSt1_Fbs0_1_Val00.Image,
                            New Rectangle(ch_Teki1_1_V3_Val1_0_0_x(i, j) - 20,
                            ch_Teki1_1_V3_Val1_0_0_y(i, j) - 7, 40, 14),
                            New Rectangle(0, 0, 40, 14), GraphicsUnit.Pixel)

                            ' The 24x24 overlay is drawn only in the frame where stf is exactly
                            ' 100, at x - 5 and y - 12 under the same rotation.
                            If ch_Teki1_1_V3_Val1_0_0_stf(i, j) = 100 Then
                                g.DrawImage(PicZak1y_Val1_1_Stf1_1.Image,
                                New Rectangle(ch_Teki1_1_V3_Val1_0_0_x(i, j) - 17 + 12,
                                ch_Teki1_1_V3_Val1_0_0_y(i, j) - 12, 24, 24),
                                New Rectangle(0, 0, 24, 24), GraphicsUnit.Pixel)
                                ' Clearing stf right after drawing means the overlay appears for
                                ' one frame per time stf is set to 100.
                                ch_Teki1_1_V3_Val1_0_0_stf(i, j) = 0
                            End If
                            g.Dispose()
                            iMatrix.Dispose()
                        End If
                    End If
                Next
            Next

        End If

    End Sub

    ''' <summary>
    ''' Returns every V4 slot of every emitter to the parked state and zeroes each emitter's spawn
    ''' counter. It must run before SetTeki1_1_V4_Val0_0_0 counts, so the schedule starts from 0.
    ''' </summary>
    Public Sub InitTeki1_1_V4_Val0_0_0()

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_V4_Val0_0_0_MAX
                ' (3830, 355) is the parked position. Move writes the same values back when a shot
                ' leaves the play area.
                ch_Teki1_1_V4_Val0_0_0_x(i, j) = 3830
                ch_Teki1_1_V4_Val0_0_0_y(i, j) = 355
                ch_Teki1_1_V4_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_V4_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_V4_Val0_0_0_dr(i, j) = 0.0
                ch_Teki1_1_V4_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_V4_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_V4_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_V4_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_V4_Val0_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_V4_Val0_0_0_active(i, j) = 0
            Next
            ' The per-emitter counter drives the spawn schedule in SetTeki1_1_V4_Val0_0_0.
            ' Resetting it restarts the burst cycle.
            ch_Teki1_1_V4_Val0_0_0_cnt(i) = 0
        Next

    End Sub

    ''' <summary>
    ''' Starts V4 shot slot Kazu1 for emitter Kazu0, but only if that slot is free. A slot still in
    ''' flight is left alone, so a scheduled spawn for it is skipped.
    ''' </summary>
    Public Sub PutTeki1_1_V4_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_V4_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No >= 1 And m_Back_No <= 7 Then
                ' Emitters 33 and 34 spawn at an offset from the emitter. The constants fold to x
                ' = Px - 49 - 2*Rt1_2 and y = Py + 21 + 2*Rt1_3.
                If Kazu0 = 33 Or Kazu0 = 34 Then
                    ch_Teki1_1_V4_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 5 - 54 + 20 -
                    (2 * ch_Teki1_1_Rt1_2(Kazu0)) - 10

                    ch_Teki1_1_V4_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 5 + 26 - 20 +
                    (2 * ch_Teki1_1_Rt1_3(Kazu0)) + 20

                    ch_Teki1_1_V4_Val0_0_0_dx(Kazu0, Kazu1) = 16

                    ch_Teki1_1_V4_Val0_0_0_dy(Kazu0, Kazu1) = 16

                    ' Atan2 gives the direction from the aim point (ch_Jiki1_1_Px + 30,
                    ' ch_Jiki1_1_Py + 60) to the shot, and adding PI reverses it to point at the
                    ' aim point. Example: a shot 100 px right of the aim point gives Atan2(0, 100)
                    ' = 0, so dr = PI and the shot moves left.
                    ch_Teki1_1_V4_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI + Math.Atan2(
                    ch_Teki1_1_V4_Val0_0_0_y(Kazu0, Kazu1) - (ch_Jiki1_1_Py + 60),
                    ch_Teki1_1_V4_Val0_0_0_x(Kazu0, Kazu1) - (ch_Jiki1_1_Px + 30))
                End If

                ' The last emitter spawns on a circle of radius 100 whose position depends on the
                ' angle Rtk1_4 in degrees. The constants fold to x = Px - 106 - 100*cos(Rtk1_4)
                ' and y = Py + 52 + 100*sin(Rtk1_4).
                If Kazu0 = ch_Teki1_1_MAX Then
                    ' Example: Rtk1_4 = 0 puts the shot at (Px - 206, Py + 52). Rtk1_4 = 90 puts
                    ' it at (Px - 106, Py + 152).
                    ch_Teki1_1_V4_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 25 - 48 - 57 - 28 +
                    +14 - 62 + 100 - 100 * Math.Cos((0 - ch_Teki1_1_Rtk1_4(Kazu0)) * Math.PI / 180)

                    ch_Teki1_1_V4_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 20 - 19 - 17 +
                    38 + 38 + 11 + 21 - 100 * Math.Sin((0 - ch_Teki1_1_Rtk1_4(Kazu0)) * Math.PI / 180)

                    ch_Teki1_1_V4_Val0_0_0_dx(Kazu0, Kazu1) = 16

                    ch_Teki1_1_V4_Val0_0_0_dy(Kazu0, Kazu1) = 16

                    ch_Teki1_1_V4_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI + Math.Atan2(
                    ch_Teki1_1_V4_Val0_0_0_y(Kazu0, Kazu1) - (ch_Jiki1_1_Py + 60),
                    ch_Teki1_1_V4_Val0_0_0_x(Kazu0, Kazu1) - (ch_Jiki1_1_Px + 30))
                End If

            End If

            ' These resets run for any free slot, whether or not the position block above ran. If
            ' it did not, the slot keeps whatever position and speed it already held.
            ch_Teki1_1_V4_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V4_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V4_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V4_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V4_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

            ' The slot is marked active only after all its fields are set, so Move and Display
            ' never see a half-initialised shot.
            ch_Teki1_1_V4_Val0_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Starts a single slot ie1 when the emitter's counter equals 5 + 5*ie1. Example: slot 3 fires
    ''' at count 20.
    ''' </summary>
    Public Sub Set_Put1_Teki1_1_V4_Val0_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)

        If ch_Teki1_1_V4_Val0_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then
            PutTeki1_1_V4_Val0_0_0(Kazu0, ie1)
        End If

    End Sub

    ''' <summary>
    ''' On count 5 + 5*ie1, starts four slots at once: ie1, 20 + ie1, 40 + ie1 and 60 + ie1. Each
    ''' group of 20 slots later gets its own heading in Move.
    ''' </summary>
    Public Sub Set_Put3_Teki1_1_V4_Val0_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)

        If ch_Teki1_1_V4_Val0_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then
            PutTeki1_1_V4_Val0_0_0(Kazu0, ie1)
            PutTeki1_1_V4_Val0_0_0(Kazu0, 20 + ie1)
            PutTeki1_1_V4_Val0_0_0(Kazu0, 40 + ie1)
            PutTeki1_1_V4_Val0_0_0(Kazu0, 60 + ie1)
        End If

    End Sub

    ''' <summary>
    ''' Called once per frame per emitter. It advances the V4 counter and fires the bursts that are
    ''' due.
    ''' </summary>
    Public Sub SetTeki1_1_V4_Val0_0_0(ByVal Kazu0 As Integer)

        If (m_Back_No >= 1 And m_Back_No <= 7) And (Kazu0 = 33 Or Kazu0 = 34) Then
            ch_Teki1_1_V4_Val0_0_0_cnt(Kazu0) += 1

            ' Slots ie1 = 0 to 19 come due at counts 5, 10, ... 100. This gives 20 bursts of four
            ' shots, five frames apart.
            For i = 0 To 20 - 1
                Set_Put3_Teki1_1_V4_Val0_0_0(Kazu0, i)
            Next

            ' For emitters 33 and 34, the counter runs to 200 before wrapping. The 20 bursts in
            ' counts 5 to 100 are therefore followed by a 100-frame pause.
            If ch_Teki1_1_V4_Val0_0_0_cnt(Kazu0) >= 200 Then
                ch_Teki1_1_V4_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If

        If (m_Back_No >= 1 And m_Back_No <= 7) And Kazu0 = ch_Teki1_1_MAX Then
            ch_Teki1_1_V4_Val0_0_0_cnt(Kazu0) += 1
            For i = 0 To 20 - 1
                Set_Put3_Teki1_1_V4_Val0_0_0(Kazu0, i)
            Next
            ' The reset happens after the burst check, so count 100 still fires slot 19. For the
            ' last emitter this makes the bursts repeat every 100 frames with a gap of only five
            ' frames.
            If ch_Teki1_1_V4_Val0_0_0_cnt(Kazu0) >= 100 Then
                ch_Teki1_1_V4_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' While the slot's timer drt is between 1 and 300, sets the heading to Suuji1 degrees,
    ''' converted to radians. At 301 it clears drt without touching dr, so the heading held stays
    ''' the same. Move raises drt to 1 again the next frame.
    ''' </summary>
    Public Sub MovePtnTeki1_1_V4_Val0_0_0_n20_23(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal Suuji1 As Integer)

        If ch_Teki1_1_V4_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V4_Val0_0_0_drt(ie0, ie1) <= 300 Then
            ch_Teki1_1_V4_Val0_0_0_dr(ie0, ie1) = Suuji1 * Math.PI / 180
        End If
        If ch_Teki1_1_V4_Val0_0_0_drt(ie0, ie1) >= 301 Then
            ch_Teki1_1_V4_Val0_0_0_drt(ie0, ie1) = 0
        End If

    End Sub

    ''' <summary>
    ''' Each frame, updates every active V4 shot: steers it, steps it by dx and dy along dr, retires
    ''' it if it is off the play area, and tests it against the player's hit box.
    ''' </summary>
    Public Sub MoveTeki1_1_V4_Val0_0_0()

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To ch_Teki1_1_V4_Val0_0_0_MAX
                If ch_Teki1_1_V4_Val0_0_0_active(i, j) = 1 Then

                    ' drt is raised before MovePtn, so from the first Move frame the fixed heading
                    ' replaces the dr chosen in Put.
                    If (m_Back_No >= 1 And m_Back_No <= 7) And (i = 33 Or i = 34) Then
                        ch_Teki1_1_V4_Val0_0_0_drt(i, j) += 1

                        ' Emitters 33 and 34 fan their groups of 20 slots at 184, 176, 192 and 168
                        ' degrees, all close to 180, which moves them left. Example: at 184
                        ' degrees with speed 16, x falls by about 15.96 and y by about 1.12 each
                        ' frame.
                        If j >= 0 And j <= 19 Then 'Be0 
                            MovePtnTeki1_1_V4_Val0_0_0_n20_23(i, j, 184)
                        End If

                        If j >= 20 And j <= 39 Then 'Be0 
                            MovePtnTeki1_1_V4_Val0_0_0_n20_23(i, j, 176)
                        End If

                        If j >= 40 And j <= 59 Then 'Be1 
                            MovePtnTeki1_1_V4_Val0_0_0_n20_23(i, j, 192)
                        End If

                        If j >= 60 And j <= ch_Teki1_1_V4_Val0_0_0_MAX Then 'Be0 
                            MovePtnTeki1_1_V4_Val0_0_0_n20_23(i, j, 168)
                        End If

                    End If

                    ' The last emitter uses the same fan, turned by Rtk1_4 degrees. Example:
                    ' Rtk1_4 = 10 gives a heading of 174 for slots 0 to 19.
                    If (m_Back_No >= 1 And m_Back_No <= 7) And i = ch_Teki1_1_MAX Then
                        ch_Teki1_1_V4_Val0_0_0_drt(i, j) += 1

                        If j >= 0 And j <= 19 Then 'Be1 
                            MovePtnTeki1_1_V4_Val0_0_0_n20_23(i, j, 184 - ch_Teki1_1_Rtk1_4(i))
                        End If

                        If j >= 20 And j <= 39 Then 'Be1 
                            MovePtnTeki1_1_V4_Val0_0_0_n20_23(i, j, 176 - ch_Teki1_1_Rtk1_4(i))
                        End If

                        If j >= 40 And j <= 59 Then 'Be1 
                            MovePtnTeki1_1_V4_Val0_0_0_n20_23(i, j, 192 - ch_Teki1_1_Rtk1_4(i))
                        End If

                        If j >= 60 And j <= ch_Teki1_1_V4_Val0_0_0_MAX Then 'Be1 
                            MovePtnTeki1_1_V4_Val0_0_0_n20_23(i, j, 168 - ch_Teki1_1_Rtk1_4(i))
                        End If

                    End If

                    ' dx and dy act as speeds along the cosine and sine of dr. With both set to 16
                    ' in Put, each frame moves the shot 16 px along its heading.
                    ch_Teki1_1_V4_Val0_0_0_x(i, j) += ch_Teki1_1_V4_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_V4_Val0_0_0_dr(i, j))
                    ch_Teki1_1_V4_Val0_0_0_y(i, j) += ch_Teki1_1_V4_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_V4_Val0_0_0_dr(i, j))

                    ' The play area for shots is x between -60 and 1340, and y between -600 and
                    ' 1320. Outside it, the slot is parked and freed for Put to use again.
                    If ch_Teki1_1_V4_Val0_0_0_x(i, j) <= -60 Or
                    ch_Teki1_1_V4_Val0_0_0_x(i, j) >= 1320 + 20 Or
                    ch_Teki1_1_V4_Val0_0_0_y(i, j) <= -500 - 100 Or
                    ch_Teki1_1_V4_Val0_0_0_y(i, j) >= 1120 + 200 Then
                        ch_Teki1_1_V4_Val0_0_0_x(i, j) = 3830
                        ch_Teki1_1_V4_Val0_0_0_y(i, j) = 355
                        ch_Teki1_1_V4_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_V4_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_V4_Val0_0_0_active(i, j) = 0
                    End If

                    ' The hit test runs for active and just-parked shots alike. It only sets the
                    ' flag when the player is active and not already hit.
                    If ch_Teki1_1_V4_Val0_0_0_x(i, j) > 0 Then
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            ' The hit box is x from ch_Jiki1_1_Px + 30 to + 70 (40 px wide) and y
                            ' from ch_Jiki1_1_Py + 20 to + 40 (20 px tall).
                            If ch_Teki1_1_V4_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 30 And
                            ch_Teki1_1_V4_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 70 Then

                                If ch_Teki1_1_V4_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 20 And
                                ch_Teki1_1_V4_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 40 Then
                                    ' Only the player's flag is raised. The shot stays active and
                                    ' keeps flying.
                                    ch_Jiki1_1_BonBon = 1
                                End If

                            End If
                        End If
                    End If

                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Draws the V4 shots in two passes with different sprites: emitters 33 and 34 first, then the
    ''' last emitter. Both use the same rotation about the shot's centre and the same one-frame stf
    ''' overlay.
    ''' </summary>
    Public Sub DisplayTeki1_1_V4_Val0_0_0(ByVal CanvasWork As Bitmap)

        If m_Back_No >= 1 And m_Back_No <= 7 Then

            For i = 33 To 34
                For j = 0 To ch_Teki1_1_V4_Val0_0_0_MAX
                    If ch_Teki1_1_V4_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_V4_Val0_0_0_bonbon(i, j) = 0 Then
                            Dim iMatrix As New System.Drawing.Drawing2D.Matrix

                            ' The rotation is 180 plus the heading in whole degrees. A shot moving
                            ' at 176 degrees is therefore drawn at 356.
                            iMatrix.RotateAt(CInt(180 + ch_Teki1_1_V4_Val0_0_0_dr(i, j) * 180 / Math.PI),
                            New Point(ch_Teki1_1_V4_Val0_0_0_x(i, j), ch_Teki1_1_V4_Val0_0_0_y(i, j)))

                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            '回転
                            g.Transform = iMatrix

                            ' A 38x16 sprite, drawn from x - 19 and y - 8 so it is centred on the
                            ' shot.
                            g.DrawImage(PicSt1_Ks_Zak1_0_Op0_1_Val03.Image,
                            New Rectangle(ch_Teki1_1_V4_Val0_0_0_x(i, j) - 19,
                            ch_Teki1_1_V4_Val0_0_0_y(i, j) - 8, 38, 16),
                            New Rectangle(0, 0, 38, 16), GraphicsUnit.Pixel)

                            If ch_Teki1_1_V4_Val0_0_0_stf(i, j) = 100 Then
                                g.DrawImage(PicZak1y_Val1_1_Stf1_1.Image,
                                New Rectangle(ch_Teki1_1_V4_Val0_0_0_x(i, j) - 17 + 12,
                                ch_Teki1_1_V4_Val0_0_0_y(i, j) - 12, 24, 24),
                                New Rectangle(0, 0, 24, 24), GraphicsUnit.Pixel)
                                ch_Teki1_1_V4_Val0_0_0_stf(i, j) = 0
                            End If
                            g.Dispose()
                            iMatrix.Dispose()
                        End If
                    End If
                Next
            Next

            ' This pass runs once, for ch_Teki1_1_MAX only, and draws a 40x16 sprite centred on
            ' each shot.
            For i = ch_Teki1_1_MAX To ch_Teki1_1_MAX
                For j = 0 To ch_Teki1_1_V4_Val0_0_0_MAX
                    If ch_Teki1_1_V4_Val0_0_0_active(i, j) = 1 Then
                        If ch_Teki1_1_V4_Val0_0_0_bonbon(i, j) = 0 Then
                            Dim iMatrix As New System.Drawing.Drawing2D.Matrix

                            iMatrix.RotateAt(CInt(180 + ch_Teki1_1_V4_Val0_0_0_dr(i, j) * 180 / Math.PI),
                            New Point(ch_Teki1_1_V4_Val0_0_0_x(i, j), ch_Teki1_1_V4_Val0_0_0_y(i, j)))

                            Dim g As Graphics = Graphics.FromImage(CanvasWork)
                            '回転
                            g.Transform = iMatrix

                            g.DrawImage(PicSt1_Fbs0_5_Val00.Image,
                            New Rectangle(ch_Teki1_1_V4_Val0_0_0_x(i, j) - 20,
                            ch_Teki1_1_V4_Val0_0_0_y(i, j) - 8, 40, 16),
                            New Rectangle(0, 0, 40, 16), GraphicsUnit.Pixel)

                            If ch_Teki1_1_V4_Val0_0_0_stf(i, j) = 100 Then
                                g.DrawImage(PicZak1y_Val1_1_Stf1_1.Image,
                                New Rectangle(ch_Teki1_1_V4_Val0_0_0_x(i, j) - 17 + 12,
                                ch_Teki1_1_V4_Val0_0_0_y(i, j) - 12, 24, 24),
                                New Rectangle(0, 0, 24, 24), GraphicsUnit.Pixel)
                                ch_Teki1_1_V4_Val0_0_0_stf(i, j) = 0
                            End If
                            g.Dispose()
                            iMatrix.Dispose()
                        End If
                    End If
                Next
            Next

        End If

    End Sub

    ''' <summary>
    ''' Parks all 100 V5 slots, 0 to 99, of every emitter and zeroes each emitter's V5 counter. This
    ''' matches the five groups of 20 slots that Set and Move use.
    ''' </summary>
    Public Sub InitTeki1_1_V5_Val0_0_0()

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To 99
                ch_Teki1_1_V5_Val0_0_0_x(i, j) = 3830
                ch_Teki1_1_V5_Val0_0_0_y(i, j) = 355
                ch_Teki1_1_V5_Val0_0_0_dx(i, j) = 0
                ch_Teki1_1_V5_Val0_0_0_dy(i, j) = 0
                ch_Teki1_1_V5_Val0_0_0_dr(i, j) = 0.0
                ch_Teki1_1_V5_Val0_0_0_drt(i, j) = 0
                ch_Teki1_1_V5_Val0_0_0_acnt(i, j) = 0
                ch_Teki1_1_V5_Val0_0_0_stf(i, j) = 0
                ch_Teki1_1_V5_Val0_0_0_bonbon(i, j) = 0
                ch_Teki1_1_V5_Val0_0_0_bonbon_cnt(i, j) = 0
                ch_Teki1_1_V5_Val0_0_0_active(i, j) = 0
            Next
            ch_Teki1_1_V5_Val0_0_0_cnt(i) = 0
        Next

    End Sub

    ''' <summary>
    ''' Starts V5 slot Kazu1 for emitter Kazu0 if it is free. It is positioned and aimed only for
    ''' emitters 20 to ch_Teki1_1_Bkf1_1_Hn1_1_MAX while m_Back_No is 1 to 7.
    ''' </summary>
    Public Sub PutTeki1_1_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal Kazu1 As Integer)

        If ch_Teki1_1_V5_Val0_0_0_active(Kazu0, Kazu1) = 0 Then
            If m_Back_No >= 1 And m_Back_No <= 7 Then
                If Kazu0 >= 20 And Kazu0 <= ch_Teki1_1_Bkf1_1_Hn1_1_MAX Then
                    ' The constants fold to x = Px - 200 - 5*Rt1_2. Example: Rt1_2 = 4 puts the
                    ' shot 220 px left of the emitter.
                    ch_Teki1_1_V5_Val0_0_0_x(Kazu0, Kazu1) = ch_Teki1_1_Px(Kazu0) - 15 - 74 - 3 - 55 -
                    93 + 50 - 5 * ch_Teki1_1_Rt1_2(Kazu0) - 10

                    ' The constants fold to y = Py + 63, with no dependence on Rt1_2.
                    ch_Teki1_1_V5_Val0_0_0_y(Kazu0, Kazu1) = ch_Teki1_1_Py(Kazu0) - 15 + 21 + 5 + 12 +
                    30 + 10

                    ch_Teki1_1_V5_Val0_0_0_dx(Kazu0, Kazu1) = 16

                    ch_Teki1_1_V5_Val0_0_0_dy(Kazu0, Kazu1) = 16

                    ' The same reversed-Atan2 aim as V4: the shot points from itself toward
                    ' (ch_Jiki1_1_Px + 30, ch_Jiki1_1_Py + 60).
                    ch_Teki1_1_V5_Val0_0_0_dr(Kazu0, Kazu1) = Math.PI + Math.Atan2(
                    ch_Teki1_1_V5_Val0_0_0_y(Kazu0, Kazu1) - (ch_Jiki1_1_Py + 60),
                    ch_Teki1_1_V5_Val0_0_0_x(Kazu0, Kazu1) - (ch_Jiki1_1_Px + 30))
                End If
            End If

            ' These fields are reset, and the slot is activated, even when the position block
            ' above was skipped.
            ch_Teki1_1_V5_Val0_0_0_drt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V5_Val0_0_0_acnt(Kazu0, Kazu1) = 0
            ch_Teki1_1_V5_Val0_0_0_stf(Kazu0, Kazu1) = 1
            ch_Teki1_1_V5_Val0_0_0_bonbon(Kazu0, Kazu1) = 0
            ch_Teki1_1_V5_Val0_0_0_bonbon_cnt(Kazu0, Kazu1) = 0

            ch_Teki1_1_V5_Val0_0_0_active(Kazu0, Kazu1) = 1

        End If

    End Sub

    ''' <summary>
    ''' Starts one slot ie1 when the V5 counter equals 5 + 5*ie1.
    ''' </summary>
    Public Sub Set_Put1_Teki1_1_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)

        If ch_Teki1_1_V5_Val0_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then
            PutTeki1_1_V5_Val0_0_0(Kazu0, ie1)
        End If

    End Sub

    ''' <summary>
    ''' Starts five slots per burst, each 20 apart (ie1 up to 80 + ie1), so all 100 V5 slots are
    ''' used across the 20 bursts.
    ''' </summary>
    Public Sub Set_Put3_Teki1_1_V5_Val0_0_0(ByVal Kazu0 As Integer, ByVal ie1 As Integer)

        If ch_Teki1_1_V5_Val0_0_0_cnt(Kazu0) = 5 + 5 * ie1 Then
            PutTeki1_1_V5_Val0_0_0(Kazu0, ie1)
            PutTeki1_1_V5_Val0_0_0(Kazu0, 20 + ie1)
            PutTeki1_1_V5_Val0_0_0(Kazu0, 40 + ie1)
            PutTeki1_1_V5_Val0_0_0(Kazu0, 60 + ie1)
            PutTeki1_1_V5_Val0_0_0(Kazu0, 80 + ie1)
        End If

    End Sub

    Public Sub SetTeki1_1_V5_Val0_0_0(ByVal Kazu0 As Integer)

        ' Only emitters 20 to ch_Teki1_1_Bkf1_1_Hn1_1_MAX count. For them, 20 bursts of five shots
        ' fall on counts 5 to 100.
        If (m_Back_No >= 1 And m_Back_No <= 7) And (Kazu0 >= 20 And Kazu0 <= ch_Teki1_1_Bkf1_1_Hn1_1_MAX) Then
            ch_Teki1_1_V5_Val0_0_0_cnt(Kazu0) += 1
            For i = 0 To 20 - 1
                Set_Put3_Teki1_1_V5_Val0_0_0(Kazu0, i)
            Next
            ' Wrapping at 200 leaves a 100-frame pause after each run of bursts.
            If ch_Teki1_1_V5_Val0_0_0_cnt(Kazu0) >= 200 Then
                ch_Teki1_1_V5_Val0_0_0_cnt(Kazu0) = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' The same timer-gated heading setter as the V4 one, applied to the V5 arrays.
    ''' </summary>
    Public Sub MovePtnTeki1_1_V5_Val0_0_0_n20_23(ByVal ie0 As Integer, ByVal ie1 As Integer, ByVal Suuji1 As Integer)

        If ch_Teki1_1_V5_Val0_0_0_drt(ie0, ie1) >= 1 And ch_Teki1_1_V5_Val0_0_0_drt(ie0, ie1) <= 300 Then
            ch_Teki1_1_V5_Val0_0_0_dr(ie0, ie1) = Suuji1 * Math.PI / 180
        End If
        If ch_Teki1_1_V5_Val0_0_0_drt(ie0, ie1) >= 301 Then
            ch_Teki1_1_V5_Val0_0_0_drt(ie0, ie1) = 0
        End If

    End Sub

    ''' <summary>
    ''' Each frame, steers, moves, retires and hit-tests all 100 V5 slots of every emitter. It uses
    ''' the same play area and player hit box as the V4 shots.
    ''' </summary>
    Public Sub MoveTeki1_1_V5_Val0_0_0()

        For i = 0 To ch_Teki1_1_MAX
            For j = 0 To 99
                If ch_Teki1_1_V5_Val0_0_0_active(i, j) = 1 Then

                    If (m_Back_No >= 1 And m_Back_No <= 7) And (i >= 20 And i <= ch_Teki1_1_Bkf1_1_Hn1_1_MAX) Then
                        ch_Teki1_1_V5_Val0_0_0_drt(i, j) += 1

                        ' The five groups fan out at 180, 188, 172, 196 and 164 degrees around
                        ' straight left.
                        If j >= 0 And j <= 19 Then 'Be0 
                            MovePtnTeki1_1_V5_Val0_0_0_n20_23(i, j, 180)
                        End If

                        If j >= 20 And j <= 39 Then 'Be1 
                            MovePtnTeki1_1_V5_Val0_0_0_n20_23(i, j, 188)
                        End If

                        If j >= 40 And j <= 59 Then 'Be0
                            MovePtnTeki1_1_V5_Val0_0_0_n20_23(i, j, 172)
                        End If

                        If j >= 60 And j <= ch_Teki1_1_V4_Val0_0_0_MAX Then 'Be1
                            MovePtnTeki1_1_V5_Val0_0_0_n20_23(i, j, 196)
                        End If

                        ' This check runs last, so if the check before it also matched a slot
                        ' here, slots 80 to 99 still end each frame heading at 164 degrees.
                        If j >= 80 And j <= 99 Then 'Be0
                            MovePtnTeki1_1_V5_Val0_0_0_n20_23(i, j, 164)
                        End If

                    End If

                    ch_Teki1_1_V5_Val0_0_0_x(i, j) += ch_Teki1_1_V5_Val0_0_0_dx(i, j) * Math.Cos(ch_Teki1_1_V5_Val0_0_0_dr(i, j))
                    ch_Teki1_1_V5_Val0_0_0_y(i, j) += ch_Teki1_1_V5_Val0_0_0_dy(i, j) * Math.Sin(ch_Teki1_1_V5_Val0_0_0_dr(i, j))

                    ' Off-area V5 shots are parked at (3830, 355) and freed, as in the V4 family.
                    If ch_Teki1_1_V5_Val0_0_0_x(i, j) <= -60 Or
                    ch_Teki1_1_V5_Val0_0_0_x(i, j) >= 1320 + 20 Or
                    ch_Teki1_1_V5_Val0_0_0_y(i, j) <= -500 - 100 Or
                    ch_Teki1_1_V5_Val0_0_0_y(i, j) >= 1120 + 200 Then
                        ch_Teki1_1_V5_Val0_0_0_x(i, j) = 3830
                        ch_Teki1_1_V5_Val0_0_0_y(i, j) = 355
                        ch_Teki1_1_V5_Val0_0_0_dx(i, j) = 0
                        ch_Teki1_1_V5_Val0_0_0_dy(i, j) = 0
                        ch_Teki1_1_V5_Val0_0_0_active(i, j) = 0
                    End If

                    ' Hitting the 40x20 box around the player's offset sets ch_Jiki1_1_BonBon. The
                    ' shot itself is not retired.
                    If ch_Teki1_1_V5_Val0_0_0_x(i, j) > 0 Then
                        If ch_Jiki1_1_Active = 1 And ch_Jiki1_1_BonBon = 0 Then
                            If ch_Teki1_1_V5_Val0_0_0_x(i, j) >= ch_Jiki1_1_Px + 30 And
                            ch_Teki1_1_V5_Val0_0_0_x(i, j) <= ch_Jiki1_1_Px + 70 Then

                                If ch_Teki1_1_V5_Val0_0_0_y(i, j) >= ch_Jiki1_1_Py + 20 And
                                ch_Teki1_1_V5_Val0_0_0_y(i, j) <= ch_Jiki1_1_Py + 40 Then
                                    ch_Jiki1_1_BonBon = 1
                                End If

                            End If
                        End If
                    End If

                End If
            Next
        Next

    End Sub

End Class
