Namespace RENLEVIK
Partial Class frmUSB
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeLvdtAndOrthocyclicTabs()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUSB))
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DataGridView1
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridView1.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.DataGridView1.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView1.Size = New System.Drawing.Size(647, 314)
        Me.DataGridView1.TabIndex = 21
        '
        'Segment
        '
        Me.Segment.HeaderText = "Segment"
        Me.Segment.Name = "Segment"
        Me.Segment.Width = 55
        '
        'TurnPS
        '
        Me.TurnPS.HeaderText = "TPS"
        Me.TurnPS.Name = "TurnPS"
        Me.TurnPS.Width = 60
        '
        'TPS
        '
        Me.TPS.HeaderText = "TPS-inc"
        Me.TPS.Name = "TPS"
        Me.TPS.Width = 60
        '
        'Pitch
        '
        Me.Pitch.HeaderText = "Pitch inches"
        Me.Pitch.Name = "Pitch"
        Me.Pitch.Width = 80
        '
        'Pichmm
        '
        Me.Pichmm.HeaderText = "Pitch mm's"
        Me.Pichmm.Name = "Pichmm"
        Me.Pichmm.Width = 80
        '
        'XPosition
        '
        Me.XPosition.HeaderText = "Traverse Pos inches"
        Me.XPosition.Name = "XPosition"
        Me.XPosition.Width = 80
        '
        'Traverseposmm
        '
        Me.Traverseposmm.HeaderText = "Traverse Position mm"
        Me.Traverseposmm.Name = "Traverseposmm"
        '
        'RPM
        '
        Me.RPM.HeaderText = "RPM"
        Me.RPM.Name = "RPM"
        Me.RPM.Width = 80
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.ForeColor = System.Drawing.Color.Black
        Me.Label219.Location = New System.Drawing.Point(90, 2)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(526, 13)
        Me.Label219.TabIndex = 3
        Me.Label219.Text = "Will be adding metric to Imperial conversion later, for now you will need to manu" & _
    "ally convert from mm to Inches."
        '
        'LVDTS
        '
        Me.LVDTS.BackColor = System.Drawing.Color.White
        Me.LVDTS.Controls.Add(Me.Label354)
        Me.LVDTS.Controls.Add(Me.LinkLabel4)
        Me.LVDTS.Controls.Add(Me.Label161)
        Me.LVDTS.Controls.Add(Me.LV_reloadsample)
        Me.LVDTS.Controls.Add(Me.LV_help)
        Me.LVDTS.Controls.Add(Me.LV_FedOption_Dual)
        Me.LVDTS.Controls.Add(Me.LV_FedOption_Single)
        Me.LVDTS.Controls.Add(Me.Label363)
        Me.LVDTS.Controls.Add(Me.Label364)
        Me.LVDTS.Controls.Add(Me.LV_Total_Winds)
        Me.LVDTS.Controls.Add(Me.Label365)
        Me.LVDTS.Controls.Add(Me.LV_Total_Coil_Width)
        Me.LVDTS.Controls.Add(Me.LV_Load_Table)
        Me.LVDTS.Controls.Add(Me.LV_Save_Table)
        Me.LVDTS.Controls.Add(Me.LV_CopyCommands)
        Me.LVDTS.Controls.Add(Me.LV_LVDT_Tab_Control)
        Me.LVDTS.Controls.Add(Me.LV_RampOption)
        Me.LVDTS.Controls.Add(Me.Label366)
        Me.LVDTS.Controls.Add(Me.Label367)
        Me.LVDTS.Controls.Add(Me.Label368)
        Me.LVDTS.Controls.Add(Me.LV_FedOption_Label)
        Me.LVDTS.Controls.Add(Me.Label369)
        Me.LVDTS.Controls.Add(Me.Label370)
        Me.LVDTS.Controls.Add(Me.Label371)
        Me.LVDTS.Controls.Add(Me.Label372)
        Me.LVDTS.Controls.Add(Me.Label373)
        Me.LVDTS.Controls.Add(Me.Label374)
        Me.LVDTS.Controls.Add(Me.Label375)
        Me.LVDTS.Controls.Add(Me.LV_RampStartSpeed)
        Me.LVDTS.Controls.Add(Me.LV_RampWinds)
        Me.LVDTS.Controls.Add(Me.LV_RampStep)
        Me.LVDTS.Controls.Add(Me.LV_CalcWireSize)
        Me.LVDTS.Controls.Add(Me.LV_FedRes)
        Me.LVDTS.Controls.Add(Me.LV_WireSize)
        Me.LVDTS.Controls.Add(Me.LV_PrimarySpeed)
        Me.LVDTS.Controls.Add(Me.Label376)
        Me.LVDTS.Controls.Add(Me.LV_Layer_Gen)
        Me.LVDTS.Controls.Add(Me.Label377)
        Me.LVDTS.Controls.Add(Me.Label378)
        Me.LVDTS.Controls.Add(Me.LV_Seg_Width)
        Me.LVDTS.Controls.Add(Me.LV_Segment_Gen)
        Me.LVDTS.Controls.Add(Me.LV_CreateCommands)
        Me.LVDTS.Controls.Add(Me.LV_Gen_Table)
        Me.LVDTS.ForeColor = System.Drawing.Color.Black
        Me.LVDTS.Location = New System.Drawing.Point(4, 22)
        Me.LVDTS.Name = "LVDTS"
        Me.LVDTS.Padding = New System.Windows.Forms.Padding(3)
        Me.LVDTS.Size = New System.Drawing.Size(1405, 544)
        Me.LVDTS.TabIndex = 14
        Me.LVDTS.Text = "LVDT Script"
        '
        'Label354
        '
        Me.Label354.AutoSize = True
        Me.Label354.Location = New System.Drawing.Point(37, 38)
        Me.Label354.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(57, 13)
        Me.Label354.TabIndex = 100
        Me.Label354.Text = "Segments:"
        Me.Label354.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel4.Location = New System.Drawing.Point(409, 9)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(292, 18)
        Me.LinkLabel4.TabIndex = 99
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "https://www.coilwinder.example/lvdt-script-generator/"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.Location = New System.Drawing.Point(156, 512)
        Me.Label161.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(736, 16)
        Me.Label161.TabIndex = 98
        Me.Label161.Text = "After creating Script, Click Copy to Absolute Scripting button and then click Sim" & _
    "ulate button to preview coil." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LV_reloadsample
        '
        Me.LV_reloadsample.BackColor = System.Drawing.Color.SteelBlue
        Me.LV_reloadsample.ForeColor = System.Drawing.Color.White
        Me.LV_reloadsample.Location = New System.Drawing.Point(23, 3)
        Me.LV_reloadsample.Margin = New System.Windows.Forms.Padding(2)
        Me.LV_reloadsample.Name = "LV_reloadsample"
        Me.LV_reloadsample.Size = New System.Drawing.Size(171, 34)
        Me.LV_reloadsample.TabIndex = 97
        Me.LV_reloadsample.Text = "Re-Load Sample Script"
        Me.LV_reloadsample.UseVisualStyleBackColor = False
        '
        'LV_help
        '
        Me.LV_help.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.128!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LV_help.Location = New System.Drawing.Point(848, 29)
        Me.LV_help.Margin = New System.Windows.Forms.Padding(2)
        Me.LV_help.Name = "LV_help"
        Me.LV_help.Size = New System.Drawing.Size(38, 41)
        Me.LV_help.TabIndex = 96
        Me.LV_help.Text = "?"
        Me.LV_help.UseVisualStyleBackColor = True
        '
        'LV_FedOption_Dual
        '
        Me.LV_FedOption_Dual.AutoSize = True
        Me.LV_FedOption_Dual.Enabled = False
        Me.LV_FedOption_Dual.Location = New System.Drawing.Point(155, 140)
        Me.LV_FedOption_Dual.Margin = New System.Windows.Forms.Padding(2)
        Me.LV_FedOption_Dual.Name = "LV_FedOption_Dual"
        Me.LV_FedOption_Dual.Size = New System.Drawing.Size(47, 17)
        Me.LV_FedOption_Dual.TabIndex = 95
        Me.LV_FedOption_Dual.Text = "Dual"
        Me.LV_FedOption_Dual.UseVisualStyleBackColor = True
        '
        'LV_FedOption_Single
        '
        Me.LV_FedOption_Single.AutoSize = True
        Me.LV_FedOption_Single.Checked = True
        Me.LV_FedOption_Single.Enabled = False
        Me.LV_FedOption_Single.Location = New System.Drawing.Point(104, 140)
        Me.LV_FedOption_Single.Margin = New System.Windows.Forms.Padding(2)
        Me.LV_FedOption_Single.Name = "LV_FedOption_Single"
        Me.LV_FedOption_Single.Size = New System.Drawing.Size(54, 17)
        Me.LV_FedOption_Single.TabIndex = 94
        Me.LV_FedOption_Single.TabStop = True
        Me.LV_FedOption_Single.Text = "Single"
        Me.LV_FedOption_Single.UseVisualStyleBackColor = True
        '
        'Label363
        '
        Me.Label363.AutoSize = True
        Me.Label363.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.096!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label363.Location = New System.Drawing.Point(537, 44)
        Me.Label363.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label363.Name = "Label363"
        Me.Label363.Size = New System.Drawing.Size(37, 20)
        Me.Label363.TabIndex = 91
        Me.Label363.Text = "mm"
        Me.Label363.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label364
        '
        Me.Label364.AutoSize = True
        Me.Label364.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.096!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label364.Location = New System.Drawing.Point(598, 45)
        Me.Label364.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label364.Name = "Label364"
        Me.Label364.Size = New System.Drawing.Size(103, 20)
        Me.Label364.TabIndex = 92
        Me.Label364.Text = "Total Winds:"
        Me.Label364.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LV_Total_Winds
        '
        Me.LV_Total_Winds.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LV_Total_Winds.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.096!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LV_Total_Winds.Location = New System.Drawing.Point(704, 42)
        Me.LV_Total_Winds.Margin = New System.Windows.Forms.Padding(2)
        Me.LV_Total_Winds.Name = "LV_Total_Winds"
        Me.LV_Total_Winds.ReadOnly = True
        Me.LV_Total_Winds.Size = New System.Drawing.Size(83, 26)
        Me.LV_Total_Winds.TabIndex = 89
        Me.LV_Total_Winds.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label365
        '
        Me.Label365.AutoSize = True
        Me.Label365.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.096!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label365.Location = New System.Drawing.Point(324, 44)
        Me.Label365.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label365.Name = "Label365"
        Me.Label365.Size = New System.Drawing.Size(133, 20)
        Me.Label365.TabIndex = 93
        Me.Label365.Text = "Total Coil Width:"
        Me.Label365.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LV_Total_Coil_Width
        '
        Me.LV_Total_Coil_Width.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LV_Total_Coil_Width.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.096!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LV_Total_Coil_Width.Location = New System.Drawing.Point(459, 42)
        Me.LV_Total_Coil_Width.Margin = New System.Windows.Forms.Padding(2)
        Me.LV_Total_Coil_Width.Name = "LV_Total_Coil_Width"
        Me.LV_Total_Coil_Width.ReadOnly = True
        Me.LV_Total_Coil_Width.Size = New System.Drawing.Size(74, 26)
        Me.LV_Total_Coil_Width.TabIndex = 90
        Me.LV_Total_Coil_Width.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LV_Load_Table
        '
        Me.LV_Load_Table.BackColor = System.Drawing.Color.SteelBlue
        Me.LV_Load_Table.ForeColor = System.Drawing.Color.White
        Me.LV_Load_Table.Location = New System.Drawing.Point(24, 474)
        Me.LV_Load_Table.Margin = New System.Windows.Forms.Padding(2)
        Me.LV_Load_Table.Name = "LV_Load_Table"
        Me.LV_Load_Table.Size = New System.Drawing.Size(171, 34)
        Me.LV_Load_Table.TabIndex = 88
        Me.LV_Load_Table.Text = "Load Table"
        Me.LV_Load_Table.UseVisualStyleBackColor = False
        '
        'LV_Save_Table
        '
        Me.LV_Save_Table.BackColor = System.Drawing.Color.SteelBlue
        Me.LV_Save_Table.ForeColor = System.Drawing.Color.White
        Me.LV_Save_Table.Location = New System.Drawing.Point(24, 438)
        Me.LV_Save_Table.Margin = New System.Windows.Forms.Padding(2)
        Me.LV_Save_Table.Name = "LV_Save_Table"
        Me.LV_Save_Table.Size = New System.Drawing.Size(171, 34)
        Me.LV_Save_Table.TabIndex = 87
        Me.LV_Save_Table.Text = "Save Table"
        Me.LV_Save_Table.UseVisualStyleBackColor = False
        '
        'LV_CopyCommands
        '
        Me.LV_CopyCommands.BackColor = System.Drawing.Color.SteelBlue
        Me.LV_CopyCommands.ForeColor = System.Drawing.Color.White
        Me.LV_CopyCommands.Location = New System.Drawing.Point(24, 404)
        Me.LV_CopyCommands.Margin = New System.Windows.Forms.Padding(2)
        Me.LV_CopyCommands.Name = "LV_CopyCommands"
        Me.LV_CopyCommands.Size = New System.Drawing.Size(171, 34)
        Me.LV_CopyCommands.TabIndex = 86
        Me.LV_CopyCommands.Text = "Copy to Absolute Scripting Tab"
        Me.LV_CopyCommands.UseVisualStyleBackColor = False
        '
        'LV_LVDT_Tab_Control
        '
        Me.LV_LVDT_Tab_Control.Controls.Add(Me.TabPage12)
        Me.LV_LVDT_Tab_Control.Controls.Add(Me.TabPage14)
        Me.LV_LVDT_Tab_Control.Location = New System.Drawing.Point(205, 57)
        Me.LV_LVDT_Tab_Control.Margin = New System.Windows.Forms.Padding(2)
        Me.LV_LVDT_Tab_Control.Name = "LV_LVDT_Tab_Control"
        Me.LV_LVDT_Tab_Control.SelectedIndex = 0
        Me.LV_LVDT_Tab_Control.Size = New System.Drawing.Size(686, 448)
        Me.LV_LVDT_Tab_Control.TabIndex = 85
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.PictureBox21)
        Me.TabPage12.Controls.Add(Me.LV_LVDT_Table)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage12.Size = New System.Drawing.Size(678, 422)
        Me.TabPage12.TabIndex = 0
        Me.TabPage12.Text = "Data Table"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'PictureBox21
        '
        Me.PictureBox21.Image = CType(resources.GetObject("PictureBox21.Image"), System.Drawing.Image)
        Me.PictureBox21.Location = New System.Drawing.Point(14, 351)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(632, 66)
        Me.PictureBox21.TabIndex = 8
        Me.PictureBox21.TabStop = False
        '
        'LV_LVDT_Table
        '
        Me.LV_LVDT_Table.AllowUserToAddRows = False
        Me.LV_LVDT_Table.AllowUserToDeleteRows = False
        Me.LV_LVDT_Table.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.LV_LVDT_Table.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.LV_LVDT_Table.Location = New System.Drawing.Point(4, 5)
        Me.LV_LVDT_Table.Margin = New System.Windows.Forms.Padding(2)
        Me.LV_LVDT_Table.Name = "LV_LVDT_Table"
        Me.LV_LVDT_Table.RowHeadersWidth = 53
        Me.LV_LVDT_Table.RowTemplate.Height = 24
        Me.LV_LVDT_Table.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.LV_LVDT_Table.Size = New System.Drawing.Size(670, 341)
        Me.LV_LVDT_Table.StandardTab = True
        Me.LV_LVDT_Table.TabIndex = 7
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.LV_LVDT_RTB)
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage14.Size = New System.Drawing.Size(678, 422)
        Me.TabPage14.TabIndex = 1
        Me.TabPage14.Text = "Script"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'LV_LVDT_RTB
        '
        Me.LV_LVDT_RTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LV_LVDT_RTB.Location = New System.Drawing.Point(5, 5)
        Me.LV_LVDT_RTB.Name = "LV_LVDT_RTB"
        Me.LV_LVDT_RTB.Size = New System.Drawing.Size(670, 415)
        Me.LV_LVDT_RTB.TabIndex = 225
        Me.LV_LVDT_RTB.TabStop = False
        Me.LV_LVDT_RTB.Text = ""
        Me.LV_LVDT_RTB.WordWrap = False
        '
        'LV_RampOption
        '
        Me.LV_RampOption.AutoSize = True
        Me.LV_RampOption.Checked = True
        Me.LV_RampOption.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LV_RampOption.Location = New System.Drawing.Point(103, 266)
        Me.LV_RampOption.Margin = New System.Windows.Forms.Padding(2)
        Me.LV_RampOption.Name = "LV_RampOption"
        Me.LV_RampOption.Size = New System.Drawing.Size(104, 17)
        Me.LV_RampOption.TabIndex = 84
        Me.LV_RampOption.Text = "Enable Ramping"
        Me.LV_RampOption.UseVisualStyleBackColor = True
        '
        'Label366
        '
        Me.Label366.AutoSize = True
        Me.Label366.Location = New System.Drawing.Point(22, 341)
        Me.Label366.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label366.Name = "Label366"
        Me.Label366.Size = New System.Drawing.Size(73, 13)
        Me.Label366.TabIndex = 80
        Me.Label366.Text = "Starting RPM:"
        Me.Label366.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label367
        '
        Me.Label367.AutoSize = True
        Me.Label367.Location = New System.Drawing.Point(52, 319)
        Me.Label367.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label367.Name = "Label367"
        Me.Label367.Size = New System.Drawing.Size(40, 13)
        Me.Label367.TabIndex = 79
        Me.Label367.Text = "Winds:"
        Me.Label367.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label368
        '
        Me.Label368.AutoSize = True
        Me.Label368.Location = New System.Drawing.Point(38, 297)
        Me.Label368.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label368.Name = "Label368"
        Me.Label368.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label368.Size = New System.Drawing.Size(57, 13)
        Me.Label368.TabIndex = 78
        Me.Label368.Text = "Increment:"
        Me.Label368.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LV_FedOption_Label
        '
        Me.LV_FedOption_Label.AutoSize = True
        Me.LV_FedOption_Label.Location = New System.Drawing.Point(25, 141)
        Me.LV_FedOption_Label.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LV_FedOption_Label.Name = "LV_FedOption_Label"
        Me.LV_FedOption_Label.Size = New System.Drawing.Size(82, 13)
        Me.LV_FedOption_Label.TabIndex = 83
        Me.LV_FedOption_Label.Text = "Traverse Mode:"
        Me.LV_FedOption_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label369
        '
        Me.Label369.AutoSize = True
        Me.Label369.Location = New System.Drawing.Point(27, 169)
        Me.Label369.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label369.Name = "Label369"
        Me.Label369.Size = New System.Drawing.Size(65, 13)
        Me.Label369.TabIndex = 82
        Me.Label369.Text = "Feeder Res:"
        Me.Label369.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label370
        '
        Me.Label370.AutoSize = True
        Me.Label370.Location = New System.Drawing.Point(173, 238)
        Me.Label370.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label370.Name = "Label370"
        Me.Label370.Size = New System.Drawing.Size(23, 13)
        Me.Label370.TabIndex = 81
        Me.Label370.Text = "mm"
        Me.Label370.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label371
        '
        Me.Label371.AutoSize = True
        Me.Label371.Location = New System.Drawing.Point(173, 60)
        Me.Label371.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label371.Name = "Label371"
        Me.Label371.Size = New System.Drawing.Size(23, 13)
        Me.Label371.TabIndex = 77
        Me.Label371.Text = "mm"
        Me.Label371.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label372
        '
        Me.Label372.AutoSize = True
        Me.Label372.Location = New System.Drawing.Point(173, 214)
        Me.Label372.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label372.Name = "Label372"
        Me.Label372.Size = New System.Drawing.Size(23, 13)
        Me.Label372.TabIndex = 73
        Me.Label372.Text = "mm"
        Me.Label372.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label373
        '
        Me.Label373.AutoSize = True
        Me.Label373.Location = New System.Drawing.Point(15, 238)
        Me.Label373.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label373.Name = "Label373"
        Me.Label373.Size = New System.Drawing.Size(79, 13)
        Me.Label373.TabIndex = 72
        Me.Label373.Text = "Calc Wire Size:"
        Me.Label373.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label374
        '
        Me.Label374.AutoSize = True
        Me.Label374.Location = New System.Drawing.Point(38, 215)
        Me.Label374.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label374.Name = "Label374"
        Me.Label374.Size = New System.Drawing.Size(55, 13)
        Me.Label374.TabIndex = 74
        Me.Label374.Text = "Wire Size:"
        Me.Label374.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label375
        '
        Me.Label375.AutoSize = True
        Me.Label375.Location = New System.Drawing.Point(25, 192)
        Me.Label375.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(70, 13)
        Me.Label375.TabIndex = 76
        Me.Label375.Text = "Bobbin RPM:"
        Me.Label375.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LV_RampStartSpeed
        '
        Me.LV_RampStartSpeed.Location = New System.Drawing.Point(102, 339)
        Me.LV_RampStartSpeed.Margin = New System.Windows.Forms.Padding(2)
        Me.LV_RampStartSpeed.Name = "LV_RampStartSpeed"
        Me.LV_RampStartSpeed.Size = New System.Drawing.Size(95, 20)
        Me.LV_RampStartSpeed.TabIndex = 66
        Me.LV_RampStartSpeed.Text = "50"
        '
        'LV_RampWinds
        '
        Me.LV_RampWinds.Location = New System.Drawing.Point(102, 316)
        Me.LV_RampWinds.Margin = New System.Windows.Forms.Padding(2)
        Me.LV_RampWinds.Name = "LV_RampWinds"
        Me.LV_RampWinds.Size = New System.Drawing.Size(95, 20)
        Me.LV_RampWinds.TabIndex = 67
        Me.LV_RampWinds.Text = "4"
        '
        'LV_RampStep
        '
        Me.LV_RampStep.Location = New System.Drawing.Point(102, 293)
        Me.LV_RampStep.Margin = New System.Windows.Forms.Padding(2)
        Me.LV_RampStep.Name = "LV_RampStep"
        Me.LV_RampStep.Size = New System.Drawing.Size(95, 20)
        Me.LV_RampStep.TabIndex = 64
        Me.LV_RampStep.Text = "30"
        '
        'LV_CalcWireSize
        '
        Me.LV_CalcWireSize.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LV_CalcWireSize.Enabled = False
        Me.LV_CalcWireSize.ForeColor = System.Drawing.SystemColors.InfoText
        Me.LV_CalcWireSize.Location = New System.Drawing.Point(102, 235)
        Me.LV_CalcWireSize.Margin = New System.Windows.Forms.Padding(2)
        Me.LV_CalcWireSize.Name = "LV_CalcWireSize"
        Me.LV_CalcWireSize.ReadOnly = True
        Me.LV_CalcWireSize.Size = New System.Drawing.Size(68, 20)
        Me.LV_CalcWireSize.TabIndex = 65
        Me.LV_CalcWireSize.Text = "0.13"
        '
        'LV_FedRes
        '
        Me.LV_FedRes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LV_FedRes.Enabled = False
        Me.LV_FedRes.Location = New System.Drawing.Point(102, 165)
        Me.LV_FedRes.Margin = New System.Windows.Forms.Padding(2)
        Me.LV_FedRes.Name = "LV_FedRes"
        Me.LV_FedRes.Size = New System.Drawing.Size(96, 20)
        Me.LV_FedRes.TabIndex = 68
        Me.LV_FedRes.Text = "0.0003125"
        '
        'LV_WireSize
        '
        Me.LV_WireSize.Location = New System.Drawing.Point(102, 211)
        Me.LV_WireSize.Margin = New System.Windows.Forms.Padding(2)
        Me.LV_WireSize.Name = "LV_WireSize"
        Me.LV_WireSize.Size = New System.Drawing.Size(68, 20)
        Me.LV_WireSize.TabIndex = 71
        Me.LV_WireSize.Text = "0.13"
        '
        'LV_PrimarySpeed
        '
        Me.LV_PrimarySpeed.Location = New System.Drawing.Point(103, 188)
        Me.LV_PrimarySpeed.Margin = New System.Windows.Forms.Padding(2)
        Me.LV_PrimarySpeed.Name = "LV_PrimarySpeed"
        Me.LV_PrimarySpeed.Size = New System.Drawing.Size(95, 20)
        Me.LV_PrimarySpeed.TabIndex = 70
        Me.LV_PrimarySpeed.Text = "600"
        '
        'Label376
        '
        Me.Label376.AutoSize = True
        Me.Label376.Location = New System.Drawing.Point(51, 82)
        Me.Label376.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label376.Name = "Label376"
        Me.Label376.Size = New System.Drawing.Size(41, 13)
        Me.Label376.TabIndex = 75
        Me.Label376.Text = "Layers:"
        Me.Label376.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LV_Layer_Gen
        '
        Me.LV_Layer_Gen.Location = New System.Drawing.Point(103, 80)
        Me.LV_Layer_Gen.Margin = New System.Windows.Forms.Padding(2)
        Me.LV_Layer_Gen.Name = "LV_Layer_Gen"
        Me.LV_Layer_Gen.Size = New System.Drawing.Size(67, 20)
        Me.LV_Layer_Gen.TabIndex = 69
        Me.LV_Layer_Gen.Text = "4"
        '
        'Label377
        '
        Me.Label377.AutoSize = True
        Me.Label377.Location = New System.Drawing.Point(14, 59)
        Me.Label377.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label377.Name = "Label377"
        Me.Label377.Size = New System.Drawing.Size(83, 13)
        Me.Label377.TabIndex = 62
        Me.Label377.Text = "Segment Width:"
        Me.Label377.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label378
        '
        Me.Label378.AutoSize = True
        Me.Label378.Location = New System.Drawing.Point(239, 13)
        Me.Label378.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label378.Name = "Label378"
        Me.Label378.Size = New System.Drawing.Size(165, 13)
        Me.Label378.TabIndex = 63
        Me.Label378.Text = "For more information Click on link:"
        Me.Label378.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LV_Seg_Width
        '
        Me.LV_Seg_Width.Location = New System.Drawing.Point(103, 57)
        Me.LV_Seg_Width.Margin = New System.Windows.Forms.Padding(2)
        Me.LV_Seg_Width.Name = "LV_Seg_Width"
        Me.LV_Seg_Width.Size = New System.Drawing.Size(67, 20)
        Me.LV_Seg_Width.TabIndex = 60
        Me.LV_Seg_Width.Text = "12"
        '
        'LV_Segment_Gen
        '
        Me.LV_Segment_Gen.Location = New System.Drawing.Point(103, 34)
        Me.LV_Segment_Gen.Margin = New System.Windows.Forms.Padding(2)
        Me.LV_Segment_Gen.Name = "LV_Segment_Gen"
        Me.LV_Segment_Gen.Size = New System.Drawing.Size(67, 20)
        Me.LV_Segment_Gen.TabIndex = 61
        Me.LV_Segment_Gen.Text = "13"
        '
        'LV_CreateCommands
        '
        Me.LV_CreateCommands.BackColor = System.Drawing.Color.SteelBlue
        Me.LV_CreateCommands.ForeColor = System.Drawing.Color.White
        Me.LV_CreateCommands.Location = New System.Drawing.Point(24, 368)
        Me.LV_CreateCommands.Margin = New System.Windows.Forms.Padding(2)
        Me.LV_CreateCommands.Name = "LV_CreateCommands"
        Me.LV_CreateCommands.Size = New System.Drawing.Size(171, 34)
        Me.LV_CreateCommands.TabIndex = 58
        Me.LV_CreateCommands.Text = "Create Script"
        Me.LV_CreateCommands.UseVisualStyleBackColor = False
        '
        'LV_Gen_Table
        '
        Me.LV_Gen_Table.BackColor = System.Drawing.Color.SteelBlue
        Me.LV_Gen_Table.ForeColor = System.Drawing.Color.White
        Me.LV_Gen_Table.Location = New System.Drawing.Point(23, 103)
        Me.LV_Gen_Table.Margin = New System.Windows.Forms.Padding(2)
        Me.LV_Gen_Table.Name = "LV_Gen_Table"
        Me.LV_Gen_Table.Size = New System.Drawing.Size(171, 34)
        Me.LV_Gen_Table.TabIndex = 59
        Me.LV_Gen_Table.Text = "Generate Table"
        Me.LV_Gen_Table.UseVisualStyleBackColor = False
        '
        'Orthocyclic
        '
        Me.Orthocyclic.BackColor = System.Drawing.Color.Black
        Me.Orthocyclic.Controls.Add(Me.GroupBox8)
        Me.Orthocyclic.Location = New System.Drawing.Point(4, 22)
        Me.Orthocyclic.Name = "Orthocyclic"
        Me.Orthocyclic.Padding = New System.Windows.Forms.Padding(3)
        Me.Orthocyclic.Size = New System.Drawing.Size(1405, 544)
        Me.Orthocyclic.TabIndex = 12
        Me.Orthocyclic.Text = "Orthocyclic Script"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.White
        Me.GroupBox8.Controls.Add(Me.Label343)
        Me.GroupBox8.Controls.Add(Me.LinkLabel1)
        Me.GroupBox8.Controls.Add(Me.Label342)
        Me.GroupBox8.Controls.Add(Me.Button80)
        Me.GroupBox8.Controls.Add(Me.Label340)
        Me.GroupBox8.Controls.Add(Me.OrthSpeed)
        Me.GroupBox8.Controls.Add(Me.Label341)
        Me.GroupBox8.Controls.Add(Me.Label327)
        Me.GroupBox8.Controls.Add(Me.degreeCALCOrthCrosooverStart)
        Me.GroupBox8.Controls.Add(Me.Label339)
        Me.GroupBox8.Controls.Add(Me.Label337)
        Me.GroupBox8.Controls.Add(Me.CALCOrthTURN)
        Me.GroupBox8.Controls.Add(Me.Label338)
        Me.GroupBox8.Controls.Add(Me.RichTextBox6)
        Me.GroupBox8.Controls.Add(Me.CalculateOrtho)
        Me.GroupBox8.Controls.Add(Me.Label335)
        Me.GroupBox8.Controls.Add(Me.CALCOrthCrosooverStart)
        Me.GroupBox8.Controls.Add(Me.Label336)
        Me.GroupBox8.Controls.Add(Me.Label333)
        Me.GroupBox8.Controls.Add(Me.CALCOrthWireSize)
        Me.GroupBox8.Controls.Add(Me.Label334)
        Me.GroupBox8.Controls.Add(Me.Label331)
        Me.GroupBox8.Controls.Add(Me.CALCOrthBobbinWidth)
        Me.GroupBox8.Controls.Add(Me.Label332)
        Me.GroupBox8.Controls.Add(Me.Label329)
        Me.GroupBox8.Controls.Add(Me.CALCOrthWindsPL)
        Me.GroupBox8.Controls.Add(Me.Label330)
        Me.GroupBox8.Controls.Add(Me.OrthTotalWindings)
        Me.GroupBox8.Controls.Add(Me.Label328)
        Me.GroupBox8.Controls.Add(Me.Label325)
        Me.GroupBox8.Controls.Add(Me.CALCOrthCrosooverDECREASE)
        Me.GroupBox8.Controls.Add(Me.Label326)
        Me.GroupBox8.Controls.Add(Me.Label323)
        Me.GroupBox8.Controls.Add(Me.OrthCrosooverStart)
        Me.GroupBox8.Controls.Add(Me.Label324)
        Me.GroupBox8.Controls.Add(Me.Label321)
        Me.GroupBox8.Controls.Add(Me.OrthWireSize)
        Me.GroupBox8.Controls.Add(Me.Label322)
        Me.GroupBox8.Controls.Add(Me.Label320)
        Me.GroupBox8.Controls.Add(Me.OrthBobbinWidth)
        Me.GroupBox8.Controls.Add(Me.Label319)
        Me.GroupBox8.Controls.Add(Me.PictureBox3)
        Me.GroupBox8.Location = New System.Drawing.Point(14, 13)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(871, 522)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "BETA Orthocyclic Script Creator"
        '
        'Label343
        '
        Me.Label343.AutoSize = True
        Me.Label343.BackColor = System.Drawing.Color.White
        Me.Label343.ForeColor = System.Drawing.Color.Black
        Me.Label343.Location = New System.Drawing.Point(62, 476)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(318, 13)
        Me.Label343.TabIndex = 42
        Me.Label343.Text = "More information on Orthocyclic winding can be found on our FAQ"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(16, 489)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(523, 18)
        Me.LinkLabel1.TabIndex = 41
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "http://www.coilwinder.example/index.php/ufaqs/how-do-i-get-a-tidy-and-even-layered-coil"
        '
        'Label342
        '
        Me.Label342.AutoSize = True
        Me.Label342.BackColor = System.Drawing.Color.White
        Me.Label342.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label342.ForeColor = System.Drawing.Color.Black
        Me.Label342.Location = New System.Drawing.Point(510, 248)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(313, 40)
        Me.Label342.TabIndex = 40
        Me.Label342.Text = "This is a test feature and at the moment for" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "small width coils " & _
    "of around 20mm max." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Button80
        '
        Me.Button80.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button80.ForeColor = System.Drawing.Color.Black
        Me.Button80.Location = New System.Drawing.Point(612, 442)
        Me.Button80.Name = "Button80"
        Me.Button80.Size = New System.Drawing.Size(99, 51)
        Me.Button80.TabIndex = 39
        Me.Button80.Text = "Copy to Script Engine"
        Me.Button80.UseVisualStyleBackColor = False
        '
        'Label340
        '
        Me.Label340.AutoSize = True
        Me.Label340.BackColor = System.Drawing.Color.White
        Me.Label340.ForeColor = System.Drawing.Color.Black
        Me.Label340.Location = New System.Drawing.Point(609, 150)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(31, 13)
        Me.Label340.TabIndex = 38
        Me.Label340.Text = "RPM"
        '
        'OrthSpeed
        '
        Me.OrthSpeed.BackColor = System.Drawing.Color.PaleGreen
        Me.OrthSpeed.Location = New System.Drawing.Point(547, 143)
        Me.OrthSpeed.Name = "OrthSpeed"
        Me.OrthSpeed.Size = New System.Drawing.Size(56, 20)
        Me.OrthSpeed.TabIndex = 37
        Me.OrthSpeed.Text = "100"
        '
        'Label341
        '
        Me.Label341.AutoSize = True
        Me.Label341.BackColor = System.Drawing.Color.White
        Me.Label341.ForeColor = System.Drawing.Color.Black
        Me.Label341.Location = New System.Drawing.Point(495, 150)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(38, 13)
        Me.Label341.TabIndex = 36
        Me.Label341.Text = "Speed"
        '
        'Label327
        '
        Me.Label327.AutoSize = True
        Me.Label327.BackColor = System.Drawing.Color.White
        Me.Label327.ForeColor = System.Drawing.Color.Black
        Me.Label327.Location = New System.Drawing.Point(830, 146)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(25, 13)
        Me.Label327.TabIndex = 35
        Me.Label327.Text = "turn"
        '
        'degreeCALCOrthCrosooverStart
        '
        Me.degreeCALCOrthCrosooverStart.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.degreeCALCOrthCrosooverStart.Location = New System.Drawing.Point(745, 139)
        Me.degreeCALCOrthCrosooverStart.Name = "degreeCALCOrthCrosooverStart"
        Me.degreeCALCOrthCrosooverStart.ReadOnly = True
        Me.degreeCALCOrthCrosooverStart.Size = New System.Drawing.Size(78, 20)
        Me.degreeCALCOrthCrosooverStart.TabIndex = 34
        Me.degreeCALCOrthCrosooverStart.Text = "2"
        '
        'Label339
        '
        Me.Label339.AutoSize = True
        Me.Label339.BackColor = System.Drawing.Color.White
        Me.Label339.ForeColor = System.Drawing.Color.Black
        Me.Label339.Location = New System.Drawing.Point(658, 146)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(84, 13)
        Me.Label339.TabIndex = 33
        Me.Label339.Text = "Cross Over Start"
        '
        'Label337
        '
        Me.Label337.AutoSize = True
        Me.Label337.BackColor = System.Drawing.Color.White
        Me.Label337.ForeColor = System.Drawing.Color.Black
        Me.Label337.Location = New System.Drawing.Point(830, 212)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(25, 13)
        Me.Label337.TabIndex = 32
        Me.Label337.Text = "turn"
        '
        'CALCOrthTURN
        '
        Me.CALCOrthTURN.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CALCOrthTURN.Location = New System.Drawing.Point(745, 205)
        Me.CALCOrthTURN.Name = "CALCOrthTURN"
        Me.CALCOrthTURN.ReadOnly = True
        Me.CALCOrthTURN.Size = New System.Drawing.Size(78, 20)
        Me.CALCOrthTURN.TabIndex = 31
        Me.CALCOrthTURN.Text = "2"
        '
        'Label338
        '
        Me.Label338.AutoSize = True
        Me.Label338.BackColor = System.Drawing.Color.White
        Me.Label338.ForeColor = System.Drawing.Color.Black
        Me.Label338.Location = New System.Drawing.Point(649, 207)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(94, 26)
        Me.Label338.TabIndex = 30
        Me.Label338.Text = "Decrease Cross " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Over Start per turn"
        '
        'RichTextBox6
        '
        Me.RichTextBox6.Location = New System.Drawing.Point(517, 291)
        Me.RichTextBox6.Name = "RichTextBox6"
        Me.RichTextBox6.Size = New System.Drawing.Size(265, 133)
        Me.RichTextBox6.TabIndex = 29
        Me.RichTextBox6.Text = ""
        '
        'CalculateOrtho
        '
        Me.CalculateOrtho.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CalculateOrtho.ForeColor = System.Drawing.Color.Black
        Me.CalculateOrtho.Location = New System.Drawing.Point(524, 188)
        Me.CalculateOrtho.Name = "CalculateOrtho"
        Me.CalculateOrtho.Size = New System.Drawing.Size(99, 32)
        Me.CalculateOrtho.TabIndex = 28
        Me.CalculateOrtho.Text = "Calculate"
        Me.CalculateOrtho.UseVisualStyleBackColor = False
        '
        'Label335
        '
        Me.Label335.AutoSize = True
        Me.Label335.BackColor = System.Drawing.Color.White
        Me.Label335.ForeColor = System.Drawing.Color.Black
        Me.Label335.Location = New System.Drawing.Point(830, 121)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(40, 13)
        Me.Label335.TabIndex = 27
        Me.Label335.Text = "degree"
        '
        'CALCOrthCrosooverStart
        '
        Me.CALCOrthCrosooverStart.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CALCOrthCrosooverStart.Location = New System.Drawing.Point(745, 114)
        Me.CALCOrthCrosooverStart.Name = "CALCOrthCrosooverStart"
        Me.CALCOrthCrosooverStart.ReadOnly = True
        Me.CALCOrthCrosooverStart.Size = New System.Drawing.Size(78, 20)
        Me.CALCOrthCrosooverStart.TabIndex = 26
        Me.CALCOrthCrosooverStart.Text = "2"
        '
        'Label336
        '
        Me.Label336.AutoSize = True
        Me.Label336.BackColor = System.Drawing.Color.White
        Me.Label336.ForeColor = System.Drawing.Color.Black
        Me.Label336.Location = New System.Drawing.Point(658, 121)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(84, 13)
        Me.Label336.TabIndex = 25
        Me.Label336.Text = "Cross Over Start"
        '
        'Label333
        '
        Me.Label333.AutoSize = True
        Me.Label333.BackColor = System.Drawing.Color.White
        Me.Label333.ForeColor = System.Drawing.Color.Black
        Me.Label333.Location = New System.Drawing.Point(830, 95)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(23, 13)
        Me.Label333.TabIndex = 24
        Me.Label333.Text = "mm"
        '
        'CALCOrthWireSize
        '
        Me.CALCOrthWireSize.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CALCOrthWireSize.Location = New System.Drawing.Point(745, 88)
        Me.CALCOrthWireSize.Name = "CALCOrthWireSize"
        Me.CALCOrthWireSize.ReadOnly = True
        Me.CALCOrthWireSize.Size = New System.Drawing.Size(78, 20)
        Me.CALCOrthWireSize.TabIndex = 23
        Me.CALCOrthWireSize.Text = "2"
        '
        'Label334
        '
        Me.Label334.AutoSize = True
        Me.Label334.BackColor = System.Drawing.Color.White
        Me.Label334.ForeColor = System.Drawing.Color.Black
        Me.Label334.Location = New System.Drawing.Point(689, 95)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(52, 13)
        Me.Label334.TabIndex = 22
        Me.Label334.Text = "Wire Size"
        '
        'Label331
        '
        Me.Label331.AutoSize = True
        Me.Label331.BackColor = System.Drawing.Color.White
        Me.Label331.ForeColor = System.Drawing.Color.Black
        Me.Label331.Location = New System.Drawing.Point(830, 68)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(23, 13)
        Me.Label331.TabIndex = 21
        Me.Label331.Text = "mm"
        '
        'CALCOrthBobbinWidth
        '
        Me.CALCOrthBobbinWidth.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CALCOrthBobbinWidth.Location = New System.Drawing.Point(745, 61)
        Me.CALCOrthBobbinWidth.Name = "CALCOrthBobbinWidth"
        Me.CALCOrthBobbinWidth.ReadOnly = True
        Me.CALCOrthBobbinWidth.Size = New System.Drawing.Size(78, 20)
        Me.CALCOrthBobbinWidth.TabIndex = 20
        Me.CALCOrthBobbinWidth.Text = "2"
        '
        'Label332
        '
        Me.Label332.AutoSize = True
        Me.Label332.BackColor = System.Drawing.Color.White
        Me.Label332.ForeColor = System.Drawing.Color.Black
        Me.Label332.Location = New System.Drawing.Point(667, 63)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(74, 26)
        Me.Label332.TabIndex = 19
        Me.Label332.Text = "Bobbin Width " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(n+1/2)d"
        '
        'Label329
        '
        Me.Label329.AutoSize = True
        Me.Label329.BackColor = System.Drawing.Color.White
        Me.Label329.ForeColor = System.Drawing.Color.Black
        Me.Label329.Location = New System.Drawing.Point(830, 43)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(30, 13)
        Me.Label329.TabIndex = 18
        Me.Label329.Text = "turns"
        '
        'CALCOrthWindsPL
        '
        Me.CALCOrthWindsPL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CALCOrthWindsPL.Location = New System.Drawing.Point(745, 36)
        Me.CALCOrthWindsPL.Name = "CALCOrthWindsPL"
        Me.CALCOrthWindsPL.ReadOnly = True
        Me.CALCOrthWindsPL.Size = New System.Drawing.Size(78, 20)
        Me.CALCOrthWindsPL.TabIndex = 17
        Me.CALCOrthWindsPL.Text = "2"
        '
        'Label330
        '
        Me.Label330.AutoSize = True
        Me.Label330.BackColor = System.Drawing.Color.White
        Me.Label330.ForeColor = System.Drawing.Color.Black
        Me.Label330.Location = New System.Drawing.Point(656, 43)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(85, 13)
        Me.Label330.TabIndex = 16
        Me.Label330.Text = "Winds Per Layer"
        '
        'OrthTotalWindings
        '
        Me.OrthTotalWindings.BackColor = System.Drawing.Color.PaleGreen
        Me.OrthTotalWindings.Location = New System.Drawing.Point(547, 36)
        Me.OrthTotalWindings.Name = "OrthTotalWindings"
        Me.OrthTotalWindings.Size = New System.Drawing.Size(56, 20)
        Me.OrthTotalWindings.TabIndex = 15
        Me.OrthTotalWindings.Text = "160"
        '
        'Label328
        '
        Me.Label328.AutoSize = True
        Me.Label328.BackColor = System.Drawing.Color.White
        Me.Label328.ForeColor = System.Drawing.Color.Black
        Me.Label328.Location = New System.Drawing.Point(465, 39)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(78, 13)
        Me.Label328.TabIndex = 14
        Me.Label328.Text = "Total Windings"
        '
        'Label325
        '
        Me.Label325.AutoSize = True
        Me.Label325.BackColor = System.Drawing.Color.White
        Me.Label325.ForeColor = System.Drawing.Color.Black
        Me.Label325.Location = New System.Drawing.Point(830, 183)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(40, 13)
        Me.Label325.TabIndex = 12
        Me.Label325.Text = "degree"
        '
        'CALCOrthCrosooverDECREASE
        '
        Me.CALCOrthCrosooverDECREASE.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CALCOrthCrosooverDECREASE.Location = New System.Drawing.Point(745, 176)
        Me.CALCOrthCrosooverDECREASE.Name = "CALCOrthCrosooverDECREASE"
        Me.CALCOrthCrosooverDECREASE.ReadOnly = True
        Me.CALCOrthCrosooverDECREASE.Size = New System.Drawing.Size(78, 20)
        Me.CALCOrthCrosooverDECREASE.TabIndex = 11
        Me.CALCOrthCrosooverDECREASE.Text = "2"
        '
        'Label326
        '
        Me.Label326.AutoSize = True
        Me.Label326.BackColor = System.Drawing.Color.White
        Me.Label326.ForeColor = System.Drawing.Color.Black
        Me.Label326.Location = New System.Drawing.Point(649, 178)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(94, 26)
        Me.Label326.TabIndex = 10
        Me.Label326.Text = "Decrease Cross " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Over Start per turn"
        '
        'Label323
        '
        Me.Label323.AutoSize = True
        Me.Label323.BackColor = System.Drawing.Color.White
        Me.Label323.ForeColor = System.Drawing.Color.Black
        Me.Label323.Location = New System.Drawing.Point(609, 120)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(40, 13)
        Me.Label323.TabIndex = 9
        Me.Label323.Text = "degree"
        '
        'OrthCrosooverStart
        '
        Me.OrthCrosooverStart.BackColor = System.Drawing.Color.PaleGreen
        Me.OrthCrosooverStart.Location = New System.Drawing.Point(547, 113)
        Me.OrthCrosooverStart.Name = "OrthCrosooverStart"
        Me.OrthCrosooverStart.Size = New System.Drawing.Size(56, 20)
        Me.OrthCrosooverStart.TabIndex = 8
        Me.OrthCrosooverStart.Text = "330"
        '
        'Label324
        '
        Me.Label324.AutoSize = True
        Me.Label324.BackColor = System.Drawing.Color.White
        Me.Label324.ForeColor = System.Drawing.Color.Black
        Me.Label324.Location = New System.Drawing.Point(459, 120)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(84, 13)
        Me.Label324.TabIndex = 7
        Me.Label324.Text = "Cross Over Start"
        '
        'Label321
        '
        Me.Label321.AutoSize = True
        Me.Label321.BackColor = System.Drawing.Color.White
        Me.Label321.ForeColor = System.Drawing.Color.Black
        Me.Label321.Location = New System.Drawing.Point(609, 94)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(23, 13)
        Me.Label321.TabIndex = 6
        Me.Label321.Text = "mm"
        '
        'OrthWireSize
        '
        Me.OrthWireSize.BackColor = System.Drawing.Color.PaleGreen
        Me.OrthWireSize.Location = New System.Drawing.Point(547, 87)
        Me.OrthWireSize.Name = "OrthWireSize"
        Me.OrthWireSize.Size = New System.Drawing.Size(56, 20)
    End Sub

End Class
End Namespace
