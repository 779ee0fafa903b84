Namespace RENLEVIK
Partial Class frmUSB
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeRemoteFirmwareAndDebug()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmUSB))
        OrthWireSize.TabIndex = 5
        OrthWireSize.Text = "0.25"
        '
        'Label322
        '
        Label322.AutoSize = True
        Label322.BackColor = System.Drawing.Color.White
        Label322.ForeColor = System.Drawing.Color.Black
        Label322.Location = New System.Drawing.Point(478, 90)
        Label322.Name = "Label322"
        Label322.Size = New System.Drawing.Size(67, 13)
        Label322.TabIndex = 4
        Label322.Text = "Wire Size (d)"
        '
        'Label320
        '
        Label320.AutoSize = True
        Label320.BackColor = System.Drawing.Color.White
        Label320.ForeColor = System.Drawing.Color.Black
        Label320.Location = New System.Drawing.Point(609, 68)
        Label320.Name = "Label320"
        Label320.Size = New System.Drawing.Size(23, 13)
        Label320.TabIndex = 3
        Label320.Text = "mm"
        '
        'OrthBobbinWidth
        '
        OrthBobbinWidth.BackColor = System.Drawing.Color.PaleGreen
        OrthBobbinWidth.Location = New System.Drawing.Point(547, 61)
        OrthBobbinWidth.Name = "OrthBobbinWidth"
        OrthBobbinWidth.Size = New System.Drawing.Size(56, 20)
        OrthBobbinWidth.TabIndex = 2
        OrthBobbinWidth.Text = "20"
        '
        'Label319
        '
        Label319.AutoSize = True
        Label319.BackColor = System.Drawing.Color.White
        Label319.ForeColor = System.Drawing.Color.Black
        Label319.Location = New System.Drawing.Point(460, 64)
        Label319.Name = "Label319"
        Label319.Size = New System.Drawing.Size(86, 13)
        Label319.TabIndex = 1
        Label319.Text = "Bobbin Width (n)"
        '
        'PictureBox3
        '
        PictureBox3.BackColor = System.Drawing.Color.Transparent
        PictureBox3.Image = My.Resources.Resources.smallORTHOCYCLIC_METHOD2
        PictureBox3.Location = New System.Drawing.Point(14, 19)
        PictureBox3.Name = "PictureBox3"
        PictureBox3.Size = New System.Drawing.Size(437, 463)
        PictureBox3.TabIndex = 0
        PictureBox3.TabStop = False
        '
        'TabPage4
        '
        TabPage4.BackColor = System.Drawing.Color.White
        TabPage4.Controls.Add(LinkLabel3)
        TabPage4.Controls.Add(TextBox3)
        TabPage4.Controls.Add(firmwareout)
        TabPage4.Controls.Add(GroupBox44)
        TabPage4.Controls.Add(CommsGroupBox)
        TabPage4.Controls.Add(Label345)
        TabPage4.ForeColor = System.Drawing.Color.Black
        TabPage4.Location = New System.Drawing.Point(4, 22)
        TabPage4.Name = "TabPage4"
        TabPage4.Padding = New System.Windows.Forms.Padding(3)
        TabPage4.Size = New System.Drawing.Size(1405, 544)
        TabPage4.TabIndex = 13
        TabPage4.Text = "Remote"
        '
        'LinkLabel3
        '
        LinkLabel3.AutoSize = True
        LinkLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LinkLabel3.Location = New System.Drawing.Point(14, 499)
        LinkLabel3.Name = "LinkLabel3"
        LinkLabel3.Size = New System.Drawing.Size(389, 18)
        LinkLabel3.TabIndex = 84
        LinkLabel3.TabStop = True
        LinkLabel3.Text = "https://www.winder-vendor.example/remote-control-feature-of-software/"
        '
        'TextBox3
        '
        TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox3.Location = New System.Drawing.Point(4, 474)
        TextBox3.Name = "TextBox3"
        TextBox3.Size = New System.Drawing.Size(716, 22)
        TextBox3.TabIndex = 83
        TextBox3.Text = "For More Information and examples check out the FAQ titled INSTRUCTIONS FOR REMOTE" & _
            " FEATURE on our website."
        '
        'firmwareout
        '
        firmwareout.AutoSize = True
        firmwareout.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        firmwareout.ForeColor = System.Drawing.Color.Red
        firmwareout.Location = New System.Drawing.Point(260, 24)
        firmwareout.Name = "firmwareout"
        firmwareout.Size = New System.Drawing.Size(373, 24)
        firmwareout.TabIndex = 82
        firmwareout.Text = "This feature is just for testing at the moment."
        '
        'GroupBox44
        '
        GroupBox44.BackColor = System.Drawing.Color.White
        GroupBox44.Controls.Add(answerback)
        GroupBox44.Location = New System.Drawing.Point(443, 48)
        GroupBox44.Name = "GroupBox44"
        GroupBox44.Size = New System.Drawing.Size(377, 140)
        GroupBox44.TabIndex = 54
        GroupBox44.TabStop = False
        GroupBox44.Text = "Received Data"
        '
        'answerback
        '
        answerback.Location = New System.Drawing.Point(6, 33)
        answerback.Name = "answerback"
        answerback.Size = New System.Drawing.Size(342, 20)
        answerback.TabIndex = 1
        answerback.TabStop = False
        '
        'CommsGroupBox
        '
        CommsGroupBox.BackColor = System.Drawing.Color.MintCream
        CommsGroupBox.Controls.Add(Label346)
        CommsGroupBox.Controls.Add(CmbPort)
        CommsGroupBox.Controls.Add(Label344)
        CommsGroupBox.Controls.Add(BtnConnect)
        CommsGroupBox.Controls.Add(BtnDisconnect)
        CommsGroupBox.Location = New System.Drawing.Point(215, 48)
        CommsGroupBox.Name = "CommsGroupBox"
        CommsGroupBox.Size = New System.Drawing.Size(204, 140)
        CommsGroupBox.TabIndex = 7
        CommsGroupBox.TabStop = False
        CommsGroupBox.Text = "Communications Setup"
        '
        'Label346
        '
        Label346.AutoSize = True
        Label346.Location = New System.Drawing.Point(46, 112)
        Label346.Name = "Label346"
        Label346.Size = New System.Drawing.Size(97, 13)
        Label346.TabIndex = 83
        Label346.Text = "Baud 115200, 8N1"
        '
        'CmbPort
        '
        CmbPort.FormattingEnabled = True
        CmbPort.Location = New System.Drawing.Point(67, 21)
        CmbPort.Name = "CmbPort"
        CmbPort.Size = New System.Drawing.Size(98, 21)
        CmbPort.TabIndex = 15
        '
        'Label344
        '
        Label344.AutoSize = True
        Label344.Location = New System.Drawing.Point(5, 24)
        Label344.Name = "Label344"
        Label344.Size = New System.Drawing.Size(58, 13)
        Label344.TabIndex = 0
        Label344.Text = "Comm Port"
        '
        'BtnConnect
        '
        BtnConnect.BackColor = System.Drawing.Color.LawnGreen
        BtnConnect.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        BtnConnect.Location = New System.Drawing.Point(21, 73)
        BtnConnect.Name = "BtnConnect"
        BtnConnect.Size = New System.Drawing.Size(69, 27)
        BtnConnect.TabIndex = 16
        BtnConnect.Text = "Connect"
        BtnConnect.UseVisualStyleBackColor = False
        '
        'BtnDisconnect
        '
        BtnDisconnect.BackColor = System.Drawing.Color.Red
        BtnDisconnect.Enabled = False
        BtnDisconnect.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        BtnDisconnect.Location = New System.Drawing.Point(111, 73)
        BtnDisconnect.Name = "BtnDisconnect"
        BtnDisconnect.Size = New System.Drawing.Size(69, 27)
        BtnDisconnect.TabIndex = 17
        BtnDisconnect.Text = "Disconnect"
        BtnDisconnect.UseVisualStyleBackColor = False
        '
        'Label345
        '
        Label345.AutoSize = True
        Label345.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label345.ForeColor = System.Drawing.Color.Black
        Label345.Location = New System.Drawing.Point(5, 193)
        Label345.Name = "Label345"
        Label345.Size = New System.Drawing.Size(892, 264)
        Label345.TabIndex = 81
        Label345.Text = resources.GetString("Label345.Text")
        '
        'FirmwareUpdate
        '
        FirmwareUpdate.BackColor = System.Drawing.Color.White
        FirmwareUpdate.Controls.Add(DFUgb1)
        FirmwareUpdate.Controls.Add(DFUgb2)
        FirmwareUpdate.Controls.Add(DFUgb3)
        FirmwareUpdate.ForeColor = System.Drawing.Color.Black
        FirmwareUpdate.Location = New System.Drawing.Point(4, 22)
        FirmwareUpdate.Name = "FirmwareUpdate"
        FirmwareUpdate.Size = New System.Drawing.Size(1405, 544)
        FirmwareUpdate.TabIndex = 15
        FirmwareUpdate.Text = "Firmware Update"
        '
        'DFUgb1
        '
        DFUgb1.Controls.Add(DFUloadBut)
        DFUgb1.Controls.Add(DFUfileBox)
        DFUgb1.Controls.Add(DFUlabel1)
        DFUgb1.Location = New System.Drawing.Point(15, 28)
        DFUgb1.Margin = New System.Windows.Forms.Padding(2)
        DFUgb1.Name = "DFUgb1"
        DFUgb1.Padding = New System.Windows.Forms.Padding(2)
        DFUgb1.Size = New System.Drawing.Size(272, 99)
        DFUgb1.TabIndex = 22
        DFUgb1.TabStop = False
        DFUgb1.Text = "Load"
        '
        'DFUloadBut
        '
        DFUloadBut.BackColor = System.Drawing.Color.SteelBlue
        DFUloadBut.ForeColor = System.Drawing.Color.White
        DFUloadBut.Location = New System.Drawing.Point(4, 54)
        DFUloadBut.Margin = New System.Windows.Forms.Padding(2)
        DFUloadBut.Name = "DFUloadBut"
        DFUloadBut.Size = New System.Drawing.Size(263, 41)
        DFUloadBut.TabIndex = 11
        DFUloadBut.Text = "Load DFU File"
        DFUloadBut.UseVisualStyleBackColor = False
        '
        'DFUfileBox
        '
        DFUfileBox.Location = New System.Drawing.Point(54, 25)
        DFUfileBox.Margin = New System.Windows.Forms.Padding(2)
        DFUfileBox.Name = "DFUfileBox"
        DFUfileBox.ReadOnly = True
        DFUfileBox.Size = New System.Drawing.Size(215, 20)
        DFUfileBox.TabIndex = 13
        '
        'DFUlabel1
        '
        DFUlabel1.AutoSize = True
        DFUlabel1.Location = New System.Drawing.Point(23, 28)
        DFUlabel1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        DFUlabel1.Name = "DFUlabel1"
        DFUlabel1.Size = New System.Drawing.Size(26, 13)
        DFUlabel1.TabIndex = 12
        DFUlabel1.Text = "File:"
        '
        'DFUgb2
        '
        DFUgb2.Controls.Add(DFUlog)
        DFUgb2.Controls.Add(DFUupdateBut)
        DFUgb2.Controls.Add(DFUlabel3)
        DFUgb2.Controls.Add(DFUstatusBox)
        DFUgb2.Controls.Add(DFUlabel4)
        DFUgb2.Controls.Add(DFUprogressBar)
        DFUgb2.Controls.Add(DFUlabel2)
        DFUgb2.Controls.Add(DFUdurationBox)
        DFUgb2.Location = New System.Drawing.Point(15, 132)
        DFUgb2.Margin = New System.Windows.Forms.Padding(2)
        DFUgb2.Name = "DFUgb2"
        DFUgb2.Padding = New System.Windows.Forms.Padding(2)
        DFUgb2.Size = New System.Drawing.Size(272, 374)
        DFUgb2.TabIndex = 21
        DFUgb2.TabStop = False
        DFUgb2.Text = "Update"
        '
        'DFUlog
        '
        DFUlog.Location = New System.Drawing.Point(4, 158)
        DFUlog.Margin = New System.Windows.Forms.Padding(2)
        DFUlog.Multiline = True
        DFUlog.Name = "DFUlog"
        DFUlog.ReadOnly = True
        DFUlog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        DFUlog.Size = New System.Drawing.Size(257, 204)
        DFUlog.TabIndex = 3
        '
        'DFUupdateBut
        '
        DFUupdateBut.BackColor = System.Drawing.Color.SteelBlue
        DFUupdateBut.Enabled = False
        DFUupdateBut.ForeColor = System.Drawing.Color.White
        DFUupdateBut.Location = New System.Drawing.Point(4, 97)
        DFUupdateBut.Margin = New System.Windows.Forms.Padding(2)
        DFUupdateBut.Name = "DFUupdateBut"
        DFUupdateBut.Size = New System.Drawing.Size(263, 37)
        DFUupdateBut.TabIndex = 0
        DFUupdateBut.Text = "Update Firmware"
        DFUupdateBut.UseVisualStyleBackColor = False
        '
        'DFUlabel3
        '
        DFUlabel3.AutoSize = True
        DFUlabel3.Location = New System.Drawing.Point(4, 46)
        DFUlabel3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        DFUlabel3.Name = "DFUlabel3"
        DFUlabel3.Size = New System.Drawing.Size(50, 13)
        DFUlabel3.TabIndex = 9
        DFUlabel3.Text = "Duration:"
        '
        'DFUstatusBox
        '
        DFUstatusBox.Location = New System.Drawing.Point(54, 22)
        DFUstatusBox.Margin = New System.Windows.Forms.Padding(2)
        DFUstatusBox.Name = "DFUstatusBox"
        DFUstatusBox.ReadOnly = True
        DFUstatusBox.Size = New System.Drawing.Size(215, 20)
        DFUstatusBox.TabIndex = 10
        '
        'DFUlabel4
        '
        DFUlabel4.AutoSize = True
        DFUlabel4.Location = New System.Drawing.Point(4, 137)
        DFUlabel4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        DFUlabel4.Name = "DFUlabel4"
        DFUlabel4.Size = New System.Drawing.Size(28, 13)
        DFUlabel4.TabIndex = 9
        DFUlabel4.Text = "Log:"
        '
        'DFUprogressBar
        '
        DFUprogressBar.Location = New System.Drawing.Point(4, 67)
        DFUprogressBar.Margin = New System.Windows.Forms.Padding(2)
        DFUprogressBar.Name = "DFUprogressBar"
        DFUprogressBar.Size = New System.Drawing.Size(262, 19)
        DFUprogressBar.TabIndex = 2
        '
        'DFUlabel2
        '
        DFUlabel2.AutoSize = True
        DFUlabel2.Location = New System.Drawing.Point(14, 24)
        DFUlabel2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        DFUlabel2.Name = "DFUlabel2"
        DFUlabel2.Size = New System.Drawing.Size(40, 13)
        DFUlabel2.TabIndex = 9
        DFUlabel2.Text = "Status:"
        '
        'DFUdurationBox
        '
        DFUdurationBox.Location = New System.Drawing.Point(54, 44)
        DFUdurationBox.Margin = New System.Windows.Forms.Padding(2)
        DFUdurationBox.Name = "DFUdurationBox"
        DFUdurationBox.ReadOnly = True
        DFUdurationBox.Size = New System.Drawing.Size(215, 20)
        DFUdurationBox.TabIndex = 10
        '
        'DFUgb3
        '
        DFUgb3.Controls.Add(DFUdriversBut)
        DFUgb3.Controls.Add(Label357)
        DFUgb3.Controls.Add(Label358)
        DFUgb3.Controls.Add(Label359)
        DFUgb3.Controls.Add(Label360)
        DFUgb3.Controls.Add(Label361)
        DFUgb3.Controls.Add(Label362)
        DFUgb3.Controls.Add(Label379)
        DFUgb3.Controls.Add(Label380)
        DFUgb3.Controls.Add(Label381)
        DFUgb3.Controls.Add(Label382)
        DFUgb3.Controls.Add(Label383)
        DFUgb3.Controls.Add(Label384)
        DFUgb3.Controls.Add(Label385)
        DFUgb3.Controls.Add(DFUlink1)
        DFUgb3.Controls.Add(Label386)
        DFUgb3.Controls.Add(Label387)
        DFUgb3.Controls.Add(Label388)
        DFUgb3.Controls.Add(Label389)
        DFUgb3.Location = New System.Drawing.Point(292, 28)
        DFUgb3.Margin = New System.Windows.Forms.Padding(2)
        DFUgb3.Name = "DFUgb3"
        DFUgb3.Padding = New System.Windows.Forms.Padding(2)
        DFUgb3.Size = New System.Drawing.Size(598, 478)
        DFUgb3.TabIndex = 20
        DFUgb3.TabStop = False
        DFUgb3.Text = "Information"
        '
        'DFUdriversBut
        '
        DFUdriversBut.BackColor = System.Drawing.Color.SteelBlue
        DFUdriversBut.ForeColor = System.Drawing.Color.White
        DFUdriversBut.Location = New System.Drawing.Point(16, 155)
        DFUdriversBut.Margin = New System.Windows.Forms.Padding(2)
        DFUdriversBut.Name = "DFUdriversBut"
        DFUdriversBut.Size = New System.Drawing.Size(103, 27)
        DFUdriversBut.TabIndex = 4
        DFUdriversBut.Text = "Install DFU Drivers"
        DFUdriversBut.UseVisualStyleBackColor = False
        '
        'Label357
        '
        Label357.AutoSize = True
        Label357.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Label357.Location = New System.Drawing.Point(14, 410)
        Label357.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label357.Name = "Label357"
        Label357.Size = New System.Drawing.Size(42, 15)
        Label357.TabIndex = 3
        Label357.Text = "Step 7"
        '
        'Label358
        '
        Label358.AutoSize = True
        Label358.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Label358.Location = New System.Drawing.Point(14, 366)
        Label358.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label358.Name = "Label358"
        Label358.Size = New System.Drawing.Size(42, 15)
        Label358.TabIndex = 3
        Label358.Text = "Step 6"
        '
        'Label359
        '
        Label359.AutoSize = True
        Label359.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Label359.Location = New System.Drawing.Point(14, 312)
        Label359.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label359.Name = "Label359"
        Label359.Size = New System.Drawing.Size(42, 15)
        Label359.TabIndex = 3
        Label359.Text = "Step 5"
        '
        'Label360
        '
        Label360.AutoSize = True
        Label360.Location = New System.Drawing.Point(14, 442)
        Label360.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label360.Name = "Label360"
        Label360.Size = New System.Drawing.Size(571, 13)
        Label360.TabIndex = 1
        Label360.Text = "Go to the Settings tab and click the Firmware button at the bottom left to ensure" & _
            " you have installed the correct Firmware."
        '
        'Label361
        '
        Label361.AutoSize = True
        Label361.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Label361.Location = New System.Drawing.Point(14, 268)
        Label361.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label361.Name = "Label361"
        Label361.Size = New System.Drawing.Size(42, 15)
        Label361.TabIndex = 3
        Label361.Text = "Step 4"
        '
        'Label362
        '
        Label362.AutoSize = True
        Label362.Location = New System.Drawing.Point(14, 427)
        Label362.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label362.Name = "Label362"
        Label362.Size = New System.Drawing.Size(221, 13)
        Label362.TabIndex = 1
        Label362.Text = "Plug in the USB and turn the power on again."
        '
        'Label379
        '
        Label379.AutoSize = True
        Label379.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Label379.Location = New System.Drawing.Point(14, 223)
        Label379.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label379.Name = "Label379"
        Label379.Size = New System.Drawing.Size(42, 15)
        Label379.TabIndex = 3
        Label379.Text = "Step 3"
        '
        'Label380
        '
        Label380.AutoSize = True
        Label380.Location = New System.Drawing.Point(14, 384)
        Label380.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label380.Name = "Label380"
        Label380.Size = New System.Drawing.Size(487, 13)
        Label380.TabIndex = 1
        Label380.Text = "Unplug the USB cable, turn the power off and then set the switch on your controll" & _
            "er to Running Mode."
        '
        'Label381
        '
        Label381.AutoSize = True
        Label381.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Label381.Location = New System.Drawing.Point(14, 184)
        Label381.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label381.Name = "Label381"
        Label381.Size = New System.Drawing.Size(42, 15)
        Label381.TabIndex = 3
        Label381.Text = "Step 2"
        '
        'Label382
        '
        Label382.AutoSize = True
        Label382.Location = New System.Drawing.Point(14, 330)
        Label382.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label382.Name = "Label382"
        Label382.Size = New System.Drawing.Size(429, 26)
        Label382.TabIndex = 1
        Label382.Text = "Click Update Firmware and do not unplug or turn off the power during the update p" & _
            "rocess." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A prompt will appear to let you know when the Firmware has been su" & _
            "ccesfully updated." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label383
        '
        Label383.AutoSize = True
        Label383.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!)
        Label383.Location = New System.Drawing.Point(14, 109)
        Label383.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label383.Name = "Label383"
        Label383.Size = New System.Drawing.Size(42, 15)
        Label383.TabIndex = 3
        Label383.Text = "Step 1"
        '
        'Label384
        '
        Label384.AutoSize = True
        Label384.Location = New System.Drawing.Point(14, 286)
        Label384.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label384.Name = "Label384"
        Label384.Size = New System.Drawing.Size(285, 13)
        Label384.TabIndex = 1
        Label384.Text = "Open the DFU file via the Load DFU File Button on the left."
        '
        'Label385
        '
        Label385.AutoSize = True
        Label385.Location = New System.Drawing.Point(14, 240)
        Label385.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label385.Name = "Label385"
        Label385.Size = New System.Drawing.Size(221, 13)
        Label385.TabIndex = 1
        Label385.Text = "Plug in the USB cable and turn the power on."
        '
        'DFUlink1
        '
        DFUlink1.AutoSize = True
        DFUlink1.Location = New System.Drawing.Point(14, 82)
        DFUlink1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        DFUlink1.Name = "DFUlink1"
        DFUlink1.Size = New System.Drawing.Size(257, 13)
        DFUlink1.TabIndex = 2
        DFUlink1.TabStop = True
        DFUlink1.Text = "https://www.winder-vendor.example/download/200-6-firmware-2/"
        '
        'Label386
        '
        Label386.AutoSize = True
        Label386.Location = New System.Drawing.Point(14, 202)
        Label386.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label386.Name = "Label386"
        Label386.Size = New System.Drawing.Size(530, 13)
        Label386.TabIndex = 1
        Label386.Text = "Ensure the USB is disconnected and the power is off. Then set the switch on your " & _
            "Controller to Firmware Mode."
        '
        'Label387
        '
        Label387.AutoSize = True
        Label387.Location = New System.Drawing.Point(14, 127)
        Label387.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label387.Name = "Label387"
        Label387.Size = New System.Drawing.Size(433, 26)
        Label387.TabIndex = 1
        Label387.Text = "Ensure you have the compatible drivers installed on your machine." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "These can be found on the USB" & _
            " Drive supplied with your machine or via the button below."
        '
        'Label388
        '
        Label388.AutoSize = True
        Label388.Location = New System.Drawing.Point(14, 66)
        Label388.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label388.Name = "Label388"
        Label388.Size = New System.Drawing.Size(409, 13)
        Label388.TabIndex = 1
        Label388.Text = "If you have the ARM MK2 Controller then follow the link below for update instruct" & _
            "ions."
        '
        'Label389
        '
        Label389.AutoSize = True
        Label389.Location = New System.Drawing.Point(14, 25)
        Label389.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label389.Name = "Label389"
        Label389.Size = New System.Drawing.Size(365, 26)
        Label389.TabIndex = 0
        Label389.Text = "This Update Process only works with ARM MK3 Controllers. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This can be easily ide" & _
            "ntified by the small Firmware Switch on your enclosure."
        '
        'SCATterButton50
        '
        SCATterButton50.Location = New System.Drawing.Point(343, 460)
        SCATterButton50.Name = "SCATterButton50"
        SCATterButton50.Size = New System.Drawing.Size(101, 25)
        SCATterButton50.TabIndex = 243
        SCATterButton50.Text = "Scatter Calculator"
        SCATterButton50.UseVisualStyleBackColor = True
        SCATterButton50.Visible = False
        '
        'TextBox8
        '
        TextBox8.Location = New System.Drawing.Point(24, 545)
        TextBox8.Name = "TextBox8"
        TextBox8.Size = New System.Drawing.Size(66, 20)
        TextBox8.TabIndex = 0
        TextBox8.Visible = False
        '
        'TextBox6
        '
        TextBox6.Location = New System.Drawing.Point(96, 543)
        TextBox6.Name = "TextBox6"
        TextBox6.Size = New System.Drawing.Size(96, 20)
        TextBox6.TabIndex = 0
        TextBox6.Text = "0"
        TextBox6.Visible = False
        '
        'Xpulsebackbuffer
        '
        Xpulsebackbuffer.Location = New System.Drawing.Point(172, 15)
        Xpulsebackbuffer.Name = "Xpulsebackbuffer"
        Xpulsebackbuffer.Size = New System.Drawing.Size(99, 20)
        Xpulsebackbuffer.TabIndex = 0
        Xpulsebackbuffer.Visible = False
        '
        'Ypulsebackbuffer
        '
        Ypulsebackbuffer.Location = New System.Drawing.Point(41, 15)
        Ypulsebackbuffer.Name = "Ypulsebackbuffer"
        Ypulsebackbuffer.Size = New System.Drawing.Size(99, 20)
        Ypulsebackbuffer.TabIndex = 0
        Ypulsebackbuffer.Visible = False
        '
        'Label129
        '
        Label129.AutoSize = True
        Label129.BackColor = System.Drawing.Color.Transparent
        Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label129.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label129.Location = New System.Drawing.Point(42, 38)
        Label129.Name = "Label129"
        Label129.Size = New System.Drawing.Size(51, 16)
        Label129.TabIndex = 0
        Label129.Text = "Bobbin"
        Label129.Visible = False
        '
        'Label130
        '
        Label130.AutoSize = True
        Label130.BackColor = System.Drawing.Color.Transparent
        Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label130.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label130.Location = New System.Drawing.Point(192, 38)
        Label130.Name = "Label130"
        Label130.Size = New System.Drawing.Size(52, 16)
        Label130.TabIndex = 0
        Label130.Text = "Feeder"
        Label130.Visible = False
        '
        'RichTextBox4
        '
        RichTextBox4.Location = New System.Drawing.Point(205, 254)
        RichTextBox4.Name = "RichTextBox4"
        RichTextBox4.Size = New System.Drawing.Size(183, 206)
        RichTextBox4.TabIndex = 0
        RichTextBox4.Text = ""
        RichTextBox4.Visible = False
        '
        'Label134
        '
        Label134.AutoSize = True
        Label134.BackColor = System.Drawing.Color.Transparent
        Label134.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label134.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label134.Location = New System.Drawing.Point(297, 229)
        Label134.Name = "Label134"
        Label134.Size = New System.Drawing.Size(80, 16)
        Label134.TabIndex = 0
        Label134.Text = "Result Back"
        Label134.Visible = False
        '
        'Label135
        '
        Label135.AutoSize = True
        Label135.BackColor = System.Drawing.Color.Transparent
        Label135.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label135.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label135.Location = New System.Drawing.Point(65, 229)
        Label135.Name = "Label135"
        Label135.Size = New System.Drawing.Size(58, 16)
        Label135.TabIndex = 0
        Label135.Text = "Sent Out"
        Label135.Visible = False
        '
        'DebugOn
        '
        DebugOn.AutoSize = True
        DebugOn.Location = New System.Drawing.Point(24, 218)
        DebugOn.Name = "DebugOn"
        DebugOn.Size = New System.Drawing.Size(73, 17)
        DebugOn.TabIndex = 0
        DebugOn.Text = "Debug on"
        DebugOn.UseVisualStyleBackColor = True
        DebugOn.Visible = False
        '
        'Label98
        '
        Label98.AutoSize = True
        Label98.Location = New System.Drawing.Point(6, 131)
        Label98.Name = "Label98"
        Label98.Size = New System.Drawing.Size(91, 13)
        Label98.TabIndex = 0
        Label98.Text = "Fram Buffer Erase"
        Label98.Visible = False
        '
        'Framcount2
        '
        Framcount2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Framcount2.Location = New System.Drawing.Point(9, 147)
        Framcount2.Name = "Framcount2"
        Framcount2.Size = New System.Drawing.Size(94, 20)
        Framcount2.TabIndex = 0
        Framcount2.Visible = False
        '
        'Label125
        '
        Label125.AutoSize = True
        Label125.Location = New System.Drawing.Point(6, 175)
        Label125.Name = "Label125"
        Label125.Size = New System.Drawing.Size(92, 13)
        Label125.TabIndex = 0
        Label125.Text = "Fram sector Erase"
        Label125.Visible = False
        '
        'FramSector2
        '
        FramSector2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        FramSector2.Location = New System.Drawing.Point(9, 191)
        FramSector2.Name = "FramSector2"
        FramSector2.Size = New System.Drawing.Size(94, 20)
        FramSector2.TabIndex = 0
        FramSector2.Visible = False
        '
        'showerase
        '
        showerase.AutoSize = True
        showerase.Location = New System.Drawing.Point(9, 105)
        showerase.Name = "showerase"
        showerase.Size = New System.Drawing.Size(88, 17)
        showerase.TabIndex = 0
        showerase.Text = "Debug Erase"
        showerase.UseVisualStyleBackColor = True
        showerase.Visible = False
        '
        'Button36
        '
        Button36.ForeColor = System.Drawing.Color.Black
        Button36.Location = New System.Drawing.Point(15, 64)
        Button36.Name = "Button36"
        Button36.Size = New System.Drawing.Size(57, 21)
        Button36.TabIndex = 0
        Button36.TabStop = False
        Button36.Text = "ReadFram"
        Button36.UseVisualStyleBackColor = True
        Button36.Visible = False
        '
        'XTresult
        '
        XTresult.Location = New System.Drawing.Point(126, 90)
        XTresult.Name = "XTresult"
        XTresult.Size = New System.Drawing.Size(99, 20)
        XTresult.TabIndex = 12
        XTresult.Text = "0"
        XTresult.Visible = False
        '
        'YTresult
        '
        YTresult.Location = New System.Drawing.Point(257, 91)
        YTresult.Name = "YTresult"
        YTresult.Size = New System.Drawing.Size(99, 20)
        YTresult.TabIndex = 11
        YTresult.Text = "0"
        YTresult.Visible = False
        '
        'YpulsebackbufferPrev
        '
        YpulsebackbufferPrev.Location = New System.Drawing.Point(126, 65)
        YpulsebackbufferPrev.Name = "YpulsebackbufferPrev"
        YpulsebackbufferPrev.Size = New System.Drawing.Size(99, 20)
        YpulsebackbufferPrev.TabIndex = 10
        YpulsebackbufferPrev.Text = "0"
        YpulsebackbufferPrev.Visible = False
        '
        'XpulsebackbufferPrev
        '
        XpulsebackbufferPrev.Location = New System.Drawing.Point(257, 65)
        XpulsebackbufferPrev.Name = "XpulsebackbufferPrev"
        XpulsebackbufferPrev.Size = New System.Drawing.Size(99, 20)
        XpulsebackbufferPrev.TabIndex = 9
        XpulsebackbufferPrev.Text = "0"
        XpulsebackbufferPrev.Visible = False
        '
        'ProID
        '
        ProID.ForeColor = System.Drawing.Color.Black
        ProID.Location = New System.Drawing.Point(129, 193)
        ProID.Name = "ProID"
        ProID.Size = New System.Drawing.Size(69, 24)
        ProID.TabIndex = 0
        ProID.TabStop = False
        ProID.Text = "ID"
        ProID.UseVisualStyleBackColor = True
        ProID.Visible = False
        '
        'RichTextBox2
        '
        RichTextBox2.Location = New System.Drawing.Point(15, 254)
        RichTextBox2.Name = "RichTextBox2"
        RichTextBox2.Size = New System.Drawing.Size(183, 206)
        RichTextBox2.TabIndex = 0
        RichTextBox2.Text = ""
        RichTextBox2.Visible = False
        '
        'TextBox7
        '
        TextBox7.Location = New System.Drawing.Point(245, 466)
        TextBox7.Name = "TextBox7"
        TextBox7.Size = New System.Drawing.Size(68, 20)
        TextBox7.TabIndex = 0
        TextBox7.Visible = False
        '
        'pulseresultback
        '
        pulseresultback.Location = New System.Drawing.Point(15, 473)
        pulseresultback.Name = "pulseresultback"
        pulseresultback.Size = New System.Drawing.Size(65, 20)
        pulseresultback.TabIndex = 0
        pulseresultback.Visible = False
        '
        'Button49
        '
        Button49.ForeColor = System.Drawing.Color.Black
        Button49.Location = New System.Drawing.Point(121, 118)
        Button49.Name = "Button49"
        Button49.Size = New System.Drawing.Size(74, 28)
        Button49.TabIndex = 0
        Button49.TabStop = False
        Button49.Text = "Read Flash"
        Button49.UseVisualStyleBackColor = True
        Button49.Visible = False
        '
        'Button50
        '
        Button50.ForeColor = System.Drawing.Color.Black
        Button50.Location = New System.Drawing.Point(205, 118)
        Button50.Name = "Button50"
        Button50.Size = New System.Drawing.Size(87, 28)
        Button50.TabIndex = 0
        Button50.TabStop = False
        Button50.Text = "Read Flash2"
        Button50.UseVisualStyleBackColor = True
        Button50.Visible = False
        '
        'sectorvalue
        '
        sectorvalue.Location = New System.Drawing.Point(278, 191)
        sectorvalue.Name = "sectorvalue"
        sectorvalue.Size = New System.Drawing.Size(78, 20)
        sectorvalue.TabIndex = 16
        sectorvalue.Text = "0000"
        sectorvalue.Visible = False
        '
        'startsec
        '
        startsec.Location = New System.Drawing.Point(278, 165)
        startsec.Name = "startsec"
        startsec.Size = New System.Drawing.Size(78, 20)
        startsec.TabIndex = 17
        startsec.Text = "0000"
        startsec.Visible = False
        '
        'Label265
        '
        Label265.AutoSize = True
        Label265.BackColor = System.Drawing.Color.Transparent
        Label265.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label265.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label265.Location = New System.Drawing.Point(202, 169)
        Label265.Name = "Label265"
        Label265.Size = New System.Drawing.Size(70, 16)
        Label265.TabIndex = 18
        Label265.Text = "Start Addy"
        Label265.Visible = False
        '
        'Machinelabel
        '
        Machinelabel.AutoSize = True
        Machinelabel.BackColor = System.Drawing.Color.LightCoral
        Machinelabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Machinelabel.Location = New System.Drawing.Point(822, 2)
        Machinelabel.Name = "Machinelabel"
        Machinelabel.Size = New System.Drawing.Size(69, 16)
        Machinelabel.TabIndex = 245
        Machinelabel.Text = "MACHINE"
        '
        'Button60
        '
        Button60.ForeColor = System.Drawing.Color.Black
        Button60.Location = New System.Drawing.Point(230, 221)
        Button60.Name = "Button60"
        Button60.Size = New System.Drawing.Size(75, 23)
        Button60.TabIndex = 246
        Button60.TabStop = False
        Button60.Text = "checkhood"
        Button60.UseVisualStyleBackColor = True
        Button60.Visible = False
        '
        'DOOREMERGENCY
        '
        DOOREMERGENCY.BackColor = System.Drawing.Color.Red
        DOOREMERGENCY.Controls.Add(Label281)
        DOOREMERGENCY.Controls.Add(Reset2)
        DOOREMERGENCY.Location = New System.Drawing.Point(5, 41)
        DOOREMERGENCY.Name = "DOOREMERGENCY"
        DOOREMERGENCY.Size = New System.Drawing.Size(944, 519)
        DOOREMERGENCY.TabIndex = 247
        DOOREMERGENCY.Visible = False
        '
        'Label281
        '
        Label281.AutoSize = True
        Label281.BackColor = System.Drawing.Color.Red
        Label281.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label281.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Label281.Location = New System.Drawing.Point(178, 31)
        Label281.Name = "Label281"
        Label281.Size = New System.Drawing.Size(719, 195)
        Label281.TabIndex = 228
        Label281.Text = "Safety Hood has been opened or " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Emergency Stop has been Activated." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Make sure " & _
            "the Emergency Stop is released" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "before clicking Reset below."
        '
        'hoodnotshut
        '
        hoodnotshut.BackColor = System.Drawing.Color.DeepSkyBlue
        hoodnotshut.Controls.Add(Label282)
        hoodnotshut.Controls.Add(Button61)
        hoodnotshut.Location = New System.Drawing.Point(-2, 26)
        hoodnotshut.Name = "hoodnotshut"
        hoodnotshut.Size = New System.Drawing.Size(938, 301)
        hoodnotshut.TabIndex = 248
        hoodnotshut.Visible = False
        '
        'Label282
        '
        Label282.AutoSize = True
        Label282.BackColor = System.Drawing.Color.Red
        Label282.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label282.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Label282.Location = New System.Drawing.Point(39, 33)
        Label282.Name = "Label282"
        Label282.Size = New System.Drawing.Size(890, 78)
        Label282.TabIndex = 230
        Label282.Text = "Sorry you can not operate the machine as the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Safety Hood is Open or Emergency Stop is" & _
            " Activated." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Button61
        '
        Button61.BackColor = System.Drawing.Color.GreenYellow
        Button61.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Button61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button61.ForeColor = System.Drawing.Color.Black
        Button61.Location = New System.Drawing.Point(443, 160)
        Button61.Name = "Button61"
        Button61.Size = New System.Drawing.Size(167, 42)
        Button61.TabIndex = 229
        Button61.Text = "RESET"
        Button61.UseVisualStyleBackColor = False
        '
        'Limitsgoneoff
        '
        Limitsgoneoff.BackColor = System.Drawing.Color.Red
        Limitsgoneoff.Controls.Add(Label283)
        Limitsgoneoff.Controls.Add(Button71)
        Limitsgoneoff.Location = New System.Drawing.Point(1, 16)
        Limitsgoneoff.Name = "Limitsgoneoff"
        Limitsgoneoff.Size = New System.Drawing.Size(954, 551)
        Limitsgoneoff.TabIndex = 249
        Limitsgoneoff.Visible = False
        '
        'Label283
        '
        Label283.AutoSize = True
        Label283.BackColor = System.Drawing.Color.Red
        Label283.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label283.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Label283.Location = New System.Drawing.Point(118, 42)
        Label283.Name = "Label283"
        Label283.Size = New System.Drawing.Size(717, 156)
        Label283.TabIndex = 230
        Label283.Text = "A Limit Switch was trigged and the Feeder " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "has been stopped and moved away from it." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "                  Click Reset Below."
        '
        'Button71
        '
        Button71.BackColor = System.Drawing.Color.GreenYellow
        Button71.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Button71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button71.ForeColor = System.Drawing.Color.Black
        Button71.Location = New System.Drawing.Point(380, 223)
        Button71.Name = "Button71"
        Button71.Size = New System.Drawing.Size(167, 42)
        Button71.TabIndex = 229
        Button71.Text = "RESET"
        Button71.UseVisualStyleBackColor = False
        '
        'ChooseMachine
        '
        ChooseMachine.BackColor = System.Drawing.Color.WhiteSmoke
        ChooseMachine.Controls.Add(Label356)
        ChooseMachine.Controls.Add(MiniExternalBox)
        ChooseMachine.Controls.Add(PictureBox20)
        ChooseMachine.Controls.Add(MiniMK6Select)
        ChooseMachine.Controls.Add(PictureBox19)
        ChooseMachine.Controls.Add(ChooseQuadmk2)
        ChooseMachine.Controls.Add(PictureBox10)
        ChooseMachine.Controls.Add(Choose200mmMK6)
        ChooseMachine.Controls.Add(PictureBox7)
        ChooseMachine.Controls.Add(MiniESkitinstalled)
        ChooseMachine.Controls.Add(ESkitinstalled)
        ChooseMachine.Controls.Add(ChooseMachineShow)
        ChooseMachine.Controls.Add(ChooseCustom)
        ChooseMachine.Controls.Add(PictureBox17)
        ChooseMachine.Controls.Add(PictureBox16)
        ChooseMachine.Controls.Add(Label284)
        ChooseMachine.Controls.Add(PictureBox11)
        ChooseMachine.Controls.Add(PictureBox1)
        ChooseMachine.Controls.Add(ChooseQUAD)
        ChooseMachine.Controls.Add(Choose200mmMK5)
        ChooseMachine.Controls.Add(Choose200mmMK4)
        ChooseMachine.Controls.Add(ChooseMini)
        ChooseMachine.Location = New System.Drawing.Point(4, 6)
        ChooseMachine.Name = "ChooseMachine"
        ChooseMachine.Size = New System.Drawing.Size(948, 575)
        ChooseMachine.TabIndex = 250
        ChooseMachine.Visible = False
        '
        'Label356
        '
        Label356.BackColor = System.Drawing.Color.PeachPuff
        Label356.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label356.ForeColor = System.Drawing.Color.Black
        Label356.Location = New System.Drawing.Point(636, 59)
        Label356.Name = "Label356"
        Label356.Size = New System.Drawing.Size(238, 113)
        Label356.TabIndex = 21
        Label356.Text = "Make sure you choose the correct machine." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If you find certain features are" & _
            " disabled then this is probably because you have chosen the wrong machine."
        '
        'MiniExternalBox
        '
        MiniExternalBox.AutoSize = True
        MiniExternalBox.ForeColor = System.Drawing.Color.Black
        MiniExternalBox.Location = New System.Drawing.Point(334, 107)
        MiniExternalBox.Name = "MiniExternalBox"
        MiniExternalBox.Size = New System.Drawing.Size(208, 17)
        MiniExternalBox.TabIndex = 20
        MiniExternalBox.Text = "Check if you have External Button Box"
        MiniExternalBox.UseVisualStyleBackColor = True
        '
        'PictureBox20
        '
        PictureBox20.Image = CType(resources.GetObject("PictureBox20.Image"), System.Drawing.Image)
        PictureBox20.Location = New System.Drawing.Point(389, 131)
        PictureBox20.Name = "PictureBox20"
        PictureBox20.Size = New System.Drawing.Size(133, 76)
        PictureBox20.TabIndex = 19
        PictureBox20.TabStop = False
        '
        'MiniMK6Select
        '
        MiniMK6Select.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        MiniMK6Select.ForeColor = System.Drawing.Color.Black
        MiniMK6Select.Location = New System.Drawing.Point(328, 59)
        MiniMK6Select.Name = "MiniMK6Select"
        MiniMK6Select.Size = New System.Drawing.Size(255, 44)
        MiniMK6Select.TabIndex = 18
        MiniMK6Select.Text = "Mini Coil Winder MK6"
        MiniMK6Select.UseVisualStyleBackColor = True
        '
        'PictureBox19
        '
        PictureBox19.Image = My.Resources.Resources._45LQ_Quad_MK2__
        PictureBox19.Location = New System.Drawing.Point(393, 458)
        PictureBox19.Name = "PictureBox19"
        PictureBox19.Size = New System.Drawing.Size(133, 76)
        PictureBox19.TabIndex = 17
        PictureBox19.TabStop = False
        '
        'ChooseQuadmk2
        '
        ChooseQuadmk2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ChooseQuadmk2.ForeColor = System.Drawing.Color.Black
        ChooseQuadmk2.Location = New System.Drawing.Point(332, 405)
        ChooseQuadmk2.Name = "ChooseQuadmk2"
        ChooseQuadmk2.Size = New System.Drawing.Size(255, 44)
        ChooseQuadmk2.TabIndex = 16
        ChooseQuadmk2.Text = "QUAD Coil Winder MK2"
        ChooseQuadmk2.UseVisualStyleBackColor = True
        '
        'PictureBox10
        '
        PictureBox10.Image = My.Resources.Resources._45_200mm_Coil_Winder_MK6_d2
        PictureBox10.Location = New System.Drawing.Point(689, 304)
        PictureBox10.Name = "PictureBox10"
        PictureBox10.Size = New System.Drawing.Size(133, 76)
        PictureBox10.TabIndex = 15
        PictureBox10.TabStop = False
        '
        'Choose200mmMK6
        '
        Choose200mmMK6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Choose200mmMK6.ForeColor = System.Drawing.Color.Black
        Choose200mmMK6.Location = New System.Drawing.Point(628, 231)
        Choose200mmMK6.Name = "Choose200mmMK6"
        Choose200mmMK6.Size = New System.Drawing.Size(255, 44)
        Choose200mmMK6.TabIndex = 14
        Choose200mmMK6.Text = "200mm Coil Winder MK6 3-Axis"
        Choose200mmMK6.UseVisualStyleBackColor = True
        '
        'PictureBox7
        '
        PictureBox7.Image = My.Resources.Resources._45custommachine
    End Sub

End Class
End Namespace
