Namespace RenteVan
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class vrghostbox
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(vrghostbox))
        Dim ColorPack1 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack2 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorLinearGradient1 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Dim ColorPack3 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack4 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack5 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorPack6 As gTrackBar.ColorPack = New gTrackBar.ColorPack()
        Dim ColorLinearGradient2 As gTrackBar.ColorLinearGradient = New gTrackBar.ColorLinearGradient()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.MoveUS = New System.Windows.Forms.Label()
        Me.MoveEU = New System.Windows.Forms.Label()
        Me.poweronus = New System.Windows.Forms.Label()
        Me.CurrentVoltsC = New System.Windows.Forms.Label()
        Me.MoveVolts = New System.Windows.Forms.Label()
        Me.Ellipse = New System.Windows.Forms.Label()
        Me.CoolJaz = New System.Windows.Forms.TrackBar()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.startup_tune = New System.Windows.Forms.Label()
        Me.Timer2earth = New System.Windows.Forms.Timer(Me.components)
        Me.buttonB = New System.Windows.Forms.Button()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.force_ghost = New System.Windows.Forms.RadioButton()
        Me.force_ghost2 = New System.Windows.Forms.RadioButton()
        Me.force_demon = New System.Windows.Forms.RadioButton()
        Me.impr_Flashlight = New System.Windows.Forms.Button()
        Me.demon1 = New System.Windows.Forms.Button()
        Me.lbl_ver = New System.Windows.Forms.Label()
        Me.rec_btn = New System.Windows.Forms.Button()
        Me.readbut = New System.Windows.Forms.Button()
        Me.copybut = New System.Windows.Forms.Button()
        Me.pausebeforecapture = New System.Windows.Forms.Timer(Me.components)
        Me.Countdown = New System.Windows.Forms.Timer(Me.components)
        Me.nextjob = New System.Windows.Forms.Timer(Me.components)
        Me.record = New System.Windows.Forms.Button()
        Me.ToolTip_main = New System.Windows.Forms.ToolTip(Me.components)
        Me.recounter = New System.Windows.Forms.Timer(Me.components)
        Me.killnotice = New System.Windows.Forms.Label()
        Me.ScanTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Current = New System.Windows.Forms.Label()
        Me.configloadduration = New System.Windows.Forms.Button()
        Me.GetScanDuration = New System.Windows.Forms.Timer(Me.components)
        Me.GTRACKBARVOLUME = New gTrackBar.gTrackBar()
        Me.ScannerAutomatic = New System.Windows.Forms.Timer(Me.components)
        Me.recorderSeparators = New System.Windows.Forms.Timer(Me.components)
        Me.ToneTimer = New System.Windows.Forms.Timer(Me.components)
        Me.facebook4 = New System.Windows.Forms.PictureBox()
        Me.Soundcloud4 = New System.Windows.Forms.PictureBox()
        Me.Volume4 = New gTrackBar.gTrackBar()
        Me.Panel2.SuspendLayout()
        CType(Me.CoolJaz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.facebook4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Soundcloud4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Orange
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.MoveUS)
        Me.Panel2.Controls.Add(Me.MoveEU)
        Me.Panel2.Controls.Add(Me.poweronus)
        Me.Panel2.Controls.Add(Me.CurrentVoltsC)
        Me.Panel2.Controls.Add(Me.MoveVolts)
        Me.Panel2.Controls.Add(Me.Ellipse)
        Me.Panel2.Location = New System.Drawing.Point(60, 50)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(175, 79)
        Me.Panel2.TabIndex = 2
        '
        'MoveUS
        '
        Me.MoveUS.AutoSize = True
        Me.MoveUS.Font = New System.Drawing.Font("Courier New", ResInt(23), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.MoveUS.Location = New System.Drawing.Point(1, 42)
        Me.MoveUS.Name = "MoveUS"
        Me.MoveUS.Size = New System.Drawing.Size(47, 11)
        Me.MoveUS.TabIndex = 5
        Me.MoveUS.Text = "1+"
        '
        'MoveEU
        '
        Me.MoveEU.AutoSize = True
        Me.MoveEU.Font = New System.Drawing.Font("Courier New", ResInt(23), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.MoveEU.Location = New System.Drawing.Point(1, 27)
        Me.MoveEU.Name = "MoveEU"
        Me.MoveEU.Size = New System.Drawing.Size(47, 11)
        Me.MoveEU.TabIndex = 4
        Me.MoveEU.Text = "1+"
        '
        'poweronus
        '
        Me.poweronus.AutoSize = True
        Me.poweronus.Font = New System.Drawing.Font("Courier New", ResInt(23), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.poweronus.Location = New System.Drawing.Point(3, 62)
        Me.poweronus.Name = "poweronus"
        Me.poweronus.Size = New System.Drawing.Size(60, 11)
        Me.poweronus.TabIndex = 3
        Me.poweronus.Text = "ON/OFF."
        '
        'CurrentVoltsC
        '
        Me.CurrentVoltsC.AutoSize = True
        Me.CurrentVoltsC.Font = New System.Drawing.Font("Courier New", ResInt(24), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.CurrentVoltsC.Location = New System.Drawing.Point(149, 26)
        Me.CurrentVoltsC.Name = "CurrentVoltsC"
        Me.CurrentVoltsC.Size = New System.Drawing.Size(21, 12)
        Me.CurrentVoltsC.TabIndex = 2
        Me.CurrentVoltsC.Text = "US"
        '
        'MoveVolts
        '
        Me.MoveVolts.AutoSize = True
        Me.MoveVolts.BackColor = System.Drawing.Color.Transparent
        Me.MoveVolts.Font = New System.Drawing.Font("Courier New", ResInt(24), System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.MoveVolts.Location = New System.Drawing.Point(56, 4)
        Me.MoveVolts.Name = "MoveVolts"
        Me.MoveVolts.Size = New System.Drawing.Size(57, 12)
        Me.MoveVolts.TabIndex = 1
        Me.MoveVolts.Text = "VOLTAGES"
        '
        'Ellipse
        '
        Me.Ellipse.AutoSize = True
        Me.Ellipse.BackColor = System.Drawing.Color.Transparent
        Me.Ellipse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ellipse.Font = New System.Drawing.Font("Courier New", ResInt(25), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Ellipse.ForeColor = System.Drawing.Color.Black
        Me.Ellipse.Location = New System.Drawing.Point(49, 28)
        Me.Ellipse.Name = "Ellipse"
        Me.Ellipse.Size = New System.Drawing.Size(93, 23)
        Me.Ellipse.TabIndex = 0
        Me.Ellipse.Text = "MENU"
        '
        'CoolJaz
        '
        Me.CoolJaz.AutoSize = False
        Me.CoolJaz.BackColor = System.Drawing.Color.Black
        Me.CoolJaz.Location = New System.Drawing.Point(236, 464)
        Me.CoolJaz.Maximum = 25
        Me.CoolJaz.Name = "CoolJaz"
        Me.CoolJaz.Size = New System.Drawing.Size(57, 18)
        Me.CoolJaz.TabIndex = 81
        Me.CoolJaz.TickFrequency = 10
        Me.CoolJaz.Value = 15
        Me.CoolJaz.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Black
        Me.Label21.Font = New System.Drawing.Font(ResString(36374), ResInt(26), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.Label21.Location = New System.Drawing.Point(100, 230)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(116, 12)
        Me.Label21.TabIndex = 132
        Me.Label21.Text = "SELECT FB FRQ"
        Me.Label21.Visible = False
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Text = "EchoTalk GhostBox Demo"
        '
        'startup_tune
        '
        Me.startup_tune.AutoSize = True
        Me.startup_tune.BackColor = System.Drawing.Color.Transparent
        Me.startup_tune.Font = New System.Drawing.Font(ResString(36374), ResInt(26), System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.startup_tune.ForeColor = System.Drawing.Color.RoyalBlue
        Me.startup_tune.Location = New System.Drawing.Point(60, 137)
        Me.startup_tune.Name = "startup_tune"
        Me.startup_tune.Size = New System.Drawing.Size(81, 12)
        Me.startup_tune.TabIndex = 139
        Me.startup_tune.Text = "STARTUP GB"
        '
        'Timer2earth
        '
        Me.Timer2earth.Interval = 900
        '
        'buttonB
        '
        Me.buttonB.BackColor = System.Drawing.Color.Black
        Me.buttonB.BackgroundImage = My.Resources.Resources.Ć
        Me.buttonB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.buttonB.FlatAppearance.BorderColor = System.Drawing.Color.Navy
        Me.buttonB.Location = New System.Drawing.Point(109, 274)
        Me.buttonB.Name = "buttonB"
        Me.buttonB.Size = New System.Drawing.Size(39, 37)
        Me.buttonB.TabIndex = 131
        Me.ToolTip_main.SetToolTip(Me.buttonB, "CUSTOM MAPPING")
        Me.buttonB.UseVisualStyleBackColor = False
        Me.buttonB.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(52, 227)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(197, 295)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox4.TabIndex = 7
        Me.PictureBox4.TabStop = False
        '
        'force_ghost
        '
        Me.force_ghost.AutoSize = True
        Me.force_ghost.BackColor = System.Drawing.Color.Transparent
        Me.force_ghost.BackgroundImage = My.Resources.Resources.ă
        Me.force_ghost.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.force_ghost.Font = New System.Drawing.Font(ResString(36739), ResInt(26), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.force_ghost.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.force_ghost.Location = New System.Drawing.Point(175, 485)
        Me.force_ghost.Name = "force_ghost"
        Me.force_ghost.Size = New System.Drawing.Size(56, 17)
        Me.force_ghost.TabIndex = 6
        Me.force_ghost.TabStop = True
        Me.force_ghost.Text = "GBOX"
        Me.force_ghost.UseVisualStyleBackColor = False
        '
        'force_ghost2
        '
        Me.force_ghost2.AutoSize = True
        Me.force_ghost2.BackColor = System.Drawing.Color.Transparent
        Me.force_ghost2.BackgroundImage = My.Resources.Resources.ă
        Me.force_ghost2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.force_ghost2.Font = New System.Drawing.Font(ResString(36739), ResInt(26), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.force_ghost2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.force_ghost2.Location = New System.Drawing.Point(109, 485)
        Me.force_ghost2.Name = "force_ghost2"
        Me.force_ghost2.Size = New System.Drawing.Size(56, 17)
        Me.force_ghost2.TabIndex = 5
        Me.force_ghost2.TabStop = True
        Me.force_ghost2.Text = "UNTXT"
        Me.force_ghost2.UseVisualStyleBackColor = False
        '
        'force_demon
        '
        Me.force_demon.AutoSize = True
        Me.force_demon.BackColor = System.Drawing.Color.Transparent
        Me.force_demon.BackgroundImage = My.Resources.Resources.ă
        Me.force_demon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.force_demon.Font = New System.Drawing.Font(ResString(36739), ResInt(26), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.force_demon.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.force_demon.Location = New System.Drawing.Point(52, 485)
        Me.force_demon.Name = "force_demon"
        Me.force_demon.Size = New System.Drawing.Size(56, 17)
        Me.force_demon.TabIndex = 4
        Me.force_demon.TabStop = True
        Me.force_demon.Text = "NONE"
        Me.force_demon.UseVisualStyleBackColor = False
        '
        'impr_Flashlight
        '
        Me.impr_Flashlight.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.impr_Flashlight.Font = New System.Drawing.Font(ResString(36374), ResInt(27))
        Me.impr_Flashlight.Location = New System.Drawing.Point(161, 278)
        Me.impr_Flashlight.Name = "impr_Flashlight"
        Me.impr_Flashlight.Size = New System.Drawing.Size(41, 21)
        Me.impr_Flashlight.TabIndex = 3
        Me.impr_Flashlight.Text = "FIL"
        Me.impr_Flashlight.UseVisualStyleBackColor = True
        '
        'demon1
        '
        Me.demon1.BackColor = System.Drawing.Color.Black
        Me.demon1.BackgroundImage = My.Resources.Resources.ă
        Me.demon1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.demon1.Font = New System.Drawing.Font(ResString(36374), ResInt(26), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.demon1.Location = New System.Drawing.Point(120, 178)
        Me.demon1.Name = "demon1"
        Me.demon1.Size = New System.Drawing.Size(63, 38)
        Me.demon1.TabIndex = 2
        Me.demon1.Text = "FIL"
        Me.demon1.UseVisualStyleBackColor = False
        '
        'lbl_ver
        '
        Me.lbl_ver.AutoSize = True
        Me.lbl_ver.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ver.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_ver.Font = New System.Drawing.Font("Cooper Black", ResInt(26), System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.lbl_ver.ForeColor = System.Drawing.Color.Gray
        Me.lbl_ver.Location = New System.Drawing.Point(92, 507)
        Me.lbl_ver.Name = "lbl_ver"
        Me.lbl_ver.Size = New System.Drawing.Size(119, 12)
        Me.lbl_ver.TabIndex = 145
        Me.lbl_ver.Text = "BRIVEVO"
        '
        'rec_btn
        '
        Me.rec_btn.BackgroundImage = My.Resources.Resources.Ą
        Me.rec_btn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.rec_btn.Location = New System.Drawing.Point(257, 78)
        Me.rec_btn.Name = "rec_btn"
        Me.rec_btn.Size = New System.Drawing.Size(24, 24)
        Me.rec_btn.TabIndex = 146
        Me.rec_btn.UseVisualStyleBackColor = True
        '
        'readbut
        '
        Me.readbut.BackgroundImage = My.Resources.Resources.ē
        Me.readbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.readbut.Location = New System.Drawing.Point(257, 51)
        Me.readbut.Name = "readbut"
        Me.readbut.Size = New System.Drawing.Size(24, 24)
        Me.readbut.TabIndex = 147
        Me.readbut.UseVisualStyleBackColor = True
        '
        'copybut
        '
        Me.copybut.BackgroundImage = My.Resources.Resources.ą
        Me.copybut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.copybut.Location = New System.Drawing.Point(257, 105)
        Me.copybut.Name = "copybut"
        Me.copybut.Size = New System.Drawing.Size(24, 24)
        Me.copybut.TabIndex = 148
        Me.copybut.UseVisualStyleBackColor = True
        '
        'pausebeforecapture
        '
        Me.pausebeforecapture.Interval = 200
        '
        'Countdown
        '
        Me.Countdown.Interval = 30000
        '
        'record
        '
        Me.record.BackColor = System.Drawing.Color.Black
        Me.record.BackgroundImage = My.Resources.Resources.ć
        Me.record.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.record.FlatAppearance.BorderColor = System.Drawing.Color.Navy
        Me.record.Location = New System.Drawing.Point(160, 274)
        Me.record.Name = "record"
        Me.record.Size = New System.Drawing.Size(39, 37)
        Me.record.TabIndex = 150
        Me.ToolTip_main.SetToolTip(Me.record, "Live Video Video")
        Me.record.UseVisualStyleBackColor = False
        Me.record.Visible = False
        '
        'recounter
        '
        Me.recounter.Interval = 1000
        '
        'killnotice
        '
        Me.killnotice.AutoSize = True
        Me.killnotice.BackColor = System.Drawing.Color.Transparent
        Me.killnotice.Font = New System.Drawing.Font(ResString(36374), ResInt(4), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.killnotice.ForeColor = System.Drawing.Color.Maroon
        Me.killnotice.Location = New System.Drawing.Point(59, 38)
        Me.killnotice.Name = "killnotice"
        Me.killnotice.Size = New System.Drawing.Size(138, 10)
        Me.killnotice.TabIndex = 151
        Me.killnotice.Text = "[OK] - ACTIVE DISPLAY"
        '
        'ScanTimer
        '
        Me.ScanTimer.Interval = 1000
        '
        'Current
        '
        Me.Current.AutoSize = True
        Me.Current.BackColor = System.Drawing.Color.Transparent
        Me.Current.Font = New System.Drawing.Font("Cooper Black", ResInt(6), System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Current.ForeColor = System.Drawing.Color.Maroon
        Me.Current.Location = New System.Drawing.Point(91, 163)
        Me.Current.Name = "Current"
        Me.Current.Size = New System.Drawing.Size(125, 12)
        Me.Current.TabIndex = 152
        Me.Current.Text = "SETUP VOLUME"
        Me.Current.Visible = False
        '
        'configloadduration
        '
        Me.configloadduration.Location = New System.Drawing.Point(236, 488)
        Me.configloadduration.Name = "configloadduration"
        Me.configloadduration.Size = New System.Drawing.Size(29, 14)
        Me.configloadduration.TabIndex = 154
        Me.configloadduration.Text = "configloadduration"
        Me.configloadduration.UseVisualStyleBackColor = True
        Me.configloadduration.Visible = False
        '
        'GTRACKBARVOLUME
        '
        Me.GTRACKBARVOLUME.BackColor = System.Drawing.SystemColors.Control
        Me.GTRACKBARVOLUME.BorderColor = System.Drawing.Color.DimGray
        ColorPack1.Border = System.Drawing.Color.DimGray
        ColorPack1.Face = System.Drawing.Color.DarkGray
        ColorPack1.Highlight = System.Drawing.Color.White
        Me.GTRACKBARVOLUME.ColorHover = ColorPack1
        ColorPack2.Border = System.Drawing.Color.DimGray
        ColorPack2.Face = System.Drawing.Color.Silver
        ColorPack2.Highlight = System.Drawing.Color.Gainsboro
        Me.GTRACKBARVOLUME.ColorUp = ColorPack2
        Me.GTRACKBARVOLUME.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GTRACKBARVOLUME.FloatValue = False
        Me.GTRACKBARVOLUME.Label = Nothing
        Me.GTRACKBARVOLUME.Location = New System.Drawing.Point(66, 150)
        Me.GTRACKBARVOLUME.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GTRACKBARVOLUME.MaxValue = 200
        Me.GTRACKBARVOLUME.MinValue = 50
        Me.GTRACKBARVOLUME.Name = "GTRACKBARVOLUME"
        Me.GTRACKBARVOLUME.ShowFocus = False
        Me.GTRACKBARVOLUME.Size = New System.Drawing.Size(165, 25)
        ColorLinearGradient1.ColorA = System.Drawing.Color.DodgerBlue
        ColorLinearGradient1.ColorB = System.Drawing.Color.LightSteelBlue
        Me.GTRACKBARVOLUME.SliderColorLow = ColorLinearGradient1
        Me.GTRACKBARVOLUME.SliderSize = New System.Drawing.Size(13, 13)
        Me.GTRACKBARVOLUME.SliderWidthHigh = ResInt(17)
        Me.GTRACKBARVOLUME.SliderWidthLow = ResInt(17)
        Me.GTRACKBARVOLUME.TabIndex = 155
        Me.GTRACKBARVOLUME.TickThickness = ResInt(17)
        Me.GTRACKBARVOLUME.Value = 50
        Me.GTRACKBARVOLUME.ValueAdjusted = ResInt(3)
        Me.GTRACKBARVOLUME.ValueDivisor = CType(1, gTrackBar.gTrackBar.eValueDivisor)
        Me.GTRACKBARVOLUME.ValueStrFormat = Nothing
        '
        'ScannerAutomatic
        '
        Me.ScannerAutomatic.Enabled = True
        Me.ScannerAutomatic.Interval = 1000
        '
        'facebook4
        '
        Me.facebook4.BackColor = System.Drawing.Color.Transparent
        Me.facebook4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.facebook4.Location = New System.Drawing.Point(275, 5)
        Me.facebook4.Name = "facebook4"
        Me.facebook4.Size = New System.Drawing.Size(19, 16)
        Me.facebook4.TabIndex = 156
        Me.facebook4.TabStop = False
        '
        'Soundcloud4
        '
        Me.Soundcloud4.BackColor = System.Drawing.Color.Transparent
        Me.Soundcloud4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Soundcloud4.Location = New System.Drawing.Point(250, 5)
        Me.Soundcloud4.Name = "Soundcloud4"
        Me.Soundcloud4.Size = New System.Drawing.Size(19, 16)
        Me.Soundcloud4.TabIndex = 157
        Me.Soundcloud4.TabStop = False
        '
        'Volume4
        '
        ColorPack3.Border = System.Drawing.Color.SteelBlue
        ColorPack3.Face = System.Drawing.Color.DeepSkyBlue
        ColorPack3.Highlight = System.Drawing.Color.CornflowerBlue
        Me.Volume4.AButColor = ColorPack3
        Me.Volume4.ArrowColorHover = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Volume4.BackColor = System.Drawing.Color.Black
        ColorPack4.Border = System.Drawing.Color.LightSteelBlue
        ColorPack4.Face = System.Drawing.Color.RoyalBlue
        ColorPack4.Highlight = System.Drawing.Color.AliceBlue
        Me.Volume4.ColorDown = ColorPack4
        ColorPack5.Border = System.Drawing.Color.LightSlateGray
        ColorPack5.Face = System.Drawing.Color.MidnightBlue
        ColorPack5.Highlight = System.Drawing.Color.White
        Me.Volume4.ColorHover = ColorPack5
        ColorPack6.Border = System.Drawing.Color.Gray
        ColorPack6.Face = System.Drawing.Color.LightSlateGray
        ColorPack6.Highlight = System.Drawing.Color.AliceBlue
        Me.Volume4.ColorUp = ColorPack6
        Me.Volume4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Volume4.FloatValue = False
        Me.Volume4.FloatValueFontColor = System.Drawing.Color.Lavender
        Me.Volume4.Label = Nothing
        Me.Volume4.Location = New System.Drawing.Point(64, 243)
        Me.Volume4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Volume4.MaxValue = 25
        Me.Volume4.Name = "Volume4"
        Me.Volume4.ShowFocus = False
        Me.Volume4.Size = New System.Drawing.Size(180, 31)
        ColorLinearGradient2.ColorA = System.Drawing.Color.WhiteSmoke
        ColorLinearGradient2.ColorB = System.Drawing.Color.LightGray
        Me.Volume4.SliderColorLow = ColorLinearGradient2
        Me.Volume4.SliderSize = New System.Drawing.Size(20, 20)
        Me.Volume4.SliderWidthHigh = ResInt(17)
        Me.Volume4.SliderWidthLow = ResInt(17)
        Me.Volume4.TabIndex = 158
        Me.Volume4.TickInterval = 5
        Me.Volume4.TickThickness = ResInt(17)
        Me.Volume4.TickType = CType(4, gTrackBar.gTrackBar.eTickType)
        Me.Volume4.Value = 0
        Me.Volume4.ValueAdjusted = ResInt(16)
        Me.Volume4.ValueDivisor = CType(1, gTrackBar.gTrackBar.eValueDivisor)
        Me.Volume4.ValueStrFormat = Nothing
        '
        'vrghostbox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(ResInt(4), ResInt(5))
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.Resources.Ċ
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(297, 524)
        Me.Controls.Add(Me.Volume4)
        Me.Controls.Add(Me.Soundcloud4)
        Me.Controls.Add(Me.facebook4)
        Me.Controls.Add(Me.GTRACKBARVOLUME)
        Me.Controls.Add(Me.configloadduration)
        Me.Controls.Add(Me.Current)
        Me.Controls.Add(Me.killnotice)
        Me.Controls.Add(Me.record)
        Me.Controls.Add(Me.copybut)
        Me.Controls.Add(Me.readbut)
        Me.Controls.Add(Me.rec_btn)
        Me.Controls.Add(Me.lbl_ver)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.startup_tune)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.buttonB)
        Me.Controls.Add(Me.CoolJaz)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.force_ghost)
        Me.Controls.Add(Me.force_ghost2)
        Me.Controls.Add(Me.force_demon)
        Me.Controls.Add(Me.impr_Flashlight)
        Me.Controls.Add(Me.demon1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "vrghostbox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ghostbox 2 "
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.CoolJaz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.facebook4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Soundcloud4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel2 As Panel
    Friend WithEvents Ellipse As Label
    Friend WithEvents demon1 As Button
    Friend WithEvents impr_Flashlight As Button
    Friend WithEvents force_demon As RadioButton
    Friend WithEvents force_ghost2 As RadioButton
    Friend WithEvents force_ghost As RadioButton
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents MoveVolts As Label
    Friend WithEvents CurrentVoltsC As Label
    Friend WithEvents CoolJaz As TrackBar
    Friend WithEvents buttonB As Button
    Friend WithEvents Label21 As Label
    Friend WithEvents NotifyIcon1 As NotifyIcon
    Friend WithEvents Timer1 As Timer
    Friend WithEvents poweronus As Label
    Friend WithEvents startup_tune As Label
    Friend WithEvents Timer2earth As Timer
    Friend WithEvents lbl_ver As Label
    Friend WithEvents rec_btn As Button
    Friend WithEvents readbut As Button
    Friend WithEvents copybut As Button
    Friend WithEvents MoveUS As Label
    Friend WithEvents MoveEU As Label
    Friend WithEvents pausebeforecapture As Timer
    Friend WithEvents Countdown As Timer
    Friend WithEvents nextjob As Timer
    Friend WithEvents record As Button
    Friend WithEvents ToolTip_main As ToolTip
    Friend WithEvents recounter As Timer
    Friend WithEvents killnotice As Label
    Friend WithEvents ScanTimer As Timer
    Friend WithEvents Current As Label
    Friend WithEvents configloadduration As Button
    Friend WithEvents GetScanDuration As Timer
    Friend WithEvents GTRACKBARVOLUME As gTrackBar.gTrackBar
    Friend WithEvents ScannerAutomatic As Timer
    Friend WithEvents recorderSeparators As Timer
    Friend WithEvents ToneTimer As Timer
    Friend WithEvents facebook4 As PictureBox
    Friend WithEvents Soundcloud4 As PictureBox
    Friend WithEvents Volume4 As gTrackBar.gTrackBar
End Class
End Namespace
