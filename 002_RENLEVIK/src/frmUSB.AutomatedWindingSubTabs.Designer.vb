Namespace RENLEVIK
Partial Class frmUSB
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeAutomatedWindingSubTabs()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUSB))
        '
        'Label174
        '
        Me.Label174.Size = New System.Drawing.Size(117, 16)
        Me.Label174.TabIndex = 141
        Me.Label174.Text = "Pitch/Wire Size:"
        '
        'TPLHeight
        '
        Me.TPLHeight.AutoSize = True
        Me.TPLHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPLHeight.Location = New System.Drawing.Point(155, 100)
        Me.TPLHeight.Name = "TPLHeight"
        Me.TPLHeight.Size = New System.Drawing.Size(15, 16)
        Me.TPLHeight.TabIndex = 140
        Me.TPLHeight.Text = "0"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label171.Location = New System.Drawing.Point(33, 100)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(108, 16)
        Me.Label171.TabIndex = 139
        Me.Label171.Text = "Pickup Height:"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.Location = New System.Drawing.Point(17, 62)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(169, 18)
        Me.Label169.TabIndex = 138
        Me.Label169.Text = "Settings for this entry"
        '
        'addtomixedtpllist
        '
        Me.addtomixedtpllist.BackColor = System.Drawing.SystemColors.ControlLight
        Me.addtomixedtpllist.ForeColor = System.Drawing.Color.Black
        Me.addtomixedtpllist.Location = New System.Drawing.Point(438, 62)
        Me.addtomixedtpllist.Name = "addtomixedtpllist"
        Me.addtomixedtpllist.Size = New System.Drawing.Size(105, 22)
        Me.addtomixedtpllist.TabIndex = 137
        Me.addtomixedtpllist.TabStop = False
        Me.addtomixedtpllist.Text = "Add to List >>>"
        Me.addtomixedtpllist.UseVisualStyleBackColor = False
        '
        'TPLComboSelect
        '
        Me.TPLComboSelect.BackColor = System.Drawing.Color.PeachPuff
        Me.TPLComboSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TPLComboSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPLComboSelect.FormattingEnabled = True
        Me.TPLComboSelect.Location = New System.Drawing.Point(271, 19)
        Me.TPLComboSelect.Name = "TPLComboSelect"
        Me.TPLComboSelect.Size = New System.Drawing.Size(272, 24)
        Me.TPLComboSelect.TabIndex = 2
        Me.TPLComboSelect.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Controls.Add(Me.Boxes)
        Me.TabControl1.Controls.Add(Me.TabPage13)
        Me.TabControl1.Location = New System.Drawing.Point(583, -1)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(309, 352)
        Me.TabControl1.TabIndex = 251
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.LoadSaveBobbin)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(301, 326)
        Me.TabPage7.TabIndex = 0
        Me.TabPage7.Text = "Main"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'LoadSaveBobbin
        '
        Me.LoadSaveBobbin.BackColor = System.Drawing.Color.White
        Me.LoadSaveBobbin.Controls.Add(Me.checkswitchon4)
        Me.LoadSaveBobbin.Controls.Add(Me.HomewireGcheckAUTO)
        Me.LoadSaveBobbin.Controls.Add(Me.Button18)
        Me.LoadSaveBobbin.Controls.Add(Me.Button55)
        Me.LoadSaveBobbin.Controls.Add(Me.returntozero)
        Me.LoadSaveBobbin.Controls.Add(Me.msover)
        Me.LoadSaveBobbin.Controls.Add(Me.ComboBox3)
        Me.LoadSaveBobbin.Controls.Add(Me.Button33)
        Me.LoadSaveBobbin.Controls.Add(Me.rampeachlayer)
        Me.LoadSaveBobbin.Controls.Add(Me.GroupBox6)
        Me.LoadSaveBobbin.Controls.Add(Me.CheckBox2)
        Me.LoadSaveBobbin.Controls.Add(Me.notes)
        Me.LoadSaveBobbin.Controls.Add(Me.pauseatendofeachlayer)
        Me.LoadSaveBobbin.Controls.Add(Me.GroupBox7)
        Me.LoadSaveBobbin.Controls.Add(Me.Button11)
        Me.LoadSaveBobbin.Controls.Add(Me.Button9)
        Me.LoadSaveBobbin.Controls.Add(Me.ComboBox1)
        Me.LoadSaveBobbin.Controls.Add(Me.GroupBox28)
        Me.LoadSaveBobbin.Controls.Add(Me.GroupBox31)
        Me.LoadSaveBobbin.ForeColor = System.Drawing.Color.Black
        Me.LoadSaveBobbin.Location = New System.Drawing.Point(0, 6)
        Me.LoadSaveBobbin.Name = "LoadSaveBobbin"
        Me.LoadSaveBobbin.Size = New System.Drawing.Size(295, 324)
        Me.LoadSaveBobbin.TabIndex = 162
        Me.LoadSaveBobbin.TabStop = False
        Me.LoadSaveBobbin.Text = "Load/Save Bobbin"
        '
        'Button55
        '
        Me.Button55.BackColor = System.Drawing.Color.SteelBlue
        Me.Button55.ForeColor = System.Drawing.Color.White
        Me.Button55.Location = New System.Drawing.Point(215, 45)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(66, 25)
        Me.Button55.TabIndex = 183
        Me.Button55.Text = "Help"
        Me.Button55.UseVisualStyleBackColor = False
        '
        'Button33
        '
        Me.Button33.BackColor = System.Drawing.Color.SteelBlue
        Me.Button33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button33.ForeColor = System.Drawing.Color.White
        Me.Button33.Location = New System.Drawing.Point(137, 43)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(144, 29)
        Me.Button33.TabIndex = 0
        Me.Button33.TabStop = False
        Me.Button33.Text = "Populate Default Pickups"
        Me.Button33.UseVisualStyleBackColor = False
        Me.Button33.Visible = False
        '
        'notes
        '
        Me.notes.BackColor = System.Drawing.Color.LemonChiffon
        Me.notes.Location = New System.Drawing.Point(8, 71)
        Me.notes.Multiline = True
        Me.notes.Name = "notes"
        Me.notes.ReadOnly = True
        Me.notes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.notes.Size = New System.Drawing.Size(272, 45)
        Me.notes.TabIndex = 0
        Me.notes.TabStop = False
        Me.notes.Text = "Enter any notes in this box and click Save." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This wil" & _
            "l save as a note against the selected bobbin."
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.tencalcgroup)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(301, 326)
        Me.TabPage8.TabIndex = 1
        Me.TabPage8.Text = "Tension Calculator"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'tencalcgroup
        '
        Me.tencalcgroup.BackColor = System.Drawing.Color.White
        Me.tencalcgroup.Controls.Add(Me.Label196)
        Me.tencalcgroup.Controls.Add(Me.tenounceresult)
        Me.tencalcgroup.Controls.Add(Me.Label192)
        Me.tencalcgroup.Controls.Add(Me.tenlbsresult)
        Me.tencalcgroup.Controls.Add(Me.Label191)
        Me.tencalcgroup.Controls.Add(Me.Label193)
        Me.tencalcgroup.Controls.Add(Me.dotencalc)
        Me.tencalcgroup.Controls.Add(Me.tenkgresult)
        Me.tencalcgroup.Controls.Add(Me.Label194)
        Me.tencalcgroup.Controls.Add(Me.tengramresult)
        Me.tencalcgroup.Controls.Add(Me.Label195)
        Me.tencalcgroup.Controls.Add(Me.tensionwirediam)
        Me.tencalcgroup.Controls.Add(Me.Label198)
        Me.tencalcgroup.ForeColor = System.Drawing.Color.Black
        Me.tencalcgroup.Location = New System.Drawing.Point(10, 6)
        Me.tencalcgroup.Name = "tencalcgroup"
        Me.tencalcgroup.Size = New System.Drawing.Size(297, 324)
        Me.tencalcgroup.TabIndex = 217
        Me.tencalcgroup.TabStop = False
        Me.tencalcgroup.Text = "Wire Tension Calculator"
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label196.Location = New System.Drawing.Point(266, 33)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(25, 13)
        Me.Label196.TabIndex = 171
        Me.Label196.Text = "mm"
        '
        'tenounceresult
        '
        Me.tenounceresult.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tenounceresult.Enabled = False
        Me.tenounceresult.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tenounceresult.Location = New System.Drawing.Point(202, 144)
        Me.tenounceresult.Name = "tenounceresult"
        Me.tenounceresult.Size = New System.Drawing.Size(64, 22)
        Me.tenounceresult.TabIndex = 170
        Me.tenounceresult.Text = "0"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label192.ForeColor = System.Drawing.Color.Black
        Me.Label192.Location = New System.Drawing.Point(1, 147)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(198, 16)
        Me.Label192.TabIndex = 169
        Me.Label192.Text = "Calculated Tension Ounces"
        '
        'tenlbsresult
        '
        Me.tenlbsresult.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tenlbsresult.Enabled = False
        Me.tenlbsresult.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tenlbsresult.Location = New System.Drawing.Point(202, 113)
        Me.tenlbsresult.Name = "tenlbsresult"
        Me.tenlbsresult.Size = New System.Drawing.Size(64, 22)
        Me.tenlbsresult.TabIndex = 168
        Me.tenlbsresult.Text = "0"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label191.ForeColor = System.Drawing.Color.Black
        Me.Label191.Location = New System.Drawing.Point(24, 116)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(175, 16)
        Me.Label191.TabIndex = 167
        Me.Label191.Text = "Calculated Tension Lbs "
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label193.ForeColor = System.Drawing.Color.Black
        Me.Label193.Location = New System.Drawing.Point(15, 172)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(219, 91)
        Me.Label193.TabIndex = 163
        Me.Label193.Text = resources.GetString("Label193.Text")
        '
        'dotencalc
        '
        Me.dotencalc.BackColor = System.Drawing.Color.SteelBlue
        Me.dotencalc.ForeColor = System.Drawing.Color.White
        Me.dotencalc.Location = New System.Drawing.Point(13, 285)
        Me.dotencalc.Name = "dotencalc"
        Me.dotencalc.Size = New System.Drawing.Size(76, 31)
        Me.dotencalc.TabIndex = 150
        Me.dotencalc.TabStop = False
        Me.dotencalc.Text = "Calculate"
        Me.dotencalc.UseVisualStyleBackColor = False
        '
        'tenkgresult
        '
        Me.tenkgresult.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tenkgresult.Enabled = False
        Me.tenkgresult.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tenkgresult.Location = New System.Drawing.Point(202, 83)
        Me.tenkgresult.Name = "tenkgresult"
        Me.tenkgresult.Size = New System.Drawing.Size(64, 22)
        Me.tenkgresult.TabIndex = 149
        Me.tenkgresult.Text = "0"
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label194.ForeColor = System.Drawing.Color.Black
        Me.Label194.Location = New System.Drawing.Point(35, 86)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(164, 16)
        Me.Label194.TabIndex = 148
        Me.Label194.Text = "Calculated Tension Kg"
        '
        'tengramresult
        '
        Me.tengramresult.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tengramresult.Enabled = False
        Me.tengramresult.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tengramresult.Location = New System.Drawing.Point(202, 56)
        Me.tengramresult.Name = "tengramresult"
        Me.tengramresult.Size = New System.Drawing.Size(64, 22)
        Me.tengramresult.TabIndex = 147
        Me.tengramresult.Text = "0"
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label195.ForeColor = System.Drawing.Color.Black
        Me.Label195.Location = New System.Drawing.Point(10, 59)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(189, 16)
        Me.Label195.TabIndex = 146
        Me.Label195.Text = "Calculated Tension grams"
        '
        'tensionwirediam
        '
        Me.tensionwirediam.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tensionwirediam.Location = New System.Drawing.Point(202, 25)
        Me.tensionwirediam.Name = "tensionwirediam"
        Me.tensionwirediam.Size = New System.Drawing.Size(64, 22)
        Me.tensionwirediam.TabIndex = 141
        Me.tensionwirediam.Text = "0.1"
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label198.ForeColor = System.Drawing.Color.Black
        Me.Label198.Location = New System.Drawing.Point(52, 17)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(147, 32)
        Me.Label198.TabIndex = 140
        Me.Label198.Text = "Enter Wire Diameter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Without Insulation)"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.TPLgroupBox)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(301, 326)
        Me.TabPage9.TabIndex = 2
        Me.TabPage9.Text = "TPL Calculator"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'TPLgroupBox
        '
        Me.TPLgroupBox.BackColor = System.Drawing.Color.White
        Me.TPLgroupBox.Controls.Add(Me.TPLWindingsRESULTS)
        Me.TPLgroupBox.Controls.Add(Me.Label190)
        Me.TPLgroupBox.Controls.Add(Me.TPITotalLayersCalc)
        Me.TPLgroupBox.Controls.Add(Me.Label188)
        Me.TPLgroupBox.Controls.Add(Me.Button68)
        Me.TPLgroupBox.Controls.Add(Me.Label187)
        Me.TPLgroupBox.Controls.Add(Me.Button67)
        Me.TPLgroupBox.Controls.Add(Me.TPLWireSizeResult)
        Me.TPLgroupBox.Controls.Add(Me.Label186)
        Me.TPLgroupBox.Controls.Add(Me.TPLBobbinWidthResult)
        Me.TPLgroupBox.Controls.Add(Me.Label184)
        Me.TPLgroupBox.Controls.Add(Me.TPLfeederCALC)
        Me.TPLgroupBox.Controls.Add(Me.Label182)
        Me.TPLgroupBox.Controls.Add(Me.RequiredBobbinWidthCALC)
        Me.TPLgroupBox.Controls.Add(Me.Label180)
        Me.TPLgroupBox.Controls.Add(Me.RequiredTPLCALC)
        Me.TPLgroupBox.Controls.Add(Me.Label177)
        Me.TPLgroupBox.ForeColor = System.Drawing.Color.Black
        Me.TPLgroupBox.Location = New System.Drawing.Point(14, 9)
        Me.TPLgroupBox.Name = "TPLgroupBox"
        Me.TPLgroupBox.Size = New System.Drawing.Size(297, 324)
        Me.TPLgroupBox.TabIndex = 216
        Me.TPLgroupBox.TabStop = False
        Me.TPLgroupBox.Text = "TPL Calculator"
        '
        'TPLWindingsRESULTS
        '
        Me.TPLWindingsRESULTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TPLWindingsRESULTS.Enabled = False
        Me.TPLWindingsRESULTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPLWindingsRESULTS.Location = New System.Drawing.Point(199, 180)
        Me.TPLWindingsRESULTS.Name = "TPLWindingsRESULTS"
        Me.TPLWindingsRESULTS.Size = New System.Drawing.Size(82, 22)
        Me.TPLWindingsRESULTS.TabIndex = 168
        Me.TPLWindingsRESULTS.Text = "0"
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label190.Location = New System.Drawing.Point(35, 183)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(154, 16)
        Me.Label190.TabIndex = 167
        Me.Label190.Text = "Calculated Windings:"
        '
        'TPITotalLayersCalc
        '
        Me.TPITotalLayersCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPITotalLayersCalc.Location = New System.Drawing.Point(199, 94)
        Me.TPITotalLayersCalc.Name = "TPITotalLayersCalc"
        Me.TPITotalLayersCalc.Size = New System.Drawing.Size(82, 22)
        Me.TPITotalLayersCalc.TabIndex = 166
        Me.TPITotalLayersCalc.Text = "100"
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label188.Location = New System.Drawing.Point(50, 97)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(139, 16)
        Me.Label188.TabIndex = 165
        Me.Label188.Text = "Enter Total Layers:"
        '
        'Button68
        '
        Me.Button68.BackColor = System.Drawing.Color.SteelBlue
        Me.Button68.ForeColor = System.Drawing.Color.White
        Me.Button68.Location = New System.Drawing.Point(105, 283)
        Me.Button68.Name = "Button68"
        Me.Button68.Size = New System.Drawing.Size(102, 28)
        Me.Button68.TabIndex = 164
        Me.Button68.TabStop = False
        Me.Button68.Text = "Populate Results"
        Me.Button68.UseVisualStyleBackColor = False
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label187.Location = New System.Drawing.Point(3, 205)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(234, 65)
        Me.Label187.TabIndex = 163
        Me.Label187.Text = "Enter your Required Turns Per Layer (TPL)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Then Click Calcu" & _
            "late to get the result of what" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the wire size should be." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Adju" & _
            "st the TPL till you get as close to the bobbin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "width/height you re" & _
            "quire."
        '
        'Button67
        '
        Me.Button67.BackColor = System.Drawing.Color.SteelBlue
        Me.Button67.ForeColor = System.Drawing.Color.White
        Me.Button67.Location = New System.Drawing.Point(13, 283)
        Me.Button67.Name = "Button67"
        Me.Button67.Size = New System.Drawing.Size(76, 28)
        Me.Button67.TabIndex = 150
        Me.Button67.TabStop = False
        Me.Button67.Text = "Calculate"
        Me.Button67.UseVisualStyleBackColor = False
        '
        'TPLWireSizeResult
        '
        Me.TPLWireSizeResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TPLWireSizeResult.Enabled = False
        Me.TPLWireSizeResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPLWireSizeResult.Location = New System.Drawing.Point(199, 153)
        Me.TPLWireSizeResult.Name = "TPLWireSizeResult"
        Me.TPLWireSizeResult.Size = New System.Drawing.Size(82, 22)
        Me.TPLWireSizeResult.TabIndex = 149
        Me.TPLWireSizeResult.Text = "0"
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label186.Location = New System.Drawing.Point(33, 156)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(156, 16)
        Me.Label186.TabIndex = 148
        Me.Label186.Text = "Calculated Wire Size:"
        '
        'TPLBobbinWidthResult
        '
        Me.TPLBobbinWidthResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TPLBobbinWidthResult.Enabled = False
        Me.TPLBobbinWidthResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPLBobbinWidthResult.Location = New System.Drawing.Point(199, 127)
        Me.TPLBobbinWidthResult.Name = "TPLBobbinWidthResult"
        Me.TPLBobbinWidthResult.Size = New System.Drawing.Size(82, 22)
        Me.TPLBobbinWidthResult.TabIndex = 147
        Me.TPLBobbinWidthResult.Text = "0"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label184.Location = New System.Drawing.Point(7, 130)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(182, 16)
        Me.Label184.TabIndex = 146
        Me.Label184.Text = "Calculated Bobbin Width:"
        '
        'TPLfeederCALC
        '
        Me.TPLfeederCALC.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TPLfeederCALC.Enabled = False
        Me.TPLfeederCALC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPLfeederCALC.Location = New System.Drawing.Point(199, 67)
        Me.TPLfeederCALC.Name = "TPLfeederCALC"
        Me.TPLfeederCALC.Size = New System.Drawing.Size(82, 22)
        Me.TPLfeederCALC.TabIndex = 145
        Me.TPLfeederCALC.Text = "10"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label182.Location = New System.Drawing.Point(49, 70)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(140, 16)
        Me.Label182.TabIndex = 144
        Me.Label182.Text = "Feeder Resolution:"
        '
        'RequiredBobbinWidthCALC
        '
        Me.RequiredBobbinWidthCALC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RequiredBobbinWidthCALC.Location = New System.Drawing.Point(199, 41)
        Me.RequiredBobbinWidthCALC.Name = "RequiredBobbinWidthCALC"
        Me.RequiredBobbinWidthCALC.Size = New System.Drawing.Size(82, 22)
        Me.RequiredBobbinWidthCALC.TabIndex = 143
        Me.RequiredBobbinWidthCALC.Text = "10"
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.Location = New System.Drawing.Point(45, 44)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(144, 16)
        Me.Label180.TabIndex = 142
        Me.Label180.Text = "Enter Bobbin Width:"
        '
        'RequiredTPLCALC
        '
        Me.RequiredTPLCALC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RequiredTPLCALC.Location = New System.Drawing.Point(199, 14)
        Me.RequiredTPLCALC.Name = "RequiredTPLCALC"
        Me.RequiredTPLCALC.Size = New System.Drawing.Size(82, 22)
        Me.RequiredTPLCALC.TabIndex = 141
        Me.RequiredTPLCALC.Text = "100"
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.Location = New System.Drawing.Point(41, 17)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(148, 16)
        Me.Label177.TabIndex = 140
        Me.Label177.Text = "Enter Required TPL:"
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.SaveMixedTPLGroupbox)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(301, 326)
        Me.TabPage10.TabIndex = 7
        Me.TabPage10.Text = "Save TPL"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'SaveMixedTPLGroupbox
        '
        Me.SaveMixedTPLGroupbox.BackColor = System.Drawing.Color.White
        Me.SaveMixedTPLGroupbox.Controls.Add(Me.Button37)
        Me.SaveMixedTPLGroupbox.Controls.Add(Me.Label168)
        Me.SaveMixedTPLGroupbox.Controls.Add(Me.Label167)
        Me.SaveMixedTPLGroupbox.Controls.Add(Me.RemoveMixTPLfromlist)
        Me.SaveMixedTPLGroupbox.Controls.Add(Me.SaveMixTPLtolist)
        Me.SaveMixedTPLGroupbox.Controls.Add(Me.mixtplname)
        Me.SaveMixedTPLGroupbox.Controls.Add(Me.Label166)
        Me.SaveMixedTPLGroupbox.Controls.Add(Me.Label165)
        Me.SaveMixedTPLGroupbox.Controls.Add(Me.TPLCombo)
        Me.SaveMixedTPLGroupbox.Location = New System.Drawing.Point(6, 3)
        Me.SaveMixedTPLGroupbox.Name = "SaveMixedTPLGroupbox"
        Me.SaveMixedTPLGroupbox.Size = New System.Drawing.Size(295, 324)
        Me.SaveMixedTPLGroupbox.TabIndex = 185
        Me.SaveMixedTPLGroupbox.TabStop = False
        Me.SaveMixedTPLGroupbox.Text = "Save To Mixed TPL List"
        '
        'Button37
        '
        Me.Button37.BackColor = System.Drawing.Color.SteelBlue
        Me.Button37.ForeColor = System.Drawing.Color.White
        Me.Button37.Location = New System.Drawing.Point(141, 66)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(141, 31)
        Me.Button37.TabIndex = 137
        Me.Button37.TabStop = False
        Me.Button37.Text = "Populate Selected to edit"
        Me.Button37.UseVisualStyleBackColor = False
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.ForeColor = System.Drawing.Color.Red
        Me.Label168.Location = New System.Drawing.Point(11, 270)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(163, 45)
        Me.Label168.TabIndex = 136
        Me.Label168.Text = "Calculated Total Layers " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "must always be an even " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "i" & _
            "nteger number."
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.ForeColor = System.Drawing.Color.Black
        Me.Label167.Location = New System.Drawing.Point(5, 154)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(288, 90)
        Me.Label167.TabIndex = 134
        Me.Label167.Text = resources.GetString("Label167.Text")
        '
        'RemoveMixTPLfromlist
        '
        Me.RemoveMixTPLfromlist.BackColor = System.Drawing.Color.SteelBlue
        Me.RemoveMixTPLfromlist.ForeColor = System.Drawing.Color.White
        Me.RemoveMixTPLfromlist.Location = New System.Drawing.Point(75, 66)
        Me.RemoveMixTPLfromlist.Name = "RemoveMixTPLfromlist"
        Me.RemoveMixTPLfromlist.Size = New System.Drawing.Size(55, 31)
        Me.RemoveMixTPLfromlist.TabIndex = 133
        Me.RemoveMixTPLfromlist.TabStop = False
        Me.RemoveMixTPLfromlist.Text = "Remove"
        Me.RemoveMixTPLfromlist.UseVisualStyleBackColor = False
        '
        'SaveMixTPLtolist
        '
        Me.SaveMixTPLtolist.BackColor = System.Drawing.Color.SteelBlue
        Me.SaveMixTPLtolist.ForeColor = System.Drawing.Color.White
        Me.SaveMixTPLtolist.Location = New System.Drawing.Point(14, 66)
        Me.SaveMixTPLtolist.Name = "SaveMixTPLtolist"
        Me.SaveMixTPLtolist.Size = New System.Drawing.Size(55, 31)
        Me.SaveMixTPLtolist.TabIndex = 132
        Me.SaveMixTPLtolist.TabStop = False
        Me.SaveMixTPLtolist.Text = "Save"
        Me.SaveMixTPLtolist.UseVisualStyleBackColor = False
        '
        'mixtplname
        '
        Me.mixtplname.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mixtplname.Location = New System.Drawing.Point(14, 118)
        Me.mixtplname.Name = "mixtplname"
        Me.mixtplname.Size = New System.Drawing.Size(267, 26)
        Me.mixtplname.TabIndex = 131
        Me.mixtplname.Text = "MTPL1"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.ForeColor = System.Drawing.Color.Black
        Me.Label166.Location = New System.Drawing.Point(10, 95)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(248, 20)
        Me.Label166.TabIndex = 130
        Me.Label166.Text = "Please Enter a name for this entry"
        '
        'TPLCombo
        '
        Me.TPLCombo.BackColor = System.Drawing.Color.PeachPuff
        Me.TPLCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TPLCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPLCombo.FormattingEnabled = True
        Me.TPLCombo.Location = New System.Drawing.Point(10, 39)
        Me.TPLCombo.Name = "TPLCombo"
        Me.TPLCombo.Size = New System.Drawing.Size(272, 21)
        Me.TPLCombo.TabIndex = 1
        Me.TPLCombo.TabStop = False
        '
        'TabPage11
        '
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(301, 326)
        Me.TabPage11.TabIndex = 8
        Me.TabPage11.Text = "Mixed TPL"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'Boxes
        '
        Me.Boxes.Controls.Add(Me.controlpos)
        Me.Boxes.Controls.Add(Me.Label390)
        Me.Boxes.Location = New System.Drawing.Point(4, 22)
        Me.Boxes.Name = "Boxes"
        Me.Boxes.Padding = New System.Windows.Forms.Padding(3)
        Me.Boxes.Size = New System.Drawing.Size(301, 326)
        Me.Boxes.TabIndex = 5
        Me.Boxes.Text = "Boxes"
        Me.Boxes.UseVisualStyleBackColor = True
        '
        'controlpos
        '
        Me.controlpos.BackColor = System.Drawing.Color.PeachPuff
        Me.controlpos.Controls.Add(Me.Label158)
        Me.controlpos.Controls.Add(Me.PickuplenINY)
        Me.controlpos.Controls.Add(Me.Label159)
        Me.controlpos.Controls.Add(Me.PickuplenINX)
        Me.controlpos.Controls.Add(Me.Label160)
        Me.controlpos.Controls.Add(Me.Label155)
        Me.controlpos.Controls.Add(Me.pickupwidrthINY)
        Me.controlpos.Controls.Add(Me.Label156)
        Me.controlpos.Controls.Add(Me.pickupwidrthINX)
        Me.controlpos.Controls.Add(Me.Label157)
        Me.controlpos.Controls.Add(Me.Label146)
        Me.controlpos.Controls.Add(Me.PickupWireSizeIBY)
        Me.controlpos.Controls.Add(Me.Label147)
        Me.controlpos.Controls.Add(Me.PickupWireSizeIBX)
        Me.controlpos.Controls.Add(Me.Label148)
        Me.controlpos.Controls.Add(Me.Label149)
        Me.controlpos.Controls.Add(Me.PickupTotalWindingsIBY)
        Me.controlpos.Controls.Add(Me.Label150)
        Me.controlpos.Controls.Add(Me.PickupTotalWindingsIBX)
        Me.controlpos.Controls.Add(Me.Label151)
        Me.controlpos.Controls.Add(Me.Label152)
        Me.controlpos.Controls.Add(Me.PickupWidthIBBobbinsY)
        Me.controlpos.Controls.Add(Me.Label153)
        Me.controlpos.Controls.Add(Me.PickupWidthIBBobbinsX)
        Me.controlpos.Controls.Add(Me.Label154)
        Me.controlpos.Controls.Add(Me.cordsreset)
        Me.controlpos.Controls.Add(Me.Button63)
        Me.controlpos.Controls.Add(Me.Label143)
        Me.controlpos.Controls.Add(Me.WireSizeIBY)
        Me.controlpos.Controls.Add(Me.Label144)
        Me.controlpos.Controls.Add(Me.WireSizeIBX)
        Me.controlpos.Controls.Add(Me.Label145)
        Me.controlpos.Controls.Add(Me.Label140)
        Me.controlpos.Controls.Add(Me.TotalWindingsIBY)
        Me.controlpos.Controls.Add(Me.Label141)
        Me.controlpos.Controls.Add(Me.TotalWindingsIBX)
        Me.controlpos.Controls.Add(Me.Label142)
        Me.controlpos.Controls.Add(Me.Label139)
        Me.controlpos.Controls.Add(Me.BobbinWidthIBBobbinsY)
        Me.controlpos.Controls.Add(Me.Label138)
        Me.controlpos.Controls.Add(Me.BobbinWidthIBBobbinsX)
        Me.controlpos.Controls.Add(Me.Label56)
        Me.controlpos.Controls.Add(Me.Label25)
        Me.controlpos.Controls.Add(Me.Label8)
        Me.controlpos.ForeColor = System.Drawing.Color.Black
        Me.controlpos.Location = New System.Drawing.Point(3, 5)
        Me.controlpos.Name = "controlpos"
        Me.controlpos.Size = New System.Drawing.Size(297, 267)
        Me.controlpos.TabIndex = 185
        Me.controlpos.TabStop = False
        Me.controlpos.Text = "Control Positions"
        Me.controlpos.Visible = False
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(217, 261)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(14, 13)
        Me.Label158.TabIndex = 43
        Me.Label158.Text = "Y"
        '
        'PickuplenINY
        '
        Me.PickuplenINY.BackColor = System.Drawing.Color.PaleGreen
        Me.PickuplenINY.Location = New System.Drawing.Point(204, 276)
        Me.PickuplenINY.Name = "PickuplenINY"
        Me.PickuplenINY.Size = New System.Drawing.Size(47, 20)
        Me.PickuplenINY.TabIndex = 42
        Me.PickuplenINY.Text = "88"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(159, 261)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(14, 13)
        Me.Label159.TabIndex = 41
        Me.Label159.Text = "X"
        '
        'PickuplenINX
        '
        Me.PickuplenINX.BackColor = System.Drawing.Color.PaleGreen
        Me.PickuplenINX.Location = New System.Drawing.Point(146, 276)
        Me.PickuplenINX.Name = "PickuplenINX"
        Me.PickuplenINX.Size = New System.Drawing.Size(47, 20)
        Me.PickuplenINX.TabIndex = 40
        Me.PickuplenINX.Text = "145"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(12, 279)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(124, 13)
        Me.Label160.TabIndex = 39
        Me.Label160.Text = "Pickup Length Input Box"
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(217, 226)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(14, 13)
        Me.Label155.TabIndex = 38
        Me.Label155.Text = "Y"
        '
        'pickupwidrthINY
        '
        Me.pickupwidrthINY.BackColor = System.Drawing.Color.PaleGreen
        Me.pickupwidrthINY.Location = New System.Drawing.Point(204, 239)
        Me.pickupwidrthINY.Name = "pickupwidrthINY"
        Me.pickupwidrthINY.Size = New System.Drawing.Size(47, 20)
        Me.pickupwidrthINY.TabIndex = 37
        Me.pickupwidrthINY.Text = "83"
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(159, 226)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(14, 13)
        Me.Label156.TabIndex = 36
        Me.Label156.Text = "X"
        '
        'pickupwidrthINX
        '
        Me.pickupwidrthINX.BackColor = System.Drawing.Color.PaleGreen
        Me.pickupwidrthINX.Location = New System.Drawing.Point(146, 239)
        Me.pickupwidrthINX.Name = "pickupwidrthINX"
        Me.pickupwidrthINX.Size = New System.Drawing.Size(47, 20)
        Me.pickupwidrthINX.TabIndex = 35
        Me.pickupwidrthINX.Text = "265"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(18, 241)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(119, 13)
        Me.Label157.TabIndex = 34
        Me.Label157.Text = "Pickup Width Input Box"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(217, 192)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(14, 13)
        Me.Label146.TabIndex = 33
        Me.Label146.Text = "Y"
        '
        'PickupWireSizeIBY
        '
        Me.PickupWireSizeIBY.BackColor = System.Drawing.Color.PaleGreen
        Me.PickupWireSizeIBY.Location = New System.Drawing.Point(204, 205)
        Me.PickupWireSizeIBY.Name = "PickupWireSizeIBY"
        Me.PickupWireSizeIBY.Size = New System.Drawing.Size(47, 20)
        Me.PickupWireSizeIBY.TabIndex = 32
        Me.PickupWireSizeIBY.Text = "181"
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(159, 192)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(14, 13)
        Me.Label147.TabIndex = 31
        Me.Label147.Text = "X"
        '
        'PickupWireSizeIBX
        '
        Me.PickupWireSizeIBX.BackColor = System.Drawing.Color.PaleGreen
        Me.PickupWireSizeIBX.Location = New System.Drawing.Point(146, 205)
        Me.PickupWireSizeIBX.Name = "PickupWireSizeIBX"
        Me.PickupWireSizeIBX.Size = New System.Drawing.Size(47, 20)
        Me.PickupWireSizeIBX.TabIndex = 30
        Me.PickupWireSizeIBX.Text = "348"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(37, 208)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(100, 13)
        Me.Label148.TabIndex = 29
        Me.Label148.Text = "Wire Size Input Box"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(217, 158)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(14, 13)
        Me.Label149.TabIndex = 28
        Me.Label149.Text = "Y"
        '
        'PickupTotalWindingsIBY
        '
        Me.PickupTotalWindingsIBY.BackColor = System.Drawing.Color.PaleGreen
        Me.PickupTotalWindingsIBY.Location = New System.Drawing.Point(204, 171)
        Me.PickupTotalWindingsIBY.Name = "PickupTotalWindingsIBY"
        Me.PickupTotalWindingsIBY.Size = New System.Drawing.Size(47, 20)
        Me.PickupTotalWindingsIBY.TabIndex = 27
        Me.PickupTotalWindingsIBY.Text = "117"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(159, 158)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(14, 13)
        Me.Label150.TabIndex = 26
        Me.Label150.Text = "X"
        '
        'PickupTotalWindingsIBX
        '
        Me.PickupTotalWindingsIBX.BackColor = System.Drawing.Color.PaleGreen
        Me.PickupTotalWindingsIBX.Location = New System.Drawing.Point(146, 171)
        Me.PickupTotalWindingsIBX.Name = "PickupTotalWindingsIBX"
        Me.PickupTotalWindingsIBX.Size = New System.Drawing.Size(47, 20)
        Me.PickupTotalWindingsIBX.TabIndex = 25
        Me.PickupTotalWindingsIBX.Text = "348"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(12, 174)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(126, 13)
        Me.Label151.TabIndex = 24
        Me.Label151.Text = "Total Windings Input Box"
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(217, 122)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(14, 13)
        Me.Label152.TabIndex = 23
        Me.Label152.Text = "Y"
        '
        'PickupWidthIBBobbinsY
        '
        Me.PickupWidthIBBobbinsY.BackColor = System.Drawing.Color.PaleGreen
        Me.PickupWidthIBBobbinsY.Location = New System.Drawing.Point(204, 138)
        Me.PickupWidthIBBobbinsY.Name = "PickupWidthIBBobbinsY"
        Me.PickupWidthIBBobbinsY.Size = New System.Drawing.Size(47, 20)
        Me.PickupWidthIBBobbinsY.TabIndex = 22
        Me.PickupWidthIBBobbinsY.Text = "62"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(159, 122)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(14, 13)
        Me.Label153.TabIndex = 21
        Me.Label153.Text = "X"
        '
        'PickupWidthIBBobbinsX
        '
        Me.PickupWidthIBBobbinsX.BackColor = System.Drawing.Color.PaleGreen
        Me.PickupWidthIBBobbinsX.Location = New System.Drawing.Point(146, 138)
        Me.PickupWidthIBBobbinsX.Name = "PickupWidthIBBobbinsX"
        Me.PickupWidthIBBobbinsX.Size = New System.Drawing.Size(47, 20)
        Me.PickupWidthIBBobbinsX.TabIndex = 20
        Me.PickupWidthIBBobbinsX.Text = "348"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(19, 141)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(122, 13)
        Me.Label154.TabIndex = 19
        Me.Label154.Text = "Bobbin Height Input Box"
        '
        'cordsreset
        '
        Me.cordsreset.BackColor = System.Drawing.Color.SteelBlue
        Me.cordsreset.ForeColor = System.Drawing.Color.White
        Me.cordsreset.Location = New System.Drawing.Point(153, 299)
        Me.cordsreset.Name = "cordsreset"
        Me.cordsreset.Size = New System.Drawing.Size(58, 23)
        Me.cordsreset.TabIndex = 18
        Me.cordsreset.Text = "Reset"
        Me.cordsreset.UseVisualStyleBackColor = False
        '
        'Button63
        '
        Me.Button63.BackColor = System.Drawing.Color.SteelBlue
        Me.Button63.ForeColor = System.Drawing.Color.White
        Me.Button63.Location = New System.Drawing.Point(220, 298)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(58, 23)
        Me.Button63.TabIndex = 17
        Me.Button63.Text = "Apply"
        Me.Button63.UseVisualStyleBackColor = False
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(217, 83)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(14, 13)
        Me.Label143.TabIndex = 16
        Me.Label143.Text = "Y"
        '
        'WireSizeIBY
        '
        Me.WireSizeIBY.BackColor = System.Drawing.Color.PaleGreen
        Me.WireSizeIBY.Location = New System.Drawing.Point(204, 96)
        Me.WireSizeIBY.Name = "WireSizeIBY"
        Me.WireSizeIBY.Size = New System.Drawing.Size(47, 20)
        Me.WireSizeIBY.TabIndex = 15
        Me.WireSizeIBY.Text = "187"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(159, 83)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(14, 13)
        Me.Label144.TabIndex = 14
        Me.Label144.Text = "X"
        '
        'WireSizeIBX
        '
        Me.WireSizeIBX.BackColor = System.Drawing.Color.PaleGreen
        Me.WireSizeIBX.Location = New System.Drawing.Point(146, 96)
        Me.WireSizeIBX.Name = "WireSizeIBX"
        Me.WireSizeIBX.Size = New System.Drawing.Size(47, 20)
        Me.WireSizeIBX.TabIndex = 13
        Me.WireSizeIBX.Text = "207"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(37, 99)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(100, 13)
        Me.Label145.TabIndex = 12
        Me.Label145.Text = "Wire Size Input Box"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(217, 49)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(14, 13)
        Me.Label140.TabIndex = 11
        Me.Label140.Text = "Y"
        '
        'TotalWindingsIBY
        '
        Me.TotalWindingsIBY.BackColor = System.Drawing.Color.PaleGreen
        Me.TotalWindingsIBY.Location = New System.Drawing.Point(204, 62)
        Me.TotalWindingsIBY.Name = "TotalWindingsIBY"
        Me.TotalWindingsIBY.Size = New System.Drawing.Size(47, 20)
        Me.TotalWindingsIBY.TabIndex = 10
        Me.TotalWindingsIBY.Text = "124"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(159, 49)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(14, 13)
        Me.Label141.TabIndex = 9
        Me.Label141.Text = "X"
        '
        'TotalWindingsIBX
        '
        Me.TotalWindingsIBX.BackColor = System.Drawing.Color.PaleGreen
        Me.TotalWindingsIBX.Location = New System.Drawing.Point(146, 62)
        Me.TotalWindingsIBX.Name = "TotalWindingsIBX"
        Me.TotalWindingsIBX.Size = New System.Drawing.Size(47, 20)
        Me.TotalWindingsIBX.TabIndex = 8
        Me.TotalWindingsIBX.Text = "402"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(12, 65)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(126, 13)
        Me.Label142.TabIndex = 7
        Me.Label142.Text = "Total Windings Input Box"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(217, 13)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(14, 13)
        Me.Label139.TabIndex = 6
        Me.Label139.Text = "Y"
        '
        'BobbinWidthIBBobbinsY
        '
        Me.BobbinWidthIBBobbinsY.BackColor = System.Drawing.Color.PaleGreen
        Me.BobbinWidthIBBobbinsY.Location = New System.Drawing.Point(204, 29)
        Me.BobbinWidthIBBobbinsY.Name = "BobbinWidthIBBobbinsY"
        Me.BobbinWidthIBBobbinsY.Size = New System.Drawing.Size(47, 20)
        Me.BobbinWidthIBBobbinsY.TabIndex = 5
        Me.BobbinWidthIBBobbinsY.Text = "20"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(159, 13)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(14, 13)
        Me.Label138.TabIndex = 4
        Me.Label138.Text = "X"
        '
        'BobbinWidthIBBobbinsX
        '
        Me.BobbinWidthIBBobbinsX.BackColor = System.Drawing.Color.PaleGreen
        Me.BobbinWidthIBBobbinsX.Location = New System.Drawing.Point(146, 29)
        Me.BobbinWidthIBBobbinsX.Name = "BobbinWidthIBBobbinsX"
        Me.BobbinWidthIBBobbinsX.Size = New System.Drawing.Size(47, 20)
        Me.BobbinWidthIBBobbinsX.TabIndex = 3
        Me.BobbinWidthIBBobbinsX.Text = "227"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(19, 32)
        Me.Label56.Name = "Label56"
    End Sub
End Class
End Namespace
