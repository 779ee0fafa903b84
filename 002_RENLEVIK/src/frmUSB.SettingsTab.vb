' Saves the machine settings to the registry, sends a command to the device with all eight output
' bits set, resets the panels after an emergency stop, and recolours the interface. The Save
' button writes every setting in one pass under the application's key in HKEY_CURRENT_USER.
' Several speed and offset boxes instead write their own value on every keystroke, and some also
' work out a frequency from a multiplier box. checkF and checkF2 use state shared across the class
' (itisrunning as a busy flag, replytype, the bit values, databits and BufferOut) and send one
' report to the device identified by VendorID and ProductID. The colour pickers apply one colour
' to a fixed list of controls and store it as an ARGB integer string.
Imports RENLEVIK.HIDDLLInterface
Imports System.Math
Imports AxAcroPDFLib
Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes every setting on the tab, changed or not, so the stored values end up matching the
    ''' screen. Numeric boxes go through Val, which reads the leading number and gives 0 for empty
    ''' or non-numeric text: "12mm" saves 12 and "" saves 0. MotorConfig and WIREGUIDEspeed are
    ''' stored as raw text.
    ''' </summary>
    Private Sub Button27_Click(sender As System.Object, e As System.EventArgs) Handles Button27.Click

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "SPBR", Val(stepsrev.Text))
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "SPFR3", Val(FeederStepsPerRev.Text))
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "BSP", Val(ballscrewpitch.Text))
        ' This stores the jog frequency from the Jogs box as JOGS, while Jogs_TextChanged stores
        ' the same box separately as jogspeedn.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "JOGS", Val(Jogs.Text))
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PauseBoundary", Val(pauseboundary.Text))
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "Motorconfig", MotorConfig.Text)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "WIREGUIDEspeed", WIREGUIDEspeed.Text)

        ' Each checkbox is stored as the integer 1 or 0, one value name per option.
        If limitinstalled.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "limitsinstalled", 1)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "limitsinstalled", 0)
        End If

        If enabletimeout.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "enabletimeout", 1)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "enabletimeout", 0)
        End If
        ' The timeout number is stored even when enabletimeout is off, so it is kept while the
        ' option is disabled.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "CDtimeout", Val(CDtimeout.Text))

        If CheckPauseCommand.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "CheckPauseCommand", 1)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "CheckPauseCommand", 0)
        End If
        ' As with CDtimeout, the pause length is kept whether or not its checkbox is set.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "CommandPause", Val(CommandPause.Text))


        If esinstalled.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "esinstalled", 1)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "esinstalled", 0)
        End If

        If SafetyhoodINSTALLED.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "SafetyHoodinstalled", 1)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "SafetyHoodinstalled", 0)
        End If

        If AxisTHREE.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "AxisTHREE", 1)
            AxisTHREE.Checked = True

            ' Enabling axis three also enables its homing, travel and offset controls on both the
            ' standard and AD panels at once; the unchecked branch only writes 0 and leaves these
            ' controls as they are.
            HomeAxisthree.Enabled = True
            Button22.Enabled = True
            Button23.Enabled = True
            AxisThreeTRAVEL.Enabled = True
            AxisThreeOFFSET.Enabled = True
            Button73.Enabled = True
            Button74.Enabled = True
            ADAxisThreeTRAVEL.Enabled = True
            ADAxisThreeOFFSET.Enabled = True
            ADHomeAxisthree.Enabled = True
            thirdaxisadd.Enabled = True

        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "AxisTHREE", 0)
        End If

        If Reversebobbin.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "Reversebobbin", 1)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "Reversebobbin", 0)
        End If

        If ReverseFeeder.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "Reversefeeder", 1)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "Reversefeeder", 0)
        End If

        If keepalive.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "Keepalive", 1)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "Keepalive", 0)
        End If

        ' The ComboBox2 index becomes the stored start tab. Indexes 0 and 1 also set
        ' defaultbobbintype to the same number, while 2 to 4 leave defaultbobbintype at its
        ' previous value. With nothing selected (index -1), neither value is written.
        If ComboBox2.SelectedIndex = 0 Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "tab", 0)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "defaultbobbintype", 0)
        End If

        If ComboBox2.SelectedIndex = 1 Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "tab", 1)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "defaultbobbintype", 1)
        End If

        If ComboBox2.SelectedIndex = 2 Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "tab", 2)
        End If

        If ComboBox2.SelectedIndex = 3 Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "tab", 3)
        End If

        If ComboBox2.SelectedIndex = 4 Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "tab", 4)
        End If

        ' This flag goes to the StandardScriptSettings subkey, not the main key. When it is set,
        ' the box turns yellow with black text; when it is cleared, it copies ADGroupBox13's
        ' colours so it matches the panel again.
        If InvertEnableLine.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "InvertEnableLine", 1)
            InvertEnableLine.BackColor = Drawing.Color.Yellow
            InvertEnableLine.ForeColor = Drawing.Color.Black
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "InvertEnableLine", 0)
            InvertEnableLine.BackColor = ADGroupBox13.BackColor
            InvertEnableLine.ForeColor = ADGroupBox13.ForeColor
        End If


        MessageBox.Show("Settings Saved. If you have just enabled limit switches. Then please close application and also remove USB lead to reset machine. Then restart.", "CyvaLor Coil Winder Arm Controller Software")


    End Sub

    ''' <summary>
    ''' This has no Handles clause and an empty body.
    ''' </summary>
    Private Sub ADzerowindingsonstart_CheckedChanged(sender As System.Object, e As System.EventArgs)


    End Sub

    Private Sub ADzerofeederonstart_CheckedChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub ADreturntozero_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ADreturntozero.CheckedChanged

    End Sub

    ' These settings are stored by the Save button (Button27) and read where they are used, so a
    ' change has nothing to do at once.
    Private Sub CheckPauseCommand_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckPauseCommand.CheckedChanged

    End Sub

    Private Sub enabletimeout_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles enabletimeout.CheckedChanged

    End Sub

    Private Sub esinstalled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles esinstalled.CheckedChanged

    End Sub

    Private Sub limitinstalled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles limitinstalled.CheckedChanged

    End Sub

    Private Sub keepalive_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles keepalive.CheckedChanged

    End Sub

    Private Sub ReverseFeeder_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ReverseFeeder.CheckedChanged

    End Sub

    ''' <summary>
    ''' The index is read only by the Save button, which turns it into the start tab.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged

    End Sub

    ' Read when a machine is chosen.
    Private Sub ESkitinstalled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ESkitinstalled.CheckedChanged

    End Sub

    ' Shows the machine chosen; Choose Machine (Button26) changes it.
    Private Sub MotorConfig_Click(sender As System.Object, e As System.EventArgs) Handles MotorConfig.Click

    End Sub

    ''' <summary>
    ''' Runs checkF and then clears bit3value on whatever path checkF took. After a successful send,
    ''' bits 3 and 7 end at 0, while bits 0 to 2 and 4 to 6 stay at 1.
    ''' </summary>
    Private Sub Button28_Click(sender As System.Object, e As System.EventArgs) Handles Button28.Click

        checkF()
        bit3value = 0

    End Sub

    Private Sub checkF()

        ' The connection check is a string comparison on TextBox40, so it depends on that exact
        ' wording.
        If TextBox40.Text = "Un-Plugged" Then
            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CyvaLor Coil Winder Arm Controller Software")
        Else

            ' The buffered-run state and byte 57 of the output buffer are cleared before the busy
            ' check, so this also happens when the machine is running.
            buffermode = 0
            startbufferrunning = 0
            BufferOut(57) = 0

            processorid = 0
            ' itisrunning is the busy flag shared with the rest of the class. It is 1 during the
            ' send and the wait and returns to 0 afterwards, so a call made while it is 1 takes
            ' the Else branch and sends nothing.
            If itisrunning = 0 Then


                ' Label77 is overwritten with a row of dashes, replacing any reply text it showed.
                Label77.Text = "------------------------------------------"
                ' replytype is 3 while this command is out, and it is set back to 1 at the end of
                ' the method on every path.
                replytype = 3
                ' Both on-screen pulse counters are reset to 0 before the command goes out.
                xpulses.Text = 0
                ypulses.Text = 0

                itisrunning = 1
                buffermode = 0
                startbufferrunning = 0
                ' All eight bit values are set to 1 before calcit. databits, read right after it,
                ' is shown in TextBox1 and sent as byte 1 of the report, with byte 0 set to 0.
                bit0value = 1
                bit1value = 1
                bit2value = 1
                bit3value = 1
                bit4value = 1
                bit5value = 1
                bit6value = 1
                bit7value = 1
                calcit()
                TextBox1.Text = databits
                BufferOut(0) = 0
                BufferOut(1) = databits
                ' HidWriteEx receives the first element of BufferOut along with VendorID and
                ' ProductID. itisrunning stays 1 through Delay(500).
                HidWriteEx(VendorID, ProductID, BufferOut(0))
                Delay(500)

                ' Only bit7value is cleared here; bits 0 to 6 keep the value 1 set above.
                bit7value = 0
                itisrunning = 0
            Else
                ' On tab 2 a busy machine is ignored without a message; on any other tab the user
                ' is told to wait.
                If whattab = 2 Then

                Else


                    MessageBox.Show("Sorry Machine is Running. Try after it has stopped", "CyvaLor Coil Winder Arm Controller Software")


                End If
            End If
        End If


        ' These lines run on every path, including the unplugged one, so bit7value is 0 and
        ' replytype is 1 whenever checkF returns.
        bit7value = 0
        replytype = 1

    End Sub

    ''' <summary>
    ''' Sends the same command as checkF but without the "Un-Plugged" check, so it runs whatever
    ''' TextBox40 shows. It also does not repeat the buffermode and startbufferrunning reset inside
    ''' the idle branch.
    ''' </summary>
    Private Sub checkF2()

        buffermode = 0
        startbufferrunning = 0
        BufferOut(57) = 0

        processorid = 0
        If itisrunning = 0 Then


            Label77.Text = "------------------------------------------"
            replytype = 3
            xpulses.Text = 0
            ypulses.Text = 0

            itisrunning = 1
            bit0value = 1
            bit1value = 1
            bit2value = 1
            bit3value = 1
            bit4value = 1
            bit5value = 1
            bit6value = 1
            bit7value = 1
            calcit()
            TextBox1.Text = databits
            BufferOut(0) = 0
            BufferOut(1) = databits
            HidWriteEx(VendorID, ProductID, BufferOut(0))
            Delay(500)

            bit7value = 0
            itisrunning = 0
            ' replytype is set to 1 here and again after the If, so both branches end with it at
            ' 1. Unlike checkF, bit7value is not cleared on the busy path.
            replytype = 1
        Else
            If whattab = 2 Then
            Else
                MessageBox.Show("Sorry Machine is Running. Try after it has stopped", "CyvaLor Coil Winder Arm Controller Software")
            End If
        End If
        replytype = 1

    End Sub

    ''' <summary>
    ''' This has no Handles clause; its only step is the shared reset.
    ''' </summary>
    Private Sub Reset1_Click(sender As System.Object, e As System.EventArgs)


        resetafteres()

    End Sub

    ''' <summary>
    ''' Re-enables the four main panels, hides Reset2, and then calls stopbutton, so every reset
    ''' ends with the stop routine.
    ''' </summary>
    Private Sub resetafteres()
        GroupBox13.Enabled = True
        GroupBox4.Enabled = True

        ADGroupBox13.Enabled = True
        ADGroupBox17.Enabled = True
        Reset2.Visible = False
        stopbutton()
    End Sub

    ''' <summary>
    ''' DOOREMERGENCY is hidden and sent behind the other controls before the shared reset runs.
    ''' </summary>
    Private Sub Reset2_Click(sender As System.Object, e As System.EventArgs) Handles Reset2.Click
        DOOREMERGENCY.Visible = False
        DOOREMERGENCY.SendToBack()
        resetafteres()
    End Sub

    ''' <summary>
    ''' The dialog opens on GroupBox3's current back colour. Cancel changes nothing and writes
    ''' nothing. On OK, the one colour goes to the fixed list below, so a control added to the form
    ''' must be added here and in Button3_Click_1 to follow the theme.
    ''' </summary>
    Private Sub changB()
        Dim t As New ColorDialog
        t.AllowFullOpen = True
        t.ShowHelp = True
        t.Color = GroupBox3.BackColor
        If (t.ShowDialog = System.Windows.Forms.DialogResult.OK) Then
            GroupBox3.BackColor = t.Color
            GroupBox19.BackColor = t.Color
            GroupBox13.BackColor = t.Color
            LoadSaveBobbin.BackColor = t.Color
            GroupBox4.BackColor = t.Color
            GroupBox28.BackColor = t.Color
            GroupBox31.BackColor = t.Color
            GroupBox7.BackColor = t.Color
            GroupBox6.BackColor = t.Color

            GroupBox4.BackColor = t.Color
            PictureBox5.BackColor = t.Color
            ADGroupBox17.BackColor = t.Color
            ADGroupBox13.BackColor = t.Color
            GroupBox5.BackColor = t.Color
            GroupBox9.BackColor = t.Color
            GroupBox1.BackColor = t.Color
            GroupBox10.BackColor = t.Color
            GroupBox12.BackColor = t.Color
            GroupBox15.BackColor = t.Color
            GroupBox16.BackColor = t.Color
            GroupBox17.BackColor = t.Color
            GroupBox14.BackColor = t.Color
            GroupBox18.BackColor = t.Color
            GroupBox11.BackColor = t.Color
            ADGroupBox24.BackColor = t.Color
            ADGroupBox25.BackColor = t.Color
            ADGroupBox26.BackColor = t.Color
            ADGroupBox28.BackColor = t.Color
            ADGroupBox27.BackColor = t.Color
            ADGroupBox29.BackColor = t.Color
            ADGroupBox30.BackColor = t.Color
            ADGroupBox31.BackColor = t.Color
            ADGroupBox13.BackColor = t.Color
            PictureBox2.BackColor = t.Color
            standcoms.BackColor = t.Color
            Label44.BackColor = t.Color
            Label46.BackColor = t.Color
            replyback.BackColor = t.Color
            Label123.BackColor = t.Color
            CheckBox1.BackColor = t.Color

            GroupBox20.BackColor = t.Color
            GroupBox21.BackColor = t.Color
            GroupBox23.BackColor = t.Color
            GroupBox24.BackColor = t.Color
            GroupBox25.BackColor = t.Color
            ' The colour is saved as the decimal string of its signed 32-bit ARGB value. For
            ' example, opaque white, FFFFFFFF, becomes "-1", and opaque black, FF000000, becomes
            ' "-16777216".
            temp = t.Color.ToArgb.ToString
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "background", temp)

            GroupBox26.BackColor = t.Color
            GroupBox29.BackColor = t.Color
            GroupBox30.BackColor = t.Color


        End If
    End Sub

    Private Sub Button30_Click(sender As System.Object, e As System.EventArgs) Handles Button30.Click

        changB()

    End Sub

    ''' <summary>
    ''' Restores the default theme without showing a dialog; the ColorDialog here only holds a
    ''' colour. Background becomes white, and text and tab borders become black. They are stored
    ''' under "background", "foreground" and "border" as "-1", "-16777216" and "-16777216".
    ''' </summary>
    Private Sub Button3_Click_1(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim t As New ColorDialog
        t.Color = Color.White
        temp = t.Color.ToArgb.ToString
        GroupBox3.BackColor = t.Color
        GroupBox19.BackColor = t.Color
        GroupBox13.BackColor = t.Color
        LoadSaveBobbin.BackColor = t.Color
        GroupBox4.BackColor = t.Color
        GroupBox28.BackColor = t.Color
        GroupBox31.BackColor = t.Color
        GroupBox7.BackColor = t.Color
        GroupBox6.BackColor = t.Color
        GroupBox4.BackColor = t.Color
        PictureBox5.BackColor = t.Color
        ADGroupBox17.BackColor = t.Color
        ADGroupBox13.BackColor = t.Color
        GroupBox5.BackColor = t.Color
        GroupBox9.BackColor = t.Color
        GroupBox1.BackColor = t.Color
        GroupBox10.BackColor = t.Color
        GroupBox12.BackColor = t.Color
        GroupBox15.BackColor = t.Color
        GroupBox16.BackColor = t.Color
        GroupBox17.BackColor = t.Color
        GroupBox14.BackColor = t.Color
        GroupBox18.BackColor = t.Color
        GroupBox11.BackColor = t.Color
        ADGroupBox24.BackColor = t.Color
        ADGroupBox25.BackColor = t.Color
        ADGroupBox26.BackColor = t.Color
        ADGroupBox28.BackColor = t.Color
        ADGroupBox27.BackColor = t.Color
        ADGroupBox29.BackColor = t.Color
        ADGroupBox30.BackColor = t.Color
        ADGroupBox31.BackColor = t.Color
        ADGroupBox13.BackColor = t.Color
        PictureBox2.BackColor = t.Color
        standcoms.BackColor = t.Color
        Label44.BackColor = t.Color
        Label46.BackColor = t.Color
        replyback.BackColor = t.Color
        Label123.BackColor = t.Color
        CheckBox1.BackColor = t.Color
        GroupBox20.BackColor = t.Color
        GroupBox21.BackColor = t.Color
        GroupBox23.BackColor = t.Color
        GroupBox24.BackColor = t.Color
        GroupBox25.BackColor = t.Color
        GroupBox26.BackColor = t.Color
        GroupBox29.BackColor = t.Color
        GroupBox30.BackColor = t.Color
        GroupBox6.BackColor = t.Color
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "background", temp)

        ' The foreground list differs from the background list: it adds Label100 to Label118 and
        ' leaves out CheckBox1, Label123 and GroupBox29.
        t.Color = Color.Black
        temp = t.Color.ToArgb.ToString
        GroupBox3.ForeColor = t.Color
        GroupBox19.ForeColor = t.Color
        GroupBox13.ForeColor = t.Color
        LoadSaveBobbin.ForeColor = t.Color
        GroupBox4.ForeColor = t.Color
        GroupBox28.ForeColor = t.Color
        GroupBox31.ForeColor = t.Color
        GroupBox7.ForeColor = t.Color
        GroupBox6.ForeColor = t.Color
        GroupBox4.ForeColor = t.Color
        PictureBox5.ForeColor = t.Color
        ADGroupBox17.ForeColor = t.Color
        ADGroupBox13.ForeColor = t.Color
        GroupBox5.ForeColor = t.Color
        GroupBox9.ForeColor = t.Color
        GroupBox1.ForeColor = t.Color
        GroupBox10.ForeColor = t.Color
        GroupBox12.ForeColor = t.Color
        GroupBox15.ForeColor = t.Color
        GroupBox16.ForeColor = t.Color
        GroupBox17.ForeColor = t.Color
        GroupBox14.ForeColor = t.Color
        GroupBox18.ForeColor = t.Color
        GroupBox11.ForeColor = t.Color
        ADGroupBox24.ForeColor = t.Color
        ADGroupBox25.ForeColor = t.Color
        ADGroupBox26.ForeColor = t.Color
        ADGroupBox28.ForeColor = t.Color
        ADGroupBox27.ForeColor = t.Color
        ADGroupBox29.ForeColor = t.Color
        ADGroupBox30.ForeColor = t.Color
        ADGroupBox31.ForeColor = t.Color
        ADGroupBox13.ForeColor = t.Color
        PictureBox2.ForeColor = t.Color
        standcoms.ForeColor = t.Color
        Label44.ForeColor = t.Color
        Label46.ForeColor = t.Color
        replyback.ForeColor = t.Color
        GroupBox20.ForeColor = t.Color
        GroupBox21.ForeColor = t.Color
        GroupBox23.ForeColor = t.Color
        GroupBox24.ForeColor = t.Color
        GroupBox25.ForeColor = t.Color
        GroupBox26.ForeColor = t.Color
        GroupBox30.ForeColor = t.Color
        Label118.ForeColor = t.Color
        Label114.ForeColor = t.Color
        Label117.ForeColor = t.Color
        Label107.ForeColor = t.Color
        Label100.ForeColor = t.Color
        Label106.ForeColor = t.Color
        temp = t.Color.ToArgb.ToString
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "foreground", temp)

        ' The border colour is the back colour of the tab pages and the Settings page, the same
        ' set changBo recolours.
        t.Color = Color.Black
        temp = t.Color.ToArgb.ToString
        TabPage1.BackColor = t.Color
        TabPage2.BackColor = t.Color
        TabPage3.BackColor = t.Color
        TabPage5.BackColor = t.Color
        TabPage6.BackColor = t.Color
        Settings.BackColor = t.Color
        temp = t.Color.ToArgb.ToString
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "border", temp)

    End Sub

    Private Sub Button29_Click(sender As System.Object, e As System.EventArgs) Handles Button29.Click
        changF()

    End Sub
    ''' <summary>
    ''' Follows the same steps as changB, but for text colour. The dialog starts from
    ''' GroupBox3.ForeColor, Cancel does nothing, and on OK the colour is stored under "foreground"
    ''' as an ARGB integer string.
    ''' </summary>
    Private Sub changF()

        Dim t As New ColorDialog
        t.AllowFullOpen = True
        t.ShowHelp = True
        t.Color = GroupBox3.ForeColor
        If (t.ShowDialog = System.Windows.Forms.DialogResult.OK) Then
            GroupBox3.ForeColor = t.Color
            GroupBox19.ForeColor = t.Color
            GroupBox13.ForeColor = t.Color
            LoadSaveBobbin.ForeColor = t.Color
            GroupBox4.ForeColor = t.Color
            GroupBox28.ForeColor = t.Color
            GroupBox31.ForeColor = t.Color
            GroupBox7.ForeColor = t.Color
            GroupBox6.ForeColor = t.Color
            GroupBox4.ForeColor = t.Color
            PictureBox5.ForeColor = t.Color
            ADGroupBox17.ForeColor = t.Color
            ADGroupBox13.ForeColor = t.Color
            GroupBox5.ForeColor = t.Color
            GroupBox9.ForeColor = t.Color
            GroupBox1.ForeColor = t.Color
            GroupBox10.ForeColor = t.Color
            GroupBox12.ForeColor = t.Color
            GroupBox15.ForeColor = t.Color
            GroupBox16.ForeColor = t.Color
            GroupBox17.ForeColor = t.Color
            GroupBox14.ForeColor = t.Color
            GroupBox18.ForeColor = t.Color
            GroupBox11.ForeColor = t.Color
            ADGroupBox24.ForeColor = t.Color
            ADGroupBox25.ForeColor = t.Color
            ADGroupBox26.ForeColor = t.Color
            ADGroupBox28.ForeColor = t.Color
            ADGroupBox27.ForeColor = t.Color
            ADGroupBox29.ForeColor = t.Color
            ADGroupBox30.ForeColor = t.Color
            ADGroupBox31.ForeColor = t.Color
            ADGroupBox13.ForeColor = t.Color
            PictureBox2.ForeColor = t.Color
            standcoms.ForeColor = t.Color
            Label123.ForeColor = t.Color
            Label44.ForeColor = t.Color
            Label46.ForeColor = t.Color
            replyback.ForeColor = t.Color
            GroupBox20.ForeColor = t.Color
            GroupBox21.ForeColor = t.Color
            GroupBox23.ForeColor = t.Color
            GroupBox24.ForeColor = t.Color
            GroupBox25.ForeColor = t.Color
            GroupBox26.ForeColor = t.Color
            GroupBox29.ForeColor = t.Color
            Label118.ForeColor = t.Color
            Label114.ForeColor = t.Color
            Label117.ForeColor = t.Color
            Label107.ForeColor = t.Color
            Label100.ForeColor = t.Color
            Label106.ForeColor = t.Color
            temp = t.Color.ToArgb.ToString
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "foreground", temp)

        End If

    End Sub

    ''' <summary>
    ''' Here the border means the back colour of TabPage1, 2, 3, 5, 6 and Settings. The dialog
    ''' starts from TabPage1's colour, so it opens on the current value.
    ''' </summary>
    Private Sub changBo()

        Dim t As New ColorDialog
        t.AllowFullOpen = True
        t.ShowHelp = True
        t.Color = TabPage1.BackColor
        If (t.ShowDialog = System.Windows.Forms.DialogResult.OK) Then
            TabPage1.BackColor = t.Color
            TabPage2.BackColor = t.Color
            TabPage3.BackColor = t.Color
            TabPage5.BackColor = t.Color
            TabPage6.BackColor = t.Color
            Settings.BackColor = t.Color
            temp = t.Color.ToArgb.ToString
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "border", temp)

        End If
    End Sub

    Private Sub Button31_Click(sender As System.Object, e As System.EventArgs) Handles Button31.Click
        changBo()
    End Sub

    ''' <summary>
    ''' Runs on every keystroke and also when RPMtoFREQ_TextChanged rewrites Jogs, storing jogspeedn
    ''' separately from the JOGS value the Save button writes. An emptied box stores 0 through Val.
    ''' </summary>
    Private Sub Jogs_TextChanged(sender As System.Object, e As System.EventArgs) Handles Jogs.TextChanged
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "jogspeedn", Val(Jogs.Text))

    End Sub


    ' The speed boxes below are stored as they are typed, under the names Form1_Load reads back.
    Private Sub RPMtoFREQ_TextChanged(sender As System.Object, e As System.EventArgs) Handles RPMtoFREQ.TextChanged
        ' The feeder jog speed in RPM gives the jog frequency in Jogs.
        Jogs.Text = Val(RPMtoFREQ.Text) * Val(FEEDERspeedmultiplier.Text)
        ' For example, with 60 RPM and a multiplier of 2, Jogs becomes 120. Through
        ' Jogs_TextChanged that also stores jogspeedn 120, while JOGRPM stores 60. Editing the
        ' multiplier alone does not recompute Jogs.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "JOGRPM", Val(RPMtoFREQ.Text))
    End Sub

    Private Sub BobJogSpeed_TextChanged(sender As System.Object, e As System.EventArgs) Handles BobJogSpeed.TextChanged
        ' The bobbin jog speed in RPM gives the bobbin jog frequency shown beside it.
        BobbinJogFreq.Text = Val(BobJogSpeed.Text) * Val(speedmultiplier.Text)
        ' Only the RPM is stored; the shown frequency is recomputed from it. For example, 30 RPM
        ' with a multiplier of 4 shows 120. Changing speedmultiplier alone does not refresh it.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "bobbinjogspeed", Val(BobJogSpeed.Text))
    End Sub

    ''' <summary>
    ''' BobbinJogFreq is filled in by BobJogSpeed_TextChanged and stores nothing of its own.
    ''' </summary>
    Private Sub BobbinJogFreq_TextChanged(sender As System.Object, e As System.EventArgs) Handles BobbinJogFreq.TextChanged

    End Sub

    Private Sub HomeAspeed_TextChanged(sender As System.Object, e As System.EventArgs) Handles HomeAspeed.TextChanged
        ' The homing seek speed in RPM gives the seek frequency; it is stored as HomeSeek.
        SeekFspeed.Text = Val(HomeAspeed.Text) * Val(FEEDERspeedmultiplier.Text)
        ' Stored in the absolute subkey rather than the main key, like HSfinaloffset below; the
        ' computed SeekFspeed is not stored.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "HomeSeek", Val(HomeAspeed.Text))
    End Sub

    Private Sub HSfinaloffset_TextChanged(sender As System.Object, e As System.EventArgs) Handles HSfinaloffset.TextChanged
        ' Written on every keystroke through Val, so a lone "-" typed at the start of a negative
        ' number stores 0 until a digit follows.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "HSfinaloffset", Val(HSfinaloffset.Text))
    End Sub

    Private Sub WIREGUIDEspeed_TextChanged(sender As System.Object, e As System.EventArgs) Handles WIREGUIDEspeed.TextChanged
        ' The raw text is stored, as the Save button does.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "WIREGUIDEspeed", WIREGUIDEspeed.Text)
    End Sub

    ''' <summary>
    ''' If the box is empty or non-numeric, Val gives 0, and dividing Doubles by 0 yields infinity
    ''' rather than an exception. That infinity is what WireMotorResolution then shows.
    ''' </summary>
    Private Sub WireMotorPPmm_TextChanged(sender As System.Object, e As System.EventArgs) Handles WireMotorPPmm.TextChanged
        ' The guide resolution in mm per pulse, which the guide moves divide by. For example, 80
        ' pulses per mm gives 0.0125.
        WireMotorResolution.Text = 1 / Val(WireMotorPPmm.Text)
    End Sub

    ''' <summary>
    ''' Calls switchthem and then calcbobbinwire, in that order, before checking the axis three
    ''' offset.
    ''' </summary>
    Private Sub Button32_Click(sender As System.Object, e As System.EventArgs) Handles Button32.Click

        switchthem()
        calcbobbinwire()

        ' The default of 10 is filled in only when the box is exactly empty; a box holding spaces
        ' keeps them.
        If AxisThreeOFFSET.Text = "" Then
            AxisThreeOFFSET.Text = "10"
        End If


    End Sub

End Class
End Namespace
