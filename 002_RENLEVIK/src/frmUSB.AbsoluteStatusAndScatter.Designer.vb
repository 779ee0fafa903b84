Namespace RENLEVIK
Partial Class frmUSB
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeAbsoluteStatusAndScatter()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUSB))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label127.ForeColor = System.Drawing.Color.Black
        Label127.Location = New System.Drawing.Point(23, 262)
        Label127.Name = "Label127"
        Label127.Size = New System.Drawing.Size(86, 13)
        Label127.TabIndex = 156
        Label127.Text = "Hardware Status"
        SinLabel81.AutoSize = True
        SinLabel81.BackColor = System.Drawing.Color.Transparent
        SinLabel81.ImeMode = System.Windows.Forms.ImeMode.NoControl
        SinLabel81.Location = New System.Drawing.Point(109, 174)
        SinLabel81.Name = "SinLabel81"
        SinLabel81.Size = New System.Drawing.Size(62, 13)
        SinLabel81.TabIndex = 188
        SinLabel81.Text = "( Res 0.01 )"
        SinLabel95.AutoSize = True
        SinLabel95.BackColor = System.Drawing.Color.Transparent
        SinLabel95.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SinLabel95.Location = New System.Drawing.Point(13, 191)
        SinLabel95.Name = "SinLabel95"
        SinLabel95.Size = New System.Drawing.Size(155, 20)
        SinLabel95.TabIndex = 185
        SinLabel95.Text = "Completed Windings"
        SinLabel65.AutoSize = True
        SinLabel65.BackColor = System.Drawing.Color.Transparent
        SinLabel65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SinLabel65.ImeMode = System.Windows.Forms.ImeMode.NoControl
        SinLabel65.Location = New System.Drawing.Point(166, 152)
        SinLabel65.Name = "SinLabel65"
        SinLabel65.Size = New System.Drawing.Size(35, 16)
        SinLabel65.TabIndex = 182
        SinLabel65.Text = "Turn"
        SinBETcompletedwindings.AutoSize = True
        SinBETcompletedwindings.BackColor = System.Drawing.Color.Black
        SinBETcompletedwindings.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SinBETcompletedwindings.ForeColor = System.Drawing.Color.Lime
        SinBETcompletedwindings.ImeMode = System.Windows.Forms.ImeMode.NoControl
        SinBETcompletedwindings.Location = New System.Drawing.Point(20, 216)
        SinBETcompletedwindings.Name = "SinBETcompletedwindings"
        SinBETcompletedwindings.Size = New System.Drawing.Size(183, 31)
        SinBETcompletedwindings.TabIndex = 184
        SinBETcompletedwindings.Text = "0000000.000"
        SinBETjogdgreebobbin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SinBETjogdgreebobbin.Location = New System.Drawing.Point(109, 149)
        SinBETjogdgreebobbin.Name = "SinBETjogdgreebobbin"
        SinBETjogdgreebobbin.ReadOnly = True
        SinBETjogdgreebobbin.Size = New System.Drawing.Size(53, 22)
        SinBETjogdgreebobbin.TabIndex = 181
        SinBETjogdgreebobbin.TabStop = False
        SinBETjogdgreebobbin.Text = "1"
        SinLabel66.AutoSize = True
        SinLabel66.BackColor = System.Drawing.Color.Transparent
        SinLabel66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SinLabel66.ImeMode = System.Windows.Forms.ImeMode.NoControl
        SinLabel66.Location = New System.Drawing.Point(5, 152)
        SinLabel66.Name = "SinLabel66"
        SinLabel66.Size = New System.Drawing.Size(100, 16)
        SinLabel66.TabIndex = 183
        SinLabel66.Text = "Travel per click"
        PictureBox15.Image = My.Resources.Resources.anistatic
        PictureBox15.Location = New System.Drawing.Point(438, 248)
        PictureBox15.Name = "PictureBox15"
        PictureBox15.Size = New System.Drawing.Size(30, 30)
        PictureBox15.TabIndex = 183
        PictureBox15.TabStop = False
        SinBETreset.BackColor = System.Drawing.Color.SteelBlue
        SinBETreset.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SinBETreset.ForeColor = System.Drawing.Color.White
        SinBETreset.Location = New System.Drawing.Point(178, 97)
        SinBETreset.Name = "SinBETreset"
        SinBETreset.Size = New System.Drawing.Size(78, 42)
        SinBETreset.TabIndex = 180
        SinBETreset.TabStop = False
        SinBETreset.Text = "Reset"
        SinBETreset.UseVisualStyleBackColor = False
        SinButton34.BackColor = System.Drawing.SystemColors.Control
        SinButton34.BackgroundImage = My.Resources.Resources.downarrow
        SinButton34.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        SinButton34.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        SinButton34.Font = New System.Drawing.Font("Wingdings 3", 21.75!, System.Drawing.FontStyle.Bold)
        SinButton34.ForeColor = System.Drawing.Color.Black
        SinButton34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        SinButton34.Location = New System.Drawing.Point(100, 96)
        SinButton34.Name = "SinButton34"
        SinButton34.Size = New System.Drawing.Size(45, 43)
        SinButton34.TabIndex = 179
        SinButton34.TabStop = False
        SinButton34.UseVisualStyleBackColor = False
        SinmPictureBox8.BackColor = System.Drawing.Color.White
        SinmPictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        SinmPictureBox8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        SinmPictureBox8.Location = New System.Drawing.Point(528, 9)
        SinmPictureBox8.Name = "SinmPictureBox8"
        SinmPictureBox8.Size = New System.Drawing.Size(76, 506)
        SinmPictureBox8.TabIndex = 227
        SinmPictureBox8.TabStop = False
        SinButton35.BackColor = System.Drawing.SystemColors.Control
        SinButton35.BackgroundImage = My.Resources.Resources.uparrow
        SinButton35.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        SinButton35.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        SinButton35.Font = New System.Drawing.Font("Wingdings 3", 21.75!, System.Drawing.FontStyle.Bold)
        SinButton35.ForeColor = System.Drawing.Color.Black
        SinButton35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        SinButton35.Location = New System.Drawing.Point(49, 96)
        SinButton35.Name = "SinButton35"
        SinButton35.Size = New System.Drawing.Size(45, 43)
        SinButton35.TabIndex = 178
        SinButton35.TabStop = False
        SinButton35.UseVisualStyleBackColor = False
        SinLabel85.AutoSize = True
        SinLabel85.BackColor = System.Drawing.Color.Transparent
        SinLabel85.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SinLabel85.ImeMode = System.Windows.Forms.ImeMode.NoControl
        SinLabel85.Location = New System.Drawing.Point(176, 30)
        SinLabel85.Name = "SinLabel85"
        SinLabel85.Size = New System.Drawing.Size(36, 16)
        SinLabel85.TabIndex = 175
        SinLabel85.Text = "turns"
        SinmLabel3.AutoSize = True
        SinmLabel3.BackColor = System.Drawing.Color.Transparent
        SinmLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SinmLabel3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        SinmLabel3.Location = New System.Drawing.Point(407, 153)
        SinmLabel3.Name = "SinmLabel3"
        SinmLabel3.Size = New System.Drawing.Size(30, 16)
        SinmLabel3.TabIndex = 107
        SinmLabel3.Text = "mm"
        SinLabel83.AutoSize = True
        SinLabel83.BackColor = System.Drawing.Color.Transparent
        SinLabel83.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SinLabel83.ImeMode = System.Windows.Forms.ImeMode.NoControl
        SinLabel83.Location = New System.Drawing.Point(426, 30)
        SinLabel83.Name = "SinLabel83"
        SinLabel83.Size = New System.Drawing.Size(30, 16)
        SinLabel83.TabIndex = 174
        SinLabel83.Text = "mm"
        SinmButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        SinmButton1.BackgroundImage = My.Resources.Resources.leftarrow
        SinmButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        SinmButton1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        SinmButton1.Font = New System.Drawing.Font("Wingdings 3", 21.75!, System.Drawing.FontStyle.Bold)
        SinmButton1.ForeColor = System.Drawing.Color.Black
        SinmButton1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        SinmButton1.Location = New System.Drawing.Point(286, 96)
        SinmButton1.Name = "SinmButton1"
        SinmButton1.Size = New System.Drawing.Size(45, 43)
        SinmButton1.TabIndex = 109
        SinmButton1.TabStop = False
        SinmButton1.UseVisualStyleBackColor = False
        SinBETjogpitchfeeder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SinBETjogpitchfeeder.Location = New System.Drawing.Point(354, 150)
        SinBETjogpitchfeeder.Name = "SinBETjogpitchfeeder"
        SinBETjogpitchfeeder.ReadOnly = True
        SinBETjogpitchfeeder.Size = New System.Drawing.Size(53, 22)
        SinBETjogpitchfeeder.TabIndex = 106
        SinBETjogpitchfeeder.TabStop = False
        SinBETjogpitchfeeder.Text = "1.0"
        SinmButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        SinmButton2.BackgroundImage = My.Resources.Resources.rightarrow
        SinmButton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        SinmButton2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        SinmButton2.Font = New System.Drawing.Font("Wingdings 3", 21.75!, System.Drawing.FontStyle.Bold)
        SinmButton2.ForeColor = System.Drawing.Color.Black
        SinmButton2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        SinmButton2.Location = New System.Drawing.Point(337, 96)
        SinmButton2.Name = "SinmButton2"
        SinmButton2.Size = New System.Drawing.Size(45, 43)
        SinmButton2.TabIndex = 110
        SinmButton2.TabStop = False
        SinmButton2.UseVisualStyleBackColor = False
        SinBETRPM.AutoSize = True
        SinBETRPM.BackColor = System.Drawing.Color.Black
        SinBETRPM.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SinBETRPM.ForeColor = System.Drawing.Color.Lime
        SinBETRPM.ImeMode = System.Windows.Forms.ImeMode.NoControl
        SinBETRPM.Location = New System.Drawing.Point(235, 216)
        SinBETRPM.Name = "SinBETRPM"
        SinBETRPM.Size = New System.Drawing.Size(78, 31)
        SinBETRPM.TabIndex = 170
        SinBETRPM.Text = "0000"
        SinLabel80.AutoSize = True
        SinLabel80.BackColor = System.Drawing.Color.Transparent
        SinLabel80.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SinLabel80.Location = New System.Drawing.Point(254, 195)
        SinLabel80.Name = "SinLabel80"
        SinLabel80.Size = New System.Drawing.Size(44, 20)
        SinLabel80.TabIndex = 171
        SinLabel80.Text = "RPM"
        SinmLabel4.AutoSize = True
        SinmLabel4.BackColor = System.Drawing.Color.Transparent
        SinmLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SinmLabel4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        SinmLabel4.Location = New System.Drawing.Point(253, 153)
        SinmLabel4.Name = "SinmLabel4"
        SinmLabel4.Size = New System.Drawing.Size(100, 16)
        SinmLabel4.TabIndex = 108
        SinmLabel4.Text = "Travel per click"
        BETbobbinpos.AutoSize = True
        BETbobbinpos.BackColor = System.Drawing.Color.Black
        BETbobbinpos.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BETbobbinpos.ForeColor = System.Drawing.Color.Lime
        BETbobbinpos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        BETbobbinpos.Location = New System.Drawing.Point(19, 50)
        BETbobbinpos.Name = "BETbobbinpos"
        BETbobbinpos.Size = New System.Drawing.Size(231, 31)
        BETbobbinpos.TabIndex = 168
        BETbobbinpos.Text = "0000000.000000"
        SinSinBETfeederpos.AutoSize = True
        SinSinBETfeederpos.BackColor = System.Drawing.Color.Black
        SinSinBETfeederpos.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SinSinBETfeederpos.ForeColor = System.Drawing.Color.Lime
        SinSinBETfeederpos.ImeMode = System.Windows.Forms.ImeMode.NoControl
        SinSinBETfeederpos.Location = New System.Drawing.Point(257, 50)
        SinSinBETfeederpos.Name = "SinSinBETfeederpos"
        SinSinBETfeederpos.Size = New System.Drawing.Size(199, 31)
        SinSinBETfeederpos.TabIndex = 172
        SinSinBETfeederpos.Text = "0000.0000000"
        SinLabel84.AutoSize = True
        SinLabel84.BackColor = System.Drawing.Color.Transparent
        SinLabel84.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SinLabel84.Location = New System.Drawing.Point(257, 30)
        SinLabel84.Name = "SinLabel84"
        SinLabel84.Size = New System.Drawing.Size(120, 20)
        SinLabel84.TabIndex = 173
        SinLabel84.Text = "Feeder Position"
        SinLabel86.AutoSize = True
        SinLabel86.BackColor = System.Drawing.Color.Transparent
        SinLabel86.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SinLabel86.Location = New System.Drawing.Point(14, 30)
        SinLabel86.Name = "SinLabel86"
        SinLabel86.Size = New System.Drawing.Size(119, 20)
        SinLabel86.TabIndex = 169
        SinLabel86.Text = "Bobbin Position"
        SinLabel82.AutoSize = True
        SinLabel82.BackColor = System.Drawing.Color.Red
        SinLabel82.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SinLabel82.ForeColor = System.Drawing.Color.White
        SinLabel82.ImeMode = System.Windows.Forms.ImeMode.NoControl
        SinLabel82.Location = New System.Drawing.Point(23, 285)
        SinLabel82.Name = "SinLabel82"
        SinLabel82.Size = New System.Drawing.Size(362, 25)
        SinLabel82.TabIndex = 189
        SinLabel82.Text = "Please Press Enter Key After Editing"
        SinLabel82.Visible = False
        comments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        comments.Location = New System.Drawing.Point(17, 285)
        comments.Name = "comments"
        comments.Size = New System.Drawing.Size(451, 22)
        comments.TabIndex = 237
        comments.TabStop = False
        Label128.AutoSize = True
        Label128.BackColor = System.Drawing.Color.Transparent
        Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label128.Location = New System.Drawing.Point(199, 262)
        Label128.Name = "Label128"
        Label128.Size = New System.Drawing.Size(34, 13)
        Label128.TabIndex = 159
        Label128.Text = "Reply"
        ABreply.AutoSize = True
        ABreply.ForeColor = System.Drawing.Color.Red
        ABreply.Location = New System.Drawing.Point(238, 262)
        ABreply.Name = "ABreply"
        ABreply.Size = New System.Drawing.Size(13, 13)
        ABreply.TabIndex = 164
        ABreply.Text = "--"
        Button44.BackColor = System.Drawing.Color.SteelBlue
        Button44.ForeColor = System.Drawing.Color.White
        Button44.Location = New System.Drawing.Point(390, 96)
        Button44.Name = "Button44"
        Button44.Size = New System.Drawing.Size(78, 43)
        Button44.TabIndex = 241
        Button44.TabStop = False
        Button44.Text = "Goto" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Zero"
        Button44.UseVisualStyleBackColor = False
        ExactINFO2.BackColor = System.Drawing.Color.White
        ExactINFO2.Controls.Add(closeextraoptions)
        ExactINFO2.Controls.Add(Label273)
        ExactINFO2.Controls.Add(Label274)
        ExactINFO2.Controls.Add(Label271)
        ExactINFO2.Controls.Add(Label272)
        ExactINFO2.Controls.Add(Label270)
        ExactINFO2.Controls.Add(Label269)
        ExactINFO2.Location = New System.Drawing.Point(549, 14)
        ExactINFO2.Name = "ExactINFO2"
        ExactINFO2.Size = New System.Drawing.Size(317, 318)
        ExactINFO2.TabIndex = 245
        ExactINFO2.TabStop = False
        ExactINFO2.Text = "Extra Options"
        ExactINFO2.Visible = False
        closeextraoptions.ForeColor = System.Drawing.Color.Black
        closeextraoptions.Location = New System.Drawing.Point(222, 281)
        closeextraoptions.Name = "closeextraoptions"
        closeextraoptions.Size = New System.Drawing.Size(67, 27)
        closeextraoptions.TabIndex = 246
        closeextraoptions.TabStop = False
        closeextraoptions.Text = "Close"
        closeextraoptions.UseVisualStyleBackColor = True
        Label273.AutoSize = True
        Label273.ForeColor = System.Drawing.Color.Black
        Label273.Location = New System.Drawing.Point(9, 230)
        Label273.Name = "Label273"
        Label273.Size = New System.Drawing.Size(249, 52)
        Label273.TabIndex = 5
        Label273.Text = "This will look ahead and calculate each movement" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "based on the optimised settings within the software." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This is best for both the Mini Coil Winder and " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "200mm Coil Winder."
        Label274.AutoSize = True
        Label274.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label274.ForeColor = System.Drawing.Color.Black
        Label274.Location = New System.Drawing.Point(9, 213)
        Label274.Name = "Label274"
        Label274.Size = New System.Drawing.Size(147, 13)
        Label274.TabIndex = 4
        Label274.Text = "Constant Velocity Option"
        Label271.AutoSize = True
        Label271.ForeColor = System.Drawing.Color.Black
        Label271.Location = New System.Drawing.Point(9, 142)
        Label271.Name = "Label271"
        Label271.Size = New System.Drawing.Size(242, 39)
        Label271.TabIndex = 3
        Label271.Text = "This will wait for each command to come to a halt " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "before proce" & _
    "ssing the next." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Do not use this option with the Mini Coil Winder."
        Label272.AutoSize = True
        Label272.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label272.ForeColor = System.Drawing.Color.Black
        Label272.Location = New System.Drawing.Point(9, 125)
        Label272.Name = "Label272"
        Label272.Size = New System.Drawing.Size(110, 13)
        Label272.TabIndex = 2
        Label272.Text = "Exact Stop Option"
        Label270.AutoSize = True
        Label270.ForeColor = System.Drawing.Color.Black
        Label270.Location = New System.Drawing.Point(9, 58)
        Label270.Name = "Label270"
        Label270.Size = New System.Drawing.Size(262, 39)
        Label270.TabIndex = 1
        Label270.Text = "Direct Delay will wait for both motors to come to a halt " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "before chan" & _
    "ging direction." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Do not use this option with the Mini Coil Winder."
        Label269.AutoSize = True
        Label269.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label269.ForeColor = System.Drawing.Color.Black
        Label269.Location = New System.Drawing.Point(9, 43)
        Label269.Name = "Label269"
        Label269.Size = New System.Drawing.Size(118, 13)
        Label269.TabIndex = 0
        Label269.Text = "Direct Delay Option"
        Panel1.BackColor = System.Drawing.Color.White
        Panel1.Controls.Add(LinkLabel5)
        Panel1.Controls.Add(Label355)
        Panel1.Controls.Add(LoadSample)
        Panel1.Controls.Add(Label126)
        Panel1.Controls.Add(Button43)
        Panel1.Controls.Add(ABinfo)
        Panel1.Location = New System.Drawing.Point(397, 11)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(462, 315)
        Panel1.TabIndex = 211
        Panel1.Visible = False
        LinkLabel5.AutoSize = True
        LinkLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LinkLabel5.Location = New System.Drawing.Point(170, 269)
        LinkLabel5.Name = "LinkLabel5"
        LinkLabel5.Size = New System.Drawing.Size(277, 18)
        LinkLabel5.TabIndex = 233
        LinkLabel5.TabStop = True
        LinkLabel5.Text = "https://www.windersupport.example/absolute-scripting/"
        Label355.AutoSize = True
        Label355.ForeColor = System.Drawing.Color.Black
        Label355.Location = New System.Drawing.Point(7, 273)
        Label355.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label355.Name = "Label355"
        Label355.Size = New System.Drawing.Size(165, 13)
        Label355.TabIndex = 232
        Label355.Text = "For more information Click on link:"
        Label355.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        LoadSample.ForeColor = System.Drawing.Color.Black
        LoadSample.Location = New System.Drawing.Point(234, 106)
        LoadSample.Name = "LoadSample"
        LoadSample.Size = New System.Drawing.Size(159, 32)
        LoadSample.TabIndex = 231
        LoadSample.TabStop = False
        LoadSample.Text = "Load Sample Script"
        LoadSample.UseVisualStyleBackColor = True
        Label126.AutoSize = True
        Label126.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label126.ForeColor = System.Drawing.Color.Red
        Label126.Location = New System.Drawing.Point(12, 292)
        Label126.Name = "Label126"
        Label126.Size = New System.Drawing.Size(424, 16)
        Label126.TabIndex = 230
        Label126.Text = "Buffer Mode Can only be used with MKII/MKIII ARM Controller"
        Button43.ForeColor = System.Drawing.Color.Black
        Button43.Location = New System.Drawing.Point(373, 15)
        Button43.Name = "Button43"
        Button43.Size = New System.Drawing.Size(67, 37)
        Button43.TabIndex = 229
        Button43.TabStop = False
        Button43.Text = "CLOSE"
        Button43.UseVisualStyleBackColor = True
        ABinfo.AutoSize = True
        ABinfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ABinfo.ForeColor = System.Drawing.Color.Black
        ABinfo.Location = New System.Drawing.Point(3, 10)
        ABinfo.Name = "ABinfo"
        ABinfo.Size = New System.Drawing.Size(424, 256)
        ABinfo.TabIndex = 0
        ABinfo.Text = resources.GetString("ABinfo.Text")
        ScatterPanel2.BackColor = System.Drawing.Color.White
        ScatterPanel2.Controls.Add(SCAT3)
        ScatterPanel2.Controls.Add(SCAT2)
        ScatterPanel2.Controls.Add(SCAT1)
        ScatterPanel2.ForeColor = System.Drawing.Color.Black
        ScatterPanel2.Location = New System.Drawing.Point(4, 3)
        ScatterPanel2.Name = "ScatterPanel2"
        ScatterPanel2.Size = New System.Drawing.Size(884, 527)
        ScatterPanel2.TabIndex = 14
        ScatterPanel2.Visible = False
        SCAT3.BackColor = System.Drawing.Color.White
        SCAT3.Controls.Add(GroupBox40)
        SCAT3.Controls.Add(GroupBox41)
        SCAT3.Controls.Add(Scatcreate)
        SCAT3.Controls.Add(ScatCancel)
        SCAT3.Controls.Add(ScatFinished)
        SCAT3.Controls.Add(SCATRPM)
        SCAT3.Controls.Add(SCATLabel96)
        SCAT3.Controls.Add(SCATscriptlinecount)
        SCAT3.Controls.Add(SCATLabel104)
        SCAT3.Controls.Add(SCATRichTextBox2)
        SCAT3.Controls.Add(SCATRadioButton4)
        SCAT3.Controls.Add(SCATRadioButton3)
        SCAT3.Controls.Add(SCATRadioButton2)
        SCAT3.ForeColor = System.Drawing.Color.Black
        SCAT3.Location = New System.Drawing.Point(11, 354)
        SCAT3.Name = "SCAT3"
        SCAT3.Size = New System.Drawing.Size(862, 165)
        SCAT3.TabIndex = 8
        SCAT3.TabStop = False
        SCAT3.Text = "Script Control"
        GroupBox40.Controls.Add(Label255)
        GroupBox40.Controls.Add(Label256)
        GroupBox40.Controls.Add(SCATstartRPM)
        GroupBox40.Controls.Add(Label257)
        GroupBox40.Controls.Add(Label258)
        GroupBox40.Controls.Add(SCATrampturns)
        GroupBox40.Controls.Add(Label259)
        GroupBox40.Controls.Add(SCATrpmsteps)
        GroupBox40.ForeColor = System.Drawing.Color.Black
        GroupBox40.Location = New System.Drawing.Point(445, 19)
        GroupBox40.Name = "GroupBox40"
        GroupBox40.Size = New System.Drawing.Size(165, 93)
        GroupBox40.TabIndex = 172
        GroupBox40.TabStop = False
        GroupBox40.Text = "Ramping"
        Label255.AutoSize = True
        Label255.Location = New System.Drawing.Point(123, 17)
        Label255.Name = "Label255"
        Label255.Size = New System.Drawing.Size(24, 13)
        Label255.TabIndex = 53
        Label255.Text = "rpm"
        Label256.AutoSize = True
        Label256.Location = New System.Drawing.Point(7, 18)
        Label256.Name = "Label256"
        Label256.Size = New System.Drawing.Size(56, 13)
        Label256.TabIndex = 51
        Label256.Text = "Start RPM"
        SCATstartRPM.BackColor = System.Drawing.Color.PaleGreen
        SCATstartRPM.Location = New System.Drawing.Point(66, 14)
        SCATstartRPM.Name = "SCATstartRPM"
        SCATstartRPM.Size = New System.Drawing.Size(53, 20)
        SCATstartRPM.TabIndex = 52
        SCATstartRPM.Text = "50"
        Label257.AutoSize = True
        Label257.Location = New System.Drawing.Point(123, 44)
        Label257.Name = "Label257"
        Label257.Size = New System.Drawing.Size(30, 13)
        Label257.TabIndex = 25
        Label257.Text = "turns"
        Label258.AutoSize = True
        Label258.Location = New System.Drawing.Point(29, 44)
        Label258.Name = "Label258"
        Label258.Size = New System.Drawing.Size(34, 13)
        Label258.TabIndex = 23
        Label258.Text = "Turns"
        SCATrampturns.BackColor = System.Drawing.Color.PaleGreen
        SCATrampturns.Location = New System.Drawing.Point(67, 39)
        SCATrampturns.Name = "SCATrampturns"
        SCATrampturns.Size = New System.Drawing.Size(53, 20)
        SCATrampturns.TabIndex = 24
        SCATrampturns.Text = "5"
        Label259.AutoSize = True
        Label259.Location = New System.Drawing.Point(29, 68)
        Label259.Name = "Label259"
        Label259.Size = New System.Drawing.Size(34, 13)
        Label259.TabIndex = 19
        Label259.Text = "Steps"
        SCATrpmsteps.BackColor = System.Drawing.Color.PaleGreen
        SCATrpmsteps.Location = New System.Drawing.Point(66, 64)
        SCATrpmsteps.Name = "SCATrpmsteps"
        SCATrpmsteps.Size = New System.Drawing.Size(53, 20)
        SCATrpmsteps.TabIndex = 50
        SCATrpmsteps.Text = "50"
        GroupBox41.Controls.Add(Label260)
        GroupBox41.Controls.Add(Label261)
        GroupBox41.Controls.Add(SCATANATraversemotorresolution)
        GroupBox41.Controls.Add(Label262)
        GroupBox41.Controls.Add(Label263)
        GroupBox41.Controls.Add(SCATANASpindleMotorResolution)
        GroupBox41.ForeColor = System.Drawing.Color.Black
        GroupBox41.Location = New System.Drawing.Point(7, 87)
        GroupBox41.Name = "GroupBox41"
        GroupBox41.Size = New System.Drawing.Size(194, 74)
        GroupBox41.TabIndex = 171
        GroupBox41.TabStop = False
        GroupBox41.Text = "Machine Resolution"
        Label260.AutoSize = True
        Label260.Location = New System.Drawing.Point(148, 23)
        Label260.Name = "Label260"
        Label260.Size = New System.Drawing.Size(25, 13)
        Label260.TabIndex = 22
        Label260.Text = "turn"
        Label261.AutoSize = True
        Label261.Location = New System.Drawing.Point(6, 50)
        Label261.Name = "Label261"
        Label261.Size = New System.Drawing.Size(79, 13)
        Label261.TabIndex = 19
        Label261.Text = "Traverse Motor"
        SCATANATraversemotorresolution.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        SCATANATraversemotorresolution.Enabled = False
        SCATANATraversemotorresolution.Location = New System.Drawing.Point(89, 43)
        SCATANATraversemotorresolution.Name = "SCATANATraversemotorresolution"
        SCATANATraversemotorresolution.Size = New System.Drawing.Size(53, 20)
        SCATANATraversemotorresolution.TabIndex = 20
        SCATANATraversemotorresolution.Text = "0"
        Label262.AutoSize = True
        Label262.Location = New System.Drawing.Point(145, 50)
        Label262.Name = "Label262"
        Label262.Size = New System.Drawing.Size(23, 13)
        Label262.TabIndex = 21
        Label262.Text = "mm"
        Label263.AutoSize = True
        Label263.Location = New System.Drawing.Point(6, 23)
        Label263.Name = "Label263"
        Label263.Size = New System.Drawing.Size(72, 13)
        Label263.TabIndex = 16
        Label263.Text = "Spindle Motor"
        SCATANASpindleMotorResolution.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        SCATANASpindleMotorResolution.Enabled = False
        SCATANASpindleMotorResolution.Location = New System.Drawing.Point(89, 16)
        SCATANASpindleMotorResolution.Name = "SCATANASpindleMotorResolution"
        SCATANASpindleMotorResolution.Size = New System.Drawing.Size(53, 20)
        SCATANASpindleMotorResolution.TabIndex = 17
        SCATANASpindleMotorResolution.Text = "0"
        Scatcreate.BackColor = System.Drawing.Color.LightSkyBlue
        Scatcreate.ForeColor = System.Drawing.Color.Black
        Scatcreate.Location = New System.Drawing.Point(655, 43)
        Scatcreate.Name = "Scatcreate"
        Scatcreate.Size = New System.Drawing.Size(179, 33)
        Scatcreate.TabIndex = 170
        Scatcreate.Text = "Create Script"
        Scatcreate.UseVisualStyleBackColor = False
        ScatCancel.BackColor = System.Drawing.Color.Red
        ScatCancel.ForeColor = System.Drawing.Color.Black
        ScatCancel.Location = New System.Drawing.Point(657, 83)
        ScatCancel.Name = "ScatCancel"
        ScatCancel.Size = New System.Drawing.Size(86, 34)
        ScatCancel.TabIndex = 169
        ScatCancel.Text = "Cancel"
        ScatCancel.UseVisualStyleBackColor = False
        ScatFinished.BackColor = System.Drawing.Color.LawnGreen
        ScatFinished.ForeColor = System.Drawing.Color.Black
        ScatFinished.Location = New System.Drawing.Point(748, 82)
        ScatFinished.Name = "ScatFinished"
        ScatFinished.Size = New System.Drawing.Size(86, 34)
        ScatFinished.TabIndex = 168
        ScatFinished.Text = "Finished"
        ScatFinished.UseVisualStyleBackColor = False
        SCATRPM.BackColor = System.Drawing.Color.PaleGreen
        SCATRPM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SCATRPM.Location = New System.Drawing.Point(521, 120)
        SCATRPM.Name = "SCATRPM"
        SCATRPM.Size = New System.Drawing.Size(52, 26)
        SCATRPM.TabIndex = 167
        SCATRPM.Text = "500"
        SCATLabel96.AutoSize = True
        SCATLabel96.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SCATLabel96.Location = New System.Drawing.Point(453, 127)
        SCATLabel96.Name = "SCATLabel96"
        SCATLabel96.Size = New System.Drawing.Size(56, 20)
        SCATLabel96.TabIndex = 166
        SCATLabel96.Text = "Speed"
        SCATscriptlinecount.AutoSize = True
        SCATscriptlinecount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        SCATscriptlinecount.Location = New System.Drawing.Point(358, 145)
        SCATscriptlinecount.Name = "SCATscriptlinecount"
        SCATscriptlinecount.Size = New System.Drawing.Size(13, 13)
        SCATscriptlinecount.TabIndex = 6
        SCATscriptlinecount.Text = "0"
        SCATLabel104.AutoSize = True
        SCATLabel104.Location = New System.Drawing.Point(249, 145)
        SCATLabel104.Name = "SCATLabel104"
        SCATLabel104.Size = New System.Drawing.Size(102, 13)
        SCATLabel104.TabIndex = 5
        SCATLabel104.Text = "Script Lines Created"
        SCATRichTextBox2.Location = New System.Drawing.Point(233, 18)
        SCATRichTextBox2.Name = "SCATRichTextBox2"
        SCATRichTextBox2.Size = New System.Drawing.Size(162, 122)
        SCATRichTextBox2.TabIndex = 3
        SCATRichTextBox2.Text = ""
        SCATRadioButton4.AutoSize = True
        SCATRadioButton4.Location = New System.Drawing.Point(6, 61)
        SCATRadioButton4.Name = "SCATRadioButton4"
        SCATRadioButton4.Size = New System.Drawing.Size(218, 17)
        SCATRadioButton4.TabIndex = 2
        SCATRadioButton4.Text = "Create new Random Layer for each layer"
        SCATRadioButton4.UseVisualStyleBackColor = True
        SCATRadioButton3.AutoSize = True
        SCATRadioButton3.Checked = True
        SCATRadioButton3.Location = New System.Drawing.Point(6, 38)
        SCATRadioButton3.Name = "SCATRadioButton3"
        SCATRadioButton3.Size = New System.Drawing.Size(211, 17)
        SCATRadioButton3.TabIndex = 1
        SCATRadioButton3.TabStop = True
        SCATRadioButton3.Text = "Use same Random Layer for each layer"
        SCATRadioButton3.UseVisualStyleBackColor = True
        SCATRadioButton2.AutoSize = True
        SCATRadioButton2.Location = New System.Drawing.Point(6, 15)
        SCATRadioButton2.Name = "SCATRadioButton2"
        SCATRadioButton2.Size = New System.Drawing.Size(176, 17)
        SCATRadioButton2.TabIndex = 0
        SCATRadioButton2.Text = "Use Normal Layer for each layer"
        SCATRadioButton2.UseVisualStyleBackColor = True
        SCAT2.BackColor = System.Drawing.Color.White
        SCAT2.Controls.Add(SCATallowduplicates)
        SCAT2.Controls.Add(SCATLabel125)
        SCAT2.Controls.Add(SCATLabel126)
        SCAT2.Controls.Add(SCATDataGridView2)
        SCAT2.Controls.Add(SCATDataGridView1)
        SCAT2.ForeColor = System.Drawing.Color.Black
        SCAT2.Location = New System.Drawing.Point(8, 164)
        SCAT2.Name = "SCAT2"
        SCAT2.Size = New System.Drawing.Size(862, 187)
        SCAT2.TabIndex = 7
        SCAT2.TabStop = False
        SCAT2.Text = "Layer calculations"
        SCATallowduplicates.AutoSize = True
        SCATallowduplicates.Location = New System.Drawing.Point(374, 13)
        SCATallowduplicates.Name = "SCATallowduplicates"
        SCATallowduplicates.Size = New System.Drawing.Size(104, 17)
        SCATallowduplicates.TabIndex = 4
        SCATallowduplicates.Text = "Allow Duplicates"
        SCATallowduplicates.UseVisualStyleBackColor = True
        SCATLabel125.AutoSize = True
        SCATLabel125.Location = New System.Drawing.Point(568, 13)
        SCATLabel125.Name = "SCATLabel125"
        SCATLabel125.Size = New System.Drawing.Size(105, 13)
        SCATLabel125.TabIndex = 3
        SCATLabel125.Text = "Random Layer Order"
        SCATLabel126.AutoSize = True
        SCATLabel126.Location = New System.Drawing.Point(173, 13)
        SCATLabel126.Name = "SCATLabel126"
        SCATLabel126.Size = New System.Drawing.Size(98, 13)
        SCATLabel126.TabIndex = 2
        SCATLabel126.Text = "Normal Layer Order"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        SCATDataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        SCATDataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        SCATDataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.Bobbinw, Me.DataGridViewTextBoxColumn3})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        SCATDataGridView2.DefaultCellStyle = DataGridViewCellStyle2
        SCATDataGridView2.Location = New System.Drawing.Point(433, 32)
        SCATDataGridView2.Name = "SCATDataGridView2"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        SCATDataGridView2.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        SCATDataGridView2.Size = New System.Drawing.Size(354, 135)
        SCATDataGridView2.TabIndex = 1
        DataGridViewTextBoxColumn2.HeaderText = "Number"
        DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Bobbinw.HeaderText = "Bobbin Wind"
        Bobbinw.Name = "Bobbinw"
        DataGridViewTextBoxColumn3.HeaderText = "Feeder Position"
        DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        SCATDataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        SCATDataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        SCATDataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Number, Me.Winding, Me.Feeder})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        SCATDataGridView1.DefaultCellStyle = DataGridViewCellStyle5
        SCATDataGridView1.Location = New System.Drawing.Point(51, 32)
        SCATDataGridView1.Name = "SCATDataGridView1"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        SCATDataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        SCATDataGridView1.Size = New System.Drawing.Size(354, 135)
        SCATDataGridView1.TabIndex = 0
        Number.HeaderText = "Number"
        Number.Name = "Number"
        Winding.HeaderText = "Bobbin Wind"
        Winding.Name = "Winding"
        Feeder.HeaderText = "Feeder Position"
        Feeder.Name = "Feeder"
        SCAT1.BackColor = System.Drawing.Color.White
        SCAT1.Controls.Add(Label264)
        SCAT1.Controls.Add(ScatPictureBox1)
        SCAT1.Controls.Add(SCATButton50)
        SCAT1.Controls.Add(SCATcalculatedlayers)
        SCAT1.Controls.Add(SCATlayers)
        SCAT1.Controls.Add(SCATLabel129)
        SCAT1.Controls.Add(SCATcalculatedheight)
        SCAT1.Controls.Add(SCATLabel130)
        SCAT1.Controls.Add(SCATwindsperlayer)
        SCAT1.Controls.Add(SCATwindings)
        SCAT1.Controls.Add(SCATLabel131)
        SCAT1.Controls.Add(SCATButton51)
        SCAT1.Controls.Add(SCATLabel132)
        SCAT1.Controls.Add(SCATButton52)
        SCAT1.Controls.Add(SCATwiresize)
        SCAT1.Controls.Add(Label254)
        SCAT1.Controls.Add(SCATpickupheight)
        SCAT1.Controls.Add(SCATLabel134)
        SCAT1.ForeColor = System.Drawing.Color.Black
        SCAT1.Location = New System.Drawing.Point(11, 8)
        SCAT1.Name = "SCAT1"
        SCAT1.Size = New System.Drawing.Size(862, 146)
        SCAT1.TabIndex = 6
        SCAT1.TabStop = False
        SCAT1.Text = "Pickup details"
        Label264.AutoSize = True
        Label264.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label264.ForeColor = System.Drawing.Color.Red
        Label264.Location = New System.Drawing.Point(187, 10)
        Label264.Name = "Label264"
        Label264.Size = New System.Drawing.Size(451, 18)
        Label264.TabIndex = 5
        Label264.Text = "Very early BETA test for creating Scatter Winding for Guitar Pickups"
        ScatPictureBox1.Image = My.Resources.Resources.gettestrlargespinnerorange
        ScatPictureBox1.Location = New System.Drawing.Point(713, 10)
        ScatPictureBox1.Name = "ScatPictureBox1"
        ScatPictureBox1.Size = New System.Drawing.Size(134, 133)
        ScatPictureBox1.TabIndex = 237
        ScatPictureBox1.TabStop = False
        ScatPictureBox1.Visible = False
        SCATButton50.BackColor = System.Drawing.Color.LawnGreen
        SCATButton50.Location = New System.Drawing.Point(298, 98)
        SCATButton50.Name = "SCATButton50"
        SCATButton50.Size = New System.Drawing.Size(154, 42)
        SCATButton50.TabIndex = 180
        SCATButton50.Text = "Calculate Layers"
        SCATButton50.UseVisualStyleBackColor = False
        SCATcalculatedlayers.AutoSize = True
        SCATcalculatedlayers.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        SCATcalculatedlayers.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SCATcalculatedlayers.Location = New System.Drawing.Point(627, 100)
        SCATcalculatedlayers.Name = "SCATcalculatedlayers"
        SCATcalculatedlayers.Size = New System.Drawing.Size(49, 20)
        SCATcalculatedlayers.TabIndex = 179
        SCATcalculatedlayers.Text = "19.23"
        SCATlayers.AutoSize = True
        SCATlayers.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SCATlayers.Location = New System.Drawing.Point(477, 100)
        SCATlayers.Name = "SCATlayers"
        SCATlayers.Size = New System.Drawing.Size(135, 20)
        SCATlayers.TabIndex = 178
        SCATlayers.Text = "Calculated Layers"
        SCATLabel129.AutoSize = True
        SCATLabel129.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SCATLabel129.Location = New System.Drawing.Point(409, 40)
        SCATLabel129.Name = "SCATLabel129"
        SCATLabel129.Size = New System.Drawing.Size(203, 20)
        SCATLabel129.TabIndex = 176
        SCATLabel129.Text = "Calculated Winds Per Layer"
        SCATcalculatedheight.AutoSize = True
        SCATcalculatedheight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        SCATcalculatedheight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SCATcalculatedheight.Location = New System.Drawing.Point(627, 70)
        SCATcalculatedheight.Name = "SCATcalculatedheight"
    End Sub

End Class
End Namespace
