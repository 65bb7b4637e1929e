Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'Timer40ToolStripMenuItem
        '
        Me.Timer40ToolStripMenuItem.CheckOnClick = True
        Me.Timer40ToolStripMenuItem.Name = "Timer40ToolStripMenuItem"
        Me.Timer40ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer40ToolStripMenuItem.Text = "Timer 40"
        '
        'Timer45ToolStripMenuItem
        '
        Me.Timer45ToolStripMenuItem.CheckOnClick = True
        Me.Timer45ToolStripMenuItem.Name = "Timer45ToolStripMenuItem"
        Me.Timer45ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer45ToolStripMenuItem.Text = "Timer 45"
        '
        'Timer50ToolStripMenuItem
        '
        Me.Timer50ToolStripMenuItem.CheckOnClick = True
        Me.Timer50ToolStripMenuItem.Name = "Timer50ToolStripMenuItem"
        Me.Timer50ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer50ToolStripMenuItem.Text = "Timer 50"
        '
        'Timer60ToolStripMenuItem
        '
        Me.Timer60ToolStripMenuItem.CheckOnClick = True
        Me.Timer60ToolStripMenuItem.Name = "Timer60ToolStripMenuItem"
        Me.Timer60ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer60ToolStripMenuItem.Text = "Timer 60"
        '
        'Timer70ToolStripMenuItem
        '
        Me.Timer70ToolStripMenuItem.CheckOnClick = True
        Me.Timer70ToolStripMenuItem.Name = "Timer70ToolStripMenuItem"
        Me.Timer70ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer70ToolStripMenuItem.Text = "Timer 70"
        '
        'Timer80ToolStripMenuItem
        '
        Me.Timer80ToolStripMenuItem.CheckOnClick = True
        Me.Timer80ToolStripMenuItem.Name = "Timer80ToolStripMenuItem"
        Me.Timer80ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer80ToolStripMenuItem.Text = "Timer 80"
        '
        'Timer90ToolStripMenuItem
        '
        Me.Timer90ToolStripMenuItem.CheckOnClick = True
        Me.Timer90ToolStripMenuItem.Name = "Timer90ToolStripMenuItem"
        Me.Timer90ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer90ToolStripMenuItem.Text = "Timer 90"
        '
        'Timer100ToolStripMenuItem
        '
        Me.Timer100ToolStripMenuItem.CheckOnClick = True
        Me.Timer100ToolStripMenuItem.Name = "Timer100ToolStripMenuItem"
        Me.Timer100ToolStripMenuItem.Size = New System.Drawing.Size(158, 26)
        Me.Timer100ToolStripMenuItem.Text = "Timer 100"
        '
        'ShotToolStripMenuItem
        '
        Me.ShotToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShotOnToolStripMenuItem, Me.ShotOffToolStripMenuItem})
        Me.ShotToolStripMenuItem.Name = "ShotToolStripMenuItem"
        Me.ShotToolStripMenuItem.Size = New System.Drawing.Size(137, 24)
        Me.ShotToolStripMenuItem.Text = "Shot"
        '
        'ShotOnToolStripMenuItem
        '
        Me.ShotOnToolStripMenuItem.CheckOnClick = True
        Me.ShotOnToolStripMenuItem.Name = "ShotOnToolStripMenuItem"
        Me.ShotOnToolStripMenuItem.Size = New System.Drawing.Size(146, 26)
        Me.ShotOnToolStripMenuItem.Text = "Shot On"
        '
        'ShotOffToolStripMenuItem
        '
        Me.ShotOffToolStripMenuItem.CheckOnClick = True
        Me.ShotOffToolStripMenuItem.Name = "ShotOffToolStripMenuItem"
        Me.ShotOffToolStripMenuItem.Size = New System.Drawing.Size(146, 26)
        Me.ShotOffToolStripMenuItem.Text = "Shot Off"
        '
        'JikiToolStripMenuItem
        '
        Me.JikiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JikiType1ToolStripMenuItem, Me.JikiType2ToolStripMenuItem, Me.JikiType3ToolStripMenuItem, Me.JikiTenmetuToolStripMenuItem})
        Me.JikiToolStripMenuItem.Name = "JikiToolStripMenuItem"
        Me.JikiToolStripMenuItem.Size = New System.Drawing.Size(137, 24)
        Me.JikiToolStripMenuItem.Text = "Jiki"
        '
        'JikiType1ToolStripMenuItem
        '
        Me.JikiType1ToolStripMenuItem.CheckOnClick = True
        Me.JikiType1ToolStripMenuItem.Name = "JikiType1ToolStripMenuItem"
        Me.JikiType1ToolStripMenuItem.Size = New System.Drawing.Size(172, 26)
        Me.JikiType1ToolStripMenuItem.Text = "Jiki Type-1"
        '
        'JikiType2ToolStripMenuItem
        '
        Me.JikiType2ToolStripMenuItem.CheckOnClick = True
        Me.JikiType2ToolStripMenuItem.Name = "JikiType2ToolStripMenuItem"
        Me.JikiType2ToolStripMenuItem.Size = New System.Drawing.Size(172, 26)
        Me.JikiType2ToolStripMenuItem.Text = "Jiki Type-2"
        '
        'JikiType3ToolStripMenuItem
        '
        Me.JikiType3ToolStripMenuItem.CheckOnClick = True
        Me.JikiType3ToolStripMenuItem.Name = "JikiType3ToolStripMenuItem"
        Me.JikiType3ToolStripMenuItem.Size = New System.Drawing.Size(172, 26)
        Me.JikiType3ToolStripMenuItem.Text = "Jiki Type-3"
        '
        'JikiTenmetuToolStripMenuItem
        '
        Me.JikiTenmetuToolStripMenuItem.CheckOnClick = True
        Me.JikiTenmetuToolStripMenuItem.Name = "JikiTenmetuToolStripMenuItem"
        Me.JikiTenmetuToolStripMenuItem.Size = New System.Drawing.Size(172, 26)
        Me.JikiTenmetuToolStripMenuItem.Text = "Jiki Tenmetu"
        '
        'PlayerToolStripMenuItem
        '
        Me.PlayerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JikiSuu0ToolStripMenuItem, Me.JikiSuu1ToolStripMenuItem, Me.JikiSuu2ToolStripMenuItem, Me.JikiSuu3ToolStripMenuItem, Me.JikiSuu4ToolStripMenuItem, Me.JikiSuu5ToolStripMenuItem, Me.JikiSuu6ToolStripMenuItem, Me.JikiSuu7ToolStripMenuItem, Me.JikiSuu8ToolStripMenuItem, Me.JikiSuu9ToolStripMenuItem, Me.JikiSuu10ToolStripMenuItem, Me.JikiSuu100ToolStripMenuItem, Me.JikiSuu1000ToolStripMenuItem, Me.JikiSuu10000ToolStripMenuItem})
        Me.PlayerToolStripMenuItem.Name = "PlayerToolStripMenuItem"
        Me.PlayerToolStripMenuItem.Size = New System.Drawing.Size(137, 24)
        Me.PlayerToolStripMenuItem.Text = "Player"
        '
        'JikiSuu0ToolStripMenuItem
        '
        Me.JikiSuu0ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu0ToolStripMenuItem.Name = "JikiSuu0ToolStripMenuItem"
        Me.JikiSuu0ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu0ToolStripMenuItem.Text = "Jiki Suu 0"
        '
        'JikiSuu1ToolStripMenuItem
        '
        Me.JikiSuu1ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu1ToolStripMenuItem.Name = "JikiSuu1ToolStripMenuItem"
        Me.JikiSuu1ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu1ToolStripMenuItem.Text = "Jiki Suu 1"
        '
        'JikiSuu2ToolStripMenuItem
        '
        Me.JikiSuu2ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu2ToolStripMenuItem.Name = "JikiSuu2ToolStripMenuItem"
        Me.JikiSuu2ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu2ToolStripMenuItem.Text = "Jiki Suu 2"
        '
        'JikiSuu3ToolStripMenuItem
        '
        Me.JikiSuu3ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu3ToolStripMenuItem.Name = "JikiSuu3ToolStripMenuItem"
        Me.JikiSuu3ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu3ToolStripMenuItem.Text = "Jiki Suu 3"
        '
        'JikiSuu4ToolStripMenuItem
        '
        Me.JikiSuu4ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu4ToolStripMenuItem.Name = "JikiSuu4ToolStripMenuItem"
        Me.JikiSuu4ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu4ToolStripMenuItem.Text = "Jiki Suu 4"
        '
        'JikiSuu5ToolStripMenuItem
        '
        Me.JikiSuu5ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu5ToolStripMenuItem.Name = "JikiSuu5ToolStripMenuItem"
        Me.JikiSuu5ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu5ToolStripMenuItem.Text = "Jiki Suu 5"
        '
        'JikiSuu6ToolStripMenuItem
        '
        Me.JikiSuu6ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu6ToolStripMenuItem.Name = "JikiSuu6ToolStripMenuItem"
        Me.JikiSuu6ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu6ToolStripMenuItem.Text = "Jiki Suu 6"
        '
        'JikiSuu7ToolStripMenuItem
        '
        Me.JikiSuu7ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu7ToolStripMenuItem.Name = "JikiSuu7ToolStripMenuItem"
        Me.JikiSuu7ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu7ToolStripMenuItem.Text = "Jiki Suu 7"
        '
        'JikiSuu8ToolStripMenuItem
        '
        Me.JikiSuu8ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu8ToolStripMenuItem.Name = "JikiSuu8ToolStripMenuItem"
        Me.JikiSuu8ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu8ToolStripMenuItem.Text = "Jiki Suu 8"
        '
        'JikiSuu9ToolStripMenuItem
        '
        Me.JikiSuu9ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu9ToolStripMenuItem.Name = "JikiSuu9ToolStripMenuItem"
        Me.JikiSuu9ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu9ToolStripMenuItem.Text = "Jiki Suu 9"
        '
        'JikiSuu10ToolStripMenuItem
        '
        Me.JikiSuu10ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu10ToolStripMenuItem.Name = "JikiSuu10ToolStripMenuItem"
        Me.JikiSuu10ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu10ToolStripMenuItem.Text = "Jiki Suu 10"
        '
        'JikiSuu100ToolStripMenuItem
        '
        Me.JikiSuu100ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu100ToolStripMenuItem.Name = "JikiSuu100ToolStripMenuItem"
        Me.JikiSuu100ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu100ToolStripMenuItem.Text = "Jiki Suu 100"
        '
        'JikiSuu1000ToolStripMenuItem
        '
        Me.JikiSuu1000ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu1000ToolStripMenuItem.Name = "JikiSuu1000ToolStripMenuItem"
        Me.JikiSuu1000ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu1000ToolStripMenuItem.Text = "Jiki Suu 1000"
        '
        'JikiSuu10000ToolStripMenuItem
        '
        Me.JikiSuu10000ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu10000ToolStripMenuItem.Name = "JikiSuu10000ToolStripMenuItem"
        Me.JikiSuu10000ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu10000ToolStripMenuItem.Text = "Jiki Suu 10000"
        '
        'BackToolStripMenuItem
        '
        Me.BackToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackNo1ToolStripMenuItem, Me.BackNo2ToolStripMenuItem, Me.BackNo3ToolStripMenuItem, Me.BackNo4ToolStripMenuItem, Me.BackNo5ToolStripMenuItem, Me.BackNo6ToolStripMenuItem, Me.BackNo7ToolStripMenuItem})
        Me.BackToolStripMenuItem.Name = "BackToolStripMenuItem"
        Me.BackToolStripMenuItem.Size = New System.Drawing.Size(137, 24)
        Me.BackToolStripMenuItem.Text = "Back"
        '
        'BackNo1ToolStripMenuItem
        '
        Me.BackNo1ToolStripMenuItem.CheckOnClick = True
        Me.BackNo1ToolStripMenuItem.Name = "BackNo1ToolStripMenuItem"
        Me.BackNo1ToolStripMenuItem.Size = New System.Drawing.Size(159, 26)
        Me.BackNo1ToolStripMenuItem.Text = "Back No 1"
        '
        'BackNo2ToolStripMenuItem
        '
        Me.BackNo2ToolStripMenuItem.CheckOnClick = True
        Me.BackNo2ToolStripMenuItem.Name = "BackNo2ToolStripMenuItem"
        Me.BackNo2ToolStripMenuItem.Size = New System.Drawing.Size(159, 26)
        Me.BackNo2ToolStripMenuItem.Text = "Back No 2"
        '
        'BackNo3ToolStripMenuItem
        '
        Me.BackNo3ToolStripMenuItem.CheckOnClick = True
        Me.BackNo3ToolStripMenuItem.Name = "BackNo3ToolStripMenuItem"
        Me.BackNo3ToolStripMenuItem.Size = New System.Drawing.Size(159, 26)
        Me.BackNo3ToolStripMenuItem.Text = "Back No 3"
        '
        'BackNo4ToolStripMenuItem
        '
        Me.BackNo4ToolStripMenuItem.CheckOnClick = True
        Me.BackNo4ToolStripMenuItem.Name = "BackNo4ToolStripMenuItem"
        Me.BackNo4ToolStripMenuItem.Size = New System.Drawing.Size(159, 26)
        Me.BackNo4ToolStripMenuItem.Text = "Back No 4"
        '
        'BackNo5ToolStripMenuItem
        '
        Me.BackNo5ToolStripMenuItem.CheckOnClick = True
        Me.BackNo5ToolStripMenuItem.Name = "BackNo5ToolStripMenuItem"
        Me.BackNo5ToolStripMenuItem.Size = New System.Drawing.Size(159, 26)
        Me.BackNo5ToolStripMenuItem.Text = "Back No 5"
        '
        'BackNo6ToolStripMenuItem
        '
        Me.BackNo6ToolStripMenuItem.CheckOnClick = True
        Me.BackNo6ToolStripMenuItem.Name = "BackNo6ToolStripMenuItem"
        Me.BackNo6ToolStripMenuItem.Size = New System.Drawing.Size(159, 26)
        Me.BackNo6ToolStripMenuItem.Text = "Back No 6"
        '
        'BackNo7ToolStripMenuItem
        '
        Me.BackNo7ToolStripMenuItem.CheckOnClick = True
        Me.BackNo7ToolStripMenuItem.Name = "BackNo7ToolStripMenuItem"
        Me.BackNo7ToolStripMenuItem.Size = New System.Drawing.Size(159, 26)
        Me.BackNo7ToolStripMenuItem.Text = "Back No 7"
        '
        'InputToolStripMenuItem
        '
        Me.InputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MousePlayToolStripMenuItem, Me.KeyboadPlayToolStripMenuItem, Me.MouseKeyboadPlayToolStripMenuItem})
        Me.InputToolStripMenuItem.Name = "InputToolStripMenuItem"
        Me.InputToolStripMenuItem.Size = New System.Drawing.Size(137, 24)
        Me.InputToolStripMenuItem.Text = "Input"
        '
        'MousePlayToolStripMenuItem
        '
        Me.MousePlayToolStripMenuItem.CheckOnClick = True
        Me.MousePlayToolStripMenuItem.Name = "MousePlayToolStripMenuItem"
        Me.MousePlayToolStripMenuItem.Size = New System.Drawing.Size(244, 26)
        Me.MousePlayToolStripMenuItem.Text = "Mouse Play"
        '
        'KeyboadPlayToolStripMenuItem
        '
        Me.KeyboadPlayToolStripMenuItem.CheckOnClick = True
        Me.KeyboadPlayToolStripMenuItem.Name = "KeyboadPlayToolStripMenuItem"
        Me.KeyboadPlayToolStripMenuItem.Size = New System.Drawing.Size(244, 26)
        Me.KeyboadPlayToolStripMenuItem.Text = "Keyboad Play"
        '
        'MouseKeyboadPlayToolStripMenuItem
        '
        Me.MouseKeyboadPlayToolStripMenuItem.CheckOnClick = True
        Me.MouseKeyboadPlayToolStripMenuItem.Name = "MouseKeyboadPlayToolStripMenuItem"
        Me.MouseKeyboadPlayToolStripMenuItem.Size = New System.Drawing.Size(244, 26)
        Me.MouseKeyboadPlayToolStripMenuItem.Text = "Mouse + Keyboad Play"
        '
        'FormToolStripMenuItem
        '
        Me.FormToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TitleBarOnToolStripMenuItem, Me.TitleBarOffToolStripMenuItem})
        Me.FormToolStripMenuItem.Name = "FormToolStripMenuItem"
        Me.FormToolStripMenuItem.Size = New System.Drawing.Size(137, 24)
        Me.FormToolStripMenuItem.Text = "Form"
        '
        'TitleBarOnToolStripMenuItem
        '
        Me.TitleBarOnToolStripMenuItem.CheckOnClick = True
        Me.TitleBarOnToolStripMenuItem.Name = "TitleBarOnToolStripMenuItem"
        Me.TitleBarOnToolStripMenuItem.Size = New System.Drawing.Size(171, 26)
        Me.TitleBarOnToolStripMenuItem.Text = "Title Bar On"
        '
        'TitleBarOffToolStripMenuItem
        '
        Me.TitleBarOffToolStripMenuItem.CheckOnClick = True
        Me.TitleBarOffToolStripMenuItem.Name = "TitleBarOffToolStripMenuItem"
        Me.TitleBarOffToolStripMenuItem.Size = New System.Drawing.Size(171, 26)
        Me.TitleBarOffToolStripMenuItem.Text = "Title Bar Off"
        '
        'ScreenToolStripMenuItem
        '
        Me.ScreenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Screen480270DotToolStripMenuItem, Me.Screen640360DotToolStripMenuItem, Me.Screen800450DotToolStripMenuItem, Me.Screen1024576DotToolStripMenuItem, Me.Screen1280720DotToolStripMenuItem, Me.Screen1366768DotToolStripMenuItem, Me.Screen1600900DotToolStripMenuItem, Me.Screen19201080DotToolStripMenuItem})
        Me.ScreenToolStripMenuItem.Name = "ScreenToolStripMenuItem"
        Me.ScreenToolStripMenuItem.Size = New System.Drawing.Size(137, 24)
        Me.ScreenToolStripMenuItem.Text = "Screen"
        '
        'Screen480270DotToolStripMenuItem
        '
        Me.Screen480270DotToolStripMenuItem.CheckOnClick = True
        Me.Screen480270DotToolStripMenuItem.Name = "Screen480270DotToolStripMenuItem"
        Me.Screen480270DotToolStripMenuItem.Size = New System.Drawing.Size(247, 26)
        Me.Screen480270DotToolStripMenuItem.Text = "Screen 480 * 270 Dot"
        '
        'Screen640360DotToolStripMenuItem
        '
        Me.Screen640360DotToolStripMenuItem.CheckOnClick = True
        Me.Screen640360DotToolStripMenuItem.Name = "Screen640360DotToolStripMenuItem"
        Me.Screen640360DotToolStripMenuItem.Size = New System.Drawing.Size(247, 26)
        Me.Screen640360DotToolStripMenuItem.Text = "Screen 640 * 360 Dot"
        '
        'Screen800450DotToolStripMenuItem
        '
        Me.Screen800450DotToolStripMenuItem.CheckOnClick = True
        Me.Screen800450DotToolStripMenuItem.Name = "Screen800450DotToolStripMenuItem"
        Me.Screen800450DotToolStripMenuItem.Size = New System.Drawing.Size(247, 26)
        Me.Screen800450DotToolStripMenuItem.Text = "Screen 800 * 450 Dot"
        '
        'Screen1024576DotToolStripMenuItem
        '
        Me.Screen1024576DotToolStripMenuItem.CheckOnClick = True
        Me.Screen1024576DotToolStripMenuItem.Name = "Screen1024576DotToolStripMenuItem"
        Me.Screen1024576DotToolStripMenuItem.Size = New System.Drawing.Size(247, 26)
        Me.Screen1024576DotToolStripMenuItem.Text = "Screen 1024 * 576 Dot"
        '
        'Screen1280720DotToolStripMenuItem
        '
        Me.Screen1280720DotToolStripMenuItem.CheckOnClick = True
        Me.Screen1280720DotToolStripMenuItem.Name = "Screen1280720DotToolStripMenuItem"
        Me.Screen1280720DotToolStripMenuItem.Size = New System.Drawing.Size(247, 26)
        Me.Screen1280720DotToolStripMenuItem.Text = "Screen 1280 * 720 Dot"
        '
        'Screen1366768DotToolStripMenuItem
        '
        Me.Screen1366768DotToolStripMenuItem.CheckOnClick = True
        Me.Screen1366768DotToolStripMenuItem.Name = "Screen1366768DotToolStripMenuItem"
        Me.Screen1366768DotToolStripMenuItem.Size = New System.Drawing.Size(247, 26)
        Me.Screen1366768DotToolStripMenuItem.Text = "Screen 1366 * 768 Dot"
        '
        'Screen1600900DotToolStripMenuItem
        '
        Me.Screen1600900DotToolStripMenuItem.CheckOnClick = True
        Me.Screen1600900DotToolStripMenuItem.Name = "Screen1600900DotToolStripMenuItem"
        Me.Screen1600900DotToolStripMenuItem.Size = New System.Drawing.Size(247, 26)
        Me.Screen1600900DotToolStripMenuItem.Text = "Screen 1600 * 900 Dot"
        '
        'Screen19201080DotToolStripMenuItem
        '
        Me.Screen19201080DotToolStripMenuItem.CheckOnClick = True
        Me.Screen19201080DotToolStripMenuItem.Name = "Screen19201080DotToolStripMenuItem"
        Me.Screen19201080DotToolStripMenuItem.Size = New System.Drawing.Size(247, 26)
        Me.Screen19201080DotToolStripMenuItem.Text = "Screen 1920 * 1080 Dot"
        '
        'DisplayToolStripMenuItem
        '
        Me.DisplayToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GageToolStripMenuItem, Me.ZankiSuuToolStripMenuItem, Me.ScoreToolStripMenuItem, Me.StaffRollKazarigataToolStripMenuItem, Me.StopToolStripMenuItem})
        Me.DisplayToolStripMenuItem.Name = "DisplayToolStripMenuItem"
        Me.DisplayToolStripMenuItem.Size = New System.Drawing.Size(137, 24)
        Me.DisplayToolStripMenuItem.Text = "Display"
        '
        'GageToolStripMenuItem
        '
        Me.GageToolStripMenuItem.CheckOnClick = True
        Me.GageToolStripMenuItem.Name = "GageToolStripMenuItem"
        Me.GageToolStripMenuItem.Size = New System.Drawing.Size(227, 26)
        Me.GageToolStripMenuItem.Text = "Gage"
        '
        'ZankiSuuToolStripMenuItem
        '
        Me.ZankiSuuToolStripMenuItem.CheckOnClick = True
        Me.ZankiSuuToolStripMenuItem.Name = "ZankiSuuToolStripMenuItem"
        Me.ZankiSuuToolStripMenuItem.Size = New System.Drawing.Size(227, 26)
        Me.ZankiSuuToolStripMenuItem.Text = "Zanki Suu"
        '
        'ScoreToolStripMenuItem
        '
        Me.ScoreToolStripMenuItem.CheckOnClick = True
        Me.ScoreToolStripMenuItem.Name = "ScoreToolStripMenuItem"
        Me.ScoreToolStripMenuItem.Size = New System.Drawing.Size(227, 26)
        Me.ScoreToolStripMenuItem.Text = "Score"
        '
        'StaffRollKazarigataToolStripMenuItem
        '
        Me.StaffRollKazarigataToolStripMenuItem.CheckOnClick = True
        Me.StaffRollKazarigataToolStripMenuItem.Name = "StaffRollKazarigataToolStripMenuItem"
        Me.StaffRollKazarigataToolStripMenuItem.Size = New System.Drawing.Size(227, 26)
        Me.StaffRollKazarigataToolStripMenuItem.Text = "Staff Roll Kazarigata"
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.CheckOnClick = True
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.StopToolStripMenuItem.Size = New System.Drawing.Size(227, 26)
        Me.StopToolStripMenuItem.Text = "Stop"
        '
        'AutoPlayToolStripMenuItem
        '
        Me.AutoPlayToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutoPlay1ToolStripMenuItem, Me.AutoPlay2ToolStripMenuItem, Me.AutoPlay3ToolStripMenuItem, Me.AutoPlayOffToolStripMenuItem})
        Me.AutoPlayToolStripMenuItem.Name = "AutoPlayToolStripMenuItem"
        Me.AutoPlayToolStripMenuItem.Size = New System.Drawing.Size(137, 24)
        Me.AutoPlayToolStripMenuItem.Text = "AutoPlay"
        '
        'AutoPlay1ToolStripMenuItem
        '
        Me.AutoPlay1ToolStripMenuItem.CheckOnClick = True
        Me.AutoPlay1ToolStripMenuItem.Name = "AutoPlay1ToolStripMenuItem"
        Me.AutoPlay1ToolStripMenuItem.Size = New System.Drawing.Size(179, 26)
        Me.AutoPlay1ToolStripMenuItem.Text = "Auto Play 1"
        '
        'AutoPlay2ToolStripMenuItem
        '
        Me.AutoPlay2ToolStripMenuItem.CheckOnClick = True
        Me.AutoPlay2ToolStripMenuItem.Name = "AutoPlay2ToolStripMenuItem"
        Me.AutoPlay2ToolStripMenuItem.Size = New System.Drawing.Size(179, 26)
        Me.AutoPlay2ToolStripMenuItem.Text = "Auto Play 2"
        '
        'AutoPlay3ToolStripMenuItem
        '
        Me.AutoPlay3ToolStripMenuItem.CheckOnClick = True
        Me.AutoPlay3ToolStripMenuItem.Name = "AutoPlay3ToolStripMenuItem"
        Me.AutoPlay3ToolStripMenuItem.Size = New System.Drawing.Size(179, 26)
        Me.AutoPlay3ToolStripMenuItem.Text = "Auto Play 3"
        '
        'AutoPlayOffToolStripMenuItem
        '
        Me.AutoPlayOffToolStripMenuItem.CheckOnClick = True
        Me.AutoPlayOffToolStripMenuItem.Name = "AutoPlayOffToolStripMenuItem"
        Me.AutoPlayOffToolStripMenuItem.Size = New System.Drawing.Size(179, 26)
        Me.AutoPlayOffToolStripMenuItem.Text = "Auto Play Off"
        '
        'BgmToolStripMenuItem
        '
        Me.BgmToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SoundBgmOnToolStripMenuItem, Me.SoundBgmOffToolStripMenuItem})
        Me.BgmToolStripMenuItem.Name = "BgmToolStripMenuItem"
        Me.BgmToolStripMenuItem.Size = New System.Drawing.Size(137, 24)
        Me.BgmToolStripMenuItem.Text = "Bgm"
        '
        'SoundBgmOnToolStripMenuItem
        '
        Me.SoundBgmOnToolStripMenuItem.CheckOnClick = True
        Me.SoundBgmOnToolStripMenuItem.Name = "SoundBgmOnToolStripMenuItem"
        Me.SoundBgmOnToolStripMenuItem.Size = New System.Drawing.Size(193, 26)
        Me.SoundBgmOnToolStripMenuItem.Text = "Sound Bgm On"
        '
        'SoundBgmOffToolStripMenuItem
        '
        Me.SoundBgmOffToolStripMenuItem.CheckOnClick = True
        Me.SoundBgmOffToolStripMenuItem.Name = "SoundBgmOffToolStripMenuItem"
        Me.SoundBgmOffToolStripMenuItem.Size = New System.Drawing.Size(193, 26)
        Me.SoundBgmOffToolStripMenuItem.Text = "Sound Bgm Off"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(137, 24)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'PicKz_Stf_1_0
        '
        Me.PicKz_Stf_1_0.Location = New System.Drawing.Point(1009, 123)
        Me.PicKz_Stf_1_0.Name = "PicKz_Stf_1_0"
        Me.PicKz_Stf_1_0.Size = New System.Drawing.Size(18, 12)
        Me.PicKz_Stf_1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicKz_Stf_1_0.TabIndex = 254
        Me.PicKz_Stf_1_0.TabStop = False
        Me.PicKz_Stf_1_0.Visible = False
        '
        'PicKz_Stf_2_0
        '
        Me.PicKz_Stf_2_0.Location = New System.Drawing.Point(1033, 123)
        Me.PicKz_Stf_2_0.Name = "PicKz_Stf_2_0"
        Me.PicKz_Stf_2_0.Size = New System.Drawing.Size(20, 12)
        Me.PicKz_Stf_2_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicKz_Stf_2_0.TabIndex = 255
        Me.PicKz_Stf_2_0.TabStop = False
        Me.PicKz_Stf_2_0.Visible = False
        '
        'PicKz_Stf_3_0
        '
        Me.PicKz_Stf_3_0.Location = New System.Drawing.Point(1059, 123)
        Me.PicKz_Stf_3_0.Name = "PicKz_Stf_3_0"
        Me.PicKz_Stf_3_0.Size = New System.Drawing.Size(18, 12)
        Me.PicKz_Stf_3_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicKz_Stf_3_0.TabIndex = 256
        Me.PicKz_Stf_3_0.TabStop = False
        Me.PicKz_Stf_3_0.Visible = False
        '
        'PicTx1_CGOA00
        '
        Me.PicTx1_CGOA00.Location = New System.Drawing.Point(1083, 123)
        Me.PicTx1_CGOA00.Name = "PicTx1_CGOA00"
        Me.PicTx1_CGOA00.Size = New System.Drawing.Size(20, 12)
        Me.PicTx1_CGOA00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTx1_CGOA00.TabIndex = 257
        Me.PicTx1_CGOA00.TabStop = False
        Me.PicTx1_CGOA00.Visible = False
        '
        'PicTx1_CGCA00
        '
        Me.PicTx1_CGCA00.Location = New System.Drawing.Point(1109, 123)
        Me.PicTx1_CGCA00.Name = "PicTx1_CGCA00"
        Me.PicTx1_CGCA00.Size = New System.Drawing.Size(18, 12)
        Me.PicTx1_CGCA00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTx1_CGCA00.TabIndex = 258
        Me.PicTx1_CGCA00.TabStop = False
        Me.PicTx1_CGCA00.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1262, 673)
        Me.Controls.Add(Me.PicTx1_CGCA00)
        Me.Controls.Add(Me.PicTx1_CGOA00)
        Me.Controls.Add(Me.PicKz_Stf_3_0)
        Me.Controls.Add(Me.PicKz_Stf_2_0)
        Me.Controls.Add(Me.PicKz_Stf_1_0)
        Me.Controls.Add(Me.PicItem1_1)
        Me.Controls.Add(Me.PicTx1_EndCd00)
        Me.Controls.Add(Me.PicTx1_CdCg00)
        Me.Controls.Add(Me.PicCdCg11)
        Me.Controls.Add(Me.PicCdCg10)
        Me.Controls.Add(Me.PicCdCg09)
        Me.Controls.Add(Me.PicCdCg08)
        Me.Controls.Add(Me.PicCdCg07)
        Me.Controls.Add(Me.PicCdCg06)
        Me.Controls.Add(Me.PicCdCg05)
        Me.Controls.Add(Me.PicCdCg04)
        Me.Controls.Add(Me.PicCdCg03)
        Me.Controls.Add(Me.PicCdCg02)
        Me.Controls.Add(Me.PicCdCg01)
        Me.Controls.Add(Me.PicCdCg00)
        Me.Controls.Add(Me.PicTx1_EndCg00)
        Me.Controls.Add(Me.PicEndCg03)
        Me.Controls.Add(Me.PicEndCg02)
        Me.Controls.Add(Me.PicEndCg01)
        Me.Controls.Add(Me.PicTx1_2DShootingCg00)
        Me.Controls.Add(Me.PicAmi4_0_0)
        Me.Controls.Add(Me.PicAmi3_0_0)
        Me.Controls.Add(Me.PicAmi1_0_0)
        Me.Controls.Add(Me.PicAmi2_0_0)
        Me.Controls.Add(Me.PicAmi0_0_0)
        Me.Controls.Add(Me.PicJiki1_3_Bld1_1_1)
        Me.Controls.Add(Me.PicJiki1_2_Bld1_1_1)
        Me.Controls.Add(Me.PicJiki1_1_Bld1_1_1)
        Me.Controls.Add(Me.PicTx1_GameOver02)
        Me.Controls.Add(Me.PicTx1_GameOver01)
        Me.Controls.Add(Me.PicTx1_GameOver00)
        Me.Controls.Add(Me.PicMyshot1ygy)
        Me.Controls.Add(Me.PicHahenen_0_7)
        Me.Controls.Add(Me.PicJiki03t)
        Me.Controls.Add(Me.PicJiki02t)
        Me.Controls.Add(Me.PicJiki01t)
        Me.Controls.Add(Me.PicJikiSelect02)
        Me.Controls.Add(Me.PicJikiSelect01)
        Me.Controls.Add(Me.PicJikiSelect00)
        Me.Controls.Add(Me.PicTx1_StageNo01)
        Me.Controls.Add(Me.PicScoreBana0_0)
        Me.Controls.Add(Me.PicScoreBana0_1)
        Me.Controls.Add(Me.PicTx1_ThankYou00)
        Me.Controls.Add(Me.PicTx1_GameClear00)
        Me.Controls.Add(Me.PicTx1_GameWarning00)
        Me.Controls.Add(Me.PicTx1_GameStart00)
        Me.Controls.Add(Me.PicSt1_Fbs0_9_Val01)
        Me.Controls.Add(Me.PicSt1_Fbs0_9_Val00)
        Me.Controls.Add(Me.PicSt1_Fbs0_13_Val00)
        Me.Controls.Add(Me.PicSt1_Fbs0_12_Val01)
        Me.Controls.Add(Me.PicSt1_Fbs0_12_Val00)
        Me.Controls.Add(Me.PicSt1_Fbs0_1_Val00)
        Me.Controls.Add(Me.PicSt1_Fbs0_8_Val00)
        Me.Controls.Add(Me.PicSt1_Fbs0_5_Val00)
        Me.Controls.Add(Me.PicSt1_Fbs0_4_Val00)
        Me.Controls.Add(Me.PicSt1_Fbs0_13_BKf00)
        Me.Controls.Add(Me.PicSt1_Fbs0_9_BKf00)
        Me.Controls.Add(Me.PicSt1_Fbs0_14)
        Me.Controls.Add(Me.PicSt1_Fbs0_13)
        Me.Controls.Add(Me.PicSt1_Fbs0_12)
        Me.Controls.Add(Me.PicSt1_Fbs0_11)
        Me.Controls.Add(Me.PicSt1_Fbs0_10)
        Me.Controls.Add(Me.PicSt1_Fbs0_9)
        Me.Controls.Add(Me.PicSt1_Fbs0_8)
        Me.Controls.Add(Me.PicSt1_Fbs0_7)
        Me.Controls.Add(Me.PicSt1_Fbs0_6)
        Me.Controls.Add(Me.PicSt1_Fbs0_5)
        Me.Controls.Add(Me.PicSt1_Fbs0_4)
        Me.Controls.Add(Me.PicSt1_Fbs0_3)
        Me.Controls.Add(Me.PicSt1_Fbs0_2)
        Me.Controls.Add(Me.PicSt1_Fbs0_1)
        Me.Controls.Add(Me.PicSt1_Fbs0_0)
        Me.Controls.Add(Me.PicSt1_Rb_y0_2_Efvl00)
        Me.Controls.Add(Me.PicSt1_Rb_y0_2_Val01)
        Me.Controls.Add(Me.PicSt1_Rb_y0_2_Val00)
        Me.Controls.Add(Me.PicSt1_Rb_y0_0_Val03)
        Me.Controls.Add(Me.PicSt1_Rb_y0_0_Val02)
        Me.Controls.Add(Me.PicSt1_Rb_y0_0_Val01)
        Me.Controls.Add(Me.PicSt1_Rb_y0_0_Val00)
        Me.Controls.Add(Me.PicSt1_Rb_y0_0_Bkf00)
        Me.Controls.Add(Me.PicSt1_Rb_y0_1_Bkf00)
        Me.Controls.Add(Me.PicSt1_Rb_y0_2)
        Me.Controls.Add(Me.PicSt1_Rb_y0_1)
        Me.Controls.Add(Me.PicSt1_Rb_y0_0)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_0_Op0_2_Val00)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_1_Val02)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_8_Val00)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_1_Val01)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_7_Val03)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_7_Val02)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_1_Val00)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_0_Op0_1_Val04)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_0_Op0_1_Val03)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_7_Val01)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_0_Op0_1_Val02)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_0_Op0_1_Val01)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_0_Op0_1_Val00)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_6_Val01)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_4_Val00)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_6_Val00)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_7_Val00)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_0_Op0_1_Bkf00)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_0_Op0_2)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_1_Bkf00)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_8)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_7)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_6)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_5)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_4)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_2)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_3)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_1)
        Me.Controls.Add(Me.PicSt1_Ks_Zak1_0)
        Me.Controls.Add(Me.PicSt1_Ks_Zak0_5_Val01)
        Me.Controls.Add(Me.PicSt1_Ks_Zak0_0_Op0_1_Val03)
        Me.Controls.Add(Me.PicSt1_Ks_Zak0_0_Op0_1_Val02)
        Me.Controls.Add(Me.PicSt1_Ks_Zak0_1_Val01)
        Me.Controls.Add(Me.PicSt1_Ks_Zak0_1_Val00)
        Me.Controls.Add(Me.PicSt1_Ks_Zak0_0_Val00)
        Me.Controls.Add(Me.PicSt1_Ks_Zak0_4_Val00)
        Me.Controls.Add(Me.PicSt1_Ks_Zak0_0_Op0_1_Val01)
        Me.Controls.Add(Me.PicSt1_Ks_Zak0_0_Op0_1_Val00)
        Me.Controls.Add(Me.PicSt1_Ks_Zak0_5_Val00)
        Me.Controls.Add(Me.PicSt1_Ks_Zak0_0_Op0_1)
        Me.Controls.Add(Me.PicSt1_Ks_Zak0_0_Op0_1_Bkf00)
        Me.Controls.Add(Me.PicSt1_Ks_Zak0_1_Bkf00)
        Me.Controls.Add(Me.PicSt1_Ks_Zak0_5)
        Me.Controls.Add(Me.PicSt1_Ks_Zak0_4)
        Me.Controls.Add(Me.PicSt1_Ks_Zak0_3)
        Me.Controls.Add(Me.PicSt1_Ks_Zak0_2)
        Me.Controls.Add(Me.PicSt1_Ks_Zak0_1)
        Me.Controls.Add(Me.PicSt1_Ks_Zak0_0)
        Me.Controls.Add(Me.PicZak7y_Val6_1_Stf1_1)
        Me.Controls.Add(Me.PicZak7y_Val6_1)
        Me.Controls.Add(Me.PicZak7y_Val5_1_Stf1_1)
        Me.Controls.Add(Me.PicZak7y_Val5_1)
        Me.Controls.Add(Me.PicZak7y_Val4_1_Stf1_1)
        Me.Controls.Add(Me.PicZak7y_Val4_1)
        Me.Controls.Add(Me.PicZak7y_Val3_1_Stf1_1)
        Me.Controls.Add(Me.PicZak7y_Val3_1)
        Me.Controls.Add(Me.PicZak7y_Val2_1_Stf1_1)
        Me.Controls.Add(Me.PicZak7y_Val2_1)
        Me.Controls.Add(Me.PicZak7y_Val1_1_Stf1_1)
        Me.Controls.Add(Me.PicZak7y_Val1_1)
        Me.Controls.Add(Me.PicZak7y_ps1_1)
        Me.Controls.Add(Me.PicZak7y_Bkf1_1)
        Me.Controls.Add(Me.PicZak7y)
        Me.Controls.Add(Me.PicZak6y_Val5_1_Stf1_1)
        Me.Controls.Add(Me.PicZak6y_Val5_1)
        Me.Controls.Add(Me.PicZak6y_Val4_1_Stf1_1)
        Me.Controls.Add(Me.PicZak6y_Val4_1)
        Me.Controls.Add(Me.PicZak6y_Val3_1_Stf1_1)
        Me.Controls.Add(Me.PicZak6y_Val3_1)
        Me.Controls.Add(Me.PicZak6y_Val2_1_Stf1_1)
        Me.Controls.Add(Me.PicZak6y_Val2_1)
        Me.Controls.Add(Me.PicZak6y_Val1_1_Stf1_1)
        Me.Controls.Add(Me.PicZak6y_Val1_1)
        Me.Controls.Add(Me.PicZak6y_ps1_1)
        Me.Controls.Add(Me.PicZak6y_Bkf1_1)
        Me.Controls.Add(Me.PicZak6y)
        Me.Controls.Add(Me.PicZak5y_Val3_1_Stf1_1)
        Me.Controls.Add(Me.PicZak5y_Val3_1)
        Me.Controls.Add(Me.PicZak5y_Val2_1_Stf1_1)
        Me.Controls.Add(Me.PicZak5y_Val2_1)
        Me.Controls.Add(Me.PicZak5y_Val1_1_Stf1_1)
        Me.Controls.Add(Me.PicZak5y_Val1_1)
        Me.Controls.Add(Me.PicZak5y_ps1_1)
        Me.Controls.Add(Me.PicZak5y_Bkf1_1)
        Me.Controls.Add(Me.PicZak5y)
        Me.Controls.Add(Me.PicZak4y_Val5_1_Stf1_1)
        Me.Controls.Add(Me.PicZak4y_Val5_1)
        Me.Controls.Add(Me.PicZak4y_Val4_1_Stf1_1)
        Me.Controls.Add(Me.PicZak4y_Val4_1)
        Me.Controls.Add(Me.PicZak4y_Val3_1_Stf1_1)
        Me.Controls.Add(Me.PicZak4y_Val3_1)
        Me.Controls.Add(Me.PicZak4y_Val2_1_Stf1_1)
        Me.Controls.Add(Me.PicZak4y_Val2_1)
        Me.Controls.Add(Me.PicZak4y_Val1_1_Stf1_1)
        Me.Controls.Add(Me.PicZak4y_Val1_1)
        Me.Controls.Add(Me.PicZak4y_ps1_1)
        Me.Controls.Add(Me.PicZak3y_ps1_1)
        Me.Controls.Add(Me.PicZak4y_Bkf1_1)
        Me.Controls.Add(Me.PicZak4y)
        Me.Controls.Add(Me.PicZak3y_Val4_1)
        Me.Controls.Add(Me.PicZak3y_Val3_1_Stf1_1)
        Me.Controls.Add(Me.PicZak3y_Val3_1)
        Me.Controls.Add(Me.PicZak3y_Val2_1_Stf1_1)
        Me.Controls.Add(Me.PicZak3y_Val2_1)
        Me.Controls.Add(Me.PicZak3y_Val1_1_Stf1_1)
        Me.Controls.Add(Me.PicZak3y_Val1_1)
        Me.Controls.Add(Me.PicZak3y_Bkf1_1)
        Me.Controls.Add(Me.PicZak3y)
        Me.Controls.Add(Me.PicZak2y_ps1_1)
        Me.Controls.Add(Me.PicZak2y_Val1_1_Stf1_1)
        Me.Controls.Add(Me.PicZak2y_Val1_1)
        Me.Controls.Add(Me.PicZak2y_Bkf1_1)
        Me.Controls.Add(Me.PicZak2y)
        Me.Controls.Add(Me.PicZak1y_ps1_1)
        Me.Controls.Add(Me.PicZak1y_Val1_1_Stf1_1)
        Me.Controls.Add(Me.PicZak1y_Val1_1)
        Me.Controls.Add(Me.PicZbak5b_y)
        Me.Controls.Add(Me.PicZbak5bb)
        Me.Controls.Add(Me.PicZbak5b_s02)
        Me.Controls.Add(Me.PicZbak5b)
        Me.Controls.Add(Me.PicZak1y_Bkf1_1)
        Me.Controls.Add(Me.PicZak1y)
        Me.Controls.Add(Me.PicTitleCg03)
        Me.Controls.Add(Me.PicTitleCg02)
        Me.Controls.Add(Me.PicTitleCg01)
        Me.Controls.Add(Me.PicTitleCg00)
        Me.Controls.Add(Me.PicJiki03_Shot1_7)
        Me.Controls.Add(Me.PicJiki02_Shot1_7)
        Me.Controls.Add(Me.PicJiki01_Shot1_7)
        Me.Controls.Add(Me.PicBack7_0_0_Bou00)
        Me.Controls.Add(Me.PicJiki03_Shot1_6)
        Me.Controls.Add(Me.PicJiki02_Shot1_6)
        Me.Controls.Add(Me.PicJiki01_Shot1_6)
        Me.Controls.Add(Me.PicBack6_0_0_Bou02)
        Me.Controls.Add(Me.PicBack6_0_0_Bou01)
        Me.Controls.Add(Me.PicBack6_0_0)
        Me.Controls.Add(Me.PicJiki03_Shot1_5)
        Me.Controls.Add(Me.PicJiki02_Shot1_5)
        Me.Controls.Add(Me.PicJiki01_Shot1_5)
        Me.Controls.Add(Me.PicBack5_0_0)
        Me.Controls.Add(Me.PicJiki03_Shot1_4)
        Me.Controls.Add(Me.PicJiki02_Shot1_4)
        Me.Controls.Add(Me.PicJiki01_Shot1_4)
        Me.Controls.Add(Me.PicBack4_0_0_Bou02)
        Me.Controls.Add(Me.PicBack4_0_0_Bou01)
        Me.Controls.Add(Me.PicBack4_0_0)
        Me.Controls.Add(Me.PicJiki03_Shot1_3)
        Me.Controls.Add(Me.PicJiki02_Shot1_3)
        Me.Controls.Add(Me.PicJiki01_Shot1_3)
        Me.Controls.Add(Me.PicBack3_0_0_Wd00)
        Me.Controls.Add(Me.PicBack3_0_0_Wu00)
        Me.Controls.Add(Me.PicBack3_0_0)
        Me.Controls.Add(Me.PicJiki03_Shot1_2)
        Me.Controls.Add(Me.PicJiki02_Shot1_2)
        Me.Controls.Add(Me.PicJiki01_Shot1_2)
        Me.Controls.Add(Me.PicBack2_0_0_Bou00)
        Me.Controls.Add(Me.PicJikiSuu123)
        Me.Controls.Add(Me.PicText_HiScore_1_10)
        Me.Controls.Add(Me.PicText_Score_1_10)
        Me.Controls.Add(Me.PicJiki03_Shot1)
        Me.Controls.Add(Me.PicJiki02_Shot1)
        Me.Controls.Add(Me.PicJiki01_Shot1)
        Me.Controls.Add(Me.PicJiki03_Bkf01)
        Me.Controls.Add(Me.PicJiki02_Bkf01)
        Me.Controls.Add(Me.PicJiki01_Bkf01)
        Me.Controls.Add(Me.PicJiki03)
        Me.Controls.Add(Me.PicJiki02)
        Me.Controls.Add(Me.PicJiki01)
        Me.Controls.Add(Me.PicBack0_0_0)
        Me.DoubleBuffered = True
        Me.KeyPreview = True
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LASER FLIGHT BATTLER SF RETRO SHOOTING GAME VB2022 FENNEFEN GAME WORLD -1 Stag" &
    "e Trial Edition-"
        CType(Me.PicBack0_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki01_Bkf01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki02_Bkf01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki03_Bkf01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki01_Shot1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki02_Shot1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki03_Shot1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicText_Score_1_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicText_HiScore_1_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJikiSuu123, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack2_0_0_Bou00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki01_Shot1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki02_Shot1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki03_Shot1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack3_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack3_0_0_Wu00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack3_0_0_Wd00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki01_Shot1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki02_Shot1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki03_Shot1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack4_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack4_0_0_Bou01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack4_0_0_Bou02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki01_Shot1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki02_Shot1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki03_Shot1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack5_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki01_Shot1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki02_Shot1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki03_Shot1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack6_0_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack6_0_0_Bou01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack6_0_0_Bou02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki01_Shot1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki02_Shot1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki03_Shot1_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack7_0_0_Bou00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki01_Shot1_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki02_Shot1_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicJiki03_Shot1_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicTitleCg00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicTitleCg01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicTitleCg02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicTitleCg03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak1y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak1y_Bkf1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZbak5b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZbak5b_s02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZbak5bb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZbak5b_y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak1y_Val1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak1y_Val1_1_Stf1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak1y_ps1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak2y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak2y_Bkf1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak2y_Val1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak2y_Val1_1_Stf1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak2y_ps1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak3y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak3y_Bkf1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak3y_Val1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak3y_Val1_1_Stf1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak3y_Val2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak3y_Val2_1_Stf1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak3y_Val3_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak3y_Val3_1_Stf1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak3y_Val4_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak4y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak4y_Bkf1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak3y_ps1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak4y_ps1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak4y_Val1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak4y_Val1_1_Stf1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak4y_Val2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak4y_Val2_1_Stf1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak4y_Val3_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak4y_Val3_1_Stf1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak4y_Val4_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak4y_Val4_1_Stf1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak4y_Val5_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak4y_Val5_1_Stf1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak5y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak5y_Bkf1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak5y_ps1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak5y_Val1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak5y_Val1_1_Stf1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak5y_Val2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak5y_Val2_1_Stf1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak5y_Val3_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak5y_Val3_1_Stf1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak6y, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak6y_Bkf1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak6y_ps1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak6y_Val1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak6y_Val1_1_Stf1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicZak6y_Val2_1, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
