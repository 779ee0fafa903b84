Namespace RENLEVIK
Partial Class frmUSB
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeLoadSaveBobbin()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUSB))
        '
        'ToolTip2
        '
        Me.ToolTip2.IsBalloon = True
        Me.ToolTip2.ReshowDelay = 100
        Me.ToolTip2.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip2.ToolTipTitle = "Automated Bobbin Winding"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.Location = New System.Drawing.Point(6, 68)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(236, 16)
        Me.Label77.TabIndex = 0
        Me.Label77.Text = "---------------------------------------------------------"
        Me.ToolTip2.SetToolTip(Me.Label77, "Clicking the Firmware button" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will get back the curr" & _
                "ent version" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "that is programmed into the machine")
        '
        'ADbobbinjogrev
        '
        Me.ADbobbinjogrev.BackColor = System.Drawing.Color.PaleGreen
        Me.ADbobbinjogrev.Location = New System.Drawing.Point(579, 86)
        Me.ADbobbinjogrev.Name = "ADbobbinjogrev"
        Me.ADbobbinjogrev.ReadOnly = True
        Me.ADbobbinjogrev.Size = New System.Drawing.Size(34, 20)
        Me.ADbobbinjogrev.TabIndex = 197
        Me.ADbobbinjogrev.TabStop = False
        Me.ToolTip2.SetToolTip(Me.ADbobbinjogrev, "This is the amount of full" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "revolutions that the b" & _
                "obbin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "motor will move when " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "either of the Jog buttons" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "are clicked.")
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.BackColor = System.Drawing.Color.Transparent
        Me.Label173.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label173.Location = New System.Drawing.Point(418, 185)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(113, 20)
        Me.Label173.TabIndex = 151
        Me.Label173.Text = "Total Windings"
        Me.ToolTip2.SetToolTip(Me.Label173, "This counter shows the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "total amount of winds" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "that have bee" & _
                "n completed.")
        '
        'TPLCombinationWinds
        '
        Me.TPLCombinationWinds.AutoSize = True
        Me.TPLCombinationWinds.BackColor = System.Drawing.Color.Black
        Me.TPLCombinationWinds.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPLCombinationWinds.ForeColor = System.Drawing.Color.Lime
        Me.TPLCombinationWinds.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TPLCombinationWinds.Location = New System.Drawing.Point(420, 205)
        Me.TPLCombinationWinds.Name = "TPLCombinationWinds"
        Me.TPLCombinationWinds.Size = New System.Drawing.Size(135, 31)
        Me.TPLCombinationWinds.TabIndex = 150
        Me.TPLCombinationWinds.Text = "00000.00"
        Me.ToolTip2.SetToolTip(Me.TPLCombinationWinds, "This counter shows the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "total amount of winds" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "that have bee" & _
                "n completed.")
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.ForeColor = System.Drawing.Color.Black
        Me.Label165.Location = New System.Drawing.Point(25, 17)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(229, 20)
        Me.Label165.TabIndex = 129
        Me.Label165.Text = "Saved Mixed TPL combinations"
        Me.ToolTip2.SetToolTip(Me.Label165, "Wire Size" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This is the thickness o" & _
                "f your wire " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or the pitch you wish the feeder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "arm to mov" & _
                "e each wind." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Layers will be auto calculated based" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on this setting" & _
                " and the bobbin width." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'GroupBox31
        '
        Me.GroupBox31.BackColor = System.Drawing.Color.White
        Me.GroupBox31.Controls.Add(Me.DIRCCW)
        Me.GroupBox31.Controls.Add(Me.DIRCW)
        Me.GroupBox31.ForeColor = System.Drawing.Color.Black
        Me.GroupBox31.Location = New System.Drawing.Point(102, 119)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(82, 78)
        Me.GroupBox31.TabIndex = 0
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "Bobbin Direction"
        Me.ToolTip2.SetToolTip(Me.GroupBox31, "Bobbin Direction" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This sets the dire" & _
                "ction" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the Bobbin Motor")
        '
        'DIRCCW
        '
        Me.DIRCCW.AutoSize = True
        Me.DIRCCW.BackColor = System.Drawing.Color.Transparent
        Me.DIRCCW.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DIRCCW.Location = New System.Drawing.Point(6, 48)
        Me.DIRCCW.Name = "DIRCCW"
        Me.DIRCCW.Size = New System.Drawing.Size(65, 17)
        Me.DIRCCW.TabIndex = 0
        Me.DIRCCW.Text = "Reverse"
        Me.ToolTip2.SetToolTip(Me.DIRCCW, "Bobbin Direction" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This sets the dire" & _
                "ction" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the Bobbin Motor")
        Me.DIRCCW.UseVisualStyleBackColor = False
        '
        'DIRCW
        '
        Me.DIRCW.AutoSize = True
        Me.DIRCW.BackColor = System.Drawing.Color.Transparent
        Me.DIRCW.Checked = True
        Me.DIRCW.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DIRCW.Location = New System.Drawing.Point(6, 29)
        Me.DIRCW.Name = "DIRCW"
        Me.DIRCW.Size = New System.Drawing.Size(63, 17)
        Me.DIRCW.TabIndex = 0
        Me.DIRCW.TabStop = True
        Me.DIRCW.Text = "Forward"
        Me.ToolTip2.SetToolTip(Me.DIRCW, "Bobbin Direction" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This sets the dire" & _
                "ction" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the Bobbin Motor")
        Me.DIRCW.UseVisualStyleBackColor = False
        '
        'GroupBox28
        '
        Me.GroupBox28.BackColor = System.Drawing.Color.White
        Me.GroupBox28.Controls.Add(Me.RadioButton5)
        Me.GroupBox28.Controls.Add(Me.WireRight)
        Me.GroupBox28.ForeColor = System.Drawing.Color.Black
        Me.GroupBox28.Location = New System.Drawing.Point(14, 119)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(82, 78)
        Me.GroupBox28.TabIndex = 0
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "Wire Direction"
        Me.ToolTip2.SetToolTip(Me.GroupBox28, "Wire Direction" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This set whet" & _
                "her to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "move the feeder arm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Left or Right.")
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton5.Location = New System.Drawing.Point(6, 48)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(43, 17)
        Me.RadioButton5.TabIndex = 0
        Me.RadioButton5.Text = "Left"
        Me.ToolTip2.SetToolTip(Me.RadioButton5, "Wire Direction" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This set whet" & _
                "her to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "move the feeder arm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Left or Right.")
        Me.RadioButton5.UseVisualStyleBackColor = False
        '
        'WireRight
        '
        Me.WireRight.AutoSize = True
        Me.WireRight.BackColor = System.Drawing.Color.Transparent
        Me.WireRight.Checked = True
        Me.WireRight.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.WireRight.Location = New System.Drawing.Point(6, 29)
        Me.WireRight.Name = "WireRight"
        Me.WireRight.Size = New System.Drawing.Size(50, 17)
        Me.WireRight.TabIndex = 0
        Me.WireRight.TabStop = True
        Me.WireRight.Text = "Right"
        Me.ToolTip2.SetToolTip(Me.WireRight, "Wire Direction" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This set whet" & _
                "her to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "move the feeder arm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Left or Right.")
        Me.WireRight.UseVisualStyleBackColor = False
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.PeachPuff
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(9, 18)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(272, 21)
        Me.ComboBox1.TabIndex = 0
        Me.ToolTip2.SetToolTip(Me.ComboBox1, "This pull down box allows you to " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "select a previously save" & _
                "d bobbin.")
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.SteelBlue
        Me.Button9.ForeColor = System.Drawing.Color.White
        Me.Button9.Location = New System.Drawing.Point(12, 43)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(55, 29)
        Me.Button9.TabIndex = 0
        Me.Button9.TabStop = False
        Me.Button9.Text = "Save"
        Me.ToolTip2.SetToolTip(Me.Button9, "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clicking on this button" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "w" & _
                "ill allow you to save the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the current settings you" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "have configu" & _
                "red.")
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.SteelBlue
        Me.Button11.ForeColor = System.Drawing.Color.White
        Me.Button11.Location = New System.Drawing.Point(73, 43)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(55, 29)
        Me.Button11.TabIndex = 0
        Me.Button11.TabStop = False
        Me.Button11.Text = "Remove"
        Me.ToolTip2.SetToolTip(Me.Button11, "Remove" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clicking on this button" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "w" & _
                "ill allow you remove a" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "previously saved bobbin.")
        Me.Button11.UseVisualStyleBackColor = False
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.White
        Me.GroupBox7.Controls.Add(Me.Label29)
        Me.GroupBox7.Controls.Add(Me.increments)
        Me.GroupBox7.Controls.Add(Me.ramppause)
        Me.GroupBox7.Controls.Add(Me.Label21)
        Me.GroupBox7.ForeColor = System.Drawing.Color.Black
        Me.GroupBox7.Location = New System.Drawing.Point(190, 119)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(91, 78)
        Me.GroupBox7.TabIndex = 167
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Ramping Configuration"
        Me.ToolTip2.SetToolTip(Me.GroupBox7, "Ramping Configuration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "These tw" & _
                "o options control" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the velocity and acceleration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the St" & _
                "art and Finish ramping" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the motors.")
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(5, 52)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(34, 13)
        Me.Label29.TabIndex = 142
        Me.Label29.Text = "Steps"
        Me.ToolTip2.SetToolTip(Me.Label29, "Ramping Configuration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "These tw" & _
                "o options control" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the velocity and acceleration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the St" & _
                "art and Finish ramping" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the motors.")
        '
        'increments
        '
        Me.increments.BackColor = System.Drawing.Color.White
        Me.increments.Location = New System.Drawing.Point(45, 49)
        Me.increments.Name = "increments"
        Me.increments.ReadOnly = True
        Me.increments.Size = New System.Drawing.Size(31, 20)
        Me.increments.TabIndex = 0
        Me.increments.TabStop = False
        Me.increments.Text = "100"
        Me.ToolTip2.SetToolTip(Me.increments, "Ramping Configuration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "These tw" & _
                "o options control" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the velocity and acceleration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the St" & _
                "art and Finish ramping" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the motors.")
        '
        'ramppause
        '
        Me.ramppause.BackColor = System.Drawing.Color.White
        Me.ramppause.Location = New System.Drawing.Point(45, 27)
        Me.ramppause.Name = "ramppause"
        Me.ramppause.ReadOnly = True
        Me.ramppause.Size = New System.Drawing.Size(31, 20)
        Me.ramppause.TabIndex = 0
        Me.ramppause.TabStop = False
        Me.ramppause.Text = "10"
        Me.ToolTip2.SetToolTip(Me.ramppause, "Ramping Configuration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "These tw" & _
                "o options control" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the velocity and acceleration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the St" & _
                "art and Finish ramping" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the motors.")
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(3, 30)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(37, 13)
        Me.Label21.TabIndex = 154
        Me.Label21.Text = "Pause"
        Me.ToolTip2.SetToolTip(Me.Label21, "Ramping Configuration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "These tw" & _
                "o options control" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the velocity and acceleration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the St" & _
                "art and Finish ramping" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the motors.")
        '
        'pauseatendofeachlayer
        '
        Me.pauseatendofeachlayer.AutoSize = True
        Me.pauseatendofeachlayer.BackColor = System.Drawing.Color.Transparent
        Me.pauseatendofeachlayer.Location = New System.Drawing.Point(126, 204)
        Me.pauseatendofeachlayer.Name = "pauseatendofeachlayer"
        Me.pauseatendofeachlayer.Size = New System.Drawing.Size(153, 17)
        Me.pauseatendofeachlayer.TabIndex = 0
        Me.pauseatendofeachlayer.TabStop = False
        Me.pauseatendofeachlayer.Text = "Pause at end of each layer"
        Me.ToolTip2.SetToolTip(Me.pauseatendofeachlayer, "Pause at end of each layer." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If checked th" & _
                "en the machine will pause" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "at the end of each layer.")
        Me.pauseatendofeachlayer.UseVisualStyleBackColor = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(210, 290)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(78, 30)
        Me.CheckBox2.TabIndex = 0
        Me.CheckBox2.TabStop = False
        Me.CheckBox2.Text = "Disable" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hover Tips"
        Me.ToolTip2.SetToolTip(Me.CheckBox2, "If it gets annoying having" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the Hover Tips pop" & _
                "ping up" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "then tick this box to di" & _
                "sable" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "them.")
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.White
        Me.GroupBox6.Controls.Add(Me.SpeedGB)
        Me.GroupBox6.Controls.Add(Me.Label39)
        Me.GroupBox6.Controls.Add(Me.Label38)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Black
        Me.GroupBox6.Location = New System.Drawing.Point(12, 241)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(267, 47)
        Me.GroupBox6.TabIndex = 172
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Bobbin Speed"
        Me.ToolTip2.SetToolTip(Me.GroupBox6, "Speed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This sets the speed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in Revolutions Per Minute.")
        '
        'SpeedGB
        '
        Me.SpeedGB.BackColor = System.Drawing.Color.PaleGreen
        Me.SpeedGB.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpeedGB.Location = New System.Drawing.Point(146, 12)
        Me.SpeedGB.Name = "SpeedGB"
        Me.SpeedGB.ReadOnly = True
        Me.SpeedGB.Size = New System.Drawing.Size(61, 26)
        Me.SpeedGB.TabIndex = 0
        Me.SpeedGB.TabStop = False
        Me.SpeedGB.Text = "200"
        Me.ToolTip2.SetToolTip(Me.SpeedGB, "Speed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This sets the speed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in Revolutions Per Minute.")
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(215, 15)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(44, 20)
        Me.Label39.TabIndex = 127
        Me.Label39.Text = "RPM"
        Me.ToolTip2.SetToolTip(Me.Label39, "Speed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This sets the speed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in Revolutions Per Minute.")
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(8, 15)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(115, 20)
        Me.Label38.TabIndex = 125
        Me.Label38.Text = "Desired Speed"
        Me.ToolTip2.SetToolTip(Me.Label38, "Speed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This sets the speed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in Revolutions Per Minute.")
        '
        'calculatedspeed
        '
        Me.calculatedspeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.calculatedspeed.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.calculatedspeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calculatedspeed.ForeColor = System.Drawing.SystemColors.WindowText
        Me.calculatedspeed.Location = New System.Drawing.Point(152, 231)
        Me.calculatedspeed.Name = "calculatedspeed"
        Me.calculatedspeed.Size = New System.Drawing.Size(61, 26)
        Me.calculatedspeed.TabIndex = 0
        Me.calculatedspeed.Text = "0000"
        Me.ToolTip2.SetToolTip(Me.calculatedspeed, resources.GetString("calculatedspeed.ToolTip"))
        Me.calculatedspeed.Visible = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(221, 233)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(44, 20)
        Me.Label36.TabIndex = 130
        Me.Label36.Text = "RPM"
        Me.ToolTip2.SetToolTip(Me.Label36, resources.GetString("Label36.ToolTip"))
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(12, 233)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(135, 20)
        Me.Label43.TabIndex = 128
        Me.Label43.Text = "Calculated Speed"
        Me.ToolTip2.SetToolTip(Me.Label43, resources.GetString("Label43.ToolTip"))
        Me.Label43.Visible = False
        '
        'rampeachlayer
        '
        Me.rampeachlayer.AutoSize = True
        Me.rampeachlayer.BackColor = System.Drawing.Color.Transparent
        Me.rampeachlayer.Location = New System.Drawing.Point(8, 204)
        Me.rampeachlayer.Name = "rampeachlayer"
        Me.rampeachlayer.Size = New System.Drawing.Size(106, 17)
        Me.rampeachlayer.TabIndex = 0
        Me.rampeachlayer.TabStop = False
        Me.rampeachlayer.Text = "Ramp each layer"
        Me.ToolTip2.SetToolTip(Me.rampeachlayer, "Ramp Each Layer." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If this is checked t" & _
                "hen the machine will" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatically Ramp up and Down for each layer." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.rampeachlayer.UseVisualStyleBackColor = False
        '
        'ComboBox3
        '
        Me.ComboBox3.BackColor = System.Drawing.Color.PeachPuff
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(9, 18)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(272, 21)
        Me.ComboBox3.TabIndex = 0
        Me.ComboBox3.TabStop = False
        Me.ToolTip2.SetToolTip(Me.ComboBox3, "This pull down box allows you to " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "select a previously save" & _
                "d bobbin.")
        '
        'TextBox39
        '
        Me.TextBox39.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox39.Location = New System.Drawing.Point(236, 143)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.ReadOnly = True
        Me.TextBox39.Size = New System.Drawing.Size(30, 20)
        Me.TextBox39.TabIndex = 0
        Me.TextBox39.TabStop = False
        Me.ToolTip2.SetToolTip(Me.TextBox39, "This is the distance in mm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "that the feeder will move" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "when eit" & _
                "her of the Jog buttons" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "are clicked.")
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.BackColor = System.Drawing.Color.Transparent
        Me.Label115.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label115.Location = New System.Drawing.Point(152, 141)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(80, 26)
        Me.Label115.TabIndex = 73
        Me.Label115.Text = "Travel per click" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "millimeters"
        Me.ToolTip2.SetToolTip(Me.Label115, "This is the distance in mm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "that the feeder will move" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "when eit" & _
                "her of the Jog buttons" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "are clicked.")
        '
        'msover
        '
        Me.msover.AutoSize = True
        Me.msover.BackColor = System.Drawing.Color.Transparent
        Me.msover.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.msover.Location = New System.Drawing.Point(171, 223)
        Me.msover.Name = "msover"
        Me.msover.Size = New System.Drawing.Size(95, 17)
        Me.msover.TabIndex = 0
        Me.msover.TabStop = False
        Me.msover.Text = "Manual Speed"
        Me.ToolTip2.SetToolTip(Me.msover, resources.GetString("msover.ToolTip"))
        Me.msover.UseVisualStyleBackColor = False
        '
        'bobbinjogrev
        '
        Me.bobbinjogrev.BackColor = System.Drawing.Color.PaleGreen
        Me.bobbinjogrev.Location = New System.Drawing.Point(88, 143)
        Me.bobbinjogrev.Name = "bobbinjogrev"
        Me.bobbinjogrev.ReadOnly = True
        Me.bobbinjogrev.Size = New System.Drawing.Size(30, 20)
        Me.bobbinjogrev.TabIndex = 0
        Me.bobbinjogrev.TabStop = False
        Me.ToolTip2.SetToolTip(Me.bobbinjogrev, "This is the amount of full" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "revolutions that the b" & _
                "obbin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "motor will move when " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "either of the Jog buttons" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "are clicked.")
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label83.Location = New System.Drawing.Point(4, 141)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(80, 26)
        Me.Label83.TabIndex = 196
        Me.Label83.Text = "Travel per click" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "revolutions"
        Me.ToolTip2.SetToolTip(Me.Label83, "This is the amount of full" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "revolutions that the b" & _
                "obbin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "motor will move when " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "either of the Jog buttons" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "are clicked.")
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(404, 80)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(86, 13)
        Me.Label20.TabIndex = 156
        Me.Label20.Text = "Hardware Status"
        Me.ToolTip2.SetToolTip(Me.Label20, "Shows if the Coil Winder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is connected to the computer")
        '
        'oklabel
        '
        Me.oklabel.AutoSize = True
        Me.oklabel.ForeColor = System.Drawing.Color.Red
        Me.oklabel.Location = New System.Drawing.Point(532, 40)
        Me.oklabel.Name = "oklabel"
        Me.oklabel.Size = New System.Drawing.Size(13, 13)
        Me.oklabel.TabIndex = 105
        Me.oklabel.Text = "--"
        Me.ToolTip2.SetToolTip(Me.oklabel, "Reply comms back from" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "interface.")
        '
        'TextBox40
        '
        Me.TextBox40.BackColor = System.Drawing.Color.Red
        Me.TextBox40.Location = New System.Drawing.Point(491, 75)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(64, 20)
        Me.TextBox40.TabIndex = 0
        Me.TextBox40.TabStop = False
        Me.TextBox40.Text = "Un-Plugged"
        Me.ToolTip2.SetToolTip(Me.TextBox40, "Shows if the Coil Winder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is connected to the computer")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(522, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(34, 13)
        Me.Label9.TabIndex = 110
        Me.Label9.Text = "Reply"
        Me.ToolTip2.SetToolTip(Me.Label9, "Reply comms back from" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "interface.")
        '
        'calctotllayers
        '
        Me.calctotllayers.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.calctotllayers.Enabled = False
        Me.calctotllayers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calctotllayers.ForeColor = System.Drawing.Color.Black
        Me.calctotllayers.Location = New System.Drawing.Point(188, 42)
        Me.calctotllayers.Name = "calctotllayers"
        Me.calctotllayers.Size = New System.Drawing.Size(60, 22)
        Me.calctotllayers.TabIndex = 0
        Me.calctotllayers.TabStop = False
        Me.calctotllayers.Text = "4"
        Me.ToolTip2.SetToolTip(Me.calctotllayers, "Calculated Total Layers." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This is au" & _
                "tomatically calculated based" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on the width of bobbin and wire size, along" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "with the total w" & _
                "inding required.")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(29, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 16)
        Me.Label13.TabIndex = 176
        Me.Label13.Text = "Calculated Total Layers"
        Me.ToolTip2.SetToolTip(Me.Label13, "Calculated Total Layers." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This is au" & _
                "tomatically calculated based" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on the width of bobbin and wire size, along" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "with the total w" & _
                "inding required.")
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(5, 21)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(174, 16)
        Me.Label26.TabIndex = 172
        Me.Label26.Text = "Calculated Winds Per Layer"
        Me.ToolTip2.SetToolTip(Me.Label26, "Calculated Winds Per Layer." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This is a" & _
                "utomatically calculated based" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on the width of bobbin and wire size.")
        '
        'ptype
        '
        Me.ptype.AutoSize = True
        Me.ptype.BackColor = System.Drawing.Color.Maroon
        Me.ptype.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ptype.ForeColor = System.Drawing.Color.White
        Me.ptype.Location = New System.Drawing.Point(177, 72)
        Me.ptype.Name = "ptype"
        Me.ptype.Size = New System.Drawing.Size(129, 20)
        Me.ptype.TabIndex = 0
        Me.ptype.Text = "------------------------"
        Me.ToolTip2.SetToolTip(Me.ptype, "Bobbin Name" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This displays the name of" & _
                " the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "current bobbin loaded.")
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(7, 73)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(163, 20)
        Me.Label23.TabIndex = 168
        Me.Label23.Text = "Bobbin Name Loaded"
        Me.ToolTip2.SetToolTip(Me.Label23, "Bobbin Name" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This displays the name of" & _
                " the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "current bobbin loaded.")
        '
        'windsperlayerori
        '
        Me.windsperlayerori.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.windsperlayerori.Enabled = False
        Me.windsperlayerori.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.windsperlayerori.ForeColor = System.Drawing.Color.Black
        Me.windsperlayerori.Location = New System.Drawing.Point(188, 15)
        Me.windsperlayerori.Name = "windsperlayerori"
        Me.windsperlayerori.Size = New System.Drawing.Size(60, 22)
        Me.windsperlayerori.TabIndex = 0
        Me.windsperlayerori.TabStop = False
        Me.windsperlayerori.Text = "157"
        Me.ToolTip2.SetToolTip(Me.windsperlayerori, "Calculated Winds Per Layer." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This is a" & _
                "utomatically calculated based" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on the width of bobbin and wire size.")
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(393, 69)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(35, 20)
        Me.Label41.TabIndex = 129
        Me.Label41.Text = "mm"
        Me.ToolTip2.SetToolTip(Me.Label41, "Bobbin Width" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This is the width of" & _
                " the bobbin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "core you wish to wind across." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Layers will be auto calc" & _
                "ulated based" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on this setting and the wire size." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'GBTotalWinds
        '
        Me.GBTotalWinds.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GBTotalWinds.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBTotalWinds.Location = New System.Drawing.Point(393, 117)
        Me.GBTotalWinds.Name = "GBTotalWinds"
        Me.GBTotalWinds.ReadOnly = True
        Me.GBTotalWinds.Size = New System.Drawing.Size(66, 26)
        Me.GBTotalWinds.TabIndex = 0
        Me.GBTotalWinds.TabStop = False
        Me.GBTotalWinds.Text = "400"
        Me.ToolTip2.SetToolTip(Me.GBTotalWinds, "Total Windings" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This is the total amoun" & _
                "t" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of winds you need over the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "complete coil." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Total Layers will be auto calculated bas" & _
                "ed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on this setting along with the wire size and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bobbin Width." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(393, 183)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(35, 20)
        Me.Label40.TabIndex = 128
        Me.Label40.Text = "mm"
        Me.ToolTip2.SetToolTip(Me.Label40, "Wire Size" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This is the thickness o" & _
                "f your wire " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or the pitch you wish the feeder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "arm to mov" & _
                "e each wind." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Layers will be auto calculated based" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on this setting" & _
                " and the bobbin width." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'GBBobbinHeight
        '
        Me.GBBobbinHeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GBBobbinHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBBobbinHeight.Location = New System.Drawing.Point(393, 62)
        Me.GBBobbinHeight.Name = "GBBobbinHeight"
        Me.GBBobbinHeight.ReadOnly = True
        Me.GBBobbinHeight.Size = New System.Drawing.Size(66, 26)
        Me.GBBobbinHeight.TabIndex = 0
        Me.GBBobbinHeight.TabStop = False
        Me.GBBobbinHeight.Text = "10"
        Me.ToolTip2.SetToolTip(Me.GBBobbinHeight, "Bobbin Width" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This is the width of" & _
                " the bobbin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "core you wish to wind across." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Layers will be auto calc" & _
                "ulated based" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on this setting and the wire size." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Bwire
        '
        Me.Bwire.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Bwire.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bwire.Location = New System.Drawing.Point(393, 181)
        Me.Bwire.Name = "Bwire"
        Me.Bwire.ReadOnly = True
        Me.Bwire.Size = New System.Drawing.Size(66, 26)
        Me.Bwire.TabIndex = 0
        Me.Bwire.TabStop = False
        Me.Bwire.Text = "0.1"
        Me.ToolTip2.SetToolTip(Me.Bwire, "Wire Size" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This is the thickness o" & _
                "f your wire " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or the pitch you wish the feeder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "arm to mov" & _
                "e each wind." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Layers will be auto calculated based" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on this setting" & _
                " and the bobbin width." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'EnterTotalWindsLabel
        '
        Me.EnterTotalWindsLabel.AutoSize = True
        Me.EnterTotalWindsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnterTotalWindsLabel.Location = New System.Drawing.Point(393, 98)
        Me.EnterTotalWindsLabel.Name = "EnterTotalWindsLabel"
        Me.EnterTotalWindsLabel.Size = New System.Drawing.Size(174, 16)
        Me.EnterTotalWindsLabel.TabIndex = 170
        Me.EnterTotalWindsLabel.Text = "(2) Enter Total Windings"
        Me.ToolTip2.SetToolTip(Me.EnterTotalWindsLabel, "Total Windings" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This is the total amoun" & _
                "t" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of winds you need over the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "complete coil." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Total Layers will be auto calculated bas" & _
                "ed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on this setting along with the wire size and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Bobbin Width.")
        '
        'EnterBobbinWidthLabel
        '
        Me.EnterBobbinWidthLabel.AutoSize = True
        Me.EnterBobbinWidthLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnterBobbinWidthLabel.Location = New System.Drawing.Point(393, 43)
        Me.EnterBobbinWidthLabel.Name = "EnterBobbinWidthLabel"
        Me.EnterBobbinWidthLabel.Size = New System.Drawing.Size(162, 16)
        Me.EnterBobbinWidthLabel.TabIndex = 174
        Me.EnterBobbinWidthLabel.Text = "(1) Enter Bobbin Width"
        Me.ToolTip2.SetToolTip(Me.EnterBobbinWidthLabel, "Bobbin Width" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This is the width of" & _
                " the bobbin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "core you wish to wind across." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Layers will be auto calc" & _
                "ulated based" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on this setting and the wire size." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'EnterWireSizeLabel
        '
        Me.EnterWireSizeLabel.AutoSize = True
        Me.EnterWireSizeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnterWireSizeLabel.Location = New System.Drawing.Point(393, 160)
        Me.EnterWireSizeLabel.Name = "EnterWireSizeLabel"
        Me.EnterWireSizeLabel.Size = New System.Drawing.Size(136, 16)
        Me.EnterWireSizeLabel.TabIndex = 175
        Me.EnterWireSizeLabel.Text = "(3) Enter Wire Size"
        Me.ToolTip2.SetToolTip(Me.EnterWireSizeLabel, "Wire Size" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This is the thickness o" & _
                "f your wire " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or the pitch you wish the feeder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "arm to mov" & _
                "e each wind." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Layers will be auto calculated based" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on this setting" & _
                " and the bobbin width." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'gbw
        '
        Me.gbw.AutoSize = True
        Me.gbw.BackColor = System.Drawing.Color.Transparent
        Me.gbw.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbw.Location = New System.Drawing.Point(9, 12)
        Me.gbw.Name = "gbw"
        Me.gbw.Size = New System.Drawing.Size(134, 20)
        Me.gbw.TabIndex = 119
        Me.gbw.Text = "Winds Completed"
        Me.ToolTip2.SetToolTip(Me.gbw, "This counter shows the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "total amount of winds" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "that have bee" & _
                "n completed.")
        '
        'GBwindscomplete
        '
        Me.GBwindscomplete.AutoSize = True
        Me.GBwindscomplete.BackColor = System.Drawing.Color.Black
        Me.GBwindscomplete.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBwindscomplete.ForeColor = System.Drawing.Color.Lime
        Me.GBwindscomplete.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GBwindscomplete.Location = New System.Drawing.Point(7, 32)
        Me.GBwindscomplete.Name = "GBwindscomplete"
        Me.GBwindscomplete.Size = New System.Drawing.Size(118, 29)
        Me.GBwindscomplete.TabIndex = 118
        Me.GBwindscomplete.Text = "00000.00"
        Me.ToolTip2.SetToolTip(Me.GBwindscomplete, "This counter shows the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "total amount of winds" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "that have bee" & _
                "n completed.")
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(25, 63)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(44, 20)
        Me.Label33.TabIndex = 121
        Me.Label33.Text = "RPM"
        Me.ToolTip2.SetToolTip(Me.Label33, "This display shows" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the speed that the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "bobbin mo" & _
                "tor is" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "running.")
        '
        'GBRPM
        '
        Me.GBRPM.AutoSize = True
        Me.GBRPM.BackColor = System.Drawing.Color.Black
        Me.GBRPM.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GBRPM.ForeColor = System.Drawing.Color.Lime
        Me.GBRPM.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GBRPM.Location = New System.Drawing.Point(14, 83)
        Me.GBRPM.Name = "GBRPM"
        Me.GBRPM.Size = New System.Drawing.Size(69, 29)
        Me.GBRPM.TabIndex = 120
        Me.GBRPM.Text = "0000"
        Me.ToolTip2.SetToolTip(Me.GBRPM, "This display shows" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the speed that the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "bobbin mo" & _
                "tor is" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "running.")
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.SteelBlue
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(95, 113)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(78, 25)
        Me.Button4.TabIndex = 0
        Me.Button4.TabStop = False
        Me.Button4.Text = "Reset"
        Me.ToolTip2.SetToolTip(Me.Button4, "Clicking the Reset button" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will reset the Feeder Posit" & _
                "ion" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "counter to zero.")
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.SteelBlue
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(11, 113)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(78, 25)
        Me.Button6.TabIndex = 0
        Me.Button6.TabStop = False
        Me.Button6.Text = "Goto Zero"
        Me.ToolTip2.SetToolTip(Me.Button6, "Clicking the Goto Zero button" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will move the feeder unti" & _
                "l" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "it reaches the zero position" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "based on where" & _
                " the current" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "feeder position currently is." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.Button6.UseVisualStyleBackColor = False
        '
        'returntozero
        '
        Me.returntozero.AutoSize = True
        Me.returntozero.BackColor = System.Drawing.Color.Transparent
        Me.returntozero.Location = New System.Drawing.Point(8, 223)
        Me.returntozero.Name = "returntozero"
        Me.returntozero.Size = New System.Drawing.Size(140, 17)
        Me.returntozero.TabIndex = 0
        Me.returntozero.TabStop = False
        Me.returntozero.Text = "Return to Zero on Finish"
        Me.ToolTip2.SetToolTip(Me.returntozero, "Return to Zero on Finish" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Checking thi" & _
                "s box will make" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the feeder return to zero" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "position whe" & _
                "n it has completed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "winding the bobbin." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.returntozero.UseVisualStyleBackColor = False
        '
        'homeit
        '
        Me.homeit.BackColor = System.Drawing.Color.Yellow
        Me.homeit.Enabled = False
        Me.homeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.homeit.ForeColor = System.Drawing.Color.Black
        Me.homeit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.homeit.Location = New System.Drawing.Point(451, 13)
        Me.homeit.Name = "homeit"
        Me.homeit.Size = New System.Drawing.Size(108, 45)
        Me.homeit.TabIndex = 164
        Me.homeit.TabStop = False
        Me.homeit.Text = "Home" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Feeder"
        Me.ToolTip2.SetToolTip(Me.homeit, "Clicking the Home button" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The machine will m" & _
                "ove the feeder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to the left until it reaches the limit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "switch." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "It then moves the feeder to the right" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "using the offs" & _
                "et distance that is set.")
        Me.homeit.UseVisualStyleBackColor = False
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.Color.LawnGreen
        Me.Button21.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button21.ForeColor = System.Drawing.Color.Black
        Me.Button21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button21.Location = New System.Drawing.Point(87, 13)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(108, 45)
        Me.Button21.TabIndex = 39
        Me.Button21.TabStop = False
        Me.Button21.Text = "Start"
        Me.ToolTip2.SetToolTip(Me.Button21, "Clicking the Start button will" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "start the machine wind" & _
                "ing.")
        Me.Button21.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.OrangeRed
        Me.Button12.Enabled = False
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button12.ForeColor = System.Drawing.Color.Black
        Me.Button12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button12.Location = New System.Drawing.Point(207, 13)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(108, 45)
        Me.Button12.TabIndex = 40
        Me.Button12.TabStop = False
        Me.Button12.Text = "STOP"
        Me.ToolTip2.SetToolTip(Me.Button12, "Clicking the Stop button will" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "stop the machine windin" & _
                "g.")
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button19.Enabled = False
        Me.Button19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button19.ForeColor = System.Drawing.Color.Black
        Me.Button19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button19.Location = New System.Drawing.Point(327, 13)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(108, 45)
        Me.Button19.TabIndex = 42
        Me.Button19.TabStop = False
        Me.Button19.Text = "Pause"
        Me.ToolTip2.SetToolTip(Me.Button19, "Clicking the Pause button" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will pause the machine." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The " & _
                "button will change to Resume " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and will continue when clicked.")
        Me.Button19.UseVisualStyleBackColor = False
        '
        'Label285
        '
        Me.Label285.AutoSize = True
        Me.Label285.BackColor = System.Drawing.Color.Transparent
        Me.Label285.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label285.Location = New System.Drawing.Point(294, 141)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(80, 26)
        Me.Label285.TabIndex = 204
        Me.Label285.Text = "Travel per click" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "millimeters"
        Me.ToolTip2.SetToolTip(Me.Label285, "This is the distance in mm")
        '
        'AxisThreeTRAVEL
        '
        Me.AxisThreeTRAVEL.BackColor = System.Drawing.Color.PaleGreen
        Me.AxisThreeTRAVEL.Location = New System.Drawing.Point(377, 143)
        Me.AxisThreeTRAVEL.Name = "AxisThreeTRAVEL"
        Me.AxisThreeTRAVEL.ReadOnly = True
        Me.AxisThreeTRAVEL.Size = New System.Drawing.Size(30, 20)
        Me.AxisThreeTRAVEL.TabIndex = 200
        Me.AxisThreeTRAVEL.TabStop = False
        Me.ToolTip2.SetToolTip(Me.AxisThreeTRAVEL, "This is the distance in mm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "that the Wire Guide will move" & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "when either of the Jog buttons" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "are clicke" & _
                "d.")
        '
        'Label289
        '
        Me.Label289.AutoSize = True
        Me.Label289.BackColor = System.Drawing.Color.Transparent
        Me.Label289.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label289.Location = New System.Drawing.Point(537, 148)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(23, 13)
        Me.Label289.TabIndex = 207
        Me.Label289.Text = "mm"
        Me.ToolTip2.SetToolTip(Me.Label289, "If Use Homing is enabled" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "then the distance entered" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in" & _
                "to the Offset box is the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "distance it will travel once it" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "has reached t" & _
                "he limit switch.")
        '
        'AxisThreeOFFSET
        '
        Me.AxisThreeOFFSET.BackColor = System.Drawing.Color.PaleGreen
        Me.AxisThreeOFFSET.Location = New System.Drawing.Point(501, 143)
        Me.AxisThreeOFFSET.Name = "AxisThreeOFFSET"
        Me.AxisThreeOFFSET.ReadOnly = True
        Me.AxisThreeOFFSET.Size = New System.Drawing.Size(31, 20)
        Me.AxisThreeOFFSET.TabIndex = 205
        Me.AxisThreeOFFSET.TabStop = False
        Me.AxisThreeOFFSET.Text = "10"
        Me.ToolTip2.SetToolTip(Me.AxisThreeOFFSET, "If Use Homing is enabled" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "then the distance entered" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in" & _
                "to the Offset box is the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "distance it will travel once it" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "has reached t" & _
                "he limit switch.")
        '
        'Label290
        '
        Me.Label290.AutoSize = True
        Me.Label290.BackColor = System.Drawing.Color.Transparent
        Me.Label290.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label290.Location = New System.Drawing.Point(427, 141)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(74, 26)
        Me.Label290.TabIndex = 206
        Me.Label290.Text = "Guide " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Homing Offset"
        Me.Label290.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip2.SetToolTip(Me.Label290, "If Use Homing is enabled" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "then the distance entered" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in" & _
                "to the Offset box is the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "distance it will travel once it" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "has reached t" & _
                "he limit switch.")
        '
        'HomeAxisthree
        '
        Me.HomeAxisthree.BackColor = System.Drawing.Color.LightGreen
        Me.HomeAxisthree.Enabled = False
        Me.HomeAxisthree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HomeAxisthree.ForeColor = System.Drawing.Color.Black
        Me.HomeAxisthree.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.HomeAxisthree.Location = New System.Drawing.Point(451, 92)
        Me.HomeAxisthree.Name = "HomeAxisthree"
        Me.HomeAxisthree.Size = New System.Drawing.Size(108, 45)
        Me.HomeAxisthree.TabIndex = 208
        Me.HomeAxisthree.TabStop = False
        Me.HomeAxisthree.Text = "Home" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wire Guide"
        Me.ToolTip2.SetToolTip(Me.HomeAxisthree, "Clicking the Home button" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The machine will m" & _
                "ove the wire guide" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to the back until it reaches the limit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "switch." & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "It then moves the wire guide forward" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "using the offs" & _
                "et distance that is set.")
        Me.HomeAxisthree.UseVisualStyleBackColor = False
        '
        'Label286
        '
        Me.Label286.AutoSize = True
        Me.Label286.BackColor = System.Drawing.Color.Transparent
        Me.Label286.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label286.Location = New System.Drawing.Point(499, 82)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(80, 26)
        Me.Label286.TabIndex = 214
        Me.Label286.Text = "Travel per click" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "revolutions"
        Me.ToolTip2.SetToolTip(Me.Label286, "This is the amount of full" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "revolutions that the b" & _
                "obbin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "motor will move when " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "either of the Jog buttons" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "are clicked.")
        '
        'Label297
        '
        Me.Label297.AutoSize = True
        Me.Label297.BackColor = System.Drawing.Color.Transparent
        Me.Label297.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label297.Location = New System.Drawing.Point(627, 82)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(80, 26)
        Me.Label297.TabIndex = 207
        Me.Label297.Text = "Travel per click" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "millimeters"
        Me.ToolTip2.SetToolTip(Me.Label297, "This is the distance in mm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "that the feeder will move" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "when eit" & _
                "her of the Jog buttons" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "are clicked.")
        '
        'ADHomeAxisthree
        '
        Me.ADHomeAxisthree.BackColor = System.Drawing.Color.LightGreen
        Me.ADHomeAxisthree.Enabled = False
        Me.ADHomeAxisthree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ADHomeAxisthree.ForeColor = System.Drawing.Color.Black
        Me.ADHomeAxisthree.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADHomeAxisthree.Location = New System.Drawing.Point(347, 71)
        Me.ADHomeAxisthree.Name = "ADHomeAxisthree"
        Me.ADHomeAxisthree.Size = New System.Drawing.Size(97, 47)
        Me.ADHomeAxisthree.TabIndex = 225
        Me.ADHomeAxisthree.TabStop = False
        Me.ADHomeAxisthree.Text = "Home" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wire Guide"
        Me.ToolTip2.SetToolTip(Me.ADHomeAxisthree, "Clicking the Home button" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The machine will m" & _
                "ove the wire guide" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to the back until it reaches the limit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "switch." & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "It then moves the wire guide forward" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "using the offs" & _
                "et distance that is set.")
        Me.ADHomeAxisthree.UseVisualStyleBackColor = False
        '
        'LayerWGb
        '
        Me.LayerWGb.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LayerWGb.ForeColor = System.Drawing.Color.Black
        Me.LayerWGb.Location = New System.Drawing.Point(201, 135)
        Me.LayerWGb.Name = "LayerWGb"
        Me.LayerWGb.Size = New System.Drawing.Size(45, 20)
        Me.LayerWGb.TabIndex = 188
        Me.LayerWGb.TabStop = False
        Me.LayerWGb.Text = "0.00"
        Me.ToolTip2.SetToolTip(Me.LayerWGb, "Distance for Wire Guide" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to move each layer.")
        '
        'CheckMoveWireGuide
        '
        Me.CheckMoveWireGuide.AutoSize = True
        Me.CheckMoveWireGuide.Location = New System.Drawing.Point(7, 140)
        Me.CheckMoveWireGuide.Name = "CheckMoveWireGuide"
        Me.CheckMoveWireGuide.Size = New System.Drawing.Size(194, 17)
        Me.CheckMoveWireGuide.TabIndex = 184
        Me.CheckMoveWireGuide.TabStop = False
        Me.CheckMoveWireGuide.Text = "Move Wire Guide Back Each Layer"
        Me.ToolTip2.SetToolTip(Me.CheckMoveWireGuide, "This will enable the Wire Guide" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to move bac" & _
                "k at the end of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "each layer.")
        Me.CheckMoveWireGuide.UseVisualStyleBackColor = True
        '
        'HomewireGcheckAUTO
        '
        Me.HomewireGcheckAUTO.AutoSize = True
        Me.HomewireGcheckAUTO.Checked = True
        Me.HomewireGcheckAUTO.CheckState = System.Windows.Forms.CheckState.Checked
        Me.HomewireGcheckAUTO.Location = New System.Drawing.Point(8, 290)
        Me.HomewireGcheckAUTO.Name = "HomewireGcheckAUTO"
        Me.HomewireGcheckAUTO.Size = New System.Drawing.Size(197, 17)
        Me.HomewireGcheckAUTO.TabIndex = 187
        Me.HomewireGcheckAUTO.Text = "Home Wire Guide With Feeder Click"
        Me.ToolTip2.SetToolTip(Me.HomewireGcheckAUTO, "By ticking this the Wire Guide " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will Home before th" & _
                "e Feeder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "When Home Feeder is clicked.")
        Me.HomewireGcheckAUTO.UseVisualStyleBackColor = True
        '
        'checkswitchon4
        '
        Me.checkswitchon4.AutoSize = True
        Me.checkswitchon4.Location = New System.Drawing.Point(8, 306)
        Me.checkswitchon4.Name = "checkswitchon4"
        Me.checkswitchon4.Size = New System.Drawing.Size(183, 17)
        Me.checkswitchon4.TabIndex = 188
        Me.checkswitchon4.Text = "Switch On Output4 when running"
        Me.ToolTip2.SetToolTip(Me.checkswitchon4, "This will Turn on Output Port 4 on Start")
        Me.checkswitchon4.UseVisualStyleBackColor = True
        '
        'Button75
        '
        Me.Button75.Image = My.Resources.Resources.Q
    End Sub
End Class
End Namespace
