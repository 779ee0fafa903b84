' Event handlers for a partial frmUSB form that add motion lines to a script, adjust winding
' settings, toggle manual mode and home the feeder on the winding, script and absolute tabs. Every
' homing handler follows the same order. It checks the limit switches and the firmware, and most
' handlers also check the USB link and call checkhood. It then runs homeitnow to drive to the home
' switch and Seekitnow with Seek = 1. Axis three, when it is checked, is homed through homeguide
' before and after those two calls. Shared fields carry the run state through these calls. These
' are itisrunning, stopit, homechosen, Seek, jogit, replytype and readone. Any routine that sees
' stopit = 1 stops the sequence, and each handler puts its controls back the same way whether the
' run finished or was stopped.
Imports System.IO.Ports
Imports System.Drawing.Printing
Imports VB = Microsoft.VisualBasic
Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one G2 script line from the script-tab fields and inserts it at the caret, fixing
    ''' each field to a value the machine can use. First the bobbin angle is rounded to a whole
    ''' number of bobbinresDEGREE steps. For example, 100 / 1.8 = 55.56, CInt gives 56, and 56 × 1.8
    ''' = 100.8.
    ''' </summary>
    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        temp = Val(ASBobbindegree2.Text) / Val(bobbinresDEGREE.Text)
        ASBobbindegree2.Text = CInt(temp) * Val(bobbinresDEGREE.Text)
        temp2 = 0
        ' Setting SelectedText to its own text plus the new part inserts at the caret, and any
        ' selected text is kept in front.
        ScriptWindow.SelectedText = ScriptWindow.SelectedText & "G2" & "-"
        If ASADstartrampT.Checked = True Then
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "SR1" & "-"
        Else
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "SR0" & "-"
        End If
        ' The wire size is cut down to a whole number of feeder steps only when the quotient has a
        ' fractional part. For example, a size of 1.2 with stepmm 0.5 gives 2.4, Int gives 2, and
        ' 2 × 0.5 = 1.0, which is written as "001.0000000".
        Dim wiresteps As Object = Val(ASADwiresize2.Text) / Val(stepmm.Text)
        Dim wirestepstext As String = wiresteps
        If (wirestepstext.Contains(".")) Then
            ASADwiresize2.Text = Int(wiresteps) * Val(stepmm.Text)
        End If
        ASADwiresize2.Text = Format(Val(ASADwiresize2.Text), "000.0000000")
        ScriptWindow.SelectedText = ScriptWindow.SelectedText & "WS" & ASADwiresize2.Text & "-"

        ' The angle is clamped after rounding. Above 360 it becomes 360, and below 0.9 it becomes
        ' a single resolution step, so the WI field is never zero.
        If Val(ASBobbindegree2.Text) > 360 Then
            ASBobbindegree2.Text = "360.00"
        End If
        If Val(ASBobbindegree2.Text) < 0.9 Then
            ASBobbindegree2.Text = Val(bobbinresDEGREE.Text)
        End If

        ' Padded to the fixed width the script uses, so 100.8 becomes "100.80".
        temp1 = Format(Val(ASBobbindegree2.Text), "000.00")
        ASBobbindegree2.Text = temp1

        ScriptWindow.SelectedText = ScriptWindow.SelectedText & "WI" & temp1 & "-"
        If ASADDIRCW.Checked = True Then
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "BD1" & "-"
        Else
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "BD0" & "-"
        End If
        If ASADWireRight.Checked = True Then
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "WD1" & "-"
        Else
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "WD0" & "-"
        End If

        If ASADPauseCo.Checked = True Then
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "PA1" & "-"
        Else
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "PA0" & "-"
        End If

        ' Speeds above 1200 are capped. The value is then zero-padded to four digits, so 900
        ' becomes "0900".
        If Val(ASADSpeedco.Text) > 1200 Then
            ASADSpeedco.Text = "1200"
        End If


        temp1 = Format(Val(ASADSpeedco.Text), "0000")
        ASADSpeedco.Text = temp1

        ScriptWindow.SelectedText = ScriptWindow.SelectedText & "SP" & temp1 & "-"
        ' FR is the last field, so it has no trailing "-". A complete line looks like
        ' G2-SR1-WS001.0000000-WI100.80-BD1-WD0-PA0-SP1200-FR1.
        If ASADFinishRampT.Checked = True Then
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "FR1"
        Else
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "FR0"
        End If

        ScriptWindow.SelectedText = ScriptWindow.SelectedText & vbCrLf
        ScriptWindow.Focus()

        checkthelinesman()
    End Sub

    ''' <summary>
    ''' Resets the feeder position, winding count and guide position boxes to zero in their fixed
    ''' display formats.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ADFpos.Text = "000.0000000"
        ADwindingsscript.Text = "00000.000"
        ADGpos.Text = "00.0000"
    End Sub

    ''' <summary>
    ''' Returns to zero from the script tab through ADjumptozero. The run controls are disabled for
    ''' the move, and ADButton12 stays enabled so the move can be stopped.
    ''' </summary>
    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        ' homeoption must be 0 here. homeitnow sets it to 1 and clears it again when it leaves.
        homeoption = 0
        If TextBox40.Text = "Un-Plugged" Then
            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "Windcraft Coil Winder Arm Controller Software")
            GoTo jumpout
        End If
        checkhood()
        Application.DoEvents()
        If hoodon = "1" Then GoTo jumpout
        ' Reads the three characters that start at position 49 of Label77 as a version number.
        ' Anything below firmwarecheck is refused.
        If Val(Mid(Label77.Text, 49, 3)) >= firmwarecheck Then
        Else
            MessageBox.Show("Sorry you need to uprade your firmware to use this software. You should be running Ver  " & firmwarecheck, "Windcraft Coil Winder Arm Controller Software")
            GoTo jumpout
        End If

        itisrunning = 1
        replytype = 1
        ADButton18.Enabled = False
        ADButton12.Enabled = True
        ADDisengageMotors.Enabled = False
        ADhomeit.Enabled = False
        ADBobbinjogR.Enabled = False
        ADBobbinjogF.Enabled = False
        ADAxisThreeTRAVEL.Enabled = False
        ADButton24.Enabled = False
        ADButton25.Enabled = False
        ADHomeAxisthree.Enabled = False
        Button74.Enabled = False
        Button73.Enabled = False
        ADButton12.Focus()
        ADjumptozero()

        ' Controls come back in stages. ADhomeit is enabled again only when limit switches are
        ' installed, and the axis-three controls only when AxisTHREE is checked.
        ADButton18.Enabled = True
        ADButton12.Enabled = False
        ADDisengageMotors.Enabled = True
        Button74.Enabled = True
        Button73.Enabled = True
        ADBobbinjogR.Enabled = True
        ADBobbinjogF.Enabled = True

        If limitinstalled.Checked = True Then
            ADhomeit.Enabled = True
        End If
        ADButton24.Enabled = True
        ADButton25.Enabled = True

        If AxisTHREE.Checked = True Then
            Button74.Enabled = True
            Button73.Enabled = True
            ADHomeAxisthree.Enabled = True
            ADAxisThreeTRAVEL.Enabled = True
        End If
' Every early exit passes through here, so itisrunning is always cleared.
jumpout:
        itisrunning = 0
        Exit Sub
    End Sub

    ''' <summary>
    ''' Goto Zero on the absolute tab: the feeder goes back from SinSinBETfeederpos to 0 as a
    ''' feeder jog of minus that distance, which leaves the position box at zero.
    ''' </summary>
    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        Sinjog(-Val(SinSinBETfeederpos.Text), 0)
    End Sub

  
    ''' <summary>
    ''' Per-layer pause and manual mode cannot both be on, so this box unchecks itself while msover
    ''' is checked. Otherwise every change, including clearing the box, makes sure rampeachlayer is
    ''' checked.
    ''' </summary>
    Private Sub pauseatendofeachlayer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pauseatendofeachlayer.CheckedChanged
        If msover.Checked = True Then
            pauseatendofeachlayer.Checked = False
        Else
            If rampeachlayer.Checked = False Then
                rampeachlayer.Checked = True
            End If
        End If
    End Sub

    ' Read when winding starts and saved with the preset; pauseatendofeachlayer above turns it
    ' on.
    Private Sub rampeachlayer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rampeachlayer.CheckedChanged

    End Sub

    ''' <summary>
    ''' Saves the script tab's manual-mode choice to the current user's registry under
    ''' StandardScriptSettings as 1 or 0. It also shows the box in yellow while it is on.
    ''' </summary>
    Private Sub ADmsover_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADmsover.CheckedChanged

        If ADmsover.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "manualmode", 1)
            ADmsover.BackColor = Color.Yellow
            ADmsover.ForeColor = Color.Black

        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "manualmode", 0)
            ' When turned off, the box takes its colours back from the group box around it.
            ADmsover.BackColor = ADGroupBox13.BackColor
            ADmsover.ForeColor = ADGroupBox13.ForeColor
        End If
    End Sub


    ''' <summary>
    ''' Manual mode on the winding tab clears per-layer pause and per-layer ramp. msover is already
    ''' checked when pauseatendofeachlayer is cleared, so that handler does not set rampeachlayer
    ''' again before the next line clears it.
    ''' </summary>
    Private Sub msover_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msover.CheckedChanged
        If msover.Checked = True Then
            pauseatendofeachlayer.Checked = False
            rampeachlayer.Checked = False
            msover.BackColor = Color.Yellow
            msover.ForeColor = Color.Black
        Else
            msover.BackColor = GroupBox13.BackColor
            msover.ForeColor = GroupBox13.ForeColor
        End If
        ' The winding tab stores its own manualmode value under the basic key, separate from the
        ' script tab's setting.
        If msover.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "manualmode", 1)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "manualmode", 0)
        End If
        
    End Sub

    ''' <summary>
    ''' Raises the angle by one resolution step and caps it at 360. The box is then made read-only,
    ''' so from now on only these step buttons change it.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ASBobbindegree2.Text = Val(ASBobbindegree2.Text) + Val(bobbinresDEGREE.Text)
        If Val(ASBobbindegree2.Text) > 360 Then
            ASBobbindegree2.Text = "360"
        End If
        ASBobbindegree2.ReadOnly = True

    End Sub

    ''' <summary>
    ''' Lowers the angle by one resolution step. Anything below 0.9 becomes a single step, so the
    ''' angle never reaches zero.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        ASBobbindegree2.Text = Val(ASBobbindegree2.Text) - Val(bobbinresDEGREE.Text)
        If Val(ASBobbindegree2.Text) < 0.9 Then
            ASBobbindegree2.Text = Val(bobbinresDEGREE.Text)
        End If
        ASBobbindegree2.ReadOnly = True

    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        Manualwinding.Show()
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click

        Manualwinding.Show()
    End Sub

    ''' <summary>
    ''' Homes from the script tab. Manual mode is switched off first, and homing is refused without
    ''' limit switches, without a USB connection or with old firmware.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADhomeit.Click
        Dim savetravel, saveoffset As Object

        If ADmsover.Checked = True Then
            MessageBox.Show("Manual Mode detected, disabling it while homing.", "Windcraft Coil Winder Arm Controller Software")
            ADmsover.Checked = False
        End If
        If limitinstalled.Checked = False Then
            MessageBox.Show("Sorry there are no Limit switches installed so homing cannot be used.", "Windcraft Coil Winder Arm Controller Software")
            Exit Sub
        End If
        ' whattab tells the shared routines which tab's fields to read, and 2 is the script tab.
        whattab = 2
        If TextBox40.Text = "Un-Plugged" Then
            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "Windcraft Coil Winder Arm Controller Software")
            Exit Sub
        End If

        If Val(Mid(Label77.Text, 49, 3)) >= firmwarecheck Then
        Else
            MessageBox.Show("Sorry you need to uprade your firmware to use this software. You should be running Ver  " & firmwarecheck, "Windcraft Coil Winder Arm Controller Software")
            Exit Sub
        End If


        stopit = 0
        checkhood()
        Application.DoEvents()
        If hoodon = "1" Then Exit Sub
        ' Locks the script tab for the whole run, including the groups, jog buttons and the Home
        ' button itself. ADButton12 is left enabled to act as Stop.
        ADhomeit.Enabled = False
        ADButton18.Enabled = False
        ADDisengageMotors.Enabled = False
        ADreturntozero.Enabled = False
        ADAxisThreeTRAVEL.Enabled = False
        ADTextBox39.Enabled = False
        ADbobbinjogrev.Enabled = False
        Button8.Enabled = False
        Button14.Enabled = False
        ADButton24.Enabled = False
        ADButton25.Enabled = False
        ADHomeAxisthree.Enabled = False
        Button20.Enabled = False
        ADmsover.Enabled = False
        GroupBox5.Enabled = False
        GroupBox9.Enabled = False
        GroupBox1.Enabled = False
        Button7.Enabled = False
        ADGroupBox27.Enabled = False
        ADGroupBox30.Enabled = False
        ADGroupBox29.Enabled = False
        ADGroupBox31.Enabled = False
        ADGroupBox28.Enabled = False
        ADGroupBox26.Enabled = False
        ADGroupBox25.Enabled = False
        ADGroupBox24.Enabled = False
        GroupBox11.Enabled = False
        GroupBox18.Enabled = False
        GroupBox14.Enabled = False
        GroupBox17.Enabled = False
        GroupBox16.Enabled = False
        GroupBox15.Enabled = False
        GroupBox12.Enabled = False
        GroupBox10.Enabled = False
        ADhomeit.Enabled = False
        ADButton12.Enabled = True
        Button74.Enabled = False
        Button73.Enabled = False
        ADHomeAxisthree.Enabled = False
        ADBobbinjogR.Enabled = False
        ADBobbinjogF.Enabled = False

        readone = 0

        itisrunning = 1
        replytype = 1
        stopit = 0
        homechosen = 1
        jogit = 1
        ' The order matters: homechosen = 1 with Seek = 0 runs the drive to the switch, then
        ' homechosen = 0 with Seek = 1 runs the seek.
        Seek = 0
        If AxisTHREE.Checked = True Then
            ' An offset of zero or less is replaced with 5 before the guide is used.
            If Val(ADAxisThreeOFFSET.Text) <= 0 Then
                ADAxisThreeOFFSET.Text = "5"
            End If
            ' For the first guide homing, the travel field is given the offset value and the
            ' offset is set to 5.0. homeguide uses these temporary values, and the real ones are
            ' put back right after the call.
            If HomewireGcheckSCRIPT.Checked = True Then
                If whattab = 1 Then
                    savetravel = AxisThreeTRAVEL.Text
                    saveoffset = AxisThreeOFFSET.Text
                    AxisThreeTRAVEL.Text = AxisThreeOFFSET.Text
                    AxisThreeOFFSET.Text = "5.0"
                Else
                    savetravel = ADAxisThreeTRAVEL.Text
                    ADAxisThreeTRAVEL.Text = ADAxisThreeOFFSET.Text

                    saveoffset = ADAxisThreeOFFSET.Text
                    ADAxisThreeOFFSET.Text = "5.0"
                End If
                homeguide()
                If whattab = 1 Then
                    AxisThreeTRAVEL.Text = savetravel
                    AxisThreeOFFSET.Text = saveoffset
                Else
                    ADAxisThreeTRAVEL.Text = savetravel
                    ADAxisThreeOFFSET.Text = saveoffset
                End If
                If stopit = 1 Then
                    GoTo jumptwo
                End If
            End If
        End If
        ' Drives the feeder onto its home switch. This returns when the LH reply arrives or when
        ' stopit is set.
        homeitnow()
        If stopit = 1 Then GoTo jumptwo

        homechosen = 0
        Seek = 1
        checkhood()
        Application.DoEvents()
        ' checkhood and DoEvents run first so that a hood change is noticed before the seek
        ' starts.
        Seekitnow()
        If stopit = 1 Then GoTo jumptwo
        Seek = 0

        ' The guide is homed a second time after the feeder, this time with the restored travel
        ' and offset.
        If AxisTHREE.Checked = True Then
            If HomewireGcheckSCRIPT.Checked = True Then
                homeguide()
                If stopit = 1 Then GoTo jumptwo
            End If
        End If
' Reached by both the finished and the stopped path. The saved axis-three values are written back
' again so that a stop during a later step still leaves the user's values in place.
jumptwo:

        If AxisTHREE.Checked = True Then
            If HomewireGcheckSCRIPT.Checked = True Then
                If whattab = 1 Then
                    AxisThreeTRAVEL.Text = savetravel
                    AxisThreeOFFSET.Text = saveoffset
                Else
                    ADAxisThreeTRAVEL.Text = savetravel
                    ADAxisThreeOFFSET.Text = saveoffset
                End If
            End If

        End If

        ' ADFpos is set to zero on both paths, including after a stop.
        ADFpos.Text = "000.0000000"
        ADreturntozero.Enabled = True
        Button8.Enabled = True
        Button14.Enabled = True
        Button20.Enabled = True
        ADmsover.Enabled = True
        GroupBox5.Enabled = True
        GroupBox9.Enabled = True
        GroupBox1.Enabled = True
        Button7.Enabled = True
        If limitinstalled.Checked = True Then
            ADhomeit.Enabled = True
        End If
        ADGroupBox27.Enabled = True
        ADGroupBox30.Enabled = True
        ADGroupBox29.Enabled = True
        ADGroupBox31.Enabled = True
        ADGroupBox28.Enabled = True
        ADGroupBox26.Enabled = True
        ADGroupBox25.Enabled = True
        ADGroupBox24.Enabled = True
        GroupBox11.Enabled = True
        GroupBox18.Enabled = True
        GroupBox14.Enabled = True
        GroupBox17.Enabled = True
        GroupBox16.Enabled = True
        GroupBox15.Enabled = True
        GroupBox12.Enabled = True
        GroupBox10.Enabled = True
        ADButton12.Enabled = False
        ' Repeats the ADhomeit check above. Both checks give the same result, because
        ' limitinstalled is not changed in between.
        If limitinstalled.Checked = True Then
            ADhomeit.Enabled = True
        End If
        ADButton18.Enabled = True

        ADButton24.Enabled = True
        ADButton25.Enabled = True
        ADDisengageMotors.Enabled = True

        If AxisTHREE.Checked = True Then
            Button74.Enabled = True
            Button73.Enabled = True
            ADHomeAxisthree.Enabled = True
            ADAxisThreeTRAVEL.Enabled = True
        End If

        readone = 0

        ADBobbinjogR.Enabled = True
        ADBobbinjogF.Enabled = True
        itisrunning = 0

        ADTextBox39.Enabled = True
        ADbobbinjogrev.Enabled = True
        Exit Sub

    End Sub

    ''' <summary>
    ''' Homes from the winding tab in the same way as the script-tab handler. Here whattab is 1, the
    ''' default offset is 1, and the temporary guide offset is 4.0, taken from HomewireGcheckAUTO.
    ''' </summary>
    Private Sub homeit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles homeit.Click
        Dim savetravel, saveoffset As Object

        If msover.Checked = True Then
            MessageBox.Show("Manual Mode detected, disabling it while homing.", "Windcraft Coil Winder Arm Controller Software")
            msover.Checked = False
        End If
        ' homechosen is set before the checks, and every early exit jumps to jumpone, which clears
        ' it. Those exits happen before any control is disabled, so they skip the re-enable block.
        homechosen = 1
        If limitinstalled.Checked = False Then
            MessageBox.Show("Sorry there are no Limit switches installed so homing cannot be used.", "Windcraft Coil Winder Arm Controller Software")
            GoTo jumpone
        End If
        whattab = 1
        If TextBox40.Text = "Un-Plugged" Then
            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "Windcraft Coil Winder Arm Controller Software")
            GoTo jumpone
        End If
        If Val(Mid(Label77.Text, 49, 3)) >= firmwarecheck Then
        Else
            MessageBox.Show("Sorry you need to uprade your firmware to use this software. You should be running Ver  " & firmwarecheck, "Windcraft Coil Winder Arm Controller Software")
            GoTo jumpone
        End If

        stopit = 0
        checkhood()
        Application.DoEvents()
        If hoodon = "1" Then GoTo jumpone
        ' Locks the winding tab during homing. Button12 stays enabled as the Stop control.
        homeit.Enabled = False
        OffsetMM.Enabled = False
        returntozero.Enabled = False
        DisengageMotors.Enabled = False
        HomeAxisthree.Enabled = False
        Button22.Enabled = False
        Button23.Enabled = False
        AxisThreeTRAVEL.Enabled = False
        CheckMoveWireGuide.Enabled = False
        CheckBox3.Enabled = False
        TextBox39.Enabled = False
        bobbinjogrev.Enabled = False
        AxisThreeOFFSET.Enabled = False
        Button24.Enabled = False
        Button25.Enabled = False
        Button21.Enabled = False
        LoadSaveBobbin.Enabled = False
        homeit.Enabled = False
        OffsetMM.Enabled = False
        Button12.Enabled = True
        Button4.Enabled = False
        Button6.Enabled = False
        GroupBox3.Enabled = False

        reversebobbinjog.Enabled = False
        forwardbobbinjog.Enabled = False
        readone = 0
        itisrunning = 1
        replytype = 1
        stopit = 0
        homechosen = 1
        Seek = 0
        jogit = 1

        If AxisTHREE.Checked = True Then
            If Val(AxisThreeOFFSET.Text) <= 0 Then
                AxisThreeOFFSET.Text = "1"
            End If
            If HomewireGcheckAUTO.Checked = True Then
                If whattab = 1 Then
                    savetravel = AxisThreeTRAVEL.Text
                    saveoffset = AxisThreeOFFSET.Text
                    AxisThreeTRAVEL.Text = AxisThreeOFFSET.Text
                    AxisThreeOFFSET.Text = "4.0"
                Else
                    savetravel = ADAxisThreeTRAVEL.Text
                    ADAxisThreeTRAVEL.Text = ADAxisThreeOFFSET.Text
                    saveoffset = ADAxisThreeOFFSET.Text
                    ADAxisThreeOFFSET.Text = "4.0"
                End If
                homeguide()
                If whattab = 1 Then
                    AxisThreeTRAVEL.Text = savetravel
                    AxisThreeOFFSET.Text = saveoffset
                Else
                    ADAxisThreeTRAVEL.Text = savetravel
                    ADAxisThreeOFFSET.Text = saveoffset
                End If
                If stopit = 1 Then
                    GoTo jumptwo
                End If
            End If
        End If

     
        ' The same drive to the switch as on the script tab. If stopit = 1 afterwards, the seek
        ' and the second guide homing are skipped.
        homeitnow()
        If stopit = 1 Then GoTo jumptwo

        homechosen = 0
        Seek = 1
        checkhood()
        Application.DoEvents()
        Seekitnow()
        If stopit = 1 Then GoTo jumptwo
        ' Unlike the script tab, Fpos is zeroed only after a seek that was not stopped.
        Fpos.Text = "000.0000000"
        Seek = 0
        If AxisTHREE.Checked = True Then
            If HomewireGcheckAUTO.Checked = True Then
                homeguide()
                If stopit = 1 Then GoTo jumptwo
            End If
        End If
' Restores the controls and the saved axis-three fields on both the finished and the stopped
' paths.
jumptwo:
        If limitinstalled.Checked = True Then
            homeit.Enabled = True
            OffsetMM.Enabled = True
        End If
        returntozero.Enabled = True

        If AxisTHREE.Checked = True Then
            If HomewireGcheckAUTO.Checked = True Then
                If whattab = 1 Then
                    AxisThreeTRAVEL.Text = savetravel
                    AxisThreeOFFSET.Text = saveoffset
                Else
                    ADAxisThreeTRAVEL.Text = savetravel
                    ADAxisThreeOFFSET.Text = saveoffset
                End If
            End If
        End If

        Button12.Enabled = False
        Button24.Enabled = True
        Button25.Enabled = True
        Button21.Enabled = True
        LoadSaveBobbin.Enabled = True
        If limitinstalled.Checked = True Then
            homeit.Enabled = True
            OffsetMM.Enabled = True
        End If
        readone = 0
        Button4.Enabled = True
        Button6.Enabled = True
        GroupBox3.Enabled = True
        reversebobbinjog.Enabled = True
        forwardbobbinjog.Enabled = True
        DisengageMotors.Enabled = True
        itisrunning = 0
        ' The axis-three controls come back only when that axis is enabled. CheckBox3, TextBox39
        ' and bobbinjogrev are always enabled again.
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

' Clears homechosen, so it is not left set after an early refusal either.
jumpone:
        homechosen = 0

        Exit Sub

    End Sub

    ''' <summary>
    ''' Home Feeder on the absolute tab (Timer4 clicks it for an aux Home), as homeit_Click: seek
    ''' the switch, move off it by SinBethomingoffset (Seekitnow reads it for whattab 4) and call
    ''' that point zero. Stop ends the seek.
    ''' </summary>
    Private Sub SinBEThome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SinBEThome.Click
        If limitinstalled.Checked = False Then
            MessageBox.Show("Sorry there are no Limit switches installed so homing cannot be used.", "Windcraft Coil Winder Arm Controller Software")
            Exit Sub
        End If
        If Val(Mid(Label77.Text, 49, 3)) >= firmwarecheck Then
        Else
            MessageBox.Show("Sorry you need to uprade your firmware to use this software. You should be running Ver  " & firmwarecheck, "Windcraft Coil Winder Arm Controller Software")
            Exit Sub
        End If
        ' Sinready decides whether the absolute tab may start a move. If it returns False, the
        ' handler leaves before any run state is set.
        If Not Sinready() Then Exit Sub
        readone = 0
        itisrunning = 1
        replytype = 1
        stopit = 0
        homechosen = 1
        Seek = 0
        jogit = 1
        homeitnow()
        ' The seek runs only if the drive to the switch was not stopped.
        If stopit = 0 Then
            homechosen = 0
            Seek = 1
            checkhood()
            Application.DoEvents()
            Seekitnow()
            ' As on the winding tab, a stop during the seek leaves the position shown as it was.
            If stopit = 0 Then SinSinBETfeederpos.Text = "0000.0000000"
            Seek = 0
        End If
        homechosen = 0
        itisrunning = 0
        ' Every path reaches this call, finished or stopped, so the absolute tab's controls are
        ' always enabled again.
        Sinenable(True)
    End Sub

    ''' <summary>
    ''' Drives the feeder toward its home switch. It builds a control byte from bit0value to
    ''' bit7value and a pulse count, sends them with calcit and sendit, and then waits for the
    ''' controller to reply LH.
    ''' </summary>
    Private Sub homeitnow()
        okayish = 0
        buffermode = 0
        itisrunning = 1

        ' increments and ADincrements are captured here and written back at the end, on both the
        ' LH path and the stop path.
        tempstep = Val(increments.Text)
        adtempstep = Val(ADincrements.Text)

        homeoption = 1

        ' Bit 0 is the opposite of ReverseFeeder, and bit 1 follows Reversebobbin. Bits 5 and 6
        ' are set and the rest are cleared.
        If ReverseFeeder.Checked = True Then
            bit0value = 0
        Else
            bit0value = 1
        End If
        If Reversebobbin.Checked = True Then
            bit1value = 1
        Else
            bit1value = 0
        End If
        bit2value = 0
        bit3value = 0
        ' The move uses the homing speed in place of the normal base speed.
        basespeed.Text = HOMEspeedRPMFREQ.Text
        bit4value = 0
        bit5value = 1
        bit6value = 1
        bit7value = 0
        ypulses.Text = "0"
        windings = 0
        ' xpulses is set to 8000000 / stepmm, padded to at least five digits. For example, stepmm
        ' 1000 gives "08000". ypulses is 0, so the bobbin does not turn.
        tempwirecalc = 8000000

        xpulses.Text = Format(tempwirecalc / Val(stepmm.Text), "00000")
        calcit()
        sendit()

        ' replyback is set to "--" before the loop so that an earlier LH cannot end the wait
        ' straight away.
        replyback.Text = "--"
        ' DoEvents keeps the form responsive during the wait, which lets a Stop press set stopit
        ' and end the loop.
        Do
            Application.DoEvents()

            If stopit = 1 Then GoTo jumpout
        Loop Until replyback.Text = "LH"
        Application.DoEvents()
        ' After LH, a pause of 600 follows before the caller starts the seek.
        Delay(600)
jumpout:
       
        homeoption = 0
        itisrunning = 0
        increments.Text = tempstep
        ADincrements.Text = adtempstep

    End Sub

    
End Class
End Namespace
