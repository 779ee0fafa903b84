Namespace RENLEVIK
Partial Class frmUSB
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeChooseMachineAndForm()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUSB))
        '
        'PictureBox7
        '
        Me.PictureBox7.Location = New System.Drawing.Point(689, 458)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(133, 76)
        Me.PictureBox7.TabIndex = 13
        Me.PictureBox7.TabStop = False
        '
        'MiniESkitinstalled
        '
        Me.MiniESkitinstalled.AutoSize = True
        Me.MiniESkitinstalled.ForeColor = System.Drawing.Color.Black
        Me.MiniESkitinstalled.Location = New System.Drawing.Point(29, 108)
        Me.MiniESkitinstalled.Name = "MiniESkitinstalled"
        Me.MiniESkitinstalled.Size = New System.Drawing.Size(276, 17)
        Me.MiniESkitinstalled.TabIndex = 12
        Me.MiniESkitinstalled.Text = "Check if you have Emergency Stop/Limit Kit Installed"
        Me.MiniESkitinstalled.UseVisualStyleBackColor = True
        '
        'ESkitinstalled
        '
        Me.ESkitinstalled.AutoSize = True
        Me.ESkitinstalled.ForeColor = System.Drawing.Color.Black
        Me.ESkitinstalled.Location = New System.Drawing.Point(29, 281)
        Me.ESkitinstalled.Name = "ESkitinstalled"
        Me.ESkitinstalled.Size = New System.Drawing.Size(276, 17)
        Me.ESkitinstalled.TabIndex = 11
        Me.ESkitinstalled.Text = "Check if you have Emergency Stop/Limit Kit Installed"
        Me.ESkitinstalled.UseVisualStyleBackColor = True
        '
        'ChooseMachineShow
        '
        Me.ChooseMachineShow.AutoSize = True
        Me.ChooseMachineShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChooseMachineShow.ForeColor = System.Drawing.Color.Black
        Me.ChooseMachineShow.Location = New System.Drawing.Point(235, 542)
        Me.ChooseMachineShow.Name = "ChooseMachineShow"
        Me.ChooseMachineShow.Size = New System.Drawing.Size(428, 28)
        Me.ChooseMachineShow.TabIndex = 10
        Me.ChooseMachineShow.Text = "Remember selection and do not ask again."
        Me.ChooseMachineShow.UseVisualStyleBackColor = True
        '
        'ChooseCustom
        '
        Me.ChooseCustom.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChooseCustom.ForeColor = System.Drawing.Color.Black
        Me.ChooseCustom.Location = New System.Drawing.Point(628, 405)
        Me.ChooseCustom.Name = "ChooseCustom"
        Me.ChooseCustom.Size = New System.Drawing.Size(255, 44)
        Me.ChooseCustom.TabIndex = 9
        Me.ChooseCustom.Text = "Custom Coil Winder"
        Me.ChooseCustom.UseVisualStyleBackColor = True
        '
        'PictureBox17
        '
        Me.PictureBox17.Image = My.Resources.Resources._45x5Quad_Winder2
        Me.PictureBox17.Location = New System.Drawing.Point(90, 458)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(133, 76)
        Me.PictureBox17.TabIndex = 8
        Me.PictureBox17.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = My.Resources.Resources._45x6SF_CNC200mmCWMK5
        Me.PictureBox16.Location = New System.Drawing.Point(393, 304)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(133, 76)
        Me.PictureBox16.TabIndex = 7
        Me.PictureBox16.TabStop = False
        '
        'Label284
        '
        Me.Label284.AutoSize = True
        Me.Label284.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label284.ForeColor = System.Drawing.Color.Black
        Me.Label284.Location = New System.Drawing.Point(227, 10)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(455, 25)
        Me.Label284.TabIndex = 6
        Me.Label284.Text = "Please choose your Coil Winding machine"
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = My.Resources.Resources._45x6Mini_Coil_Winder_Option2small
        Me.PictureBox11.Location = New System.Drawing.Point(90, 131)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(133, 76)
        Me.PictureBox11.TabIndex = 5
        Me.PictureBox11.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources._45x6SF_CNC200mmCW_2
        Me.PictureBox1.Location = New System.Drawing.Point(90, 304)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(133, 76)
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'ChooseQUAD
        '
        Me.ChooseQUAD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChooseQUAD.ForeColor = System.Drawing.Color.Black
        Me.ChooseQUAD.Location = New System.Drawing.Point(29, 405)
        Me.ChooseQUAD.Name = "ChooseQUAD"
        Me.ChooseQUAD.Size = New System.Drawing.Size(255, 44)
        Me.ChooseQUAD.TabIndex = 3
        Me.ChooseQUAD.Text = "QUAD Coil Winder MK1"
        Me.ChooseQUAD.UseVisualStyleBackColor = True
        '
        'Choose200mmMK5
        '
        Me.Choose200mmMK5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Choose200mmMK5.ForeColor = System.Drawing.Color.Black
        Me.Choose200mmMK5.Location = New System.Drawing.Point(332, 231)
        Me.Choose200mmMK5.Name = "Choose200mmMK5"
        Me.Choose200mmMK5.Size = New System.Drawing.Size(255, 44)
        Me.Choose200mmMK5.TabIndex = 2
        Me.Choose200mmMK5.Text = "200mm Coil Winder MK5 3-Axis"
        Me.Choose200mmMK5.UseVisualStyleBackColor = True
        '
        'Choose200mmMK4
        '
        Me.Choose200mmMK4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Choose200mmMK4.ForeColor = System.Drawing.Color.Black
        Me.Choose200mmMK4.Location = New System.Drawing.Point(29, 231)
        Me.Choose200mmMK4.Name = "Choose200mmMK4"
        Me.Choose200mmMK4.Size = New System.Drawing.Size(255, 44)
        Me.Choose200mmMK4.TabIndex = 1
        Me.Choose200mmMK4.Text = "200mm Coil Winder MK4"
        Me.Choose200mmMK4.UseVisualStyleBackColor = True
        '
        'ChooseMini
        '
        Me.ChooseMini.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChooseMini.ForeColor = System.Drawing.Color.Black
        Me.ChooseMini.Location = New System.Drawing.Point(29, 59)
        Me.ChooseMini.Name = "ChooseMini"
        Me.ChooseMini.Size = New System.Drawing.Size(255, 44)
        Me.ChooseMini.TabIndex = 0
        Me.ChooseMini.Text = "Mini Coil Winder MK4/MK5"
        Me.ChooseMini.UseVisualStyleBackColor = True
        '
        'SerialPort1
        '
        Me.SerialPort1.BaudRate = 115200
        '
        'DebugGroup
        '
        Me.DebugGroup.Controls.Add(Me.Ypulsebackbuffer)
        Me.DebugGroup.Controls.Add(Me.RawDDS)
        Me.DebugGroup.Controls.Add(Me.RichTextBox2)
        Me.DebugGroup.Controls.Add(Me.calculatedspeed)
        Me.DebugGroup.Controls.Add(Me.splashcount)
        Me.DebugGroup.Controls.Add(Me.SCATterButton50)
        Me.DebugGroup.Controls.Add(Me.pulseresultback)
        Me.DebugGroup.Controls.Add(Me.TextBox8)
        Me.DebugGroup.Controls.Add(Me.TextBox7)
        Me.DebugGroup.Controls.Add(Me.Label43)
        Me.DebugGroup.Controls.Add(Me.TextBox6)
        Me.DebugGroup.Controls.Add(Me.Label36)
        Me.DebugGroup.Controls.Add(Me.Xpulsebackbuffer)
        Me.DebugGroup.Controls.Add(Me.keepalive)
        Me.DebugGroup.Controls.Add(Me.Label129)
        Me.DebugGroup.Controls.Add(Me.ProID)
        Me.DebugGroup.Controls.Add(Me.Label130)
        Me.DebugGroup.Controls.Add(Me.Button60)
        Me.DebugGroup.Controls.Add(Me.RichTextBox4)
        Me.DebugGroup.Controls.Add(Me.Label135)
        Me.DebugGroup.Controls.Add(Me.Label134)
        Me.DebugGroup.Controls.Add(Me.Label265)
        Me.DebugGroup.Controls.Add(Me.DebugOn)
        Me.DebugGroup.Controls.Add(Me.startsec)
        Me.DebugGroup.Controls.Add(Me.FramSector2)
        Me.DebugGroup.Controls.Add(Me.sectorvalue)
        Me.DebugGroup.Controls.Add(Me.Label125)
        Me.DebugGroup.Controls.Add(Me.Button50)
        Me.DebugGroup.Controls.Add(Me.Framcount2)
        Me.DebugGroup.Controls.Add(Me.Button49)
        Me.DebugGroup.Controls.Add(Me.Label98)
        Me.DebugGroup.Controls.Add(Me.XTresult)
        Me.DebugGroup.Controls.Add(Me.showerase)
        Me.DebugGroup.Controls.Add(Me.YTresult)
        Me.DebugGroup.Controls.Add(Me.Button36)
        Me.DebugGroup.Controls.Add(Me.YpulsebackbufferPrev)
        Me.DebugGroup.Controls.Add(Me.XpulsebackbufferPrev)
        Me.DebugGroup.Location = New System.Drawing.Point(444, 1)
        Me.DebugGroup.Name = "DebugGroup"
        Me.DebugGroup.Size = New System.Drawing.Size(451, 522)
        Me.DebugGroup.TabIndex = 251
        Me.DebugGroup.TabStop = False
        Me.DebugGroup.Text = "GroupBox47"
        Me.DebugGroup.Visible = False
        '
        'frmUSB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(909, 570)
        Me.Controls.Add(Me.Machinelabel)
        Me.Controls.Add(Me.TabControl2)
        Me.Controls.Add(Me.hoodnotshut)
        Me.Controls.Add(Me.DOOREMERGENCY)
        Me.Controls.Add(Me.Limitsgoneoff)
        Me.Controls.Add(Me.ChooseMachine)
        Me.Controls.Add(Me.DebugGroup)
        Me.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmUSB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CyvaLor Ltd 2026 Coil Winder ARM Controller MKII-MKIII Software V6.6 (Use w" & _
    "ith Firmware 2.9)"
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ADGroupBox30.ResumeLayout(False)
        Me.ADGroupBox30.PerformLayout()
        Me.ADGroupBox31.ResumeLayout(False)
        Me.ADGroupBox31.PerformLayout()
        Me.ADGroupBox28.ResumeLayout(False)
        Me.ADGroupBox28.PerformLayout()
        Me.ADGroupBox26.ResumeLayout(False)
        Me.ADGroupBox26.PerformLayout()
        Me.ADGroupBox29.ResumeLayout(False)
        Me.ADGroupBox29.PerformLayout()
        Me.ADGroupBox25.ResumeLayout(False)
        Me.ADGroupBox25.PerformLayout()
        Me.ADGroupBox27.ResumeLayout(False)
        Me.ADGroupBox27.PerformLayout()
        Me.ADGroupBox24.ResumeLayout(False)
        Me.ADGroupBox24.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        CType(Me.rightpic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leftpic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.forwardpic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.reversepic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.homepic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pausepic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stoppic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.startpic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Settings.ResumeLayout(False)
        Me.Settings.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.MDPANEL.ResumeLayout(False)
        Me.MDPANEL.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ADGroupBox13.ResumeLayout(False)
        Me.ADGroupBox13.PerformLayout()
        Me.ADGroupBox17.ResumeLayout(False)
        Me.ADGroupBox17.PerformLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Scriptinfo.ResumeLayout(False)
        Me.Scriptinfo.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.standcoms.ResumeLayout(False)
        Me.thirdaxisadd.ResumeLayout(False)
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox46.PerformLayout()
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox45.PerformLayout()
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox43.PerformLayout()
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.HomingCommands.ResumeLayout(False)
        Me.HomingCommands.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MoreScriptCommands.ResumeLayout(False)
        Me.MoreScriptCommands.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MixedTPLgroupbox.ResumeLayout(False)
        Me.MixedTPLgroupbox.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.LoadSaveBobbin.ResumeLayout(False)
        Me.LoadSaveBobbin.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.tencalcgroup.ResumeLayout(False)
        Me.tencalcgroup.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TPLgroupBox.ResumeLayout(False)
        Me.TPLgroupBox.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.SaveMixedTPLGroupbox.ResumeLayout(False)
        Me.SaveMixedTPLGroupbox.PerformLayout()
        Me.Boxes.ResumeLayout(False)
        Me.Boxes.PerformLayout()
        Me.controlpos.ResumeLayout(False)
        Me.controlpos.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.Realtime.ResumeLayout(False)
        Me.Realtime.PerformLayout()
        Me.MixedTPLScript.ResumeLayout(False)
        Me.MixedTPLScript.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.SinmGroupBox1.ResumeLayout(False)
        Me.SinmGroupBox1.PerformLayout()
        Me.SinGroupBox27.ResumeLayout(False)
        Me.SinGroupBox27.PerformLayout()
        CType(Me.ABWHEEL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SinGroupBox30.ResumeLayout(False)
        Me.SinGroupBox30.PerformLayout()
        Me.SinBETWINDPITCH.ResumeLayout(False)
        Me.SinBETWINDPITCH.PerformLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SinmPictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExactINFO2.ResumeLayout(False)
        Me.ExactINFO2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ScatterPanel2.ResumeLayout(False)
        Me.SCAT3.ResumeLayout(False)
        Me.SCAT3.PerformLayout()
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox40.PerformLayout()
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox41.PerformLayout()
        Me.SCAT2.ResumeLayout(False)
        Me.SCAT2.PerformLayout()
        CType(Me.SCATDataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SCATDataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SCAT1.ResumeLayout(False)
        Me.SCAT1.PerformLayout()
        CType(Me.ScatPictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Anapanel.ResumeLayout(False)
        Me.Anapanel.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.LVDTPanel.ResumeLayout(False)
        Me.LVDTPanel.PerformLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LVDTS.ResumeLayout(False)
        Me.LVDTS.PerformLayout()
        Me.LV_LVDT_Tab_Control.ResumeLayout(False)
        Me.TabPage12.ResumeLayout(False)
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LV_LVDT_Table, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage14.ResumeLayout(False)
        Me.Orthocyclic.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox44.PerformLayout()
        Me.CommsGroupBox.ResumeLayout(False)
        Me.CommsGroupBox.PerformLayout()
        Me.FirmwareUpdate.ResumeLayout(False)
        Me.DFUgb1.ResumeLayout(False)
        Me.DFUgb1.PerformLayout()
        Me.DFUgb2.ResumeLayout(False)
        Me.DFUgb2.PerformLayout()
        Me.DFUgb3.ResumeLayout(False)
        Me.DFUgb3.PerformLayout()
        Me.DOOREMERGENCY.ResumeLayout(False)
        Me.DOOREMERGENCY.PerformLayout()
        Me.hoodnotshut.ResumeLayout(False)
        Me.hoodnotshut.PerformLayout()
        Me.Limitsgoneoff.ResumeLayout(False)
        Me.Limitsgoneoff.PerformLayout()
        Me.ChooseMachine.ResumeLayout(False)
        Me.ChooseMachine.PerformLayout()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DebugGroup.ResumeLayout(False)
        Me.DebugGroup.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
