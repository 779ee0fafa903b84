Namespace RENLEVIK
Partial Class frmUSB
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeDegreeWindingCommand()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUSB))
        '
        'ADreturntozero
        '
        Me.ADreturntozero.TabIndex = 0
        Me.ADreturntozero.TabStop = false
        Me.ADreturntozero.Text = "Return to Zero on Finish"
        Me.ToolTip1.SetToolTip(Me.ADreturntozero, "Return to Zero on Finish" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Checking this box will make" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the feeder return to zero" & _
        Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "position when it has completed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "winding the bobbin." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.ADreturntozero.UseVisualStyleBackColor = false
        '
        'ADmsover
        '
        Me.ADmsover.AutoSize = true
        Me.ADmsover.BackColor = System.Drawing.Color.Transparent
        Me.ADmsover.Location = New System.Drawing.Point(225, 119)
        Me.ADmsover.Name = "ADmsover"
        Me.ADmsover.Size = New System.Drawing.Size(138, 17)
        Me.ADmsover.TabIndex = 0
        Me.ADmsover.TabStop = false
        Me.ADmsover.Text = "Manual Speed Override"
        Me.ToolTip1.SetToolTip(Me.ADmsover, resources.GetString("ADmsover.ToolTip"))
        Me.ADmsover.UseVisualStyleBackColor = false
        '
        'ScriptWindow
        '
        Me.ScriptWindow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ScriptWindow.ContextMenuStrip = Me.ContextMenuStrip2
        Me.ScriptWindow.Location = New System.Drawing.Point(23, 29)
        Me.ScriptWindow.Name = "ScriptWindow"
        Me.ScriptWindow.Size = New System.Drawing.Size(408, 187)
        Me.ScriptWindow.TabIndex = 0
        Me.ScriptWindow.TabStop = false
        Me.ScriptWindow.Text = ""
        Me.ToolTip1.SetToolTip(Me.ScriptWindow, "Script Window" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This is where your script will appear as you add commands." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
        "Then when click the Start button it will take each command" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in the script and execute the settings in that command." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.ScriptWindow.WordWrap = false
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.Red
        Me.TextBox11.Location = New System.Drawing.Point(755, 378)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(64, 20)
        Me.TextBox11.TabIndex = 0
        Me.TextBox11.TabStop = false
        Me.TextBox11.Text = "Un-Plugged"
        Me.ToolTip1.SetToolTip(Me.TextBox11, "Shows if the Coil Winder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is connected to the computer")
        '
        'Label46
        '
        Me.Label46.AutoSize = true
        Me.Label46.BackColor = System.Drawing.Color.White
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(666, 382)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(86, 13)
        Me.Label46.TabIndex = 156
        Me.Label46.Text = "Hardware Status"
        Me.ToolTip1.SetToolTip(Me.Label46, "Shows if the Coil Winder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is connected to the computer")
        '
        'ADclearwindow
        '
        Me.ADclearwindow.BackColor = System.Drawing.SystemColors.Control
        Me.ADclearwindow.ForeColor = System.Drawing.Color.Black
        Me.ADclearwindow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADclearwindow.Location = New System.Drawing.Point(23, 221)
        Me.ADclearwindow.Name = "ADclearwindow"
        Me.ADclearwindow.Size = New System.Drawing.Size(90, 30)
        Me.ADclearwindow.TabIndex = 0
        Me.ADclearwindow.TabStop = false
        Me.ADclearwindow.Text = "Clear Window"
        Me.ToolTip1.SetToolTip(Me.ADclearwindow, "Clear Window" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clicking this button will" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "cl" & _
        "ear down the Script Window." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.ADclearwindow.UseVisualStyleBackColor = false
        '
        'Label44
        '
        Me.Label44.AutoSize = true
        Me.Label44.BackColor = System.Drawing.Color.White
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(821, 379)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(34, 13)
        Me.Label44.TabIndex = 159
        Me.Label44.Text = "Reply"
        Me.ToolTip1.SetToolTip(Me.Label44, "Reply comms back from" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "interface.")
        '
        'replyback
        '
        Me.replyback.AutoSize = true
        Me.replyback.BackColor = System.Drawing.Color.White
        Me.replyback.ForeColor = System.Drawing.Color.Red
        Me.replyback.Location = New System.Drawing.Point(861, 379)
        Me.replyback.Name = "replyback"
        Me.replyback.Size = New System.Drawing.Size(13, 13)
        Me.replyback.TabIndex = 164
        Me.replyback.Text = "--"
        Me.ToolTip1.SetToolTip(Me.replyback, "Reply comms back from" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "interface.")
        '
        'Label123
        '
        Me.Label123.AutoSize = true
        Me.Label123.BackColor = System.Drawing.Color.White
        Me.Label123.ForeColor = System.Drawing.Color.Black
        Me.Label123.Location = New System.Drawing.Point(20, 11)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(76, 13)
        Me.Label123.TabIndex = 187
        Me.Label123.Text = "Script Window"
        Me.ToolTip1.SetToolTip(Me.Label123, "Script Window" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This is where your script will appear as you add commands." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
        "Then when click the Start button it will take each command" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in the script and execute the settings in that command.")
        '
        'ADSaveScript
        '
        Me.ADSaveScript.BackColor = System.Drawing.SystemColors.Control
        Me.ADSaveScript.ForeColor = System.Drawing.Color.Black
        Me.ADSaveScript.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADSaveScript.Location = New System.Drawing.Point(227, 221)
        Me.ADSaveScript.Name = "ADSaveScript"
        Me.ADSaveScript.Size = New System.Drawing.Size(90, 30)
        Me.ADSaveScript.TabIndex = 0
        Me.ADSaveScript.TabStop = false
        Me.ADSaveScript.Text = "Save Script"
        Me.ToolTip1.SetToolTip(Me.ADSaveScript, "Save Script" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clicking on this button" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will bring up fi" & _
        "le manager" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and allow you to save the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "script that is currently in the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "script window.")
        Me.ADSaveScript.UseVisualStyleBackColor = false
        '
        'ADLoadScript
        '
        Me.ADLoadScript.BackColor = System.Drawing.SystemColors.Control
        Me.ADLoadScript.ForeColor = System.Drawing.Color.Black
        Me.ADLoadScript.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADLoadScript.Location = New System.Drawing.Point(125, 221)
        Me.ADLoadScript.Name = "ADLoadScript"
        Me.ADLoadScript.Size = New System.Drawing.Size(90, 30)
        Me.ADLoadScript.TabIndex = 0
        Me.ADLoadScript.TabStop = false
        Me.ADLoadScript.Text = "Load Script"
        Me.ToolTip1.SetToolTip(Me.ADLoadScript, "Load Script" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clicking on this button" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will bring up file m" & _
        "anager" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and allow you to load a" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "script file that was previously " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "saved.")
        Me.ADLoadScript.UseVisualStyleBackColor = false
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.White
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.ADincrements)
        Me.GroupBox5.Controls.Add(Me.ADramppause)
        Me.GroupBox5.Controls.Add(Me.Label42)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(455, 274)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(194, 59)
        Me.GroupBox5.TabIndex = 188
        Me.GroupBox5.TabStop = false
        Me.GroupBox5.Text = "Ramping Configuration"
        Me.ToolTip1.SetToolTip(Me.GroupBox5, "Ramping Configuration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "These two options control" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the velocity and acceleration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "o" & _
        "f the Start and Finish ramping" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the motors." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label35
        '
        Me.Label35.AutoSize = true
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(21, 39)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(34, 13)
        Me.Label35.TabIndex = 142
        Me.Label35.Text = "Steps"
        Me.ToolTip1.SetToolTip(Me.Label35, "Ramping Configuration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "These two options control" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the velocity and acceleration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "o" & _
        "f the Start and Finish ramping" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the motors." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'ADincrements
        '
        Me.ADincrements.BackColor = System.Drawing.Color.PaleGreen
        Me.ADincrements.Location = New System.Drawing.Point(61, 34)
        Me.ADincrements.Name = "ADincrements"
        Me.ADincrements.ReadOnly = true
        Me.ADincrements.Size = New System.Drawing.Size(31, 20)
        Me.ADincrements.TabIndex = 0
        Me.ADincrements.TabStop = false
        Me.ADincrements.Text = "100"
        Me.ToolTip1.SetToolTip(Me.ADincrements, "Ramping Configuration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "These two options control" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the velocity and acceleration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "o" & _
        "f the Start and Finish ramping" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the motors." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'ADramppause
        '
        Me.ADramppause.BackColor = System.Drawing.Color.PaleGreen
        Me.ADramppause.Location = New System.Drawing.Point(61, 14)
        Me.ADramppause.Name = "ADramppause"
        Me.ADramppause.ReadOnly = true
        Me.ADramppause.Size = New System.Drawing.Size(31, 20)
        Me.ADramppause.TabIndex = 0
        Me.ADramppause.TabStop = false
        Me.ADramppause.Text = "10"
        Me.ToolTip1.SetToolTip(Me.ADramppause, "Ramping Configuration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "These two options control" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the velocity and acceleration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "o" & _
        "f the Start and Finish ramping" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the motors." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label42
        '
        Me.Label42.AutoSize = true
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label42.Location = New System.Drawing.Point(19, 17)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(37, 13)
        Me.Label42.TabIndex = 154
        Me.Label42.Text = "Pause"
        Me.ToolTip1.SetToolTip(Me.Label42, "Ramping Configuration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "These two options control" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the velocity and acceleration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "o" & _
        "f the Start and Finish ramping" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the motors." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.ADButton11)
        Me.GroupBox1.Controls.Add(Me.ADButton9)
        Me.GroupBox1.Controls.Add(Me.ADComboBox1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(661, 274)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(202, 76)
        Me.GroupBox1.TabIndex = 190
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "Load/Save Settings"
        Me.ToolTip1.SetToolTip(Me.GroupBox1, "Load and Save Settings." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This saves all the comm" & _
        "and options above" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "against a name you wish to call it." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This does not save " & _
        "any data in the Script Window." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'ADButton11
        '
        Me.ADButton11.BackColor = System.Drawing.Color.SteelBlue
        Me.ADButton11.ForeColor = System.Drawing.Color.White
        Me.ADButton11.Location = New System.Drawing.Point(105, 47)
        Me.ADButton11.Name = "ADButton11"
        Me.ADButton11.Size = New System.Drawing.Size(55, 28)
        Me.ADButton11.TabIndex = 0
        Me.ADButton11.TabStop = false
        Me.ADButton11.Text = "Remove"
        Me.ToolTip1.SetToolTip(Me.ADButton11, "Remove" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This will remove a previously" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "saved" & _
        " settings as named.")
        Me.ADButton11.UseVisualStyleBackColor = false
        '
        'ADButton9
        '
        Me.ADButton9.BackColor = System.Drawing.Color.SteelBlue
        Me.ADButton9.ForeColor = System.Drawing.Color.White
        Me.ADButton9.Location = New System.Drawing.Point(41, 47)
        Me.ADButton9.Name = "ADButton9"
        Me.ADButton9.Size = New System.Drawing.Size(55, 28)
        Me.ADButton9.TabIndex = 0
        Me.ADButton9.TabStop = false
        Me.ADButton9.Text = "Save"
        Me.ToolTip1.SetToolTip(Me.ADButton9, "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This saves all the comm" & _
        "and options above" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "against a name you wish to call it." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.ADButton9.UseVisualStyleBackColor = false
        '
        'ADComboBox1
        '
        Me.ADComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ADComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ADComboBox1.FormattingEnabled = true
        Me.ADComboBox1.Location = New System.Drawing.Point(9, 22)
        Me.ADComboBox1.Name = "ADComboBox1"
        Me.ADComboBox1.Size = New System.Drawing.Size(185, 21)
        Me.ADComboBox1.TabIndex = 0
        Me.ADComboBox1.TabStop = false
        Me.ToolTip1.SetToolTip(Me.ADComboBox1, "This drop down box" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "allows you to choose the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "settings that have been" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "previously saved." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = true
        Me.CheckBox1.BackColor = System.Drawing.Color.White
        Me.CheckBox1.Checked = true
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(721, 362)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(141, 17)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.TabStop = false
        Me.CheckBox1.Text = "Disable Hover Help Tips"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "If it gets annoying having" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the Hover Tips popping up" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "then ti" & _
        "ck this box to disable" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "them.")
        Me.CheckBox1.UseVisualStyleBackColor = false
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.White
        Me.GroupBox9.Controls.Add(Me.Label54)
        Me.GroupBox9.Controls.Add(Me.Label59)
        Me.GroupBox9.Controls.Add(Me.ADAxisThreeOFFSET)
        Me.GroupBox9.Controls.Add(Me.ADOffsetMM)
        Me.GroupBox9.Controls.Add(Me.Label55)
        Me.GroupBox9.Controls.Add(Me.Label60)
        Me.GroupBox9.ForeColor = System.Drawing.Color.Black
        Me.GroupBox9.Location = New System.Drawing.Point(455, 338)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(194, 59)
        Me.GroupBox9.TabIndex = 194
        Me.GroupBox9.TabStop = false
        Me.GroupBox9.Text = "Homing Configuration"
        Me.ToolTip1.SetToolTip(Me.GroupBox9, resources.GetString("GroupBox9.ToolTip"))
        '
        'Label54
        '
        Me.Label54.AutoSize = true
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label54.Location = New System.Drawing.Point(171, 43)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(23, 13)
        Me.Label54.TabIndex = 224
        Me.Label54.Text = "mm"
        Me.ToolTip2.SetToolTip(Me.Label54, "If Use Homing is enabled" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "then the distance entered" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "into the Offset b" & _
        "ox is the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "distance it will travel once it" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "has reached the limit switch.")
        '
        'Label59
        '
        Me.Label59.AutoSize = true
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label59.Location = New System.Drawing.Point(170, 16)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(23, 13)
        Me.Label59.TabIndex = 170
        Me.Label59.Text = "mm"
        Me.ToolTip1.SetToolTip(Me.Label59, "If Use Homing is enabled" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "then the distance entered" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "into the Offset b" & _
        "ox is the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "distance it will travel once it" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "has reached the limit switch.")
        '
        'ADAxisThreeOFFSET
        '
        Me.ADAxisThreeOFFSET.BackColor = System.Drawing.Color.PaleGreen
        Me.ADAxisThreeOFFSET.Location = New System.Drawing.Point(112, 36)
        Me.ADAxisThreeOFFSET.Name = "ADAxisThreeOFFSET"
        Me.ADAxisThreeOFFSET.ReadOnly = true
        Me.ADAxisThreeOFFSET.Size = New System.Drawing.Size(57, 20)
        Me.ADAxisThreeOFFSET.TabIndex = 222
        Me.ADAxisThreeOFFSET.TabStop = false
        Me.ADAxisThreeOFFSET.Text = "10"
        Me.ToolTip2.SetToolTip(Me.ADAxisThreeOFFSET, "If Use Homing is enabled" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "then the distance entered" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "into the Offset b" & _
        "ox is the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "distance it will travel once it" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "has reached the limit switch.")
        '
        'ADOffsetMM
        '
        Me.ADOffsetMM.BackColor = System.Drawing.Color.PaleGreen
        Me.ADOffsetMM.Location = New System.Drawing.Point(112, 13)
        Me.ADOffsetMM.Name = "ADOffsetMM"
        Me.ADOffsetMM.ReadOnly = true
        Me.ADOffsetMM.Size = New System.Drawing.Size(57, 20)
        Me.ADOffsetMM.TabIndex = 0
        Me.ADOffsetMM.TabStop = false
        Me.ADOffsetMM.Text = "22"
        Me.ToolTip1.SetToolTip(Me.ADOffsetMM, "If Use Homing is enabled" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "then the distance entered" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "into the Offset b" & _
        "ox is the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "distance it will travel once it" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "has reached the limit switch.")
        '
        'Label55
        '
        Me.Label55.AutoSize = true
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label55.Location = New System.Drawing.Point(6, 39)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(105, 13)
        Me.Label55.TabIndex = 223
        Me.Label55.Text = "Guide Homing Offset"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip2.SetToolTip(Me.Label55, "If Use Homing is enabled" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "then the distance entered" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "into the Offset b" & _
        "ox is the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "distance it will travel once it" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "has reached the limit switch.")
        '
        'Label60
        '
        Me.Label60.AutoSize = true
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label60.Location = New System.Drawing.Point(2, 16)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(110, 13)
        Me.Label60.TabIndex = 169
        Me.Label60.Text = "Feeder Homing Offset"
        Me.ToolTip1.SetToolTip(Me.Label60, "If Use Homing is enabled" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "then the distance entered" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "into the Offset b" & _
        "ox is the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "distance it will travel once it" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "has reached the limit switch." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'analyse
        '
        Me.analyse.BackColor = System.Drawing.SystemColors.Control
        Me.analyse.ForeColor = System.Drawing.Color.Black
        Me.analyse.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.analyse.Location = New System.Drawing.Point(323, 221)
        Me.analyse.Name = "analyse"
        Me.analyse.Size = New System.Drawing.Size(108, 30)
        Me.analyse.TabIndex = 0
        Me.analyse.TabStop = false
        Me.analyse.Text = "Analyse/Convert"
        Me.ToolTip1.SetToolTip(Me.analyse, "Analyse Script" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This will run through the comm" & _
        "ands" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in the Script engine and give a simple" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "output report." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The comm" & _
        "ands will not be sent to the machine." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.analyse.UseVisualStyleBackColor = false
        '
        'GroupBox18
        '
        Me.GroupBox18.BackColor = System.Drawing.Color.White
        Me.GroupBox18.Controls.Add(Me.INCHASADwiresize2)
        Me.GroupBox18.Controls.Add(Me.Label348)
        Me.GroupBox18.Controls.Add(Me.ASADwiresize2)
        Me.GroupBox18.Controls.Add(Me.Label62)
        Me.GroupBox18.ForeColor = System.Drawing.Color.Black
        Me.GroupBox18.Location = New System.Drawing.Point(98, 13)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(114, 61)
        Me.GroupBox18.TabIndex = 199
        Me.GroupBox18.TabStop = false
        Me.GroupBox18.Text = "Feeder Movement"
        Me.ToolTip1.SetToolTip(Me.GroupBox18, resources.GetString("GroupBox18.ToolTip"))
        '
        'INCHASADwiresize2
        '
        Me.INCHASADwiresize2.BackColor = System.Drawing.Color.PaleGreen
        Me.INCHASADwiresize2.Location = New System.Drawing.Point(6, 38)
        Me.INCHASADwiresize2.Name = "INCHASADwiresize2"
        Me.INCHASADwiresize2.Size = New System.Drawing.Size(74, 20)
        Me.INCHASADwiresize2.TabIndex = 7
        Me.INCHASADwiresize2.TabStop = false
        Me.INCHASADwiresize2.Text = "0.00393701"
        Me.ToolTip1.SetToolTip(Me.INCHASADwiresize2, resources.GetString("INCHASADwiresize2.ToolTip"))
        '
        'Label348
        '
        Me.Label348.AutoSize = true
        Me.Label348.BackColor = System.Drawing.Color.Transparent
        Me.Label348.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label348.Location = New System.Drawing.Point(84, 42)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(28, 13)
        Me.Label348.TabIndex = 8
        Me.Label348.Text = "Inch"
        Me.ToolTip1.SetToolTip(Me.Label348, resources.GetString("Label348.ToolTip"))
        '
        'ASADwiresize2
        '
        Me.ASADwiresize2.BackColor = System.Drawing.Color.PaleGreen
        Me.ASADwiresize2.Location = New System.Drawing.Point(6, 16)
        Me.ASADwiresize2.Name = "ASADwiresize2"
        Me.ASADwiresize2.Size = New System.Drawing.Size(73, 20)
        Me.ASADwiresize2.TabIndex = 0
        Me.ASADwiresize2.TabStop = false
        Me.ASADwiresize2.Text = "000.1000"
        Me.ToolTip1.SetToolTip(Me.ASADwiresize2, "Feeder Movement" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This is the amount in mm that" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "you" & _
        " want the feeder arm to move" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for every degree that is set in the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bobbin Degrees option.")
        '
        'Label62
        '
        Me.Label62.AutoSize = true
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label62.Location = New System.Drawing.Point(85, 22)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(23, 13)
        Me.Label62.TabIndex = 4
        Me.Label62.Text = "mm"
        Me.ToolTip1.SetToolTip(Me.Label62, resources.GetString("Label62.ToolTip"))
        '
        'GroupBox17
        '
        Me.GroupBox17.BackColor = System.Drawing.Color.White
        Me.GroupBox17.Controls.Add(Me.ASADDIRCCW)
        Me.GroupBox17.Controls.Add(Me.ASADDIRCW)
        Me.GroupBox17.ForeColor = System.Drawing.Color.Black
        Me.GroupBox17.Location = New System.Drawing.Point(316, 13)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(87, 61)
        Me.GroupBox17.TabIndex = 198
        Me.GroupBox17.TabStop = false
        Me.GroupBox17.Text = "Bob Direction"
        Me.ToolTip1.SetToolTip(Me.GroupBox17, "Bobbin Direction" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This sets the direction" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
        "of the Bobbin Motor")
        '
        'ASADDIRCCW
        '
        Me.ASADDIRCCW.AutoSize = true
        Me.ASADDIRCCW.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ASADDIRCCW.Location = New System.Drawing.Point(6, 38)
        Me.ASADDIRCCW.Name = "ASADDIRCCW"
        Me.ASADDIRCCW.Size = New System.Drawing.Size(65, 17)
        Me.ASADDIRCCW.TabIndex = 0
        Me.ASADDIRCCW.Text = "Reverse"
        Me.ToolTip1.SetToolTip(Me.ASADDIRCCW, "Bobbin Direction" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This sets the direction" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the" & _
        " Bobbin Motor")
        Me.ASADDIRCCW.UseVisualStyleBackColor = true
        '
        'ASADDIRCW
        '
        Me.ASADDIRCW.AutoSize = true
        Me.ASADDIRCW.Checked = true
        Me.ASADDIRCW.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ASADDIRCW.Location = New System.Drawing.Point(6, 19)
        Me.ASADDIRCW.Name = "ASADDIRCW"
        Me.ASADDIRCW.Size = New System.Drawing.Size(63, 17)
        Me.ASADDIRCW.TabIndex = 0
        Me.ASADDIRCW.TabStop = true
        Me.ASADDIRCW.Text = "Forward"
        Me.ToolTip1.SetToolTip(Me.ASADDIRCW, "Bobbin Direction" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This sets the direction" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the" & _
        " Bobbin Motor")
        Me.ASADDIRCW.UseVisualStyleBackColor = true
        '
        'GroupBox16
        '
        Me.GroupBox16.BackColor = System.Drawing.Color.White
        Me.GroupBox16.Controls.Add(Me.ASADRadioButton5)
        Me.GroupBox16.Controls.Add(Me.ASADWireRight)
        Me.GroupBox16.ForeColor = System.Drawing.Color.Black
        Me.GroupBox16.Location = New System.Drawing.Point(14, 82)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(92, 61)
        Me.GroupBox16.TabIndex = 201
        Me.GroupBox16.TabStop = false
        Me.GroupBox16.Text = "Wire Direction"
        Me.ToolTip1.SetToolTip(Me.GroupBox16, "Wire Direction" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This set whether to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "move " & _
        "the feeder arm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Left or Right." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'ASADRadioButton5
        '
        Me.ASADRadioButton5.AutoSize = true
        Me.ASADRadioButton5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ASADRadioButton5.Location = New System.Drawing.Point(6, 38)
        Me.ASADRadioButton5.Name = "ASADRadioButton5"
        Me.ASADRadioButton5.Size = New System.Drawing.Size(43, 17)
        Me.ASADRadioButton5.TabIndex = 0
        Me.ASADRadioButton5.Text = "Left"
        Me.ToolTip1.SetToolTip(Me.ASADRadioButton5, "Wire Direction" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This set whether to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "move" & _
        " the feeder arm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Left or Right.")
        Me.ASADRadioButton5.UseVisualStyleBackColor = true
        '
        'ASADWireRight
        '
        Me.ASADWireRight.AutoSize = true
        Me.ASADWireRight.Checked = true
        Me.ASADWireRight.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ASADWireRight.Location = New System.Drawing.Point(6, 19)
        Me.ASADWireRight.Name = "ASADWireRight"
        Me.ASADWireRight.Size = New System.Drawing.Size(50, 17)
        Me.ASADWireRight.TabIndex = 0
        Me.ASADWireRight.TabStop = true
        Me.ASADWireRight.Text = "Right"
        Me.ToolTip1.SetToolTip(Me.ASADWireRight, "Wire Direction" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This set whether to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "move " & _
        "the feeder arm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Left or Right.")
        Me.ASADWireRight.UseVisualStyleBackColor = true
        '
        'GroupBox15
        '
        Me.GroupBox15.BackColor = System.Drawing.Color.White
        Me.GroupBox15.Controls.Add(Me.ASADRadioButton7)
        Me.GroupBox15.Controls.Add(Me.ASADPauseCo)
        Me.GroupBox15.ForeColor = System.Drawing.Color.Black
        Me.GroupBox15.Location = New System.Drawing.Point(116, 82)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(92, 61)
        Me.GroupBox15.TabIndex = 203
        Me.GroupBox15.TabStop = false
        Me.GroupBox15.Text = "End Pause"
        Me.ToolTip1.SetToolTip(Me.GroupBox15, "End Pause" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Setting this to True" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pau" & _
        "ses the software " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and machine after the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "command has completed.")
        '
        'ASADRadioButton7
        '
        Me.ASADRadioButton7.AutoSize = true
        Me.ASADRadioButton7.Checked = true
        Me.ASADRadioButton7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ASADRadioButton7.Location = New System.Drawing.Point(6, 38)
        Me.ASADRadioButton7.Name = "ASADRadioButton7"
        Me.ASADRadioButton7.Size = New System.Drawing.Size(50, 17)
        Me.ASADRadioButton7.TabIndex = 0
        Me.ASADRadioButton7.TabStop = true
        Me.ASADRadioButton7.Text = "False"
        Me.ToolTip1.SetToolTip(Me.ASADRadioButton7, "End Pause" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Setting this to True" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pau" & _
        "ses the software " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and machine after the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "command has completed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
        "the amount of Winds.")
        Me.ASADRadioButton7.UseVisualStyleBackColor = true
        '
        'ASADPauseCo
        '
        Me.ASADPauseCo.AutoSize = true
        Me.ASADPauseCo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ASADPauseCo.Location = New System.Drawing.Point(6, 19)
        Me.ASADPauseCo.Name = "ASADPauseCo"
        Me.ASADPauseCo.Size = New System.Drawing.Size(47, 17)
        Me.ASADPauseCo.TabIndex = 0
        Me.ASADPauseCo.Text = "True"
        Me.ToolTip1.SetToolTip(Me.ASADPauseCo, "End Pause" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Setting this to True" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pau" & _
        "ses the software " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and machine after the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "command has completed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
        "the amount of Winds.")
        Me.ASADPauseCo.UseVisualStyleBackColor = true
        '
        'GroupBox14
        '
        Me.GroupBox14.BackColor = System.Drawing.Color.White
        Me.GroupBox14.Controls.Add(Me.ASBobbindegree2)
        Me.GroupBox14.Controls.Add(Me.Button17)
        Me.GroupBox14.Controls.Add(Me.Button16)
        Me.GroupBox14.Controls.Add(Me.Label64)
        Me.GroupBox14.ForeColor = System.Drawing.Color.Black
        Me.GroupBox14.Location = New System.Drawing.Point(218, 13)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(92, 61)
        Me.GroupBox14.TabIndex = 200
        Me.GroupBox14.TabStop = false
        Me.GroupBox14.Text = "Bobbin Degrees"
        Me.ToolTip1.SetToolTip(Me.GroupBox14, resources.GetString("GroupBox14.ToolTip"))
        '
        'ASBobbindegree2
        '
        Me.ASBobbindegree2.BackColor = System.Drawing.Color.PaleGreen
        Me.ASBobbindegree2.Location = New System.Drawing.Point(9, 26)
        Me.ASBobbindegree2.Name = "ASBobbindegree2"
        Me.ASBobbindegree2.Size = New System.Drawing.Size(39, 20)
        Me.ASBobbindegree2.TabIndex = 10
        Me.ASBobbindegree2.Text = "45"
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.Transparent
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button17.Image = My.Resources.Resources.degreeMinus
        Me.Button17.Location = New System.Drawing.Point(59, 34)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(22, 22)
        Me.Button17.TabIndex = 0
        Me.Button17.TabStop = false
        Me.ToolTip1.SetToolTip(Me.Button17, "This decreases the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bobbin Degrees by" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3.6 Degree w" & _
        "hen clicked." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.Button17.UseVisualStyleBackColor = false
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.Transparent
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button16.Image = My.Resources.Resources.degreeplus
        Me.Button16.Location = New System.Drawing.Point(59, 10)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(22, 22)
        Me.Button16.TabIndex = 0
        Me.Button16.TabStop = false
        Me.ToolTip1.SetToolTip(Me.Button16, "This increases the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bobbin Degrees by" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3.6 Degree wh" & _
        "en clicked.")
        Me.Button16.UseVisualStyleBackColor = false
        '
        'Label64
        '
        Me.Label64.AutoSize = true
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label64.Location = New System.Drawing.Point(3, 45)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(53, 13)
        Me.Label64.TabIndex = 5
        Me.Label64.Text = "( min 0.9 )"
        Me.ToolTip1.SetToolTip(Me.Label64, resources.GetString("Label64.ToolTip"))
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.SteelBlue
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button7.Location = New System.Drawing.Point(307, 141)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(90, 28)
        Me.Button7.TabIndex = 197
        Me.Button7.TabStop = false
        Me.Button7.Text = "Add Command"
        Me.ToolTip1.SetToolTip(Me.Button7, "Add Command" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clicking this button" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will a" & _
        "dd the command" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "with the settings above" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to the script window.")
        Me.Button7.UseVisualStyleBackColor = false
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.Color.White
        Me.GroupBox12.Controls.Add(Me.Label61)
        Me.GroupBox12.Controls.Add(Me.ASADSpeedco)
        Me.GroupBox12.ForeColor = System.Drawing.Color.Black
        Me.GroupBox12.Location = New System.Drawing.Point(210, 82)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(92, 61)
        Me.GroupBox12.TabIndex = 204
        Me.GroupBox12.TabStop = false
        Me.GroupBox12.Text = "Speed"
        Me.ToolTip1.SetToolTip(Me.GroupBox12, "Speed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This sets the speed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in Revolu" & _
        "tions Per Minute.")
        '
        'Label61
        '
        Me.Label61.AutoSize = true
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label61.Location = New System.Drawing.Point(52, 30)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(31, 13)
        Me.Label61.TabIndex = 7
        Me.Label61.Text = "RPM"
        '
        'ASADSpeedco
        '
        Me.ASADSpeedco.BackColor = System.Drawing.Color.PaleGreen
        Me.ASADSpeedco.Location = New System.Drawing.Point(6, 23)
        Me.ASADSpeedco.Name = "ASADSpeedco"
        Me.ASADSpeedco.Size = New System.Drawing.Size(43, 20)
        Me.ASADSpeedco.TabIndex = 0
        Me.ASADSpeedco.TabStop = false
        Me.ASADSpeedco.Text = "100"
        Me.ToolTip1.SetToolTip(Me.ASADSpeedco, "Speed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This sets the speed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in Revolu" & _
        "tions Per Minute.")
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.White
        Me.GroupBox11.Controls.Add(Me.ASADStartramp)
        Me.GroupBox11.Controls.Add(Me.ASADstartrampT)
        Me.GroupBox11.ForeColor = System.Drawing.Color.Black
        Me.GroupBox11.Location = New System.Drawing.Point(14, 13)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(80, 61)
        Me.GroupBox11.TabIndex = 202
        Me.GroupBox11.TabStop = false
        Me.GroupBox11.Text = "Start Ramp"
        Me.ToolTip1.SetToolTip(Me.GroupBox11, "Start Ramp" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Setting this to True" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "w" & _
        "ill make the bobbin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "motor gradually increase" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in speed on startup.")
        '
        'ASADStartramp
        '
        Me.ASADStartramp.AutoSize = true
        Me.ASADStartramp.Checked = true
        Me.ASADStartramp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ASADStartramp.Location = New System.Drawing.Point(6, 38)
        Me.ASADStartramp.Name = "ASADStartramp"
        Me.ASADStartramp.Size = New System.Drawing.Size(50, 17)
        Me.ASADStartramp.TabIndex = 0
        Me.ASADStartramp.TabStop = true
        Me.ASADStartramp.Text = "False"
        Me.ToolTip1.SetToolTip(Me.ASADStartramp, "Start Ramp" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Setting this to True" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "w" & _
        "ill make the bobbin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "motor gradually increase" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in speed on startup.")
        Me.ASADStartramp.UseVisualStyleBackColor = true
        '
        'ASADstartrampT
        '
        Me.ASADstartrampT.AutoSize = true
        Me.ASADstartrampT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ASADstartrampT.Location = New System.Drawing.Point(6, 19)
        Me.ASADstartrampT.Name = "ASADstartrampT"
        Me.ASADstartrampT.Size = New System.Drawing.Size(47, 17)
        Me.ASADstartrampT.TabIndex = 0
        Me.ASADstartrampT.Text = "True"
        Me.ToolTip1.SetToolTip(Me.ASADstartrampT, "Start Ramp" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Setting this to True" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "w" & _
        "ill make the bobbin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "motor gradually increase" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in speed on startup.")
        Me.ASADstartrampT.UseVisualStyleBackColor = true
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.White
        Me.GroupBox10.Controls.Add(Me.ASADRadioButton10)
        Me.GroupBox10.Controls.Add(Me.ASADFinishRampT)
        Me.GroupBox10.ForeColor = System.Drawing.Color.Black
        Me.GroupBox10.Location = New System.Drawing.Point(308, 82)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(92, 61)
        Me.GroupBox10.TabIndex = 205
        Me.GroupBox10.TabStop = false
        Me.GroupBox10.Text = "Finish Ramp"
        Me.ToolTip1.SetToolTip(Me.GroupBox10, "Finish Ramp" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Setting this to True" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "w" & _
        "ill make the bobbin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "motor gradually slow" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in speed on fini" & _
        "sh.")
        '
        'ASADRadioButton10
        '
        Me.ASADRadioButton10.AutoSize = true
        Me.ASADRadioButton10.Checked = true
        Me.ASADRadioButton10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ASADRadioButton10.Location = New System.Drawing.Point(6, 38)
        Me.ASADRadioButton10.Name = "ASADRadioButton10"
        Me.ASADRadioButton10.Size = New System.Drawing.Size(50, 17)
        Me.ASADRadioButton10.TabIndex = 0
        Me.ASADRadioButton10.TabStop = true
        Me.ASADRadioButton10.Text = "False"
        Me.ToolTip1.SetToolTip(Me.ASADRadioButton10, "Finish Ramp" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Setting this to True" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "w" & _
        "ill make the bobbin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "motor gradually slow" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in speed on fini" & _
        "sh.")
        Me.ASADRadioButton10.UseVisualStyleBackColor = true
        '
        'ASADFinishRampT
        '
        Me.ASADFinishRampT.AutoSize = true
        Me.ASADFinishRampT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ASADFinishRampT.Location = New System.Drawing.Point(6, 19)
        Me.ASADFinishRampT.Name = "ASADFinishRampT"
        Me.ASADFinishRampT.Size = New System.Drawing.Size(47, 17)
        Me.ASADFinishRampT.TabIndex = 0
        Me.ASADFinishRampT.Text = "True"
        Me.ToolTip1.SetToolTip(Me.ASADFinishRampT, "Finish Ramp" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Setting this to True" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "w" & _
        "ill make the bobbin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "motor gradually slow" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in speed on fini" & _
        "sh.")
        Me.ASADFinishRampT.UseVisualStyleBackColor = true
        '
        'morecommands
        '
        Me.morecommands.BackColor = System.Drawing.Color.SteelBlue
        Me.morecommands.ForeColor = System.Drawing.Color.White
        Me.morecommands.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.morecommands.Location = New System.Drawing.Point(23, 122)
        Me.morecommands.Name = "morecommands"
        Me.morecommands.Size = New System.Drawing.Size(240, 33)
        Me.morecommands.TabIndex = 212
        Me.morecommands.TabStop = false
        Me.morecommands.Text = "Add Winding or Movement Commands"
        Me.ToolTip1.SetToolTip(Me.morecommands, "This shows more Command Options")
        Me.morecommands.UseVisualStyleBackColor = false
        '
        'MoreAddcommand
        '
        Me.MoreAddcommand.BackColor = System.Drawing.Color.SteelBlue
        Me.MoreAddcommand.ForeColor = System.Drawing.Color.White
        Me.MoreAddcommand.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.MoreAddcommand.Location = New System.Drawing.Point(152, 217)
        Me.MoreAddcommand.Name = "MoreAddcommand"
        Me.MoreAddcommand.Size = New System.Drawing.Size(90, 32)
        Me.MoreAddcommand.TabIndex = 215
        Me.MoreAddcommand.TabStop = false
        Me.MoreAddcommand.Text = "Add Command"
        Me.ToolTip1.SetToolTip(Me.MoreAddcommand, "Add Command" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clicking this button" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will a" & _
        "dd the command" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "with the settings above" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to the script window.")
        Me.MoreAddcommand.UseVisualStyleBackColor = false
        '
        'ADhomeit
        '
        Me.ADhomeit.BackColor = System.Drawing.Color.Yellow
        Me.ADhomeit.Enabled = false
        Me.ADhomeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ADhomeit.ForeColor = System.Drawing.Color.Black
        Me.ADhomeit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADhomeit.Location = New System.Drawing.Point(346, 16)
        Me.ADhomeit.Name = "ADhomeit"
        Me.ADhomeit.Size = New System.Drawing.Size(97, 47)
        Me.ADhomeit.TabIndex = 0
        Me.ADhomeit.TabStop = false
        Me.ADhomeit.Text = "Home" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Feeder"
        Me.ToolTip1.SetToolTip(Me.ADhomeit, "Clicking the Home button" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The machine will move the feeder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to the" & _
        " left until it reaches the limit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "switch." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "It then moves the feeder to the right" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "using the of" & _
        "fset distance that is set.")
        Me.ADhomeit.UseVisualStyleBackColor = false
        '
        'ADButton12
        '
        Me.ADButton12.BackColor = System.Drawing.Color.OrangeRed
        Me.ADButton12.Enabled = false
        Me.ADButton12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold)
        Me.ADButton12.ForeColor = System.Drawing.Color.Black
        Me.ADButton12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADButton12.Location = New System.Drawing.Point(126, 16)
        Me.ADButton12.Name = "ADButton12"
        Me.ADButton12.Size = New System.Drawing.Size(97, 47)
        Me.ADButton12.TabIndex = 0
        Me.ADButton12.TabStop = false
        Me.ADButton12.Text = "STOP"
        Me.ToolTip1.SetToolTip(Me.ADButton12, "Clicking the Stop button" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will stop the script being processed." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.ADButton12.UseVisualStyleBackColor = false
        '
        'ADButton18
        '
        Me.ADButton18.BackColor = System.Drawing.Color.LawnGreen
        Me.ADButton18.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ADButton18.ForeColor = System.Drawing.Color.Black
        Me.ADButton18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADButton18.Location = New System.Drawing.Point(15, 16)
        Me.ADButton18.Name = "ADButton18"
        Me.ADButton18.Size = New System.Drawing.Size(97, 47)
        Me.ADButton18.TabIndex = 0
        Me.ADButton18.TabStop = false
        Me.ADButton18.Text = "Start"
        Me.ToolTip1.SetToolTip(Me.ADButton18, "Clicking the Start button will" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "start executing each command" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in th" & _
        "e script window." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.ADButton18.UseVisualStyleBackColor = false
        '
        'ADButton19
        '
        Me.ADButton19.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.ADButton19.Enabled = false
        Me.ADButton19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold)
        Me.ADButton19.ForeColor = System.Drawing.Color.Black
        Me.ADButton19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADButton19.Location = New System.Drawing.Point(237, 16)
        Me.ADButton19.Name = "ADButton19"
        Me.ADButton19.Size = New System.Drawing.Size(97, 47)
        Me.ADButton19.TabIndex = 0
        Me.ADButton19.TabStop = false
        Me.ADButton19.Text = "Pause"
        Me.ToolTip1.SetToolTip(Me.ADButton19, "Clicking the Pause button" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will pause the current command." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The butt" & _
        "on will change to Resume " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and will continue when clicked.")
        Me.ADButton19.UseVisualStyleBackColor = false
        '
        'INCHThirdAxisMovementMM
        '
        Me.INCHThirdAxisMovementMM.BackColor = System.Drawing.Color.PaleGreen
        Me.INCHThirdAxisMovementMM.Location = New System.Drawing.Point(6, 41)
        Me.INCHThirdAxisMovementMM.Name = "INCHThirdAxisMovementMM"
        Me.INCHThirdAxisMovementMM.Size = New System.Drawing.Size(80, 20)
        Me.INCHThirdAxisMovementMM.TabIndex = 9
        Me.INCHThirdAxisMovementMM.TabStop = false
        Me.INCHThirdAxisMovementMM.Text = "0.00393701"
        Me.ToolTip1.SetToolTip(Me.INCHThirdAxisMovementMM, resources.GetString("INCHThirdAxisMovementMM.ToolTip"))
        '
        'Label349
        '
        Me.Label349.AutoSize = true
        Me.Label349.BackColor = System.Drawing.Color.Transparent
        Me.Label349.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label349.Location = New System.Drawing.Point(87, 45)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(28, 13)
        Me.Label349.TabIndex = 10
        Me.Label349.Text = "Inch"
        Me.ToolTip1.SetToolTip(Me.Label349, resources.GetString("Label349.ToolTip"))
        '
        'Label84
        '
        Me.Label84.AutoSize = true
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label84.Location = New System.Drawing.Point(749, 82)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(80, 26)
        Me.Label84.TabIndex = 221
        Me.Label84.Tag = "Travel per click"
        Me.Label84.Text = "Travel per click" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "millimeters"
        Me.ToolTip1.SetToolTip(Me.Label84, "Travel per click")
        '
        'ADAxisThreeTRAVEL
        '
        Me.ADAxisThreeTRAVEL.BackColor = System.Drawing.Color.PaleGreen
        Me.ADAxisThreeTRAVEL.Location = New System.Drawing.Point(832, 84)
        Me.ADAxisThreeTRAVEL.Name = "ADAxisThreeTRAVEL"
        Me.ADAxisThreeTRAVEL.ReadOnly = true
        Me.ADAxisThreeTRAVEL.Size = New System.Drawing.Size(30, 20)
        Me.ADAxisThreeTRAVEL.TabIndex = 218
        Me.ADAxisThreeTRAVEL.TabStop = false
        Me.ToolTip1.SetToolTip(Me.ADAxisThreeTRAVEL, "This is the distance in mm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the Wire Guide will be jogged.")
        '
        'Label350
        '
        Me.Label350.AutoSize = true
        Me.Label350.Location = New System.Drawing.Point(447, 21)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(66, 39)
        Me.Label350.TabIndex = 250
        Me.Label350.Text = "Home Wire" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Guide With " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Feeder Click"
        Me.ToolTip1.SetToolTip(Me.Label350, "By ticking this the Wire Guide " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will Home before the Feeder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "When Home Feeder is clicked.")
        '
        'HomewireGcheckSCRIPT
        '
        Me.HomewireGcheckSCRIPT.AutoSize = true
        Me.HomewireGcheckSCRIPT.Checked = true
        Me.HomewireGcheckSCRIPT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.HomewireGcheckSCRIPT.Location = New System.Drawing.Point(447, 66)
        Me.HomewireGcheckSCRIPT.Name = "HomewireGcheckSCRIPT"
        Me.HomewireGcheckSCRIPT.Size = New System.Drawing.Size(59, 17)
        Me.HomewireGcheckSCRIPT.TabIndex = 249
        Me.HomewireGcheckSCRIPT.Text = "Enable"
        Me.ToolTip1.SetToolTip(Me.HomewireGcheckSCRIPT, "By ticking this the Wire Guide " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will Home before the Feeder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "When Home Feeder is clicked.")
        Me.HomewireGcheckSCRIPT.UseVisualStyleBackColor = true
        '
        'Button73
        '
        Me.Button73.BackColor = System.Drawing.SystemColors.Control
        Me.Button73.BackgroundImage = My.Resources.Resources.downarrow
        Me.Button73.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button73.Font = New System.Drawing.Font("Wingdings 3", 21.75!, System.Drawing.FontStyle.Bold)
        Me.Button73.ForeColor = System.Drawing.Color.Black
        Me.Button73.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button73.Location = New System.Drawing.Point(817, 24)
        Me.Button73.Name = "Button73"
        Me.Button73.Size = New System.Drawing.Size(45, 43)
        Me.Button73.TabIndex = 216
        Me.Button73.TabStop = false
        Me.ToolTip1.SetToolTip(Me.Button73, "Clicking the forward arrow" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will jog the machine" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wire Gu" & _
        "ide to the front.")
        Me.Button73.UseVisualStyleBackColor = false
        '
        'Button74
        '
        Me.Button74.BackColor = System.Drawing.SystemColors.Control
        Me.Button74.BackgroundImage = My.Resources.Resources.uparrow
        Me.Button74.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button74.Font = New System.Drawing.Font("Wingdings 3", 21.75!, System.Drawing.FontStyle.Bold)
        Me.Button74.ForeColor = System.Drawing.Color.Black
        Me.Button74.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button74.Location = New System.Drawing.Point(766, 24)
        Me.Button74.Name = "Button74"
        Me.Button74.Size = New System.Drawing.Size(45, 43)
        Me.Button74.TabIndex = 215
        Me.Button74.TabStop = false
        Me.ToolTip1.SetToolTip(Me.Button74, "Clicking the reverse arrow" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will jog the machine" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wire Gu" & _
        "ide to the back.")
        Me.Button74.UseVisualStyleBackColor = false
        '
        'ADButton25
        '
        Me.ADButton25.BackColor = System.Drawing.SystemColors.Control
        Me.ADButton25.BackgroundImage = My.Resources.Resources.rightarrow
        Me.ADButton25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ADButton25.Font = New System.Drawing.Font("Wingdings 3", 21.75!, System.Drawing.FontStyle.Bold)
        Me.ADButton25.ForeColor = System.Drawing.Color.Black
        Me.ADButton25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADButton25.Location = New System.Drawing.Point(691, 25)
        Me.ADButton25.Name = "ADButton25"
        Me.ADButton25.Size = New System.Drawing.Size(45, 43)
        Me.ADButton25.TabIndex = 0
        Me.ADButton25.TabStop = false
        Me.ToolTip1.SetToolTip(Me.ADButton25, "Clicking the right arrow" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will jog the mac" & _
        "hine" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "feeder to the right.")
        Me.ADButton25.UseVisualStyleBackColor = false
        '
        'ADButton24
        '
        Me.ADButton24.BackColor = System.Drawing.SystemColors.Control
        Me.ADButton24.BackgroundImage = My.Resources.Resources.leftarrow
        Me.ADButton24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ADButton24.Font = New System.Drawing.Font("Wingdings 3", 21.75!, System.Drawing.FontStyle.Bold)
        Me.ADButton24.ForeColor = System.Drawing.Color.Black
        Me.ADButton24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADButton24.Location = New System.Drawing.Point(640, 25)
        Me.ADButton24.Name = "ADButton24"
        Me.ADButton24.Size = New System.Drawing.Size(45, 43)
        Me.ADButton24.TabIndex = 0
        Me.ADButton24.TabStop = false
        Me.ToolTip1.SetToolTip(Me.ADButton24, "Clicking the left arrow" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will jog the machine" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "fee" & _
        "der to the left." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.ADButton24.UseVisualStyleBackColor = false
        '
        'Button20
        '
        Me.Button20.Image = My.Resources.Resources.Q
        Me.Button20.Location = New System.Drawing.Point(359, 111)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(24, 22)
        Me.Button20.TabIndex = 0
        Me.Button20.TabStop = false
        Me.ToolTip1.SetToolTip(Me.Button20, "Clicking this button shows" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The Manual Speed Override" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Warning screen.")
        Me.Button20.UseVisualStyleBackColor = true
        '
        'Button62
        '
        Me.Button62.BackColor = System.Drawing.Color.SteelBlue
        Me.Button62.ForeColor = System.Drawing.Color.White
        Me.Button62.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button62.Location = New System.Drawing.Point(42, 485)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(90, 35)
        Me.Button62.TabIndex = 207
        Me.Button62.TabStop = false
        Me.Button62.Text = "Close"
        Me.Button62.UseVisualStyleBackColor = false
        '
        'Label57
        '
        Me.Label57.AutoSize = true
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label57.Location = New System.Drawing.Point(537, 70)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(23, 13)
        Me.Label57.TabIndex = 155
        Me.Label57.Text = "mm"
        Me.ToolTip2.SetToolTip(Me.Label57, "If Use Homing is enabled" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "then the distance entered" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "into the Offset b" & _
        "ox is the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "distance it will travel once it" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "has reached the limit switch.")
        '
        'OffsetMM
        '
        Me.OffsetMM.BackColor = System.Drawing.Color.PaleGreen
        Me.OffsetMM.Location = New System.Drawing.Point(501, 63)
        Me.OffsetMM.Name = "OffsetMM"
        Me.OffsetMM.ReadOnly = true
        Me.OffsetMM.Size = New System.Drawing.Size(31, 20)
        Me.OffsetMM.TabIndex = 0
        Me.OffsetMM.TabStop = false
        Me.OffsetMM.Text = "10"
        Me.ToolTip2.SetToolTip(Me.OffsetMM, "If Use Homing is enabled" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "then the distance entered" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "into the Offset b" & _
        "ox is the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "distance it will travel once it" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "has reached the limit switch.")
        '
        'Label58
        '
        Me.Label58.AutoSize = true
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label58.Location = New System.Drawing.Point(427, 58)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(74, 26)
        Me.Label58.TabIndex = 154
        Me.Label58.Text = "Feeder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Homing Offset"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip2.SetToolTip(Me.Label58, "If Use Homing is enabled" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "then the distance entered" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "into the Offset b" & _
        "ox is the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "distance it will travel once it" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "has reached the limit switch.")
        '
        'ToolTip2
        '
        Me.ToolTip2.AutoPopDelay = 20000
        Me.ToolTip2.InitialDelay = 500
    End Sub
End Class
End Namespace
