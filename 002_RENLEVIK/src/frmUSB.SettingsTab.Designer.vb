Namespace RENLEVIK
Partial Class frmUSB
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeSettingsTab()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUSB))
        '
        'StopKeyMap
        '
        Me.StopKeyMap.Items.AddRange(New Object() {"Not Used", "LButton", "RButton", "Cancel", "MButton", "Not Used", "Not Used", "Not Used", "Back", "Tab", "Not Used", "Not Used", "Clear", "Return", "Not Used", "Not Used", "Shift", "Control", "Menu", "Pause", "Capital", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Escape", "Not Used", "Not Used", "Not Used", "Not Used", "Space", "PageUp", "PageDown", "End", "Home", "Left", "Up", "Right", "Down", "Select", "Print", "Execute", "Snapshot", "Insert", "Delete", "Help", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Numpad0", "Numpad1", "Numpad2", "Numpad3", "Numpad4", "Numpad5", "Numpad6", "Numpad7", "Numpad8", "Numpad9", "Multiply", "Add", "Separator", "Subtract", "Decimal", "Divide", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "F13", "F14", "F15", "F16", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used"})
        Me.StopKeyMap.Location = New System.Drawing.Point(252, 168)
        Me.StopKeyMap.Name = "StopKeyMap"
        Me.StopKeyMap.Size = New System.Drawing.Size(108, 28)
        Me.StopKeyMap.TabIndex = 0
        '
        'StartKeyMap
        '
        Me.StartKeyMap.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.StartKeyMap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StartKeyMap.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartKeyMap.FormattingEnabled = True
        Me.StartKeyMap.Items.AddRange(New Object() {"Not Used", "LButton", "RButton", "Cancel", "MButton", "Not Used", "Not Used", "Not Used", "Back", "Tab", "Not Used", "Not Used", "Clear", "Return", "Not Used", "Not Used", "Shift", "Control", "Menu", "Pause", "Capital", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Escape", "Not Used", "Not Used", "Not Used", "Not Used", "Space", "PageUp", "PageDown", "End", "Home", "Left", "Up", "Right", "Down", "Select", "Print", "Execute", "Snapshot", "Insert", "Delete", "Help", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Numpad0", "Numpad1", "Numpad2", "Numpad3", "Numpad4", "Numpad5", "Numpad6", "Numpad7", "Numpad8", "Numpad9", "Multiply", "Add", "Separator", "Subtract", "Decimal", "Divide", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "F13", "F14", "F15", "F16", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used"})
        Me.StartKeyMap.Location = New System.Drawing.Point(116, 168)
        Me.StartKeyMap.Name = "StartKeyMap"
        Me.StartKeyMap.Size = New System.Drawing.Size(108, 28)
        Me.StartKeyMap.TabIndex = 0
        '
        'RightKeyMap
        '
        Me.RightKeyMap.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RightKeyMap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RightKeyMap.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RightKeyMap.FormattingEnabled = True
        Me.RightKeyMap.Items.AddRange(New Object() {"Not Used", "LButton", "RButton", "Cancel", "MButton", "Not Used", "Not Used", "Not Used", "Back", "Tab", "Not Used", "Not Used", "Clear", "Return", "Not Used", "Not Used", "Shift", "Control", "Menu", "Pause", "Capital", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Escape", "Not Used", "Not Used", "Not Used", "Not Used", "Space", "PageUp", "PageDown", "End", "Home", "Left", "Up", "Right", "Down", "Select", "Print", "Execute", "Snapshot", "Insert", "Delete", "Help", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Numpad0", "Numpad1", "Numpad2", "Numpad3", "Numpad4", "Numpad5", "Numpad6", "Numpad7", "Numpad8", "Numpad9", "Multiply", "Add", "Separator", "Subtract", "Decimal", "Divide", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "F13", "F14", "F15", "F16", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used"})
        Me.RightKeyMap.Location = New System.Drawing.Point(538, 321)
        Me.RightKeyMap.Name = "RightKeyMap"
        Me.RightKeyMap.Size = New System.Drawing.Size(99, 28)
        Me.RightKeyMap.TabIndex = 0
        '
        'LeftKeyMap
        '
        Me.LeftKeyMap.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LeftKeyMap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LeftKeyMap.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LeftKeyMap.FormattingEnabled = True
        Me.LeftKeyMap.Items.AddRange(New Object() {"Not Used", "LButton", "RButton", "Cancel", "MButton", "Not Used", "Not Used", "Not Used", "Back", "Tab", "Not Used", "Not Used", "Clear", "Return", "Not Used", "Not Used", "Shift", "Control", "Menu", "Pause", "Capital", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Escape", "Not Used", "Not Used", "Not Used", "Not Used", "Space", "PageUp", "PageDown", "End", "Home", "Left", "Up", "Right", "Down", "Select", "Print", "Execute", "Snapshot", "Insert", "Delete", "Help", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Numpad0", "Numpad1", "Numpad2", "Numpad3", "Numpad4", "Numpad5", "Numpad6", "Numpad7", "Numpad8", "Numpad9", "Multiply", "Add", "Separator", "Subtract", "Decimal", "Divide", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "F13", "F14", "F15", "F16", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used"})
        Me.LeftKeyMap.Location = New System.Drawing.Point(402, 321)
        Me.LeftKeyMap.Name = "LeftKeyMap"
        Me.LeftKeyMap.Size = New System.Drawing.Size(108, 28)
        Me.LeftKeyMap.TabIndex = 0
        '
        'rightpic
        '
        Me.rightpic.BackgroundImage = Global.My.Resources.Resources.rightarrow
        Me.rightpic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.rightpic.Location = New System.Drawing.Point(568, 261)
        Me.rightpic.Name = "rightpic"
        Me.rightpic.Size = New System.Drawing.Size(48, 46)
        Me.rightpic.TabIndex = 196
        Me.rightpic.TabStop = False
        '
        'leftpic
        '
        Me.leftpic.BackgroundImage = Global.My.Resources.Resources.leftarrow
        Me.leftpic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.leftpic.Location = New System.Drawing.Point(432, 261)
        Me.leftpic.Name = "leftpic"
        Me.leftpic.Size = New System.Drawing.Size(48, 46)
        Me.leftpic.TabIndex = 195
        Me.leftpic.TabStop = False
        '
        'forwardpic
        '
        Me.forwardpic.BackgroundImage = Global.My.Resources.Resources.downarrow
        Me.forwardpic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.forwardpic.Location = New System.Drawing.Point(282, 261)
        Me.forwardpic.Name = "forwardpic"
        Me.forwardpic.Size = New System.Drawing.Size(48, 46)
        Me.forwardpic.TabIndex = 194
        Me.forwardpic.TabStop = False
        '
        'reversepic
        '
        Me.reversepic.BackgroundImage = Global.My.Resources.Resources.uparrow
        Me.reversepic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.reversepic.Location = New System.Drawing.Point(146, 261)
        Me.reversepic.Name = "reversepic"
        Me.reversepic.Size = New System.Drawing.Size(48, 46)
        Me.reversepic.TabIndex = 193
        Me.reversepic.TabStop = False
        '
        'homepic
        '
        Me.homepic.Image = Global.My.Resources.Resources.home
        Me.homepic.Location = New System.Drawing.Point(538, 107)
        Me.homepic.Name = "homepic"
        Me.homepic.Size = New System.Drawing.Size(108, 42)
        Me.homepic.TabIndex = 192
        Me.homepic.TabStop = False
        '
        'pausepic
        '
        Me.pausepic.Image = Global.My.Resources.Resources.pause
        Me.pausepic.Location = New System.Drawing.Point(402, 107)
        Me.pausepic.Name = "pausepic"
        Me.pausepic.Size = New System.Drawing.Size(108, 42)
        Me.pausepic.TabIndex = 191
        Me.pausepic.TabStop = False
        '
        'stoppic
        '
        Me.stoppic.Image = Global.My.Resources.Resources._stop
        Me.stoppic.Location = New System.Drawing.Point(252, 107)
        Me.stoppic.Name = "stoppic"
        Me.stoppic.Size = New System.Drawing.Size(108, 42)
        Me.stoppic.TabIndex = 190
        Me.stoppic.TabStop = False
        '
        'startpic
        '
        Me.startpic.Image = Global.My.Resources.Resources.start
        Me.startpic.Location = New System.Drawing.Point(116, 107)
        Me.startpic.Name = "startpic"
        Me.startpic.Size = New System.Drawing.Size(108, 42)
        Me.startpic.TabIndex = 189
        Me.startpic.TabStop = False
        '
        'Settings
        '
        Me.Settings.BackColor = System.Drawing.Color.Black
        Me.Settings.Controls.Add(Me.GroupBox22)
        Me.Settings.Controls.Add(Me.GroupBox25)
        Me.Settings.Controls.Add(Me.GroupBox24)
        Me.Settings.Controls.Add(Me.GroupBox23)
        Me.Settings.Controls.Add(Me.Label12)
        Me.Settings.Controls.Add(Me.GroupBox21)
        Me.Settings.Controls.Add(Me.GroupBox20)
        Me.Settings.Location = New System.Drawing.Point(4, 22)
        Me.Settings.Name = "Settings"
        Me.Settings.Padding = New System.Windows.Forms.Padding(3)
        Me.Settings.Size = New System.Drawing.Size(1405, 544)
        Me.Settings.TabIndex = 5
        Me.Settings.Text = "Settings"
        '
        'GroupBox22
        '
        Me.GroupBox22.BackColor = System.Drawing.Color.White
        Me.GroupBox22.Controls.Add(Me.Label101)
        Me.GroupBox22.Controls.Add(Me.HOMEspeedRPMFREQ)
        Me.GroupBox22.Controls.Add(Me.Label351)
        Me.GroupBox22.Controls.Add(Me.HOMEspeedRPM)
        Me.GroupBox22.Controls.Add(Me.Label352)
        Me.GroupBox22.Controls.Add(Me.LimitTriggerTravel)
        Me.GroupBox22.Controls.Add(Me.Label279)
        Me.GroupBox22.Controls.Add(Me.Label280)
        Me.GroupBox22.Controls.Add(Me.Label208)
        Me.GroupBox22.Controls.Add(Me.SeekFspeed)
        Me.GroupBox22.Controls.Add(Me.Label305)
        Me.GroupBox22.Controls.Add(Me.WIREGUIDEspeed)
        Me.GroupBox22.Controls.Add(Me.Label306)
        Me.GroupBox22.Controls.Add(Me.HSfinaloffset)
        Me.GroupBox22.Controls.Add(Me.Label204)
        Me.GroupBox22.Controls.Add(Me.Label205)
        Me.GroupBox22.Controls.Add(Me.HomeAspeed)
        Me.GroupBox22.Controls.Add(Me.Label206)
        Me.GroupBox22.Controls.Add(Me.Label207)
        Me.GroupBox22.Controls.Add(Me.Label203)
        Me.GroupBox22.Controls.Add(Me.BobbinJogFreq)
        Me.GroupBox22.Controls.Add(Me.Label202)
        Me.GroupBox22.Controls.Add(Me.Label131)
        Me.GroupBox22.Controls.Add(Me.RPMtoFREQ)
        Me.GroupBox22.Controls.Add(Me.Label108)
        Me.GroupBox22.Controls.Add(Me.BobJogSpeed)
        Me.GroupBox22.Controls.Add(Me.Label112)
        Me.GroupBox22.Controls.Add(Me.Label90)
        Me.GroupBox22.Controls.Add(Me.Jogs)
        Me.GroupBox22.ForeColor = System.Drawing.Color.Black
        Me.GroupBox22.Location = New System.Drawing.Point(16, 203)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(309, 215)
        Me.GroupBox22.TabIndex = 3
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Feed Settings"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.BackColor = System.Drawing.Color.Transparent
        Me.Label101.Location = New System.Drawing.Point(246, 196)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(20, 13)
        Me.Label101.TabIndex = 241
        Me.Label101.Text = "Hz"
        '
        'HOMEspeedRPMFREQ
        '
        Me.HOMEspeedRPMFREQ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HOMEspeedRPMFREQ.Enabled = False
        Me.HOMEspeedRPMFREQ.Location = New System.Drawing.Point(146, 190)
        Me.HOMEspeedRPMFREQ.Name = "HOMEspeedRPMFREQ"
        Me.HOMEspeedRPMFREQ.Size = New System.Drawing.Size(95, 20)
        Me.HOMEspeedRPMFREQ.TabIndex = 240
        Me.HOMEspeedRPMFREQ.TabStop = False
        '
        'Label351
        '
        Me.Label351.AutoSize = True
        Me.Label351.BackColor = System.Drawing.Color.Transparent
        Me.Label351.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label351.Location = New System.Drawing.Point(202, 174)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(31, 13)
        Me.Label351.TabIndex = 239
        Me.Label351.Text = "RPM"
        '
        'HOMEspeedRPM
        '
        Me.HOMEspeedRPM.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HOMEspeedRPM.Location = New System.Drawing.Point(146, 167)
        Me.HOMEspeedRPM.Name = "HOMEspeedRPM"
        Me.HOMEspeedRPM.Size = New System.Drawing.Size(52, 20)
        Me.HOMEspeedRPM.TabIndex = 237
        Me.HOMEspeedRPM.TabStop = False
        '
        'Label352
        '
        Me.Label352.AutoSize = True
        Me.Label352.BackColor = System.Drawing.Color.Transparent
        Me.Label352.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label352.Location = New System.Drawing.Point(145, 150)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(113, 13)
        Me.Label352.TabIndex = 238
        Me.Label352.Text = "Feeder Homing Speed"
        '
        'LimitTriggerTravel
        '
        Me.LimitTriggerTravel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LimitTriggerTravel.Location = New System.Drawing.Point(146, 74)
        Me.LimitTriggerTravel.Name = "LimitTriggerTravel"
        Me.LimitTriggerTravel.Size = New System.Drawing.Size(52, 20)
        Me.LimitTriggerTravel.TabIndex = 233
        Me.LimitTriggerTravel.TabStop = False
        '
        'Label279
        '
        Me.Label279.AutoSize = True
        Me.Label279.BackColor = System.Drawing.Color.Transparent
        Me.Label279.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label279.Location = New System.Drawing.Point(204, 80)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(23, 13)
        Me.Label279.TabIndex = 232
        Me.Label279.Text = "mm"
        '
        'Label280
        '
        Me.Label280.AutoSize = True
        Me.Label280.BackColor = System.Drawing.Color.Transparent
        Me.Label280.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label280.Location = New System.Drawing.Point(145, 59)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(93, 13)
        Me.Label280.TabIndex = 231
        Me.Label280.Text = "Limit Trigger travel"
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.BackColor = System.Drawing.Color.Transparent
        Me.Label208.Location = New System.Drawing.Point(114, 196)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(20, 13)
        Me.Label208.TabIndex = 227
        Me.Label208.Text = "Hz"
        '
        'SeekFspeed
        '
        Me.SeekFspeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SeekFspeed.Enabled = False
        Me.SeekFspeed.Location = New System.Drawing.Point(15, 190)
        Me.SeekFspeed.Name = "SeekFspeed"
        Me.SeekFspeed.Size = New System.Drawing.Size(95, 20)
        Me.SeekFspeed.TabIndex = 226
        Me.SeekFspeed.TabStop = False
        '
        'Label305
        '
        Me.Label305.AutoSize = True
        Me.Label305.BackColor = System.Drawing.Color.Transparent
        Me.Label305.Location = New System.Drawing.Point(145, 107)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(114, 13)
        Me.Label305.TabIndex = 235
        Me.Label305.Text = "Wire Guide Jog Speed"
        '
        'WIREGUIDEspeed
        '
        Me.WIREGUIDEspeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.WIREGUIDEspeed.Location = New System.Drawing.Point(146, 124)
        Me.WIREGUIDEspeed.Name = "WIREGUIDEspeed"
        Me.WIREGUIDEspeed.Size = New System.Drawing.Size(58, 20)
        Me.WIREGUIDEspeed.TabIndex = 236
        Me.WIREGUIDEspeed.TabStop = False
        '
        'Label306
        '
        Me.Label306.AutoSize = True
        Me.Label306.BackColor = System.Drawing.Color.Transparent
        Me.Label306.Location = New System.Drawing.Point(206, 129)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(44, 13)
        Me.Label306.TabIndex = 234
        Me.Label306.Text = "mm/min"
        '
        'HSfinaloffset
        '
        Me.HSfinaloffset.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HSfinaloffset.Location = New System.Drawing.Point(146, 34)
        Me.HSfinaloffset.Name = "HSfinaloffset"
        Me.HSfinaloffset.Size = New System.Drawing.Size(52, 20)
        Me.HSfinaloffset.TabIndex = 182
        Me.HSfinaloffset.TabStop = False
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.BackColor = System.Drawing.Color.Transparent
        Me.Label204.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label204.Location = New System.Drawing.Point(70, 174)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(31, 13)
        Me.Label204.TabIndex = 181
        Me.Label204.Text = "RPM"
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.BackColor = System.Drawing.Color.Transparent
        Me.Label205.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label205.Location = New System.Drawing.Point(204, 41)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(23, 13)
        Me.Label205.TabIndex = 178
        Me.Label205.Text = "mm"
        '
        'HomeAspeed
        '
        Me.HomeAspeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HomeAspeed.Location = New System.Drawing.Point(15, 167)
        Me.HomeAspeed.Name = "HomeAspeed"
        Me.HomeAspeed.Size = New System.Drawing.Size(52, 20)
        Me.HomeAspeed.TabIndex = 179
        Me.HomeAspeed.TabStop = False
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.BackColor = System.Drawing.Color.Transparent
        Me.Label206.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label206.Location = New System.Drawing.Point(12, 150)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(105, 13)
        Me.Label206.TabIndex = 180
        Me.Label206.Text = "Homing Seek Speed"
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.BackColor = System.Drawing.Color.Transparent
        Me.Label207.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label207.Location = New System.Drawing.Point(145, 16)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(102, 13)
        Me.Label207.TabIndex = 177
        Me.Label207.Text = "Homing Seek Offset"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.BackColor = System.Drawing.Color.Transparent
        Me.Label203.Location = New System.Drawing.Point(112, 64)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(20, 13)
        Me.Label203.TabIndex = 12
        Me.Label203.Text = "Hz"
        '
        'BobbinJogFreq
        '
        Me.BobbinJogFreq.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BobbinJogFreq.Enabled = False
        Me.BobbinJogFreq.Location = New System.Drawing.Point(15, 57)
        Me.BobbinJogFreq.Name = "BobbinJogFreq"
        Me.BobbinJogFreq.Size = New System.Drawing.Size(95, 20)
        Me.BobbinJogFreq.TabIndex = 11
        Me.BobbinJogFreq.TabStop = False
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.BackColor = System.Drawing.Color.Transparent
        Me.Label202.Location = New System.Drawing.Point(112, 131)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(20, 13)
        Me.Label202.TabIndex = 10
        Me.Label202.Text = "Hz"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.BackColor = System.Drawing.Color.Transparent
        Me.Label131.Location = New System.Drawing.Point(75, 107)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(31, 13)
        Me.Label131.TabIndex = 9
        Me.Label131.Text = "RPM"
        '
        'RPMtoFREQ
        '
        Me.RPMtoFREQ.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.RPMtoFREQ.Location = New System.Drawing.Point(15, 100)
        Me.RPMtoFREQ.Name = "RPMtoFREQ"
        Me.RPMtoFREQ.Size = New System.Drawing.Size(58, 20)
        Me.RPMtoFREQ.TabIndex = 8
        Me.RPMtoFREQ.TabStop = False
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.BackColor = System.Drawing.Color.Transparent
        Me.Label108.Location = New System.Drawing.Point(12, 19)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(94, 13)
        Me.Label108.TabIndex = 0
        Me.Label108.Text = "Bobbin Jog Speed"
        '
        'BobJogSpeed
        '
        Me.BobJogSpeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BobJogSpeed.Location = New System.Drawing.Point(15, 35)
        Me.BobJogSpeed.Name = "BobJogSpeed"
        Me.BobJogSpeed.Size = New System.Drawing.Size(58, 20)
        Me.BobJogSpeed.TabIndex = 7
        Me.BobJogSpeed.TabStop = False
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.BackColor = System.Drawing.Color.Transparent
        Me.Label112.Location = New System.Drawing.Point(79, 42)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(31, 13)
        Me.Label112.TabIndex = 0
        Me.Label112.Text = "RPM"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Location = New System.Drawing.Point(12, 82)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(94, 13)
        Me.Label90.TabIndex = 0
        Me.Label90.Text = "Feeder Jog Speed"
        '
        'Jogs
        '
        Me.Jogs.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Jogs.Enabled = False
        Me.Jogs.Location = New System.Drawing.Point(15, 124)
        Me.Jogs.Name = "Jogs"
        Me.Jogs.Size = New System.Drawing.Size(95, 20)
        Me.Jogs.TabIndex = 6
        Me.Jogs.TabStop = False
        '
        'GroupBox25
        '
        Me.GroupBox25.BackColor = System.Drawing.Color.White
        Me.GroupBox25.Controls.Add(Me.Button31)
        Me.GroupBox25.Controls.Add(Me.Button29)
        Me.GroupBox25.Controls.Add(Me.Button3)
        Me.GroupBox25.Controls.Add(Me.Button30)
        Me.GroupBox25.ForeColor = System.Drawing.Color.Black
        Me.GroupBox25.Location = New System.Drawing.Point(463, 431)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(181, 104)
        Me.GroupBox25.TabIndex = 0
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Change Colours"
        '
        'Button31
        '
        Me.Button31.BackColor = System.Drawing.Color.SteelBlue
        Me.Button31.ForeColor = System.Drawing.Color.White
        Me.Button31.Location = New System.Drawing.Point(52, 44)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(79, 29)
        Me.Button31.TabIndex = 26
        Me.Button31.TabStop = False
        Me.Button31.Text = "Border"
        Me.Button31.UseVisualStyleBackColor = False
        '
        'Button29
        '
        Me.Button29.BackColor = System.Drawing.Color.SteelBlue
        Me.Button29.ForeColor = System.Drawing.Color.White
        Me.Button29.Location = New System.Drawing.Point(97, 17)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(79, 28)
        Me.Button29.TabIndex = 25
        Me.Button29.TabStop = False
        Me.Button29.Text = "Foreground"
        Me.Button29.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.SteelBlue
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(16, 72)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(150, 25)
        Me.Button3.TabIndex = 27
        Me.Button3.TabStop = False
        Me.Button3.Text = "Reset to Default"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button30
        '
        Me.Button30.BackColor = System.Drawing.Color.SteelBlue
        Me.Button30.ForeColor = System.Drawing.Color.White
        Me.Button30.Location = New System.Drawing.Point(3, 17)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(79, 28)
        Me.Button30.TabIndex = 24
        Me.Button30.TabStop = False
        Me.Button30.Text = " Background"
        Me.Button30.UseVisualStyleBackColor = False
        '
        'GroupBox24
        '
        Me.GroupBox24.BackColor = System.Drawing.Color.White
        Me.GroupBox24.Controls.Add(Me.Label77)
        Me.GroupBox24.Controls.Add(Me.Button28)
        Me.GroupBox24.Controls.Add(Me.Button58)
        Me.GroupBox24.ForeColor = System.Drawing.Color.Black
        Me.GroupBox24.Location = New System.Drawing.Point(16, 430)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(445, 105)
        Me.GroupBox24.TabIndex = 0
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Firmware"
        '
        'Button28
        '
        Me.Button28.BackColor = System.Drawing.Color.SteelBlue
        Me.Button28.ForeColor = System.Drawing.Color.White
        Me.Button28.Location = New System.Drawing.Point(9, 19)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(108, 32)
        Me.Button28.TabIndex = 22
        Me.Button28.TabStop = False
        Me.Button28.Text = "Firmware"
        Me.Button28.UseVisualStyleBackColor = False
        '
        'Button58
        '
        Me.Button58.BackColor = System.Drawing.Color.SteelBlue
        Me.Button58.ForeColor = System.Drawing.Color.White
        Me.Button58.Location = New System.Drawing.Point(363, 16)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(66, 30)
        Me.Button58.TabIndex = 23
        Me.Button58.Text = "Help"
        Me.Button58.UseVisualStyleBackColor = False
        '
        'GroupBox23
        '
        Me.GroupBox23.BackColor = System.Drawing.Color.White
        Me.GroupBox23.Controls.Add(Me.Label76)
        Me.GroupBox23.Controls.Add(Me.LinkLabel2)
        Me.GroupBox23.Controls.Add(Me.PictureBox8)
        Me.GroupBox23.ForeColor = System.Drawing.Color.Black
        Me.GroupBox23.Location = New System.Drawing.Point(650, 431)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(229, 104)
        Me.GroupBox23.TabIndex = 0
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Info"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(71, 70)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(78, 13)
        Me.Label76.TabIndex = 0
        Me.Label76.Text = "Copyright 2026"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(45, 9)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(145, 18)
        Me.LinkLabel2.TabIndex = 0
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "http://www.winder-support.example"
        '
        'PictureBox8
        '
        Me.PictureBox8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.InitialImage = CType(resources.GetObject("PictureBox8.InitialImage"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(41, 30)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(160, 39)
        Me.PictureBox8.TabIndex = 164
        Me.PictureBox8.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(85, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(682, 24)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Please do not touch these settings unless you know what you are doing."
        '
        'GroupBox21
        '
        Me.GroupBox21.BackColor = System.Drawing.Color.White
        Me.GroupBox21.Controls.Add(Me.doeachrun)
        Me.GroupBox21.Controls.Add(Me.Label22)
        Me.GroupBox21.Controls.Add(Me.Framcount)
        Me.GroupBox21.Controls.Add(Me.ResetEE)
        Me.GroupBox21.Controls.Add(Me.Label95)
        Me.GroupBox21.Controls.Add(Me.FramSector)
        Me.GroupBox21.Controls.Add(Me.Label89)
    End Sub

End Class
End Namespace
