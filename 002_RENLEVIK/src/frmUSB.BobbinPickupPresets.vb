' Stops the winder, sends control reports to it over USB HID, works out pulse counts for a bobbin
' job, converts numbers between bases, and manages saved bobbin, pickup and script presets kept as
' registry subkeys. The stop path runs from Button12_Click into stopbutton: bit0value to bit7value
' are set, calcit is called, and the resulting databits goes into BufferOut with homeoption and
' limitsenable before hidWriteEx sends it. The preset lists are filled by enreg, enreg2 and
' enreg3. Each checks for a "created" value first, then lists the subkeys through its PrintKeys
' routine, which also records the count in a shared field. Deleting a preset removes its subkey
' and rebuilds the list, and selecting an entry loads it and recalculates the pulse counts.
Imports Microsoft.Win32
Imports System.Math
Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form



    Dim replytype
    ''' <summary>
    ''' A value of 1 marks a paused run; stopbutton hides PictureBox12, puts both Pause buttons back
    ''' to their "Pause" text and colour, and sets this back to 0.
    ''' </summary>
    Dim pauseit

    ''' <summary>
    ''' regcount, regcount1 and regcount2 hold the number of subkeys found by PrintKeys, PrintKeys2
    ''' and PrintKeys3 on their last run.
    ''' </summary>
    Dim regcount
    Dim regcount1
    ''' <summary>
    ''' Reset to 0 whenever stopbutton runs.
    ''' </summary>
    Dim tplmode


    Dim regcount2



    ''' <summary>
    ''' tempstep and adtempstep are written back into increments and ADincrements when a run is
    ''' stopped while homeoption is 1.
    ''' </summary>
    Dim tempstep
    Dim adtempstep

    ''' <summary>
    ''' Set to the total winds by calculateitnow1.
    ''' </summary>
    Dim countercalc
    ''' <summary>
    ''' A value of 1 points Button9 and Button11 at the bobbin presets under the basic key; any
    ''' other value points them at the pickup presets.
    ''' </summary>
    Dim pickup
    Dim firmwarecheck

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click

        ' A stopped homing run restores the step sizes held in tempstep and adtempstep to the
        ' increment boxes.
        If homeoption = 1 Then
            increments.Text = tempstep
            ADincrements.Text = adtempstep

        End If

        If jogit = 1 Then
        End If

        ' Must be cleared before stopbutton runs, because stopbutton copies homeoption into
        ' BufferOut(46) of the stop report.
        homeoption = 0


        ' The axis-three controls are disabled first and turned back on only when AxisTHREE is
        ' checked, so they always end up matching that box.
        HomeAxisthree.Enabled = False
        Button22.Enabled = False
        Button23.Enabled = False
        AxisThreeTRAVEL.Enabled = False

        stopbutton()

        'newer version limit
        If limitinstalled.Checked = True Then
            ' Homing and offset controls come back only when a limit switch is marked as
            ' installed.
            homeit.Enabled = True
            OffsetMM.Enabled = True
            ADhomeit.Enabled = True

        End If

        If AxisTHREE.Checked = True Then
            HomeAxisthree.Enabled = True
            Button22.Enabled = True
            Button23.Enabled = True
            AxisThreeTRAVEL.Enabled = True
            AxisThreeOFFSET.Enabled = True
            CheckMoveWireGuide.Enabled = True

        End If

        CheckBox3.Enabled = True

        TextBox39.Enabled = True
        bobbinjogrev.Enabled = True

        Ndelay(500)

    End Sub

    ''' <summary>
    ''' Builds and sends the stop report, then resets the run buttons, the RPM displays and the
    ''' running flags.
    ''' </summary>
    Private Sub stopbutton()


        If TextBox40.Text = "Un-Plugged" Then

        End If

        If Val(Mid(Label77.Text, 49, 3)) >= firmwarecheck Then

        End If


        'paused buttons active
        If pauseit = 1 Then
            ' Leaving pause mode: the pause image is hidden and both Pause buttons are reset to
            ' their "Pause" text and colour.
            PictureBox12.Visible = False
            pauseit = 0
            Button12.Enabled = False
            Button24.Enabled = False
            Button25.Enabled = False

            ADButton18.Enabled = True
            Button21.Enabled = True
            pauseit = 0

            Button19.Text = "Pause"
            Button19.BackColor = Color.DeepSkyBlue
            ADButton12.Enabled = False
            pauseit = 0

            ADButton19.BackColor = Color.DeepSkyBlue
            ADButton19.Text = "Pause"

        End If
        Button19.Enabled = False
        ADButton19.Enabled = False
        replytype = 1
        xpulses.Text = 0
        ypulses.Text = 0
        ' replytype 1, zeroed pulse counts and stopit = 1 mark the stopped state before the report
        ' is built.
        stopit = 1

        'bobbin
        If ReverseFeeder.Checked = True Then
            ' In the stop report a checked reverse box gives a direction bit of 1, which is the
            ' opposite of the first report in Button3_Click, where a checked box gives 0. Bits 2
            ' to 4 are 0 and bits 5 to 7 are 1.
            bit0value = 1
        Else
            bit0value = 0
        End If
        'pickup
        If Reversebobbin.Checked = True Then
            bit1value = 1
        Else
            bit1value = 0
        End If
        bit2value = 0
        bit3value = 0
        bit4value = 0
        bit5value = 1
        bit6value = 1
        bit7value = 1

        calcit()
        ' Byte 0 stays 0 and byte 1 carries databits; bytes 46 and 47 carry the homing option and
        ' limit enable; bytes 55 and 60 to 62 are cleared.
        BufferOut(0) = 0
        BufferOut(1) = databits

        BufferOut(46) = homeoption
        BufferOut(47) = limitsenable

        BufferOut(55) = 0
        BufferOut(60) = 0

        BufferOut(61) = 0
        BufferOut(62) = 0

        HIDDLLInterface.hidWriteEx(VendorID, ProductID, BufferOut(0))

        TextBox1.Text = databits

        ' bit7value is cleared right after the write so the next report does not carry it unless
        ' it is set again.
        bit7value = 0

        Button19.Enabled = False
        ADButton19.Enabled = False
        Button12.Enabled = False

        ADButton12.Enabled = False
        Button24.Enabled = True
        Button25.Enabled = True

        LoadSaveBobbin.Enabled = True
        Button4.Enabled = True
        Button6.Enabled = True
        GroupBox3.Enabled = True

        'newer version limit
        If limitinstalled.Checked = True Then
            homeit.Enabled = True
            OffsetMM.Enabled = True

        End If
        If limitinstalled.Checked = True Then
            ADhomeit.Enabled = True

        End If

        ' Both RPM readouts go back to "0000" and itisrunning is reset to 0, so the rest of the
        ' form sees that no run is in progress.
        GBRPM.Text = "0000"
        ADRPMBOX.Text = "0000"

        itisrunning = 0
        bit7value = 0
        tplmode = 0

    End Sub

    ''' <summary>
    ''' Sends two reports with a Delay(500) between them. The first sets bits 2 to 7, with each
    ''' direction bit inverted against its reverse box. The second sets only bit 7 plus the
    ''' direction bits and goes out through sendit. If the winder shows "Un-Plugged" and CheckBox6
    ''' is unchecked, a message box is shown and nothing is sent.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If TextBox40.Text = "Un-Plugged" And CheckBox6.Checked = False Then
            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software")
        Else
            replytype = 3
            xpulses.Text = 0
            ypulses.Text = 0
            itisrunning = 1

            'bobbin
            If ReverseFeeder.Checked = True Then
                bit0value = 0
            Else
                bit0value = 1
            End If
            'pickup
            If Reversebobbin.Checked = True Then
                bit1value = 0
            Else
                bit1value = 1
            End If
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

            HIDDLLInterface.hidWriteEx(VendorID, ProductID, BufferOut(0))
            Delay(500)

            replytype = 1
            xpulses.Text = 0
            ypulses.Text = 0
            stopit = 1
            'bobbin
            If ReverseFeeder.Checked = True Then

                bit0value = 1
            Else
                bit0value = 0
            End If
            'pickup
            If Reversebobbin.Checked = True Then
                bit1value = 1
            Else
                bit1value = 0
            End If
            bit2value = 0
            bit3value = 0
            bit4value = 0
            bit5value = 0
            bit6value = 0
            bit7value = 1

            calcit()
            sendit()
            TextBox1.Text = databits
            bit7value = 0
        End If


        ' Runs on both branches, so itisrunning is 0 when the handler returns, even after the two
        ' reports.
        itisrunning = 0

    End Sub

    ''' <summary>
    ''' Builds the direction bits and pulse counts for a bobbin job from the current form values.
    ''' Each direction bit is an exclusive-or: bit0 is 1 when exactly one of WireRight and
    ''' ReverseFeeder is checked, and bit1 is 1 when exactly one of DIRCW and Reversebobbin is
    ''' checked.
    ''' </summary>
    Private Sub calculateitnow1()
        Dim wiresizeval
        Dim allval

        allval = Val(increments.Text)

        whattab = 1

        'bobbin
        If WireRight.Checked = True Then
            If ReverseFeeder.Checked = True Then

                bit0value = 0
            Else
                bit0value = 1
            End If
        Else
            If ReverseFeeder.Checked = True Then
                bit0value = 1
            Else
                bit0value = 0
            End If
        End If
        'pickup
        If DIRCW.Checked = True Then
            If Reversebobbin.Checked = True Then

                bit1value = 0
            Else
                bit1value = 1
            End If
        Else
            If Reversebobbin.Checked = True Then
                bit1value = 1
            Else
                bit1value = 0
            End If
        End If
        bit2value = 0
        bit3value = 0
        bit4value = 0
        bit5value = 1
        bit6value = 1
        bit7value = 0


        wiresizeval = Val(calculatedwiresize.Text)

        ' Traverse pulses per turn are the wire size divided by mm per step, rounded to seven
        ' digits. For example, 0.0635 / 0.01 = 6.35 gives "0000006".
        xpulses.Text = Format(wiresizeval / Val(stepmm.Text), "0000000")

        '*** needs adjustment
        If Val(GBTotalWinds.Text) > 0 Then
            ' When total winds is positive, the per-turn count is multiplied by the winds (e.g. 6
            ' × 1500 = 9000), and spindle pulses are winds × steps per rev (e.g. 1500 × 200 =
            ' 300000). With 0 or empty winds, ypulses is "0" and xpulses keeps its per-turn value.
            If xpulses.Text > 0 Then
                xpulses.Text = xpulses.Text * (Val(GBTotalWinds.Text))

            End If
            ypulses.Text = Val(GBTotalWinds.Text) * (Val(stepsrev.Text))
        Else
            ypulses.Text = "0"

        End If

        countercalc = Val(GBTotalWinds.Text)


        ' For example, a speed of 600 with a multiplier of 2 gives a base speed of 1200.
        basespeed.Text = Val(SpeedGB.Text) * (Val(speedmultiplier.Text))

        calcit()
        If Val(YssFreqRAW.Text) > 6500000 Then


        ElseIf Val(YssFreqRAW.Text) > 65000 Then

        End If

    End Sub
    ''' <summary>
    ''' Converts by repeated division: each remainder becomes a digit (10 and above become letters
    ''' from A), and the digits are reversed at the end. For example, 255 in base 16 gives
    ''' remainders 15 and 15, so the result is "FF". The loop body runs at least once, so 0 gives
    ''' "0".
    ''' </summary>
    Function dec2baseN(ByVal value, ByVal outBase) As String
        Dim TempStrnew
        Dim TempSValue
        Dim TempSValue2
        Dim TempResult As Object = ""
        TempStrnew = outBase
        TempSValue = value
        Do
            TempSValue2 = TempSValue Mod TempStrnew
            TempSValue = Int(TempSValue / TempStrnew)
            If TempSValue2 >= 10 Then TempSValue2 = Chr(Asc("A") + (TempSValue2 - 10))
            TempResult = TempResult & TempSValue2

        Loop While TempSValue <> 0
        dec2baseN = StrReverse(TempResult)

    End Function
    ''' <summary>
    ''' Reverses the upper-cased input so that character Cntr has weight inBase^Cntr. Letters count
    ''' as Asc − 55, so A is 10. For example, "1F" in base 16 becomes "F1", and 15×1 + 1×16 = 31.
    ''' </summary>
    Function baseN2dec(ByVal value, ByVal inBase) As String

        Dim Cntr, TempTtl, TempStrnew
        Dim TempSValue

        TempTtl = 0

        TempStrnew = StrReverse(UCase(value))


        For Cntr = 0 To (Len(TempStrnew) - 1)
            TempSValue = Mid(TempStrnew, Cntr + 1, 1)
            If Not IsNumeric(TempSValue) Then
                TempTtl = TempTtl + ((Asc(TempSValue) - 65 + 10) * (inBase ^ Cntr))

            Else
                TempTtl = TempTtl + ((inBase ^ Cntr) * CInt(TempSValue))
            End If
        Next
        baseN2dec = TempTtl
    End Function
    ''' <summary>
    ''' Opens the save dialog that matches the current mode: SaveBobbin when pickup is 1, otherwise
    ''' SavePickup.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If pickup = 1 Then
            SaveBobbin.Show()
        Else
            SavePickup.Show()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds both bobbin lists. When the "created" value is missing, the key is never opened:
    ''' one placeholder is added to each list and index 0 is selected.
    ''' </summary>
    Public Sub enreg()
        Dim sreg As RegistryKey
        ComboBox1.Items.Clear()
        COMbobbinlist.Items.Clear()

        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "created", Nothing) Is Nothing Then
            ComboBox1.Items.Add("Nothing Saved Yet")
            COMbobbinlist.Items.Add("Click for list")
            ComboBox1.SelectedIndex = 0
            COMbobbinlist.SelectedIndex = 0
            Exit Sub
        End If

        sreg = Registry.CurrentUser.OpenSubKey("Software\CyvaLor\CNC Coil Winder Arm\basic")


        PrintKeys(sreg)


        sreg.Close()


    End Sub
    ''' <summary>
    ''' Same as enreg for the pickup presets, but it fills three lists, including the Manual Mode
    ''' list ComboBox4.
    ''' </summary>
    Public Sub enreg3()
        Dim sreg As RegistryKey

        ComboBox3.Items.Clear()
        COMpickuplist.Items.Clear()

        ComboBox4.Items.Clear()

        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups", "created", Nothing) Is Nothing Then
            ComboBox3.Items.Add("Nothing Saved Yet")
            ComboBox3.SelectedIndex = 0
            COMpickuplist.Items.Add("Click for list")
            COMpickuplist.SelectedIndex = 0
            ComboBox4.Items.Add("Nothing Saved Yet")

            ' The second pickup list, as in PrintKeys3; the start-up mode list keeps its setting.
            ComboBox4.SelectedIndex = 0
            Exit Sub
        End If

        sreg = Registry.CurrentUser.OpenSubKey("Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups")


        PrintKeys3(sreg)


        sreg.Close()

    End Sub
    ''' <summary>
    ''' Rebuilds the script-settings list. This key path ends in a backslash, unlike the other two.
    ''' </summary>
    Public Sub enreg2()

        Dim sreg As RegistryKey
        ADComboBox1.Items.Clear()

        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "created", Nothing) Is Nothing Then
            ADComboBox1.Items.Add("Nothing Saved Yet")
            ADComboBox1.SelectedIndex = 0
            Exit Sub
        End If

        sreg = Registry.CurrentUser.OpenSubKey("Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\")
        PrintKeys2(sreg)
        sreg.Close()

    End Sub
    ''' <summary>
    ''' Each subkey name is one saved preset and is added to both lists. When there are none,
    ''' placeholders go in and the bobbin defaults are set: wire 1.0, 100 winds, speed 200. When
    ''' presets exist, no index is selected here.
    ''' </summary>
    Private Sub PrintKeys(ByVal rkey As Microsoft.Win32.RegistryKey)
        Dim savename As String

        regcount = 0

        ' for each key name 

        For Each savename In rkey.GetSubKeyNames()
            regcount = regcount + 1

            ComboBox1.Items.Add(savename)

            COMbobbinlist.Items.Add(savename)


        Next savename       ' next key 
        If regcount = 0 Then
            ComboBox1.Items.Add("Nothing Saved Yet")
            COMbobbinlist.Items.Add("Click for list")
            Bwire.Text = "1.0"
            GBTotalWinds.Text = "100"

            SpeedGB.Text = "200"

            ComboBox1.SelectedIndex = 0
            COMbobbinlist.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Defaults for an empty script list are a wire size of 000.1000, 100 winds and a speed of 200.
    ''' </summary>
    Private Sub PrintKeys2(ByVal rkey As Microsoft.Win32.RegistryKey)
        Dim savename As String

        regcount1 = 0

        ' for each key name 

        For Each savename In rkey.GetSubKeyNames()
            regcount1 = regcount1 + 1

            ADComboBox1.Items.Add(savename)


        Next savename       ' next key 
        If regcount1 = 0 Then
            ADComboBox1.Items.Add("Nothing Saved Yet")

            ADwiresize2.Text = "000.1000"
            ADWinds2.Text = "100"
            ADSpeedco.Text = "200"
            ADComboBox1.SelectedIndex = 0

        End If
    End Sub
    ''' <summary>
    ''' Pickup defaults are finer than the bobbin ones: wire 0.0635, 1500 winds, speed 600.
    ''' regcount2 is what ComboBox4's handler checks before reading a preset.
    ''' </summary>
    Private Sub PrintKeys3(ByVal rkey As Microsoft.Win32.RegistryKey)
        Dim savename As String

        regcount2 = 0

        ' for each key name 

        For Each savename In rkey.GetSubKeyNames()
            regcount2 = regcount2 + 1

            ComboBox3.Items.Add(savename)

            COMpickuplist.Items.Add(savename)

            ComboBox4.Items.Add(savename)
        Next savename       ' next key 

        If regcount2 = 0 Then
            ComboBox3.Items.Add("Nothing Saved Yet")
            COMpickuplist.Items.Add("Click for list")
            ComboBox4.Items.Add("Nothing Saved Yet")
            Bwire.Text = "0.0635"
            GBTotalWinds.Text = "1500"
            SpeedGB.Text = "600"
            ComboBox3.SelectedIndex = 0
            COMpickuplist.SelectedIndex = 0
            ComboBox4.SelectedIndex = 0
        End If
    End Sub
    Public Sub setit()

    End Sub

    ''' <summary>
    ''' Deletes the selected preset after a Yes/No confirmation. It uses the bobbin key when pickup
    ''' is 1 and the pickup key otherwise. The key is opened writable, and DeleteSubKey with True
    ''' throws if the subkey no longer exists. The list is then rebuilt and index 0 is selected,
    ''' which loads the first entry through the SelectedIndexChanged handler.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        If pickup = 1 Then


            If ComboBox1.SelectedItem = "Nothing Saved Yet" Then
                MessageBox.Show("There are no saved items to remove", "CNC Design Coil Winder Arm Controller Software")
                Exit Sub
            End If

            Dim result
            result = MessageBox.Show("Are you sure you want to delete " & ComboBox1.SelectedItem & " from the list?", "***** Warning *****", MessageBoxButtons.YesNo)
            If result = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            ElseIf result = System.Windows.Forms.DialogResult.Yes Then

            End If
            Dim sreg As RegistryKey
            sreg = Registry.CurrentUser.OpenSubKey("Software\CyvaLor\CNC Coil Winder Arm\basic", True)

            sreg.DeleteSubKey(ComboBox1.SelectedItem, True)

            sreg.Close()
            enreg()
            ComboBox1.SelectedIndex = 0
            Exit Sub

        End If
        If ComboBox3.SelectedItem = "Nothing Saved Yet" Then
            MessageBox.Show("There are no saved items to remove", "CNC Design Coil Winder Arm Controller Software")

            Exit Sub
        End If

        Dim result1
        result1 = MessageBox.Show("Are you sure you want to delete " & ComboBox3.SelectedItem & " from the list?", "***** Warning *****", MessageBoxButtons.YesNo)
        If result1 = System.Windows.Forms.DialogResult.No Then

            Exit Sub
        ElseIf result1 = System.Windows.Forms.DialogResult.Yes Then

        End If
        Dim sreg1 As RegistryKey
        sreg1 = Registry.CurrentUser.OpenSubKey("Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups", True)
        sreg1.DeleteSubKey(ComboBox3.SelectedItem, True)
        sreg1.Close()
        enreg3()
        ComboBox3.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' calculateitnow1 is called last so that it reads the text boxes after drop1 and
    ''' calcbobbinwire have set them.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        drop1()
        calcbobbinwire()
        calculateitnow1()

    End Sub

    ''' <summary>
    ''' A pickup chosen on the Manual Mode tab sets the target windings from its preset. The choice
    ''' is kept under LastSelected2, which Form1_Load restores.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        ' Skipping this when the count is 0 keeps the "Nothing Saved Yet" placeholder from being
        ' looked up as a preset key. If the key is missing, GetValue returns Nothing and the
        ' target box is emptied.
        If regcount2 > 0 Then
            ManualTargetWinds.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" & ComboBox4.SelectedItem, "Winds", Nothing)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups", "LastSelected2", ComboBox4.SelectedItem)
        End If
    End Sub

    ''' <summary>
    ''' Each click re-reads the registry so that presets saved elsewhere appear in the list. The
    ''' earlier selection is then put back, because enreg clears the list.
    ''' </summary>
    Private Sub ComboBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.Click
        Dim previousitem
        previousitem = ComboBox1.SelectedItem
        ' Before the form is shown, the list is not rebuilt on a click.
        If frmShown = True Then
            enreg()
        End If
        ComboBox1.SelectedItem = previousitem
    End Sub

    ''' <summary>
    ''' The pickup twins of the ComboBox1 handlers: a new selection loads the pickup through drop2,
    ''' and a click re-reads the list keeping the current choice.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        drop2()
        calcbobbinwire()
        calculateitnow1()
    End Sub

    Private Sub ComboBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.Click
        Dim previousitem
        previousitem = ComboBox3.SelectedItem
        ' Same guard as ComboBox1_Click: the pickup list is rebuilt only once the form has been
        ' shown.
        If frmShown = True Then
            enreg3()
        End If
        ComboBox3.SelectedItem = previousitem
    End Sub

End Class
End Namespace
