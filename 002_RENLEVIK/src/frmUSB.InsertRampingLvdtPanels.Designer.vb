Namespace RENLEVIK
Partial Class frmUSB
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeInsertRampingLvdtPanels()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        SCATcalculatedheight.Size = New System.Drawing.Size(40, 20)
        SCATcalculatedheight.TabIndex = 177
        SCATcalculatedheight.Text = "6.55"
        SCATLabel130.AutoSize = True
        SCATLabel130.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SCATLabel130.Location = New System.Drawing.Point(373, 70)
        SCATLabel130.Name = "SCATLabel130"
        SCATLabel130.Size = New System.Drawing.Size(239, 20)
        SCATLabel130.TabIndex = 174
        SCATLabel130.Text = "Calculated Actual Pickup  Height"
        SCATwindsperlayer.AutoSize = True
        SCATwindsperlayer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        SCATwindsperlayer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SCATwindsperlayer.Location = New System.Drawing.Point(627, 39)
        SCATwindsperlayer.Name = "SCATwindsperlayer"
        SCATwindsperlayer.Size = New System.Drawing.Size(27, 20)
        SCATwindsperlayer.TabIndex = 175
        SCATwindsperlayer.Text = "65"
        SCATwindings.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SCATwindings.Location = New System.Drawing.Point(184, 94)
        SCATwindings.Name = "SCATwindings"
        SCATwindings.Size = New System.Drawing.Size(60, 26)
        SCATwindings.TabIndex = 138
        SCATwindings.Text = "200"
        SCATLabel131.AutoSize = True
        SCATLabel131.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SCATLabel131.Location = New System.Drawing.Point(15, 100)
        SCATLabel131.Name = "SCATLabel131"
        SCATLabel131.Size = New System.Drawing.Size(113, 20)
        SCATLabel131.TabIndex = 137
        SCATLabel131.Text = "Total Windings"
        SCATButton51.BackColor = System.Drawing.SystemColors.Control
        SCATButton51.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SCATButton51.Location = New System.Drawing.Point(283, 62)
        SCATButton51.Name = "SCATButton51"
        SCATButton51.Size = New System.Drawing.Size(31, 28)
        SCATButton51.TabIndex = 134
        SCATButton51.Text = "+"
        SCATButton51.UseVisualStyleBackColor = False
        SCATLabel132.AutoSize = True
        SCATLabel132.BackColor = System.Drawing.Color.Transparent
        SCATLabel132.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SCATLabel132.Location = New System.Drawing.Point(15, 66)
        SCATLabel132.Name = "SCATLabel132"
        SCATLabel132.Size = New System.Drawing.Size(149, 20)
        SCATLabel132.TabIndex = 133
        SCATLabel132.Text = "Closest Pitch to use"
        SCATButton52.BackColor = System.Drawing.SystemColors.Control
        SCATButton52.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SCATButton52.Location = New System.Drawing.Point(246, 61)
        SCATButton52.Name = "SCATButton52"
        SCATButton52.Size = New System.Drawing.Size(31, 28)
        SCATButton52.TabIndex = 135
        SCATButton52.Text = "-"
        SCATButton52.UseVisualStyleBackColor = False
        SCATwiresize.AutoSize = True
        SCATwiresize.BackColor = System.Drawing.Color.Blue
        SCATwiresize.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        SCATwiresize.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        SCATwiresize.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SCATwiresize.ForeColor = System.Drawing.Color.White
        SCATwiresize.Location = New System.Drawing.Point(184, 62)
        SCATwiresize.Name = "SCATwiresize"
        SCATwiresize.Size = New System.Drawing.Size(42, 22)
        SCATwiresize.TabIndex = 136
        SCATwiresize.Text = "0.05"
        Label254.AutoSize = True
        Label254.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label254.Location = New System.Drawing.Point(229, 38)
        Label254.Name = "Label254"
        Label254.Size = New System.Drawing.Size(35, 20)
        Label254.TabIndex = 2
        Label254.Text = "mm"
        SCATpickupheight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SCATpickupheight.Location = New System.Drawing.Point(185, 33)
        SCATpickupheight.Name = "SCATpickupheight"
        SCATpickupheight.Size = New System.Drawing.Size(39, 26)
        SCATpickupheight.TabIndex = 1
        SCATpickupheight.Text = "5"
        SCATLabel134.AutoSize = True
        SCATLabel134.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SCATLabel134.Location = New System.Drawing.Point(21, 39)
        SCATLabel134.Name = "SCATLabel134"
        SCATLabel134.Size = New System.Drawing.Size(107, 20)
        SCATLabel134.TabIndex = 0
        SCATLabel134.Text = "Pickup Height"
        Anapanel.BackColor = System.Drawing.Color.White
        Anapanel.Controls.Add(Label253)
        Anapanel.Controls.Add(Label252)
        Anapanel.Controls.Add(Label251)
        Anapanel.Controls.Add(Label250)
        Anapanel.Controls.Add(Label249)
        Anapanel.Controls.Add(Resetlvr)
        Anapanel.Controls.Add(GroupBox38)
        Anapanel.Controls.Add(GroupBox37)
        Anapanel.Controls.Add(firstconvert)
        Anapanel.Controls.Add(Label242)
        Anapanel.Controls.Add(Label241)
        Anapanel.Controls.Add(Label240)
        Anapanel.Controls.Add(Label239)
        Anapanel.Controls.Add(finaloutput)
        Anapanel.Controls.Add(Label236)
        Anapanel.Controls.Add(Label234)
        Anapanel.Controls.Add(FRRichTextBox5)
        Anapanel.Controls.Add(GroupBox36)
        Anapanel.Controls.Add(GroupBox35)
        Anapanel.Controls.Add(ANARichTextBox2)
        Anapanel.Controls.Add(ANAButton1)
        Anapanel.Controls.Add(ANARichTextBox1)
        Anapanel.Controls.Add(Button45)
        Anapanel.Controls.Add(Button46)
        Anapanel.Controls.Add(Label226)
        Anapanel.ForeColor = System.Drawing.Color.Black
        Anapanel.Location = New System.Drawing.Point(8, 5)
        Anapanel.Name = "Anapanel"
        Anapanel.Size = New System.Drawing.Size(884, 527)
        Anapanel.TabIndex = 172
        Anapanel.Visible = False
        Label253.AutoSize = True
        Label253.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label253.ForeColor = System.Drawing.Color.Black
        Label253.Location = New System.Drawing.Point(718, 10)
        Label253.Name = "Label253"
        Label253.Size = New System.Drawing.Size(30, 20)
        Label253.TabIndex = 54
        Label253.Text = "5.)"
        Label252.AutoSize = True
        Label252.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label252.ForeColor = System.Drawing.Color.Black
        Label252.Location = New System.Drawing.Point(546, 10)
        Label252.Name = "Label252"
        Label252.Size = New System.Drawing.Size(30, 20)
        Label252.TabIndex = 53
        Label252.Text = "4.)"
        Label251.AutoSize = True
        Label251.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label251.ForeColor = System.Drawing.Color.Black
        Label251.Location = New System.Drawing.Point(381, 10)
        Label251.Name = "Label251"
        Label251.Size = New System.Drawing.Size(30, 20)
        Label251.TabIndex = 52
        Label251.Text = "3.)"
        Label250.AutoSize = True
        Label250.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label250.ForeColor = System.Drawing.Color.Black
        Label250.Location = New System.Drawing.Point(184, 10)
        Label250.Name = "Label250"
        Label250.Size = New System.Drawing.Size(30, 20)
        Label250.TabIndex = 51
        Label250.Text = "2.)"
        Label249.AutoSize = True
        Label249.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label249.ForeColor = System.Drawing.Color.Black
        Label249.Location = New System.Drawing.Point(16, 10)
        Label249.Name = "Label249"
        Label249.Size = New System.Drawing.Size(30, 20)
        Label249.TabIndex = 50
        Label249.Text = "1.)"
        Resetlvr.Location = New System.Drawing.Point(344, 504)
        Resetlvr.Name = "Resetlvr"
        Resetlvr.Size = New System.Drawing.Size(88, 23)
        Resetlvr.TabIndex = 49
        Resetlvr.Text = "Reset Defaults"
        Resetlvr.UseVisualStyleBackColor = True
        GroupBox38.Controls.Add(RadioButton4)
        GroupBox38.Controls.Add(AddTurnsLeft)
        GroupBox38.Controls.Add(Label246)
        GroupBox38.Controls.Add(Label243)
        GroupBox38.Controls.Add(PleaseAddturns)
        GroupBox38.Controls.Add(Label244)
        GroupBox38.Controls.Add(ExtraTurnPitch)
        GroupBox38.Controls.Add(AddTurnsatend)
        GroupBox38.Controls.Add(Label245)
        GroupBox38.ForeColor = System.Drawing.Color.Black
        GroupBox38.Location = New System.Drawing.Point(530, 410)
        GroupBox38.Name = "GroupBox38"
        GroupBox38.Size = New System.Drawing.Size(142, 112)
        GroupBox38.TabIndex = 48
        GroupBox38.TabStop = False
        GroupBox38.Text = "Extra Turns"
        RadioButton4.AutoSize = True
        RadioButton4.Location = New System.Drawing.Point(74, 90)
        RadioButton4.Name = "RadioButton4"
        RadioButton4.Size = New System.Drawing.Size(50, 17)
        RadioButton4.TabIndex = 61
        RadioButton4.Text = "Right"
        RadioButton4.UseVisualStyleBackColor = True
        AddTurnsLeft.AutoSize = True
        AddTurnsLeft.Location = New System.Drawing.Point(19, 90)
        AddTurnsLeft.Name = "AddTurnsLeft"
        AddTurnsLeft.Size = New System.Drawing.Size(43, 17)
        AddTurnsLeft.TabIndex = 60
        AddTurnsLeft.Text = "Left"
        AddTurnsLeft.UseVisualStyleBackColor = True
        Label246.AutoSize = True
        Label246.Location = New System.Drawing.Point(98, 69)
        Label246.Name = "Label246"
        Label246.Size = New System.Drawing.Size(23, 13)
        Label246.TabIndex = 59
        Label246.Text = "mm"
        Label243.AutoSize = True
        Label243.Location = New System.Drawing.Point(98, 44)
        Label243.Name = "Label243"
        Label243.Size = New System.Drawing.Size(30, 13)
        Label243.TabIndex = 57
        Label243.Text = "turns"
        PleaseAddturns.AutoSize = True
        PleaseAddturns.ForeColor = System.Drawing.Color.Black
        PleaseAddturns.Location = New System.Drawing.Point(7, 18)
        PleaseAddturns.Name = "PleaseAddturns"
        PleaseAddturns.Size = New System.Drawing.Size(126, 17)
        PleaseAddturns.TabIndex = 38
        PleaseAddturns.Text = "Add Turns at the end"
        PleaseAddturns.UseVisualStyleBackColor = True
        Label244.AutoSize = True
        Label244.Location = New System.Drawing.Point(4, 44)
        Label244.Name = "Label244"
        Label244.Size = New System.Drawing.Size(34, 13)
        Label244.TabIndex = 55
        Label244.Text = "Turns"
        ExtraTurnPitch.BackColor = System.Drawing.Color.PaleGreen
        ExtraTurnPitch.Location = New System.Drawing.Point(41, 64)
        ExtraTurnPitch.Name = "ExtraTurnPitch"
        ExtraTurnPitch.Size = New System.Drawing.Size(53, 20)
        ExtraTurnPitch.TabIndex = 58
        AddTurnsatend.BackColor = System.Drawing.Color.PaleGreen
        AddTurnsatend.Location = New System.Drawing.Point(42, 39)
        AddTurnsatend.Name = "AddTurnsatend"
        AddTurnsatend.Size = New System.Drawing.Size(53, 20)
        AddTurnsatend.TabIndex = 56
        Label245.AutoSize = True
        Label245.Location = New System.Drawing.Point(4, 68)
        Label245.Name = "Label245"
        Label245.Size = New System.Drawing.Size(31, 13)
        Label245.TabIndex = 54
        Label245.Text = "Pitch"
        GroupBox37.Controls.Add(ABSpauseeachlayer)
        GroupBox37.Controls.Add(layers)
        GroupBox37.Controls.Add(Label231)
        GroupBox37.Location = New System.Drawing.Point(394, 410)
        GroupBox37.Name = "GroupBox37"
        GroupBox37.Size = New System.Drawing.Size(128, 93)
        GroupBox37.TabIndex = 47
        GroupBox37.TabStop = False
        GroupBox37.Text = "Options"
        ABSpauseeachlayer.AutoSize = True
        ABSpauseeachlayer.ForeColor = System.Drawing.Color.Black
        ABSpauseeachlayer.Location = New System.Drawing.Point(10, 54)
        ABSpauseeachlayer.Name = "ABSpauseeachlayer"
        ABSpauseeachlayer.Size = New System.Drawing.Size(113, 17)
        ABSpauseeachlayer.TabIndex = 37
        ABSpauseeachlayer.Text = "Pause Each Layer"
        ABSpauseeachlayer.UseVisualStyleBackColor = True
        layers.BackColor = System.Drawing.Color.PaleGreen
        layers.Location = New System.Drawing.Point(46, 26)
        layers.Name = "layers"
        layers.Size = New System.Drawing.Size(53, 20)
        layers.TabIndex = 36
        Label231.AutoSize = True
        Label231.ForeColor = System.Drawing.Color.Black
        Label231.Location = New System.Drawing.Point(7, 30)
        Label231.Name = "Label231"
        Label231.Size = New System.Drawing.Size(38, 13)
        Label231.TabIndex = 35
        Label231.Text = "Layers"
        firstconvert.BackColor = System.Drawing.Color.AntiqueWhite
        firstconvert.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        firstconvert.Location = New System.Drawing.Point(185, 42)
        firstconvert.Name = "firstconvert"
        firstconvert.Size = New System.Drawing.Size(163, 366)
        firstconvert.TabIndex = 46
        firstconvert.Text = ""
        Label242.AutoSize = True
        Label242.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label242.ForeColor = System.Drawing.Color.Black
        Label242.Location = New System.Drawing.Point(678, 416)
        Label242.Name = "Label242"
        Label242.Size = New System.Drawing.Size(200, 26)
        Label242.TabIndex = 45
        Label242.Text = "Click Calculate and then Finished" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to populate the Scripting Window."
        Label241.AutoSize = True
        Label241.ForeColor = System.Drawing.Color.Black
        Label241.Location = New System.Drawing.Point(48, 14)
        Label241.Name = "Label241"
        Label241.Size = New System.Drawing.Size(42, 13)
        Label241.TabIndex = 44
        Label241.Text = "Original"
        Label240.AutoSize = True
        Label240.ForeColor = System.Drawing.Color.Black
        Label240.Location = New System.Drawing.Point(212, 10)
        Label240.Name = "Label240"
        Label240.Size = New System.Drawing.Size(145, 26)
        Label240.TabIndex = 43
        Label240.Text = "Convert Pitch and Segments " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to suit resolution of machine"
        Label239.AutoSize = True
        Label239.ForeColor = System.Drawing.Color.Black
        Label239.Location = New System.Drawing.Point(745, 10)
        Label239.Name = "Label239"
        Label239.Size = New System.Drawing.Size(90, 26)
        Label239.TabIndex = 42
        Label239.Text = "Layer, Pause and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Extra Turns Insert"
        finaloutput.BackColor = System.Drawing.Color.PaleGreen
        finaloutput.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        finaloutput.Location = New System.Drawing.Point(704, 42)
        finaloutput.Name = "finaloutput"
        finaloutput.Size = New System.Drawing.Size(163, 366)
        finaloutput.TabIndex = 41
        finaloutput.Text = ""
        Label236.AutoSize = True
        Label236.ForeColor = System.Drawing.Color.Black
        Label236.Location = New System.Drawing.Point(575, 10)
        Label236.Name = "Label236"
        Label236.Size = New System.Drawing.Size(100, 26)
        Label236.TabIndex = 40
        Label236.Text = "Speed RPM  Insert" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "within ramping zone"
        Label234.AutoSize = True
        Label234.ForeColor = System.Drawing.Color.Black
        Label234.Location = New System.Drawing.Point(410, 14)
        Label234.Name = "Label234"
        Label234.Size = New System.Drawing.Size(91, 13)
        Label234.TabIndex = 39
        Label234.Text = "Check for Pauses" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        FRRichTextBox5.BackColor = System.Drawing.Color.LightCyan
        FRRichTextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FRRichTextBox5.Location = New System.Drawing.Point(531, 42)
        FRRichTextBox5.Name = "FRRichTextBox5"
        FRRichTextBox5.Size = New System.Drawing.Size(163, 366)
        FRRichTextBox5.TabIndex = 38
        FRRichTextBox5.Text = ""
        GroupBox36.Controls.Add(Label232)
        GroupBox36.Controls.Add(Label235)
        GroupBox36.Controls.Add(startRPM)
        GroupBox36.Controls.Add(Label237)
        GroupBox36.Controls.Add(Label238)
        GroupBox36.Controls.Add(rampturns)
        GroupBox36.Controls.Add(Label233)
        GroupBox36.Controls.Add(rpmsteps)
        GroupBox36.ForeColor = System.Drawing.Color.Black
        GroupBox36.Location = New System.Drawing.Point(218, 410)
        GroupBox36.Name = "GroupBox36"
        GroupBox36.Size = New System.Drawing.Size(165, 93)
        GroupBox36.TabIndex = 35
        GroupBox36.TabStop = False
        GroupBox36.Text = "Ramping"
        Label232.AutoSize = True
        Label232.Location = New System.Drawing.Point(123, 17)
        Label232.Name = "Label232"
        Label232.Size = New System.Drawing.Size(24, 13)
        Label232.TabIndex = 53
        Label232.Text = "rpm"
        Label235.AutoSize = True
        Label235.Location = New System.Drawing.Point(7, 18)
        Label235.Name = "Label235"
        Label235.Size = New System.Drawing.Size(56, 13)
        Label235.TabIndex = 51
        Label235.Text = "Start RPM"
        startRPM.BackColor = System.Drawing.Color.PaleGreen
        startRPM.Location = New System.Drawing.Point(66, 14)
        startRPM.Name = "startRPM"
        startRPM.Size = New System.Drawing.Size(53, 20)
        startRPM.TabIndex = 52
        Label237.AutoSize = True
        Label237.Location = New System.Drawing.Point(123, 44)
        Label237.Name = "Label237"
        Label237.Size = New System.Drawing.Size(30, 13)
        Label237.TabIndex = 25
        Label237.Text = "turns"
        Label238.AutoSize = True
        Label238.Location = New System.Drawing.Point(29, 44)
        Label238.Name = "Label238"
        Label238.Size = New System.Drawing.Size(34, 13)
        Label238.TabIndex = 23
        Label238.Text = "Turns"
        rampturns.BackColor = System.Drawing.Color.PaleGreen
        rampturns.Location = New System.Drawing.Point(67, 39)
        rampturns.Name = "rampturns"
        rampturns.Size = New System.Drawing.Size(53, 20)
        rampturns.TabIndex = 24
        Label233.AutoSize = True
        Label233.Location = New System.Drawing.Point(29, 68)
        Label233.Name = "Label233"
        Label233.Size = New System.Drawing.Size(34, 13)
        Label233.TabIndex = 19
        Label233.Text = "Steps"
        rpmsteps.BackColor = System.Drawing.Color.PaleGreen
        rpmsteps.Location = New System.Drawing.Point(66, 64)
        rpmsteps.Name = "rpmsteps"
        rpmsteps.Size = New System.Drawing.Size(53, 20)
        rpmsteps.TabIndex = 50
        GroupBox35.Controls.Add(Label227)
        GroupBox35.Controls.Add(Label228)
        GroupBox35.Controls.Add(ANATraversemotorresolution)
        GroupBox35.Controls.Add(Label229)
        GroupBox35.Controls.Add(Label230)
        GroupBox35.Controls.Add(ANASpindleMotorResolution)
        GroupBox35.ForeColor = System.Drawing.Color.Black
        GroupBox35.Location = New System.Drawing.Point(11, 410)
        GroupBox35.Name = "GroupBox35"
        GroupBox35.Size = New System.Drawing.Size(194, 74)
        GroupBox35.TabIndex = 34
        GroupBox35.TabStop = False
        GroupBox35.Text = "Machine Resolution"
        Label227.AutoSize = True
        Label227.Location = New System.Drawing.Point(148, 23)
        Label227.Name = "Label227"
        Label227.Size = New System.Drawing.Size(25, 13)
        Label227.TabIndex = 22
        Label227.Text = "turn"
        Label228.AutoSize = True
        Label228.Location = New System.Drawing.Point(6, 50)
        Label228.Name = "Label228"
        Label228.Size = New System.Drawing.Size(79, 13)
        Label228.TabIndex = 19
        Label228.Text = "Traverse Motor"
        ANATraversemotorresolution.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        ANATraversemotorresolution.Enabled = False
        ANATraversemotorresolution.Location = New System.Drawing.Point(89, 43)
        ANATraversemotorresolution.Name = "ANATraversemotorresolution"
        ANATraversemotorresolution.Size = New System.Drawing.Size(53, 20)
        ANATraversemotorresolution.TabIndex = 20
        ANATraversemotorresolution.Text = "0"
        Label229.AutoSize = True
        Label229.Location = New System.Drawing.Point(145, 50)
        Label229.Name = "Label229"
        Label229.Size = New System.Drawing.Size(23, 13)
        Label229.TabIndex = 21
        Label229.Text = "mm"
        Label230.AutoSize = True
        Label230.Location = New System.Drawing.Point(6, 23)
        Label230.Name = "Label230"
        Label230.Size = New System.Drawing.Size(72, 13)
        Label230.TabIndex = 16
        Label230.Text = "Spindle Motor"
        ANASpindleMotorResolution.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        ANASpindleMotorResolution.Enabled = False
        ANASpindleMotorResolution.Location = New System.Drawing.Point(89, 16)
        ANASpindleMotorResolution.Name = "ANASpindleMotorResolution"
        ANASpindleMotorResolution.Size = New System.Drawing.Size(53, 20)
        ANASpindleMotorResolution.TabIndex = 17
        ANASpindleMotorResolution.Text = "0"
        ANARichTextBox2.BackColor = System.Drawing.Color.Azure
        ANARichTextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ANARichTextBox2.Location = New System.Drawing.Point(358, 42)
        ANARichTextBox2.Name = "ANARichTextBox2"
        ANARichTextBox2.Size = New System.Drawing.Size(163, 366)
        ANARichTextBox2.TabIndex = 33
        ANARichTextBox2.Text = ""
        ANAButton1.BackColor = System.Drawing.Color.LightSkyBlue
        ANAButton1.ForeColor = System.Drawing.Color.Black
        ANAButton1.Location = New System.Drawing.Point(691, 446)
        ANAButton1.Name = "ANAButton1"
        ANAButton1.Size = New System.Drawing.Size(179, 33)
        ANAButton1.TabIndex = 32
        ANAButton1.Text = "Calculate"
        ANAButton1.UseVisualStyleBackColor = False
        ANARichTextBox1.Location = New System.Drawing.Point(12, 42)
        ANARichTextBox1.Name = "ANARichTextBox1"
        ANARichTextBox1.Size = New System.Drawing.Size(163, 366)
        ANARichTextBox1.TabIndex = 30
        ANARichTextBox1.Text = ""
        Button45.BackColor = System.Drawing.Color.Red
        Button45.ForeColor = System.Drawing.Color.Black
        Button45.Location = New System.Drawing.Point(693, 486)
        Button45.Name = "Button45"
        Button45.Size = New System.Drawing.Size(86, 34)
        Button45.TabIndex = 28
        Button45.Text = "Cancel"
        Button45.UseVisualStyleBackColor = False
        Button46.BackColor = System.Drawing.Color.LawnGreen
        Button46.ForeColor = System.Drawing.Color.Black
        Button46.Location = New System.Drawing.Point(784, 485)
        Button46.Name = "Button46"
        Button46.Size = New System.Drawing.Size(86, 34)
        Button46.TabIndex = 27
        Button46.Text = "Finished"
        Button46.UseVisualStyleBackColor = False
        Label226.AutoSize = True
        Label226.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label226.ForeColor = System.Drawing.Color.Black
        Label226.Location = New System.Drawing.Point(-2, 498)
        Label226.Name = "Label226"
        Label226.Size = New System.Drawing.Size(219, 25)
        Label226.TabIndex = 25
        Label226.Text = "Beta LVDT Calculator"
        LVDTPanel.BackColor = System.Drawing.Color.White
        LVDTPanel.Controls.Add(PictureBox18)
        LVDTPanel.Controls.Add(GroupBox39)
        LVDTPanel.Controls.Add(Button47)
        LVDTPanel.Controls.Add(Button40)
        LVDTPanel.Controls.Add(NEXTButton)
        LVDTPanel.Controls.Add(LVDTRichTextBox1)
        LVDTPanel.Controls.Add(Label223)
        LVDTPanel.Controls.Add(LVDTCalculate3)
        LVDTPanel.Controls.Add(GroupBox27)
        LVDTPanel.Controls.Add(GroupBox34)
        LVDTPanel.Controls.Add(DataGridView1)
        LVDTPanel.Controls.Add(Label219)
        LVDTPanel.Location = New System.Drawing.Point(7, 3)
        LVDTPanel.Name = "LVDTPanel"
        LVDTPanel.Size = New System.Drawing.Size(884, 527)
        LVDTPanel.TabIndex = 171
        LVDTPanel.Visible = False
        PictureBox18.Image = My.Resources.Resources.LVDT_Coil
        PictureBox18.Location = New System.Drawing.Point(10, 460)
        PictureBox18.Name = "PictureBox18"
        PictureBox18.Size = New System.Drawing.Size(556, 64)
        PictureBox18.TabIndex = 31
        PictureBox18.TabStop = False
        GroupBox39.Controls.Add(LVRighttoLEFT)
        GroupBox39.Controls.Add(LVLefttoRIGHT)
        GroupBox39.Location = New System.Drawing.Point(568, 18)
        GroupBox39.Name = "GroupBox39"
        GroupBox39.Size = New System.Drawing.Size(114, 73)
        GroupBox39.TabIndex = 30
        GroupBox39.TabStop = False
        GroupBox39.Text = "Winding Direction"
        LVRighttoLEFT.AutoSize = True
        LVRighttoLEFT.ForeColor = System.Drawing.Color.Black
        LVRighttoLEFT.Location = New System.Drawing.Point(10, 47)
        LVRighttoLEFT.Name = "LVRighttoLEFT"
        LVRighttoLEFT.Size = New System.Drawing.Size(83, 17)
        LVRighttoLEFT.TabIndex = 1
        LVRighttoLEFT.Text = "Right to Left"
        LVRighttoLEFT.UseVisualStyleBackColor = True
        LVLefttoRIGHT.AutoSize = True
        LVLefttoRIGHT.Checked = True
        LVLefttoRIGHT.ForeColor = System.Drawing.Color.Black
        LVLefttoRIGHT.Location = New System.Drawing.Point(10, 25)
        LVLefttoRIGHT.Name = "LVLefttoRIGHT"
        LVLefttoRIGHT.Size = New System.Drawing.Size(83, 17)
        LVLefttoRIGHT.TabIndex = 0
        LVLefttoRIGHT.TabStop = True
        LVLefttoRIGHT.Text = "Left to Right"
        LVLefttoRIGHT.UseVisualStyleBackColor = True
        Button47.ForeColor = System.Drawing.Color.Black
        Button47.Location = New System.Drawing.Point(565, 100)
        Button47.Name = "Button47"
        Button47.Size = New System.Drawing.Size(86, 29)
        Button47.TabIndex = 29
        Button47.Text = "Reset Defaults"
        Button47.UseVisualStyleBackColor = True
        Button40.BackColor = System.Drawing.Color.Red
        Button40.ForeColor = System.Drawing.Color.Black
        Button40.Location = New System.Drawing.Point(672, 481)
        Button40.Name = "Button40"
        Button40.Size = New System.Drawing.Size(86, 34)
        Button40.TabIndex = 28
        Button40.Text = "Cancel"
        Button40.UseVisualStyleBackColor = False
        NEXTButton.BackColor = System.Drawing.Color.LawnGreen
        NEXTButton.ForeColor = System.Drawing.Color.Black
        NEXTButton.Location = New System.Drawing.Point(776, 481)
        NEXTButton.Name = "NEXTButton"
        NEXTButton.Size = New System.Drawing.Size(86, 34)
        NEXTButton.TabIndex = 27
        NEXTButton.Text = "NEXT"
        NEXTButton.UseVisualStyleBackColor = False
        LVDTRichTextBox1.Enabled = False
        LVDTRichTextBox1.Location = New System.Drawing.Point(670, 138)
        LVDTRichTextBox1.Name = "LVDTRichTextBox1"
        LVDTRichTextBox1.Size = New System.Drawing.Size(185, 313)
        LVDTRichTextBox1.TabIndex = 26
        LVDTRichTextBox1.Text = ""
        Label223.AutoSize = True
        Label223.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label223.ForeColor = System.Drawing.Color.Black
        Label223.Location = New System.Drawing.Point(745, 88)
        Label223.Name = "Label223"
        Label223.Size = New System.Drawing.Size(116, 50)
        Label223.TabIndex = 25
        Label223.Text = "Beta LVDT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Calculator"
        LVDTCalculate3.BackColor = System.Drawing.Color.LightSkyBlue
        LVDTCalculate3.ForeColor = System.Drawing.Color.Black
        LVDTCalculate3.Location = New System.Drawing.Point(568, 481)
        LVDTCalculate3.Name = "LVDTCalculate3"
        LVDTCalculate3.Size = New System.Drawing.Size(86, 34)
        LVDTCalculate3.TabIndex = 24
        LVDTCalculate3.Text = "Calculate"
        LVDTCalculate3.UseVisualStyleBackColor = False
        GroupBox27.Controls.Add(Label209)
        GroupBox27.Controls.Add(Label210)
        GroupBox27.Controls.Add(LVDTTraversemotorresolution)
        GroupBox27.Controls.Add(Label211)
        GroupBox27.Controls.Add(Label212)
        GroupBox27.Controls.Add(LVDTSpindleMotorResolution)
        GroupBox27.Location = New System.Drawing.Point(697, 15)
        GroupBox27.Name = "GroupBox27"
        GroupBox27.Size = New System.Drawing.Size(180, 74)
        GroupBox27.TabIndex = 23
        GroupBox27.TabStop = False
        GroupBox27.Text = "Machine Resolution"
        Label209.AutoSize = True
        Label209.ForeColor = System.Drawing.Color.Black
        Label209.Location = New System.Drawing.Point(145, 23)
        Label209.Name = "Label209"
        Label209.Size = New System.Drawing.Size(25, 13)
        Label209.TabIndex = 22
        Label209.Text = "turn"
        Label210.AutoSize = True
        Label210.ForeColor = System.Drawing.Color.Black
        Label210.Location = New System.Drawing.Point(6, 50)
        Label210.Name = "Label210"
        Label210.Size = New System.Drawing.Size(79, 13)
        Label210.TabIndex = 19
        Label210.Text = "Traverse Motor"
        LVDTTraversemotorresolution.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        LVDTTraversemotorresolution.Enabled = False
        LVDTTraversemotorresolution.Location = New System.Drawing.Point(89, 43)
        LVDTTraversemotorresolution.Name = "LVDTTraversemotorresolution"
        LVDTTraversemotorresolution.Size = New System.Drawing.Size(53, 20)
        LVDTTraversemotorresolution.TabIndex = 20
        LVDTTraversemotorresolution.Text = "0"
        Label211.AutoSize = True
        Label211.ForeColor = System.Drawing.Color.Black
        Label211.Location = New System.Drawing.Point(145, 50)
        Label211.Name = "Label211"
        Label211.Size = New System.Drawing.Size(23, 13)
        Label211.TabIndex = 21
        Label211.Text = "mm"
        Label212.AutoSize = True
        Label212.ForeColor = System.Drawing.Color.Black
        Label212.Location = New System.Drawing.Point(6, 23)
        Label212.Name = "Label212"
        Label212.Size = New System.Drawing.Size(72, 13)
        Label212.TabIndex = 16
        Label212.Text = "Spindle Motor"
        LVDTSpindleMotorResolution.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        LVDTSpindleMotorResolution.Enabled = False
        LVDTSpindleMotorResolution.Location = New System.Drawing.Point(89, 16)
        LVDTSpindleMotorResolution.Name = "LVDTSpindleMotorResolution"
        LVDTSpindleMotorResolution.Size = New System.Drawing.Size(53, 20)
        LVDTSpindleMotorResolution.TabIndex = 17
        LVDTSpindleMotorResolution.Text = "0"
        GroupBox34.Controls.Add(Label247)
        GroupBox34.Controls.Add(slopeout)
        GroupBox34.Controls.Add(Label225)
        GroupBox34.Controls.Add(Label224)
        GroupBox34.Controls.Add(LVDTWireSize)
        GroupBox34.Controls.Add(RadioButton2)
        GroupBox34.Controls.Add(MCcalc)
        GroupBox34.Controls.Add(Label213)
        GroupBox34.Controls.Add(LVDTTurnPerInch)
        GroupBox34.Controls.Add(Label214)
        GroupBox34.Controls.Add(Label215)
        GroupBox34.Controls.Add(LVDTwindingwidthcalculated)
        GroupBox34.Controls.Add(Label216)
        GroupBox34.Controls.Add(LVDTSegments)
        GroupBox34.Controls.Add(Label217)
        GroupBox34.Controls.Add(LVDTWindingWidth)
        GroupBox34.Controls.Add(LVDTRPMout)
        GroupBox34.Controls.Add(Label218)
        GroupBox34.Controls.Add(Label220)
        GroupBox34.Controls.Add(LVDTSegmentWidth)
        GroupBox34.Controls.Add(Label221)
        GroupBox34.Controls.Add(Label222)
        GroupBox34.Controls.Add(LVDTSlope)
        GroupBox34.Location = New System.Drawing.Point(14, 15)
        GroupBox34.Name = "GroupBox34"
        GroupBox34.Size = New System.Drawing.Size(545, 117)
        GroupBox34.TabIndex = 22
        GroupBox34.TabStop = False
        GroupBox34.Text = "Calculations"
        Label247.AutoSize = True
        Label247.ForeColor = System.Drawing.Color.Black
        Label247.Location = New System.Drawing.Point(381, 73)
        Label247.Name = "Label247"
        Label247.Size = New System.Drawing.Size(57, 26)
        Label247.TabIndex = 28
        Label247.Text = "Calculated" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Slope"
        slopeout.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        slopeout.Enabled = False
        slopeout.Location = New System.Drawing.Point(442, 75)
        slopeout.Name = "slopeout"
        slopeout.Size = New System.Drawing.Size(53, 20)
        slopeout.TabIndex = 27
        slopeout.Text = "0"
        Label225.AutoSize = True
        Label225.ForeColor = System.Drawing.Color.Black
        Label225.Location = New System.Drawing.Point(317, 83)
        Label225.Name = "Label225"
        Label225.Size = New System.Drawing.Size(38, 13)
        Label225.TabIndex = 26
        Label225.Text = "inches"
        Label224.AutoSize = True
        Label224.ForeColor = System.Drawing.Color.Black
        Label224.Location = New System.Drawing.Point(204, 78)
        Label224.Name = "Label224"
        Label224.Size = New System.Drawing.Size(52, 13)
        Label224.TabIndex = 24
        Label224.Text = "Wire Size"
        LVDTWireSize.BackColor = System.Drawing.Color.PaleGreen
        LVDTWireSize.Location = New System.Drawing.Point(264, 75)
        LVDTWireSize.Name = "LVDTWireSize"
        LVDTWireSize.Size = New System.Drawing.Size(53, 20)
        LVDTWireSize.TabIndex = 25
        RadioButton2.AutoSize = True
        RadioButton2.ForeColor = System.Drawing.Color.Black
        RadioButton2.Location = New System.Drawing.Point(28, 91)
        RadioButton2.Name = "RadioButton2"
        RadioButton2.Size = New System.Drawing.Size(105, 17)
        RadioButton2.TabIndex = 23
        RadioButton2.Text = "Type2 Calculator"
        RadioButton2.UseVisualStyleBackColor = True
        MCcalc.AutoSize = True
        MCcalc.ForeColor = System.Drawing.Color.Black
        MCcalc.Location = New System.Drawing.Point(28, 71)
        MCcalc.Name = "MCcalc"
        MCcalc.Size = New System.Drawing.Size(105, 17)
        MCcalc.TabIndex = 22
        MCcalc.Text = "Type1 Calculator"
        MCcalc.UseVisualStyleBackColor = True
        Label213.AutoSize = True
        Label213.ForeColor = System.Drawing.Color.Black
        Label213.Location = New System.Drawing.Point(181, 76)
        Label213.Name = "Label213"
        Label213.Size = New System.Drawing.Size(77, 13)
        Label213.TabIndex = 20
        Label213.Text = "Turns Per Inch"
        LVDTTurnPerInch.BackColor = System.Drawing.Color.PaleGreen
        LVDTTurnPerInch.Location = New System.Drawing.Point(264, 72)
        LVDTTurnPerInch.Name = "LVDTTurnPerInch"
        LVDTTurnPerInch.Size = New System.Drawing.Size(53, 20)
        LVDTTurnPerInch.TabIndex = 21
        Label214.AutoSize = True
        Label214.ForeColor = System.Drawing.Color.Black
        Label214.Location = New System.Drawing.Point(148, 21)
        Label214.Name = "Label214"
        Label214.Size = New System.Drawing.Size(38, 13)
        Label214.TabIndex = 19
        Label214.Text = "inches"
        Label215.AutoSize = True
        Label215.ForeColor = System.Drawing.Color.Black
        Label215.Location = New System.Drawing.Point(342, 43)
        Label215.Name = "Label215"
        Label215.Size = New System.Drawing.Size(96, 26)
        Label215.TabIndex = 16
        Label215.Text = "Calculate Winding " & Global.Microsoft.VisualBasic.ChrW(10) & "Width Inches"
        LVDTwindingwidthcalculated.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        LVDTwindingwidthcalculated.Enabled = False
        LVDTwindingwidthcalculated.Location = New System.Drawing.Point(442, 44)
        LVDTwindingwidthcalculated.Name = "LVDTwindingwidthcalculated"
        LVDTwindingwidthcalculated.Size = New System.Drawing.Size(53, 20)
        LVDTwindingwidthcalculated.TabIndex = 17
        LVDTwindingwidthcalculated.Text = "48.26"
        Label216.AutoSize = True
        Label216.ForeColor = System.Drawing.Color.Black
        Label216.Location = New System.Drawing.Point(501, 50)
        Label216.Name = "Label216"
        Label216.Size = New System.Drawing.Size(38, 13)
        Label216.TabIndex = 18
        Label216.Text = "inches"
        LVDTSegments.BackColor = System.Drawing.Color.PaleGreen
        LVDTSegments.Location = New System.Drawing.Point(264, 16)
        LVDTSegments.Name = "LVDTSegments"
        LVDTSegments.Size = New System.Drawing.Size(53, 20)
        LVDTSegments.TabIndex = 4
        Label217.AutoSize = True
        Label217.ForeColor = System.Drawing.Color.Black
        Label217.Location = New System.Drawing.Point(8, 20)
        Label217.Name = "Label217"
        Label217.Size = New System.Drawing.Size(77, 13)
        Label217.TabIndex = 0
        Label217.Text = "Winding Width"
        LVDTWindingWidth.BackColor = System.Drawing.Color.PaleGreen
        LVDTWindingWidth.Location = New System.Drawing.Point(91, 16)
        LVDTWindingWidth.Name = "LVDTWindingWidth"
        LVDTWindingWidth.Size = New System.Drawing.Size(53, 20)
        LVDTWindingWidth.TabIndex = 1
        LVDTRPMout.BackColor = System.Drawing.Color.PaleGreen
        LVDTRPMout.Location = New System.Drawing.Point(91, 44)
        LVDTRPMout.Name = "LVDTRPMout"
        LVDTRPMout.Size = New System.Drawing.Size(53, 20)
        LVDTRPMout.TabIndex = 15
        Label218.AutoSize = True
        Label218.ForeColor = System.Drawing.Color.Black
        Label218.Location = New System.Drawing.Point(51, 48)
        Label218.Name = "Label218"
        Label218.Size = New System.Drawing.Size(31, 13)
        Label218.TabIndex = 14
        Label218.Text = "RPM"
        Label220.AutoSize = True
        Label220.ForeColor = System.Drawing.Color.Black
        Label220.Location = New System.Drawing.Point(342, 14)
        Label220.Name = "Label220"
        Label220.Size = New System.Drawing.Size(96, 26)
        Label220.TabIndex = 5
        Label220.Text = "Calculate Segment" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Width Inches"
        LVDTSegmentWidth.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        LVDTSegmentWidth.Enabled = False
        LVDTSegmentWidth.Location = New System.Drawing.Point(442, 16)
        LVDTSegmentWidth.Name = "LVDTSegmentWidth"
        LVDTSegmentWidth.Size = New System.Drawing.Size(53, 20)
        LVDTSegmentWidth.TabIndex = 6
        LVDTSegmentWidth.Text = "2.54"
        Label221.AutoSize = True
        Label221.ForeColor = System.Drawing.Color.Black
        Label221.Location = New System.Drawing.Point(501, 23)
        Label221.Name = "Label221"
        Label221.Size = New System.Drawing.Size(38, 13)
        Label221.TabIndex = 7
        Label221.Text = "inches"
        Label222.AutoSize = True
        Label222.ForeColor = System.Drawing.Color.Black
        Label222.Location = New System.Drawing.Point(224, 48)
        Label222.Name = "Label222"
        Label222.Size = New System.Drawing.Size(34, 13)
        Label222.TabIndex = 8
        Label222.Text = "Slope"
        LVDTSlope.BackColor = System.Drawing.Color.PaleGreen
        LVDTSlope.Location = New System.Drawing.Point(264, 44)
        LVDTSlope.Name = "LVDTSlope"
        LVDTSlope.Size = New System.Drawing.Size(53, 20)
        LVDTSlope.TabIndex = 9
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Segment, Me.TurnPS, Me.TPS, Me.Pitch, Me.Pichmm, Me.XPosition, Me.Traverseposmm, Me.RPM})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ButtonFace
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridView1.DefaultCellStyle = DataGridViewCellStyle3
        DataGridView1.Location = New System.Drawing.Point(14, 137)
        DataGridView1.Name = "DataGridView1"
    End Sub

End Class
End Namespace
