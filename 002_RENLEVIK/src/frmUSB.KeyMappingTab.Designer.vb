Namespace RENLEVIK
Partial Class frmUSB
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeKeyMappingTab()
        Me.Button75.Location = New System.Drawing.Point(273, 132)
        Me.Button75.Name = "Button75"
        Me.Button75.Size = New System.Drawing.Size(24, 22)
        Me.Button75.TabIndex = 187
        Me.Button75.TabStop = False
        Me.ToolTip2.SetToolTip(Me.Button75, "Clicking this button shows" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "information on Wire Guide.")
        Me.Button75.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.SystemColors.Control
        Me.Button22.BackgroundImage = My.Resources.Resources.downarrow
        Me.Button22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button22.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.ForeColor = System.Drawing.Color.Black
        Me.Button22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button22.Location = New System.Drawing.Point(362, 76)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(45, 43)
        Me.Button22.TabIndex = 198
        Me.Button22.TabStop = False
        Me.ToolTip2.SetToolTip(Me.Button22, "Clicking the forward arrow" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will jog the Wire Guide motor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the amount of travel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "forwards per click.")
        Me.Button22.UseVisualStyleBackColor = False
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.SystemColors.Control
        Me.Button23.BackgroundImage = My.Resources.Resources.uparrow
        Me.Button23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button23.Font = New System.Drawing.Font("Wingdings 3", 21.75!, System.Drawing.FontStyle.Bold)
        Me.Button23.ForeColor = System.Drawing.Color.Black
        Me.Button23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button23.Location = New System.Drawing.Point(311, 76)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(45, 43)
        Me.Button23.TabIndex = 197
        Me.Button23.TabStop = False
        Me.ToolTip2.SetToolTip(Me.Button23, "Clicking the reverse arrow" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will jog the Wire Guide motor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the amount of travel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "backwards per click.")
        Me.Button23.UseVisualStyleBackColor = False
        '
        'forwardbobbinjog
        '
        Me.forwardbobbinjog.BackColor = System.Drawing.SystemColors.Control
        Me.forwardbobbinjog.BackgroundImage = My.Resources.Resources.downarrow
        Me.forwardbobbinjog.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.forwardbobbinjog.Font = New System.Drawing.Font("Wingdings 3", 21.75!, System.Drawing.FontStyle.Bold)
        Me.forwardbobbinjog.ForeColor = System.Drawing.Color.Black
        Me.forwardbobbinjog.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.forwardbobbinjog.Location = New System.Drawing.Point(73, 76)
        Me.forwardbobbinjog.Name = "forwardbobbinjog"
        Me.forwardbobbinjog.Size = New System.Drawing.Size(45, 43)
        Me.forwardbobbinjog.TabIndex = 0
        Me.forwardbobbinjog.TabStop = False
        Me.ToolTip2.SetToolTip(Me.forwardbobbinjog, "Clicking the forward arrow" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will jog the bobbin motor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the amount of revolutions" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "forwards per click.")
        Me.forwardbobbinjog.UseVisualStyleBackColor = False
        '
        'reversebobbinjog
        '
        Me.reversebobbinjog.BackColor = System.Drawing.SystemColors.Control
        Me.reversebobbinjog.BackgroundImage = My.Resources.Resources.uparrow
        Me.reversebobbinjog.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.reversebobbinjog.Font = New System.Drawing.Font("Wingdings 3", 21.75!, System.Drawing.FontStyle.Bold)
        Me.reversebobbinjog.ForeColor = System.Drawing.Color.Black
        Me.reversebobbinjog.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.reversebobbinjog.Location = New System.Drawing.Point(22, 76)
        Me.reversebobbinjog.Name = "reversebobbinjog"
        Me.reversebobbinjog.Size = New System.Drawing.Size(45, 43)
        Me.reversebobbinjog.TabIndex = 0
        Me.reversebobbinjog.TabStop = False
        Me.ToolTip2.SetToolTip(Me.reversebobbinjog, "Clicking the reverse arrow" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will jog the bobbin motor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the amount of revolutions" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "backwards per click.")
        Me.reversebobbinjog.UseVisualStyleBackColor = False
        '
        'Button25
        '
        Me.Button25.BackColor = System.Drawing.SystemColors.Control
        Me.Button25.BackgroundImage = My.Resources.Resources.rightarrow
        Me.Button25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button25.Font = New System.Drawing.Font("Wingdings 3", 21.75!, System.Drawing.FontStyle.Bold)
        Me.Button25.ForeColor = System.Drawing.Color.Black
        Me.Button25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button25.Location = New System.Drawing.Point(221, 76)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(45, 43)
        Me.Button25.TabIndex = 0
        Me.Button25.TabStop = False
        Me.ToolTip2.SetToolTip(Me.Button25, "Clicking the right arrow" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will jog the machine" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "feeder to the right.")
        Me.Button25.UseVisualStyleBackColor = False
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.SystemColors.Control
        Me.Button24.BackgroundImage = My.Resources.Resources.leftarrow
        Me.Button24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button24.Font = New System.Drawing.Font("Wingdings 3", 21.75!, System.Drawing.FontStyle.Bold)
        Me.Button24.ForeColor = System.Drawing.Color.Black
        Me.Button24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button24.Location = New System.Drawing.Point(170, 76)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(45, 43)
        Me.Button24.TabIndex = 0
        Me.Button24.TabStop = False
        Me.ToolTip2.SetToolTip(Me.Button24, "Clicking the left arrow" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will jog the machine" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "feeder to the left.")
        Me.Button24.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.ForeColor = System.Drawing.Color.White
        Me.Button18.Image = My.Resources.Resources.Q
        Me.Button18.Location = New System.Drawing.Point(266, 219)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(24, 22)
        Me.Button18.TabIndex = 186
        Me.Button18.TabStop = False
        Me.ToolTip2.SetToolTip(Me.Button18, "Clicking this button shows" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The Manual Speed Override" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Warning screen.")
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Image = My.Resources.Resources.padlock1
        Me.Button5.Location = New System.Drawing.Point(123, 117)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(43, 39)
        Me.Button5.TabIndex = 174
        Me.Button5.TabStop = False
        Me.ToolTip2.SetToolTip(Me.Button5, "This is to unlock the Realtime Diagnostics." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.Button5.UseVisualStyleBackColor = True
        '
        'ADBobbinjogF
        '
        Me.ADBobbinjogF.BackColor = System.Drawing.SystemColors.Control
        Me.ADBobbinjogF.BackgroundImage = My.Resources.Resources.downarrow
        Me.ADBobbinjogF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ADBobbinjogF.Font = New System.Drawing.Font("Wingdings 3", 21.75!, System.Drawing.FontStyle.Bold)
        Me.ADBobbinjogF.ForeColor = System.Drawing.Color.Black
        Me.ADBobbinjogF.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADBobbinjogF.Location = New System.Drawing.Point(568, 25)
        Me.ADBobbinjogF.Name = "ADBobbinjogF"
        Me.ADBobbinjogF.Size = New System.Drawing.Size(45, 43)
        Me.ADBobbinjogF.TabIndex = 201
        Me.ADBobbinjogF.TabStop = False
        Me.ToolTip2.SetToolTip(Me.ADBobbinjogF, "Clicking the forward arrow" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will jog the bobbin motor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the amount of revolutions" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "forwards per click.")
        Me.ADBobbinjogF.UseVisualStyleBackColor = False
        '
        'ADBobbinjogR
        '
        Me.ADBobbinjogR.BackColor = System.Drawing.SystemColors.Control
        Me.ADBobbinjogR.BackgroundImage = My.Resources.Resources.uparrow
        Me.ADBobbinjogR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ADBobbinjogR.Font = New System.Drawing.Font("Wingdings 3", 21.75!, System.Drawing.FontStyle.Bold)
        Me.ADBobbinjogR.ForeColor = System.Drawing.Color.Black
        Me.ADBobbinjogR.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADBobbinjogR.Location = New System.Drawing.Point(517, 25)
        Me.ADBobbinjogR.Name = "ADBobbinjogR"
        Me.ADBobbinjogR.Size = New System.Drawing.Size(45, 43)
        Me.ADBobbinjogR.TabIndex = 200
        Me.ADBobbinjogR.TabStop = False
        Me.ToolTip2.SetToolTip(Me.ADBobbinjogR, "Clicking the reverse arrow" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will jog the bobbin motor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the amount of revolutions" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "backwards per click.")
        Me.ADBobbinjogR.UseVisualStyleBackColor = False
        '
        'Button76
        '
        Me.Button76.Image = My.Resources.Resources.Q
        Me.Button76.Location = New System.Drawing.Point(265, 89)
        Me.Button76.Name = "Button76"
        Me.Button76.Size = New System.Drawing.Size(24, 22)
        Me.Button76.TabIndex = 216
        Me.Button76.TabStop = False
        Me.ToolTip2.SetToolTip(Me.Button76, "Clicking this button shows" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The Manual Speed Override" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Warning screen.")
        Me.Button76.UseVisualStyleBackColor = True
        '
        'Button81
        '
        Me.Button81.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button81.Image = My.Resources.Resources.Q
        Me.Button81.Location = New System.Drawing.Point(226, 129)
        Me.Button81.Name = "Button81"
        Me.Button81.Size = New System.Drawing.Size(24, 22)
        Me.Button81.TabIndex = 246
        Me.Button81.TabStop = False
        Me.ToolTip2.SetToolTip(Me.Button81, "Clicking this button shows" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The Manual Speed Override" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Warning screen.")
        Me.Button81.UseVisualStyleBackColor = False
        '
        'Exactinfo
        '
        Me.Exactinfo.Image = My.Resources.Resources.Q
        Me.Exactinfo.Location = New System.Drawing.Point(435, 195)
        Me.Exactinfo.Name = "Exactinfo"
        Me.Exactinfo.Size = New System.Drawing.Size(24, 22)
        Me.Exactinfo.TabIndex = 247
        Me.Exactinfo.TabStop = False
        Me.ToolTip2.SetToolTip(Me.Exactinfo, "Clicking this button shows" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The Manual Speed Override" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Warning screen.")
        Me.Exactinfo.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 3000
        '
        'Timer2
        '
        Me.Timer2.Interval = 10
        '
        'splashcount
        '
        Me.splashcount.AutoSize = True
        Me.splashcount.Location = New System.Drawing.Point(311, 489)
        Me.splashcount.Name = "splashcount"
        Me.splashcount.Size = New System.Drawing.Size(13, 13)
        Me.splashcount.TabIndex = 0
        Me.splashcount.Text = "0"
        Me.splashcount.Visible = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Black
        Me.TabPage3.Controls.Add(Me.GroupBox26)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1405, 544)
        Me.TabPage3.TabIndex = 6
        Me.TabPage3.Text = "Key Mapping"
        '
        'GroupBox26
        '
        Me.GroupBox26.BackColor = System.Drawing.Color.White
        Me.GroupBox26.Controls.Add(Me.Button13)
        Me.GroupBox26.Controls.Add(Me.Enablekeymappings)
        Me.GroupBox26.Controls.Add(Me.Label201)
        Me.GroupBox26.Controls.Add(Me.HomeAuxMap)
        Me.GroupBox26.Controls.Add(Me.PauseAuxMap)
        Me.GroupBox26.Controls.Add(Me.StopAuxMap)
        Me.GroupBox26.Controls.Add(Me.StartAuxMap)
        Me.GroupBox26.Controls.Add(Me.Label199)
        Me.GroupBox26.Controls.Add(Me.Label197)
        Me.GroupBox26.Controls.Add(Me.Button59)
        Me.GroupBox26.Controls.Add(Me.DISablekeymappings)
        Me.GroupBox26.Controls.Add(Me.presskeytoset)
        Me.GroupBox26.Controls.Add(Me.Label91)
        Me.GroupBox26.Controls.Add(Me.ForwardKeyMap)
        Me.GroupBox26.Controls.Add(Me.ReverseKeyMap)
        Me.GroupBox26.Controls.Add(Me.HomeKeyMap)
        Me.GroupBox26.Controls.Add(Me.PauseKeyMap)
        Me.GroupBox26.Controls.Add(Me.StopKeyMap)
        Me.GroupBox26.Controls.Add(Me.StartKeyMap)
        Me.GroupBox26.Controls.Add(Me.RightKeyMap)
        Me.GroupBox26.Controls.Add(Me.LeftKeyMap)
        Me.GroupBox26.Controls.Add(Me.rightpic)
        Me.GroupBox26.Controls.Add(Me.leftpic)
        Me.GroupBox26.Controls.Add(Me.forwardpic)
        Me.GroupBox26.Controls.Add(Me.reversepic)
        Me.GroupBox26.Controls.Add(Me.homepic)
        Me.GroupBox26.Controls.Add(Me.pausepic)
        Me.GroupBox26.Controls.Add(Me.stoppic)
        Me.GroupBox26.Controls.Add(Me.startpic)
        Me.GroupBox26.ForeColor = System.Drawing.Color.Black
        Me.GroupBox26.Location = New System.Drawing.Point(25, 22)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(850, 513)
        Me.GroupBox26.TabIndex = 0
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Keyboard Mapping"
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.SteelBlue
        Me.Button13.ForeColor = System.Drawing.Color.White
        Me.Button13.Location = New System.Drawing.Point(688, 280)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(115, 37)
        Me.Button13.TabIndex = 215
        Me.Button13.Text = "Reset Aux Inputs"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Enablekeymappings
        '
        Me.Enablekeymappings.BackColor = System.Drawing.Color.SteelBlue
        Me.Enablekeymappings.Enabled = False
        Me.Enablekeymappings.ForeColor = System.Drawing.Color.White
        Me.Enablekeymappings.Location = New System.Drawing.Point(688, 369)
        Me.Enablekeymappings.Name = "Enablekeymappings"
        Me.Enablekeymappings.Size = New System.Drawing.Size(115, 37)
        Me.Enablekeymappings.TabIndex = 214
        Me.Enablekeymappings.Text = "Enable Mappings"
        Me.Enablekeymappings.UseVisualStyleBackColor = False
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label201.Location = New System.Drawing.Point(42, 210)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(68, 16)
        Me.Label201.TabIndex = 213
        Me.Label201.Text = "Aux Inputs"
        '
        'HomeAuxMap
        '
        Me.HomeAuxMap.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HomeAuxMap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HomeAuxMap.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HomeAuxMap.FormattingEnabled = True
        Me.HomeAuxMap.Items.AddRange(New Object() {"Not Used", "Aux Input1", "Aux Input2", "Aux Input3", "Aux Input4", "Aux Input5"})
        Me.HomeAuxMap.Location = New System.Drawing.Point(538, 202)
        Me.HomeAuxMap.Name = "HomeAuxMap"
        Me.HomeAuxMap.Size = New System.Drawing.Size(108, 28)
        Me.HomeAuxMap.TabIndex = 212
        '
        'PauseAuxMap
        '
        Me.PauseAuxMap.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PauseAuxMap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PauseAuxMap.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PauseAuxMap.FormattingEnabled = True
        Me.PauseAuxMap.Items.AddRange(New Object() {"Not Used", "Aux Input1", "Aux Input2", "Aux Input3", "Aux Input4", "Aux Input5"})
        Me.PauseAuxMap.Location = New System.Drawing.Point(402, 202)
        Me.PauseAuxMap.Name = "PauseAuxMap"
        Me.PauseAuxMap.Size = New System.Drawing.Size(108, 28)
        Me.PauseAuxMap.TabIndex = 211
        '
        'StopAuxMap
        '
        Me.StopAuxMap.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.StopAuxMap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StopAuxMap.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StopAuxMap.FormattingEnabled = True
        Me.StopAuxMap.Items.AddRange(New Object() {"Not Used", "Aux Input1", "Aux Input2", "Aux Input3", "Aux Input4", "Aux Input5"})
        Me.StopAuxMap.Location = New System.Drawing.Point(252, 202)
        Me.StopAuxMap.Name = "StopAuxMap"
        Me.StopAuxMap.Size = New System.Drawing.Size(108, 28)
        Me.StopAuxMap.TabIndex = 210
        '
        'StartAuxMap
        '
        Me.StartAuxMap.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.StartAuxMap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StartAuxMap.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartAuxMap.FormattingEnabled = True
        Me.StartAuxMap.Items.AddRange(New Object() {"Not Used", "Aux Input1", "Aux Input2", "Aux Input3", "Aux Input4", "Aux Input5"})
        Me.StartAuxMap.Location = New System.Drawing.Point(116, 202)
        Me.StartAuxMap.Name = "StartAuxMap"
        Me.StartAuxMap.Size = New System.Drawing.Size(108, 28)
        Me.StartAuxMap.TabIndex = 209
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label199.Location = New System.Drawing.Point(42, 328)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(67, 16)
        Me.Label199.TabIndex = 208
        Me.Label199.Text = "Keyboard"
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label197.Location = New System.Drawing.Point(42, 176)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(67, 16)
        Me.Label197.TabIndex = 207
        Me.Label197.Text = "Keyboard"
        '
        'Button59
        '
        Me.Button59.BackColor = System.Drawing.Color.SteelBlue
        Me.Button59.ForeColor = System.Drawing.Color.White
        Me.Button59.Location = New System.Drawing.Point(775, 14)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(66, 36)
        Me.Button59.TabIndex = 206
        Me.Button59.Text = "Help"
        Me.Button59.UseVisualStyleBackColor = False
        '
        'DISablekeymappings
        '
        Me.DISablekeymappings.BackColor = System.Drawing.Color.SteelBlue
        Me.DISablekeymappings.ForeColor = System.Drawing.Color.White
        Me.DISablekeymappings.Location = New System.Drawing.Point(688, 326)
        Me.DISablekeymappings.Name = "DISablekeymappings"
        Me.DISablekeymappings.Size = New System.Drawing.Size(115, 37)
        Me.DISablekeymappings.TabIndex = 0
        Me.DISablekeymappings.Text = "Disable Mappings"
        Me.DISablekeymappings.UseVisualStyleBackColor = False
        '
        'presskeytoset
        '
        Me.presskeytoset.AutoSize = True
        Me.presskeytoset.BackColor = System.Drawing.Color.Red
        Me.presskeytoset.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.presskeytoset.ForeColor = System.Drawing.Color.White
        Me.presskeytoset.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.presskeytoset.Location = New System.Drawing.Point(6, 402)
        Me.presskeytoset.Name = "presskeytoset"
        Me.presskeytoset.Size = New System.Drawing.Size(397, 33)
        Me.presskeytoset.TabIndex = 204
        Me.presskeytoset.Text = "PRESS A KEY NOW TO SET"
        Me.presskeytoset.Visible = False
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label91.Location = New System.Drawing.Point(32, 34)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(679, 40)
        Me.Label91.TabIndex = 203
        Me.Label91.Text = "By selecting the drop down box next to each control, you can map this to a key on" & _
    " the keyboard." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Or by simply clicking on the button image and then pressing a " & _
    "key."
        '
        'ForwardKeyMap
        '
        Me.ForwardKeyMap.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ForwardKeyMap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ForwardKeyMap.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForwardKeyMap.FormattingEnabled = True
        Me.ForwardKeyMap.Items.AddRange(New Object() {"Not Used", "LButton", "RButton", "Cancel", "MButton", "Not Used", "Not Used", "Not Used", "Back", "Tab", "Not Used", "Not Used", "Clear", "Return", "Not Used", "Not Used", "Shift", "Control", "Menu", "Pause", "Capital", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Escape", "Not Used", "Not Used", "Not Used", "Not Used", "Space", "PageUp", "PageDown", "End", "Home", "Left", "Up", "Right", "Down", "Select", "Print", "Execute", "Snapshot", "Insert", "Delete", "Help", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Numpad0", "Numpad1", "Numpad2", "Numpad3", "Numpad4", "Numpad5", "Numpad6", "Numpad7", "Numpad8", "Numpad9", "Multiply", "Add", "Separator", "Subtract", "Decimal", "Divide", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "F13", "F14", "F15", "F16", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used"})
        Me.ForwardKeyMap.Location = New System.Drawing.Point(252, 321)
        Me.ForwardKeyMap.Name = "ForwardKeyMap"
        Me.ForwardKeyMap.Size = New System.Drawing.Size(108, 28)
        Me.ForwardKeyMap.TabIndex = 0
        '
        'ReverseKeyMap
        '
        Me.ReverseKeyMap.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ReverseKeyMap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ReverseKeyMap.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReverseKeyMap.FormattingEnabled = True
        Me.ReverseKeyMap.Items.AddRange(New Object() {"Not Used", "LButton", "RButton", "Cancel", "MButton", "Not Used", "Not Used", "Not Used", "Back", "Tab", "Not Used", "Not Used", "Clear", "Return", "Not Used", "Not Used", "Shift", "Control", "Menu", "Pause", "Capital", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Escape", "Not Used", "Not Used", "Not Used", "Not Used", "Space", "PageUp", "PageDown", "End", "Home", "Left", "Up", "Right", "Down", "Select", "Print", "Execute", "Snapshot", "Insert", "Delete", "Help", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Numpad0", "Numpad1", "Numpad2", "Numpad3", "Numpad4", "Numpad5", "Numpad6", "Numpad7", "Numpad8", "Numpad9", "Multiply", "Add", "Separator", "Subtract", "Decimal", "Divide", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "F13", "F14", "F15", "F16", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used"})
        Me.ReverseKeyMap.Location = New System.Drawing.Point(116, 321)
        Me.ReverseKeyMap.Name = "ReverseKeyMap"
        Me.ReverseKeyMap.Size = New System.Drawing.Size(108, 28)
        Me.ReverseKeyMap.TabIndex = 0
        '
        'HomeKeyMap
        '
        Me.HomeKeyMap.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HomeKeyMap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HomeKeyMap.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HomeKeyMap.FormattingEnabled = True
        Me.HomeKeyMap.Items.AddRange(New Object() {"Not Used", "LButton", "RButton", "Cancel", "MButton", "Not Used", "Not Used", "Not Used", "Back", "Tab", "Not Used", "Not Used", "Clear", "Return", "Not Used", "Not Used", "Shift", "Control", "Menu", "Pause", "Capital", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Escape", "Not Used", "Not Used", "Not Used", "Not Used", "Space", "PageUp", "PageDown", "End", "Home", "Left", "Up", "Right", "Down", "Select", "Print", "Execute", "Snapshot", "Insert", "Delete", "Help", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Numpad0", "Numpad1", "Numpad2", "Numpad3", "Numpad4", "Numpad5", "Numpad6", "Numpad7", "Numpad8", "Numpad9", "Multiply", "Add", "Separator", "Subtract", "Decimal", "Divide", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "F13", "F14", "F15", "F16", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used"})
        Me.HomeKeyMap.Location = New System.Drawing.Point(538, 168)
        Me.HomeKeyMap.Name = "HomeKeyMap"
        Me.HomeKeyMap.Size = New System.Drawing.Size(108, 28)
        Me.HomeKeyMap.TabIndex = 0
        '
        'PauseKeyMap
        '
        Me.PauseKeyMap.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PauseKeyMap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PauseKeyMap.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PauseKeyMap.FormattingEnabled = True
        Me.PauseKeyMap.Items.AddRange(New Object() {"Not Used", "LButton", "RButton", "Cancel", "MButton", "Not Used", "Not Used", "Not Used", "Back", "Tab", "Not Used", "Not Used", "Clear", "Return", "Not Used", "Not Used", "Shift", "Control", "Menu", "Pause", "Capital", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Escape", "Not Used", "Not Used", "Not Used", "Not Used", "Space", "PageUp", "PageDown", "End", "Home", "Left", "Up", "Right", "Down", "Select", "Print", "Execute", "Snapshot", "Insert", "Delete", "Help", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Numpad0", "Numpad1", "Numpad2", "Numpad3", "Numpad4", "Numpad5", "Numpad6", "Numpad7", "Numpad8", "Numpad9", "Multiply", "Add", "Separator", "Subtract", "Decimal", "Divide", "F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9", "F10", "F11", "F12", "F13", "F14", "F15", "F16", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", _
            "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used", "Not Used"})
        Me.PauseKeyMap.Location = New System.Drawing.Point(402, 168)
        Me.PauseKeyMap.Name = "PauseKeyMap"
        Me.PauseKeyMap.Size = New System.Drawing.Size(108, 28)
        Me.PauseKeyMap.TabIndex = 0
        '
        'StopKeyMap
        '
        Me.StopKeyMap.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.StopKeyMap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StopKeyMap.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StopKeyMap.FormattingEnabled = True
    End Sub

End Class
End Namespace
