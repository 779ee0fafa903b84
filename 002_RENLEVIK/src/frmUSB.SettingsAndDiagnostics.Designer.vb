Namespace RENLEVIK
Partial Class frmUSB
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeSettingsAndDiagnostics()

        Me.GroupBox21.Controls.Add(Me.SWitout)
        Me.GroupBox21.Controls.Add(Me.Label94)
        Me.GroupBox21.Controls.Add(Me.Label75)
        Me.GroupBox21.Controls.Add(Me.basespeed)
        Me.GroupBox21.Controls.Add(Me.Label14)
        Me.GroupBox21.Controls.Add(Me.Label71)
        Me.GroupBox21.Controls.Add(Me.rawrpm)
        Me.GroupBox21.Controls.Add(Me.Label15)
        Me.GroupBox21.Controls.Add(Me.datacalc)
        Me.GroupBox21.Controls.Add(Me.XssFreq)
        Me.GroupBox21.Controls.Add(Me.TextBox1)
        Me.GroupBox21.Controls.Add(Me.Label27)
        Me.GroupBox21.Controls.Add(Me.X_Speed)
        Me.GroupBox21.Controls.Add(Me.xddscalc)
        Me.GroupBox21.Controls.Add(Me.Label30)
        Me.GroupBox21.Controls.Add(Me.CommandNumber)
        Me.GroupBox21.Controls.Add(Me.XssFreqRAW)
        Me.GroupBox21.Controls.Add(Me.Label31)
        Me.GroupBox21.Controls.Add(Me.Label45)
        Me.GroupBox21.Controls.Add(Me.Label47)
        Me.GroupBox21.Controls.Add(Me.xpulses)
        Me.GroupBox21.Controls.Add(Me.Label17)
        Me.GroupBox21.Controls.Add(Me.TextBox4)
        Me.GroupBox21.Controls.Add(Me.Y_speed)
        Me.GroupBox21.Controls.Add(Me.Label50)
        Me.GroupBox21.Controls.Add(Me.YssFreqRAW)
        Me.GroupBox21.Controls.Add(Me.Label16)
        Me.GroupBox21.Controls.Add(Me.ypulses)
        Me.GroupBox21.Controls.Add(Me.Label18)
        Me.GroupBox21.Controls.Add(Me.YssFreq)
        Me.GroupBox21.Controls.Add(Me.yddscalc)
        Me.GroupBox21.Controls.Add(Me.Label28)
        Me.GroupBox21.Controls.Add(Me.Label49)
        Me.GroupBox21.Cursor = System.Windows.Forms.Cursors.Cross
        Me.GroupBox21.ForeColor = System.Drawing.Color.Black
        Me.GroupBox21.Location = New System.Drawing.Point(331, 203)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(548, 215)
        Me.GroupBox21.TabIndex = 0
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Diagnostics -  This has been included for support reasons"
        '
        'doeachrun
        '
        Me.doeachrun.AutoSize = True
        Me.doeachrun.Location = New System.Drawing.Point(334, 197)
        Me.doeachrun.Name = "doeachrun"
        Me.doeachrun.Size = New System.Drawing.Size(91, 17)
        Me.doeachrun.TabIndex = 22
        Me.doeachrun.Text = "Do Each Run"
        Me.doeachrun.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(23, 165)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(91, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Fram Buffer count"
        '
        'Framcount
        '
        Me.Framcount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Framcount.Location = New System.Drawing.Point(23, 181)
        Me.Framcount.Name = "Framcount"
        Me.Framcount.Size = New System.Drawing.Size(94, 20)
        Me.Framcount.TabIndex = 0
        Me.Framcount.TabStop = False
        '
        'ResetEE
        '
        Me.ResetEE.ForeColor = System.Drawing.Color.Black
        Me.ResetEE.Location = New System.Drawing.Point(330, 164)
        Me.ResetEE.Name = "ResetEE"
        Me.ResetEE.Size = New System.Drawing.Size(95, 29)
        Me.ResetEE.TabIndex = 21
        Me.ResetEE.TabStop = False
        Me.ResetEE.Text = "Reset Flash"
        Me.ResetEE.UseVisualStyleBackColor = True
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(125, 165)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(62, 13)
        Me.Label95.TabIndex = 0
        Me.Label95.Text = "Fram sector"
        '
        'FramSector
        '
        Me.FramSector.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FramSector.Location = New System.Drawing.Point(125, 181)
        Me.FramSector.Name = "FramSector"
        Me.FramSector.Size = New System.Drawing.Size(94, 20)
        Me.FramSector.TabIndex = 0
        Me.FramSector.TabStop = False
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label89.Location = New System.Drawing.Point(227, 165)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(75, 13)
        Me.Label89.TabIndex = 0
        Me.Label89.Text = "Buffer Counter"
        '
        'SWitout
        '
        Me.SWitout.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SWitout.Enabled = False
        Me.SWitout.Location = New System.Drawing.Point(429, 181)
        Me.SWitout.Name = "SWitout"
        Me.SWitout.Size = New System.Drawing.Size(96, 20)
        Me.SWitout.TabIndex = 0
        Me.SWitout.TabStop = False
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label94.Location = New System.Drawing.Point(429, 165)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(59, 13)
        Me.Label94.TabIndex = 0
        Me.Label94.Text = "Switch Out"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label75.Location = New System.Drawing.Point(429, 118)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(84, 13)
        Me.Label75.TabIndex = 0
        Me.Label75.Text = "Calculated RPM"
        '
        'basespeed
        '
        Me.basespeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.basespeed.Enabled = False
        Me.basespeed.Location = New System.Drawing.Point(227, 137)
        Me.basespeed.Name = "basespeed"
        Me.basespeed.Size = New System.Drawing.Size(96, 20)
        Me.basespeed.TabIndex = 0
        Me.basespeed.TabStop = False
        Me.basespeed.Text = "10"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(227, 118)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Base Speed"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label71.Location = New System.Drawing.Point(23, 118)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(107, 13)
        Me.Label71.TabIndex = 0
        Me.Label71.Text = "Raw RPM Feedback"
        '
        'rawrpm
        '
        Me.rawrpm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rawrpm.Enabled = False
        Me.rawrpm.Location = New System.Drawing.Point(23, 137)
        Me.rawrpm.Name = "rawrpm"
        Me.rawrpm.Size = New System.Drawing.Size(96, 20)
        Me.rawrpm.TabIndex = 0
        Me.rawrpm.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(329, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(94, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Feeder Motor Freq"
        '
        'datacalc
        '
        Me.datacalc.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.datacalc.Enabled = False
        Me.datacalc.Location = New System.Drawing.Point(23, 42)
        Me.datacalc.Name = "datacalc"
        Me.datacalc.Size = New System.Drawing.Size(96, 20)
        Me.datacalc.TabIndex = 0
        Me.datacalc.TabStop = False
        '
        'XssFreq
        '
        Me.XssFreq.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.XssFreq.Enabled = False
        Me.XssFreq.Location = New System.Drawing.Point(429, 42)
        Me.XssFreq.Name = "XssFreq"
        Me.XssFreq.Size = New System.Drawing.Size(96, 20)
        Me.XssFreq.TabIndex = 0
        Me.XssFreq.TabStop = False
        Me.XssFreq.Text = "10000"
        '
        'TextBox1
        '
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(23, 84)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(96, 20)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.TabStop = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(429, 24)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(27, 13)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "FFD"
        '
        'X_Speed
        '
        Me.X_Speed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.X_Speed.Enabled = False
        Me.X_Speed.Location = New System.Drawing.Point(329, 42)
        Me.X_Speed.Name = "X_Speed"
        Me.X_Speed.Size = New System.Drawing.Size(96, 20)
        Me.X_Speed.TabIndex = 0
        Me.X_Speed.TabStop = False
        Me.X_Speed.Text = "10000"
        '
        'xddscalc
        '
        Me.xddscalc.Enabled = False
        Me.xddscalc.Location = New System.Drawing.Point(329, 84)
        Me.xddscalc.Name = "xddscalc"
        Me.xddscalc.Size = New System.Drawing.Size(96, 20)
        Me.xddscalc.TabIndex = 0
        Me.xddscalc.TabStop = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(23, 24)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(42, 13)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "DB Out"
        '
        'CommandNumber
        '
        Me.CommandNumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CommandNumber.Enabled = False
        Me.CommandNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandNumber.Location = New System.Drawing.Point(227, 181)
        Me.CommandNumber.Name = "CommandNumber"
        Me.CommandNumber.Size = New System.Drawing.Size(96, 20)
        Me.CommandNumber.TabIndex = 0
        Me.CommandNumber.TabStop = False
        Me.CommandNumber.Text = "0"
        '
        'XssFreqRAW
        '
        Me.XssFreqRAW.Enabled = False
        Me.XssFreqRAW.Location = New System.Drawing.Point(429, 84)
        Me.XssFreqRAW.Name = "XssFreqRAW"
        Me.XssFreqRAW.Size = New System.Drawing.Size(96, 20)
        Me.XssFreqRAW.TabIndex = 0
        Me.XssFreqRAW.TabStop = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(23, 67)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(43, 13)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "DD Out"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label45.Location = New System.Drawing.Point(329, 67)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(75, 13)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "FFQ Raw LSB"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label47.Location = New System.Drawing.Point(429, 67)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(83, 13)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "FDFQ Raw LSB"
        '
        'xpulses
        '
        Me.xpulses.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.xpulses.Enabled = False
        Me.xpulses.Location = New System.Drawing.Point(329, 137)
        Me.xpulses.Name = "xpulses"
        Me.xpulses.Size = New System.Drawing.Size(96, 20)
        Me.xpulses.TabIndex = 0
        Me.xpulses.TabStop = False
        Me.xpulses.Text = "1000"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(329, 118)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(27, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "FCP"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TextBox4.Enabled = False
        Me.TextBox4.Location = New System.Drawing.Point(429, 137)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(96, 20)
        Me.TextBox4.TabIndex = 0
        Me.TextBox4.TabStop = False
        '
        'Y_speed
        '
        Me.Y_speed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Y_speed.Enabled = False
        Me.Y_speed.Location = New System.Drawing.Point(125, 42)
        Me.Y_speed.Name = "Y_speed"
        Me.Y_speed.Size = New System.Drawing.Size(96, 20)
        Me.Y_speed.TabIndex = 0
        Me.Y_speed.TabStop = False
        Me.Y_speed.Text = "10000"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label50.Location = New System.Drawing.Point(125, 67)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(76, 13)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "BFQ Raw LSB"
        '
        'YssFreqRAW
        '
        Me.YssFreqRAW.Enabled = False
        Me.YssFreqRAW.Location = New System.Drawing.Point(227, 84)
        Me.YssFreqRAW.Name = "YssFreqRAW"
        Me.YssFreqRAW.Size = New System.Drawing.Size(96, 20)
        Me.YssFreqRAW.TabIndex = 0
        Me.YssFreqRAW.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(125, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(94, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Bobbin Motor Freq"
        '
        'ypulses
        '
        Me.ypulses.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ypulses.Enabled = False
        Me.ypulses.Location = New System.Drawing.Point(125, 137)
        Me.ypulses.Name = "ypulses"
        Me.ypulses.Size = New System.Drawing.Size(96, 20)
        Me.ypulses.TabIndex = 0
        Me.ypulses.TabStop = False
        Me.ypulses.Text = "1000"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(131, 118)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(28, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "BCP"
        '
        'YssFreq
        '
        Me.YssFreq.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.YssFreq.Enabled = False
        Me.YssFreq.Location = New System.Drawing.Point(227, 42)
        Me.YssFreq.Name = "YssFreq"
        Me.YssFreq.Size = New System.Drawing.Size(96, 20)
        Me.YssFreq.TabIndex = 0
        Me.YssFreq.TabStop = False
        Me.YssFreq.Text = "10000"
        '
        'yddscalc
        '
        Me.yddscalc.Enabled = False
        Me.yddscalc.Location = New System.Drawing.Point(125, 84)
        Me.yddscalc.Name = "yddscalc"
        Me.yddscalc.Size = New System.Drawing.Size(96, 20)
        Me.yddscalc.TabIndex = 0
        Me.yddscalc.TabStop = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(227, 24)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(28, 13)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "FBD"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label49.Location = New System.Drawing.Point(227, 67)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(84, 13)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "BDFQ Raw LSB"
        '
        'GroupBox20
        '
        Me.GroupBox20.BackColor = System.Drawing.Color.White
        Me.GroupBox20.Controls.Add(Me.InvertEnableLine)
        Me.GroupBox20.Controls.Add(Me.Label318)
        Me.GroupBox20.Controls.Add(Me.Label317)
        Me.GroupBox20.Controls.Add(Me.bobbinresDEGREE)
        Me.GroupBox20.Controls.Add(Me.bobbinres)
        Me.GroupBox20.Controls.Add(Me.Label316)
        Me.GroupBox20.Controls.Add(Me.WireMotorPPmm)
        Me.GroupBox20.Controls.Add(Me.Label299)
        Me.GroupBox20.Controls.Add(Me.Label301)
        Me.GroupBox20.Controls.Add(Me.WireMotorResolution)
        Me.GroupBox20.Controls.Add(Me.Label302)
        Me.GroupBox20.Controls.Add(Me.AxisTHREE)
        Me.GroupBox20.Controls.Add(Me.SafetyhoodINSTALLED)
        Me.GroupBox20.Controls.Add(Me.FEEDERspeedmultiplier)
        Me.GroupBox20.Controls.Add(Me.Label248)
        Me.GroupBox20.Controls.Add(Me.Label104)
        Me.GroupBox20.Controls.Add(Me.CheckPauseCommand)
        Me.GroupBox20.Controls.Add(Me.Label99)
        Me.GroupBox20.Controls.Add(Me.CommandPause)
        Me.GroupBox20.Controls.Add(Me.Label103)
        Me.GroupBox20.Controls.Add(Me.enabletimeout)
        Me.GroupBox20.Controls.Add(Me.Label69)
        Me.GroupBox20.Controls.Add(Me.CDtimeout)
        Me.GroupBox20.Controls.Add(Me.Label24)
        Me.GroupBox20.Controls.Add(Me.pauseboundary)
        Me.GroupBox20.Controls.Add(Me.Label164)
        Me.GroupBox20.Controls.Add(Me.Button26)
        Me.GroupBox20.Controls.Add(Me.ReverseFeeder)
        Me.GroupBox20.Controls.Add(Me.Reversebobbin)
        Me.GroupBox20.Controls.Add(Me.MotorConfig)
        Me.GroupBox20.Controls.Add(Me.Label85)
        Me.GroupBox20.Controls.Add(Me.Button34)
        Me.GroupBox20.Controls.Add(Me.Label68)
        Me.GroupBox20.Controls.Add(Me.ComboBox2)
        Me.GroupBox20.Controls.Add(Me.Label78)
        Me.GroupBox20.Controls.Add(Me.Label11)
        Me.GroupBox20.Controls.Add(Me.esinstalled)
        Me.GroupBox20.Controls.Add(Me.limitinstalled)
        Me.GroupBox20.Controls.Add(Me.Button27)
        Me.GroupBox20.Controls.Add(Me.ballscrewpitch)
        Me.GroupBox20.Controls.Add(Me.Label74)
        Me.GroupBox20.Controls.Add(Me.FeederStepsPerRev)
        Me.GroupBox20.Controls.Add(Me.Label73)
        Me.GroupBox20.Controls.Add(Me.speedmultiplier)
        Me.GroupBox20.Controls.Add(Me.Label10)
        Me.GroupBox20.Controls.Add(Me.stepsrev)
        Me.GroupBox20.Controls.Add(Me.Label19)
        Me.GroupBox20.Controls.Add(Me.stepmm)
        Me.GroupBox20.Controls.Add(Me.Label37)
        Me.GroupBox20.ForeColor = System.Drawing.Color.Black
        Me.GroupBox20.Location = New System.Drawing.Point(16, 41)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(863, 152)
        Me.GroupBox20.TabIndex = 0
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Settings"
        '
        'InvertEnableLine
        '
        Me.InvertEnableLine.AutoSize = True
        Me.InvertEnableLine.BackColor = System.Drawing.Color.Transparent
        Me.InvertEnableLine.Location = New System.Drawing.Point(568, 102)
        Me.InvertEnableLine.Name = "InvertEnableLine"
        Me.InvertEnableLine.Size = New System.Drawing.Size(112, 17)
        Me.InvertEnableLine.TabIndex = 242
        Me.InvertEnableLine.TabStop = False
        Me.InvertEnableLine.Text = "Invert Enable Line"
        Me.InvertEnableLine.UseVisualStyleBackColor = False
        '
        'Label318
        '
        Me.Label318.AutoSize = True
        Me.Label318.BackColor = System.Drawing.Color.Transparent
        Me.Label318.Location = New System.Drawing.Point(391, 83)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(27, 13)
        Me.Label318.TabIndex = 241
        Me.Label318.Text = "Deg"
        '
        'Label317
        '
        Me.Label317.AutoSize = True
        Me.Label317.BackColor = System.Drawing.Color.Transparent
        Me.Label317.Location = New System.Drawing.Point(309, 84)
        Me.Label317.Name = "Label317"
        Me.Label317.Size = New System.Drawing.Size(27, 13)
        Me.Label317.TabIndex = 240
        Me.Label317.Text = "Rev"
        '
        'bobbinresDEGREE
        '
        Me.bobbinresDEGREE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bobbinresDEGREE.Enabled = False
        Me.bobbinresDEGREE.Location = New System.Drawing.Point(339, 77)
        Me.bobbinresDEGREE.Name = "bobbinresDEGREE"
        Me.bobbinresDEGREE.Size = New System.Drawing.Size(50, 20)
        Me.bobbinresDEGREE.TabIndex = 239
        Me.bobbinresDEGREE.TabStop = False
        Me.bobbinresDEGREE.Text = "0.00250"
        '
        'bobbinres
        '
        Me.bobbinres.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bobbinres.Enabled = False
        Me.bobbinres.Location = New System.Drawing.Point(257, 77)
        Me.bobbinres.Name = "bobbinres"
        Me.bobbinres.Size = New System.Drawing.Size(50, 20)
        Me.bobbinres.TabIndex = 238
        Me.bobbinres.TabStop = False
        Me.bobbinres.Text = "0.00250"
        '
        'Label316
        '
        Me.Label316.AutoSize = True
        Me.Label316.BackColor = System.Drawing.Color.Transparent
        Me.Label316.Location = New System.Drawing.Point(201, 88)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(57, 13)
        Me.Label316.TabIndex = 237
        Me.Label316.Text = "Resolution"
        '
        'WireMotorPPmm
        '
        Me.WireMotorPPmm.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.WireMotorPPmm.Location = New System.Drawing.Point(118, 29)
        Me.WireMotorPPmm.Name = "WireMotorPPmm"
        Me.WireMotorPPmm.Size = New System.Drawing.Size(95, 20)
        Me.WireMotorPPmm.TabIndex = 227
        Me.WireMotorPPmm.TabStop = False
        Me.WireMotorPPmm.Text = "80"
        '
        'Label299
        '
        Me.Label299.AutoSize = True
        Me.Label299.BackColor = System.Drawing.Color.Transparent
        Me.Label299.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label299.Location = New System.Drawing.Point(59, 36)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(37, 13)
        Me.Label299.TabIndex = 226
        Me.Label299.Text = "PPmm"
        '
        'Label301
        '
        Me.Label301.AutoSize = True
        Me.Label301.BackColor = System.Drawing.Color.Transparent
        Me.Label301.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label301.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label301.Location = New System.Drawing.Point(100, 10)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(128, 16)
        Me.Label301.TabIndex = 225
        Me.Label301.Text = "Wire Guide Motor"
        '
        'WireMotorResolution
        '
        Me.WireMotorResolution.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.WireMotorResolution.Enabled = False
        Me.WireMotorResolution.Location = New System.Drawing.Point(118, 51)
        Me.WireMotorResolution.Name = "WireMotorResolution"
        Me.WireMotorResolution.Size = New System.Drawing.Size(95, 20)
        Me.WireMotorResolution.TabIndex = 224
        Me.WireMotorResolution.TabStop = False
        Me.WireMotorResolution.Text = "0.0125"
        '
        'Label302
        '
        Me.Label302.AutoSize = True
        Me.Label302.BackColor = System.Drawing.Color.Transparent
        Me.Label302.Location = New System.Drawing.Point(59, 58)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(57, 13)
        Me.Label302.TabIndex = 223
        Me.Label302.Text = "Resolution"
        '
        'AxisTHREE
        '
        Me.AxisTHREE.AutoSize = True
        Me.AxisTHREE.BackColor = System.Drawing.Color.Transparent
        Me.AxisTHREE.Location = New System.Drawing.Point(714, 99)
        Me.AxisTHREE.Name = "AxisTHREE"
        Me.AxisTHREE.Size = New System.Drawing.Size(105, 17)
        Me.AxisTHREE.TabIndex = 222
        Me.AxisTHREE.TabStop = False
        Me.AxisTHREE.Text = "3rd Axis Installed"
        Me.AxisTHREE.UseVisualStyleBackColor = False
        '
        'SafetyhoodINSTALLED
        '
        Me.SafetyhoodINSTALLED.AutoSize = True
        Me.SafetyhoodINSTALLED.BackColor = System.Drawing.Color.Transparent
        Me.SafetyhoodINSTALLED.Location = New System.Drawing.Point(714, 82)
        Me.SafetyhoodINSTALLED.Name = "SafetyhoodINSTALLED"
        Me.SafetyhoodINSTALLED.Size = New System.Drawing.Size(127, 17)
        Me.SafetyhoodINSTALLED.TabIndex = 221
        Me.SafetyhoodINSTALLED.TabStop = False
        Me.SafetyhoodINSTALLED.Text = "Safety Hood Installed"
        Me.SafetyhoodINSTALLED.UseVisualStyleBackColor = False
        '
        'FEEDERspeedmultiplier
        '
        Me.FEEDERspeedmultiplier.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FEEDERspeedmultiplier.Enabled = False
        Me.FEEDERspeedmultiplier.Location = New System.Drawing.Point(454, 29)
        Me.FEEDERspeedmultiplier.Name = "FEEDERspeedmultiplier"
        Me.FEEDERspeedmultiplier.Size = New System.Drawing.Size(95, 20)
        Me.FEEDERspeedmultiplier.TabIndex = 220
        Me.FEEDERspeedmultiplier.TabStop = False
        Me.FEEDERspeedmultiplier.Text = "33.333333334"
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.BackColor = System.Drawing.Color.Transparent
        Me.Label248.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label248.Location = New System.Drawing.Point(395, 36)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(57, 13)
        Me.Label248.TabIndex = 219
        Me.Label248.Text = "Frequency"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.BackColor = System.Drawing.Color.Transparent
        Me.Label104.Location = New System.Drawing.Point(349, 138)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(23, 13)
        Me.Label104.TabIndex = 218
        Me.Label104.Text = "mm"
        '
        'CheckPauseCommand
        '
        Me.CheckPauseCommand.AutoSize = True
        Me.CheckPauseCommand.BackColor = System.Drawing.Color.Transparent
        Me.CheckPauseCommand.Checked = True
        Me.CheckPauseCommand.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckPauseCommand.Location = New System.Drawing.Point(567, 59)
        Me.CheckPauseCommand.Name = "CheckPauseCommand"
        Me.CheckPauseCommand.Size = New System.Drawing.Size(142, 17)
        Me.CheckPauseCommand.TabIndex = 12
        Me.CheckPauseCommand.TabStop = False
        Me.CheckPauseCommand.Text = "Enable Command Pause"
        Me.CheckPauseCommand.UseVisualStyleBackColor = False
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.BackColor = System.Drawing.Color.Transparent
        Me.Label99.Location = New System.Drawing.Point(646, 86)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(56, 13)
        Me.Label99.TabIndex = 0
        Me.Label99.Text = "Mseconds"
        '
        'CommandPause
        '
        Me.CommandPause.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CommandPause.Location = New System.Drawing.Point(607, 79)
        Me.CommandPause.Name = "CommandPause"
        Me.CommandPause.Size = New System.Drawing.Size(33, 20)
        Me.CommandPause.TabIndex = 13
        Me.CommandPause.TabStop = False
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.BackColor = System.Drawing.Color.Transparent
        Me.Label103.Location = New System.Drawing.Point(567, 86)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(37, 13)
        Me.Label103.TabIndex = 0
        Me.Label103.Text = "Pause"
        '
        'enabletimeout
        '
        Me.enabletimeout.AutoSize = True
        Me.enabletimeout.BackColor = System.Drawing.Color.Transparent
        Me.enabletimeout.Location = New System.Drawing.Point(567, 12)
        Me.enabletimeout.Name = "enabletimeout"
        Me.enabletimeout.Size = New System.Drawing.Size(124, 17)
        Me.enabletimeout.TabIndex = 10
        Me.enabletimeout.TabStop = False
        Me.enabletimeout.Text = "Enable Timeout Alert"
        Me.enabletimeout.UseVisualStyleBackColor = False
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Location = New System.Drawing.Point(657, 34)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(47, 13)
        Me.Label69.TabIndex = 0
        Me.Label69.Text = "seconds"
        '
        'CDtimeout
        '
        Me.CDtimeout.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CDtimeout.Location = New System.Drawing.Point(615, 27)
        Me.CDtimeout.Name = "CDtimeout"
        Me.CDtimeout.Size = New System.Drawing.Size(39, 20)
        Me.CDtimeout.TabIndex = 11
        Me.CDtimeout.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(567, 34)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(45, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Timeout"
        '
        'pauseboundary
        '
        Me.pauseboundary.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pauseboundary.Location = New System.Drawing.Point(289, 131)
        Me.pauseboundary.Name = "pauseboundary"
        Me.pauseboundary.Size = New System.Drawing.Size(58, 20)
        Me.pauseboundary.TabIndex = 15
        Me.pauseboundary.TabStop = False
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.BackColor = System.Drawing.Color.Transparent
        Me.Label164.Location = New System.Drawing.Point(199, 133)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(85, 13)
        Me.Label164.TabIndex = 208
        Me.Label164.Text = "Pause Boundary"
        '
        'Button26
        '
        Me.Button26.BackColor = System.Drawing.Color.SteelBlue
        Me.Button26.ForeColor = System.Drawing.Color.White
        Me.Button26.Location = New System.Drawing.Point(24, 89)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(158, 32)
        Me.Button26.TabIndex = 3
        Me.Button26.TabStop = False
        Me.Button26.Text = "Choose Machine"
        Me.Button26.UseVisualStyleBackColor = False
        '
        'ReverseFeeder
        '
        Me.ReverseFeeder.AutoSize = True
        Me.ReverseFeeder.BackColor = System.Drawing.Color.Transparent
        Me.ReverseFeeder.Location = New System.Drawing.Point(714, 65)
        Me.ReverseFeeder.Name = "ReverseFeeder"
        Me.ReverseFeeder.Size = New System.Drawing.Size(132, 17)
        Me.ReverseFeeder.TabIndex = 19
        Me.ReverseFeeder.TabStop = False
        Me.ReverseFeeder.Text = "Reverse Feeder Motor"
        Me.ReverseFeeder.UseVisualStyleBackColor = False
        '
        'Reversebobbin
        '
        Me.Reversebobbin.AutoSize = True
        Me.Reversebobbin.BackColor = System.Drawing.Color.Transparent
        Me.Reversebobbin.Location = New System.Drawing.Point(714, 48)
        Me.Reversebobbin.Name = "Reversebobbin"
        Me.Reversebobbin.Size = New System.Drawing.Size(132, 17)
        Me.Reversebobbin.TabIndex = 18
        Me.Reversebobbin.TabStop = False
        Me.Reversebobbin.Text = "Reverse Bobbin Motor"
        Me.Reversebobbin.UseVisualStyleBackColor = False
        '
        'MotorConfig
        '
        Me.MotorConfig.AutoSize = True
        Me.MotorConfig.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.MotorConfig.ForeColor = System.Drawing.Color.Yellow
        Me.MotorConfig.Location = New System.Drawing.Point(92, 75)
        Me.MotorConfig.Name = "MotorConfig"
        Me.MotorConfig.Size = New System.Drawing.Size(0, 13)
        Me.MotorConfig.TabIndex = 190
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Location = New System.Drawing.Point(10, 75)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(77, 13)
        Me.Label85.TabIndex = 0
        Me.Label85.Text = "Current Config:"
        '
        'Button34
        '
        Me.Button34.BackColor = System.Drawing.Color.SteelBlue
        Me.Button34.ForeColor = System.Drawing.Color.White
        Me.Button34.Location = New System.Drawing.Point(24, 121)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(158, 31)
        Me.Button34.TabIndex = 4
        Me.Button34.TabStop = False
        Me.Button34.Text = "Backup"
        Me.Button34.UseVisualStyleBackColor = False
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Location = New System.Drawing.Point(391, 129)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(97, 13)
        Me.Label68.TabIndex = 0
        Me.Label68.Text = "Set Default Startup"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(489, 122)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(262, 21)
        Me.ComboBox2.TabIndex = 14
        Me.ComboBox2.TabStop = False
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label78.Location = New System.Drawing.Point(450, 10)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(101, 16)
        Me.Label78.TabIndex = 0
        Me.Label78.Text = "Feeder Motor"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(287, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 16)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Bobbin Motor"
        '
        'esinstalled
        '
        Me.esinstalled.AutoSize = True
        Me.esinstalled.BackColor = System.Drawing.Color.Transparent
        Me.esinstalled.Location = New System.Drawing.Point(714, 31)
        Me.esinstalled.Name = "esinstalled"
        Me.esinstalled.Size = New System.Drawing.Size(146, 17)
        Me.esinstalled.TabIndex = 17
        Me.esinstalled.TabStop = False
        Me.esinstalled.Text = "Emergency Stop Installed"
        Me.esinstalled.UseVisualStyleBackColor = False
        '
        'limitinstalled
        '
        Me.limitinstalled.AutoSize = True
        Me.limitinstalled.BackColor = System.Drawing.Color.Transparent
        Me.limitinstalled.Location = New System.Drawing.Point(714, 14)
        Me.limitinstalled.Name = "limitinstalled"
        Me.limitinstalled.Size = New System.Drawing.Size(135, 17)
        Me.limitinstalled.TabIndex = 16
        Me.limitinstalled.TabStop = False
        Me.limitinstalled.Text = "Limit Switches Installed"
        Me.limitinstalled.UseVisualStyleBackColor = False
        '
        'Button27
        '
        Me.Button27.BackColor = System.Drawing.Color.SteelBlue
        Me.Button27.ForeColor = System.Drawing.Color.White
        Me.Button27.Location = New System.Drawing.Point(759, 113)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(98, 33)
        Me.Button27.TabIndex = 20
        Me.Button27.TabStop = False
        Me.Button27.Text = "Save"
        Me.Button27.UseVisualStyleBackColor = False
        '
        'ballscrewpitch
        '
        Me.ballscrewpitch.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ballscrewpitch.Location = New System.Drawing.Point(454, 95)
        Me.ballscrewpitch.Name = "ballscrewpitch"
        Me.ballscrewpitch.Size = New System.Drawing.Size(95, 20)
        Me.ballscrewpitch.TabIndex = 9
        Me.ballscrewpitch.TabStop = False
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Location = New System.Drawing.Point(424, 102)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(28, 13)
        Me.Label74.TabIndex = 0
        Me.Label74.Text = "BSP"
        '
        'FeederStepsPerRev
        '
        Me.FeederStepsPerRev.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.FeederStepsPerRev.Location = New System.Drawing.Point(454, 73)
        Me.FeederStepsPerRev.Name = "FeederStepsPerRev"
        Me.FeederStepsPerRev.Size = New System.Drawing.Size(95, 20)
        Me.FeederStepsPerRev.TabIndex = 8
        Me.FeederStepsPerRev.TabStop = False
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Location = New System.Drawing.Point(417, 80)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(35, 13)
        Me.Label73.TabIndex = 0
        Me.Label73.Text = "SPFR"
        '
        'speedmultiplier
        '
        Me.speedmultiplier.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.speedmultiplier.Enabled = False
        Me.speedmultiplier.Location = New System.Drawing.Point(289, 31)
        Me.speedmultiplier.Name = "speedmultiplier"
        Me.speedmultiplier.Size = New System.Drawing.Size(95, 20)
        Me.speedmultiplier.TabIndex = 0
        Me.speedmultiplier.TabStop = False
        Me.speedmultiplier.Text = "33.333333334"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(227, 38)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Frequency"
        '
        'stepsrev
        '
        Me.stepsrev.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.stepsrev.Location = New System.Drawing.Point(289, 53)
        Me.stepsrev.Name = "stepsrev"
        Me.stepsrev.Size = New System.Drawing.Size(95, 20)
        Me.stepsrev.TabIndex = 5
        Me.stepsrev.TabStop = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(248, 60)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(36, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "SPBR"
        '
        'stepmm
        '
        Me.stepmm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.stepmm.Enabled = False
        Me.stepmm.Location = New System.Drawing.Point(454, 51)
        Me.stepmm.Name = "stepmm"
        Me.stepmm.Size = New System.Drawing.Size(95, 20)
        Me.stepmm.TabIndex = 0
        Me.stepmm.TabStop = False
        Me.stepmm.Text = "0.00250"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Location = New System.Drawing.Point(395, 58)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(57, 13)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "Resolution"
        '
        'RawDDS
        '
        Me.RawDDS.AutoSize = True
        Me.RawDDS.Checked = True
        Me.RawDDS.Location = New System.Drawing.Point(101, 147)
        Me.RawDDS.Name = "RawDDS"
        Me.RawDDS.Size = New System.Drawing.Size(116, 17)
        Me.RawDDS.TabIndex = 0
        Me.RawDDS.TabStop = True
        Me.RawDDS.Text = "Send Raw DDS 50"
        Me.RawDDS.UseVisualStyleBackColor = True
        Me.RawDDS.Visible = False
        '
        'keepalive
        '
        Me.keepalive.AutoSize = True
        Me.keepalive.Location = New System.Drawing.Point(90, 220)
        Me.keepalive.Name = "keepalive"
        Me.keepalive.Size = New System.Drawing.Size(77, 17)
        Me.keepalive.TabIndex = 0
        Me.keepalive.Text = "Keep Alive"
        Me.keepalive.UseVisualStyleBackColor = True
        Me.keepalive.Visible = False
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.Black
        Me.TabPage5.Controls.Add(Me.GroupBox29)
        Me.TabPage5.Controls.Add(Me.MDPANEL)
        Me.TabPage5.ForeColor = System.Drawing.Color.Black
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(1405, 544)
        Me.TabPage5.TabIndex = 8
        Me.TabPage5.Text = "Manual Mode"
        '
        'GroupBox29
        '
        Me.GroupBox29.BackColor = System.Drawing.Color.White
        Me.GroupBox29.Controls.Add(Me.Label136)
        Me.GroupBox29.Controls.Add(Me.MaxManualRPM)
        Me.GroupBox29.Controls.Add(Me.Button57)
        Me.GroupBox29.Controls.Add(Me.PictureBox14)
        Me.GroupBox29.Controls.Add(Me.GroupBox30)
        Me.GroupBox29.Controls.Add(Me.Label100)
        Me.GroupBox29.Controls.Add(Me.ComboBox4)
        Me.GroupBox29.Controls.Add(Me.Label105)
        Me.GroupBox29.Controls.Add(Me.Label106)
        Me.GroupBox29.Controls.Add(Me.ManualTargetWinds)
        Me.GroupBox29.Controls.Add(Me.Button38)
        Me.GroupBox29.Controls.Add(Me.Button39)
        Me.GroupBox29.Controls.Add(Me.Label107)
        Me.GroupBox29.Controls.Add(Me.ManualRPM)
        Me.GroupBox29.Controls.Add(Me.manreply)
        Me.GroupBox29.Controls.Add(Me.Label114)
        Me.GroupBox29.Controls.Add(Me.manconststatus)
        Me.GroupBox29.Controls.Add(Me.Label117)
        Me.GroupBox29.Controls.Add(Me.Manualwindscompleted)
        Me.GroupBox29.Controls.Add(Me.Label118)
        Me.GroupBox29.Location = New System.Drawing.Point(12, 20)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(874, 496)
        Me.GroupBox29.TabIndex = 169
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "Manual Control"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.ForeColor = System.Drawing.Color.Black
        Me.Label136.Location = New System.Drawing.Point(43, 391)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(175, 29)
        Me.Label136.TabIndex = 186
        Me.Label136.Text = "Maximum RPM"
        '
        'MaxManualRPM
        '
        Me.MaxManualRPM.BackColor = System.Drawing.Color.LightSkyBlue
        Me.MaxManualRPM.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxManualRPM.Location = New System.Drawing.Point(224, 378)
        Me.MaxManualRPM.Name = "MaxManualRPM"
        Me.MaxManualRPM.Size = New System.Drawing.Size(88, 44)
        Me.MaxManualRPM.TabIndex = 185
        '
        'Button57
        '
        Me.Button57.BackColor = System.Drawing.Color.SteelBlue
        Me.Button57.ForeColor = System.Drawing.Color.White
        Me.Button57.Location = New System.Drawing.Point(800, 14)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(66, 30)
        Me.Button57.TabIndex = 184
        Me.Button57.Text = "Help"
        Me.Button57.UseVisualStyleBackColor = False
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = My.Resources.Resources.anistatic
        Me.PictureBox14.Location = New System.Drawing.Point(797, 246)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox14.TabIndex = 183
        Me.PictureBox14.TabStop = False
        '
        'GroupBox30
        '
        Me.GroupBox30.BackColor = System.Drawing.Color.White
        Me.GroupBox30.Controls.Add(Me.RadioButton1)
        Me.GroupBox30.Controls.Add(Me.Manualforward)
        Me.GroupBox30.ForeColor = System.Drawing.Color.Black
        Me.GroupBox30.Location = New System.Drawing.Point(729, 365)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(92, 61)
        Me.GroupBox30.TabIndex = 175
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "Bob Direction"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton1.Location = New System.Drawing.Point(6, 38)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(65, 17)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.Text = "Reverse"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Manualforward
        '
        Me.Manualforward.AutoSize = True
        Me.Manualforward.Checked = True
        Me.Manualforward.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Manualforward.Location = New System.Drawing.Point(6, 19)
        Me.Manualforward.Name = "Manualforward"
        Me.Manualforward.Size = New System.Drawing.Size(63, 17)
        Me.Manualforward.TabIndex = 0
        Me.Manualforward.TabStop = True
        Me.Manualforward.Text = "Forward"
        Me.Manualforward.UseVisualStyleBackColor = True
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.BackColor = System.Drawing.Color.Transparent
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Location = New System.Drawing.Point(534, 295)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(232, 26)
        Me.Label100.TabIndex = 174
        Me.Label100.Text = "Choose Windings from Guitar Bobbin Database." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Or set manually in blue box below."
        '
        'ComboBox4
        '
        Me.ComboBox4.BackColor = System.Drawing.Color.PeachPuff
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(533, 327)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(249, 21)
        Me.ComboBox4.TabIndex = 173
        '
        'Label105
        '
        Me.Label105.AutoSize = True
    End Sub

End Class
End Namespace
