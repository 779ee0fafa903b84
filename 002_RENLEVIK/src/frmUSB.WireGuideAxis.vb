' Handles the winder form's script-building buttons, the machine-model chooser and the third-axis
' (wire guide) jog and homing controls, all talking to the controller over USB HID. A guide action
' first checks that the axis is ticked and the USB is connected. It then calls checkhood, which
' sends a hood and configuration packet and waits for a reply flag, and locks the controls. The
' move itself is built in the shared BufferOut array and written with hidWriteEx. Each wait is a
' DoEvents loop that ends when a flag (okayishood or ok3jog) becomes 1 or stopit becomes 1, so
' stopit must be cleared before a move starts. whattab picks which tab's travel box is used, and
' homeoption turns a back move into a homing move.
Imports System.Net.Sockets
Imports System.IO.Ports
Imports System.ComponentModel
Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds a G3-Bobbin line for the chosen list entry, with its index padded to three digits:
    ''' index 5 of an entry named "Small" gives "G3-Bobbin 005 Small". "Click for list" is the
    ''' placeholder entry, so choosing it adds nothing.
    ''' </summary>
    Private Sub Button51_Click(sender As Object, e As EventArgs) Handles Button51.Click
        If COMbobbinlist.SelectedItem = "Click for list" Then
            MsgBox("There is nothing in the list to add")
        Else
            Dim number As Object
            number = Format(COMbobbinlist.SelectedIndex, "000")
            ' Setting SelectedText replaces the current selection with the old selection followed
            ' by the new text, or inserts at the caret when nothing is selected, so selected text
            ' is kept in front of the command.
            ScriptWindow.SelectedText = ScriptWindow.SelectedText + "G3-Bobbin " & number & " " & COMbobbinlist.SelectedItem
            ScriptWindow.SelectedText = ScriptWindow.SelectedText + vbNewLine
            ScriptWindow.Focus()
            checkthelinesman()
        End If

    End Sub

    ''' <summary>
    ''' Same as the bobbin button, but builds a G4-Pickup line from the pickup list, e.g. index 12
    ''' gives "G4-Pickup 012 " and the entry text.
    ''' </summary>
    Private Sub Button52_Click(sender As Object, e As EventArgs) Handles Button52.Click
        If COMpickuplist.SelectedItem = "Click for list" Then
            MsgBox("There is nothing in the list to add")
        Else
            Dim number As Object
            number = Format(COMpickuplist.SelectedIndex, "000")
            ScriptWindow.SelectedText = ScriptWindow.SelectedText + "G4-Pickup " & number & " " & COMpickuplist.SelectedItem
            ScriptWindow.SelectedText = ScriptWindow.SelectedText + vbNewLine
            ScriptWindow.Focus()
            checkthelinesman()
        End If

    End Sub

    ''' <summary>
    ''' Sends one settings packet to the controller and waits for okayishood before returning. Bytes
    ''' 1 to 64 of BufferOut are saved first and restored at the end, so a caller's packet is
    ''' unchanged. Byte 0 is left at 0. The packet carries X steps from the home/limit distance,
    ''' frequency bytes from calcit, guide steps from the layer width, and the hood, machine, feeder
    ''' and enable-line flags.
    ''' </summary>
    Private Sub checkhood()
        Dim i

        ' Val returns 0 for empty or non-numeric text, so empty, zero or negative speed boxes fall
        ' back to defaults. WIREGUIDEspeed is later divided into the step delay in movetheguide,
        ' where 0 would give an infinite delay.
        If Val(WIREGUIDEspeed.Text) > 0 Then
            'do nothing
        Else
            WIREGUIDEspeed.Text = "1000"
        End If
        If Val(BobJogSpeed.Text) > 0 Then
            'do nothing
        Else
            BobJogSpeed.Text = "100"
        End If
        If Val(RPMtoFREQ.Text) > 0 Then
            'do nothing
        Else
            RPMtoFREQ.Text = "300"
        End If
        ' Indices 1 to 64 are copied out so the loop at the end can put them back after this
        ' packet has been sent.
        For i = 1 To 64
            TEMPBufferOut(i) = BufferOut(i)
        Next
        ' The status labels are reset and DoEvents lets them repaint before the packet goes out.
        okayish = 0
        oklabel.Text = "-"
        replyback.Text = "-"
        Application.DoEvents()


        replytype = 1
        ypulses.Text = "0"
        Dim ssp
        ' With a home switch chosen (homechosen = 1) the distance is the final offset, otherwise
        ' it is the limit trigger travel. For example, 2 mm with stepmm 0.01 gives 200 steps,
        ' shown as "00200".
        If homechosen = 1 Then
            ssp = Val(HSfinaloffset.Text)
        Else
            ssp = Val(LimitTriggerTravel.Text)
        End If
        xpulses.Text = Format((ssp / Val(stepmm.Text)), "00000")
        If Seek = 0 Then
            basespeed.Text = Val(Jogs.Text)
        Else
            basespeed.Text = Val(SeekFspeed.Text)
        End If

        basespeed.Text = Val(SeekFspeed.Text)

        ' ADincrements is set to 20 only for the calcit call, along with the four bit values. Its
        ' previous text is put back straight after, and the frequency and ramp bytes copied next
        ' are read once calcit has run.
        jogit = 1
        tempstep = Val(ADincrements.Text)
        ADincrements.Text = "20"
        bit4value = 0
        bit5value = 1
        bit6value = 1
        bit7value = 0
        calcit()
        ADincrements.Text = tempstep
        BufferOut(14) = XFreqByte1
        BufferOut(15) = XFreqByte2
        BufferOut(16) = XFreqByte3
        BufferOut(17) = XFreqByte4
        BufferOut(10) = XRampFreqByte1
        BufferOut(11) = XRampFreqByte2
        BufferOut(12) = XRampFreqByte3
        BufferOut(13) = XRampFreqByte4

        BufferOut(0) = 0
        BufferOut(1) = 0
        ' The same distance is worked out again for the packet. ppm holds the five-digit formatted
        ' text, and Val turns it back into the number that LongToBytes splits into btByte(0..3)
        ' for bytes 2 to 5.
        ssp = Val(LimitTriggerTravel.Text)
        If homechosen = 1 Then
            ssp = Val(HSfinaloffset.Text)
        Else
            ssp = Val(LimitTriggerTravel.Text)
        End If
        Dim ppm, ppmg
        ppm = Format((ssp / Val(stepmm.Text)), "00000")

        LongToBytes(Val(ppm))
        XstepByte1 = btByte(0)
        XstepByte2 = btByte(1)
        XstepByte3 = btByte(2)
        XstepByte4 = btByte(3)
        BufferOut(2) = XstepByte1
        BufferOut(3) = XstepByte2
        BufferOut(4) = XstepByte3
        BufferOut(5) = XstepByte4
        ' Guide steps are the layer width over the wire motor resolution, e.g. 0.5 / 0.005 = 100.
        ' When the move-wire-guide box is unticked, 0 is sent.
        ppmg = (Val(LayerWGb.Text) / Val(WireMotorResolution.Text))
        If CheckMoveWireGuide.Checked = False Then
            ppmg = 0
        End If
        LongToBytes(ppmg)
        YstepByte1 = btByte(0)
        YstepByte2 = btByte(1)
        YstepByte3 = btByte(2)
        YstepByte4 = btByte(3)
        BufferOut(6) = YstepByte1
        BufferOut(7) = YstepByte2
        BufferOut(8) = YstepByte3
        BufferOut(9) = YstepByte4
        ' Byte 37 tells the controller whether a hood is fitted. With no hood, hoodon is set to
        ' "0", so the callers' hoodon <> "1" test lets the move go ahead.
        If SafetyhoodINSTALLED.Checked = False Then
            hoodon = "0"
            BufferOut(37) = 0
        Else
            BufferOut(37) = 1
        End If

        ' Byte 36 is 1 for the two named configurations, and for Custom unless the
        ' DISablekeymappings control is disabled. Any other MotorConfig text gives 0.
        If MotorConfig.Text = "200mm Coil Winder MK5/MK6" Then
            BufferOut(36) = 1
        Else
            BufferOut(36) = 0
            If MotorConfig.Text = "Quad Winder MK2" Then
                BufferOut(36) = 1
            Else
                BufferOut(36) = 0
                If MotorConfig.Text = "Custom" Then

                    BufferOut(36) = 1
                    If DISablekeymappings.Enabled = False Then
                        BufferOut(36) = 0
                    End If
                Else
                    BufferOut(36) = 0
                End If
            End If
        End If

        ' Bytes 38 and 39 always hold opposite values: 0,1 for normal feeder direction and 1,0
        ' when reversed.
        If ReverseFeeder.Checked = False Then
            BufferOut(38) = 0
            BufferOut(39) = 1
        Else
            BufferOut(38) = 1
            BufferOut(39) = 0
        End If
        If InvertEnableLine.Checked = False Then
            BufferOut(40) = 0
        Else
            BufferOut(40) = 1
        End If

        ' Byte 63 = 1 marks this packet. The loop below keeps the form responsive with DoEvents
        ' and ends only when okayishood becomes 1 or stopit becomes 1. Until one of them changes,
        ' checkhood does not return.
        BufferOut(63) = 1
        HIDDLLInterface.hidWriteEx(VendorID, ProductID, BufferOut(0))
        okayishood = 0
        Do
            If okayishood = 1 Then
                BufferOut(63) = 0
                Exit Do
            Else
                Application.DoEvents()
                If stopit = 1 Then
                    Exit Do
                End If
            End If
        Loop
        ' Clearing the flag and jogit, then copying back indices 1 to 64, leaves BufferOut and the
        ' jog state as they were before the hood check.
        okayishood = 0
        jogit = 0
        For i = 1 To 64
            BufferOut(i) = TEMPBufferOut(i)
        Next

    End Sub


    ''' <summary>
    ''' Runs the hood check on its own, without any guide move.
    ''' </summary>
    Private Sub Button60_Click_1(sender As Object, e As EventArgs) Handles Button60.Click

        checkhood()

    End Sub

    Private Sub Button61_Click_1(sender As Object, e As EventArgs) Handles Button61.Click

        hoodnotshut.Visible = False
        hoodnotshut.SendToBack()

    End Sub

    Private Sub Button71_Click(sender As Object, e As EventArgs) Handles Button71.Click
        Limitsgoneoff.Visible = False
        Limitsgoneoff.SendToBack()
    End Sub

    ''' <summary>
    ''' MotorConfig is blanked before the chooser is shown, and the chosen model's detection routine
    ''' fills it in again.
    ''' </summary>
    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click

        MotorConfig.Text = ""

        ChooseMachine.Visible = True
        ChooseMachine.BringToFront()

    End Sub

    ''' <summary>
    ''' Shared tail of the five machine buttons. Each button first writes its model name to the
    ''' registry and runs its own detection routine, then calls this. The order matters because the
    ''' recalculations here read the settings that routine has just set. The chooser-at-startup tick
    ''' is stored as 1 or 0.
    ''' </summary>
    Private Sub machinecheckingselect()

        If ChooseMachineShow.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "MachineChoose", 1)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "MachineChoose", 0)
        End If

        ChooseMachine.Visible = False
        ChooseMachine.SendToBack()

        calcbobbinwire()
        calculateitnow1()

        ' The pitch label is built from the numeric value, so stepmm "0.0125" is shown as "0.0125
        ' mm".
        Dim jjj As String
        jjj = Val(stepmm.Text)
        PitchCalcW.Text = jjj + " mm"
        OrthCALCS()
        Pastmachinechosen = 1

        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Each Choose button follows the same three steps: store the model name, apply that model's
    ''' settings, then run machinecheckingselect.
    ''' </summary>
    Private Sub ChooseMini_Click(sender As Object, e As EventArgs) Handles ChooseMini.Click

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "MachineModel", "Mini")


        minidetected()
        machinecheckingselect()


    End Sub

    Private Sub Choose200mmMK4_Click(sender As Object, e As EventArgs) Handles Choose200mmMK4.Click
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "MachineModel", "200mmMK4")
        mmdetected()
        machinecheckingselect()
    End Sub


    Private Sub Choose200mmMK5_Click(sender As Object, e As EventArgs) Handles Choose200mmMK5.Click

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "MachineModel", "200mmMK5")
        mmdetectedMK5()
        machinecheckingselect()

    End Sub

    Private Sub ChooseQUAD_Click(sender As Object, e As EventArgs) Handles ChooseQUAD.Click

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "MachineModel", "Quad")

        QuadDetect()
        machinecheckingselect()

    End Sub

    Private Sub ChooseCustom_Click(sender As Object, e As EventArgs) Handles ChooseCustom.Click

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "MachineModel", "Custom")

        customdetected()

        machinecheckingselect()
    End Sub

    ''' <summary>
    ''' Saved on every keystroke as a number, so partial text such as "." is stored as 0 until more
    ''' is typed.
    ''' </summary>
    Private Sub LimitTriggerTravel_TextChanged(sender As Object, e As EventArgs) Handles LimitTriggerTravel.TextChanged
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "LimitTriggerTravel", Val(LimitTriggerTravel.Text))
    End Sub

    ''' <summary>
    ''' Moves the guide back by the main-tab travel. Unlike the forward button, it locks the
    ''' controls before checkhood, so they also stay locked during the hood packet's wait.
    ''' homeoption = 0 keeps the move a plain jog, not a homing move.
    ''' </summary>
    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click

        stopit = 0
        If AxisTHREE.Checked = False Then
            MessageBox.Show("There is no 3rd Axis installed", "Northwind Machines Coil Winder Arm Controller Software")
        ElseIf TextBox40.Text = "Un-Plugged" Then

            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "Northwind Machines Coil Winder Arm Controller Software")
        Else
            HomeAxisthree.Enabled = False
            Button22.Enabled = False
            Button23.Enabled = False
            AxisThreeTRAVEL.Enabled = False
            CheckMoveWireGuide.Enabled = False
            Button12.Enabled = True
            Button21.Enabled = False
            DisengageMotors.Enabled = False
            Button25.Enabled = False
            Button24.Enabled = False
            reversebobbinjog.Enabled = False
            forwardbobbinjog.Enabled = False
            CheckBox3.Enabled = False
            TextBox39.Enabled = False
            bobbinjogrev.Enabled = False

            HomeAxisthree.Enabled = False
            Button22.Enabled = False
            Button23.Enabled = False
            AxisThreeTRAVEL.Enabled = False
            AxisThreeOFFSET.Enabled = False
            homeit.Enabled = False
            OffsetMM.Enabled = False

            checkhood()
            Application.DoEvents()
            If hoodon <> "1" Then
                whattab = 1
                homeoption = 0
                jogit = 1

                moveguideback()
                jogit = 0
            End If
        End If

        ' This re-enable block runs on every path, including a refusal for a missing axis or a
        ' missing USB connection. Button12 is the one control turned on for the move and off again
        ' here.
        If AxisTHREE.Checked = True Then
            HomeAxisthree.Enabled = True
            Button22.Enabled = True
            Button23.Enabled = True

            AxisThreeTRAVEL.Enabled = True
        End If
        reversebobbinjog.Enabled = True
        forwardbobbinjog.Enabled = True
        ' The home and offset controls come back only when a limit switch is ticked as installed.
        If limitinstalled.Checked = True Then
            homeit.Enabled = True
            OffsetMM.Enabled = True
        End If

        returntozero.Enabled = True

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
        If AxisTHREE.Checked = True Then
            HomeAxisthree.Enabled = True
            Button22.Enabled = True
            Button23.Enabled = True

            AxisThreeTRAVEL.Enabled = True

            AxisThreeOFFSET.Enabled = True
        End If


        Button4.Enabled = True
        Button6.Enabled = True
        GroupBox3.Enabled = True
        Button25.Enabled = True
        Button24.Enabled = True
        CheckMoveWireGuide.Enabled = True
        CheckBox3.Enabled = True
        TextBox39.Enabled = True
        bobbinjogrev.Enabled = True
        DisengageMotors.Enabled = True

    End Sub

    ''' <summary>
    ''' Moves the guide forward by the main-tab travel. Here checkhood runs first, and the controls
    ''' are locked only when the hood check lets the move go ahead.
    ''' </summary>
    Private Sub Button22_Click_1(sender As Object, e As EventArgs) Handles Button22.Click
        stopit = 0
        If AxisTHREE.Checked = False Then
            MessageBox.Show("There is no 3rd Axis installed", "Northwind Machines Coil Winder Arm Controller Software")
        ElseIf TextBox40.Text = "Un-Plugged" Then

            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "Northwind Machines Coil Winder Arm Controller Software")
        Else
            checkhood()
            Application.DoEvents()
            If hoodon <> "1" Then
                homeit.Enabled = False
                OffsetMM.Enabled = False

                AxisThreeOFFSET.Enabled = False
                whattab = 1
                HomeAxisthree.Enabled = False
                Button22.Enabled = False
                Button23.Enabled = False

                AxisThreeTRAVEL.Enabled = False
                Button12.Enabled = True
                Button21.Enabled = False
                CheckMoveWireGuide.Enabled = False
                CheckBox3.Enabled = False
                TextBox39.Enabled = False
                bobbinjogrev.Enabled = False
                Button25.Enabled = False
                Button24.Enabled = False
                reversebobbinjog.Enabled = False
                forwardbobbinjog.Enabled = False

                HomeAxisthree.Enabled = False
                Button22.Enabled = False
                Button23.Enabled = False

                AxisThreeTRAVEL.Enabled = False
                DisengageMotors.Enabled = False

                jogit = 1
                moveguideforward()
                jogit = 0
            End If
        End If

        If AxisTHREE.Checked = True Then
            HomeAxisthree.Enabled = True
            Button22.Enabled = True
            Button23.Enabled = True

            AxisThreeTRAVEL.Enabled = True
        End If
        reversebobbinjog.Enabled = True
        forwardbobbinjog.Enabled = True
        If limitinstalled.Checked = True Then
            homeit.Enabled = True
            OffsetMM.Enabled = True
        End If

        returntozero.Enabled = True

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

        If AxisTHREE.Checked = True Then
            HomeAxisthree.Enabled = True
            Button22.Enabled = True
            Button23.Enabled = True

            AxisThreeTRAVEL.Enabled = True

            AxisThreeOFFSET.Enabled = True
        End If
        Button4.Enabled = True
        Button6.Enabled = True
        GroupBox3.Enabled = True
        Button25.Enabled = True
        Button24.Enabled = True

        CheckMoveWireGuide.Enabled = True
        CheckBox3.Enabled = True
        TextBox39.Enabled = True
        bobbinjogrev.Enabled = True
        DisengageMotors.Enabled = True
    End Sub

    ''' <summary>
    ''' Homes the guide from the main tab. stopit is cleared only once the axis and USB checks pass,
    ''' and Ndelay(100) runs after the hood packet and before the hood result is read.
    ''' </summary>
    Private Sub HomeAxisthree_Click(sender As Object, e As EventArgs) Handles HomeAxisthree.Click
        If AxisTHREE.Checked = False Then
            MessageBox.Show("There is no 3rd Axis installed", "Northwind Machines Coil Winder Arm Controller Software")
        ElseIf TextBox40.Text = "Un-Plugged" Then

            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "Northwind Machines Coil Winder Arm Controller Software")
        Else

            stopit = 0
            checkhood()
            Ndelay(100)
            Application.DoEvents()
            If hoodon <> "1" Then
                HomeAxisthree.Enabled = False
                Button22.Enabled = False
                Button23.Enabled = False
                AxisThreeTRAVEL.Enabled = False
                homeit.Enabled = False
                OffsetMM.Enabled = False
                CheckMoveWireGuide.Enabled = False


                AxisThreeOFFSET.Enabled = False
                whattab = 1
                HomeAxisthree.Enabled = False
                Button22.Enabled = False
                Button23.Enabled = False

                AxisThreeTRAVEL.Enabled = False
                Button12.Enabled = True
                Button21.Enabled = False
                Button25.Enabled = False
                Button24.Enabled = False
                reversebobbinjog.Enabled = False
                forwardbobbinjog.Enabled = False
                CheckBox3.Enabled = False
                TextBox39.Enabled = False
                bobbinjogrev.Enabled = False

                HomeAxisthree.Enabled = False
                Button22.Enabled = False
                Button23.Enabled = False

                AxisThreeTRAVEL.Enabled = False
                DisengageMotors.Enabled = False
                ' Homing backs off by this offset, so an offset of zero or less is replaced with 1
                ' to give a positive forward distance.
                If Val(AxisThreeOFFSET.Text) <= 0 Then
                    AxisThreeOFFSET.Text = "1"
                End If

                homeguide()

                If AxisTHREE.Checked = True Then
                    HomeAxisthree.Enabled = True
                    Button22.Enabled = True
                    Button23.Enabled = True

                    AxisThreeTRAVEL.Enabled = True
                End If
                reversebobbinjog.Enabled = True
                forwardbobbinjog.Enabled = True
                If limitinstalled.Checked = True Then
                    homeit.Enabled = True
                    OffsetMM.Enabled = True
                End If
                returntozero.Enabled = True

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

                If AxisTHREE.Checked = True Then
                    HomeAxisthree.Enabled = True
                    Button22.Enabled = True
                    Button23.Enabled = True

                    AxisThreeTRAVEL.Enabled = True

                    AxisThreeOFFSET.Enabled = True
                End If
                Button4.Enabled = True
                Button6.Enabled = True
                GroupBox3.Enabled = True
                Button25.Enabled = True
                Button24.Enabled = True
            End If
        End If

        ' This final block runs even when homing was refused, so the axis buttons and bobbin
        ' controls are always turned back on.
        If AxisTHREE.Checked = True Then
            HomeAxisthree.Enabled = True
            Button22.Enabled = True
            Button23.Enabled = True

            AxisThreeTRAVEL.Enabled = True
        End If
        CheckMoveWireGuide.Enabled = True
        CheckBox3.Enabled = True
        TextBox39.Enabled = True
        bobbinjogrev.Enabled = True
        DisengageMotors.Enabled = True
    End Sub
    ''' <summary>
    ''' Script-tab wire guide: Button73 jogs it forward and Button74 back by ADAxisThreeTRAVEL, and
    ''' ADHomeAxisthree homes it, as Button22, Button23 and HomeAxisthree do on the main tab.
    ''' </summary>
    Private Sub Button73_Click(sender As Object, e As EventArgs) Handles Button73.Click
        ' Cleared first so that a stop left over from an earlier run does not end this jog's wait.
        stopit = 0
        If guideready() Then
            jogit = 1
            moveguideforward()
            jogit = 0
        End If
        guidebuttonsback()
    End Sub

    Private Sub Button74_Click(sender As Object, e As EventArgs) Handles Button74.Click
        stopit = 0
        If guideready() Then
            ' homeoption = 0 makes moveguideback use the tab's own travel, not the 80 used for
            ' homing, and sends byte 9 as 0.
            homeoption = 0
            jogit = 1
            moveguideback()
            jogit = 0
        End If
        guidebuttonsback()
    End Sub

    Private Sub ADHomeAxisthree_Click(sender As Object, e As EventArgs) Handles ADHomeAxisthree.Click
        stopit = 0
        If guideready() Then
            ' An empty offset is set to 10 so that homeguide has a distance to read.
            If ADAxisThreeOFFSET.Text = "" Then
                ADAxisThreeOFFSET.Text = "10"
            End If
            homeguide()
        End If
        guidebuttonsback()
    End Sub

    ''' <summary>
    ''' The checks before a script-tab guide move: a third axis, the USB connection and a shut hood.
    ''' When they pass, the script-tab motion controls are locked for the move (Stop stays on).
    ''' </summary>
    Private Function guideready() As Boolean
        ' The checks run in this order and return False before any control is locked, so
        ' guidebuttonsback only turns on controls that were already on.
        If AxisTHREE.Checked = False Then
            MessageBox.Show("There is no 3rd Axis installed", "CyvaLor Coil Winder Arm Controller Software")
            Return False
        End If
        If TextBox40.Text = "Un-Plugged" Then
            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CyvaLor Coil Winder Arm Controller Software")
            Return False
        End If
        checkhood()
        Application.DoEvents()
        ' A hoodon of "1" refuses the move, but only after checkhood's packet and wait have
        ' finished.
        If hoodon = "1" Then Return False
        ' whattab 2 makes the guide moves use the script-tab travel box and position.
        whattab = 2
        Button74.Enabled = False
        Button73.Enabled = False
        ADButton25.Enabled = False
        ADButton24.Enabled = False
        ADAxisThreeTRAVEL.Enabled = False
        ADHomeAxisthree.Enabled = False
        ADTextBox39.Enabled = False
        ADbobbinjogrev.Enabled = False
        ADBobbinjogR.Enabled = False
        ADBobbinjogF.Enabled = False
        ADDisengageMotors.Enabled = False
        ADhomeit.Enabled = False
        ADButton18.Enabled = False
        GroupBox5.Enabled = False
        GroupBox9.Enabled = False
        GroupBox1.Enabled = False
        Button8.Enabled = False
        ADButton12.Enabled = True
        Return True
    End Function

    ''' <summary>
    ''' Runs after every script-tab guide move or refusal, so the tab always ends up usable.
    ''' </summary>
    Private Sub guidebuttonsback()
        ' ADhomeit needs a limit switch, and ADHomeAxisthree and the travel box need the third
        ' axis, so those stay off after a missing-axis refusal.
        If limitinstalled.Checked = True Then
            ADhomeit.Enabled = True
        End If
        ADreturntozero.Enabled = True
        Button8.Enabled = True
        Button14.Enabled = True
        Button7.Enabled = True
        ADButton7.Enabled = True
        Button20.Enabled = True
        ADmsover.Enabled = True
        GroupBox5.Enabled = True
        GroupBox9.Enabled = True
        GroupBox1.Enabled = True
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
        Button74.Enabled = True
        Button73.Enabled = True
        ADBobbinjogR.Enabled = True
        ADBobbinjogF.Enabled = True
        ADButton25.Enabled = True
        ADButton24.Enabled = True
        ADButton18.Enabled = True
        ADDisengageMotors.Enabled = True
        ADTextBox39.Enabled = True
        ADbobbinjogrev.Enabled = True
        If AxisTHREE.Checked = True Then
            ADHomeAxisthree.Enabled = True
            ADAxisThreeTRAVEL.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Homes the guide in two moves. The first is a back move with the homing byte set, over 80
    ''' (moveguideback sets this while homeoption is 1). The second is a forward move by the offset,
    ''' made by putting the offset into the travel box for the duration. For example, offset 10 with
    ''' resolution 0.01 sends 8000 steps back, then 1000 forward. The position is not updated during
    ''' either move and is zeroed at the end.
    ''' </summary>
    Private Sub homeguide()

        stopit = 0
        homeoption = 1
        Dim tempnumb
        If whattab = 1 Then

            tempnumb = AxisThreeTRAVEL.Text
            AxisThreeTRAVEL.Text = AxisThreeOFFSET.Text
        Else
            tempnumb = ADAxisThreeTRAVEL.Text
            ADAxisThreeTRAVEL.Text = ADAxisThreeOFFSET.Text
        End If
        moveguideback()
        ' ok3jog is reset after moveguideback's own wait has ended, so this loop needs a further
        ' ok3jog = 1 before the forward move. stopit = 1 also ends it.
        ok3jog = 0
        Do
            If ok3jog = 1 Then
                Exit Do
            Else
                Application.DoEvents()
                If stopit = 1 Then
                    Exit Do
                End If
            End If
        Loop
        homeoption = 0
        ' After a stop, the forward offset move is skipped and the position is not zeroed, but the
        ' travel box is still restored.
        If stopit = 1 Then
        Else
            homeoption = 1
            moveguideforward()
            homeoption = 0
        End If
        If whattab = 1 Then
            AxisThreeTRAVEL.Text = tempnumb

        Else
            ADAxisThreeTRAVEL.Text = tempnumb

        End If
        homeoption = 0
        ' Both tabs show zero once homing has finished without a stop.
        If stopit <> 1 Then
            GPOS.Text = "00.0000"
            ADGpos.Text = "00.0000"
        End If


    End Sub

    ''' <summary>
    ''' Moves the wire guide back by the travel of the current tab (80 while homing), waits for
    ''' the guide-done reply, and puts back the travel boxes.
    ''' </summary>
    Private Sub moveguideback()
        ' Both boxes are saved because homing overwrites both with 80. Inside homeguide, the value
        ' put back is the offset that homeguide placed there.
        Dim COUNTERCHECK = AxisThreeTRAVEL.Text
        Dim ADCOUNTERCHECK = ADAxisThreeTRAVEL.Text
        If homeoption = 1 Then
            ADAxisThreeTRAVEL.Text = 80
            AxisThreeTRAVEL.Text = 80
        End If
        movetheguide(0)
        AxisThreeTRAVEL.Text = COUNTERCHECK
        ADAxisThreeTRAVEL.Text = ADCOUNTERCHECK
    End Sub

    ''' <summary>
    ''' Mirror of moveguideback with direction byte 6 = 1; byte 9 is left as it is.
    ''' </summary>
    Private Sub moveguideforward()
        movetheguide(1)
    End Sub

    ''' <summary>
    ''' The guide move packet: bytes 2-5 steps, 6 direction, 7-8 step delay, 9 homing (back only),
    ''' 34 = 1 for this one write. The bytes it uses are saved and written back at the end.
    ''' </summary>
    Private Sub movetheguide(ByVal forward As Byte)
        ' whattab 2 reads the script-tab box and any other value reads the main-tab box. Steps are
        ' travel over resolution, e.g. 5 / 0.01 = 500, and Math.Round uses banker's rounding, so
        ' 2.5 becomes 2.
        Dim value
        If whattab = 2 Then
            value = Val(ADAxisThreeTRAVEL.Text) / Val(WireMotorResolution.Text)
        Else
            value = Val(AxisThreeTRAVEL.Text) / Val(WireMotorResolution.Text)
        End If
        ' saved holds bytes 2 to 9, the bytes this method overwrites, so the packet other code
        ' keeps in BufferOut survives the move.
        Dim saved(7) As Byte
        Array.Copy(BufferOut, 2, saved, 0, 8)
        LongToBytes(Math.Round(value))
        BufferOut(2) = btByte(0)
        BufferOut(3) = btByte(1)
        BufferOut(4) = btByte(2)
        BufferOut(5) = btByte(3)
        BufferOut(6) = forward
        ' Speed per minute / 60 gives speed per second; 1000 / that / 2 is the delay, rounded,
        ' low byte then high byte. For example, 600 gives 50, 0, and 700 (42.857) gives 43, 0.
        Dim stepDelay = 1000 / (Val(WIREGUIDEspeed.Text) / 60.0) / 2
        ' Delays up to 65535 fit the two bytes. Since the delay is 30000 / speed, a speed below
        ' about 0.46 per minute gives a high byte over 255, and CByte then throws an
        ' OverflowException.
        BufferOut(7) = CByte(Math.Round(stepDelay) Mod 256)
        BufferOut(8) = CByte(Math.Round(stepDelay) \ 256)
        If forward = 0 Then BufferOut(9) = homeoption
        BufferOut(0) = 0
        ' Byte 1 is cleared so that a command left in it, such as the all-bits firmware request
        ' sent at the start, does not go out with the guide move.
        BufferOut(1) = 0
        ' Byte 34 is 1 only for this write and is cleared straight after, so later packets built
        ' in BufferOut do not carry it. ok3jog is cleared before the write, so a 1 left from an
        ' earlier move cannot end this wait at once.
        BufferOut(34) = 1
        ok3jog = 0
        HIDDLLInterface.hidWriteEx(VendorID, ProductID, BufferOut(0))
        BufferOut(34) = 0
        Dim stopped As Boolean = False
        ' There is no timeout: only ok3jog = 1 or stopit = 1 ends this loop, and DoEvents lets the
        ' reply and the stop button be handled meanwhile.
        Do Until ok3jog = 1
            Application.DoEvents()
            If stopit = 1 Then
                stopped = True
                Exit Do
            End If
        Loop
        ' The position moves only for a completed, non-homing move with its counter box ticked; a
        ' forward move inside a script (G5inscript) leaves it alone.
        If Not stopped And homeoption = 0 And (forward = 0 Or G5inscript = 0) Then
            ' A back move subtracts the travel: 05.0000 with travel 2 becomes 03.0000, kept in the
            ' two-digit, four-decimal format.
            Dim sign = If(forward = 1, 1, -1)
            If whattab = 2 Then
                If CheckBox4.Checked Then ADGpos.Text = Format(Val(ADGpos.Text) + sign * Val(ADAxisThreeTRAVEL.Text), "00.0000")
            ElseIf CheckBox3.Checked Then
                GPOS.Text = Format(Val(GPOS.Text) + sign * Val(AxisThreeTRAVEL.Text), "00.0000")
            End If
        End If
        ' Eight bytes (2 to 9) are copied back after a back move and seven (2 to 8) after a
        ' forward move, matching what each direction wrote.
        Array.Copy(saved, 0, BufferOut, 2, If(forward = 0, 8, 7))
    End Sub

    ''' <summary>
    ''' Makes the offset box editable and stays inside this click handler, pumping events, until
    ''' editinginrpogress is set back to 0. Meanwhile the editing notice shows and Button21 is off.
    ''' The offset is not saved to the registry here.
    ''' </summary>
    Private Sub AxisThreeOFFSET_click(sender As Object, e As EventArgs) Handles AxisThreeOFFSET.Click
        AxisThreeOFFSET.ReadOnly = False
        editinginrpogress = 1
        editing.Visible = True
        Button21.Enabled = False

        Do
            If editinginrpogress = 0 Then
                Exit Do
            End If
            Application.DoEvents()

        Loop


        editing.Visible = False
        AxisThreeOFFSET.ReadOnly = True
        Button21.Enabled = True
    End Sub

    ''' <summary>
    ''' Same edit wait as the offset box, but once editing ends, the travel is stored in the
    ''' registry as a number.
    ''' </summary>
    Private Sub AxisThreeTRAVEL_click(sender As Object, e As EventArgs) Handles AxisThreeTRAVEL.Click
        AxisThreeTRAVEL.ReadOnly = False
        editinginrpogress = 1
        editing.Visible = True
        Button21.Enabled = False

        Do

            If editinginrpogress = 0 Then
                Exit Do
            End If
            Application.DoEvents()

        Loop


        editing.Visible = False
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "AxisThreeTRAVEL", Val(AxisThreeTRAVEL.Text))
        AxisThreeTRAVEL.ReadOnly = True
        Button21.Enabled = True
    End Sub

    ''' <summary>
    ''' After the edit, the script-tab offset is capped at 55. There is no lower limit here, but
    ''' ADHomeAxisthree turns an empty box into 10.
    ''' </summary>
    Private Sub ADAxisThreeOFFSET_Click(sender As Object, e As EventArgs) Handles ADAxisThreeOFFSET.Click
        editthebox(ADAxisThreeOFFSET, editing2, ADButton18)
        If Val(ADAxisThreeOFFSET.Text) > 55 Then
            ADAxisThreeOFFSET.Text = 55
        End If
    End Sub

    Private Sub ADAxisThreeTRAVEL_Click(sender As Object, e As EventArgs) Handles ADAxisThreeTRAVEL.Click
        editthebox(ADAxisThreeTRAVEL, editing2, ADButton18)
        ' Saved when the edit finishes, as a number; Form1_Load reads it back.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "ADAxisThreeTRAVEL", Val(ADAxisThreeTRAVEL.Text))
    End Sub

    ''' <summary>
    ''' Swaps the standard-commands panel for the script-info panel and hides Panel2.
    ''' </summary>
    Private Sub Button62_Click(sender As Object, e As EventArgs) Handles Button62.Click

        standcoms.Visible = False
        standcoms.SendToBack()
        Scriptinfo.Visible = True
        Scriptinfo.BringToFront()

        Panel2.Visible = False
        Panel2.SendToBack()
    End Sub

    ''' <summary>
    ''' Opens the extra script commands with Panel2 in front, moves Label53 to (30, 18), and shows
    ''' the comment and pause-message inputs.
    ''' </summary>
    Private Sub Button72_Click(sender As Object, e As EventArgs) Handles Button72.Click
        Scriptinfo.Visible = False
        Scriptinfo.SendToBack()
        MoreScriptCommands.Visible = True
        MoreScriptCommands.BringToFront()

        Panel2.Visible = True
        Panel2.BringToFront()
        Label53.Visible = True
        Label53.Location = New Point(30, 18)
        Label303.Visible = False
        MoreAddcommand.Visible = True
        AddCommentCheck.Visible = True
        ADcomment.Visible = True
        AddPauseMessageCheck.Visible = True
        ADpauseMessage.Visible = True

    End Sub


End Class
End Namespace
