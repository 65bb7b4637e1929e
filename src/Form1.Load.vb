' Runs once when the form first loads. It sets window and keyboard behavior, then fills a long
' list of image controls with PNG files from the images folder, attaches the context menu, parks
' the item slots and finally enables Timer1. The steps depend on their order: every image load and
' the item reset finish before the timer is enabled, so nothing the timer drives starts on a
' half-prepared form. Any missing or unreadable file throws out of the handler at that line and
' skips every later step, including the timer.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Wired by Handles MyBase.Load, so it runs once before the form is first shown. The steps run
    ''' strictly top to bottom, and an exception from any of them ends the handler there, leaving
    ''' later controls with whatever image they held before.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Because Load runs after the designer's initialization, this runtime setting overrides
        ' any border style chosen in the designer and lets the window be resized by dragging its
        ' edges.
        Me.FormBorderStyle = FormBorderStyle.Sizable
        ' With KeyPreview on, the form's own key events fire before those of the focused child
        ' control, so keyboard handlers attached to the form still see key presses when another
        ' control has focus.
        Me.KeyPreview = True
        ' Every path below is relative, so it resolves against the process's current working
        ' directory rather than the executable's folder, and starting the program from elsewhere
        ' makes this first call throw FileNotFoundException. A file that exists but is not a valid
        ' image makes Image.FromFile throw OutOfMemoryException. Each loaded file stays locked
        ' while its Image is alive, so assets cannot be overwritten while the game runs.
        PicTitleCg00.Image = Image.FromFile("images/TitleCg00.png")
        PicTitleCg01.Image = Image.FromFile("images/TitleCg01.png")
        PicTitleCg02.Image = Image.FromFile("images/TitleCG02.png")
        PicTitleCg03.Image = Image.FromFile("images/TitleCG03.png")

        ' The three selection images are numbered from 00, while the ship groups below are
        ' numbered from 01, so keep that offset in mind when matching a selection image to a ship.
        PicJikiSelect00.Image = Image.FromFile("images/JikiSelect00.png")
        PicJikiSelect01.Image = Image.FromFile("images/JikiSelect01.png")
        PicJikiSelect02.Image = Image.FromFile("images/JikiSelect02.png")

        ' In this background group each file name is the control name without the Pic prefix; for
        ' example, PicBack4_0_0_Bou02 reads images/Back4_0_0_Bou02.png. Adding a layer therefore
        ' takes both a new control and a matching line here.
        PicBack0_0_0.Image = Image.FromFile("images/Back0_0_0.png")
        PicBack2_0_0_Bou00.Image = Image.FromFile("images/Back2_0_0_Bou00.png")
        PicBack3_0_0.Image = Image.FromFile("images/Back3_0_0.png")
        PicBack3_0_0_Wd00.Image = Image.FromFile("images/Back3_0_0_Wd00.png")
        PicBack3_0_0_Wu00.Image = Image.FromFile("images/Back3_0_0_Wu00.png")
        PicBack4_0_0.Image = Image.FromFile("images/Back4_0_0.png")
        PicBack4_0_0_Bou01.Image = Image.FromFile("images/Back4_0_0_Bou01.png")
        PicBack4_0_0_Bou02.Image = Image.FromFile("images/Back4_0_0_Bou02.png")
        PicBack5_0_0.Image = Image.FromFile("images/Back5_0_0.png")
        PicBack6_0_0.Image = Image.FromFile("images/Back6_0_0.png")
        PicBack6_0_0_Bou01.Image = Image.FromFile("images/Back6_0_0_Bou01.png")
        PicBack6_0_0_Bou02.Image = Image.FromFile("images/Back6_0_0_Bou02.png")
        PicBack7_0_0_Bou00.Image = Image.FromFile("images/Back7_0_0_Bou00.png")

        ' There are three ship variants, and each has a base image here plus a t image and a Bkf01
        ' image in the next two groups. The numeric suffix 01, 02 or 03 is the only thing tying a
        ' variant together across the groups.
        PicJiki01.Image = Image.FromFile("images/Jiki01.png")
        PicJiki02.Image = Image.FromFile("images/Jiki02.png")
        PicJiki03.Image = Image.FromFile("images/Jiki03.png")

        PicJiki01t.Image = Image.FromFile("images/Jiki01t.png")
        PicJiki02t.Image = Image.FromFile("images/Jiki02t.png")
        PicJiki03t.Image = Image.FromFile("images/Jiki03t.png")

        PicJiki01_Bkf01.Image = Image.FromFile("images/Jiki01_Bkf01.png")
        PicJiki02_Bkf01.Image = Image.FromFile("images/Jiki02_Bkf01.png")
        PicJiki03_Bkf01.Image = Image.FromFile("images/Jiki03_Bkf01.png")
        ' Each ship gets seven shot images. Control names keep Shot1 for every ship, while the
        ' file number follows the ship: PicJiki02_Shot1_3 loads Shot2_3.png and PicJiki03_Shot1_7
        ' loads Shot3_7.png. The first image of each set has no _1 suffix in either name.
        PicJiki01_Shot1.Image = Image.FromFile("images/Shot1.png")
        PicJiki01_Shot1_2.Image = Image.FromFile("images/Shot1_2.png")
        PicJiki01_Shot1_3.Image = Image.FromFile("images/Shot1_3.png")
        PicJiki01_Shot1_4.Image = Image.FromFile("images/Shot1_4.png")
        PicJiki01_Shot1_5.Image = Image.FromFile("images/Shot1_5.png")
        PicJiki01_Shot1_6.Image = Image.FromFile("images/Shot1_6.png")
        PicJiki01_Shot1_7.Image = Image.FromFile("images/Shot1_7.png")

        PicJiki02_Shot1.Image = Image.FromFile("images/Shot2.png")
        PicJiki02_Shot1_2.Image = Image.FromFile("images/Shot2_2.png")
        PicJiki02_Shot1_3.Image = Image.FromFile("images/Shot2_3.png")
        PicJiki02_Shot1_4.Image = Image.FromFile("images/Shot2_4.png")
        PicJiki02_Shot1_5.Image = Image.FromFile("images/Shot2_5.png")
        PicJiki02_Shot1_6.Image = Image.FromFile("images/Shot2_6.png")
        PicJiki02_Shot1_7.Image = Image.FromFile("images/Shot2_7.png")

        PicJiki03_Shot1.Image = Image.FromFile("images/Shot3.png")
        PicJiki03_Shot1_2.Image = Image.FromFile("images/Shot3_2.png")
        PicJiki03_Shot1_3.Image = Image.FromFile("images/Shot3_3.png")
        PicJiki03_Shot1_4.Image = Image.FromFile("images/Shot3_4.png")
        PicJiki03_Shot1_5.Image = Image.FromFile("images/Shot3_5.png")
        PicJiki03_Shot1_6.Image = Image.FromFile("images/Shot3_6.png")
        PicJiki03_Shot1_7.Image = Image.FromFile("images/Shot3_7.png")

        ' Here control and file names part ways: PicJiki1_n_Bld1_1_1 reads J0n_Bc00.png, so
        ' searching the images folder by control name will not find these files.
        PicJiki1_1_Bld1_1_1.Image = Image.FromFile("images/J01_Bc00.png")
        PicJiki1_2_Bld1_1_1.Image = Image.FromFile("images/J02_Bc00.png")
        PicJiki1_3_Bld1_1_1.Image = Image.FromFile("images/J03_Bc00.png")

        ' Seven groups follow, Zak1y to Zak7y. Each starts with a base, a ps1_1 and a Bkf1_1
        ' image, followed by Val and Stf images. The counts differ: 1y and 2y load 5 images each,
        ' 3y loads 10, 4y 13, 5y 9, 6y 13 and 7y 15. Code that walks one group's images by index
        ' cannot assume the same count in another group.
        PicZak1y.Image = Image.FromFile("images/Zak1y.png")
        PicZak1y_ps1_1.Image = Image.FromFile("images/Zak1y_ps1_1.png")
        PicZak1y_Bkf1_1.Image = Image.FromFile("images/Zak1y_Bkf1_1.png")
        PicZak1y_Val1_1.Image = Image.FromFile("images/Zak1y_Val1_1.png")
        PicZak1y_Val1_1_Stf1_1.Image = Image.FromFile("images/Zak1y_Val1_1_Stf1_1.png")

        PicZak2y.Image = Image.FromFile("images/Zak2y.png")
        PicZak2y_ps1_1.Image = Image.FromFile("images/Zak2y_ps1_1.png")
        PicZak2y_Bkf1_1.Image = Image.FromFile("images/Zak2y_Bkf1_1.png")
        PicZak2y_Val1_1.Image = Image.FromFile("images/Zak2y_Val1_1.png")
        PicZak2y_Val1_1_Stf1_1.Image = Image.FromFile("images/Zak2y_Val1_1_Stf1_1.png")

        PicZak3y.Image = Image.FromFile("images/Zak3y.png")
        PicZak3y_ps1_1.Image = Image.FromFile("images/Zak3y_ps1_1.png")
        PicZak3y_Bkf1_1.Image = Image.FromFile("images/Zak3y_Bkf1_1.png")
        PicZak3y_Val1_1.Image = Image.FromFile("images/Zak3y_Val1_1.png")
        PicZak3y_Val1_1_Stf1_1.Image = Image.FromFile("images/Zak3y_Val1_1_Stf1_1.png")
        ' In Zak3y, Val2_1 and Val3_1 each have an Stf1_1 partner, but Val4_1 below does not. It
        ' is the only unpaired Val image among these groups.
        PicZak3y_Val2_1.Image = Image.FromFile("images/Zak3y_Val2_1.png")
        PicZak3y_Val2_1_Stf1_1.Image = Image.FromFile("images/Zak3y_Val2_1_Stf1_1.png")
        PicZak3y_Val3_1.Image = Image.FromFile("images/Zak3y_Val3_1.png")
        PicZak3y_Val3_1_Stf1_1.Image = Image.FromFile("images/Zak3y_Val3_1_Stf1_1.png")
        PicZak3y_Val4_1.Image = Image.FromFile("images/Zak3y_Val4_1.png")

        PicZak4y.Image = Image.FromFile("images/Zak4y.png")
        PicZak4y_ps1_1.Image = Image.FromFile("images/Zak4y_ps1_1.png")
        PicZak4y_Bkf1_1.Image = Image.FromFile("images/Zak4y_Bkf1_1.png")
        PicZak4y_Val1_1.Image = Image.FromFile("images/Zak4y_Val1_1.png")
        PicZak4y_Val1_1_Stf1_1.Image = Image.FromFile("images/Zak4y_Val1_1_Stf1_1.png")
        PicZak4y_Val2_1.Image = Image.FromFile("images/Zak4y_Val2_1.png")
        PicZak4y_Val2_1_Stf1_1.Image = Image.FromFile("images/Zak4y_Val2_1_Stf1_1.png")
        PicZak4y_Val3_1.Image = Image.FromFile("images/Zak4y_Val3_1.png")
        PicZak4y_Val3_1_Stf1_1.Image = Image.FromFile("images/Zak4y_Val3_1_Stf1_1.png")
        PicZak4y_Val4_1.Image = Image.FromFile("images/Zak4y_Val4_1.png")
        PicZak4y_Val4_1_Stf1_1.Image = Image.FromFile("images/Zak4y_Val4_1_Stf1_1.png")
        PicZak4y_Val5_1.Image = Image.FromFile("images/Zak4y_Val5_1.png")
        PicZak4y_Val5_1_Stf1_1.Image = Image.FromFile("images/Zak4y_Val5_1_Stf1_1.png")

        PicZak5y.Image = Image.FromFile("images/Zak5y.png")
        PicZak5y_ps1_1.Image = Image.FromFile("images/Zak5y_ps1_1.png")
        PicZak5y_Bkf1_1.Image = Image.FromFile("images/Zak5y_Bkf1_1.png")
        PicZak5y_Val1_1.Image = Image.FromFile("images/Zak5y_Val1_1.png")
        PicZak5y_Val1_1_Stf1_1.Image = Image.FromFile("images/Zak5y_Val1_1_Stf1_1.png")
        PicZak5y_Val2_1.Image = Image.FromFile("images/Zak5y_Val2_1.png")
        PicZak5y_Val2_1_Stf1_1.Image = Image.FromFile("images/Zak5y_Val2_1_Stf1_1.png")
        PicZak5y_Val3_1.Image = Image.FromFile("images/Zak5y_Val3_1.png")
        PicZak5y_Val3_1_Stf1_1.Image = Image.FromFile("images/Zak5y_Val3_1_Stf1_1.png")

        PicZak6y.Image = Image.FromFile("images/Zak6y.png")
        PicZak6y_ps1_1.Image = Image.FromFile("images/Zak6y_ps1_1.png")
        PicZak6y_Bkf1_1.Image = Image.FromFile("images/Zak6y_Bkf1_1.png")
        PicZak6y_Val1_1.Image = Image.FromFile("images/Zak6y_Val1_1.png")
        PicZak6y_Val1_1_Stf1_1.Image = Image.FromFile("images/Zak6y_Val1_1_Stf1_1.png")
        PicZak6y_Val2_1.Image = Image.FromFile("images/Zak6y_Val2_1.png")
        PicZak6y_Val2_1_Stf1_1.Image = Image.FromFile("images/Zak6y_Val2_1_Stf1_1.png")
        PicZak6y_Val3_1.Image = Image.FromFile("images/Zak6y_Val3_1.png")
        PicZak6y_Val3_1_Stf1_1.Image = Image.FromFile("images/Zak6y_Val3_1_Stf1_1.png")
        PicZak6y_Val4_1.Image = Image.FromFile("images/Zak6y_Val4_1.png")
        PicZak6y_Val4_1_Stf1_1.Image = Image.FromFile("images/Zak6y_Val4_1_Stf1_1.png")
        PicZak6y_Val5_1.Image = Image.FromFile("images/Zak6y_Val5_1.png")
        PicZak6y_Val5_1_Stf1_1.Image = Image.FromFile("images/Zak6y_Val5_1_Stf1_1.png")

        PicZak7y.Image = Image.FromFile("images/Zak7y.png")
        PicZak7y_ps1_1.Image = Image.FromFile("images/Zak7y_ps1_1.png")
        PicZak7y_Bkf1_1.Image = Image.FromFile("images/Zak7y_Bkf1_1.png")
        PicZak7y_Val1_1.Image = Image.FromFile("images/Zak7y_Val1_1.png")
        PicZak7y_Val1_1_Stf1_1.Image = Image.FromFile("images/Zak7y_Val1_1_Stf1_1.png")
        PicZak7y_Val2_1.Image = Image.FromFile("images/Zak7y_Val2_1.png")
        PicZak7y_Val2_1_Stf1_1.Image = Image.FromFile("images/Zak7y_Val2_1_Stf1_1.png")
        PicZak7y_Val3_1.Image = Image.FromFile("images/Zak7y_Val3_1.png")
        PicZak7y_Val3_1_Stf1_1.Image = Image.FromFile("images/Zak7y_Val3_1_Stf1_1.png")
        PicZak7y_Val4_1.Image = Image.FromFile("images/Zak7y_Val4_1.png")
        PicZak7y_Val4_1_Stf1_1.Image = Image.FromFile("images/Zak7y_Val4_1_Stf1_1.png")
        PicZak7y_Val5_1.Image = Image.FromFile("images/Zak7y_Val5_1.png")
        PicZak7y_Val5_1_Stf1_1.Image = Image.FromFile("images/Zak7y_Val5_1_Stf1_1.png")
        PicZak7y_Val6_1.Image = Image.FromFile("images/Zak7y_Val6_1.png")
        PicZak7y_Val6_1_Stf1_1.Image = Image.FromFile("images/Zak7y_Val6_1_Stf1_1.png")

        ' The stage 1 frame sets are St1_Ks_Zak0 with six frames (0 to 5) and St1_Ks_Zak1 with
        ' nine frames (0 to 8). The Bkf, Val and Op images that follow belong to only some frame
        ' indices; for Zak0, Val images exist for frames 0, 1, 4 and 5 but not for 2 or 3.
        PicSt1_Ks_Zak0_0.Image = Image.FromFile("images/St1_Ks_Zak0_0.png")
        PicSt1_Ks_Zak0_1.Image = Image.FromFile("images/St1_Ks_Zak0_1.png")
        PicSt1_Ks_Zak0_2.Image = Image.FromFile("images/St1_Ks_Zak0_2.png")
        PicSt1_Ks_Zak0_3.Image = Image.FromFile("images/St1_Ks_Zak0_3.png")
        PicSt1_Ks_Zak0_4.Image = Image.FromFile("images/St1_Ks_Zak0_4.png")
        PicSt1_Ks_Zak0_5.Image = Image.FromFile("images/St1_Ks_Zak0_5.png")

        PicSt1_Ks_Zak0_1_Bkf00.Image = Image.FromFile("images/St1_Ks_Zak0_1_Bkf00.png")

        PicSt1_Ks_Zak0_0_Val00.Image = Image.FromFile("images/St1_Ks_Zak0_0_Val00.png")
        PicSt1_Ks_Zak0_1_Val00.Image = Image.FromFile("images/St1_Ks_Zak0_1_Val00.png")
        PicSt1_Ks_Zak0_1_Val01.Image = Image.FromFile("images/St1_Ks_Zak0_1_Val01.png")
        PicSt1_Ks_Zak0_4_Val00.Image = Image.FromFile("images/St1_Ks_Zak0_4_Val00.png")
        PicSt1_Ks_Zak0_5_Val00.Image = Image.FromFile("images/St1_Ks_Zak0_5_Val00.png")
        PicSt1_Ks_Zak0_5_Val01.Image = Image.FromFile("images/St1_Ks_Zak0_5_Val01.png")

        PicSt1_Ks_Zak0_0_Op0_1.Image = Image.FromFile("images/St1_Ks_Zak0_0_Op0_1.png")
        PicSt1_Ks_Zak0_0_Op0_1_Bkf00.Image = Image.FromFile("images/St1_Ks_Zak0_0_Op0_1_Bkf00.png")

        PicSt1_Ks_Zak0_0_Op0_1_Val00.Image = Image.FromFile("images/St1_Ks_Zak0_0_Op0_1_Val00.png")
        PicSt1_Ks_Zak0_0_Op0_1_Val01.Image = Image.FromFile("images/St1_Ks_Zak0_0_Op0_1_Val01.png")
        PicSt1_Ks_Zak0_0_Op0_1_Val02.Image = Image.FromFile("images/St1_Ks_Zak0_0_Op0_1_Val02.png")
        PicSt1_Ks_Zak0_0_Op0_1_Val03.Image = Image.FromFile("images/St1_Ks_Zak0_0_Op0_1_Val03.png")

        PicSt1_Ks_Zak1_0.Image = Image.FromFile("images/St1_Ks_Zak1_0.png")
        PicSt1_Ks_Zak1_1.Image = Image.FromFile("images/St1_Ks_Zak1_1.png")
        PicSt1_Ks_Zak1_2.Image = Image.FromFile("images/St1_Ks_Zak1_2.png")
        PicSt1_Ks_Zak1_3.Image = Image.FromFile("images/St1_Ks_Zak1_3.png")
        PicSt1_Ks_Zak1_4.Image = Image.FromFile("images/St1_Ks_Zak1_4.png")
        PicSt1_Ks_Zak1_5.Image = Image.FromFile("images/St1_Ks_Zak1_5.png")
        PicSt1_Ks_Zak1_6.Image = Image.FromFile("images/St1_Ks_Zak1_6.png")
        PicSt1_Ks_Zak1_7.Image = Image.FromFile("images/St1_Ks_Zak1_7.png")
        PicSt1_Ks_Zak1_8.Image = Image.FromFile("images/St1_Ks_Zak1_8.png")

        PicSt1_Ks_Zak1_1_Bkf00.Image = Image.FromFile("images/St1_Ks_Zak1_1_Bkf00.png")

        ' Zak1 frame 0 carries two Op sets. Op0_2 has a base image and one Val image, while Op0_1
        ' has a Bkf image and five Val images numbered 00 to 04.
        PicSt1_Ks_Zak1_0_Op0_2.Image = Image.FromFile("images/St1_Ks_Zak1_0_Op0_2.png")

        PicSt1_Ks_Zak1_0_Op0_2_Val00.Image = Image.FromFile("images/St1_Ks_Zak1_0_Op0_2_Val00.png")

        PicSt1_Ks_Zak1_0_Op0_1_Bkf00.Image = Image.FromFile("images/St1_Ks_Zak1_0_Op0_1_Bkf00.png")

        PicSt1_Ks_Zak1_0_Op0_1_Val00.Image = Image.FromFile("images/St1_Ks_Zak1_0_Op0_1_Val00.png")
        PicSt1_Ks_Zak1_0_Op0_1_Val01.Image = Image.FromFile("images/St1_Ks_Zak1_0_Op0_1_Val01.png")
        PicSt1_Ks_Zak1_0_Op0_1_Val02.Image = Image.FromFile("images/St1_Ks_Zak1_0_Op0_1_Val02.png")
        PicSt1_Ks_Zak1_0_Op0_1_Val03.Image = Image.FromFile("images/St1_Ks_Zak1_0_Op0_1_Val03.png")
        PicSt1_Ks_Zak1_0_Op0_1_Val04.Image = Image.FromFile("images/St1_Ks_Zak1_0_Op0_1_Val04.png")

        ' Zak1 has Val images only for frame 1 (three), frame 4 (one), frame 6 (two), frame 7
        ' (four) and frame 8 (one).
        PicSt1_Ks_Zak1_1_Val00.Image = Image.FromFile("images/St1_Ks_Zak1_1_Val00.png")
        PicSt1_Ks_Zak1_1_Val01.Image = Image.FromFile("images/St1_Ks_Zak1_1_Val01.png")
        PicSt1_Ks_Zak1_1_Val02.Image = Image.FromFile("images/St1_Ks_Zak1_1_Val02.png")
        PicSt1_Ks_Zak1_4_Val00.Image = Image.FromFile("images/St1_Ks_Zak1_4_Val00.png")
        PicSt1_Ks_Zak1_6_Val00.Image = Image.FromFile("images/St1_Ks_Zak1_6_Val00.png")
        PicSt1_Ks_Zak1_6_Val01.Image = Image.FromFile("images/St1_Ks_Zak1_6_Val01.png")
        PicSt1_Ks_Zak1_7_Val00.Image = Image.FromFile("images/St1_Ks_Zak1_7_Val00.png")
        PicSt1_Ks_Zak1_7_Val01.Image = Image.FromFile("images/St1_Ks_Zak1_7_Val01.png")
        PicSt1_Ks_Zak1_7_Val02.Image = Image.FromFile("images/St1_Ks_Zak1_7_Val02.png")
        PicSt1_Ks_Zak1_7_Val03.Image = Image.FromFile("images/St1_Ks_Zak1_7_Val03.png")
        PicSt1_Ks_Zak1_8_Val00.Image = Image.FromFile("images/St1_Ks_Zak1_8_Val00.png")

        ' This set has three frames, 0 to 2. Frames 0 and 1 carry a Bkf image, frame 0 has four
        ' Val images, and frame 2 has two Val images plus one Efvl image.
        PicSt1_Rb_y0_0.Image = Image.FromFile("images/St1_Rb_y0_0.png")
        PicSt1_Rb_y0_1.Image = Image.FromFile("images/St1_Rb_y0_1.png")
        PicSt1_Rb_y0_2.Image = Image.FromFile("images/St1_Rb_y0_2.png")

        PicSt1_Rb_y0_0_Bkf00.Image = Image.FromFile("images/St1_Rb_y0_0_Bkf00.png")
        PicSt1_Rb_y0_1_Bkf00.Image = Image.FromFile("images/St1_Rb_y0_1_Bkf00.png")

        PicSt1_Rb_y0_0_Val00.Image = Image.FromFile("images/St1_Rb_y0_0_Val00.png")
        PicSt1_Rb_y0_0_Val01.Image = Image.FromFile("images/St1_Rb_y0_0_Val01.png")
        PicSt1_Rb_y0_0_Val02.Image = Image.FromFile("images/St1_Rb_y0_0_Val02.png")
        PicSt1_Rb_y0_0_Val03.Image = Image.FromFile("images/St1_Rb_y0_0_Val03.png")
        PicSt1_Rb_y0_2_Val00.Image = Image.FromFile("images/St1_Rb_y0_2_Val00.png")
        PicSt1_Rb_y0_2_Val01.Image = Image.FromFile("images/St1_Rb_y0_2_Val01.png")
        PicSt1_Rb_y0_2_Efvl00.Image = Image.FromFile("images/St1_Rb_y0_2_Efvl00.png")

        ' This set has fifteen frames, 0 to 14. Frame 6 reads St1_Fbs0_6fb.png, the one file in
        ' the run whose name is not the control name without its prefix, so renaming assets must
        ' keep that exact name.
        PicSt1_Fbs0_0.Image = Image.FromFile("images/St1_Fbs0_0.png")
        PicSt1_Fbs0_1.Image = Image.FromFile("images/St1_Fbs0_1.png")
        PicSt1_Fbs0_2.Image = Image.FromFile("images/St1_Fbs0_2.png")
        PicSt1_Fbs0_3.Image = Image.FromFile("images/St1_Fbs0_3.png")
        PicSt1_Fbs0_4.Image = Image.FromFile("images/St1_Fbs0_4.png")
        PicSt1_Fbs0_5.Image = Image.FromFile("images/St1_Fbs0_5.png")
        PicSt1_Fbs0_6.Image = Image.FromFile("images/St1_Fbs0_6fb.png")
        PicSt1_Fbs0_7.Image = Image.FromFile("images/St1_Fbs0_7.png")
        PicSt1_Fbs0_8.Image = Image.FromFile("images/St1_Fbs0_8.png")
        PicSt1_Fbs0_9.Image = Image.FromFile("images/St1_Fbs0_9.png")
        PicSt1_Fbs0_10.Image = Image.FromFile("images/St1_Fbs0_10.png")
        PicSt1_Fbs0_11.Image = Image.FromFile("images/St1_Fbs0_11.png")
        PicSt1_Fbs0_12.Image = Image.FromFile("images/St1_Fbs0_12.png")
        PicSt1_Fbs0_13.Image = Image.FromFile("images/St1_Fbs0_13.png")
        PicSt1_Fbs0_14.Image = Image.FromFile("images/St1_Fbs0_14.png")

        ' Only frames 9 and 13 carry a Bkf image. Val images exist for frames 1, 4, 5, 8, 9 (two),
        ' 12 (two) and 13.
        PicSt1_Fbs0_9_BKf00.Image = Image.FromFile("images/St1_Fbs0_9_Bkf00.png")
        PicSt1_Fbs0_13_BKf00.Image = Image.FromFile("images/St1_Fbs0_13_Bkf00.png")

        PicSt1_Fbs0_1_Val00.Image = Image.FromFile("images/St1_Fbs0_1_Val00.png")
        PicSt1_Fbs0_4_Val00.Image = Image.FromFile("images/St1_Fbs0_4_Val00.png")
        PicSt1_Fbs0_5_Val00.Image = Image.FromFile("images/St1_Fbs0_5_Val00.png")
        PicSt1_Fbs0_8_Val00.Image = Image.FromFile("images/St1_Fbs0_8_Val00.png")

        PicSt1_Fbs0_9_Val00.Image = Image.FromFile("images/St1_Fbs0_9_Val00.png")
        PicSt1_Fbs0_9_Val01.Image = Image.FromFile("images/St1_Fbs0_9_Val01.png")

        PicSt1_Fbs0_12_Val00.Image = Image.FromFile("images/St1_Fbs0_12_Val00.png")
        PicSt1_Fbs0_12_Val01.Image = Image.FromFile("images/St1_Fbs0_12_Val01.png")
        PicSt1_Fbs0_13_Val00.Image = Image.FromFile("images/St1_Fbs0_13_Val00.png")

        ' Several banner file names drop part of the control name: PicTx1_StageNo01 reads
        ' Tx1_Stage01.png, and PicTx1_GameWarning00 reads Tx1_Warning00.png.
        PicTx1_GameStart00.Image = Image.FromFile("images/Tx1_GameStart00.png")

        PicTx1_StageNo01.Image = Image.FromFile("images/Tx1_Stage01.png")

        PicTx1_GameWarning00.Image = Image.FromFile("images/Tx1_Warning00.png")
        PicTx1_GameClear00.Image = Image.FromFile("images/Tx1_Clear00.png")

        PicTx1_ThankYou00.Image = Image.FromFile("images/Tx1_ThankYou00.png")
        PicTx1_GameOver00.Image = Image.FromFile("images/Tx1_GameOver00.png")
        PicTx1_GameOver01.Image = Image.FromFile("images/Tx1_GameOver01.png")
        PicTx1_GameOver02.Image = Image.FromFile("images/Tx1_GameOver02.png")
        PicScoreBana0_0.Image = Image.FromFile("images/ScoreBana0_0.png")
        PicScoreBana0_1.Image = Image.FromFile("images/ScoreBana0_1.png")

        PicAmi0_0_0.Image = Image.FromFile("images/Ami0_0_0.png")
        PicAmi1_0_0.Image = Image.FromFile("images/Ami1_0_0.png")
        PicAmi2_0_0.Image = Image.FromFile("images/Ami2_0_0.png")
        PicAmi3_0_0.Image = Image.FromFile("images/Ami3_0_0.png")
        PicAmi4_0_0.Image = Image.FromFile("images/Ami4_0_0.png")

        PicTx1_2DShootingCg00.Image = Image.FromFile("images/Tx1_2DShootingCg00.png")

        ' The EndCg images start at 01, while the CdCg run below starts at 00 and holds twelve
        ' images, 00 to 11.
        PicEndCg01.Image = Image.FromFile("images/EndCg01.png")
        PicEndCg02.Image = Image.FromFile("images/EndCg02.png")
        PicEndCg03.Image = Image.FromFile("images/EndCg03.png")
        PicTx1_EndCg00.Image = Image.FromFile("images/Tx1_EndCg00.png")

        PicTx1_CdCg00.Image = Image.FromFile("images/Tx1_CdCg00.png")
        PicCdCg00.Image = Image.FromFile("images/CdCg00.png")
        PicCdCg01.Image = Image.FromFile("images/CdCg01.png")
        PicCdCg02.Image = Image.FromFile("images/CdCg02.png")
        PicCdCg03.Image = Image.FromFile("images/CdCg03.png")
        PicCdCg04.Image = Image.FromFile("images/CdCg04.png")
        PicCdCg05.Image = Image.FromFile("images/CdCg05.png")
        PicCdCg06.Image = Image.FromFile("images/CdCg06.png")
        PicCdCg07.Image = Image.FromFile("images/CdCg07.png")
        PicCdCg08.Image = Image.FromFile("images/CdCg08.png")
        PicCdCg09.Image = Image.FromFile("images/CdCg09.png")
        PicCdCg10.Image = Image.FromFile("images/CdCg10.png")
        PicCdCg11.Image = Image.FromFile("images/CdCg11.png")
        PicTx1_EndCd00.Image = Image.FromFile("images/Tx1_EndCd00.png")

        PicKz_Stf_1_0.Image = Image.FromFile("images/Kz_Stf_1_0.png")
        PicKz_Stf_2_0.Image = Image.FromFile("images/Kz_Stf_2_0.png")
        PicKz_Stf_3_0.Image = Image.FromFile("images/Kz_Stf_3_0.png")
        PicTx1_CGOA00.Image = Image.FromFile("images/Tx1_CGOA00.png")
        PicTx1_CGCA00.Image = Image.FromFile("images/Tx1_CGCA00.png")

        PicZbak5b.Image = Image.FromFile("images/Zbak5b.png")
        PicZbak5b_y.Image = Image.FromFile("images/Zbak5b_y.png")
        PicZbak5b_s02.Image = Image.FromFile("images/Zbak5b_s02.png")
        PicZbak5bb.Image = Image.FromFile("images/Zbak5bb.png")
        PicMyshot1ygy.Image = Image.FromFile("images/Myshot1ygy.png")

        PicHahenen_0_7.Image = Image.FromFile("images/Hahenen_0_7.png")
        PicItem1_1.Image = Image.FromFile("images/Item1_1.png")
        PicText_Score_1_10.Image = Image.FromFile("images/Text_Score_1_10.png")
        PicText_HiScore_1_10.Image = Image.FromFile("images/Text_HiScore_1_10.png")
        ' This control name carries no number matching its file, JikiSuu01.png.
        PicJikiSuu123.Image = Image.FromFile("images/JikiSuu01.png")

        ' Assigning the strip to the form makes it the form's right-click menu. It is set after
        ' all image loads, so a failed load leaves the form without it.
        Me.ContextMenuStrip = ContextMenuStrip1

        ' Item slots start at (0, 0), where the ship also stands until the title moves it, so they
        ' are parked first; otherwise the first title collects all of them as score.
        InitItem1_1()

        ' This line is reached only after every image load and the item reset above have
        ' succeeded. If any of them throws, the timer is never enabled, and nothing it drives
        ' starts.
        Timer1.Enabled = True

    End Sub

End Class
