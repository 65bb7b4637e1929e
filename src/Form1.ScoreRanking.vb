' Draws a sliding score-ranking board onto a bitmap that the caller supplies, during one stretch
' of the game clock. The single method first checks the background number and the game time. It
' then paints a title banner, twenty row banners in two columns of ten, and a line of yellow text
' over each row. Every element's x position comes from the same expression on m_GameTime, so the
' whole board moves left together as the clock advances. The values shown come from m_Score alone
' and step down by 500 per row.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The caller passes the frame's bitmap, and this method only draws into it. It reads
    ''' m_Back_No, m_GameTime, m_Score and the images of PicScoreBana0_0 and PicScoreBana0_1 but
    ''' changes none of them, so calling it twice in one frame redraws the same board.
    ''' </summary>
    Public Sub DisplayScoreRanking1_1_1(ByVal CanvasWork As Bitmap)


        ' For background numbers outside 1 through 7, nothing is drawn, whatever the game time.
        If 1 <= m_Back_No And m_Back_No <= 7 Then

            ' The 500-tick window from 7001 to 7500 drives the slide through x = 1389 -
            ' 6*(m_GameTime - 7001). At 7001 the left column is at x 1389, at 7100 it is at 795,
            ' and at 7500 it is at -1605, so the board moves 6 pixels left per tick. The 7001
            ' inside each x term must match the lower bound here, or the board would start
            ' part-way through its path.
            If 7000 + 1 <= m_GameTime And m_GameTime <= 7000 + 500 Then

                ' This Graphics wraps CanvasWork only for the length of this call and is disposed
                ' at the end, while the bitmap itself stays with the caller.
                Dim cg As Graphics = Graphics.FromImage(CanvasWork)

                'Title
                cg.DrawImage(PicScoreBana0_0.Image, New Rectangle(New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 200, 60), New Size(300, 50)), New Rectangle(New Point(0, 0), New Size(300, 50)), GraphicsUnit.Pixel)

                'Table
                cg.DrawImage(PicScoreBana0_1.Image, New Rectangle(New Point(1389 - 6 * (m_GameTime - (7000 + 1)), 110), New Size(300, 50)), New Rectangle(New Point(0, 0), New Size(300, 50)), GraphicsUnit.Pixel)
                ' Each row banner copies the same 300x50 source region at 1:1 scale. The rows are
                ' 50 pixels apart, so they sit edge to edge from y 110 down to y 610.
                cg.DrawImage(PicScoreBana0_1.Image, New Rectangle(New Point(1389 - 6 * (m_GameTime - (7000 + 1)), 160), New Size(300, 50)), New Rectangle(New Point(0, 0), New Size(300, 50)), GraphicsUnit.Pixel)
                cg.DrawImage(PicScoreBana0_1.Image, New Rectangle(New Point(1389 - 6 * (m_GameTime - (7000 + 1)), 210), New Size(300, 50)), New Rectangle(New Point(0, 0), New Size(300, 50)), GraphicsUnit.Pixel)
                cg.DrawImage(PicScoreBana0_1.Image, New Rectangle(New Point(1389 - 6 * (m_GameTime - (7000 + 1)), 260), New Size(300, 50)), New Rectangle(New Point(0, 0), New Size(300, 50)), GraphicsUnit.Pixel)
                cg.DrawImage(PicScoreBana0_1.Image, New Rectangle(New Point(1389 - 6 * (m_GameTime - (7000 + 1)), 310), New Size(300, 50)), New Rectangle(New Point(0, 0), New Size(300, 50)), GraphicsUnit.Pixel)
                cg.DrawImage(PicScoreBana0_1.Image, New Rectangle(New Point(1389 - 6 * (m_GameTime - (7000 + 1)), 360), New Size(300, 50)), New Rectangle(New Point(0, 0), New Size(300, 50)), GraphicsUnit.Pixel)
                cg.DrawImage(PicScoreBana0_1.Image, New Rectangle(New Point(1389 - 6 * (m_GameTime - (7000 + 1)), 410), New Size(300, 50)), New Rectangle(New Point(0, 0), New Size(300, 50)), GraphicsUnit.Pixel)
                cg.DrawImage(PicScoreBana0_1.Image, New Rectangle(New Point(1389 - 6 * (m_GameTime - (7000 + 1)), 460), New Size(300, 50)), New Rectangle(New Point(0, 0), New Size(300, 50)), GraphicsUnit.Pixel)
                cg.DrawImage(PicScoreBana0_1.Image, New Rectangle(New Point(1389 - 6 * (m_GameTime - (7000 + 1)), 510), New Size(300, 50)), New Rectangle(New Point(0, 0), New Size(300, 50)), GraphicsUnit.Pixel)
                cg.DrawImage(PicScoreBana0_1.Image, New Rectangle(New Point(1389 - 6 * (m_GameTime - (7000 + 1)), 560), New Size(300, 50)), New Rectangle(New Point(0, 0), New Size(300, 50)), GraphicsUnit.Pixel)
                ' The right-hand column repeats the ten rows 400 pixels further right, which
                ' leaves a 100-pixel gap after the 300-wide left banners.
                cg.DrawImage(PicScoreBana0_1.Image, New Rectangle(New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 400, 110), New Size(300, 50)), New Rectangle(New Point(0, 0), New Size(300, 50)), GraphicsUnit.Pixel)
                cg.DrawImage(PicScoreBana0_1.Image, New Rectangle(New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 400, 160), New Size(300, 50)), New Rectangle(New Point(0, 0), New Size(300, 50)), GraphicsUnit.Pixel)
                cg.DrawImage(PicScoreBana0_1.Image, New Rectangle(New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 400, 210), New Size(300, 50)), New Rectangle(New Point(0, 0), New Size(300, 50)), GraphicsUnit.Pixel)
                cg.DrawImage(PicScoreBana0_1.Image, New Rectangle(New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 400, 260), New Size(300, 50)), New Rectangle(New Point(0, 0), New Size(300, 50)), GraphicsUnit.Pixel)
                cg.DrawImage(PicScoreBana0_1.Image, New Rectangle(New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 400, 310), New Size(300, 50)), New Rectangle(New Point(0, 0), New Size(300, 50)), GraphicsUnit.Pixel)
                cg.DrawImage(PicScoreBana0_1.Image, New Rectangle(New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 400, 360), New Size(300, 50)), New Rectangle(New Point(0, 0), New Size(300, 50)), GraphicsUnit.Pixel)
                cg.DrawImage(PicScoreBana0_1.Image, New Rectangle(New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 400, 410), New Size(300, 50)), New Rectangle(New Point(0, 0), New Size(300, 50)), GraphicsUnit.Pixel)
                cg.DrawImage(PicScoreBana0_1.Image, New Rectangle(New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 400, 460), New Size(300, 50)), New Rectangle(New Point(0, 0), New Size(300, 50)), GraphicsUnit.Pixel)
                cg.DrawImage(PicScoreBana0_1.Image, New Rectangle(New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 400, 510), New Size(300, 50)), New Rectangle(New Point(0, 0), New Size(300, 50)), GraphicsUnit.Pixel)
                cg.DrawImage(PicScoreBana0_1.Image, New Rectangle(New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 400, 560), New Size(300, 50)), New Rectangle(New Point(0, 0), New Size(300, 50)), GraphicsUnit.Pixel)

                ' The text is drawn after all the banners so that it lands on top of them, because
                ' draw order is the only layering here.
                Dim f As New Font("Geneva", 10, FontStyle.Bold)
                Dim sb As New SolidBrush(Color.Yellow)
                Dim p As New Point
                ' Each label sits 61 pixels right of its banner's left edge and 19 pixels below
                ' its top; for example, the row-1 banner at y 110 gets its text at y 129.
                p = New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 61, 129)
                ' Row n shows m_Score minus 500*(n-1). With m_Score 12000, row 1 shows 12000, row
                ' 2 shows 11500 and row 20 shows 2500. Str puts a leading space before a
                ' non-negative number and a minus sign before a negative one, so a non-negative
                ' value appears two spaces after the colon.
                cg.DrawString("Sc-No-01 : " & Str(m_Score), f, sb, p)
                p = New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 61, 179)
                cg.DrawString("Sc-No-02 : " & Str(m_Score - 500), f, sb, p)
                p = New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 61, 229)
                cg.DrawString("Sc-No-03 : " & Str(m_Score - 1000), f, sb, p)
                p = New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 61, 279)
                cg.DrawString("Sc-No-04 : " & Str(m_Score - 1500), f, sb, p)
                p = New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 61, 329)
                cg.DrawString("Sc-No-05 : " & Str(m_Score - 2000), f, sb, p)
                p = New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 61, 379)
                cg.DrawString("Sc-No-06 : " & Str(m_Score - 2500), f, sb, p)
                p = New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 61, 429)
                cg.DrawString("Sc-No-07 : " & Str(m_Score - 3000), f, sb, p)
                p = New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 61, 479)
                cg.DrawString("Sc-No-08 : " & Str(m_Score - 3500), f, sb, p)
                p = New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 61, 529)
                cg.DrawString("Sc-No-09 : " & Str(m_Score - 4000), f, sb, p)
                p = New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 61, 579)
                cg.DrawString("Sc-No-10 : " & Str(m_Score - 4500), f, sb, p)
                ' Rows 11 to 20 use the +400 column offset and continue the 500 step from row 10,
                ' so row 11 shows m_Score minus 5000.
                p = New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 400 + 61, 129)
                cg.DrawString("Sc-No-11 : " & Str(m_Score - 5000), f, sb, p)
                p = New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 400 + 61, 179)
                cg.DrawString("Sc-No-12 : " & Str(m_Score - 5500), f, sb, p)
                p = New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 400 + 61, 229)
                cg.DrawString("Sc-No-13 : " & Str(m_Score - 6000), f, sb, p)
                p = New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 400 + 61, 279)
                cg.DrawString("Sc-No-14 : " & Str(m_Score - 6500), f, sb, p)
                p = New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 400 + 61, 329)
                cg.DrawString("Sc-No-15 : " & Str(m_Score - 7000), f, sb, p)
                p = New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 400 + 61, 379)
                cg.DrawString("Sc-No-16 : " & Str(m_Score - 7500), f, sb, p)
                p = New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 400 + 61, 429)
                cg.DrawString("Sc-No-17 : " & Str(m_Score - 8000), f, sb, p)
                p = New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 400 + 61, 479)
                cg.DrawString("Sc-No-18 : " & Str(m_Score - 8500), f, sb, p)
                p = New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 400 + 61, 529)
                cg.DrawString("Sc-No-19 : " & Str(m_Score - 9000), f, sb, p)
                p = New Point(1389 - 6 * (m_GameTime - (7000 + 1)) + 400 + 61, 579)
                cg.DrawString("Sc-No-20 : " & Str(m_Score - 9500), f, sb, p)
                ' A new brush, font and Graphics are created on every call inside the window, so
                ' releasing them here keeps each frame from holding GDI+ resources.
                sb.Dispose()
                f.Dispose()
                cg.Dispose()

            End If

        End If

    End Sub

End Class
