' Event handlers on the frmUSB form for the diagnostics toggle, the tab guard for running jobs,
' opening the help window, manual pedal winding, placing and resetting input boxes for the two
' pickup layouts, and a reverse bobbin jog from the script tab. The winding and jog handlers share
' form-wide state: bit0value to bit7value, the xpulses, ypulses and basespeed boxes, and the flags
' itisrunning, whattab, stopit and okayish. Each of them fills that state, then calls calcit and
' then sendit. The jog then waits by pumping messages until okayish or stopit becomes 1. Layout
' and speed settings are saved under HKEY_CURRENT_USER, and numbers are read from text with Val.
Imports System.Drawing.Printing
Imports System.IO.Ports

Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits Form

    ''' <summary>
    ''' Each click flips diags between 0 and 1. The password is asked for only when diags becomes 1.
    ''' A wrong or cancelled entry still leaves diags at 1, so the next click takes the hide branch.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If diags = 0 Then
            diags = 1
        Else
            diags = 0
        End If

        If diags = 1 Then
            Dim Text2 As String

            Text2 = InputBox("Please enter the password to unlock diagnostics. If you are a tester then you should already have this password. If not please press cancel.", "Password")
            If Text2 = "cncdiags" Then
                Realtime.Visible = True
                Realtime.BringToFront()
            Else
                ' The second accepted entry is taken with no action and no message. Any other
                ' entry, Cancel included, shows the error.
                If Text2 = "cncpos" Then

                Else
                    MessageBox.Show("Sorry password is wrong.", "CyvaLor Coil Winder Arm Controller Software")
                End If
            End If
        Else
            ' Realtime is sent back and hidden, whatever was entered on the previous click.
            Realtime.SendToBack()
            Realtime.Visible = False
        End If
    End Sub

    Private Sub TabControl2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl2.SelectedIndexChanged

        ' LV_FedRes is refreshed from stepmm on every tab change, before and after any table
        ' generation.
        LV_FedRes.Text = stepmm.Text

        If loaded = 1 Then
            If TabControl2.SelectedIndex = 6 Then
                ' formloadedflag makes LV_Gen_Default_Table run only the first time tab index 6 is
                ' opened once loaded is 1.
                If formloadedflag = 0 Then
                    formloadedflag = 1
                    LV_Gen_Default_Table()
                    LV_FedRes.Text = stepmm.Text
                End If
            End If
        End If

        ' While a job runs, any tab change is undone and the job's tab reselected: whattab 1 and 7
        ' give TabPage1, 2 gives TabPage2, 3 gives TabPage5. Other values let the change stand.
        If (itisrunning = 1) And Not allowtabbing.Checked Then
            ' Setting SelectedTab here raises this handler again. That second pass settles,
            ' because setting the tab that is already selected does not change the index.
            If whattab = 1 Then
                TabControl2.SelectedTab = TabPage1
            End If

            If whattab = 7 Then
                TabControl2.SelectedTab = TabPage1
            End If

            If whattab = 2 Then
                TabControl2.SelectedTab = TabPage2
            End If

            If whattab = 3 Then
                TabControl2.SelectedTab = TabPage5
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each of these help buttons opens the same help window through showhelpfile.
    ''' </summary>
    Private Sub Button55_Click(sender As Object, e As EventArgs) Handles Button55.Click
        showhelpfile()
    End Sub

    Private Sub Button61_Click(sender As Object, e As EventArgs)
        showhelpfile()
    End Sub

    Private Sub Button60_Click(sender As Object, e As EventArgs)
        showhelpfile()
    End Sub

    Private Sub Button59_Click(sender As Object, e As EventArgs) Handles Button59.Click
        showhelpfile()
    End Sub

    Private Sub Button58_Click(sender As Object, e As EventArgs) Handles Button58.Click
        showhelpfile()
    End Sub

    Private Sub Button57_Click(sender As Object, e As EventArgs) Handles Button57.Click
        showhelpfile()
    End Sub

    Private Sub Button56_Click(sender As Object, e As EventArgs) Handles Button56.Click
        showhelpfile()
    End Sub

    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles Button35.Click
        showhelpfile()
    End Sub

    ''' <summary>
    ''' Opens the HelpPDF window restored and in front. It does so at once if the reader's key
    ''' exists in the current user's registry, and otherwise only after the user answers Yes.
    ''' </summary>
    Private Sub showhelpfile()
        Dim readerAcrobat As Boolean = False
        ' OpenSubKey returns Nothing when the key is absent. The Using block closes the key when
        ' one is found. Only the current user hive is checked.
        Using readerKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\adobe\Acrobat Reader")
            If readerKey IsNot Nothing Then
                readerAcrobat = True
            End If
        End Using

        If readerAcrobat = True Then
            HelpPDF.Show()
            HelpPDF.WindowState = FormWindowState.Normal
            HelpPDF.BringToFront()
        Else
            Dim mymsg As DialogResult
            ' The default button is the second one (No), so pressing Enter declines. No and Cancel
            ' both leave the help window closed.
            mymsg = MessageBox.Show("Is Adobe Reader Installed?", "Please check before answering", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If mymsg = DialogResult.Yes Then
                HelpPDF.Show()
                HelpPDF.WindowState = FormWindowState.Normal
                HelpPDF.BringToFront()
            End If

        End If

    End Sub

    Private Sub MaxManualRPM_TextChanged(sender As Object, e As EventArgs) Handles MaxManualRPM.TextChanged
        ' The value is saved on every keystroke. Val keeps leading digits and gives 0 for empty or
        ' non-numeric text, so "12a" is stored as 12 and "" as 0.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups", "MaxManualRPM", Val(MaxManualRPM.Text))
    End Sub

    ''' <summary>
    ''' Has no Handles clause and is reached through Button38_Click. After resetafteres it puts the
    ''' manual tab back to ready: the start button is enabled and green, the stop button disabled
    ''' and grey, and the inputs are unlocked. MaxManualRPM is not re-enabled here.
    ''' </summary>
    Private Sub Reset3_Click(sender As Object, e As EventArgs)

        resetafteres()
        Button39.Enabled = True
        Button38.Enabled = False
        GroupBox30.Enabled = True
        ComboBox4.Enabled = True
        ManualTargetWinds.Enabled = True
        Button39.BackColor = Color.LawnGreen
        Button38.BackColor = Color.DarkGray

    End Sub

    ''' <summary>
    ''' Starts manual (pedal) winding toward ManualTargetWinds. The controller runs the turns:
    ''' OnRead counts each one and, when the run is done, returns the tab to the ready state.
    ''' </summary>
    Private Sub Button39_Click(sender As Object, e As EventArgs) Handles Button39.Click
        ' Connection is judged from the text of manconststatus. The script-tab jog checks
        ' TextBox40 instead.
        If manconststatus.Text = "Un-Plugged" Then
            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software")
            Exit Sub
        End If
        replytype = 1
        homeoption = 0
        stopit = 0
        ' hoodon is read after checkhood and a DoEvents pass. "1" ends the click before any
        ' winding state or control changes.
        checkhood()
        Application.DoEvents()
        If hoodon = "1" Then Exit Sub
        ' Mid takes the three characters starting at the 49th character of the label. If they are
        ' "2.1", Val gives 2.1 to compare with firmwarecheck. A label shorter than 49 characters
        ' gives an empty string, Val gives 0, and the click is refused.
        If Val(Mid(Label77.Text, 49, 3)) < firmwarecheck Then
            MessageBox.Show("Sorry you need to uprade your firmware to use this software. You should be running Ver  " & firmwarecheck, "CNC Design Coil Winder Arm Controller Software")
            Exit Sub
        End If

        ' Tab 3 with manualmode 1 makes sendit set byte 44, so the speed follows the controller's
        ' pedal up to MaxManualRPM.
        whattab = 3
        manualmode = 1
        ' With itisrunning 1 and whattab 3, the tab guard keeps TabPage5 selected until the run is
        ' reset.
        itisrunning = 1
        Manualwindscompleted.Text = "00000.000"
        Ytotalpulses.Text = "0"
        Button39.Enabled = False
        Button38.Enabled = True
        GroupBox30.Enabled = False
        ComboBox4.Enabled = False
        ManualTargetWinds.Enabled = False
        MaxManualRPM.Enabled = False
        Button39.BackColor = Color.DarkGray
        Button38.BackColor = Color.LawnGreen

        ' Only the bobbin turns: bit1 is 1 for Forward, and Reversebobbin inverts it as on the jogs.
        bit0value = 0
        bit1value = 0
        ' Forward checked with Reversebobbin clear gives 1. Forward clear with Reversebobbin
        ' checked also gives 1. Both checked or both clear give 0.
        If Manualforward.Checked <> Reversebobbin.Checked Then bit1value = 1
        bit2value = 0
        bit3value = 0
        bit4value = 0
        ' Unlike the jog below, bit5value and bit6value are 1 here.
        bit5value = 1
        bit6value = 1
        bit7value = 0
        xpulses.Text = 0
        ' With xpulses at 0 only the bobbin axis gets pulses. For example, 8000 winds at 200 steps
        ' per revolution give 1600000 pulses.
        ypulses.Text = Val(ManualTargetWinds.Text) * Val(stepsrev.Text)
        ' For example, a maximum of 1200 RPM with a multiplier of 2 gives a base speed of 2400.
        basespeed.Text = Val(MaxManualRPM.Text) * Val(speedmultiplier.Text)
        ' calcit runs only after the pulse counts, speed and bits are set, and before sendit, the
        ' same order the jog uses.
        calcit()
        sendit()
    End Sub

    ''' <summary>
    ''' Stops the manual run and returns the tab to the ready state, as OnRead does when the run
    ''' reaches its target.
    ''' </summary>
    Private Sub Button38_Click(sender As Object, e As EventArgs) Handles Button38.Click
        ' Reuses Reset3_Click, then re-enables MaxManualRPM, which Reset3_Click leaves locked. It
        ' also zeroes the RPM readout and shows the static picture.
        Reset3_Click(sender, e)
        MaxManualRPM.Enabled = True
        ManualRPM.Text = "0000"
        PictureBox14.Image = My.Resources.anistatic
    End Sub

    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TotalWindingsIBY.TextChanged

    End Sub

    ''' <summary>
    ''' Moves the layout boxes to the typed coordinates and saves each coordinate. Pickup 1 moves
    ''' three boxes and pickup 2 moves five; any other pickup value does nothing. Non-numeric text
    ''' becomes 0, and fractional values are rounded when converted to Integer for Point.
    ''' </summary>
    Private Sub Button63_Click(sender As Object, e As EventArgs) Handles Button63.Click
        If pickup = 1 Then
            GBBobbinHeight.Location = New Point(Val(BobbinWidthIBBobbinsX.Text), Val(BobbinWidthIBBobbinsY.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "BobbinWidthIBBobbinsX", Val(BobbinWidthIBBobbinsX.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "BobbinWidthIBBobbinsY", Val(BobbinWidthIBBobbinsY.Text))

            Bwire.Location = New Point(Val(WireSizeIBX.Text), Val(WireSizeIBY.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "WireSizeIBX", Val(WireSizeIBX.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "WireSizeIBY", Val(WireSizeIBY.Text))

            GBTotalWinds.Location = New Point(Val(TotalWindingsIBX.Text), Val(TotalWindingsIBY.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "TotalWindingsIBX", Val(TotalWindingsIBX.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "TotalWindingsIBY", Val(TotalWindingsIBY.Text))

        End If

        If pickup = 2 Then
            GBBobbinHeight.Location = New Point(Val(PickupWidthIBBobbinsX.Text), Val(PickupWidthIBBobbinsY.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickupWidthIBBobbinsX", Val(PickupWidthIBBobbinsX.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickupWidthIBBobbinsY", Val(PickupWidthIBBobbinsY.Text))

            Bwire.Location = New Point(Val(PickupWireSizeIBX.Text), Val(PickupWireSizeIBY.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickupWireSizeIBX", Val(PickupWireSizeIBX.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickupWireSizeIBY", Val(PickupWireSizeIBY.Text))

            GBTotalWinds.Location = New Point(Val(PickupTotalWindingsIBX.Text), Val(PickupTotalWindingsIBY.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickupTotalWindingsIBX", Val(PickupTotalWindingsIBX.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickupTotalWindingsIBY", Val(PickupTotalWindingsIBY.Text))

            Pickupwidth1.Location = New Point(Val(pickupwidrthINX.Text), Val(pickupwidrthINY.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "pickupwidrthINX", Val(pickupwidrthINX.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "pickupwidrthINY", Val(pickupwidrthINY.Text))

            Blength.Location = New Point(Val(PickuplenINX.Text), Val(PickuplenINY.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickuplenINX", Val(PickuplenINX.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickuplenINY", Val(PickuplenINY.Text))

        End If

    End Sub

    ''' <summary>
    ''' Puts the boxes for the current pickup back at fixed positions. The same numbers are written
    ''' into the coordinate text boxes and saved, so Button63 would reapply them unchanged.
    ''' </summary>
    Private Sub Button64_Click(sender As Object, e As EventArgs) Handles cordsreset.Click
        If pickup = 1 Then
            GBBobbinHeight.Location = New Point(227, 20)
            BobbinWidthIBBobbinsX.Text = "227"
            BobbinWidthIBBobbinsY.Text = "20"

            Bwire.Location = New Point(207, 187)
            WireSizeIBX.Text = "207"
            WireSizeIBY.Text = "187"

            GBTotalWinds.Location = New Point(402, 124)
            TotalWindingsIBX.Text = "402"
            TotalWindingsIBY.Text = "124"

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "BobbinWidthIBBobbinsX", Val(BobbinWidthIBBobbinsX.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "BobbinWidthIBBobbinsY", Val(BobbinWidthIBBobbinsY.Text))

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "WireSizeIBX", Val(WireSizeIBX.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "WireSizeIBY", Val(WireSizeIBY.Text))

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "TotalWindingsIBX", Val(TotalWindingsIBX.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "TotalWindingsIBY", Val(TotalWindingsIBY.Text))
        End If

        If pickup = 2 Then
            GBBobbinHeight.Location = New Point(348, 62)
            PickupWidthIBBobbinsX.Text = "348"
            PickupWidthIBBobbinsY.Text = "62"

            Bwire.Location = New Point(348, 181)
            PickupWireSizeIBX.Text = "348"
            PickupWireSizeIBY.Text = "181"

            GBTotalWinds.Location = New Point(348, 117)
            PickupTotalWindingsIBX.Text = "348"
            PickupTotalWindingsIBY.Text = "117"

            Pickupwidth1.Location = New Point(265, 83)
            pickupwidrthINX.Text = "265"
            pickupwidrthINY.Text = "83"

            Blength.Location = New Point(145, 88)
            PickuplenINX.Text = "145"
            PickuplenINY.Text = "88"

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickupWidthIBBobbinsX", Val(PickupWidthIBBobbinsX.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickupWidthIBBobbinsY", Val(PickupWidthIBBobbinsY.Text))

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickupWireSizeIBX", Val(PickupWireSizeIBX.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickupWireSizeIBY", Val(PickupWireSizeIBY.Text))

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickupTotalWindingsIBX", Val(PickupTotalWindingsIBX.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickupTotalWindingsIBY", Val(PickupTotalWindingsIBY.Text))

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "pickupwidrthINX", Val(pickupwidrthINX.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "pickupwidrthINY", Val(pickupwidrthINY.Text))

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickuplenINX", Val(PickuplenINX.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickuplenINY", Val(PickuplenINY.Text))

        End If

    End Sub

    ''' <summary>
    ''' Jogs the bobbin in reverse by ADbobbinjogrev revolutions at BobJogSpeed from the script tab.
    ''' It locks the controls, sends one command and waits in a message loop. It then restores the
    ''' controls in a way that depends on whether a script is paused (ScriptPaused) or a run is
    ''' paused (pauseit).
    ''' </summary>
    Private Sub ADBobbinjogR_Click(sender As Object, e As EventArgs) Handles ADBobbinjogR.Click
        ' Untyped, so it holds an Object. It keeps the bit1value from before the jog so that a
        ' paused run gets its direction back at jogdone21.
        Dim thebit1value2

        jogit = 1
        replytype = 1
        okayish = 0
        stopit = 0
        fullrev = 0
        homeoption = 0
        ' tempstep saves increments before it is forced to "20". Both exit paths write it back as
        ' Val of the old text, so "2.50" comes back as "2.5".
        tempstep = Val(increments.Text)
        okayish = 0
        ' With whattab 7 and itisrunning 1, the tab guard keeps TabPage1 selected during the jog.
        whattab = 7

        thebit1value2 = bit1value

        If TextBox40.Text = "Un-Plugged" Then
            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CyvaLor Coil Winder Arm Controller Software")
            GoTo skipout21
        End If

        checkhood()

        Application.DoEvents()
        If hoodon = "1" Then
            GoTo skipout21
        End If

        jogit = 1
        replytype = 1
        okayish = 0
        stopit = 0
        fullrev = 0

        ' Uses the same three characters from the 49th position as the manual start. Here the test
        ' is written as >= with the refusal in the Else branch.
        If Val(Mid(Label77.Text, 49, 3)) >= firmwarecheck Then

        Else
            MessageBox.Show("Sorry you need to uprade your firmware to use this software. You should be running Ver  " & firmwarecheck, "CyvaLor Coil Winder Arm Controller Software")
            GoTo skipout21
        End If

        ' This jog button is disabled before the wait loop below. This prevents a click handled
        ' during DoEvents from starting a nested jog.
        ADBobbinjogR.Enabled = False
        ADBobbinjogF.Enabled = False

        ADButton25.Enabled = False
        ADButton24.Enabled = False

        Button74.Enabled = False
        Button73.Enabled = False

        ' When a script is not paused, a wider set of controls is locked and only ADButton12 is
        ' enabled.
        If ScriptPaused = 0 Then

            ADAxisThreeTRAVEL.Enabled = False
            ADButton25.Enabled = False
            ADButton24.Enabled = False

            Button74.Enabled = False
            Button73.Enabled = False
            ADHomeAxisthree.Enabled = False
            ADBobbinjogR.Enabled = False
            ADBobbinjogF.Enabled = False
            ADDisengageMotors.Enabled = False
            ADhomeit.Enabled = False
            ADButton18.Enabled = False
            Button8.Enabled = False
            ADhomeit.Enabled = False

            ADButton12.Enabled = True
            ADTextBox39.Enabled = False
            ADbobbinjogrev.Enabled = False
            GroupBox5.Enabled = False
            GroupBox9.Enabled = False
            GroupBox1.Enabled = False

        End If

        itisrunning = 1
        countup = 0

        replytype = 1

        ' bit0value is 1 unless ReverseFeeder is checked. bit1value follows Reversebobbin alone,
        ' which matches the manual run with Forward clear.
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
        ' During a paused run (pauseit 1), bit3value is 1 and Button19 stays disabled until
        ' jogdone21 re-enables it.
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

        ' Revolutions times steps per revolution: for example, 2.5 revolutions at 200 steps give
        ' 500 pulses.
        ypulses.Text = Val(ADbobbinjogrev.Text) * Val(stepsrev.Text)
        windings = Val(ADbobbinjogrev.Text)
        tempwirecalc = Val(TextBox39.Text)
        xpulses.Text = 0

        tempstep = Val(increments.Text)
        increments.Text = "20"

        ' This value replaces the SpeedGB-based one above before calcit. For example, a jog speed
        ' of 300 with a multiplier of 2 gives 600.
        basespeed.Text = Val(BobJogSpeed.Text) * Val(speedmultiplier.Text)

        calcit()
        sendit()
        basespeed.Text = 10

        ' okayish is tested before each DoEvents pass. A stop (stopit 1) leaves by the loop
        ' condition and goes straight to skipout21, skipping the winding-count update. If neither
        ' flag changes, the loop keeps running, and the form responds only through DoEvents.
        Do
            If okayish = 1 Then GoTo jogdone21
            Application.DoEvents()
        Loop Until stopit = 1

        GoTo skipout21

' Reached only when okayish became 1.
jogdone21:
        ' A paused run gets its saved bit1value back, and itisrunning stays 1 so the run can
        ' continue.
        If pauseit = 1 Then
            Button19.Enabled = True
            bit1value = thebit1value2
            Button12.Enabled = True
            itisrunning = 1
        Else
            If ScriptPaused = 0 Then
                If CheckBox4.Checked = True Then
                    ' With CheckBox4 checked, the jogged revolutions are taken off the script's
                    ' winding count. For example, 01000.000 minus 2.5 gives 00997.500.
                    ADwindingsscript.Text = Format(Val(ADwindingsscript.Text) - Val(ADbobbinjogrev.Text), "00000.000")
                End If

            End If

            ' Setting itisrunning to 0 releases the tab guard.
            itisrunning = 0
        End If
        increments.Text = tempstep

        If ScriptPaused = 0 Then
            Button25.Enabled = True
            Button24.Enabled = True
            reversebobbinjog.Enabled = True
            forwardbobbinjog.Enabled = True
        End If

' Reached on every path: a failed check, a stop, or a completed jog. The controls are therefore
' restored even when nothing was sent.
skipout21:
        ' whattab 2 means that, if itisrunning is still 1 after a paused jog, the guard keeps
        ' TabPage2 selected.
        whattab = 2
        jogit = 0
        increments.Text = tempstep

        ' With no paused script, everything is unlocked. ADhomeit is enabled only if
        ' limitinstalled is checked. The axis three controls are enabled only if AxisTHREE is
        ' checked. fullrev is set to 1 only on this branch.
        If ScriptPaused = 0 Then
            Button12.Enabled = False
            ADButton25.Enabled = True
            ADButton24.Enabled = True
            reversebobbinjog.Enabled = True
            forwardbobbinjog.Enabled = True
            Button21.Enabled = True
            ADreturntozero.Enabled = True
            Button8.Enabled = True
            Button14.Enabled = True
            Button20.Enabled = True
            ADmsover.Enabled = True
            GroupBox5.Enabled = True
            GroupBox9.Enabled = True
            GroupBox1.Enabled = True
            ADButton7.Enabled = True
            Button7.Enabled = True
            If Me.limitinstalled.Checked Then ADhomeit.Enabled = True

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
            If Me.limitinstalled.Checked Then ADhomeit.Enabled = True
            ADButton18.Enabled = True
            ADBobbinjogR.Enabled = True
            ADBobbinjogF.Enabled = True
            morecommands.Enabled = True
            ADDisengageMotors.Enabled = True
            fullrev = 1
            If Me.AxisTHREE.Checked Then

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
            Button8.Enabled = True

        End If

        ' With the script paused, only the jog buttons and the pause-related buttons return. The
        ' other controls stay as the pause left them.
        If ScriptPaused = 1 Then
            ADButton25.Enabled = True
            ADButton24.Enabled = True
            ADBobbinjogR.Enabled = True
            ADBobbinjogF.Enabled = True
            ADButton12.Enabled = True
            ADButton19.Enabled = True
        End If

    End Sub

End Class
End Namespace
