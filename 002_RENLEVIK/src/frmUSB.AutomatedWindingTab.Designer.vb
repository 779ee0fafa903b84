Namespace RENLEVIK
Partial Class frmUSB
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeAutomatedWindingTab()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUSB))
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(448, 267)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(441, 135)
        Me.PictureBox2.TabIndex = 196
        Me.PictureBox2.TabStop = False
        '
        'MoreScriptCommands
        '
        Me.MoreScriptCommands.BackColor = System.Drawing.Color.White
        Me.MoreScriptCommands.Controls.Add(Me.TurnOutput4OFF)
        Me.MoreScriptCommands.Controls.Add(Me.TurnOutput4On)
        Me.MoreScriptCommands.Controls.Add(Me.Label32)
        Me.MoreScriptCommands.Controls.Add(Me.pausebetweencommands)
        Me.MoreScriptCommands.Controls.Add(Me.MoreADreturnzero)
        Me.MoreScriptCommands.Controls.Add(Me.MoreLoopCount)
        Me.MoreScriptCommands.Controls.Add(Me.Label162)
        Me.MoreScriptCommands.Controls.Add(Me.MoreAddcommand)
        Me.MoreScriptCommands.Controls.Add(Me.CloseBobbinscript)
        Me.MoreScriptCommands.Controls.Add(Me.ADDpausebetweencommands)
        Me.MoreScriptCommands.Controls.Add(Me.resetfeederpos)
        Me.MoreScriptCommands.Controls.Add(Me.Button52)
        Me.MoreScriptCommands.Controls.Add(Me.addresetcountercommand)
        Me.MoreScriptCommands.Controls.Add(Me.Label278)
        Me.MoreScriptCommands.Controls.Add(Me.MoreADDSTOPloopCHECK)
        Me.MoreScriptCommands.Controls.Add(Me.Label277)
        Me.MoreScriptCommands.Controls.Add(Me.COMpickuplist)
        Me.MoreScriptCommands.Controls.Add(Me.MoreAddloopCHECK)
        Me.MoreScriptCommands.Controls.Add(Me.COMbobbinlist)
        Me.MoreScriptCommands.Controls.Add(Me.Button51)
        Me.MoreScriptCommands.Controls.Add(Me.AddPauseMessageCheck)
        Me.MoreScriptCommands.Controls.Add(Me.AddCommentCheck)
        Me.MoreScriptCommands.Controls.Add(Me.ADcomment)
        Me.MoreScriptCommands.Controls.Add(Me.ADpauseMessage)
        Me.MoreScriptCommands.Controls.Add(Me.Label276)
        Me.MoreScriptCommands.Location = New System.Drawing.Point(448, 7)
        Me.MoreScriptCommands.Name = "MoreScriptCommands"
        Me.MoreScriptCommands.Size = New System.Drawing.Size(441, 531)
        Me.MoreScriptCommands.TabIndex = 233
        Me.MoreScriptCommands.TabStop = False
        Me.MoreScriptCommands.Text = "More Commands"
        Me.MoreScriptCommands.Visible = False
        '
        'TurnOutput4OFF
        '
        Me.TurnOutput4OFF.AutoSize = True
        Me.TurnOutput4OFF.BackColor = System.Drawing.Color.White
        Me.TurnOutput4OFF.ForeColor = System.Drawing.Color.Black
        Me.TurnOutput4OFF.Location = New System.Drawing.Point(264, 232)
        Me.TurnOutput4OFF.Name = "TurnOutput4OFF"
        Me.TurnOutput4OFF.Size = New System.Drawing.Size(109, 17)
        Me.TurnOutput4OFF.TabIndex = 241
        Me.TurnOutput4OFF.Text = "Turn Output 4 Off"
        Me.TurnOutput4OFF.UseVisualStyleBackColor = False
        '
        'TurnOutput4On
        '
        Me.TurnOutput4On.AutoSize = True
        Me.TurnOutput4On.BackColor = System.Drawing.Color.White
        Me.TurnOutput4On.ForeColor = System.Drawing.Color.Black
        Me.TurnOutput4On.Location = New System.Drawing.Point(265, 209)
        Me.TurnOutput4On.Name = "TurnOutput4On"
        Me.TurnOutput4On.Size = New System.Drawing.Size(109, 17)
        Me.TurnOutput4On.TabIndex = 240
        Me.TurnOutput4On.Text = "Turn Output 4 On"
        Me.TurnOutput4On.UseVisualStyleBackColor = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label32.Location = New System.Drawing.Point(17, 18)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(160, 13)
        Me.Label32.TabIndex = 239
        Me.Label32.Text = "Add command to the Script"
        '
        'pausebetweencommands
        '
        Me.pausebetweencommands.BackColor = System.Drawing.Color.PaleGreen
        Me.pausebetweencommands.Location = New System.Drawing.Point(221, 122)
        Me.pausebetweencommands.Name = "pausebetweencommands"
        Me.pausebetweencommands.Size = New System.Drawing.Size(51, 20)
        Me.pausebetweencommands.TabIndex = 230
        Me.pausebetweencommands.Text = "100"
        '
        'MoreADreturnzero
        '
        Me.MoreADreturnzero.AutoSize = True
        Me.MoreADreturnzero.BackColor = System.Drawing.Color.White
        Me.MoreADreturnzero.ForeColor = System.Drawing.Color.Black
        Me.MoreADreturnzero.Location = New System.Drawing.Point(20, 232)
        Me.MoreADreturnzero.Name = "MoreADreturnzero"
        Me.MoreADreturnzero.Size = New System.Drawing.Size(126, 17)
        Me.MoreADreturnzero.TabIndex = 233
        Me.MoreADreturnzero.Text = "Move Feeder to Zero"
        Me.MoreADreturnzero.UseVisualStyleBackColor = False
        '
        'MoreLoopCount
        '
        Me.MoreLoopCount.BackColor = System.Drawing.Color.PaleGreen
        Me.MoreLoopCount.Location = New System.Drawing.Point(166, 185)
        Me.MoreLoopCount.Name = "MoreLoopCount"
        Me.MoreLoopCount.Size = New System.Drawing.Size(51, 20)
        Me.MoreLoopCount.TabIndex = 224
        Me.MoreLoopCount.Text = "10"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label162.Location = New System.Drawing.Point(24, 278)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(242, 13)
        Me.Label162.TabIndex = 238
        Me.Label162.Text = "Add a existing saved Bobbin to the Script"
        '
        'CloseBobbinscript
        '
        Me.CloseBobbinscript.BackColor = System.Drawing.Color.SteelBlue
        Me.CloseBobbinscript.ForeColor = System.Drawing.Color.White
        Me.CloseBobbinscript.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CloseBobbinscript.Location = New System.Drawing.Point(345, 493)
        Me.CloseBobbinscript.Name = "CloseBobbinscript"
        Me.CloseBobbinscript.Size = New System.Drawing.Size(90, 34)
        Me.CloseBobbinscript.TabIndex = 217
        Me.CloseBobbinscript.TabStop = False
        Me.CloseBobbinscript.Text = "Close"
        Me.CloseBobbinscript.UseVisualStyleBackColor = False
        '
        'ADDpausebetweencommands
        '
        Me.ADDpausebetweencommands.AutoSize = True
        Me.ADDpausebetweencommands.BackColor = System.Drawing.Color.White
        Me.ADDpausebetweencommands.ForeColor = System.Drawing.Color.Black
        Me.ADDpausebetweencommands.Location = New System.Drawing.Point(20, 126)
        Me.ADDpausebetweencommands.Name = "ADDpausebetweencommands"
        Me.ADDpausebetweencommands.Size = New System.Drawing.Size(199, 17)
        Me.ADDpausebetweencommands.TabIndex = 229
        Me.ADDpausebetweencommands.Text = "Add Pause between commands (Ms)"
        Me.ADDpausebetweencommands.UseVisualStyleBackColor = False
        '
        'resetfeederpos
        '
        Me.resetfeederpos.AutoSize = True
        Me.resetfeederpos.BackColor = System.Drawing.Color.White
        Me.resetfeederpos.ForeColor = System.Drawing.Color.Black
        Me.resetfeederpos.Location = New System.Drawing.Point(20, 166)
        Me.resetfeederpos.Name = "resetfeederpos"
        Me.resetfeederpos.Size = New System.Drawing.Size(338, 17)
        Me.resetfeederpos.TabIndex = 228
        Me.resetfeederpos.Text = "Reset Feeder Position to Zero. (This does not move Feeder Motor)"
        Me.resetfeederpos.UseVisualStyleBackColor = False
        '
        'Button52
        '
        Me.Button52.BackColor = System.Drawing.Color.SteelBlue
        Me.Button52.ForeColor = System.Drawing.Color.White
        Me.Button52.Location = New System.Drawing.Point(228, 349)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(172, 30)
        Me.Button52.TabIndex = 237
        Me.Button52.Text = "ADD Pickup to Script"
        Me.Button52.UseVisualStyleBackColor = False
        '
        'addresetcountercommand
        '
        Me.addresetcountercommand.AutoSize = True
        Me.addresetcountercommand.BackColor = System.Drawing.Color.White
        Me.addresetcountercommand.ForeColor = System.Drawing.Color.Black
        Me.addresetcountercommand.Location = New System.Drawing.Point(20, 144)
        Me.addresetcountercommand.Name = "addresetcountercommand"
        Me.addresetcountercommand.Size = New System.Drawing.Size(335, 17)
        Me.addresetcountercommand.TabIndex = 227
        Me.addresetcountercommand.Text = "Reset Winds Counter to Zero. (This does not move Bobbin Motor)"
        Me.addresetcountercommand.UseVisualStyleBackColor = False
        '
        'Label278
        '
        Me.Label278.AutoSize = True
        Me.Label278.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label278.ForeColor = System.Drawing.Color.Black
        Me.Label278.Location = New System.Drawing.Point(273, 298)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(83, 16)
        Me.Label278.TabIndex = 236
        Me.Label278.Text = "Pickup List"
        '
        'MoreADDSTOPloopCHECK
        '
        Me.MoreADDSTOPloopCHECK.AutoSize = True
        Me.MoreADDSTOPloopCHECK.BackColor = System.Drawing.Color.White
        Me.MoreADDSTOPloopCHECK.ForeColor = System.Drawing.Color.Black
        Me.MoreADDSTOPloopCHECK.Location = New System.Drawing.Point(20, 210)
        Me.MoreADDSTOPloopCHECK.Name = "MoreADDSTOPloopCHECK"
        Me.MoreADDSTOPloopCHECK.Size = New System.Drawing.Size(102, 17)
        Me.MoreADDSTOPloopCHECK.TabIndex = 225
        Me.MoreADDSTOPloopCHECK.Text = "Add Finish Loop"
        Me.MoreADDSTOPloopCHECK.UseVisualStyleBackColor = False
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label277.ForeColor = System.Drawing.Color.Black
        Me.Label277.Location = New System.Drawing.Point(72, 298)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(85, 16)
        Me.Label277.TabIndex = 235
        Me.Label277.Text = "Bobbin List"
        '
        'COMpickuplist
        '
        Me.COMpickuplist.BackColor = System.Drawing.Color.PaleGreen
        Me.COMpickuplist.FormattingEnabled = True
        Me.COMpickuplist.Location = New System.Drawing.Point(228, 321)
        Me.COMpickuplist.Name = "COMpickuplist"
        Me.COMpickuplist.Size = New System.Drawing.Size(172, 21)
        Me.COMpickuplist.TabIndex = 234
        '
        'MoreAddloopCHECK
        '
        Me.MoreAddloopCHECK.AutoSize = True
        Me.MoreAddloopCHECK.BackColor = System.Drawing.Color.White
        Me.MoreAddloopCHECK.ForeColor = System.Drawing.Color.Black
        Me.MoreAddloopCHECK.Location = New System.Drawing.Point(20, 188)
        Me.MoreAddloopCHECK.Name = "MoreAddloopCHECK"
        Me.MoreAddloopCHECK.Size = New System.Drawing.Size(149, 17)
        Me.MoreAddloopCHECK.TabIndex = 223
        Me.MoreAddloopCHECK.Text = "Add Start Loop with count"
        Me.MoreAddloopCHECK.UseVisualStyleBackColor = False
        '
        'COMbobbinlist
        '
        Me.COMbobbinlist.BackColor = System.Drawing.Color.PaleGreen
        Me.COMbobbinlist.FormattingEnabled = True
        Me.COMbobbinlist.Location = New System.Drawing.Point(28, 321)
        Me.COMbobbinlist.Name = "COMbobbinlist"
        Me.COMbobbinlist.Size = New System.Drawing.Size(172, 21)
        Me.COMbobbinlist.TabIndex = 233
        '
        'Button51
        '
        Me.Button51.BackColor = System.Drawing.Color.SteelBlue
        Me.Button51.ForeColor = System.Drawing.Color.White
        Me.Button51.Location = New System.Drawing.Point(28, 349)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(172, 30)
        Me.Button51.TabIndex = 231
        Me.Button51.Text = "ADD Bobbin to Script"
        Me.Button51.UseVisualStyleBackColor = False
        '
        'AddPauseMessageCheck
        '
        Me.AddPauseMessageCheck.AutoSize = True
        Me.AddPauseMessageCheck.BackColor = System.Drawing.Color.White
        Me.AddPauseMessageCheck.ForeColor = System.Drawing.Color.Black
        Me.AddPauseMessageCheck.Location = New System.Drawing.Point(20, 79)
        Me.AddPauseMessageCheck.Name = "AddPauseMessageCheck"
        Me.AddPauseMessageCheck.Size = New System.Drawing.Size(145, 17)
        Me.AddPauseMessageCheck.TabIndex = 222
        Me.AddPauseMessageCheck.Text = "Add Pause and Message"
        Me.AddPauseMessageCheck.UseVisualStyleBackColor = False
        '
        'AddCommentCheck
        '
        Me.AddCommentCheck.AutoSize = True
        Me.AddCommentCheck.BackColor = System.Drawing.Color.White
        Me.AddCommentCheck.ForeColor = System.Drawing.Color.Black
        Me.AddCommentCheck.Location = New System.Drawing.Point(20, 36)
        Me.AddCommentCheck.Name = "AddCommentCheck"
        Me.AddCommentCheck.Size = New System.Drawing.Size(92, 17)
        Me.AddCommentCheck.TabIndex = 220
        Me.AddCommentCheck.Text = "Add Comment"
        Me.AddCommentCheck.UseVisualStyleBackColor = False
        '
        'ADcomment
        '
        Me.ADcomment.BackColor = System.Drawing.Color.PaleGreen
        Me.ADcomment.Location = New System.Drawing.Point(20, 54)
        Me.ADcomment.Name = "ADcomment"
        Me.ADcomment.Size = New System.Drawing.Size(359, 20)
        Me.ADcomment.TabIndex = 218
        Me.ADcomment.Text = "Type your comment in here,"
        '
        'ADpauseMessage
        '
        Me.ADpauseMessage.BackColor = System.Drawing.Color.PaleGreen
        Me.ADpauseMessage.Location = New System.Drawing.Point(20, 97)
        Me.ADpauseMessage.Name = "ADpauseMessage"
        Me.ADpauseMessage.Size = New System.Drawing.Size(359, 20)
        Me.ADpauseMessage.TabIndex = 221
        Me.ADpauseMessage.Text = "Type your Pause Message in here."
        '
        'Label276
        '
        Me.Label276.AutoSize = True
        Me.Label276.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label276.ForeColor = System.Drawing.Color.Black
        Me.Label276.Location = New System.Drawing.Point(23, 385)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(364, 135)
        Me.Label276.TabIndex = 233
        Me.Label276.Text = resources.GetString("Label276.Text")
        '
        'Reset2
        '
        Me.Reset2.BackColor = System.Drawing.Color.GreenYellow
        Me.Reset2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Reset2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reset2.ForeColor = System.Drawing.Color.Black
        Me.Reset2.Location = New System.Drawing.Point(414, 293)
        Me.Reset2.Name = "Reset2"
        Me.Reset2.Size = New System.Drawing.Size(167, 42)
        Me.Reset2.TabIndex = 208
        Me.Reset2.Text = "RESET"
        Me.Reset2.UseVisualStyleBackColor = False
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Black
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox19)
        Me.TabPage1.Controls.Add(Me.GroupBox13)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.MixedTPLgroupbox)
        Me.TabPage1.Controls.Add(Me.TabControl1)
        Me.TabPage1.Controls.Add(Me.MixedTPLScript)
        Me.TabPage1.ForeColor = System.Drawing.Color.Black
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(901, 544)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "Automated Winding"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.Label63)
        Me.GroupBox4.Controls.Add(Me.LayerWGb)
        Me.GroupBox4.Controls.Add(Me.Button75)
        Me.GroupBox4.Controls.Add(Me.CheckMoveWireGuide)
        Me.GroupBox4.Controls.Add(Me.GPOS)
        Me.GroupBox4.Controls.Add(Me.Label109)
        Me.GroupBox4.Controls.Add(Me.PictureBox12)
        Me.GroupBox4.Controls.Add(Me.Button6)
        Me.GroupBox4.Controls.Add(Me.CheckBox3)
        Me.GroupBox4.Controls.Add(Me.Button4)
        Me.GroupBox4.Controls.Add(Me.Fpos)
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Controls.Add(Me.GBRPM)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.GBwindscomplete)
        Me.GroupBox4.Controls.Add(Me.gbw)
        Me.GroupBox4.Location = New System.Drawing.Point(585, 353)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(307, 181)
        Me.GroupBox4.TabIndex = 167
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Status"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(249, 141)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(23, 13)
        Me.Label63.TabIndex = 189
        Me.Label63.Text = "mm"
        '
        'GPOS
        '
        Me.GPOS.AutoSize = True
        Me.GPOS.BackColor = System.Drawing.Color.Black
        Me.GPOS.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GPOS.ForeColor = System.Drawing.Color.Lime
        Me.GPOS.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GPOS.Location = New System.Drawing.Point(121, 83)
        Me.GPOS.Name = "GPOS"
        Me.GPOS.Size = New System.Drawing.Size(104, 29)
        Me.GPOS.TabIndex = 182
        Me.GPOS.Text = "00.0000"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.BackColor = System.Drawing.Color.Transparent
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(126, 63)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(112, 20)
        Me.Label109.TabIndex = 183
        Me.Label109.Text = "Guide Position"
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = My.Resources.Resources.anistatic
        Me.PictureBox12.Location = New System.Drawing.Point(249, 74)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox12.TabIndex = 181
        Me.PictureBox12.TabStop = False
        Me.PictureBox12.Visible = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(7, 158)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(238, 17)
        Me.CheckBox3.TabIndex = 0
        Me.CheckBox3.TabStop = False
        Me.CheckBox3.Text = "Increment counters when jog buttons clicked"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Fpos
        '
        Me.Fpos.AutoSize = True
        Me.Fpos.BackColor = System.Drawing.Color.Black
        Me.Fpos.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fpos.ForeColor = System.Drawing.Color.Lime
        Me.Fpos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Fpos.Location = New System.Drawing.Point(133, 32)
        Me.Fpos.Name = "Fpos"
        Me.Fpos.Size = New System.Drawing.Size(160, 29)
        Me.Fpos.TabIndex = 157
        Me.Fpos.Text = "000.0000000"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(153, 12)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(120, 20)
        Me.Label34.TabIndex = 158
        Me.Label34.Text = "Feeder Position"
        '
        'GroupBox19
        '
        Me.GroupBox19.BackColor = System.Drawing.Color.White
        Me.GroupBox19.Controls.Add(Me.editing)
        Me.GroupBox19.Controls.Add(Me.callab)
        Me.GroupBox19.Controls.Add(Me.calculatebobbinwidth)
        Me.GroupBox19.Controls.Add(Me.Label86)
        Me.GroupBox19.Controls.Add(Me.calculatedwiresize)
        Me.GroupBox19.Controls.Add(Me.windsperlayerori)
        Me.GroupBox19.Controls.Add(Me.Label23)
        Me.GroupBox19.Controls.Add(Me.ptype)
        Me.GroupBox19.Controls.Add(Me.Label26)
        Me.GroupBox19.Controls.Add(Me.Label13)
        Me.GroupBox19.Controls.Add(Me.calctotllayers)
        Me.GroupBox19.Controls.Add(Me.Label9)
        Me.GroupBox19.Controls.Add(Me.TextBox40)
        Me.GroupBox19.Controls.Add(Me.oklabel)
        Me.GroupBox19.Controls.Add(Me.Label20)
        Me.GroupBox19.Location = New System.Drawing.Point(9, 257)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(565, 98)
        Me.GroupBox19.TabIndex = 186
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Status and Calculations"
        '
        'editing
        '
        Me.editing.AutoSize = True
        Me.editing.BackColor = System.Drawing.Color.Red
        Me.editing.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editing.ForeColor = System.Drawing.Color.White
        Me.editing.Location = New System.Drawing.Point(85, -21)
        Me.editing.Name = "editing"
        Me.editing.Size = New System.Drawing.Size(400, 124)
        Me.editing.TabIndex = 197
        Me.editing.Text = vbCrLf & "After editing value,                       " & vbCrLf & "Please press return key ." & vbCrLf & vbCrLf
        Me.editing.Visible = False
        '
        'callab
        '
        Me.callab.AutoSize = True
        Me.callab.BackColor = System.Drawing.Color.Transparent
        Me.callab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.callab.Location = New System.Drawing.Point(273, 45)
        Me.callab.Name = "callab"
        Me.callab.Size = New System.Drawing.Size(155, 16)
        Me.callab.TabIndex = 180
        Me.callab.Text = "Calculated Bobbin Width"
        '
        'calculatebobbinwidth
        '
        Me.calculatebobbinwidth.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.calculatebobbinwidth.Enabled = False
        Me.calculatebobbinwidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calculatebobbinwidth.ForeColor = System.Drawing.Color.Black
        Me.calculatebobbinwidth.Location = New System.Drawing.Point(444, 40)
        Me.calculatebobbinwidth.Name = "calculatebobbinwidth"
        Me.calculatebobbinwidth.Size = New System.Drawing.Size(77, 22)
        Me.calculatebobbinwidth.TabIndex = 0
        Me.calculatebobbinwidth.TabStop = False
        Me.calculatebobbinwidth.Text = "4"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(273, 20)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(165, 16)
        Me.Label86.TabIndex = 178
        Me.Label86.Text = "Calculated Wire/Pitch Size"
        '
        'calculatedwiresize
        '
        Me.calculatedwiresize.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.calculatedwiresize.Enabled = False
        Me.calculatedwiresize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calculatedwiresize.ForeColor = System.Drawing.Color.Black
        Me.calculatedwiresize.Location = New System.Drawing.Point(444, 15)
        Me.calculatedwiresize.Name = "calculatedwiresize"
        Me.calculatedwiresize.Size = New System.Drawing.Size(77, 22)
        Me.calculatedwiresize.TabIndex = 0
        Me.calculatedwiresize.TabStop = False
        Me.calculatedwiresize.Text = "4"
        '
        'GroupBox13
        '
        Me.GroupBox13.BackColor = System.Drawing.Color.White
        Me.GroupBox13.Controls.Add(Me.Label289)
        Me.GroupBox13.Controls.Add(Me.AxisThreeOFFSET)
        Me.GroupBox13.Controls.Add(Me.Label290)
        Me.GroupBox13.Controls.Add(Me.HomeAxisthree)
        Me.GroupBox13.Controls.Add(Me.Label285)
        Me.GroupBox13.Controls.Add(Me.AxisThreeTRAVEL)
        Me.GroupBox13.Controls.Add(Me.Label287)
        Me.GroupBox13.Controls.Add(Me.Label288)
        Me.GroupBox13.Controls.Add(Me.Label96)
        Me.GroupBox13.Controls.Add(Me.Button22)
        Me.GroupBox13.Controls.Add(Me.Button23)
        Me.GroupBox13.Controls.Add(Me.Label57)
        Me.GroupBox13.Controls.Add(Me.OffsetMM)
        Me.GroupBox13.Controls.Add(Me.DisengageMotors)
        Me.GroupBox13.Controls.Add(Me.Label58)
        Me.GroupBox13.Controls.Add(Me.Label83)
        Me.GroupBox13.Controls.Add(Me.bobbinjogrev)
        Me.GroupBox13.Controls.Add(Me.Label82)
        Me.GroupBox13.Controls.Add(Me.Label81)
        Me.GroupBox13.Controls.Add(Me.Label80)
        Me.GroupBox13.Controls.Add(Me.Label79)
        Me.GroupBox13.Controls.Add(Me.Label72)
        Me.GroupBox13.Controls.Add(Me.forwardbobbinjog)
        Me.GroupBox13.Controls.Add(Me.reversebobbinjog)
        Me.GroupBox13.Controls.Add(Me.homeit)
        Me.GroupBox13.Controls.Add(Me.Button21)
        Me.GroupBox13.Controls.Add(Me.Label5)
        Me.GroupBox13.Controls.Add(Me.Button12)
        Me.GroupBox13.Controls.Add(Me.Button25)
        Me.GroupBox13.Controls.Add(Me.Label115)
        Me.GroupBox13.Controls.Add(Me.Button24)
        Me.GroupBox13.Controls.Add(Me.TextBox39)
        Me.GroupBox13.Controls.Add(Me.Button19)
        Me.GroupBox13.ForeColor = System.Drawing.Color.Black
        Me.GroupBox13.Location = New System.Drawing.Point(9, 358)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(565, 176)
        Me.GroupBox13.TabIndex = 19
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Controls"
        '
        'Label287
        '
        Me.Label287.AutoSize = True
        Me.Label287.BackColor = System.Drawing.Color.Transparent
        Me.Label287.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label287.Location = New System.Drawing.Point(365, 122)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(45, 13)
        Me.Label287.TabIndex = 202
        Me.Label287.Text = "Forward"
        '
        'Label288
        '
        Me.Label288.AutoSize = True
        Me.Label288.BackColor = System.Drawing.Color.Transparent
        Me.Label288.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label288.Location = New System.Drawing.Point(310, 122)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(32, 13)
        Me.Label288.TabIndex = 201
        Me.Label288.Text = "Back"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label96.Location = New System.Drawing.Point(311, 60)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(80, 13)
        Me.Label96.TabIndex = 199
        Me.Label96.Text = "Wire Guide Jog"
        '
        'DisengageMotors
        '
        Me.DisengageMotors.BackColor = System.Drawing.Color.LightCoral
        Me.DisengageMotors.Location = New System.Drawing.Point(13, 14)
        Me.DisengageMotors.Name = "DisengageMotors"
        Me.DisengageMotors.Size = New System.Drawing.Size(68, 44)
        Me.DisengageMotors.TabIndex = 0
        Me.DisengageMotors.Text = "Disengage" & vbCrLf & "Motors"
        Me.DisengageMotors.UseVisualStyleBackColor = False
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label82.Location = New System.Drawing.Point(229, 123)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(32, 13)
        Me.Label82.TabIndex = 193
        Me.Label82.Text = "Right"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label81.Location = New System.Drawing.Point(179, 123)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(25, 13)
        Me.Label81.TabIndex = 192
        Me.Label81.Text = "Left"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label80.Location = New System.Drawing.Point(74, 123)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(45, 13)
        Me.Label80.TabIndex = 191
        Me.Label80.Text = "Forward"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label79.Location = New System.Drawing.Point(19, 123)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(47, 13)
        Me.Label79.TabIndex = 190
        Me.Label79.Text = "Reverse"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label72.Location = New System.Drawing.Point(22, 60)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(90, 13)
        Me.Label72.TabIndex = 189
        Me.Label72.Text = "Bobbin Motor Jog"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(170, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 13)
        Me.Label5.TabIndex = 76
        Me.Label5.Text = "Feeder Arm Jog"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.converttomm)
        Me.GroupBox3.Controls.Add(Me.Label65)
        Me.GroupBox3.Controls.Add(Me.awgin)
        Me.GroupBox3.Controls.Add(Me.Label66)
        Me.GroupBox3.Controls.Add(Me.Resistance)
        Me.GroupBox3.Controls.Add(Me.reslabel)
        Me.GroupBox3.Controls.Add(Me.Blength)
        Me.GroupBox3.Controls.Add(Me.Pickupwidth1)
        Me.GroupBox3.Controls.Add(Me.Button32)
        Me.GroupBox3.Controls.Add(Me.EnterWireSizeLabel)
        Me.GroupBox3.Controls.Add(Me.EnterBobbinWidthLabel)
        Me.GroupBox3.Controls.Add(Me.EnterTotalWindsLabel)
        Me.GroupBox3.Controls.Add(Me.Bwire)
        Me.GroupBox3.Controls.Add(Me.GBBobbinHeight)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.GBTotalWinds)
        Me.GroupBox3.Controls.Add(Me.Label41)
        Me.GroupBox3.Controls.Add(Me.PictureBox9)
        Me.GroupBox3.Controls.Add(Me.PictureBox4)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(565, 243)
        Me.GroupBox3.TabIndex = 166
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Bobbin Dimensions"
        '
        'converttomm
        '
        Me.converttomm.BackColor = System.Drawing.Color.SteelBlue
        Me.converttomm.ForeColor = System.Drawing.Color.White
        Me.converttomm.Location = New System.Drawing.Point(460, 205)
        Me.converttomm.Name = "converttomm"
        Me.converttomm.Size = New System.Drawing.Size(103, 33)
        Me.converttomm.TabIndex = 0
        Me.converttomm.TabStop = False
        Me.converttomm.Text = "Convert awg>mm"
        Me.converttomm.UseVisualStyleBackColor = False
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.LightCyan
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(184, 217)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(156, 16)
        Me.Label65.TabIndex = 189
        Me.Label65.Text = "Closest awg value to mm"
        '
        'awgin
        '
        Me.awgin.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.awgin.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.awgin.Location = New System.Drawing.Point(348, 212)
        Me.awgin.Name = "awgin"
        Me.awgin.Size = New System.Drawing.Size(66, 26)
        Me.awgin.TabIndex = 0
        Me.awgin.TabStop = False
        Me.awgin.Text = "22"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(419, 220)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(33, 16)
        Me.Label66.TabIndex = 187
        Me.Label66.Text = "awg"
        '
        'Resistance
        '
        Me.Resistance.BackColor = System.Drawing.Color.PaleGreen
        Me.Resistance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Resistance.Location = New System.Drawing.Point(104, 212)
        Me.Resistance.Name = "Resistance"
        Me.Resistance.Size = New System.Drawing.Size(72, 26)
        Me.Resistance.TabIndex = 0
        Me.Resistance.TabStop = False
        Me.Resistance.Text = "10"
        Me.Resistance.Visible = False
        '
        'reslabel
        '
        Me.reslabel.AutoSize = True
        Me.reslabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reslabel.Location = New System.Drawing.Point(15, 218)
        Me.reslabel.Name = "reslabel"
        Me.reslabel.Size = New System.Drawing.Size(76, 16)
        Me.reslabel.TabIndex = 185
        Me.reslabel.Text = "Resistance"
        Me.reslabel.Visible = False
        '
        'Blength
        '
        Me.Blength.BackColor = System.Drawing.Color.PaleGreen
        Me.Blength.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Blength.Location = New System.Drawing.Point(145, 88)
        Me.Blength.Name = "Blength"
        Me.Blength.Size = New System.Drawing.Size(41, 26)
        Me.Blength.TabIndex = 0
        Me.Blength.TabStop = False
        Me.Blength.Text = "10"
        Me.Blength.Visible = False
        '
        'Pickupwidth1
        '
        Me.Pickupwidth1.BackColor = System.Drawing.Color.PaleGreen
        Me.Pickupwidth1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pickupwidth1.Location = New System.Drawing.Point(265, 83)
        Me.Pickupwidth1.Name = "Pickupwidth1"
        Me.Pickupwidth1.Size = New System.Drawing.Size(41, 26)
        Me.Pickupwidth1.TabIndex = 0
        Me.Pickupwidth1.TabStop = False
        Me.Pickupwidth1.Text = "10"
        Me.Pickupwidth1.Visible = False
        '
        'Button32
        '
        Me.Button32.BackColor = System.Drawing.Color.SteelBlue
        Me.Button32.ForeColor = System.Drawing.Color.White
        Me.Button32.Location = New System.Drawing.Point(442, 12)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(113, 29)
        Me.Button32.TabIndex = 0
        Me.Button32.TabStop = False
        Me.Button32.Text = "Switch to Pickups"
        Me.Button32.UseVisualStyleBackColor = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = My.Resources.Resources.New_Pickup_Resize
        Me.PictureBox9.Location = New System.Drawing.Point(35, 26)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(283, 180)
        Me.PictureBox9.TabIndex = 180
        Me.PictureBox9.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.ErrorImage = Nothing
        Me.PictureBox4.Image = My.Resources.Resources.New_Bobbin_Resize
        Me.PictureBox4.Location = New System.Drawing.Point(37, 48)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(284, 131)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 178
        Me.PictureBox4.TabStop = False
        '
        'MixedTPLgroupbox
        '
        Me.MixedTPLgroupbox.BackColor = System.Drawing.Color.White
        Me.MixedTPLgroupbox.Controls.Add(Me.ExportPTPL)
        Me.MixedTPLgroupbox.Controls.Add(Me.Label172)
        Me.MixedTPLgroupbox.Controls.Add(Me.TPLSpeedRPM)
        Me.MixedTPLgroupbox.Controls.Add(Me.Label175)
        Me.MixedTPLgroupbox.Controls.Add(Me.TPLpauseeachlayer)
        Me.MixedTPLgroupbox.Controls.Add(Me.Label178)
        Me.MixedTPLgroupbox.Controls.Add(Me.TPLrampeachlayer)
        Me.MixedTPLgroupbox.Controls.Add(Me.Label181)
        Me.MixedTPLgroupbox.Controls.Add(Me.TPLbobbindirection)
        Me.MixedTPLgroupbox.Controls.Add(Me.Label183)
        Me.MixedTPLgroupbox.Controls.Add(Me.TPLfeederdirection)
        Me.MixedTPLgroupbox.Controls.Add(Me.Label185)
        Me.MixedTPLgroupbox.Controls.Add(Me.TPLCombinationWinds)
        Me.MixedTPLgroupbox.Controls.Add(Me.Label173)
        Me.MixedTPLgroupbox.Controls.Add(Me.Button66)
        Me.MixedTPLgroupbox.Controls.Add(Me.TPLtotallayers)
        Me.MixedTPLgroupbox.Controls.Add(Me.label200)
        Me.MixedTPLgroupbox.Controls.Add(Me.TPLwindsperlayer)
        Me.MixedTPLgroupbox.Controls.Add(Me.Label179)
        Me.MixedTPLgroupbox.Controls.Add(Me.TPLWinds)
        Me.MixedTPLgroupbox.Controls.Add(Me.Label176)
        Me.MixedTPLgroupbox.Controls.Add(Me.TPLPitch)
        Me.MixedTPLgroupbox.Controls.Add(Me.Label174)
        Me.MixedTPLgroupbox.Controls.Add(Me.TPLHeight)
        Me.MixedTPLgroupbox.Controls.Add(Me.Label171)
        Me.MixedTPLgroupbox.Controls.Add(Me.Label169)
        Me.MixedTPLgroupbox.Controls.Add(Me.addtomixedtpllist)
        Me.MixedTPLgroupbox.Controls.Add(Me.TPLComboSelect)
        Me.MixedTPLgroupbox.Location = New System.Drawing.Point(9, 3)
        Me.MixedTPLgroupbox.Name = "MixedTPLgroupbox"
        Me.MixedTPLgroupbox.Size = New System.Drawing.Size(565, 243)
        Me.MixedTPLgroupbox.TabIndex = 214
        Me.MixedTPLgroupbox.TabStop = False
        Me.MixedTPLgroupbox.Text = "Mixed TPL Mode"
        Me.MixedTPLgroupbox.Visible = False
        '
        'ExportPTPL
        '
        Me.ExportPTPL.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ExportPTPL.ForeColor = System.Drawing.Color.Black
        Me.ExportPTPL.Location = New System.Drawing.Point(269, 49)
        Me.ExportPTPL.Name = "ExportPTPL"
        Me.ExportPTPL.Size = New System.Drawing.Size(145, 22)
        Me.ExportPTPL.TabIndex = 163
        Me.ExportPTPL.TabStop = False
        Me.ExportPTPL.Text = "Export Mixed TPL Pickups"
        Me.ExportPTPL.UseVisualStyleBackColor = False
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.Location = New System.Drawing.Point(396, 101)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(163, 48)
        Me.Label172.TabIndex = 162
        Me.Label172.Text = "If manually editing the list" & vbCrLf & "then Click Recalculate List" & vbCrLf & "to refresh Total Windings"
        '
        'TPLSpeedRPM
        '
        Me.TPLSpeedRPM.AutoSize = True
        Me.TPLSpeedRPM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPLSpeedRPM.Location = New System.Drawing.Point(334, 200)
        Me.TPLSpeedRPM.Name = "TPLSpeedRPM"
        Me.TPLSpeedRPM.Size = New System.Drawing.Size(15, 16)
        Me.TPLSpeedRPM.TabIndex = 161
        Me.TPLSpeedRPM.Text = "0"
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label175.Location = New System.Drawing.Point(233, 200)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(95, 16)
        Me.Label175.TabIndex = 160
        Me.Label175.Text = "Speed RPM:"
        '
        'TPLpauseeachlayer
        '
        Me.TPLpauseeachlayer.AutoSize = True
        Me.TPLpauseeachlayer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPLpauseeachlayer.Location = New System.Drawing.Point(334, 175)
        Me.TPLpauseeachlayer.Name = "TPLpauseeachlayer"
        Me.TPLpauseeachlayer.Size = New System.Drawing.Size(15, 16)
        Me.TPLpauseeachlayer.TabIndex = 159
        Me.TPLpauseeachlayer.Text = "0"
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.Location = New System.Drawing.Point(190, 175)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(138, 16)
        Me.Label178.TabIndex = 158
        Me.Label178.Text = "Pause Each Layer:"
        '
        'TPLrampeachlayer
        '
        Me.TPLrampeachlayer.AutoSize = True
        Me.TPLrampeachlayer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPLrampeachlayer.Location = New System.Drawing.Point(334, 150)
        Me.TPLrampeachlayer.Name = "TPLrampeachlayer"
        Me.TPLrampeachlayer.Size = New System.Drawing.Size(15, 16)
        Me.TPLrampeachlayer.TabIndex = 157
        Me.TPLrampeachlayer.Text = "0"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label181.Location = New System.Drawing.Point(193, 150)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(135, 16)
        Me.Label181.TabIndex = 156
        Me.Label181.Text = "Ramp Each Layer:"
        '
        'TPLbobbindirection
        '
        Me.TPLbobbindirection.AutoSize = True
        Me.TPLbobbindirection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPLbobbindirection.Location = New System.Drawing.Point(334, 125)
        Me.TPLbobbindirection.Name = "TPLbobbindirection"
        Me.TPLbobbindirection.Size = New System.Drawing.Size(15, 16)
        Me.TPLbobbindirection.TabIndex = 155
        Me.TPLbobbindirection.Text = "0"
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.Location = New System.Drawing.Point(201, 125)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(127, 16)
        Me.Label183.TabIndex = 154
        Me.Label183.Text = "Bobbin Direction:"
        '
        'TPLfeederdirection
        '
        Me.TPLfeederdirection.AutoSize = True
        Me.TPLfeederdirection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPLfeederdirection.Location = New System.Drawing.Point(334, 100)
        Me.TPLfeederdirection.Name = "TPLfeederdirection"
        Me.TPLfeederdirection.Size = New System.Drawing.Size(15, 16)
        Me.TPLfeederdirection.TabIndex = 153
        Me.TPLfeederdirection.Text = "0"
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label185.Location = New System.Drawing.Point(200, 100)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(128, 16)
        Me.Label185.TabIndex = 152
        Me.Label185.Text = "Feeder Direction:"
        '
        'Button66
        '
        Me.Button66.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Button66.ForeColor = System.Drawing.Color.Black
        Me.Button66.Location = New System.Drawing.Point(438, 153)
        Me.Button66.Name = "Button66"
        Me.Button66.Size = New System.Drawing.Size(105, 22)
        Me.Button66.TabIndex = 149
        Me.Button66.TabStop = False
        Me.Button66.Text = "Recalculate List"
        Me.Button66.UseVisualStyleBackColor = False
        '
        'TPLtotallayers
        '
        Me.TPLtotallayers.AutoSize = True
        Me.TPLtotallayers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPLtotallayers.Location = New System.Drawing.Point(155, 200)
        Me.TPLtotallayers.Name = "TPLtotallayers"
        Me.TPLtotallayers.Size = New System.Drawing.Size(15, 16)
        Me.TPLtotallayers.TabIndex = 148
        Me.TPLtotallayers.Text = "0"
        '
        'label200
        '
        Me.label200.AutoSize = True
        Me.label200.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label200.Location = New System.Drawing.Point(42, 200)
        Me.label200.Name = "label200"
        Me.label200.Size = New System.Drawing.Size(99, 16)
        Me.label200.TabIndex = 147
        Me.label200.Text = "Total Layers:"
        '
        'TPLwindsperlayer
        '
        Me.TPLwindsperlayer.AutoSize = True
        Me.TPLwindsperlayer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPLwindsperlayer.Location = New System.Drawing.Point(155, 175)
        Me.TPLwindsperlayer.Name = "TPLwindsperlayer"
        Me.TPLwindsperlayer.Size = New System.Drawing.Size(15, 16)
        Me.TPLwindsperlayer.TabIndex = 146
        Me.TPLwindsperlayer.Text = "0"
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label179.Location = New System.Drawing.Point(15, 175)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(126, 16)
        Me.Label179.TabIndex = 145
        Me.Label179.Text = "Winds Per Layer:"
        '
        'TPLWinds
        '
        Me.TPLWinds.AutoSize = True
        Me.TPLWinds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPLWinds.Location = New System.Drawing.Point(155, 150)
        Me.TPLWinds.Name = "TPLWinds"
        Me.TPLWinds.Size = New System.Drawing.Size(15, 16)
        Me.TPLWinds.TabIndex = 144
        Me.TPLWinds.Text = "0"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label176.Location = New System.Drawing.Point(65, 150)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(76, 16)
        Me.Label176.TabIndex = 143
        Me.Label176.Text = "Windings:"
        '
        'TPLPitch
        '
        Me.TPLPitch.AutoSize = True
        Me.TPLPitch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPLPitch.Location = New System.Drawing.Point(155, 125)
        Me.TPLPitch.Name = "TPLPitch"
        Me.TPLPitch.Size = New System.Drawing.Size(15, 16)
        Me.TPLPitch.TabIndex = 142
        Me.TPLPitch.Text = "0"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.Location = New System.Drawing.Point(24, 125)
        Me.Label174.Name = "Label174"
    End Sub

End Class
End Namespace
