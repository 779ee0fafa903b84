Namespace RENLEVIK
Partial Class frmUSB
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeAbsoluteScriptingTab()
        Me.Label56.Size = New System.Drawing.Size(119, 13)
        Me.Label56.TabIndex = 2
        Me.Label56.Text = "Bobbin Width Input Box"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(6, 17)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(90, 13)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "Bobbin Screen"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 122)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Pickup Screen"
        '
        'Label390
        '
        Me.Label390.AutoSize = True
        Me.Label390.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label390.Location = New System.Drawing.Point(23, 279)
        Me.Label390.Name = "Label390"
        Me.Label390.Size = New System.Drawing.Size(268, 32)
        Me.Label390.TabIndex = 44
        Me.Label390.Text = "Box movement disabled as new " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "auto resizing layou" & _
            "t should not need it"
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.Button5)
        Me.TabPage13.Controls.Add(Me.Realtime)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(301, 326)
        Me.TabPage13.TabIndex = 6
        Me.TabPage13.Text = "Diagnostics"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'Realtime
        '
        Me.Realtime.Controls.Add(Me.TextBox5)
        Me.Realtime.Controls.Add(Me.HideManual)
        Me.Realtime.Controls.Add(Me.allowtabbing)
        Me.Realtime.Controls.Add(Me.Label124)
        Me.Realtime.Controls.Add(Me.Label122)
        Me.Realtime.Controls.Add(Me.Label6)
        Me.Realtime.Controls.Add(Me.Label121)
        Me.Realtime.Controls.Add(Me.Label120)
        Me.Realtime.Controls.Add(Me.Label113)
        Me.Realtime.Controls.Add(Me.RichTextBox1)
        Me.Realtime.Controls.Add(Me.tempADFPOS)
        Me.Realtime.Controls.Add(Me.TextBox10)
        Me.Realtime.Controls.Add(Me.feedertrue)
        Me.Realtime.Controls.Add(Me.pauseypulse)
        Me.Realtime.Controls.Add(Me.TextBox12)
        Me.Realtime.Controls.Add(Me.Ytotalpulses)
        Me.Realtime.Controls.Add(Me.pitchcalcit)
        Me.Realtime.Controls.Add(Me.temptext)
        Me.Realtime.Controls.Add(Me.Label102)
        Me.Realtime.Controls.Add(Me.Pulselay)
        Me.Realtime.Controls.Add(Me.CheckBox8)
        Me.Realtime.Controls.Add(Me.Label7)
        Me.Realtime.ForeColor = System.Drawing.Color.Black
        Me.Realtime.Location = New System.Drawing.Point(16, 7)
        Me.Realtime.Name = "Realtime"
        Me.Realtime.Size = New System.Drawing.Size(275, 324)
        Me.Realtime.TabIndex = 213
        Me.Realtime.TabStop = False
        Me.Realtime.Text = "Realtime"
        Me.Realtime.Visible = False
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(14, 234)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(258, 20)
        Me.TextBox5.TabIndex = 220
        Me.TextBox5.TabStop = False
        '
        'HideManual
        '
        Me.HideManual.AutoSize = True
        Me.HideManual.BackColor = System.Drawing.Color.Transparent
        Me.HideManual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HideManual.Location = New System.Drawing.Point(6, 265)
        Me.HideManual.Name = "HideManual"
        Me.HideManual.Size = New System.Drawing.Size(114, 17)
        Me.HideManual.TabIndex = 219
        Me.HideManual.Text = "Hide Manual Wind"
        Me.HideManual.UseVisualStyleBackColor = False
        '
        'allowtabbing
        '
        Me.allowtabbing.AutoSize = True
        Me.allowtabbing.BackColor = System.Drawing.Color.Transparent
        Me.allowtabbing.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.allowtabbing.Location = New System.Drawing.Point(135, 300)
        Me.allowtabbing.Name = "allowtabbing"
        Me.allowtabbing.Size = New System.Drawing.Size(89, 17)
        Me.allowtabbing.TabIndex = 218
        Me.allowtabbing.Text = "Allow tabbing"
        Me.allowtabbing.UseVisualStyleBackColor = False
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.BackColor = System.Drawing.Color.Transparent
        Me.Label124.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label124.Location = New System.Drawing.Point(18, 148)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(121, 13)
        Me.Label124.TabIndex = 217
        Me.Label124.Text = "Feeder Pulses on pause"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.BackColor = System.Drawing.Color.Transparent
        Me.Label122.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label122.Location = New System.Drawing.Point(18, 128)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(119, 13)
        Me.Label122.TabIndex = 216
        Me.Label122.Text = "Feeder Pulses per Pitch"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(28, 317)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(98, 13)
        Me.Label6.TabIndex = 214
        Me.Label6.Text = "Temp ADPOS Calc"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.BackColor = System.Drawing.Color.Transparent
        Me.Label121.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label121.Location = New System.Drawing.Point(14, 99)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(121, 13)
        Me.Label121.TabIndex = 215
        Me.Label121.Text = "Feeder Pulses per Layer"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.BackColor = System.Drawing.Color.Transparent
        Me.Label120.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label120.Location = New System.Drawing.Point(34, 73)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(101, 13)
        Me.Label120.TabIndex = 214
        Me.Label120.Text = "Total Bobbin Pulses"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.BackColor = System.Drawing.Color.Transparent
        Me.Label113.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label113.Location = New System.Drawing.Point(47, 46)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(74, 13)
        Me.Label113.TabIndex = 213
        Me.Label113.Text = "Bobbin Pulses"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(16, 192)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(236, 36)
        Me.RichTextBox1.TabIndex = 212
        Me.RichTextBox1.TabStop = False
        Me.RichTextBox1.Text = ""
        '
        'tempADFPOS
        '
        Me.tempADFPOS.Location = New System.Drawing.Point(215, 253)
        Me.tempADFPOS.Name = "tempADFPOS"
        Me.tempADFPOS.Size = New System.Drawing.Size(51, 20)
        Me.tempADFPOS.TabIndex = 208
        Me.tempADFPOS.TabStop = False
        Me.tempADFPOS.Text = "0"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(143, 13)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(109, 20)
        Me.TextBox10.TabIndex = 198
        Me.TextBox10.TabStop = False
        '
        'feedertrue
        '
        Me.feedertrue.AutoSize = True
        Me.feedertrue.Location = New System.Drawing.Point(23, 171)
        Me.feedertrue.Name = "feedertrue"
        Me.feedertrue.Size = New System.Drawing.Size(154, 17)
        Me.feedertrue.TabIndex = 210
        Me.feedertrue.TabStop = False
        Me.feedertrue.Text = "Use Feeder True feedback"
        Me.feedertrue.UseVisualStyleBackColor = True
        '
        'pauseypulse
        '
        Me.pauseypulse.Location = New System.Drawing.Point(143, 145)
        Me.pauseypulse.Name = "pauseypulse"
        Me.pauseypulse.Size = New System.Drawing.Size(109, 20)
        Me.pauseypulse.TabIndex = 206
        Me.pauseypulse.TabStop = False
        Me.pauseypulse.Text = "0"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(143, 39)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(109, 20)
        Me.TextBox12.TabIndex = 199
        Me.TextBox12.TabStop = False
        '
        'Ytotalpulses
        '
        Me.Ytotalpulses.Location = New System.Drawing.Point(143, 66)
        Me.Ytotalpulses.Name = "Ytotalpulses"
        Me.Ytotalpulses.Size = New System.Drawing.Size(109, 20)
        Me.Ytotalpulses.TabIndex = 205
        Me.Ytotalpulses.TabStop = False
        Me.Ytotalpulses.Text = "0"
        '
        'pitchcalcit
        '
        Me.pitchcalcit.Location = New System.Drawing.Point(143, 119)
        Me.pitchcalcit.Name = "pitchcalcit"
        Me.pitchcalcit.Size = New System.Drawing.Size(109, 20)
        Me.pitchcalcit.TabIndex = 209
        Me.pitchcalcit.TabStop = False
        '
        'temptext
        '
        Me.temptext.Location = New System.Drawing.Point(215, 277)
        Me.temptext.Name = "temptext"
        Me.temptext.Size = New System.Drawing.Size(51, 20)
        Me.temptext.TabIndex = 182
        Me.temptext.TabStop = False
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.BackColor = System.Drawing.Color.Transparent
        Me.Label102.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label102.Location = New System.Drawing.Point(47, 20)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(77, 13)
        Me.Label102.TabIndex = 200
        Me.Label102.Text = "Feeder  Pulses"
        '
        'Pulselay
        '
        Me.Pulselay.Location = New System.Drawing.Point(143, 92)
        Me.Pulselay.Name = "Pulselay"
        Me.Pulselay.Size = New System.Drawing.Size(109, 20)
        Me.Pulselay.TabIndex = 203
        Me.Pulselay.TabStop = False
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox8.Location = New System.Drawing.Point(14, 300)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(125, 17)
        Me.CheckBox8.TabIndex = 104
        Me.CheckBox8.Text = "Use Hardware Buffer"
        Me.CheckBox8.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(66, 347)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 166
        Me.Label7.Text = "Temp Calc"
        '
        'MixedTPLScript
        '
        Me.MixedTPLScript.BackColor = System.Drawing.Color.White
        Me.MixedTPLScript.Controls.Add(Me.scriptloaded2)
        Me.MixedTPLScript.Controls.Add(Me.Label170)
        Me.MixedTPLScript.Controls.Add(Me.Button54)
        Me.MixedTPLScript.Controls.Add(Me.Button64)
        Me.MixedTPLScript.Controls.Add(Me.Button65)
        Me.MixedTPLScript.Controls.Add(Me.RichTextBox3)
        Me.MixedTPLScript.Controls.Add(Me.backtopickups)
        Me.MixedTPLScript.Location = New System.Drawing.Point(587, 2)
        Me.MixedTPLScript.Name = "MixedTPLScript"
        Me.MixedTPLScript.Size = New System.Drawing.Size(305, 349)
        Me.MixedTPLScript.TabIndex = 215
        Me.MixedTPLScript.TabStop = False
        Me.MixedTPLScript.Text = "Mixed TPL Combination List"
        Me.MixedTPLScript.Visible = False
        '
        'scriptloaded2
        '
        Me.scriptloaded2.AutoSize = True
        Me.scriptloaded2.BackColor = System.Drawing.Color.White
        Me.scriptloaded2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.scriptloaded2.ForeColor = System.Drawing.Color.Red
        Me.scriptloaded2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.scriptloaded2.Location = New System.Drawing.Point(118, 253)
        Me.scriptloaded2.Name = "scriptloaded2"
        Me.scriptloaded2.Size = New System.Drawing.Size(45, 16)
        Me.scriptloaded2.TabIndex = 212
        Me.scriptloaded2.Text = "None"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.BackColor = System.Drawing.Color.White
        Me.Label170.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label170.ForeColor = System.Drawing.Color.Black
        Me.Label170.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label170.Location = New System.Drawing.Point(10, 253)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(109, 16)
        Me.Label170.TabIndex = 211
        Me.Label170.Text = "Script Loaded:"
        '
        'Button54
        '
        Me.Button54.BackColor = System.Drawing.SystemColors.Control
        Me.Button54.ForeColor = System.Drawing.Color.Black
        Me.Button54.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button54.Location = New System.Drawing.Point(102, 273)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(90, 30)
        Me.Button54.TabIndex = 3
        Me.Button54.TabStop = False
        Me.Button54.Text = "Load"
        Me.Button54.UseVisualStyleBackColor = False
        '
        'Button64
        '
        Me.Button64.BackColor = System.Drawing.SystemColors.Control
        Me.Button64.ForeColor = System.Drawing.Color.Black
        Me.Button64.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button64.Location = New System.Drawing.Point(198, 273)
        Me.Button64.Name = "Button64"
        Me.Button64.Size = New System.Drawing.Size(90, 30)
        Me.Button64.TabIndex = 2
        Me.Button64.TabStop = False
        Me.Button64.Text = "Save"
        Me.Button64.UseVisualStyleBackColor = False
        '
        'Button65
        '
        Me.Button65.BackColor = System.Drawing.SystemColors.Control
        Me.Button65.ForeColor = System.Drawing.Color.Black
        Me.Button65.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button65.Location = New System.Drawing.Point(6, 273)
        Me.Button65.Name = "Button65"
        Me.Button65.Size = New System.Drawing.Size(90, 30)
        Me.Button65.TabIndex = 1
        Me.Button65.TabStop = False
        Me.Button65.Text = "Clear Window"
        Me.Button65.UseVisualStyleBackColor = False
        '
        'RichTextBox3
        '
        Me.RichTextBox3.Location = New System.Drawing.Point(19, 16)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.Size = New System.Drawing.Size(259, 230)
        Me.RichTextBox3.TabIndex = 0
        Me.RichTextBox3.Text = ""
        '
        'backtopickups
        '
        Me.backtopickups.BackColor = System.Drawing.Color.SteelBlue
        Me.backtopickups.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.backtopickups.ForeColor = System.Drawing.Color.White
        Me.backtopickups.Location = New System.Drawing.Point(75, 310)
        Me.backtopickups.Name = "backtopickups"
        Me.backtopickups.Size = New System.Drawing.Size(168, 35)
        Me.backtopickups.TabIndex = 136
        Me.backtopickups.TabStop = False
        Me.backtopickups.Text = "EXIT Mixed TPL"
        Me.backtopickups.UseVisualStyleBackColor = False
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage1)
        Me.TabControl2.Controls.Add(Me.TabPage2)
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.Settings)
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.LVDTS)
        Me.TabControl2.Controls.Add(Me.Orthocyclic)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.FirmwareUpdate)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(909, 570)
        Me.TabControl2.TabIndex = 0
        Me.TabControl2.TabStop = False
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox2)
        Me.TabPage6.Controls.Add(Me.ScatterPanel2)
        Me.TabPage6.Controls.Add(Me.Anapanel)
        Me.TabPage6.Controls.Add(Me.LVDTPanel)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(901, 544)
        Me.TabPage6.TabIndex = 11
        Me.TabPage6.Text = "Absolute Scripting"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.SinmGroupBox1)
        Me.GroupBox2.Controls.Add(Me.PrepScript)
        Me.GroupBox2.Controls.Add(Me.ABWHEEL)
        Me.GroupBox2.Controls.Add(Me.Button48)
        Me.GroupBox2.Controls.Add(Me.Label132)
        Me.GroupBox2.Controls.Add(Me.Absoscriptloaded)
        Me.GroupBox2.Controls.Add(Me.Label137)
        Me.GroupBox2.Controls.Add(Me.Waitbuffering)
        Me.GroupBox2.Controls.Add(Me.SinButton32)
        Me.GroupBox2.Controls.Add(Me.SinProgressBar1)
        Me.GroupBox2.Controls.Add(Me.Sinlinesdone)
        Me.GroupBox2.Controls.Add(Me.SinLabel91)
        Me.GroupBox2.Controls.Add(Me.Sinlinesloaded)
        Me.GroupBox2.Controls.Add(Me.SinGroupBox30)
        Me.GroupBox2.Controls.Add(Me.Sinmrichtextbox4)
        Me.GroupBox2.Controls.Add(Me.SinmLabel88)
        Me.GroupBox2.Controls.Add(Me.SinBETWINDPITCH)
        Me.GroupBox2.Controls.Add(Me.ExactINFO2)
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 13)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(874, 512)
        Me.GroupBox2.TabIndex = 170
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Absolute Scripting Engine"
        '
        'SinmGroupBox1
        '
        Me.SinmGroupBox1.BackColor = System.Drawing.Color.White
        Me.SinmGroupBox1.Controls.Add(Me.ABcheckswitchon4)
        Me.SinmGroupBox1.Controls.Add(Me.Label353)
        Me.SinmGroupBox1.Controls.Add(Me.loopdonecount)
        Me.SinmGroupBox1.Controls.Add(Me.Countofloop)
        Me.SinmGroupBox1.Controls.Add(Me.Repeatloop)
        Me.SinmGroupBox1.Controls.Add(Me.Asimulate)
        Me.SinmGroupBox1.Controls.Add(Me.Button81)
        Me.SinmGroupBox1.Controls.Add(Me.BufDelay)
        Me.SinmGroupBox1.Controls.Add(Me.Label268)
        Me.SinmGroupBox1.Controls.Add(Me.Label266)
        Me.SinmGroupBox1.Controls.Add(Me.LVDTclick)
        Me.SinmGroupBox1.Controls.Add(Me.SinBEThome)
        Me.SinmGroupBox1.Controls.Add(Me.ReplyFreq)
        Me.SinmGroupBox1.Controls.Add(Me.SinmButton10)
        Me.SinmGroupBox1.Controls.Add(Me.Label133)
        Me.SinmGroupBox1.Controls.Add(Me.Speedover)
        Me.SinmGroupBox1.Controls.Add(Me.Button41)
        Me.SinmGroupBox1.Controls.Add(Me.SinGroupBox27)
        Me.SinmGroupBox1.Controls.Add(Me.SpeedoverCheck)
        Me.SinmGroupBox1.Controls.Add(Me.SinmADSTART)
        Me.SinmGroupBox1.Controls.Add(Me.SinmButton15)
        Me.SinmGroupBox1.Controls.Add(Me.Button42)
        Me.SinmGroupBox1.ForeColor = System.Drawing.Color.Black
        Me.SinmGroupBox1.Location = New System.Drawing.Point(391, 332)
        Me.SinmGroupBox1.Name = "SinmGroupBox1"
        Me.SinmGroupBox1.Size = New System.Drawing.Size(477, 184)
        Me.SinmGroupBox1.TabIndex = 226
        Me.SinmGroupBox1.TabStop = False
        Me.SinmGroupBox1.Text = "Controls"
        '
        'ABcheckswitchon4
        '
        Me.ABcheckswitchon4.AutoSize = True
        Me.ABcheckswitchon4.Location = New System.Drawing.Point(16, 166)
        Me.ABcheckswitchon4.Name = "ABcheckswitchon4"
        Me.ABcheckswitchon4.Size = New System.Drawing.Size(221, 17)
        Me.ABcheckswitchon4.TabIndex = 253
        Me.ABcheckswitchon4.Text = "Switch On Output4 when script is running"
        Me.ABcheckswitchon4.UseVisualStyleBackColor = True
        '
        'Label353
        '
        Me.Label353.AutoSize = True
        Me.Label353.Location = New System.Drawing.Point(315, 13)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(65, 13)
        Me.Label353.TabIndex = 252
        Me.Label353.Text = "Loop Count:"
        '
        'loopdonecount
        '
        Me.loopdonecount.BackColor = System.Drawing.Color.Black
        Me.loopdonecount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loopdonecount.ForeColor = System.Drawing.Color.Lime
        Me.loopdonecount.Location = New System.Drawing.Point(385, 7)
        Me.loopdonecount.Name = "loopdonecount"
        Me.loopdonecount.Size = New System.Drawing.Size(62, 22)
        Me.loopdonecount.TabIndex = 0
        Me.loopdonecount.TabStop = False
        Me.loopdonecount.Text = "000000"
        '
        'Countofloop
        '
        Me.Countofloop.Location = New System.Drawing.Point(249, 7)
        Me.Countofloop.Name = "Countofloop"
        Me.Countofloop.Size = New System.Drawing.Size(42, 20)
        Me.Countofloop.TabIndex = 250
        '
        'Repeatloop
        '
        Me.Repeatloop.AutoSize = True
        Me.Repeatloop.Location = New System.Drawing.Point(60, 9)
        Me.Repeatloop.Name = "Repeatloop"
        Me.Repeatloop.Size = New System.Drawing.Size(185, 17)
        Me.Repeatloop.TabIndex = 248
        Me.Repeatloop.Text = "Enable Repeat Script Loop Count"
        Me.Repeatloop.UseVisualStyleBackColor = True
        '
        'Asimulate
        '
        Me.Asimulate.BackColor = System.Drawing.Color.Chartreuse
        Me.Asimulate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Asimulate.Location = New System.Drawing.Point(373, 90)
        Me.Asimulate.Name = "Asimulate"
        Me.Asimulate.Size = New System.Drawing.Size(96, 78)
        Me.Asimulate.TabIndex = 247
        Me.Asimulate.Text = "Simulate"
        Me.Asimulate.UseVisualStyleBackColor = False
        '
        'BufDelay
        '
        Me.BufDelay.Location = New System.Drawing.Point(185, 131)
        Me.BufDelay.Name = "BufDelay"
        Me.BufDelay.Size = New System.Drawing.Size(36, 20)
        Me.BufDelay.TabIndex = 245
        Me.BufDelay.TabStop = False
        '
        'Label268
        '
        Me.Label268.AutoSize = True
        Me.Label268.Location = New System.Drawing.Point(119, 134)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(65, 13)
        Me.Label268.TabIndex = 244
        Me.Label268.Text = "Buffer Delay"
        '
        'Label266
        '
        Me.Label266.AutoSize = True
        Me.Label266.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label266.ForeColor = System.Drawing.Color.Red
        Me.Label266.Location = New System.Drawing.Point(13, 152)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(347, 16)
        Me.Label266.TabIndex = 243
        Me.Label266.Text = "A Pause will automatically be inserted at the end of Script."
        '
        'LVDTclick
        '
        Me.LVDTclick.BackColor = System.Drawing.Color.SteelBlue
        Me.LVDTclick.ForeColor = System.Drawing.Color.White
        Me.LVDTclick.Location = New System.Drawing.Point(255, 126)
        Me.LVDTclick.Name = "LVDTclick"
        Me.LVDTclick.Size = New System.Drawing.Size(101, 25)
        Me.LVDTclick.TabIndex = 242
        Me.LVDTclick.Text = "LVDT Calculator"
        Me.LVDTclick.UseVisualStyleBackColor = False
        '
        'SinBEThome
        '
        Me.SinBEThome.BackColor = System.Drawing.Color.Yellow
        Me.SinBEThome.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SinBEThome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SinBEThome.ForeColor = System.Drawing.Color.Black
        Me.SinBEThome.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SinBEThome.Location = New System.Drawing.Point(360, 29)
        Me.SinBEThome.Name = "SinBEThome"
        Me.SinBEThome.Size = New System.Drawing.Size(108, 45)
        Me.SinBEThome.TabIndex = 211
        Me.SinBEThome.TabStop = False
        Me.SinBEThome.Text = "Home" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Feeder"
        Me.SinBEThome.UseVisualStyleBackColor = False
        '
        'ReplyFreq
        '
        Me.ReplyFreq.Location = New System.Drawing.Point(185, 107)
        Me.ReplyFreq.Name = "ReplyFreq"
        Me.ReplyFreq.Size = New System.Drawing.Size(36, 20)
        Me.ReplyFreq.TabIndex = 240
        Me.ReplyFreq.TabStop = False
        '
        'SinmButton10
        '
        Me.SinmButton10.BackColor = System.Drawing.Color.OrangeRed
        Me.SinmButton10.Enabled = False
        Me.SinmButton10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SinmButton10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.SinmButton10.ForeColor = System.Drawing.Color.Black
        Me.SinmButton10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SinmButton10.Location = New System.Drawing.Point(128, 29)
        Me.SinmButton10.Name = "SinmButton10"
        Me.SinmButton10.Size = New System.Drawing.Size(108, 45)
        Me.SinmButton10.TabIndex = 87
        Me.SinmButton10.TabStop = False
        Me.SinmButton10.Text = "Stop"
        Me.SinmButton10.UseVisualStyleBackColor = False
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(97, 110)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(87, 13)
        Me.Label133.TabIndex = 239
        Me.Label133.Text = "Reply Frequency"
        '
        'Speedover
        '
        Me.Speedover.Location = New System.Drawing.Point(185, 83)
        Me.Speedover.Name = "Speedover"
        Me.Speedover.Size = New System.Drawing.Size(36, 20)
        Me.Speedover.TabIndex = 238
        Me.Speedover.TabStop = False
        Me.Speedover.Text = "100"
        '
        'Button41
        '
        Me.Button41.BackColor = System.Drawing.Color.SteelBlue
        Me.Button41.ForeColor = System.Drawing.Color.White
        Me.Button41.Location = New System.Drawing.Point(12, 124)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(67, 27)
        Me.Button41.TabIndex = 228
        Me.Button41.TabStop = False
        Me.Button41.Text = "ABOUT"
        Me.Button41.UseVisualStyleBackColor = False
        '
        'SinGroupBox27
        '
        Me.SinGroupBox27.BackColor = System.Drawing.Color.White
        Me.SinGroupBox27.Controls.Add(Me.SinLabel67)
        Me.SinGroupBox27.Controls.Add(Me.SinBethomingoffset)
        Me.SinGroupBox27.Controls.Add(Me.SinLabel89)
        Me.SinGroupBox27.ForeColor = System.Drawing.Color.Black
        Me.SinGroupBox27.Location = New System.Drawing.Point(236, 83)
        Me.SinGroupBox27.Name = "SinGroupBox27"
        Me.SinGroupBox27.Size = New System.Drawing.Size(131, 40)
        Me.SinGroupBox27.TabIndex = 217
        Me.SinGroupBox27.TabStop = False
        Me.SinGroupBox27.Text = "Homing Configuration"
        '
        'SinLabel67
        '
        Me.SinLabel67.AutoSize = True
        Me.SinLabel67.BackColor = System.Drawing.Color.Transparent
        Me.SinLabel67.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SinLabel67.Location = New System.Drawing.Point(79, 18)
        Me.SinLabel67.Name = "SinLabel67"
        Me.SinLabel67.Size = New System.Drawing.Size(23, 13)
        Me.SinLabel67.TabIndex = 170
        Me.SinLabel67.Text = "mm"
        '
        'SinBethomingoffset
        '
        Me.SinBethomingoffset.BackColor = System.Drawing.Color.White
        Me.SinBethomingoffset.Location = New System.Drawing.Point(42, 15)
        Me.SinBethomingoffset.Name = "SinBethomingoffset"
        Me.SinBethomingoffset.Size = New System.Drawing.Size(31, 20)
        Me.SinBethomingoffset.TabIndex = 168
        Me.SinBethomingoffset.TabStop = False
        '
        'SinLabel89
        '
        Me.SinLabel89.AutoSize = True
        Me.SinLabel89.BackColor = System.Drawing.Color.Transparent
        Me.SinLabel89.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SinLabel89.Location = New System.Drawing.Point(5, 18)
        Me.SinLabel89.Name = "SinLabel89"
        Me.SinLabel89.Size = New System.Drawing.Size(35, 13)
        Me.SinLabel89.TabIndex = 169
        Me.SinLabel89.Text = "Offset"
        '
        'SpeedoverCheck
        '
        Me.SpeedoverCheck.AutoSize = True
        Me.SpeedoverCheck.Location = New System.Drawing.Point(84, 85)
        Me.SpeedoverCheck.Name = "SpeedoverCheck"
        Me.SpeedoverCheck.Size = New System.Drawing.Size(100, 17)
        Me.SpeedoverCheck.TabIndex = 237
        Me.SpeedoverCheck.TabStop = False
        Me.SpeedoverCheck.Text = "Speed Override"
        Me.SpeedoverCheck.UseVisualStyleBackColor = True
        '
        'SinmADSTART
        '
        Me.SinmADSTART.BackColor = System.Drawing.Color.LawnGreen
        Me.SinmADSTART.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SinmADSTART.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.SinmADSTART.ForeColor = System.Drawing.Color.Black
        Me.SinmADSTART.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SinmADSTART.Location = New System.Drawing.Point(12, 29)
        Me.SinmADSTART.Name = "SinmADSTART"
        Me.SinmADSTART.Size = New System.Drawing.Size(108, 45)
        Me.SinmADSTART.TabIndex = 17
        Me.SinmADSTART.TabStop = False
        Me.SinmADSTART.Text = "Start"
        Me.SinmADSTART.UseVisualStyleBackColor = False
        '
        'SinmButton15
        '
        Me.SinmButton15.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.SinmButton15.Enabled = False
        Me.SinmButton15.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SinmButton15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.SinmButton15.ForeColor = System.Drawing.Color.Black
        Me.SinmButton15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SinmButton15.Location = New System.Drawing.Point(244, 29)
        Me.SinmButton15.Name = "SinmButton15"
        Me.SinmButton15.Size = New System.Drawing.Size(108, 45)
        Me.SinmButton15.TabIndex = 37
        Me.SinmButton15.TabStop = False
        Me.SinmButton15.Text = "Pause"
        Me.SinmButton15.UseVisualStyleBackColor = False
        '
        'Button42
        '
        Me.Button42.BackColor = System.Drawing.Color.LightCoral
        Me.Button42.Location = New System.Drawing.Point(12, 80)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(66, 40)
        Me.Button42.TabIndex = 203
        Me.Button42.TabStop = False
        Me.Button42.Text = "Disengage" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Motors"
        Me.Button42.UseVisualStyleBackColor = False
        '
        'PrepScript
        '
        Me.PrepScript.AutoSize = True
        Me.PrepScript.BackColor = System.Drawing.Color.Red
        Me.PrepScript.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.PrepScript.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrepScript.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.PrepScript.Location = New System.Drawing.Point(7, 173)
        Me.PrepScript.Name = "PrepScript"
        Me.PrepScript.Size = New System.Drawing.Size(398, 110)
        Me.PrepScript.TabIndex = 243
        Me.PrepScript.Text = "Preparing Script " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Please Wait"
        Me.PrepScript.Visible = False
        '
        'ABWHEEL
        '
        Me.ABWHEEL.Image = Global.My.Resources.Resources.gettestrlargespinnerorange
        Me.ABWHEEL.Location = New System.Drawing.Point(209, 40)
        Me.ABWHEEL.Name = "ABWHEEL"
        Me.ABWHEEL.Size = New System.Drawing.Size(139, 130)
        Me.ABWHEEL.TabIndex = 236
        Me.ABWHEEL.TabStop = False
        Me.ABWHEEL.Visible = False
        '
        'Button48
        '
        Me.Button48.BackColor = System.Drawing.Color.SteelBlue
        Me.Button48.ForeColor = System.Drawing.Color.White
        Me.Button48.Location = New System.Drawing.Point(47, 387)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(143, 28)
        Me.Button48.TabIndex = 242
        Me.Button48.Text = "BETA Insert Ramping"
        Me.Button48.UseVisualStyleBackColor = False
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.Red
        Me.Label132.Location = New System.Drawing.Point(-2, 496)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(394, 16)
        Me.Label132.TabIndex = 241
        Me.Label132.Text = "NOTE: 130000 Maximum Commands can be loaded and buffered"
        '
        'Absoscriptloaded
        '
        Me.Absoscriptloaded.AutoSize = True
        Me.Absoscriptloaded.BackColor = System.Drawing.Color.White
        Me.Absoscriptloaded.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Absoscriptloaded.ForeColor = System.Drawing.Color.Red
        Me.Absoscriptloaded.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Absoscriptloaded.Location = New System.Drawing.Point(115, 16)
        Me.Absoscriptloaded.Name = "Absoscriptloaded"
        Me.Absoscriptloaded.Size = New System.Drawing.Size(45, 16)
        Me.Absoscriptloaded.TabIndex = 238
        Me.Absoscriptloaded.Text = "None"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.BackColor = System.Drawing.Color.White
        Me.Label137.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label137.ForeColor = System.Drawing.Color.Black
        Me.Label137.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label137.Location = New System.Drawing.Point(7, 16)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(109, 16)
        Me.Label137.TabIndex = 237
        Me.Label137.Text = "Script Loaded:"
        '
        'Waitbuffering
        '
        Me.Waitbuffering.AutoSize = True
        Me.Waitbuffering.BackColor = System.Drawing.Color.Red
        Me.Waitbuffering.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Waitbuffering.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Waitbuffering.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Waitbuffering.Location = New System.Drawing.Point(48, 189)
        Me.Waitbuffering.Name = "Waitbuffering"
        Me.Waitbuffering.Size = New System.Drawing.Size(290, 110)
        Me.Waitbuffering.TabIndex = 235
        Me.Waitbuffering.Text = "Buffering" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Please Wait"
        Me.Waitbuffering.Visible = False
        '
        'SinButton32
        '
        Me.SinButton32.BackColor = System.Drawing.Color.SteelBlue
        Me.SinButton32.ForeColor = System.Drawing.Color.White
        Me.SinButton32.Location = New System.Drawing.Point(222, 387)
        Me.SinButton32.Name = "SinButton32"
        Me.SinButton32.Size = New System.Drawing.Size(143, 28)
        Me.SinButton32.TabIndex = 233
        Me.SinButton32.TabStop = False
        Me.SinButton32.Text = "Enumerate Script"
        Me.SinButton32.UseVisualStyleBackColor = False
        '
        'SinProgressBar1
        '
        Me.SinProgressBar1.Location = New System.Drawing.Point(21, 318)
        Me.SinProgressBar1.Name = "SinProgressBar1"
        Me.SinProgressBar1.Size = New System.Drawing.Size(352, 23)
        Me.SinProgressBar1.TabIndex = 232
        '
        'Sinlinesdone
        '
        Me.Sinlinesdone.AutoSize = True
        Me.Sinlinesdone.BackColor = System.Drawing.Color.Black
        Me.Sinlinesdone.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sinlinesdone.ForeColor = System.Drawing.Color.Lime
        Me.Sinlinesdone.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Sinlinesdone.Location = New System.Drawing.Point(83, 352)
        Me.Sinlinesdone.Name = "Sinlinesdone"
        Me.Sinlinesdone.Size = New System.Drawing.Size(111, 29)
        Me.Sinlinesdone.TabIndex = 230
        Me.Sinlinesdone.Text = "0000000"
        '
        'SinLabel91
        '
        Me.SinLabel91.AutoSize = True
        Me.SinLabel91.BackColor = System.Drawing.Color.White
        Me.SinLabel91.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SinLabel91.ForeColor = System.Drawing.Color.Black
        Me.SinLabel91.Location = New System.Drawing.Point(7, 365)
        Me.SinLabel91.Name = "SinLabel91"
        Me.SinLabel91.Size = New System.Drawing.Size(70, 16)
        Me.SinLabel91.TabIndex = 231
        Me.SinLabel91.Text = "Script Line"
        '
        'Sinlinesloaded
        '
        Me.Sinlinesloaded.AutoSize = True
        Me.Sinlinesloaded.BackColor = System.Drawing.Color.Black
        Me.Sinlinesloaded.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sinlinesloaded.ForeColor = System.Drawing.Color.Lime
        Me.Sinlinesloaded.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Sinlinesloaded.Location = New System.Drawing.Point(250, 352)
        Me.Sinlinesloaded.Name = "Sinlinesloaded"
        Me.Sinlinesloaded.Size = New System.Drawing.Size(111, 29)
        Me.Sinlinesloaded.TabIndex = 222
        Me.Sinlinesloaded.Text = "0000000"
        '
        'SinGroupBox30
        '
        Me.SinGroupBox30.BackColor = System.Drawing.Color.White
        Me.SinGroupBox30.Controls.Add(Me.checkinvalidchrs)
        Me.SinGroupBox30.Controls.Add(Me.SinmLoadCSVScript)
        Me.SinGroupBox30.Controls.Add(Me.SinmSaveCSVScript)
        Me.SinGroupBox30.Controls.Add(Me.SinmClearCSVWindow)
        Me.SinGroupBox30.ForeColor = System.Drawing.Color.Black
        Me.SinGroupBox30.Location = New System.Drawing.Point(4, 416)
        Me.SinGroupBox30.Name = "SinGroupBox30"
        Me.SinGroupBox30.Size = New System.Drawing.Size(381, 80)
        Me.SinGroupBox30.TabIndex = 229
        Me.SinGroupBox30.TabStop = False
        Me.SinGroupBox30.Text = "Scripting"
        '
        'checkinvalidchrs
        '
        Me.checkinvalidchrs.AutoSize = True
        Me.checkinvalidchrs.Location = New System.Drawing.Point(6, 17)
        Me.checkinvalidchrs.Name = "checkinvalidchrs"
        Me.checkinvalidchrs.Size = New System.Drawing.Size(255, 17)
        Me.checkinvalidchrs.TabIndex = 235
        Me.checkinvalidchrs.TabStop = False
        Me.checkinvalidchrs.Text = "Check for invalid characters when loading script."
        Me.checkinvalidchrs.UseVisualStyleBackColor = True
        '
        'SinmLoadCSVScript
        '
        Me.SinmLoadCSVScript.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SinmLoadCSVScript.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SinmLoadCSVScript.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SinmLoadCSVScript.ForeColor = System.Drawing.Color.Black
        Me.SinmLoadCSVScript.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SinmLoadCSVScript.Location = New System.Drawing.Point(133, 40)
        Me.SinmLoadCSVScript.Name = "SinmLoadCSVScript"
        Me.SinmLoadCSVScript.Size = New System.Drawing.Size(110, 30)
        Me.SinmLoadCSVScript.TabIndex = 0
        Me.SinmLoadCSVScript.TabStop = False
        Me.SinmLoadCSVScript.Text = "Load CSV Script"
        Me.SinmLoadCSVScript.UseVisualStyleBackColor = False
        '
        'SinmSaveCSVScript
        '
        Me.SinmSaveCSVScript.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SinmSaveCSVScript.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SinmSaveCSVScript.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SinmSaveCSVScript.ForeColor = System.Drawing.Color.Black
        Me.SinmSaveCSVScript.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SinmSaveCSVScript.Location = New System.Drawing.Point(251, 40)
        Me.SinmSaveCSVScript.Name = "SinmSaveCSVScript"
        Me.SinmSaveCSVScript.Size = New System.Drawing.Size(110, 30)
        Me.SinmSaveCSVScript.TabIndex = 0
        Me.SinmSaveCSVScript.TabStop = False
        Me.SinmSaveCSVScript.Text = "Save CSV Script"
        Me.SinmSaveCSVScript.UseVisualStyleBackColor = False
        '
        'SinmClearCSVWindow
        '
        Me.SinmClearCSVWindow.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SinmClearCSVWindow.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SinmClearCSVWindow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SinmClearCSVWindow.ForeColor = System.Drawing.Color.Black
        Me.SinmClearCSVWindow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SinmClearCSVWindow.Location = New System.Drawing.Point(15, 40)
        Me.SinmClearCSVWindow.Name = "SinmClearCSVWindow"
        Me.SinmClearCSVWindow.Size = New System.Drawing.Size(110, 30)
        Me.SinmClearCSVWindow.TabIndex = 0
        Me.SinmClearCSVWindow.TabStop = False
        Me.SinmClearCSVWindow.Text = "Clear Script"
        Me.SinmClearCSVWindow.UseVisualStyleBackColor = False
        '
        'Sinmrichtextbox4
        '
        Me.Sinmrichtextbox4.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Sinmrichtextbox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sinmrichtextbox4.Location = New System.Drawing.Point(21, 35)
        Me.Sinmrichtextbox4.Name = "Sinmrichtextbox4"
        Me.Sinmrichtextbox4.Size = New System.Drawing.Size(350, 277)
        Me.Sinmrichtextbox4.TabIndex = 224
        Me.Sinmrichtextbox4.TabStop = False
        Me.Sinmrichtextbox4.Text = ""
        Me.Sinmrichtextbox4.WordWrap = False
        '
        'SinmLabel88
        '
        Me.SinmLabel88.AutoSize = True
        Me.SinmLabel88.BackColor = System.Drawing.Color.White
        Me.SinmLabel88.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SinmLabel88.ForeColor = System.Drawing.Color.Black
        Me.SinmLabel88.Location = New System.Drawing.Point(200, 365)
        Me.SinmLabel88.Name = "SinmLabel88"
        Me.SinmLabel88.Size = New System.Drawing.Size(47, 16)
        Me.SinmLabel88.TabIndex = 223
        Me.SinmLabel88.Text = "of total"
        '
        'SinBETWINDPITCH
        '
        Me.SinBETWINDPITCH.BackColor = System.Drawing.Color.White
        Me.SinBETWINDPITCH.Controls.Add(Me.Exactinfo)
        Me.SinBETWINDPITCH.Controls.Add(Me.Directiondelay)
        Me.SinBETWINDPITCH.Controls.Add(Me.Label267)
        Me.SinBETWINDPITCH.Controls.Add(Me.constantvelocity)
        Me.SinBETWINDPITCH.Controls.Add(Me.Button35)
        Me.SinBETWINDPITCH.Controls.Add(Me.ExactStop)
        Me.SinBETWINDPITCH.Controls.Add(Me.Ascriptplugged)
        Me.SinBETWINDPITCH.Controls.Add(Me.Label127)
        Me.SinBETWINDPITCH.Controls.Add(Me.SinLabel81)
        Me.SinBETWINDPITCH.Controls.Add(Me.SinLabel95)
        Me.SinBETWINDPITCH.Controls.Add(Me.SinLabel65)
        Me.SinBETWINDPITCH.Controls.Add(Me.SinBETcompletedwindings)
        Me.SinBETWINDPITCH.Controls.Add(Me.SinBETjogdgreebobbin)
        Me.SinBETWINDPITCH.Controls.Add(Me.SinLabel66)
        Me.SinBETWINDPITCH.Controls.Add(Me.PictureBox15)
        Me.SinBETWINDPITCH.Controls.Add(Me.SinBETreset)
        Me.SinBETWINDPITCH.Controls.Add(Me.SinButton34)
        Me.SinBETWINDPITCH.Controls.Add(Me.SinmPictureBox8)
        Me.SinBETWINDPITCH.Controls.Add(Me.SinButton35)
        Me.SinBETWINDPITCH.Controls.Add(Me.SinLabel85)
        Me.SinBETWINDPITCH.Controls.Add(Me.SinmLabel3)
        Me.SinBETWINDPITCH.Controls.Add(Me.SinLabel83)
        Me.SinBETWINDPITCH.Controls.Add(Me.SinmButton1)
        Me.SinBETWINDPITCH.Controls.Add(Me.SinBETjogpitchfeeder)
        Me.SinBETWINDPITCH.Controls.Add(Me.SinmButton2)
        Me.SinBETWINDPITCH.Controls.Add(Me.SinBETRPM)
        Me.SinBETWINDPITCH.Controls.Add(Me.SinLabel80)
        Me.SinBETWINDPITCH.Controls.Add(Me.SinmLabel4)
        Me.SinBETWINDPITCH.Controls.Add(Me.BETbobbinpos)
        Me.SinBETWINDPITCH.Controls.Add(Me.SinSinBETfeederpos)
        Me.SinBETWINDPITCH.Controls.Add(Me.SinLabel84)
        Me.SinBETWINDPITCH.Controls.Add(Me.SinLabel86)
        Me.SinBETWINDPITCH.Controls.Add(Me.SinLabel82)
        Me.SinBETWINDPITCH.Controls.Add(Me.comments)
        Me.SinBETWINDPITCH.Controls.Add(Me.Label128)
        Me.SinBETWINDPITCH.Controls.Add(Me.ABreply)
        Me.SinBETWINDPITCH.Controls.Add(Me.Button44)
        Me.SinBETWINDPITCH.ForeColor = System.Drawing.Color.Black
        Me.SinBETWINDPITCH.Location = New System.Drawing.Point(391, 14)
        Me.SinBETWINDPITCH.Name = "SinBETWINDPITCH"
        Me.SinBETWINDPITCH.Size = New System.Drawing.Size(475, 315)
        Me.SinBETWINDPITCH.TabIndex = 228
        Me.SinBETWINDPITCH.TabStop = False
        Me.SinBETWINDPITCH.Text = "Status"
        '
        'Directiondelay
        '
        Me.Directiondelay.AutoSize = True
        Me.Directiondelay.Location = New System.Drawing.Point(349, 178)
        Me.Directiondelay.Name = "Directiondelay"
        Me.Directiondelay.Size = New System.Drawing.Size(98, 17)
        Me.Directiondelay.TabIndex = 246
        Me.Directiondelay.TabStop = False
        Me.Directiondelay.Text = "Direction Delay"
        Me.Directiondelay.UseVisualStyleBackColor = True
        '
        'Label267
        '
        Me.Label267.AutoSize = True
        Me.Label267.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label267.ForeColor = System.Drawing.Color.Red
        Me.Label267.Location = New System.Drawing.Point(321, 243)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(109, 16)
        Me.Label267.TabIndex = 244
        Me.Label267.Text = "Mini must use CV"
        '
        'constantvelocity
        '
        Me.constantvelocity.AutoSize = True
        Me.constantvelocity.Location = New System.Drawing.Point(349, 223)
        Me.constantvelocity.Name = "constantvelocity"
        Me.constantvelocity.Size = New System.Drawing.Size(107, 17)
        Me.constantvelocity.TabIndex = 243
        Me.constantvelocity.Text = "Constant Velocity"
        Me.constantvelocity.UseVisualStyleBackColor = True
        '
        'Button35
        '
        Me.Button35.BackColor = System.Drawing.Color.SteelBlue
        Me.Button35.ForeColor = System.Drawing.Color.White
        Me.Button35.Location = New System.Drawing.Point(276, 259)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(66, 25)
        Me.Button35.TabIndex = 241
        Me.Button35.Text = "Help"
        Me.Button35.UseVisualStyleBackColor = False
        '
        'ExactStop
        '
        Me.ExactStop.AutoSize = True
        Me.ExactStop.Location = New System.Drawing.Point(349, 200)
        Me.ExactStop.Name = "ExactStop"
        Me.ExactStop.Size = New System.Drawing.Size(77, 17)
        Me.ExactStop.TabIndex = 242
        Me.ExactStop.Text = "Exact Stop"
        Me.ExactStop.UseVisualStyleBackColor = True
        '
        'Ascriptplugged
        '
        Me.Ascriptplugged.BackColor = System.Drawing.Color.Red
        Me.Ascriptplugged.Location = New System.Drawing.Point(115, 259)
        Me.Ascriptplugged.Name = "Ascriptplugged"
        Me.Ascriptplugged.Size = New System.Drawing.Size(64, 20)
        Me.Ascriptplugged.TabIndex = 91
        Me.Ascriptplugged.TabStop = False
        Me.Ascriptplugged.Text = "Un-Plugged"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.BackColor = System.Drawing.Color.Transparent
    End Sub

End Class
End Namespace
