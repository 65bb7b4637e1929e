' Paints background scenery onto a caller-supplied work bitmap by copying fixed-size pixel regions
' of supplied images to spots offset from shared position fields. Each routine opens its own
' Graphics on the canvas, issues a run of unscaled DrawImage calls and disposes it, so no state
' survives between calls. The routines only read the position fields and the B720 and B1280
' constants; they change neither, so moving the layer means updating those fields before the call.
' The Back5 routines read the same ch_Back3 position fields as the Back3 routines, so one position
' change moves both layers together.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    'ゲームスクリーンの大きさの定数(変更不可能)　※Const定数で定義してあるので、実行中の変更は厳禁

    '背景システム(Back3 Windowの描画位置パラメータ)

    '背景システム(Back4 Boulderの描画位置パラメータ)



    '------------------------------ＧＤＩ＋描画コマンド(背景を描画する)------------------------------
    Public Sub DisplayBack3_0_0_Wd00_Ptn1_1_1(ByVal CanvasWork As Bitmap, ByVal Img As Image)
        ' Drawing goes straight into CanvasWork, and Img is only read. Destination and source
        ' rectangles are both 182x236, so pixels are copied one-to-one without scaling.
        Dim g As Graphics = Graphics.FromImage(CanvasWork)


        '四角を描く
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px, ch_Back3_0_0_Wdu00_Py + B720 - 236), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)
        ' Each copy's top edge is at Py + B720 - 236, so its bottom edge lands on Py + B720. With
        ' Py = 0 a copy covers rows B720 - 236 up to B720.
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 320, ch_Back3_0_0_Wdu00_Py + B720 - 236), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 640, ch_Back3_0_0_Wdu00_Py + B720 - 236), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 960, ch_Back3_0_0_Wdu00_Py + B720 - 236), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)
        ' This copy uses B1280 rather than a literal. The 320-pixel stride (0, 320, 640, 960, then
        ' 1600...) stays even only when B1280 holds 1280.
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + B1280, ch_Back3_0_0_Wdu00_Py + B720 - 236), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)

        ' These copies lie past the first B1280 pixels, and GDI+ clips whatever falls outside the
        ' bitmap. They come into view only when Px is negative; for example, Px = -1600 puts this
        ' copy at x = 0.
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 1600, ch_Back3_0_0_Wdu00_Py + B720 - 236), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 1920, ch_Back3_0_0_Wdu00_Py + B720 - 236), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 2240, ch_Back3_0_0_Wdu00_Py + B720 - 236), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)
        ' Releases the Graphics made from CanvasWork. The bitmap and Img stay owned by the caller.
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Same row and spacing as the routine above, but every copy sits 70 pixels further right. With
    ''' Px = 0, copies start at 70, 390 and 710 instead of 0, 320 and 640.
    ''' </summary>
    Public Sub DisplayBack3_0_0_Wu00_Ptn1_1_1(ByVal CanvasWork As Bitmap, ByVal Img As Image)
        Dim g As Graphics = Graphics.FromImage(CanvasWork)


        '四角を描く
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 70, ch_Back3_0_0_Wdu00_Py + B720 - 236), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)
        ' The 70-pixel shift is added on every line, so changing it means editing all eight
        ' destination points consistently.
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 70 + 320, ch_Back3_0_0_Wdu00_Py + B720 - 236), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 70 + 640, ch_Back3_0_0_Wdu00_Py + B720 - 236), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 70 + 960, ch_Back3_0_0_Wdu00_Py + B720 - 236), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 70 + B1280, ch_Back3_0_0_Wdu00_Py + B720 - 236), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)

        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 70 + 1600, ch_Back3_0_0_Wdu00_Py + B720 - 236), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 70 + 1920, ch_Back3_0_0_Wdu00_Py + B720 - 236), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 70 + 2240, ch_Back3_0_0_Wdu00_Py + B720 - 236), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)
        g.Dispose()

    End Sub


    '------------------------------ＧＤＩ＋描画コマンド(背景を描画する)------------------------------
    Public Sub DisplayBack4_0_0_Bou00_Ptn1_1_1(ByVal CanvasWork As Bitmap, ByVal Img1 As Image, ByVal Img2 As Image)
        ' Img2 forms a 70-high strip with its top at Py, and Img1 a strip whose bottom edge sits
        ' at Py + B720. Img2 is drawn first, so Img1 covers it wherever the two strips overlap.
        Dim g As Graphics = Graphics.FromImage(CanvasWork)


        '四角を描く
        g.DrawImage(Img2, New Rectangle(New Point(ch_Back4_0_0_Bou00_Px, ch_Back4_0_0_Bou00_Py), New Size(250, 70)), New Rectangle(New Point(0, 0), New Size(250, 70)), GraphicsUnit.Pixel)
        ' Each source image is read as four 250x70 slices at x = 0, 250, 500 and 750, placed side
        ' by side. Together they reproduce the first 1000 source columns one-to-one across Px to
        ' Px + 1000.
        g.DrawImage(Img2, New Rectangle(New Point(ch_Back4_0_0_Bou00_Px + 250, ch_Back4_0_0_Bou00_Py), New Size(250, 70)), New Rectangle(New Point(250, 0), New Size(250, 70)), GraphicsUnit.Pixel)
        g.DrawImage(Img2, New Rectangle(New Point(ch_Back4_0_0_Bou00_Px + 500, ch_Back4_0_0_Bou00_Py), New Size(250, 70)), New Rectangle(New Point(500, 0), New Size(250, 70)), GraphicsUnit.Pixel)
        g.DrawImage(Img2, New Rectangle(New Point(ch_Back4_0_0_Bou00_Px + 750, ch_Back4_0_0_Bou00_Py), New Size(250, 70)), New Rectangle(New Point(750, 0), New Size(250, 70)), GraphicsUnit.Pixel)

        ' A second copy of the strip starts at Px + B1280, but its later slices use the literals
        ' 1530, 1780 and 2030. These continue seamlessly from B1280 only when B1280 is 1280;
        ' otherwise the slices of the second copy overlap or leave gaps.
        g.DrawImage(Img2, New Rectangle(New Point(ch_Back4_0_0_Bou00_Px + B1280, ch_Back4_0_0_Bou00_Py), New Size(250, 70)), New Rectangle(New Point(0, 0), New Size(250, 70)), GraphicsUnit.Pixel)
        g.DrawImage(Img2, New Rectangle(New Point(ch_Back4_0_0_Bou00_Px + 1530, ch_Back4_0_0_Bou00_Py), New Size(250, 70)), New Rectangle(New Point(250, 0), New Size(250, 70)), GraphicsUnit.Pixel)
        g.DrawImage(Img2, New Rectangle(New Point(ch_Back4_0_0_Bou00_Px + 1780, ch_Back4_0_0_Bou00_Py), New Size(250, 70)), New Rectangle(New Point(500, 0), New Size(250, 70)), GraphicsUnit.Pixel)
        g.DrawImage(Img2, New Rectangle(New Point(ch_Back4_0_0_Bou00_Px + 2030, ch_Back4_0_0_Bou00_Py), New Size(250, 70)), New Rectangle(New Point(750, 0), New Size(250, 70)), GraphicsUnit.Pixel)

        '四角を描く
        g.DrawImage(Img1, New Rectangle(New Point(ch_Back4_0_0_Bou00_Px, ch_Back4_0_0_Bou00_Py + B720 - 70), New Size(250, 70)), New Rectangle(New Point(0, 0), New Size(250, 70)), GraphicsUnit.Pixel)
        ' Same slicing as the Img2 strip; only the row differs. For example, Py = 10 puts this
        ' strip's top at 10 + B720 - 70.
        g.DrawImage(Img1, New Rectangle(New Point(ch_Back4_0_0_Bou00_Px + 250, ch_Back4_0_0_Bou00_Py + B720 - 70), New Size(250, 70)), New Rectangle(New Point(250, 0), New Size(250, 70)), GraphicsUnit.Pixel)
        g.DrawImage(Img1, New Rectangle(New Point(ch_Back4_0_0_Bou00_Px + 500, ch_Back4_0_0_Bou00_Py + B720 - 70), New Size(250, 70)), New Rectangle(New Point(500, 0), New Size(250, 70)), GraphicsUnit.Pixel)
        g.DrawImage(Img1, New Rectangle(New Point(ch_Back4_0_0_Bou00_Px + 750, ch_Back4_0_0_Bou00_Py + B720 - 70), New Size(250, 70)), New Rectangle(New Point(750, 0), New Size(250, 70)), GraphicsUnit.Pixel)

        ' Second copy of the bottom strip. It depends on B1280 the same way as the top strip's
        ' second copy.
        g.DrawImage(Img1, New Rectangle(New Point(ch_Back4_0_0_Bou00_Px + B1280, ch_Back4_0_0_Bou00_Py + B720 - 70), New Size(250, 70)), New Rectangle(New Point(0, 0), New Size(250, 70)), GraphicsUnit.Pixel)
        g.DrawImage(Img1, New Rectangle(New Point(ch_Back4_0_0_Bou00_Px + 1530, ch_Back4_0_0_Bou00_Py + B720 - 70), New Size(250, 70)), New Rectangle(New Point(250, 0), New Size(250, 70)), GraphicsUnit.Pixel)
        g.DrawImage(Img1, New Rectangle(New Point(ch_Back4_0_0_Bou00_Px + 1780, ch_Back4_0_0_Bou00_Py + B720 - 70), New Size(250, 70)), New Rectangle(New Point(500, 0), New Size(250, 70)), GraphicsUnit.Pixel)
        g.DrawImage(Img1, New Rectangle(New Point(ch_Back4_0_0_Bou00_Px + 2030, ch_Back4_0_0_Bou00_Py + B720 - 70), New Size(250, 70)), New Rectangle(New Point(750, 0), New Size(250, 70)), GraphicsUnit.Pixel)
        ' Both strips are finished before the Graphics is released, so no partial frame is left
        ' waiting on it.
        g.Dispose()

    End Sub




    '------------------------------ＧＤＩ＋描画コマンド(背景を描画する)------------------------------
    Public Sub DisplayBack5_0_0_Wd00_Ptn1_1_1(ByVal CanvasWork As Bitmap, ByVal Img As Image)
        ' Reads the Back3 position fields instead of fields of its own, and places copies starting
        ' 124 rows below Py rather than aligning them to B720.
        Dim g As Graphics = Graphics.FromImage(CanvasWork)


        '四角を描く
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px, ch_Back3_0_0_Wdu00_Py + 124), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)
        ' Five columns at offsets 0, 640, B1280, 1920 and 2560, twice the Back3 stride. Even
        ' spacing holds only if B1280 is 1280.
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 640, ch_Back3_0_0_Wdu00_Py + 124), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + B1280, ch_Back3_0_0_Wdu00_Py + 124), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 1920, ch_Back3_0_0_Wdu00_Py + 124), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 2560, ch_Back3_0_0_Wdu00_Py + 124), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)

        ' The lower row takes the source region starting at y = 236 and places it 236 below the
        ' upper row. The two rows together reproduce an unbroken 182x472 region of Img spanning Py
        ' + 124 to Py + 596.
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px, ch_Back3_0_0_Wdu00_Py + 124 + 236), New Size(182, 236)), New Rectangle(New Point(0, 236), New Size(182, 236)), GraphicsUnit.Pixel)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 640, ch_Back3_0_0_Wdu00_Py + 124 + 236), New Size(182, 236)), New Rectangle(New Point(0, 236), New Size(182, 236)), GraphicsUnit.Pixel)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + B1280, ch_Back3_0_0_Wdu00_Py + 124 + 236), New Size(182, 236)), New Rectangle(New Point(0, 236), New Size(182, 236)), GraphicsUnit.Pixel)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 1920, ch_Back3_0_0_Wdu00_Py + 124 + 236), New Size(182, 236)), New Rectangle(New Point(0, 236), New Size(182, 236)), GraphicsUnit.Pixel)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 2560, ch_Back3_0_0_Wdu00_Py + 124 + 236), New Size(182, 236)), New Rectangle(New Point(0, 236), New Size(182, 236)), GraphicsUnit.Pixel)
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Same two-row layout as above, shifted 70 pixels right. With Px = 0, the upper copies start
    ''' at 70, 710, 70 + B1280, 1990 and 2630.
    ''' </summary>
    Public Sub DisplayBack5_0_0_Wu00_Ptn1_1_1(ByVal CanvasWork As Bitmap, ByVal Img As Image)
        Dim g As Graphics = Graphics.FromImage(CanvasWork)


        '四角を描く
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 70, ch_Back3_0_0_Wdu00_Py + 124), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 70 + 640, ch_Back3_0_0_Wdu00_Py + 124), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 70 + B1280, ch_Back3_0_0_Wdu00_Py + 124), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 70 + 1920, ch_Back3_0_0_Wdu00_Py + 124), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 70 + 2560, ch_Back3_0_0_Wdu00_Py + 124), New Size(182, 236)), New Rectangle(New Point(0, 0), New Size(182, 236)), GraphicsUnit.Pixel)

        ' Lower half of the shifted columns, again read from source row 236. It must keep the same
        ' x offsets as the upper row or the halves split apart.
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 70, ch_Back3_0_0_Wdu00_Py + 124 + 236), New Size(182, 236)), New Rectangle(New Point(0, 236), New Size(182, 236)), GraphicsUnit.Pixel)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 70 + 640, ch_Back3_0_0_Wdu00_Py + 124 + 236), New Size(182, 236)), New Rectangle(New Point(0, 236), New Size(182, 236)), GraphicsUnit.Pixel)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 70 + B1280, ch_Back3_0_0_Wdu00_Py + 124 + 236), New Size(182, 236)), New Rectangle(New Point(0, 236), New Size(182, 236)), GraphicsUnit.Pixel)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 70 + 1920, ch_Back3_0_0_Wdu00_Py + 124 + 236), New Size(182, 236)), New Rectangle(New Point(0, 236), New Size(182, 236)), GraphicsUnit.Pixel)
        g.DrawImage(Img, New Rectangle(New Point(ch_Back3_0_0_Wdu00_Px + 70 + 2560, ch_Back3_0_0_Wdu00_Py + 124 + 236), New Size(182, 236)), New Rectangle(New Point(0, 236), New Size(182, 236)), GraphicsUnit.Pixel)
        ' Releases this routine's own Graphics. The next routine opens a fresh one on the same
        ' canvas.
        g.Dispose()

    End Sub



End Class
