Namespace RENLEVIK
Partial Class frmUSB
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeStandardScriptingTab()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUSB))
        '
        'Label105
        '
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.Red
        Me.Label105.Location = New System.Drawing.Point(38, 432)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(750, 40)
        Me.Label105.TabIndex = 172
        Me.Label105.Text = resources.GetString("Label105.Text")
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.Black
        Me.Label106.Location = New System.Drawing.Point(331, 391)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(196, 29)
        Me.Label106.TabIndex = 171
        Me.Label106.Text = "Target Windings:"
        '
        'ManualTargetWinds
        '
        Me.ManualTargetWinds.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ManualTargetWinds.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManualTargetWinds.Location = New System.Drawing.Point(533, 376)
        Me.ManualTargetWinds.Name = "ManualTargetWinds"
        Me.ManualTargetWinds.Size = New System.Drawing.Size(106, 44)
        Me.ManualTargetWinds.TabIndex = 170
        Me.ManualTargetWinds.Text = "0000"
        '
        'Button38
        '
        Me.Button38.BackColor = System.Drawing.Color.DarkGray
        Me.Button38.Enabled = False
        Me.Button38.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button38.ForeColor = System.Drawing.Color.Black
        Me.Button38.Location = New System.Drawing.Point(82, 290)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(367, 40)
        Me.Button38.TabIndex = 169
        Me.Button38.Text = "De-Activate Manual Winding Mode"
        Me.Button38.UseVisualStyleBackColor = False
        '
        'Button39
        '
        Me.Button39.BackColor = System.Drawing.Color.LawnGreen
        Me.Button39.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button39.ForeColor = System.Drawing.Color.Black
        Me.Button39.Location = New System.Drawing.Point(82, 235)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(367, 40)
        Me.Button39.TabIndex = 168
        Me.Button39.Text = "Activate Manual Winding Mode"
        Me.Button39.UseVisualStyleBackColor = False
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.BackColor = System.Drawing.Color.Transparent
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(726, 256)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(34, 13)
        Me.Label107.TabIndex = 159
        Me.Label107.Text = "Reply"
        '
        'ManualRPM
        '
        Me.ManualRPM.AutoSize = True
        Me.ManualRPM.BackColor = System.Drawing.Color.Black
        Me.ManualRPM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ManualRPM.Font = New System.Drawing.Font("Microsoft Sans Serif", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ManualRPM.ForeColor = System.Drawing.Color.Lime
        Me.ManualRPM.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ManualRPM.Location = New System.Drawing.Point(582, 106)
        Me.ManualRPM.Name = "ManualRPM"
        Me.ManualRPM.Size = New System.Drawing.Size(263, 110)
        Me.ManualRPM.TabIndex = 120
        Me.ManualRPM.Text = "0000"
        '
        'manreply
        '
        Me.manreply.AutoSize = True
        Me.manreply.ForeColor = System.Drawing.Color.Red
        Me.manreply.Location = New System.Drawing.Point(766, 256)
        Me.manreply.Name = "manreply"
        Me.manreply.Size = New System.Drawing.Size(13, 13)
        Me.manreply.TabIndex = 164
        Me.manreply.Text = "--"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.BackColor = System.Drawing.Color.Transparent
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.Black
        Me.Label114.Location = New System.Drawing.Point(641, 41)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(131, 55)
        Me.Label114.TabIndex = 121
        Me.Label114.Text = "RPM"
        '
        'manconststatus
        '
        Me.manconststatus.BackColor = System.Drawing.Color.Red
        Me.manconststatus.Location = New System.Drawing.Point(643, 253)
        Me.manconststatus.Name = "manconststatus"
        Me.manconststatus.Size = New System.Drawing.Size(64, 20)
        Me.manconststatus.TabIndex = 91
        Me.manconststatus.Text = "Un-Plugged"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.BackColor = System.Drawing.Color.Transparent
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.Black
        Me.Label117.Location = New System.Drawing.Point(553, 256)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(86, 13)
        Me.Label117.TabIndex = 156
        Me.Label117.Text = "Hardware Status"
        '
        'Manualwindscompleted
        '
        Me.Manualwindscompleted.AutoSize = True
        Me.Manualwindscompleted.BackColor = System.Drawing.Color.Black
        Me.Manualwindscompleted.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Manualwindscompleted.Font = New System.Drawing.Font("Microsoft Sans Serif", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Manualwindscompleted.ForeColor = System.Drawing.Color.Lime
        Me.Manualwindscompleted.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Manualwindscompleted.Location = New System.Drawing.Point(27, 106)
        Me.Manualwindscompleted.Name = "Manualwindscompleted"
        Me.Manualwindscompleted.Size = New System.Drawing.Size(507, 110)
        Me.Manualwindscompleted.TabIndex = 118
        Me.Manualwindscompleted.Text = "00000.000"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.BackColor = System.Drawing.Color.Transparent
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.Black
        Me.Label118.Location = New System.Drawing.Point(58, 41)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(403, 55)
        Me.Label118.TabIndex = 119
        Me.Label118.Text = "Winds Completed"
        '
        'MDPANEL
        '
        Me.MDPANEL.BackColor = System.Drawing.Color.White
        Me.MDPANEL.Controls.Add(Me.MDL)
        Me.MDPANEL.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDPANEL.Location = New System.Drawing.Point(0, 10)
        Me.MDPANEL.Name = "MDPANEL"
        Me.MDPANEL.Size = New System.Drawing.Size(897, 525)
        Me.MDPANEL.TabIndex = 170
        Me.MDPANEL.Visible = False
        '
        'MDL
        '
        Me.MDL.AutoSize = True
        Me.MDL.Location = New System.Drawing.Point(228, 200)
        Me.MDL.Name = "MDL"
        Me.MDL.Size = New System.Drawing.Size(442, 42)
        Me.MDL.TabIndex = 0
        Me.MDL.Text = "Manual Winding Disabled"
        Me.MDL.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Black
        Me.TabPage2.Controls.Add(Me.ADGroupBox13)
        Me.TabPage2.Controls.Add(Me.CheckBox1)
        Me.TabPage2.Controls.Add(Me.editing2)
        Me.TabPage2.Controls.Add(Me.scriptloaded)
        Me.TabPage2.Controls.Add(Me.Label189)
        Me.TabPage2.Controls.Add(Me.analyse)
        Me.TabPage2.Controls.Add(Me.ADLoadScript)
        Me.TabPage2.Controls.Add(Me.ADSaveScript)
        Me.TabPage2.Controls.Add(Me.Label123)
        Me.TabPage2.Controls.Add(Me.replyback)
        Me.TabPage2.Controls.Add(Me.Label44)
        Me.TabPage2.Controls.Add(Me.ADclearwindow)
        Me.TabPage2.Controls.Add(Me.Label46)
        Me.TabPage2.Controls.Add(Me.TextBox11)
        Me.TabPage2.Controls.Add(Me.ScriptWindow)
        Me.TabPage2.Controls.Add(Me.ADGroupBox17)
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Controls.Add(Me.PictureBox5)
        Me.TabPage2.Controls.Add(Me.Scriptinfo)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.standcoms)
        Me.TabPage2.Controls.Add(Me.HomingCommands)
        Me.TabPage2.Controls.Add(Me.PictureBox2)
        Me.TabPage2.Controls.Add(Me.MoreScriptCommands)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1405, 544)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "Standard Scripting"
        '
        'ADGroupBox13
        '
        Me.ADGroupBox13.BackColor = System.Drawing.Color.White
        Me.ADGroupBox13.Controls.Add(Me.Label350)
        Me.ADGroupBox13.Controls.Add(Me.HomewireGcheckSCRIPT)
        Me.ADGroupBox13.Controls.Add(Me.Ssimulate)
        Me.ADGroupBox13.Controls.Add(Me.CheckBox4)
        Me.ADGroupBox13.Controls.Add(Me.ADHomeAxisthree)
        Me.ADGroupBox13.Controls.Add(Me.Label84)
        Me.ADGroupBox13.Controls.Add(Me.ADAxisThreeTRAVEL)
        Me.ADGroupBox13.Controls.Add(Me.Label116)
        Me.ADGroupBox13.Controls.Add(Me.ADreturntozero)
        Me.ADGroupBox13.Controls.Add(Me.Label119)
        Me.ADGroupBox13.Controls.Add(Me.Button8)
        Me.ADGroupBox13.Controls.Add(Me.Label275)
        Me.ADGroupBox13.Controls.Add(Me.Button73)
        Me.ADGroupBox13.Controls.Add(Me.Button74)
        Me.ADGroupBox13.Controls.Add(Me.Label286)
        Me.ADGroupBox13.Controls.Add(Me.Label291)
        Me.ADGroupBox13.Controls.Add(Me.Label292)
        Me.ADGroupBox13.Controls.Add(Me.Label293)
        Me.ADGroupBox13.Controls.Add(Me.Label294)
        Me.ADGroupBox13.Controls.Add(Me.Label295)
        Me.ADGroupBox13.Controls.Add(Me.Label296)
        Me.ADGroupBox13.Controls.Add(Me.Label297)
        Me.ADGroupBox13.Controls.Add(Me.ADDisengageMotors)
        Me.ADGroupBox13.Controls.Add(Me.ADBobbinjogF)
        Me.ADGroupBox13.Controls.Add(Me.ADBobbinjogR)
        Me.ADGroupBox13.Controls.Add(Me.ADbobbinjogrev)
        Me.ADGroupBox13.Controls.Add(Me.ADhomeit)
        Me.ADGroupBox13.Controls.Add(Me.ADButton12)
        Me.ADGroupBox13.Controls.Add(Me.ADButton25)
        Me.ADGroupBox13.Controls.Add(Me.ADButton24)
        Me.ADGroupBox13.Controls.Add(Me.ADTextBox39)
        Me.ADGroupBox13.Controls.Add(Me.ADButton18)
        Me.ADGroupBox13.Controls.Add(Me.ADButton19)
        Me.ADGroupBox13.ForeColor = System.Drawing.Color.Black
        Me.ADGroupBox13.Location = New System.Drawing.Point(13, 406)
        Me.ADGroupBox13.Name = "ADGroupBox13"
        Me.ADGroupBox13.Size = New System.Drawing.Size(876, 132)
        Me.ADGroupBox13.TabIndex = 167
        Me.ADGroupBox13.TabStop = False
        Me.ADGroupBox13.Text = "Controls"
        '
        'Ssimulate
        '
        Me.Ssimulate.BackColor = System.Drawing.Color.Chartreuse
        Me.Ssimulate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ssimulate.Location = New System.Drawing.Point(237, 71)
        Me.Ssimulate.Name = "Ssimulate"
        Me.Ssimulate.Size = New System.Drawing.Size(97, 47)
        Me.Ssimulate.TabIndex = 248
        Me.Ssimulate.Text = "Simulate"
        Me.Ssimulate.UseVisualStyleBackColor = False
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.ForeColor = System.Drawing.Color.Black
        Me.CheckBox4.Location = New System.Drawing.Point(457, 108)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(238, 17)
        Me.CheckBox4.TabIndex = 235
        Me.CheckBox4.TabStop = False
        Me.CheckBox4.Text = "Increment counters when jog buttons clicked"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.BackColor = System.Drawing.Color.Transparent
        Me.Label116.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label116.Location = New System.Drawing.Point(820, 68)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(45, 13)
        Me.Label116.TabIndex = 220
        Me.Label116.Text = "Forward"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.BackColor = System.Drawing.Color.Transparent
        Me.Label119.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label119.Location = New System.Drawing.Point(765, 68)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(32, 13)
        Me.Label119.TabIndex = 219
        Me.Label119.Text = "Back"
        '
        'Label275
        '
        Me.Label275.AutoSize = True
        Me.Label275.BackColor = System.Drawing.Color.Transparent
        Me.Label275.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label275.Location = New System.Drawing.Point(766, 8)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(80, 13)
        Me.Label275.TabIndex = 217
        Me.Label275.Text = "Wire Guide Jog"
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.BackColor = System.Drawing.Color.Transparent
        Me.Label291.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label291.Location = New System.Drawing.Point(704, 69)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(32, 13)
        Me.Label291.TabIndex = 213
        Me.Label291.Text = "Right"
        '
        'Label292
        '
        Me.Label292.AutoSize = True
        Me.Label292.BackColor = System.Drawing.Color.Transparent
        Me.Label292.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label292.Location = New System.Drawing.Point(654, 69)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(25, 13)
        Me.Label292.TabIndex = 212
        Me.Label292.Text = "Left"
        '
        'Label293
        '
        Me.Label293.AutoSize = True
        Me.Label293.BackColor = System.Drawing.Color.Transparent
        Me.Label293.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label293.Location = New System.Drawing.Point(569, 69)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(45, 13)
        Me.Label293.TabIndex = 211
        Me.Label293.Text = "Forward"
        '
        'Label294
        '
        Me.Label294.AutoSize = True
        Me.Label294.BackColor = System.Drawing.Color.Transparent
        Me.Label294.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label294.Location = New System.Drawing.Point(514, 69)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(47, 13)
        Me.Label294.TabIndex = 210
        Me.Label294.Text = "Reverse"
        '
        'Label295
        '
        Me.Label295.AutoSize = True
        Me.Label295.BackColor = System.Drawing.Color.Transparent
        Me.Label295.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label295.Location = New System.Drawing.Point(517, 8)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(90, 13)
        Me.Label295.TabIndex = 209
        Me.Label295.Text = "Bobbin Motor Jog"
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.BackColor = System.Drawing.Color.Transparent
        Me.Label296.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label296.Location = New System.Drawing.Point(645, 8)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(81, 13)
        Me.Label296.TabIndex = 208
        Me.Label296.Text = "Feeder Arm Jog"
        '
        'ADDisengageMotors
        '
        Me.ADDisengageMotors.BackColor = System.Drawing.Color.LightCoral
        Me.ADDisengageMotors.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ADDisengageMotors.Location = New System.Drawing.Point(15, 71)
        Me.ADDisengageMotors.Name = "ADDisengageMotors"
        Me.ADDisengageMotors.Size = New System.Drawing.Size(97, 47)
        Me.ADDisengageMotors.TabIndex = 202
        Me.ADDisengageMotors.TabStop = False
        Me.ADDisengageMotors.Text = "Disengage" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Motors"
        Me.ADDisengageMotors.UseVisualStyleBackColor = False
        '
        'editing2
        '
        Me.editing2.AutoSize = True
        Me.editing2.BackColor = System.Drawing.Color.Red
        Me.editing2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editing2.ForeColor = System.Drawing.Color.White
        Me.editing2.Location = New System.Drawing.Point(10, 80)
        Me.editing2.Name = "editing2"
        Me.editing2.Size = New System.Drawing.Size(432, 150)
        Me.editing2.TabIndex = 198
        Me.editing2.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "After editing value, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Please press return key ." &
    "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                " &
    "                  "
        Me.editing2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.editing2.Visible = False
        '
        'scriptloaded
        '
        Me.scriptloaded.AutoSize = True
        Me.scriptloaded.BackColor = System.Drawing.Color.White
        Me.scriptloaded.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.scriptloaded.ForeColor = System.Drawing.Color.Red
        Me.scriptloaded.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.scriptloaded.Location = New System.Drawing.Point(210, 9)
        Me.scriptloaded.Name = "scriptloaded"
        Me.scriptloaded.Size = New System.Drawing.Size(45, 16)
        Me.scriptloaded.TabIndex = 210
        Me.scriptloaded.Text = "None"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.BackColor = System.Drawing.Color.White
        Me.Label189.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label189.ForeColor = System.Drawing.Color.Black
        Me.Label189.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label189.Location = New System.Drawing.Point(102, 9)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(109, 16)
        Me.Label189.TabIndex = 209
        Me.Label189.Text = "Script Loaded:"
        '
        'ADGroupBox17
        '
        Me.ADGroupBox17.BackColor = System.Drawing.Color.White
        Me.ADGroupBox17.Controls.Add(Me.DisengageendOfScript)
        Me.ADGroupBox17.Controls.Add(Me.ADGpos)
        Me.ADGroupBox17.Controls.Add(Me.Label298)
        Me.ADGroupBox17.Controls.Add(Me.PictureBox13)
        Me.ADGroupBox17.Controls.Add(Me.Button20)
        Me.ADGroupBox17.Controls.Add(Me.ADmsover)
        Me.ADGroupBox17.Controls.Add(Me.ADRPMBOX)
        Me.ADGroupBox17.Controls.Add(Me.Button14)
        Me.ADGroupBox17.Controls.Add(Me.Label48)
        Me.ADGroupBox17.Controls.Add(Me.ADwindingsscript)
        Me.ADGroupBox17.Controls.Add(Me.ADFpos)
        Me.ADGroupBox17.Controls.Add(Me.ADLabel8)
        Me.ADGroupBox17.Controls.Add(Me.Label70)
        Me.ADGroupBox17.Controls.Add(Me.Label51)
        Me.ADGroupBox17.Controls.Add(Me.Label52)
        Me.ADGroupBox17.ForeColor = System.Drawing.Color.Black
        Me.ADGroupBox17.Location = New System.Drawing.Point(12, 264)
        Me.ADGroupBox17.Name = "ADGroupBox17"
        Me.ADGroupBox17.Size = New System.Drawing.Size(429, 138)
        Me.ADGroupBox17.TabIndex = 166
        Me.ADGroupBox17.TabStop = False
        Me.ADGroupBox17.Text = "Status"
        '
        'DisengageendOfScript
        '
        Me.DisengageendOfScript.AutoSize = True
        Me.DisengageendOfScript.BackColor = System.Drawing.Color.Transparent
        Me.DisengageendOfScript.Location = New System.Drawing.Point(11, 119)
        Me.DisengageendOfScript.Name = "DisengageendOfScript"
        Me.DisengageendOfScript.Size = New System.Drawing.Size(209, 17)
        Me.DisengageendOfScript.TabIndex = 186
        Me.DisengageendOfScript.TabStop = False
        Me.DisengageendOfScript.Text = "Disengage Motors when Script finishes"
        Me.DisengageendOfScript.UseVisualStyleBackColor = False
        '
        'ADGpos
        '
        Me.ADGpos.AutoSize = True
        Me.ADGpos.BackColor = System.Drawing.Color.Black
        Me.ADGpos.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ADGpos.ForeColor = System.Drawing.Color.Lime
        Me.ADGpos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADGpos.Location = New System.Drawing.Point(177, 85)
        Me.ADGpos.Name = "ADGpos"
        Me.ADGpos.Size = New System.Drawing.Size(119, 31)
        Me.ADGpos.TabIndex = 184
        Me.ADGpos.Text = "00.0000"
        '
        'Label298
        '
        Me.Label298.AutoSize = True
        Me.Label298.BackColor = System.Drawing.Color.Transparent
        Me.Label298.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label298.Location = New System.Drawing.Point(182, 65)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(112, 20)
        Me.Label298.TabIndex = 185
        Me.Label298.Text = "Guide Position"
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = My.Resources.Resources.anistatic
        Me.PictureBox13.Location = New System.Drawing.Point(389, 100)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox13.TabIndex = 182
        Me.PictureBox13.TabStop = False
        '
        'ADFpos
        '
        Me.ADFpos.AutoSize = True
        Me.ADFpos.BackColor = System.Drawing.Color.Black
        Me.ADFpos.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ADFpos.ForeColor = System.Drawing.Color.Lime
        Me.ADFpos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADFpos.Location = New System.Drawing.Point(161, 32)
        Me.ADFpos.Name = "ADFpos"
        Me.ADFpos.Size = New System.Drawing.Size(183, 31)
        Me.ADFpos.TabIndex = 164
        Me.ADFpos.Text = "000.0000000"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(170, 12)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(120, 20)
        Me.Label70.TabIndex = 165
        Me.Label70.Text = "Feeder Position"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Label53)
        Me.Panel2.Controls.Add(Me.Label303)
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Location = New System.Drawing.Point(11, 263)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(447, 270)
        Me.Panel2.TabIndex = 252
        Me.Panel2.Visible = False
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(68, 251)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(352, 150)
        Me.Label53.TabIndex = 226
        Me.Label53.Text = resources.GetString("Label53.Text")
        Me.Label53.Visible = False
        '
        'Label303
        '
        Me.Label303.AutoSize = True
        Me.Label303.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label303.ForeColor = System.Drawing.Color.Black
        Me.Label303.Location = New System.Drawing.Point(19, 6)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(428, 255)
        Me.Label303.TabIndex = 227
        Me.Label303.Text = resources.GetString("Label303.Text")
        Me.Label303.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.White
        Me.PictureBox5.Location = New System.Drawing.Point(13, 6)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(429, 255)
        Me.PictureBox5.TabIndex = 186
        Me.PictureBox5.TabStop = False
        '
        'Scriptinfo
        '
        Me.Scriptinfo.BackColor = System.Drawing.Color.White
        Me.Scriptinfo.Controls.Add(Me.MessageLabel)
        Me.Scriptinfo.Controls.Add(Me.Label315)
        Me.Scriptinfo.Controls.Add(Me.PictureBox6)
        Me.Scriptinfo.Controls.Add(Me.Button79)
        Me.Scriptinfo.Controls.Add(Me.Button77)
        Me.Scriptinfo.Controls.Add(Me.Label307)
        Me.Scriptinfo.Controls.Add(Me.Button72)
        Me.Scriptinfo.Controls.Add(Me.morecommands)
        Me.Scriptinfo.Controls.Add(Me.Button56)
        Me.Scriptinfo.Controls.Add(Me.RichTextBox5)
        Me.Scriptinfo.ForeColor = System.Drawing.Color.Black
        Me.Scriptinfo.Location = New System.Drawing.Point(448, 7)
        Me.Scriptinfo.Name = "Scriptinfo"
        Me.Scriptinfo.Size = New System.Drawing.Size(443, 255)
        Me.Scriptinfo.TabIndex = 251
        Me.Scriptinfo.TabStop = False
        Me.Scriptinfo.Text = "Information"
        '
        'MessageLabel
        '
        Me.MessageLabel.BackColor = System.Drawing.Color.Yellow
        Me.MessageLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MessageLabel.Location = New System.Drawing.Point(17, 22)
        Me.MessageLabel.Name = "MessageLabel"
        Me.MessageLabel.Size = New System.Drawing.Size(410, 84)
        Me.MessageLabel.TabIndex = 240
        Me.MessageLabel.Text = "Message"
        Me.MessageLabel.Visible = False
        '
        'Label315
        '
        Me.Label315.AutoSize = True
        Me.Label315.BackColor = System.Drawing.Color.White
        Me.Label315.ForeColor = System.Drawing.Color.Black
        Me.Label315.Location = New System.Drawing.Point(287, 113)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(148, 104)
        Me.Label315.TabIndex = 239
        Me.Label315.Text = "Scripting Commands have" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "changed from software " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "V3.3 " &
    "upwards." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Older scripts must be updated" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "with new reso" &
    "lution on the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "wire size and windings before " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "being ran."
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.White
        Me.PictureBox6.Image = My.Resources.Resources.VariablePitch
        Me.PictureBox6.InitialImage = Nothing
        Me.PictureBox6.Location = New System.Drawing.Point(11, 16)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(420, 90)
        Me.PictureBox6.TabIndex = 239
        Me.PictureBox6.TabStop = False
        '
        'Button79
        '
        Me.Button79.BackColor = System.Drawing.Color.SteelBlue
        Me.Button79.ForeColor = System.Drawing.Color.White
        Me.Button79.Location = New System.Drawing.Point(25, 203)
        Me.Button79.Name = "Button79"
        Me.Button79.Size = New System.Drawing.Size(240, 33)
        Me.Button79.TabIndex = 238
        Me.Button79.Text = "ADD Homing Scripting Commands"
        Me.Button79.UseVisualStyleBackColor = False
        '
        'Button77
        '
        Me.Button77.ForeColor = System.Drawing.Color.Black
        Me.Button77.Location = New System.Drawing.Point(338, 173)
        Me.Button77.Name = "Button77"
        Me.Button77.Size = New System.Drawing.Size(87, 35)
        Me.Button77.TabIndex = 237
        Me.Button77.Text = "Close Error Box"
        Me.Button77.UseVisualStyleBackColor = True
        Me.Button77.Visible = False
        '
        'Label307
        '
        Me.Label307.AutoSize = True
        Me.Label307.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label307.ForeColor = System.Drawing.Color.Red
        Me.Label307.Location = New System.Drawing.Point(332, 111)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(98, 50)
        Me.Label307.TabIndex = 236
        Me.Label307.Text = "Errors" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Detected"
        Me.Label307.Visible = False
        '
        'Button72
        '
        Me.Button72.BackColor = System.Drawing.Color.SteelBlue
        Me.Button72.ForeColor = System.Drawing.Color.White
        Me.Button72.Location = New System.Drawing.Point(25, 163)
        Me.Button72.Name = "Button72"
        Me.Button72.Size = New System.Drawing.Size(240, 33)
        Me.Button72.TabIndex = 234
        Me.Button72.Text = "ADD Extra Scripting Commands"
        Me.Button72.UseVisualStyleBackColor = False
        '
        'Button56
        '
        Me.Button56.BackColor = System.Drawing.Color.SteelBlue
        Me.Button56.ForeColor = System.Drawing.Color.White
        Me.Button56.Location = New System.Drawing.Point(363, 216)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(66, 35)
        Me.Button56.TabIndex = 211
        Me.Button56.Text = "Help"
        Me.Button56.UseVisualStyleBackColor = False
        '
        'RichTextBox5
        '
        Me.RichTextBox5.Location = New System.Drawing.Point(17, 112)
        Me.RichTextBox5.Name = "RichTextBox5"
        Me.RichTextBox5.Size = New System.Drawing.Size(269, 137)
        Me.RichTextBox5.TabIndex = 235
        Me.RichTextBox5.Text = ""
        Me.RichTextBox5.Visible = False
        '
        'standcoms
        '
        Me.standcoms.BackColor = System.Drawing.Color.White
        Me.standcoms.Controls.Add(Me.thirdaxisadd)
        Me.standcoms.Controls.Add(Me.Button62)
        Me.standcoms.Controls.Add(Me.GroupBox42)
        Me.standcoms.Controls.Add(Me.GroupBox33)
        Me.standcoms.Location = New System.Drawing.Point(448, 7)
        Me.standcoms.Name = "standcoms"
        Me.standcoms.Size = New System.Drawing.Size(441, 526)
        Me.standcoms.TabIndex = 213
        Me.standcoms.TabStop = False
        Me.standcoms.Text = "Standard and Advanced Commmands"
        Me.standcoms.Visible = False
        '
        'thirdaxisadd
        '
        Me.thirdaxisadd.Controls.Add(Me.Button76)
        Me.thirdaxisadd.Controls.Add(Me.AddGuideCommand)
        Me.thirdaxisadd.Controls.Add(Me.GroupBox32)
        Me.thirdaxisadd.Controls.Add(Me.GroupBox46)
        Me.thirdaxisadd.Controls.Add(Me.GroupBox45)
        Me.thirdaxisadd.Controls.Add(Me.GroupBox43)
        Me.thirdaxisadd.Enabled = False
        Me.thirdaxisadd.ForeColor = System.Drawing.Color.RoyalBlue
        Me.thirdaxisadd.Location = New System.Drawing.Point(18, 370)
        Me.thirdaxisadd.Name = "thirdaxisadd"
        Me.thirdaxisadd.Size = New System.Drawing.Size(411, 117)
        Me.thirdaxisadd.TabIndex = 227
        Me.thirdaxisadd.TabStop = False
        Me.thirdaxisadd.Text = "Add Wire Guide/3rd Axis Movement Command"
        '
        'AddGuideCommand
        '
        Me.AddGuideCommand.BackColor = System.Drawing.Color.SteelBlue
        Me.AddGuideCommand.ForeColor = System.Drawing.Color.White
        Me.AddGuideCommand.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.AddGuideCommand.Location = New System.Drawing.Point(308, 83)
        Me.AddGuideCommand.Name = "AddGuideCommand"
        Me.AddGuideCommand.Size = New System.Drawing.Size(90, 28)
        Me.AddGuideCommand.TabIndex = 208
        Me.AddGuideCommand.TabStop = False
        Me.AddGuideCommand.Text = "Add Command"
        Me.AddGuideCommand.UseVisualStyleBackColor = False
        '
        'GroupBox32
        '
        Me.GroupBox32.BackColor = System.Drawing.Color.White
        Me.GroupBox32.Controls.Add(Me.INCHThirdAxisMovementMM)
        Me.GroupBox32.Controls.Add(Me.Label349)
        Me.GroupBox32.Controls.Add(Me.ThirdAxisMovementMM)
        Me.GroupBox32.Controls.Add(Me.Label163)
        Me.GroupBox32.ForeColor = System.Drawing.Color.Black
        Me.GroupBox32.Location = New System.Drawing.Point(8, 21)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(113, 65)
        Me.GroupBox32.TabIndex = 210
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "Guide Movement"
        '
        'ThirdAxisMovementMM
        '
        Me.ThirdAxisMovementMM.BackColor = System.Drawing.Color.PaleGreen
        Me.ThirdAxisMovementMM.Location = New System.Drawing.Point(6, 18)
        Me.ThirdAxisMovementMM.Name = "ThirdAxisMovementMM"
        Me.ThirdAxisMovementMM.Size = New System.Drawing.Size(78, 20)
        Me.ThirdAxisMovementMM.TabIndex = 0
        Me.ThirdAxisMovementMM.TabStop = False
        Me.ThirdAxisMovementMM.Text = "00.1000"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.BackColor = System.Drawing.Color.Transparent
        Me.Label163.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label163.Location = New System.Drawing.Point(87, 26)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(23, 13)
        Me.Label163.TabIndex = 4
        Me.Label163.Text = "mm"
        '
        'GroupBox46
        '
        Me.GroupBox46.BackColor = System.Drawing.Color.White
        Me.GroupBox46.Controls.Add(Me.Label300)
        Me.GroupBox46.Controls.Add(Me.ThirdAxisSPEED)
        Me.GroupBox46.ForeColor = System.Drawing.Color.Black
        Me.GroupBox46.Location = New System.Drawing.Point(313, 21)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(92, 65)
        Me.GroupBox46.TabIndex = 215
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "Speed"
        '
        'Label300
        '
        Me.Label300.AutoSize = True
        Me.Label300.BackColor = System.Drawing.Color.Transparent
        Me.Label300.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label300.Location = New System.Drawing.Point(33, 44)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(44, 13)
        Me.Label300.TabIndex = 7
        Me.Label300.Text = "mm/min"
        '
        'ThirdAxisSPEED
        '
        Me.ThirdAxisSPEED.BackColor = System.Drawing.Color.PaleGreen
        Me.ThirdAxisSPEED.Location = New System.Drawing.Point(6, 23)
        Me.ThirdAxisSPEED.Name = "ThirdAxisSPEED"
        Me.ThirdAxisSPEED.Size = New System.Drawing.Size(43, 20)
        Me.ThirdAxisSPEED.TabIndex = 0
        Me.ThirdAxisSPEED.TabStop = False
        Me.ThirdAxisSPEED.Text = "1000"
        '
        'GroupBox45
        '
        Me.GroupBox45.BackColor = System.Drawing.Color.White
        Me.GroupBox45.Controls.Add(Me.RadioButton13)
        Me.GroupBox45.Controls.Add(Me.ThirdAxisPAUSE)
        Me.GroupBox45.ForeColor = System.Drawing.Color.Black
        Me.GroupBox45.Location = New System.Drawing.Point(228, 21)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(77, 65)
        Me.GroupBox45.TabIndex = 214
        Me.GroupBox45.TabStop = False
        Me.GroupBox45.Text = "End Pause"
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Checked = True
        Me.RadioButton13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton13.Location = New System.Drawing.Point(6, 38)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(50, 17)
        Me.RadioButton13.TabIndex = 0
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Text = "False"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'ThirdAxisPAUSE
        '
        Me.ThirdAxisPAUSE.AutoSize = True
        Me.ThirdAxisPAUSE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ThirdAxisPAUSE.Location = New System.Drawing.Point(6, 19)
        Me.ThirdAxisPAUSE.Name = "ThirdAxisPAUSE"
        Me.ThirdAxisPAUSE.Size = New System.Drawing.Size(47, 17)
        Me.ThirdAxisPAUSE.TabIndex = 0
        Me.ThirdAxisPAUSE.Text = "True"
        Me.ThirdAxisPAUSE.UseVisualStyleBackColor = True
        '
        'GroupBox43
        '
        Me.GroupBox43.BackColor = System.Drawing.Color.White
        Me.GroupBox43.Controls.Add(Me.ThirdAxisDIRECTION)
        Me.GroupBox43.Controls.Add(Me.RadioButton10)
        Me.GroupBox43.ForeColor = System.Drawing.Color.Black
        Me.GroupBox43.Location = New System.Drawing.Point(127, 21)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New System.Drawing.Size(92, 65)
        Me.GroupBox43.TabIndex = 212
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Text = "Wire Guide Direction"
        '
        'ThirdAxisDIRECTION
        '
        Me.ThirdAxisDIRECTION.AutoSize = True
        Me.ThirdAxisDIRECTION.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ThirdAxisDIRECTION.Location = New System.Drawing.Point(6, 25)
        Me.ThirdAxisDIRECTION.Name = "ThirdAxisDIRECTION"
        Me.ThirdAxisDIRECTION.Size = New System.Drawing.Size(50, 17)
        Me.ThirdAxisDIRECTION.TabIndex = 0
        Me.ThirdAxisDIRECTION.Text = "Back"
        Me.ThirdAxisDIRECTION.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Checked = True
        Me.RadioButton10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButton10.Location = New System.Drawing.Point(6, 43)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(63, 17)
        Me.RadioButton10.TabIndex = 0
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "Forward"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.GroupBox11)
        Me.GroupBox42.Controls.Add(Me.GroupBox15)
        Me.GroupBox42.Controls.Add(Me.GroupBox16)
        Me.GroupBox42.Controls.Add(Me.GroupBox10)
        Me.GroupBox42.Controls.Add(Me.GroupBox14)
        Me.GroupBox42.Controls.Add(Me.GroupBox17)
        Me.GroupBox42.Controls.Add(Me.GroupBox12)
        Me.GroupBox42.Controls.Add(Me.GroupBox18)
        Me.GroupBox42.Controls.Add(Me.Button7)
        Me.GroupBox42.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox42.Location = New System.Drawing.Point(18, 182)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(413, 171)
        Me.GroupBox42.TabIndex = 227
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "Add Degree Winding Command"
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.PitchCalcW)
        Me.GroupBox33.Controls.Add(Me.Label304)
        Me.GroupBox33.Controls.Add(Me.ADButton7)
        Me.GroupBox33.Controls.Add(Me.ADGroupBox24)
        Me.GroupBox33.Controls.Add(Me.ADGroupBox30)
        Me.GroupBox33.Controls.Add(Me.ADGroupBox27)
        Me.GroupBox33.Controls.Add(Me.ADGroupBox31)
        Me.GroupBox33.Controls.Add(Me.ADGroupBox25)
        Me.GroupBox33.Controls.Add(Me.ADGroupBox28)
        Me.GroupBox33.Controls.Add(Me.ADGroupBox26)
        Me.GroupBox33.Controls.Add(Me.ADGroupBox29)
        Me.GroupBox33.ForeColor = System.Drawing.Color.RoyalBlue
        Me.GroupBox33.Location = New System.Drawing.Point(18, 14)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(411, 164)
        Me.GroupBox33.TabIndex = 227
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "Add Winding Command"
        '
        'PitchCalcW
        '
        Me.PitchCalcW.AutoSize = True
        Me.PitchCalcW.BackColor = System.Drawing.Color.White
        Me.PitchCalcW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PitchCalcW.ForeColor = System.Drawing.Color.Navy
        Me.PitchCalcW.Location = New System.Drawing.Point(222, 146)
        Me.PitchCalcW.Name = "PitchCalcW"
        Me.PitchCalcW.Size = New System.Drawing.Size(59, 13)
        Me.PitchCalcW.TabIndex = 229
        Me.PitchCalcW.Text = "Label305"
        '
        'Label304
        '
        Me.Label304.AutoSize = True
        Me.Label304.BackColor = System.Drawing.Color.White
        Me.Label304.ForeColor = System.Drawing.Color.Black
        Me.Label304.Location = New System.Drawing.Point(2, 146)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(221, 13)
        Me.Label304.TabIndex = 228
        Me.Label304.Text = "Make sure wire Size/Pitch can be divided by:"
        '
        'HomingCommands
        '
        Me.HomingCommands.BackColor = System.Drawing.Color.White
        Me.HomingCommands.Controls.Add(Me.Label314)
        Me.HomingCommands.Controls.Add(Me.Label313)
        Me.HomingCommands.Controls.Add(Me.Label312)
        Me.HomingCommands.Controls.Add(Me.CheckBox7)
        Me.HomingCommands.Controls.Add(Me.CheckBox5)
        Me.HomingCommands.Controls.Add(Me.Button78)
        Me.HomingCommands.Controls.Add(Me.Label311)
        Me.HomingCommands.Controls.Add(Me.Label308)
        Me.HomingCommands.Controls.Add(Me.Label310)
        Me.HomingCommands.Controls.Add(Me.Addhomefeedercom)
        Me.HomingCommands.Controls.Add(Me.SCRWGHoffset)
        Me.HomingCommands.Controls.Add(Me.Addhomewirecom)
        Me.HomingCommands.Controls.Add(Me.Label309)
        Me.HomingCommands.Controls.Add(Me.SCRhoffset)
        Me.HomingCommands.Location = New System.Drawing.Point(448, 7)
        Me.HomingCommands.Name = "HomingCommands"
        Me.HomingCommands.Size = New System.Drawing.Size(441, 255)
        Me.HomingCommands.TabIndex = 251
        Me.HomingCommands.TabStop = False
        Me.HomingCommands.Text = "Add Homing Commands"
        Me.HomingCommands.Visible = False
        '
        'Label314
        '
        Me.Label314.AutoSize = True
        Me.Label314.BackColor = System.Drawing.Color.Transparent
        Me.Label314.ForeColor = System.Drawing.Color.Black
        Me.Label314.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label314.Location = New System.Drawing.Point(22, 175)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(379, 39)
        Me.Label314.TabIndex = 250
        Me.Label314.Text = resources.GetString("Label314.Text")
        '
        'Label313
        '
        Me.Label313.AutoSize = True
        Me.Label313.BackColor = System.Drawing.Color.Transparent
        Me.Label313.ForeColor = System.Drawing.Color.Black
        Me.Label313.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label313.Location = New System.Drawing.Point(22, 153)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(376, 13)
        Me.Label313.TabIndex = 249
        Me.Label313.Text = "You can only use the Home Wire guide if your machine has a3rd Axis installed."
        '
        'Label312
        '
        Me.Label312.AutoSize = True
        Me.Label312.BackColor = System.Drawing.Color.Transparent
        Me.Label312.ForeColor = System.Drawing.Color.Black
        Me.Label312.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label312.Location = New System.Drawing.Point(22, 134)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(403, 13)
        Me.Label312.TabIndex = 248
        Me.Label312.Text = "You can only use the Homing Commands if your machine has limit switches installed." & _
    ""
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.ForeColor = System.Drawing.Color.Black
        Me.CheckBox7.Location = New System.Drawing.Point(330, 41)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(103, 17)
        Me.CheckBox7.TabIndex = 247
        Me.CheckBox7.Text = "Add Pause After"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.ForeColor = System.Drawing.Color.Black
        Me.CheckBox5.Location = New System.Drawing.Point(330, 74)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(103, 17)
        Me.CheckBox5.TabIndex = 246
        Me.CheckBox5.Text = "Add Pause After"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Button78
        '
        Me.Button78.BackColor = System.Drawing.Color.SteelBlue
        Me.Button78.ForeColor = System.Drawing.Color.White
        Me.Button78.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button78.Location = New System.Drawing.Point(336, 215)
        Me.Button78.Name = "Button78"
        Me.Button78.Size = New System.Drawing.Size(90, 34)
        Me.Button78.TabIndex = 245
        Me.Button78.TabStop = False
        Me.Button78.Text = "Close"
        Me.Button78.UseVisualStyleBackColor = False
        '
        'Label311
        '
        Me.Label311.AutoSize = True
        Me.Label311.BackColor = System.Drawing.Color.Transparent
        Me.Label311.ForeColor = System.Drawing.Color.Black
        Me.Label311.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label311.Location = New System.Drawing.Point(206, 45)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(23, 13)
        Me.Label311.TabIndex = 244
        Me.Label311.Text = "mm"
        '
        'Label308
        '
        Me.Label308.AutoSize = True
        Me.Label308.BackColor = System.Drawing.Color.White
        Me.Label308.ForeColor = System.Drawing.Color.Black
        Me.Label308.Location = New System.Drawing.Point(4, 78)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(124, 13)
        Me.Label308.TabIndex = 240
        Me.Label308.Text = "Home Feeder with Offset"
        '
        'Label310
        '
        Me.Label310.AutoSize = True
        Me.Label310.BackColor = System.Drawing.Color.Transparent
        Me.Label310.ForeColor = System.Drawing.Color.Black
        Me.Label310.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label310.Location = New System.Drawing.Point(206, 78)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(23, 13)
        Me.Label310.TabIndex = 225
        Me.Label310.Text = "mm"
        '
        'Addhomefeedercom
        '
        Me.Addhomefeedercom.BackColor = System.Drawing.Color.SteelBlue
        Me.Addhomefeedercom.ForeColor = System.Drawing.Color.White
        Me.Addhomefeedercom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Addhomefeedercom.Location = New System.Drawing.Point(230, 68)
        Me.Addhomefeedercom.Name = "Addhomefeedercom"
        Me.Addhomefeedercom.Size = New System.Drawing.Size(90, 28)
        Me.Addhomefeedercom.TabIndex = 238
        Me.Addhomefeedercom.TabStop = False
        Me.Addhomefeedercom.Text = "Add Command"
        Me.Addhomefeedercom.UseVisualStyleBackColor = False
        '
        'SCRWGHoffset
        '
        Me.SCRWGHoffset.BackColor = System.Drawing.Color.PaleGreen
        Me.SCRWGHoffset.Location = New System.Drawing.Point(148, 38)
        Me.SCRWGHoffset.Name = "SCRWGHoffset"
        Me.SCRWGHoffset.Size = New System.Drawing.Size(56, 20)
        Me.SCRWGHoffset.TabIndex = 243
        Me.SCRWGHoffset.Text = "20"
        '
        'Addhomewirecom
        '
        Me.Addhomewirecom.BackColor = System.Drawing.Color.SteelBlue
        Me.Addhomewirecom.ForeColor = System.Drawing.Color.White
        Me.Addhomewirecom.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Addhomewirecom.Location = New System.Drawing.Point(229, 30)
        Me.Addhomewirecom.Name = "Addhomewirecom"
        Me.Addhomewirecom.Size = New System.Drawing.Size(90, 28)
        Me.Addhomewirecom.TabIndex = 239
        Me.Addhomewirecom.TabStop = False
        Me.Addhomewirecom.Text = "Add Command"
        Me.Addhomewirecom.UseVisualStyleBackColor = False
        '
        'Label309
        '
        Me.Label309.AutoSize = True
        Me.Label309.BackColor = System.Drawing.Color.White
        Me.Label309.ForeColor = System.Drawing.Color.Black
        Me.Label309.Location = New System.Drawing.Point(4, 45)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(144, 13)
        Me.Label309.TabIndex = 242
        Me.Label309.Text = "Home Wire Guide with Offset"
        '
        'SCRhoffset
        '
        Me.SCRhoffset.BackColor = System.Drawing.Color.PaleGreen
        Me.SCRhoffset.Location = New System.Drawing.Point(130, 71)
        Me.SCRhoffset.Name = "SCRhoffset"
        Me.SCRhoffset.Size = New System.Drawing.Size(74, 20)
        Me.SCRhoffset.TabIndex = 241
        Me.SCRhoffset.Text = "20"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
    End Sub

End Class
End Namespace
