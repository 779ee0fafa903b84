' Handles the bobbin jog-forward button, the panel that inserts M-command lines into the script
' editor, motor disengage, and saving and listing mixed TPL winding combinations in the registry.
' The jog handler sets direction bits and pulse counts in shared fields, calls calcit and sendit,
' then spins on DoEvents until another handler sets okayish or stopit. Every jog path, including
' the unplugged one, ends at one cleanup label that restores controls. Disengage sends one HID
' report from the shared BufferOut array. Saving checks the layer count and name, asks before
' overwriting, writes settings under a subkey named after the combination, then has enreg4 rebuild
' both combo lists from the subkey names.
Imports Microsoft.Win32
Imports System.Math
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Net.Mail
Imports System.Drawing.Drawing2D
Imports System.Data
Imports System.Data.OleDb
Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Jogs only the bobbin by the number of revolutions in ADbobbinjogrev, using the jog speed
    ''' instead of the winding speed, and waits for the move to finish before giving the controls
    ''' back.
    ''' </summary>
    Private Sub ADBobbinjogF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ADBobbinjogF.Click
        jogit = 1
        replytype = 1
        okayish = 0
        stopit = 0
        fullrev = 0
        homeoption = 0
        ' The current step setting is kept here so the cleanup label can write it back after the
        ' jog has forced its own value.
        tempstep = Val(increments.Text)
        okayish = 0
        ' whattab is 7 for the length of the jog and is reset to 2 at the cleanup label.
        whattab = 7
        Dim templocation As Object
        ' The bobbin direction bit is kept so a jog made while paused can hand the previous
        ' direction back afterwards.
        templocation = bit1value
        If TextBox40.Text = "Un-Plugged" Then
            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software")
        Else
            ' DoEvents lets the hood state arrive before hoodon is read; with the hood open the
            ' jog is skipped and only the cleanup runs.
            Call checkhood()
            Application.DoEvents()
            If hoodon = "1" Then GoTo firmwarebye

            jogit = 1
            replytype = 1
            okayish = 0
            stopit = 0
            fullrev = 0
            ' Mid is 1-based, so the version is read from characters 49 to 51 of the label; if
            ' they were "105", Val gives 105, and anything below firmwarecheck aborts.
            If (Val(Mid(Label77.Text, 49, 3)) >= firmwarecheck) Then
            Else
                MessageBox.Show("Sorry you need to uprade your firmware to use this software. You should be running Ver  " & firmwarecheck, "CNC Design Coil Winder Arm Controller Software")
                GoTo firmwarebye
            End If
            ' Both jog buttons and the neighbouring move buttons are disabled first so a second
            ' click can't start another move while this one waits.
            itisrunning = 1
            ADBobbinjogR.Enabled = False
            ADBobbinjogF.Enabled = False
            ADButton25.Enabled = False
            ADButton24.Enabled = False
            Button74.Enabled = False
            Button73.Enabled = False
            ' The wider lock-out applies only when no script is paused; a paused script keeps its
            ' own controls, and ADButton12 is enabled here.
            If ScriptPaused = 0 Then
                ADTextBox39.Enabled = False
                ADbobbinjogrev.Enabled = False
                GroupBox5.Enabled = False
                GroupBox9.Enabled = False
                GroupBox1.Enabled = False
                ADButton25.Enabled = False
                ADButton24.Enabled = False
                ADAxisThreeTRAVEL.Enabled = False
                ADHomeAxisthree.Enabled = False
                ADBobbinjogR.Enabled = False
                ADBobbinjogF.Enabled = False
                ADDisengageMotors.Enabled = False
                Button8.Enabled = False
                ADhomeit.Enabled = False
                ADButton18.Enabled = False
                ADhomeit.Enabled = False
                ADButton12.Enabled = True
                Button74.Enabled = False
                Button73.Enabled = False

            End If
            countup = 0
            replytype = 1
            ' A checked reverse box clears the direction bit and an unchecked one sets it, so
            ' feeder and bobbin each default to bit value 1.
            If (ReverseFeeder.Checked = True) Then
                bit0value = 0
            Else
                bit0value = 1
            End If
            If Reversebobbin.Checked = True Then
                bit1value = 0
            Else
                bit1value = 1
            End If

            bit2value = 0
            ' bit3value mirrors pauseit, so a jog made while a script is paused is marked in the
            ' outgoing bits.
            If pauseit = 1 Then
                Button19.Enabled = False
                bit3value = 1
            Else
                bit3value = 0
            End If
            bit4value = 0
            bit5value = 0
            bit6value = 0
            bit7value = 0
            basespeed.Text = Val(SpeedGB.Text) * Val(speedmultiplier.Text)
            ' Pulses are revolutions times steps per revolution; 2.5 revolutions at 200 steps
            ' gives 500 bobbin pulses, while xpulses of 0 keeps the feeder still.
            ypulses.Text = Val(ADbobbinjogrev.Text) * Val(stepsrev.Text)
            windings = Val(ADbobbinjogrev.Text)
            tempwirecalc = Val(TextBox39.Text)
            xpulses.Text = 0
            tempstep = Val(increments.Text)
            ' The step setting is forced to 20 for the jog; the value saved in tempstep goes back
            ' at the cleanup label.
            increments.Text = "20"
            ' The jog speed replaces the winding speed set just above; with BobJogSpeed 5 and
            ' multiplier 10, basespeed becomes 50 before calcit and sendit read the fields.
            basespeed.Text = Val(BobJogSpeed.Text) * Val(speedmultiplier.Text)
            Call calcit()
            sendit()
            ' basespeed is set to 10 only after sendit has run, so the jog itself uses the speed
            ' set above.
            basespeed.Text = 10
' Waits for okayish, which only code outside this method can set; DoEvents lets those handlers and
' the stop button run, and without it the loop would block the UI thread forever.
B:
            If okayish = 1 Then GoTo movedone
            Application.DoEvents()
            If stopit = 1 Then GoTo firmwarebye
            GoTo B
movedone:
            ' When the jog came from a paused script, the saved bobbin direction is restored and
            ' itisrunning stays 1 so the script can resume.
            If pauseit = 1 Then
                Button19.Enabled = True
                bit1value = templocation
                Button12.Enabled = True
                itisrunning = 1
            Else
                ' The script winding counter counts the jog only when no script is paused and
                ' CheckBox4 is ticked; 12.5 plus a 2 revolution jog shows as "00014.500".
                If ScriptPaused = 0 And CheckBox4.Checked = True Then
                    ADwindingsscript.Text = Format(Val(ADwindingsscript.Text) + Val(ADbobbinjogrev.Text), "00000.000")
                End If
                itisrunning = 0
            End If
        End If
' Reached on every path, including the unplugged one; there increments.Text gets back the Val of
' its own text, so "020" becomes "20".
firmwarebye:
        whattab = 2
        jogit = 0
        increments.Text = tempstep
        If ScriptPaused = 0 Then
            ADButton25.Enabled = True
            ADButton24.Enabled = True
            reversebobbinjog.Enabled = True
            forwardbobbinjog.Enabled = True
            Button12.Enabled = False
            Button21.Enabled = True
            ADreturntozero.Enabled = True
            Button8.Enabled = True
            Button14.Enabled = True
            Button20.Enabled = True
            ADmsover.Enabled = True
            GroupBox5.Enabled = True
            GroupBox9.Enabled = True
            GroupBox1.Enabled = True
            Button7.Enabled = True
            ADButton7.Enabled = True
            ' Homing is re-enabled only when a limit switch is marked as installed.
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
            If limitinstalled.Checked = True Then
                ADhomeit.Enabled = True
            End If
            ADButton18.Enabled = True
            ADBobbinjogR.Enabled = True
            ADBobbinjogF.Enabled = True
            morecommands.Enabled = True
            ADDisengageMotors.Enabled = True
            ' Third-axis controls come back only when that axis is enabled.
            If AxisTHREE.Checked = True Then
                Button74.Enabled = True
                Button73.Enabled = True
                ADHomeAxisthree.Enabled = True
                ADAxisThreeTRAVEL.Enabled = True
            End If

            ADTextBox39.Enabled = True
            ADbobbinjogrev.Enabled = True
            GroupBox5.Enabled = True
            GroupBox9.Enabled = True
            GroupBox1.Enabled = True
            Button8.Enabled = False
        End If

        ' fullrev goes back to 1 after every jog, having been 0 while it ran.
        fullrev = 1
        ' A paused script gets back only its jog, step and resume buttons, leaving the rest as the
        ' script left them.
        If ScriptPaused = 1 Then
            ADButton25.Enabled = True
            ADButton24.Enabled = True
            ADBobbinjogR.Enabled = True
            ADBobbinjogF.Enabled = True
            ADButton12.Enabled = True
            ADButton19.Enabled = True


        End If
    End Sub
    ''' <summary>
    ''' Brings the extra-commands panel and Panel2 to the front over the script info, swaps the two
    ''' labels, and shows the pitch from stepmm, for example "0.25 mm".
    ''' </summary>
    Private Sub morecommands_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles morecommands.Click
        standcoms.Visible = True
        standcoms.BringToFront()
        Scriptinfo.Visible = False
        Scriptinfo.SendToBack()
        Panel2.Visible = True
        Panel2.BringToFront()
        Label53.Visible = False
        Label303.Visible = True
        PitchCalcW.Text = Val(stepmm.Text) & " mm"
    End Sub
    ''' <summary>
    ''' Setting SelectedText replaces the current selection and leaves it empty, so each checked
    ''' option keeps any selected text, adds its command after it, then adds a line break at the
    ''' caret. Options are tested in the order shown, so lines appear in that order; for example, a
    ''' pause of 5 adds "M6-Pause5".
    ''' </summary>
    Private Sub MoreAddcommand_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MoreAddcommand.Click

        If ADDpausebetweencommands.Checked = True Then
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "M6-Pause" + pausebetweencommands.Text
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & vbNewLine
        End If
        If AddCommentCheck.Checked = True Then
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "*" + ADcomment.Text
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & vbNewLine
        End If
        If AddPauseMessageCheck.Checked = True Then
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "M1-" + ADpauseMessage.Text
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & vbNewLine
        End If
        If MoreAddloopCHECK.Checked = True Then
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "M2-Start Loop" + MoreLoopCount.Text
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & vbNewLine
        End If
        If MoreADDSTOPloopCHECK.Checked = True Then
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "M3-End Loop"
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & vbNewLine
        End If
        If addresetcountercommand.Checked = True Then
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "M4-Zero Windings Counter"
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & vbNewLine
        End If
        If resetfeederpos.Checked = True Then
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "M5-Zero Feeder Position"
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & vbNewLine
        End If

        If MoreADreturnzero.Checked = True Then
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "M7-Move Feeder To Zero"
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & vbNewLine
        End If

        If TurnOutput4On.Checked = True Then
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "M10-Turn Output4 On"
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & vbNewLine
        End If

        If TurnOutput4OFF.Checked = True Then
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "M11-Turn Output4 Off"
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & vbNewLine
        End If
        ' Focus returns to the editor before checkthelinesman runs on the edited script.
        ScriptWindow.Focus()
        checkthelinesman()

    End Sub
    Private Sub UseHoming_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Has the same body as ADDisengageMotors_Click, except that it checks the hood state first
    ''' (after the plug check).
    ''' </summary>
    Private Sub Button54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisengageMotors.Click
        If TextBox40.Text = "Un-Plugged" Then
            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software")
        Else
            ' The hood check waits for the controller's answer, so it is only asked once the
            ' controller is known to be plugged in.
            Call checkhood()
            Dim result
            If (Val(Mid(Label77.Text, 49, 3)) >= firmwarecheck) Then
            Else
                MessageBox.Show("Sorry you need to uprade your firmware to use this software. You should be running Ver  " & firmwarecheck, "CNC Design Coil Winder Arm Controller Software")
                GoTo firmwarebye
            End If
            result = MessageBox.Show("Be aware if you are disabling your motors and if you have a tensioner attached, then it could spring back. Do you want to continue?", "***** Warning *****", MessageBoxButtons.YesNo)
            If result = DialogResult.No Then
                GoTo firmwarebye
            ElseIf result = DialogResult.Yes Then
            End If
            ' Byte 55 is the only byte set to 1 in this report; the other bytes named here are
            ' cleared so values left in the shared buffer by earlier reports aren't sent again.
            BufferOut(0) = 0
            BufferOut(1) = 0
            BufferOut(55) = 1
            BufferOut(47) = 0
            BufferOut(46) = 0
            BufferOut(62) = 0
            HIDDLLInterface.hidWriteEx(VendorID, ProductID, BufferOut(0))
            ' Byte 55 is cleared after the write so later reports built in BufferOut don't carry
            ' it.
            BufferOut(55) = 0
        End If
firmwarebye:
    End Sub

    ''' <summary>
    ''' Checks the plug state and firmware, then asks for confirmation; only a Yes answer sends the
    ''' report that disengages the motors.
    ''' </summary>
    Private Sub ADDisengageMotors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADDisengageMotors.Click
        If TextBox40.Text = "Un-Plugged" Then
            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software")
        Else
            Dim result
            If (Val(Mid(Label77.Text, 49, 3)) >= firmwarecheck) Then
            Else
                MessageBox.Show("Sorry you need to uprade your firmware to use this software. You should be running Ver  " & firmwarecheck, "CNC Design Coil Winder Arm Controller Software")
                GoTo firmwarebye
            End If
            result = MessageBox.Show("Be aware if you are disabling your motors and if you have a tensioner attached, then it could spring back. Do you want to continue?", "***** Warning *****", MessageBoxButtons.YesNo)
            If result = DialogResult.No Then
                GoTo firmwarebye
            ElseIf result = DialogResult.Yes Then
            End If
            ' Byte 55 is the only byte set to 1 in this report; the other bytes named here are
            ' cleared so leftover values in the shared buffer aren't sent again.
            BufferOut(0) = 0
            BufferOut(1) = 0
            BufferOut(55) = 1
            BufferOut(47) = 0
            BufferOut(46) = 0
            BufferOut(62) = 0
            HIDDLLInterface.hidWriteEx(VendorID, ProductID, BufferOut(0))
            ' Cleared after the write so later reports built in BufferOut don't carry it.
            BufferOut(55) = 0
        End If
firmwarebye:
    End Sub

    ''' <summary>
    ''' Disengage Motors on the absolute tab does what the script tab's button does.
    ''' </summary>
    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click
        ADDisengageMotors_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Acts like a radio button: clicking the start-loop option clears every other command option
    ''' so the next add inserts only the loop-start line.
    ''' </summary>
    Private Sub MoreAddloopCHECK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoreAddloopCHECK.Click
        AddCommentCheck.Checked = False
        AddPauseMessageCheck.Checked = False
        ADDpausebetweencommands.Checked = False
        addresetcountercommand.Checked = False
        resetfeederpos.Checked = False
        MoreAddloopCHECK.Checked = True
        MoreADDSTOPloopCHECK.Checked = False
        MoreADreturnzero.Checked = False
        TurnOutput4On.Checked = False
        TurnOutput4OFF.Checked = False
    End Sub
    ''' <summary>
    ''' Same exclusive behaviour for the end-loop option.
    ''' </summary>
    Private Sub MoreADDSTOPloopCHECK_ClickChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoreADDSTOPloopCHECK.Click
        AddCommentCheck.Checked = False
        AddPauseMessageCheck.Checked = False
        ADDpausebetweencommands.Checked = False
        addresetcountercommand.Checked = False
        resetfeederpos.Checked = False
        MoreAddloopCHECK.Checked = False
        MoreADDSTOPloopCHECK.Checked = True
        MoreADreturnzero.Checked = False
        TurnOutput4On.Checked = False
        TurnOutput4OFF.Checked = False
    End Sub

    ''' <summary>
    ''' The other script-command options, the two Output 4 boxes included: ticking one clears all
    ''' the others, as the loop boxes above do, so the next add inserts only its line.
    ''' </summary>
    Private Sub scriptoption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADDpausebetweencommands.Click, AddCommentCheck.Click, AddPauseMessageCheck.Click, addresetcountercommand.Click, resetfeederpos.Click, MoreADreturnzero.Click, TurnOutput4On.Click, TurnOutput4OFF.Click
        AddCommentCheck.Checked = False
        AddPauseMessageCheck.Checked = False
        ADDpausebetweencommands.Checked = False
        addresetcountercommand.Checked = False
        resetfeederpos.Checked = False
        MoreAddloopCHECK.Checked = False
        MoreADDSTOPloopCHECK.Checked = False
        MoreADreturnzero.Checked = False
        TurnOutput4On.Checked = False
        TurnOutput4OFF.Checked = False
        ' sender is an Object, so setting Checked on it is resolved at run time on whichever box
        ' was clicked.
        sender.Checked = True
    End Sub

    ' The comment, pause message and script texts are read when a command is added or the script
    ' runs.
    Private Sub ADcomment_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADcomment.TextChanged

    End Sub

    Private Sub ADpauseMessage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADpauseMessage.TextChanged

    End Sub

    Private Sub ScriptWindow_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScriptWindow.TextChanged

    End Sub

    ''' <summary>
    ''' Saves the current guitar pickup settings as a named mixed TPL combination. The layer count
    ''' must be a whole, even number of at least 2: "7" fails because 7 And 1 is 1, "10" passes, and
    ''' "2.0" is rejected by the dot check.
    ''' </summary>
    Private Sub SaveMixTPLtolist_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveMixTPLtolist.Click
        If Val(calctotllayers.Text) < 2 Then
            MsgBox(" Layers must be 2 or more")
            Exit Sub
        End If
        If calctotllayers.Text.Contains(".") Then
            MsgBox("Layers must be an whole number such as 2 , 4 , 10 etc no part layers, for example 1.5 layers is not allowed")
            Exit Sub
        End If
        If (CLng(Val(calctotllayers.Text)) And 1) = 1 Then
            MsgBox(" Layers must be an even number such as 2 , 4 , 10 etc")
            Exit Sub
        End If
        ' The "created" flag is written before the name is checked, so enreg4 will later open the
        ' key even if no combination has been saved under it yet.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL", "created", 1)
        ' Both the placeholder prompt and an empty box count as no name.
        If mixtplname.Text = "Please Enter new name. EG MixedTPL1" Or mixtplname.Text = "" Then
            mixtplname.Text = ""
            MsgBox(" Please Enter a Unique Name/Description in the Box")
            Exit Sub
        End If
        ' passit is reset before each save; PrintKeysmtpl sets it to 1 only when an overwrite is
        ' refused.
        passit = 0
        Dim regKey As Microsoft.Win32.RegistryKey
        regKey = Registry.CurrentUser.OpenSubKey("Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL")
        PrintKeysmtpl(regKey)
        regKey.Close()
        If passit = 0 Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL", "created", 1)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" + mixtplname.Text, "Created", 1)
            ' Sizes, winds, speed and offset go through Val and are stored as numbers; resistance,
            ' notes, ramp pause and steps are stored as the text typed.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" + mixtplname.Text, "ACWireSize", Val(Bwire.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" + mixtplname.Text, "Winds", Val(GBTotalWinds.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" + mixtplname.Text, "Bobbinheight", Val(GBBobbinHeight.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" + mixtplname.Text, "BobbinWidth", Val(Pickupwidth1.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" + mixtplname.Text, "BobbinLength", Val(Blength.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" + mixtplname.Text, "resistance", Resistance.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" + mixtplname.Text, "notes", notes.Text)

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" + mixtplname.Text, "ramppause", ramppause.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" + mixtplname.Text, "steps", increments.Text)
            ' Check boxes are stored as 1 for checked and 0 for unchecked.
            If DIRCW.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" + mixtplname.Text, "BobbinDirection", 1)
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" + mixtplname.Text, "BobbinDirection", 0)
            End If
            If WireRight.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" + mixtplname.Text, "WireDirection", 1)
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" + mixtplname.Text, "WireDirection", 0)
            End If
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" + mixtplname.Text, "Speed", Val(SpeedGB.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" + mixtplname.Text, "HomeOffset", Val(OffsetMM.Text))
            If rampeachlayer.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" + mixtplname.Text, "RampEachLayer", 1)
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" + mixtplname.Text, "RampEachLayer", 0)
            End If
            If pauseatendofeachlayer.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" + mixtplname.Text, "PauseEachLayer", 1)
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" + mixtplname.Text, "PauseEachLayer", 0)
            End If


            ' The lists are rebuilt before selecting, so that the new name is one of their items,
            ' found ignoring case as the registry may list it.
            Call enreg4()
            TPLCombo.SelectedIndex = TPLCombo.FindStringExact(mixtplname.Text)
            TPLComboSelect.SelectedIndex = TPLComboSelect.FindStringExact(mixtplname.Text)

            MsgBox(" Combination Saved")
        End If




    End Sub
    ''' <summary>
    ''' Asks once for each subkey whose name matches the entered name, ignoring case as the
    ''' registry does. Only a No answer blocks the save.
    ''' </summary>
    Private Sub PrintKeysmtpl(ByVal rkey As Microsoft.Win32.RegistryKey)
        Dim subKeyNames() As String = rkey.GetSubKeyNames
        Dim sname As String
        Dim oops
        For Each sname In subKeyNames
            If LCase(sname) = LCase(mixtplname.Text) Then
                oops = MessageBox.Show(mixtplname.Text + " already exists, do you want to overwrite?", "***** Warning *****", MessageBoxButtons.YesNo)
                If oops = DialogResult.No Then
                    passit = 1
                ElseIf oops = DialogResult.Yes Then
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds both combination lists. Without a "created" flag they hold only a placeholder and
    ''' the name box defaults to MTPL1; otherwise each subkey name of the mixedTPL key becomes one
    ''' item in both lists.
    ''' </summary>
    Public Sub enreg4()
        TPLCombo.Items.Clear()
        TPLComboSelect.Items.Clear()
        ' GetValue returns the Nothing default when the key or value is absent, so this also
        ' covers a first run.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL", "created", Nothing) Is Nothing Then
            TPLCombo.Items.Add("Nothing Saved Yet")
            TPLCombo.SelectedIndex = 0
            TPLComboSelect.Items.Add("Nothing Saved Yet")
            TPLComboSelect.SelectedIndex = 0
            If TPLComboSelect.Text = "Nothing Saved Yet" Then
                mixtplname.Text = "MTPL1"
            End If
        Else
            Dim regKey As Microsoft.Win32.RegistryKey
            regKey = Registry.CurrentUser.OpenSubKey("Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL")
            PrintKeysTPLONE(regKey)
            regKey.Close()
        End If
    End Sub


    ''' <summary>
    ''' regcount5 counts the subkeys listed; with a "created" flag but no saved combinations, both
    ''' lists fall back to the placeholder. A selection is made here only in that empty case, so
    ''' after a save the caller does the selecting.
    ''' </summary>
    Private Sub PrintKeysTPLONE(ByVal rkey As Microsoft.Win32.RegistryKey)
        regcount5 = 0
        Dim subKeyNames() As String = rkey.GetSubKeyNames
        Dim sname As String
        For Each sname In subKeyNames
            regcount5 += 1
            TPLCombo.Items.Add(sname)
            TPLComboSelect.Items.Add(sname)
        Next
        If regcount5 = 0 Then
            TPLCombo.Items.Add("Nothing Saved Yet")
            TPLComboSelect.Items.Add("Nothing Saved Yet")
            TPLCombo.SelectedIndex = 0
            TPLComboSelect.SelectedIndex = 0
        End If
    End Sub
End Class
End Namespace
