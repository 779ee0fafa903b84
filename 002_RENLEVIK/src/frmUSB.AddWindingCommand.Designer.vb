Namespace RENLEVIK
Partial Class frmUSB
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeAddWindingCommand()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUSB))
        Me.Label330 = New System.Windows.Forms.Label()
        Me.OrthTotalWindings = New System.Windows.Forms.TextBox()
        Me.Label328 = New System.Windows.Forms.Label()
        Me.Label325 = New System.Windows.Forms.Label()
        Me.CALCOrthCrosooverDECREASE = New System.Windows.Forms.TextBox()
        Me.Label326 = New System.Windows.Forms.Label()
        Me.Label323 = New System.Windows.Forms.Label()
        Me.OrthCrosooverStart = New System.Windows.Forms.TextBox()
        Me.Label324 = New System.Windows.Forms.Label()
        Me.Label321 = New System.Windows.Forms.Label()
        Me.OrthWireSize = New System.Windows.Forms.TextBox()
        Me.Label322 = New System.Windows.Forms.Label()
        Me.Label320 = New System.Windows.Forms.Label()
        Me.OrthBobbinWidth = New System.Windows.Forms.TextBox()
        Me.Label319 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.firmwareout = New System.Windows.Forms.Label()
        Me.GroupBox44 = New System.Windows.Forms.GroupBox()
        Me.answerback = New System.Windows.Forms.TextBox()
        Me.CommsGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label346 = New System.Windows.Forms.Label()
        Me.CmbPort = New System.Windows.Forms.ComboBox()
        Me.Label344 = New System.Windows.Forms.Label()
        Me.BtnConnect = New System.Windows.Forms.Button()
        Me.BtnDisconnect = New System.Windows.Forms.Button()
        Me.Label345 = New System.Windows.Forms.Label()
        Me.FirmwareUpdate = New System.Windows.Forms.TabPage()
        Me.DFUgb1 = New System.Windows.Forms.GroupBox()
        Me.DFUloadBut = New System.Windows.Forms.Button()
        Me.DFUfileBox = New System.Windows.Forms.TextBox()
        Me.DFUlabel1 = New System.Windows.Forms.Label()
        Me.DFUgb2 = New System.Windows.Forms.GroupBox()
        Me.DFUlog = New System.Windows.Forms.TextBox()
        Me.DFUupdateBut = New System.Windows.Forms.Button()
        Me.DFUlabel3 = New System.Windows.Forms.Label()
        Me.DFUstatusBox = New System.Windows.Forms.TextBox()
        Me.DFUlabel4 = New System.Windows.Forms.Label()
        Me.DFUprogressBar = New System.Windows.Forms.ProgressBar()
        Me.DFUlabel2 = New System.Windows.Forms.Label()
        Me.DFUdurationBox = New System.Windows.Forms.TextBox()
        Me.DFUgb3 = New System.Windows.Forms.GroupBox()
        Me.DFUdriversBut = New System.Windows.Forms.Button()
        Me.Label357 = New System.Windows.Forms.Label()
        Me.Label358 = New System.Windows.Forms.Label()
        Me.Label359 = New System.Windows.Forms.Label()
        Me.Label360 = New System.Windows.Forms.Label()
        Me.Label361 = New System.Windows.Forms.Label()
        Me.Label362 = New System.Windows.Forms.Label()
        Me.Label379 = New System.Windows.Forms.Label()
        Me.Label380 = New System.Windows.Forms.Label()
        Me.Label381 = New System.Windows.Forms.Label()
        Me.Label382 = New System.Windows.Forms.Label()
        Me.Label383 = New System.Windows.Forms.Label()
        Me.Label384 = New System.Windows.Forms.Label()
        Me.Label385 = New System.Windows.Forms.Label()
        Me.DFUlink1 = New System.Windows.Forms.LinkLabel()
        Me.Label386 = New System.Windows.Forms.Label()
        Me.Label387 = New System.Windows.Forms.Label()
        Me.Label388 = New System.Windows.Forms.Label()
        Me.Label389 = New System.Windows.Forms.Label()
        Me.SCATterButton50 = New System.Windows.Forms.Button()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Xpulsebackbuffer = New System.Windows.Forms.TextBox()
        Me.Ypulsebackbuffer = New System.Windows.Forms.TextBox()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.RichTextBox4 = New System.Windows.Forms.RichTextBox()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.DebugOn = New System.Windows.Forms.CheckBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Framcount2 = New System.Windows.Forms.TextBox()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.FramSector2 = New System.Windows.Forms.TextBox()
        Me.showerase = New System.Windows.Forms.CheckBox()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.XTresult = New System.Windows.Forms.TextBox()
        Me.YTresult = New System.Windows.Forms.TextBox()
        Me.YpulsebackbufferPrev = New System.Windows.Forms.TextBox()
        Me.XpulsebackbufferPrev = New System.Windows.Forms.TextBox()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.ProID = New System.Windows.Forms.Button()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.pulseresultback = New System.Windows.Forms.TextBox()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.Button50 = New System.Windows.Forms.Button()
        Me.sectorvalue = New System.Windows.Forms.TextBox()
        Me.startsec = New System.Windows.Forms.TextBox()
        Me.Label265 = New System.Windows.Forms.Label()
        Me.Machinelabel = New System.Windows.Forms.Label()
        Me.Button60 = New System.Windows.Forms.Button()
        Me.DOOREMERGENCY = New System.Windows.Forms.Panel()
        Me.Label281 = New System.Windows.Forms.Label()
        Me.hoodnotshut = New System.Windows.Forms.Panel()
        Me.Label282 = New System.Windows.Forms.Label()
        Me.Button61 = New System.Windows.Forms.Button()
        Me.Limitsgoneoff = New System.Windows.Forms.Panel()
        Me.Label283 = New System.Windows.Forms.Label()
        Me.Button71 = New System.Windows.Forms.Button()
        Me.ChooseMachine = New System.Windows.Forms.Panel()
        Me.Label356 = New System.Windows.Forms.Label()
        Me.MiniExternalBox = New System.Windows.Forms.CheckBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.MiniMK6Select = New System.Windows.Forms.Button()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.ChooseQuadmk2 = New System.Windows.Forms.Button()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.Choose200mmMK6 = New System.Windows.Forms.Button()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.MiniESkitinstalled = New System.Windows.Forms.CheckBox()
        Me.ESkitinstalled = New System.Windows.Forms.CheckBox()
        Me.ChooseMachineShow = New System.Windows.Forms.CheckBox()
        Me.ChooseCustom = New System.Windows.Forms.Button()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.Label284 = New System.Windows.Forms.Label()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ChooseQUAD = New System.Windows.Forms.Button()
        Me.Choose200mmMK5 = New System.Windows.Forms.Button()
        Me.Choose200mmMK4 = New System.Windows.Forms.Button()
        Me.ChooseMini = New System.Windows.Forms.Button()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.DebugGroup = New System.Windows.Forms.GroupBox()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ADGroupBox30.SuspendLayout()
        Me.ADGroupBox31.SuspendLayout()
        Me.ADGroupBox28.SuspendLayout()
        Me.ADGroupBox26.SuspendLayout()
        Me.ADGroupBox29.SuspendLayout()
        Me.ADGroupBox25.SuspendLayout()
        Me.ADGroupBox27.SuspendLayout()
        Me.ADGroupBox24.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        CType(Me.rightpic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leftpic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.forwardpic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.reversepic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.homepic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pausepic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stoppic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.startpic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Settings.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox30.SuspendLayout()
        Me.MDPANEL.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.ADGroupBox13.SuspendLayout()
        Me.ADGroupBox17.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Scriptinfo.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.standcoms.SuspendLayout()
        Me.thirdaxisadd.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.HomingCommands.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MoreScriptCommands.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MixedTPLgroupbox.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.LoadSaveBobbin.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.tencalcgroup.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TPLgroupBox.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.SaveMixedTPLGroupbox.SuspendLayout()
        Me.Boxes.SuspendLayout()
        Me.controlpos.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.Realtime.SuspendLayout()
        Me.MixedTPLScript.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SinmGroupBox1.SuspendLayout()
        Me.SinGroupBox27.SuspendLayout()
        CType(Me.ABWHEEL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SinGroupBox30.SuspendLayout()
        Me.SinBETWINDPITCH.SuspendLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SinmPictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExactINFO2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ScatterPanel2.SuspendLayout()
        Me.SCAT3.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.SCAT2.SuspendLayout()
        CType(Me.SCATDataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SCATDataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SCAT1.SuspendLayout()
        CType(Me.ScatPictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Anapanel.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.LVDTPanel.SuspendLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox39.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LVDTS.SuspendLayout()
        Me.LV_LVDT_Tab_Control.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LV_LVDT_Table, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage14.SuspendLayout()
        Me.Orthocyclic.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        Me.CommsGroupBox.SuspendLayout()
        Me.FirmwareUpdate.SuspendLayout()
        Me.DFUgb1.SuspendLayout()
        Me.DFUgb2.SuspendLayout()
        Me.DFUgb3.SuspendLayout()
        Me.DOOREMERGENCY.SuspendLayout()
        Me.hoodnotshut.SuspendLayout()
        Me.Limitsgoneoff.SuspendLayout()
        Me.ChooseMachine.SuspendLayout()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DebugGroup.SuspendLayout()
        Me.SuspendLayout()
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(103, 70)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem1.Text = "Cut"
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem2.Text = "Copy"
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripMenuItem3.Text = "Paste"
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(103, 70)
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.CutToolStripMenuItem.Text = "Cut"
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.PasteToolStripMenuItem.Text = "Paste"
        Me.wiresizein.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.wiresizein.Location = New System.Drawing.Point(188, 101)
        Me.wiresizein.Name = "wiresizein"
        Me.wiresizein.Size = New System.Drawing.Size(41, 22)
        Me.wiresizein.TabIndex = 76
        Me.Label93.AutoSize = True
        Me.Label93.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.Black
        Me.Label93.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label93.Location = New System.Drawing.Point(231, 104)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(30, 16)
        Me.Label93.TabIndex = 77
        Me.Label97.AutoSize = True
        Me.Label97.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label97.Location = New System.Drawing.Point(123, 108)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(65, 16)
        Me.Label97.TabIndex = 78
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.Black
        Me.Label92.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label92.Location = New System.Drawing.Point(126, 142)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(62, 16)
        Me.Label92.TabIndex = 75
        Me.speedplus.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.speedplus.ForeColor = System.Drawing.Color.Black
        Me.speedplus.Location = New System.Drawing.Point(180, 26)
        Me.speedplus.Name = "speedplus"
        Me.speedplus.Size = New System.Drawing.Size(49, 32)
        Me.speedplus.TabIndex = 83
        Me.speedplus.Text = "+"
        Me.speedplus.UseVisualStyleBackColor = True
        Me.Button15.Enabled = False
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button15.ForeColor = System.Drawing.Color.Black
        Me.Button15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button15.Location = New System.Drawing.Point(15, 91)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(86, 32)
        Me.Button15.TabIndex = 37
        Me.Button15.Text = "STOP"
        Me.Button15.UseVisualStyleBackColor = True
        Me.speedbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.speedbox.Location = New System.Drawing.Point(127, 65)
        Me.speedbox.Name = "speedbox"
        Me.speedbox.Size = New System.Drawing.Size(40, 22)
        Me.speedbox.TabIndex = 85
        Me.Wcompleted.AutoSize = True
        Me.Wcompleted.BackColor = System.Drawing.Color.Black
        Me.Wcompleted.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wcompleted.ForeColor = System.Drawing.Color.Lime
        Me.Wcompleted.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Wcompleted.Location = New System.Drawing.Point(275, 42)
        Me.Wcompleted.Name = "Wcompleted"
        Me.Wcompleted.Size = New System.Drawing.Size(125, 29)
        Me.Wcompleted.TabIndex = 33
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(124, 27)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(49, 16)
        Me.Label87.TabIndex = 86
        Me.ADSTART.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ADSTART.ForeColor = System.Drawing.Color.Black
        Me.ADSTART.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADSTART.Location = New System.Drawing.Point(15, 27)
        Me.ADSTART.Name = "ADSTART"
        Me.ADSTART.Size = New System.Drawing.Size(86, 32)
        Me.ADSTART.TabIndex = 17
        Me.ADSTART.Text = "Start"
        Me.ADSTART.UseVisualStyleBackColor = True
        Me.Button10.Enabled = False
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button10.ForeColor = System.Drawing.Color.Black
        Me.Button10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button10.Location = New System.Drawing.Point(15, 59)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(86, 32)
        Me.Button10.TabIndex = 87
        Me.Button10.Text = "Pause"
        Me.Button10.UseVisualStyleBackColor = True
        Me.speedminus.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.speedminus.ForeColor = System.Drawing.Color.Black
        Me.speedminus.Location = New System.Drawing.Point(180, 61)
        Me.speedminus.Name = "speedminus"
        Me.speedminus.Size = New System.Drawing.Size(49, 32)
        Me.speedminus.TabIndex = 84
        Me.speedminus.Text = "-"
        Me.speedminus.UseVisualStyleBackColor = True
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(271, 19)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(107, 16)
        Me.Label88.TabIndex = 88
        Me.commandcount.AutoSize = True
        Me.commandcount.BackColor = System.Drawing.Color.Black
        Me.commandcount.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.commandcount.ForeColor = System.Drawing.Color.Lime
        Me.commandcount.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.commandcount.Location = New System.Drawing.Point(277, 98)
        Me.commandcount.Name = "commandcount"
        Me.commandcount.Size = New System.Drawing.Size(125, 29)
        Me.commandcount.TabIndex = 103
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6.Location = New System.Drawing.Point(308, 136)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(127, 36)
        Me.CheckBox6.TabIndex = 102
        Me.CheckBox6.Text = "Software GUI " & vbCrLf & "Simulation Mode"
        Me.CheckBox6.UseVisualStyleBackColor = True
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(270, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(177, 16)
        Me.Label2.TabIndex = 104
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.Button2.Font = New System.Drawing.Font("Wingdings 3", 21.75!, System.Drawing.FontStyle.Bold)
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button2.Location = New System.Drawing.Point(66, 129)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(45, 33)
        Me.Button2.TabIndex = 110
        Me.Button2.Text = "g"
        Me.Button2.UseVisualStyleBackColor = False
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(12, 168)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 16)
        Me.Label4.TabIndex = 108
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(231, 142)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 16)
        Me.Label1.TabIndex = 109
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.Button1.Font = New System.Drawing.Font("Wingdings 3", 21.75!, System.Drawing.FontStyle.Bold)
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button1.Location = New System.Drawing.Point(15, 129)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(45, 33)
        Me.Button1.TabIndex = 109
        Me.Button1.Text = "f"
        Me.Button1.UseVisualStyleBackColor = False
        Me.degreebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.degreebox.Location = New System.Drawing.Point(188, 136)
        Me.degreebox.Name = "degreebox"
        Me.degreebox.Size = New System.Drawing.Size(41, 22)
        Me.degreebox.TabIndex = 108
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(15, 185)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(32, 22)
        Me.TextBox2.TabIndex = 106
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(63, 188)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 16)
        Me.Label3.TabIndex = 107
        Me.moogbforward.AutoSize = True
        Me.moogbforward.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.moogbforward.Checked = True
        Me.moogbforward.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.moogbforward.Location = New System.Drawing.Point(129, 169)
        Me.moogbforward.Name = "moogbforward"
        Me.moogbforward.Size = New System.Drawing.Size(99, 17)
        Me.moogbforward.TabIndex = 0
        Me.moogbforward.TabStop = True
        Me.moogbforward.Text = "Forward Bobbin"
        Me.moogbforward.UseVisualStyleBackColor = False
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox9.Location = New System.Drawing.Point(308, 172)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(117, 36)
        Me.CheckBox9.TabIndex = 110
        Me.CheckBox9.Text = "Use Hardware " & vbCrLf & "Buffer"
        Me.CheckBox9.UseVisualStyleBackColor = True
        Me.MoogBreverse.AutoSize = True
        Me.MoogBreverse.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.MoogBreverse.Location = New System.Drawing.Point(129, 188)
        Me.MoogBreverse.Name = "MoogBreverse"
        Me.MoogBreverse.Size = New System.Drawing.Size(101, 17)
        Me.MoogBreverse.TabIndex = 1
        Me.MoogBreverse.Text = "Reverse Bobbin"
        Me.MoogBreverse.UseVisualStyleBackColor = True
        Me.ToolTip1.AutoPopDelay = 20000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Standard Script Engine"
        Me.ADGroupBox30.BackColor = System.Drawing.Color.White
        Me.ADGroupBox30.Controls.Add(Me.INCHSIMPLEADwiresize2)
        Me.ADGroupBox30.Controls.Add(Me.Label347)
        Me.ADGroupBox30.Controls.Add(Me.ADwiresize2)
        Me.ADGroupBox30.Controls.Add(Me.Label111)
        Me.ADGroupBox30.ForeColor = System.Drawing.Color.Black
        Me.ADGroupBox30.Location = New System.Drawing.Point(98, 14)
        Me.ADGroupBox30.Name = "ADGroupBox30"
        Me.ADGroupBox30.Size = New System.Drawing.Size(110, 61)
        Me.ADGroupBox30.TabIndex = 170
        Me.ADGroupBox30.TabStop = False
        Me.ADGroupBox30.Text = "Wire Size/Pitch"
        Me.ToolTip1.SetToolTip(Me.ADGroupBox30, resources.GetString("ADGroupBox30.ToolTip"))
        Me.INCHSIMPLEADwiresize2.BackColor = System.Drawing.Color.PaleGreen
        Me.INCHSIMPLEADwiresize2.Location = New System.Drawing.Point(6, 36)
        Me.INCHSIMPLEADwiresize2.Name = "INCHSIMPLEADwiresize2"
        Me.INCHSIMPLEADwiresize2.Size = New System.Drawing.Size(74, 20)
        Me.INCHSIMPLEADwiresize2.TabIndex = 5
        Me.INCHSIMPLEADwiresize2.TabStop = False
        Me.INCHSIMPLEADwiresize2.Text = "0.00393701"
        Me.ToolTip1.SetToolTip(Me.INCHSIMPLEADwiresize2, resources.GetString("INCHSIMPLEADwiresize2.ToolTip"))
        Me.Label347.AutoSize = True
        Me.Label347.BackColor = System.Drawing.Color.Transparent
        Me.Label347.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label347.Location = New System.Drawing.Point(83, 40)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(28, 13)
        Me.Label347.TabIndex = 6
        Me.Label347.Text = "Inch"
        Me.ToolTip1.SetToolTip(Me.Label347, resources.GetString("Label347.ToolTip"))
        Me.ADwiresize2.BackColor = System.Drawing.Color.PaleGreen
        Me.ADwiresize2.Location = New System.Drawing.Point(6, 15)
        Me.ADwiresize2.Name = "ADwiresize2"
        Me.ADwiresize2.Size = New System.Drawing.Size(74, 20)
        Me.ADwiresize2.TabIndex = 0
        Me.ADwiresize2.TabStop = False
        Me.ADwiresize2.Text = "000.1000000"
        Me.ToolTip1.SetToolTip(Me.ADwiresize2, resources.GetString("ADwiresize2.ToolTip"))
        Me.Label111.AutoSize = True
        Me.Label111.BackColor = System.Drawing.Color.Transparent
        Me.Label111.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label111.Location = New System.Drawing.Point(84, 22)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(23, 13)
        Me.Label111.TabIndex = 4
        Me.Label111.Text = "mm"
        Me.ToolTip1.SetToolTip(Me.Label111, resources.GetString("Label111.ToolTip"))
        Me.ADGroupBox31.BackColor = System.Drawing.Color.White
        Me.ADGroupBox31.Controls.Add(Me.ADDIRCCW)
        Me.ADGroupBox31.Controls.Add(Me.ADDIRCW)
        Me.ADGroupBox31.ForeColor = System.Drawing.Color.Black
        Me.ADGroupBox31.Location = New System.Drawing.Point(312, 14)
        Me.ADGroupBox31.Name = "ADGroupBox31"
        Me.ADGroupBox31.Size = New System.Drawing.Size(92, 61)
        Me.ADGroupBox31.TabIndex = 169
        Me.ADGroupBox31.TabStop = False
        Me.ADGroupBox31.Text = "Bob Direction"
        Me.ToolTip1.SetToolTip(Me.ADGroupBox31, "Bobbin Direction" & vbCrLf & vbCrLf & "This sets the direction" & vbCrLf & "of the Bobbin Motor")
        Me.ADDIRCCW.AutoSize = True
        Me.ADDIRCCW.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADDIRCCW.Location = New System.Drawing.Point(6, 38)
        Me.ADDIRCCW.Name = "ADDIRCCW"
        Me.ADDIRCCW.Size = New System.Drawing.Size(65, 17)
        Me.ADDIRCCW.TabIndex = 0
        Me.ADDIRCCW.Text = "Reverse"
        Me.ToolTip1.SetToolTip(Me.ADDIRCCW, "Bobbin Direction" & vbCrLf & vbCrLf & "This sets the direction" & vbCrLf & "of the Bobbin Motor")
        Me.ADDIRCCW.UseVisualStyleBackColor = True
        Me.ADDIRCW.AutoSize = True
        Me.ADDIRCW.Checked = True
        Me.ADDIRCW.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADDIRCW.Location = New System.Drawing.Point(6, 19)
        Me.ADDIRCW.Name = "ADDIRCW"
        Me.ADDIRCW.Size = New System.Drawing.Size(63, 17)
        Me.ADDIRCW.TabIndex = 0
        Me.ADDIRCW.TabStop = True
        Me.ADDIRCW.Text = "Forward"
        Me.ToolTip1.SetToolTip(Me.ADDIRCW, "Bobbin Direction" & vbCrLf & vbCrLf & "This sets the direction" & vbCrLf & "of the Bobbin Motor")
        Me.ADDIRCW.UseVisualStyleBackColor = True
        Me.ADGroupBox28.BackColor = System.Drawing.Color.White
        Me.ADGroupBox28.Controls.Add(Me.ADRadioButton5)
        Me.ADGroupBox28.Controls.Add(Me.ADWireRight)
        Me.ADGroupBox28.ForeColor = System.Drawing.Color.Black
        Me.ADGroupBox28.Location = New System.Drawing.Point(7, 77)
        Me.ADGroupBox28.Name = "ADGroupBox28"
        Me.ADGroupBox28.Size = New System.Drawing.Size(92, 61)
        Me.ADGroupBox28.TabIndex = 172
        Me.ADGroupBox28.TabStop = False
        Me.ADGroupBox28.Text = "Wire Direction"
        Me.ToolTip1.SetToolTip(Me.ADGroupBox28, "Wire Direction" & vbCrLf & vbCrLf & "This set whether to" & vbCrLf & "move the feeder arm" & vbCrLf & "Left or Right." & vbCrLf)
        Me.ADRadioButton5.AutoSize = True
        Me.ADRadioButton5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADRadioButton5.Location = New System.Drawing.Point(6, 38)
        Me.ADRadioButton5.Name = "ADRadioButton5"
        Me.ADRadioButton5.Size = New System.Drawing.Size(43, 17)
        Me.ADRadioButton5.TabIndex = 0
        Me.ADRadioButton5.Text = "Left"
        Me.ToolTip1.SetToolTip(Me.ADRadioButton5, "Wire Direction" & vbCrLf & vbCrLf & "This set whether to" & vbCrLf & "move the feeder arm" & vbCrLf & "Left or Right.")
        Me.ADRadioButton5.UseVisualStyleBackColor = True
        Me.ADWireRight.AutoSize = True
        Me.ADWireRight.Checked = True
        Me.ADWireRight.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADWireRight.Location = New System.Drawing.Point(6, 19)
        Me.ADWireRight.Name = "ADWireRight"
        Me.ADWireRight.Size = New System.Drawing.Size(50, 17)
        Me.ADWireRight.TabIndex = 0
        Me.ADWireRight.TabStop = True
        Me.ADWireRight.Text = "Right"
        Me.ToolTip1.SetToolTip(Me.ADWireRight, "Wire Direction" & vbCrLf & vbCrLf & "This set whether to" & vbCrLf & "move the feeder arm" & vbCrLf & "Left or Right.")
        Me.ADWireRight.UseVisualStyleBackColor = True
        Me.ADGroupBox26.BackColor = System.Drawing.Color.White
        Me.ADGroupBox26.Controls.Add(Me.ADRadioButton7)
        Me.ADGroupBox26.Controls.Add(Me.ADPauseCo)
        Me.ADGroupBox26.ForeColor = System.Drawing.Color.Black
        Me.ADGroupBox26.Location = New System.Drawing.Point(105, 77)
        Me.ADGroupBox26.Name = "ADGroupBox26"
        Me.ADGroupBox26.Size = New System.Drawing.Size(79, 61)
        Me.ADGroupBox26.TabIndex = 174
        Me.ADGroupBox26.TabStop = False
        Me.ADGroupBox26.Text = "End Pause"
        Me.ToolTip1.SetToolTip(Me.ADGroupBox26, "End Pause" & vbCrLf & vbCrLf & "Setting this to True" & vbCrLf & "Pauses the software " & vbCrLf & "and machine after the" & vbCrLf & "command has completed" & vbCrLf & "the amount of Winds.")
        Me.ADRadioButton7.AutoSize = True
        Me.ADRadioButton7.Checked = True
        Me.ADRadioButton7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADRadioButton7.Location = New System.Drawing.Point(6, 38)
        Me.ADRadioButton7.Name = "ADRadioButton7"
        Me.ADRadioButton7.Size = New System.Drawing.Size(50, 17)
        Me.ADRadioButton7.TabIndex = 0
        Me.ADRadioButton7.TabStop = True
        Me.ADRadioButton7.Text = "False"
        Me.ToolTip1.SetToolTip(Me.ADRadioButton7, "End Pause" & vbCrLf & vbCrLf & "Setting this to True" & vbCrLf & "Pauses the software " & vbCrLf & "and machine after the" & vbCrLf & "command has completed" & vbCrLf & "the amount of Winds.")
        Me.ADRadioButton7.UseVisualStyleBackColor = True
        Me.ADPauseCo.AutoSize = True
        Me.ADPauseCo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADPauseCo.Location = New System.Drawing.Point(6, 19)
        Me.ADPauseCo.Name = "ADPauseCo"
        Me.ADPauseCo.Size = New System.Drawing.Size(47, 17)
        Me.ADPauseCo.TabIndex = 0
        Me.ADPauseCo.Text = "True"
        Me.ToolTip1.SetToolTip(Me.ADPauseCo, "End Pause" & vbCrLf & vbCrLf & "Setting this to True" & vbCrLf & "Pauses the software " & vbCrLf & "and machine after the" & vbCrLf & "command has completed" & vbCrLf & "the amount of Winds.")
        Me.ADPauseCo.UseVisualStyleBackColor = True
        Me.ADTextBox39.BackColor = System.Drawing.Color.PaleGreen
        Me.ADTextBox39.Location = New System.Drawing.Point(707, 86)
        Me.ADTextBox39.Name = "ADTextBox39"
        Me.ADTextBox39.ReadOnly = True
        Me.ADTextBox39.Size = New System.Drawing.Size(34, 20)
        Me.ADTextBox39.TabIndex = 0
        Me.ADTextBox39.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ADTextBox39, "This is the distance in mm" & vbCrLf & "that the feeder will move" & vbCrLf & "when either of the Jog buttons" & vbCrLf & "are clicked.")
        Me.ADGroupBox29.BackColor = System.Drawing.Color.White
        Me.ADGroupBox29.Controls.Add(Me.ADWinds2)
        Me.ADGroupBox29.ForeColor = System.Drawing.Color.Black
        Me.ADGroupBox29.Location = New System.Drawing.Point(219, 14)
        Me.ADGroupBox29.Name = "ADGroupBox29"
        Me.ADGroupBox29.Size = New System.Drawing.Size(87, 61)
        Me.ADGroupBox29.TabIndex = 171
        Me.ADGroupBox29.TabStop = False
        Me.ADGroupBox29.Text = "Winds"
        Me.ToolTip1.SetToolTip(Me.ADGroupBox29, resources.GetString("ADGroupBox29.ToolTip"))
        Me.ADWinds2.BackColor = System.Drawing.Color.PaleGreen
        Me.ADWinds2.Location = New System.Drawing.Point(4, 25)
        Me.ADWinds2.Name = "ADWinds2"
        Me.ADWinds2.Size = New System.Drawing.Size(71, 20)
        Me.ADWinds2.TabIndex = 0
        Me.ADWinds2.TabStop = False
        Me.ADWinds2.Text = "000100.000"
        Me.ToolTip1.SetToolTip(Me.ADWinds2, resources.GetString("ADWinds2.ToolTip"))
        Me.ADButton7.BackColor = System.Drawing.Color.SteelBlue
        Me.ADButton7.ForeColor = System.Drawing.Color.White
        Me.ADButton7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADButton7.Location = New System.Drawing.Point(318, 134)
        Me.ADButton7.Name = "ADButton7"
        Me.ADButton7.Size = New System.Drawing.Size(90, 28)
        Me.ADButton7.TabIndex = 168
        Me.ADButton7.TabStop = False
        Me.ADButton7.Text = "Add Command"
        Me.ToolTip1.SetToolTip(Me.ADButton7, "Add Command" & vbCrLf & vbCrLf & "Clicking this button" & vbCrLf & "will add the command" & vbCrLf & "with the settings above" & vbCrLf & "to the script window.")
        Me.ADButton7.UseVisualStyleBackColor = False
        Me.ADGroupBox25.BackColor = System.Drawing.Color.White
        Me.ADGroupBox25.Controls.Add(Me.Label67)
        Me.ADGroupBox25.Controls.Add(Me.ADcalculatedspeed)
        Me.ADGroupBox25.Controls.Add(Me.Label110)
        Me.ADGroupBox25.Controls.Add(Me.ADSpeedco)
        Me.ADGroupBox25.ForeColor = System.Drawing.Color.Black
        Me.ADGroupBox25.Location = New System.Drawing.Point(191, 77)
        Me.ADGroupBox25.Name = "ADGroupBox25"
        Me.ADGroupBox25.Size = New System.Drawing.Size(104, 61)
        Me.ADGroupBox25.TabIndex = 175
        Me.ADGroupBox25.TabStop = False
        Me.ADGroupBox25.Text = "Speed RPM"
        Me.ToolTip1.SetToolTip(Me.ADGroupBox25, "Speed" & vbCrLf & vbCrLf & "This sets the speed" & vbCrLf & "in Revolutions Per Minute.")
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label67.Location = New System.Drawing.Point(6, 42)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(28, 13)
        Me.Label67.TabIndex = 10
        Me.Label67.Text = "Calc"
        Me.ADcalculatedspeed.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
        Me.ADcalculatedspeed.Location = New System.Drawing.Point(56, 38)
        Me.ADcalculatedspeed.Name = "ADcalculatedspeed"
        Me.ADcalculatedspeed.Size = New System.Drawing.Size(43, 20)
        Me.ADcalculatedspeed.TabIndex = 0
        Me.ADcalculatedspeed.TabStop = False
        Me.ADcalculatedspeed.Text = "300"
        Me.ToolTip1.SetToolTip(Me.ADcalculatedspeed, resources.GetString("ADcalculatedspeed.ToolTip"))
        Me.Label110.AutoSize = True
        Me.Label110.ForeColor = System.Drawing.Color.Black
        Me.Label110.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label110.Location = New System.Drawing.Point(6, 19)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(43, 13)
        Me.Label110.TabIndex = 7
        Me.Label110.Text = "Desired"
        Me.ADSpeedco.BackColor = System.Drawing.Color.PaleGreen
        Me.ADSpeedco.Location = New System.Drawing.Point(55, 14)
        Me.ADSpeedco.Name = "ADSpeedco"
        Me.ADSpeedco.Size = New System.Drawing.Size(43, 20)
        Me.ADSpeedco.TabIndex = 0
        Me.ADSpeedco.TabStop = False
        Me.ADSpeedco.Text = "300"
        Me.ToolTip1.SetToolTip(Me.ADSpeedco, "Speed" & vbCrLf & vbCrLf & "This sets the speed" & vbCrLf & "in Revolutions Per Minute.")
        Me.ADGroupBox27.BackColor = System.Drawing.Color.White
        Me.ADGroupBox27.Controls.Add(Me.ADStartramp)
        Me.ADGroupBox27.Controls.Add(Me.ADstartrampT)
        Me.ADGroupBox27.ForeColor = System.Drawing.Color.Black
        Me.ADGroupBox27.Location = New System.Drawing.Point(7, 14)
        Me.ADGroupBox27.Name = "ADGroupBox27"
        Me.ADGroupBox27.Size = New System.Drawing.Size(85, 61)
        Me.ADGroupBox27.TabIndex = 173
        Me.ADGroupBox27.TabStop = False
        Me.ADGroupBox27.Text = "Start Ramp"
        Me.ToolTip1.SetToolTip(Me.ADGroupBox27, "Start Ramp" & vbCrLf & vbCrLf & "Setting this to True" & vbCrLf & "will make the bobbin" & vbCrLf & "motor gradually increase" & vbCrLf & "in speed on startup.")
        Me.ADStartramp.AutoSize = True
        Me.ADStartramp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADStartramp.Location = New System.Drawing.Point(6, 38)
        Me.ADStartramp.Name = "ADStartramp"
        Me.ADStartramp.Size = New System.Drawing.Size(50, 17)
        Me.ADStartramp.TabIndex = 0
        Me.ADStartramp.Text = "False"
        Me.ToolTip1.SetToolTip(Me.ADStartramp, "Start Ramp" & vbCrLf & vbCrLf & "Setting this to True" & vbCrLf & "will make the bobbin" & vbCrLf & "motor gradually increase" & vbCrLf & "in speed on startup.")
        Me.ADStartramp.UseVisualStyleBackColor = True
        Me.ADstartrampT.AutoSize = True
        Me.ADstartrampT.Checked = True
        Me.ADstartrampT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADstartrampT.Location = New System.Drawing.Point(6, 19)
        Me.ADstartrampT.Name = "ADstartrampT"
        Me.ADstartrampT.Size = New System.Drawing.Size(47, 17)
        Me.ADstartrampT.TabIndex = 0
        Me.ADstartrampT.TabStop = True
        Me.ADstartrampT.Text = "True"
        Me.ToolTip1.SetToolTip(Me.ADstartrampT, "Start Ramp" & vbCrLf & vbCrLf & "Setting this to True" & vbCrLf & "will make the bobbin" & vbCrLf & "motor gradually increase" & vbCrLf & "in speed on startup.")
        Me.ADstartrampT.UseVisualStyleBackColor = True
        Me.ADGroupBox24.BackColor = System.Drawing.Color.White
        Me.ADGroupBox24.Controls.Add(Me.ADRadioButton10)
        Me.ADGroupBox24.Controls.Add(Me.ADFinishRampT)
        Me.ADGroupBox24.ForeColor = System.Drawing.Color.Black
        Me.ADGroupBox24.Location = New System.Drawing.Point(301, 77)
        Me.ADGroupBox24.Name = "ADGroupBox24"
        Me.ADGroupBox24.Size = New System.Drawing.Size(92, 61)
        Me.ADGroupBox24.TabIndex = 176
        Me.ADGroupBox24.TabStop = False
        Me.ADGroupBox24.Text = "Finish Ramp"
        Me.ToolTip1.SetToolTip(Me.ADGroupBox24, "Finish Ramp" & vbCrLf & vbCrLf & "Setting this to True" & vbCrLf & "will make the bobbin" & vbCrLf & "motor gradually slow" & vbCrLf & "in speed on finish.")
        Me.ADRadioButton10.AutoSize = True
        Me.ADRadioButton10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADRadioButton10.Location = New System.Drawing.Point(6, 38)
        Me.ADRadioButton10.Name = "ADRadioButton10"
        Me.ADRadioButton10.Size = New System.Drawing.Size(50, 17)
        Me.ADRadioButton10.TabIndex = 0
        Me.ADRadioButton10.Text = "False"
        Me.ToolTip1.SetToolTip(Me.ADRadioButton10, "Finish Ramp" & vbCrLf & vbCrLf & "Setting this to True" & vbCrLf & "will make the bobbin" & vbCrLf & "motor gradually slow" & vbCrLf & "in speed on finish.")
        Me.ADRadioButton10.UseVisualStyleBackColor = True
        Me.ADFinishRampT.AutoSize = True
        Me.ADFinishRampT.Checked = True
        Me.ADFinishRampT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADFinishRampT.Location = New System.Drawing.Point(6, 19)
        Me.ADFinishRampT.Name = "ADFinishRampT"
        Me.ADFinishRampT.Size = New System.Drawing.Size(47, 17)
        Me.ADFinishRampT.TabIndex = 0
        Me.ADFinishRampT.TabStop = True
        Me.ADFinishRampT.Text = "True"
        Me.ToolTip1.SetToolTip(Me.ADFinishRampT, "Finish Ramp" & vbCrLf & vbCrLf & "Setting this to True" & vbCrLf & "will make the bobbin" & vbCrLf & "motor gradually slow" & vbCrLf & "in speed on finish.")
        Me.ADFinishRampT.UseVisualStyleBackColor = True
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(11, 12)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(134, 20)
        Me.Label52.TabIndex = 115
        Me.Label52.Text = "Winds Completed"
        Me.ToolTip1.SetToolTip(Me.Label52, "This counter shows the" & vbCrLf & "total amount of winds" & vbCrLf & "that have been completed.")
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(5, 65)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(169, 20)
        Me.Label51.TabIndex = 107
        Me.Label51.Text = "Commands Processed"
        Me.ToolTip1.SetToolTip(Me.Label51, "This counter shows the" & vbCrLf & "total amount of commands" & vbCrLf & "that have been processed.")
        Me.ADLabel8.AutoSize = True
        Me.ADLabel8.BackColor = System.Drawing.Color.Black
        Me.ADLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ADLabel8.ForeColor = System.Drawing.Color.Lime
        Me.ADLabel8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADLabel8.Location = New System.Drawing.Point(12, 85)
        Me.ADLabel8.Name = "ADLabel8"
        Me.ADLabel8.Size = New System.Drawing.Size(110, 31)
        Me.ADLabel8.TabIndex = 106
        Me.ADLabel8.Text = "000000"
        Me.ToolTip1.SetToolTip(Me.ADLabel8, "This counter shows the" & vbCrLf & "total amount of commands" & vbCrLf & "that have been processed." & vbCrLf)
        Me.ADwindingsscript.AutoSize = True
        Me.ADwindingsscript.BackColor = System.Drawing.Color.Black
        Me.ADwindingsscript.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ADwindingsscript.ForeColor = System.Drawing.Color.Lime
        Me.ADwindingsscript.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADwindingsscript.Location = New System.Drawing.Point(4, 32)
        Me.ADwindingsscript.Name = "ADwindingsscript"
        Me.ADwindingsscript.Size = New System.Drawing.Size(151, 31)
        Me.ADwindingsscript.TabIndex = 114
        Me.ADwindingsscript.Text = "00000.000"
        Me.ToolTip1.SetToolTip(Me.ADwindingsscript, "This counter shows the" & vbCrLf & "total amount of winds" & vbCrLf & "that have been completed.")
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(365, 12)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(44, 20)
        Me.Label48.TabIndex = 117
        Me.Label48.Text = "RPM"
        Me.ToolTip1.SetToolTip(Me.Label48, "This display shows" & vbCrLf & "the speed that the" & vbCrLf & "bobbin motor is" & vbCrLf & "running.")
        Me.Button14.BackColor = System.Drawing.Color.SteelBlue
        Me.Button14.ForeColor = System.Drawing.Color.White
        Me.Button14.Location = New System.Drawing.Point(320, 74)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(78, 26)
        Me.Button14.TabIndex = 0
        Me.Button14.TabStop = False
        Me.Button14.Text = "Reset"
        Me.ToolTip1.SetToolTip(Me.Button14, "Clicking the Reset button" & vbCrLf & "will reset the Feeder Position" & vbCrLf & "counter to zero.")
        Me.Button14.UseVisualStyleBackColor = False
        Me.ADRPMBOX.AutoSize = True
        Me.ADRPMBOX.BackColor = System.Drawing.Color.Black
        Me.ADRPMBOX.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ADRPMBOX.ForeColor = System.Drawing.Color.Lime
        Me.ADRPMBOX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ADRPMBOX.Location = New System.Drawing.Point(349, 32)
        Me.ADRPMBOX.Name = "ADRPMBOX"
        Me.ADRPMBOX.Size = New System.Drawing.Size(78, 31)
        Me.ADRPMBOX.TabIndex = 116
        Me.ADRPMBOX.Text = "0000"
        Me.ToolTip1.SetToolTip(Me.ADRPMBOX, "This display shows" & vbCrLf & "the speed that the" & vbCrLf & "bobbin motor is" & vbCrLf & "running.")
        Me.Button8.BackColor = System.Drawing.Color.SteelBlue
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(123, 71)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(97, 47)
        Me.Button8.TabIndex = 0
        Me.Button8.TabStop = False
        Me.Button8.Text = "Goto Zero"
        Me.ToolTip1.SetToolTip(Me.Button8, "Clicking the Goto Zero button" & vbCrLf & "will move the feeder until" & vbCrLf & "it reaches the zero position" & vbCrLf & "based on where the current" & vbCrLf & "feeder position currently is." & vbCrLf)
        Me.Button8.UseVisualStyleBackColor = False
        Me.ADreturntozero.AutoSize = True
        Me.ADreturntozero.BackColor = System.Drawing.Color.Transparent
        Me.ADreturntozero.Location = New System.Drawing.Point(721, 108)
        Me.ADreturntozero.Name = "ADreturntozero"
        Me.ADreturntozero.Size = New System.Drawing.Size(140, 17)
    End Sub
    Friend WithEvents Label330 As System.Windows.Forms.Label
    Friend WithEvents OrthTotalWindings As System.Windows.Forms.TextBox
    Friend WithEvents Label328 As System.Windows.Forms.Label
    Friend WithEvents Label325 As System.Windows.Forms.Label
    Friend WithEvents CALCOrthCrosooverDECREASE As System.Windows.Forms.TextBox
    Friend WithEvents Label326 As System.Windows.Forms.Label
    Friend WithEvents Label323 As System.Windows.Forms.Label
    Friend WithEvents OrthCrosooverStart As System.Windows.Forms.TextBox
    Friend WithEvents Label324 As System.Windows.Forms.Label
    Friend WithEvents Label321 As System.Windows.Forms.Label
    Friend WithEvents OrthWireSize As System.Windows.Forms.TextBox
    Friend WithEvents Label322 As System.Windows.Forms.Label
    Friend WithEvents Label320 As System.Windows.Forms.Label
    Friend WithEvents OrthBobbinWidth As System.Windows.Forms.TextBox
    Friend WithEvents Label319 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents firmwareout As System.Windows.Forms.Label
    Friend WithEvents GroupBox44 As System.Windows.Forms.GroupBox
    Friend WithEvents answerback As System.Windows.Forms.TextBox
    Friend WithEvents CommsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label346 As System.Windows.Forms.Label
    Friend WithEvents CmbPort As System.Windows.Forms.ComboBox
    Friend WithEvents Label344 As System.Windows.Forms.Label
    Friend WithEvents BtnConnect As System.Windows.Forms.Button
    Friend WithEvents BtnDisconnect As System.Windows.Forms.Button
    Friend WithEvents Label345 As System.Windows.Forms.Label
    Friend WithEvents FirmwareUpdate As System.Windows.Forms.TabPage
    Friend WithEvents DFUgb1 As System.Windows.Forms.GroupBox
    Friend WithEvents DFUloadBut As System.Windows.Forms.Button
    Friend WithEvents DFUfileBox As System.Windows.Forms.TextBox
    Friend WithEvents DFUlabel1 As System.Windows.Forms.Label
    Friend WithEvents DFUgb2 As System.Windows.Forms.GroupBox
    Friend WithEvents DFUlog As System.Windows.Forms.TextBox
    Friend WithEvents DFUupdateBut As System.Windows.Forms.Button
    Friend WithEvents DFUlabel3 As System.Windows.Forms.Label
    Friend WithEvents DFUstatusBox As System.Windows.Forms.TextBox
    Friend WithEvents DFUlabel4 As System.Windows.Forms.Label
    Friend WithEvents DFUprogressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents DFUlabel2 As System.Windows.Forms.Label
    Friend WithEvents DFUdurationBox As System.Windows.Forms.TextBox
    Friend WithEvents DFUgb3 As System.Windows.Forms.GroupBox
    Friend WithEvents DFUdriversBut As System.Windows.Forms.Button
    Friend WithEvents Label357 As System.Windows.Forms.Label
    Friend WithEvents Label358 As System.Windows.Forms.Label
    Friend WithEvents Label359 As System.Windows.Forms.Label
    Friend WithEvents Label360 As System.Windows.Forms.Label
    Friend WithEvents Label361 As System.Windows.Forms.Label
    Friend WithEvents Label362 As System.Windows.Forms.Label
    Friend WithEvents Label379 As System.Windows.Forms.Label
    Friend WithEvents Label380 As System.Windows.Forms.Label
    Friend WithEvents Label381 As System.Windows.Forms.Label
    Friend WithEvents Label382 As System.Windows.Forms.Label
    Friend WithEvents Label383 As System.Windows.Forms.Label
    Friend WithEvents Label384 As System.Windows.Forms.Label
    Friend WithEvents Label385 As System.Windows.Forms.Label
    Friend WithEvents DFUlink1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label386 As System.Windows.Forms.Label
    Friend WithEvents Label387 As System.Windows.Forms.Label
    Friend WithEvents Label388 As System.Windows.Forms.Label
    Friend WithEvents Label389 As System.Windows.Forms.Label
    Friend WithEvents SCATterButton50 As System.Windows.Forms.Button
    Public WithEvents Timer3 As System.Windows.Forms.Timer
    Public WithEvents TextBox8 As System.Windows.Forms.TextBox
    Public WithEvents TextBox6 As System.Windows.Forms.TextBox
    Public WithEvents Xpulsebackbuffer As System.Windows.Forms.TextBox
    Public WithEvents Ypulsebackbuffer As System.Windows.Forms.TextBox
    Public WithEvents Label129 As System.Windows.Forms.Label
    Public WithEvents Label130 As System.Windows.Forms.Label
    Public WithEvents RichTextBox4 As System.Windows.Forms.RichTextBox
    Public WithEvents Label134 As System.Windows.Forms.Label
    Public WithEvents Label135 As System.Windows.Forms.Label
    Public WithEvents DebugOn As System.Windows.Forms.CheckBox
    Public WithEvents Label98 As System.Windows.Forms.Label
    Public WithEvents Framcount2 As System.Windows.Forms.TextBox
    Public WithEvents Label125 As System.Windows.Forms.Label
    Public WithEvents FramSector2 As System.Windows.Forms.TextBox
    Public WithEvents showerase As System.Windows.Forms.CheckBox
    Public WithEvents Button36 As System.Windows.Forms.Button
    Public WithEvents XTresult As System.Windows.Forms.TextBox
    Public WithEvents YTresult As System.Windows.Forms.TextBox
    Public WithEvents YpulsebackbufferPrev As System.Windows.Forms.TextBox
    Public WithEvents XpulsebackbufferPrev As System.Windows.Forms.TextBox
    Public WithEvents Timer4 As System.Windows.Forms.Timer
    Public WithEvents ProID As System.Windows.Forms.Button
    Public WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Public WithEvents TextBox7 As System.Windows.Forms.TextBox
    Public WithEvents pulseresultback As System.Windows.Forms.TextBox
    Public WithEvents Button49 As System.Windows.Forms.Button
    Public WithEvents Button50 As System.Windows.Forms.Button
    Public WithEvents sectorvalue As System.Windows.Forms.TextBox
    Public WithEvents startsec As System.Windows.Forms.TextBox
    Public WithEvents Label265 As System.Windows.Forms.Label
    Public WithEvents Machinelabel As System.Windows.Forms.Label
    Public WithEvents Button60 As System.Windows.Forms.Button
    Public WithEvents DOOREMERGENCY As System.Windows.Forms.Panel
    Public WithEvents Label281 As System.Windows.Forms.Label
    Public WithEvents hoodnotshut As System.Windows.Forms.Panel
    Public WithEvents Label282 As System.Windows.Forms.Label
    Public WithEvents Button61 As System.Windows.Forms.Button
    Public WithEvents Limitsgoneoff As System.Windows.Forms.Panel
    Public WithEvents Label283 As System.Windows.Forms.Label
    Public WithEvents Button71 As System.Windows.Forms.Button
    Public WithEvents ChooseMachine As System.Windows.Forms.Panel
    Public WithEvents Label356 As System.Windows.Forms.Label
    Public WithEvents MiniExternalBox As System.Windows.Forms.CheckBox
    Public WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Public WithEvents MiniMK6Select As System.Windows.Forms.Button
    Public WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Public WithEvents ChooseQuadmk2 As System.Windows.Forms.Button
    Public WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Public WithEvents Choose200mmMK6 As System.Windows.Forms.Button
    Public WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Public WithEvents MiniESkitinstalled As System.Windows.Forms.CheckBox
    Public WithEvents ESkitinstalled As System.Windows.Forms.CheckBox
    Public WithEvents ChooseMachineShow As System.Windows.Forms.CheckBox
    Public WithEvents ChooseCustom As System.Windows.Forms.Button
    Public WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Public WithEvents Label284 As System.Windows.Forms.Label
    Public WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Public WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents ChooseQUAD As System.Windows.Forms.Button
    Public WithEvents Choose200mmMK5 As System.Windows.Forms.Button
    Public WithEvents Choose200mmMK4 As System.Windows.Forms.Button
    Public WithEvents ChooseMini As System.Windows.Forms.Button
    Public WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Public WithEvents DebugGroup As System.Windows.Forms.GroupBox
End Class
End Namespace
