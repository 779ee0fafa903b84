' Runs manual jogs and pause/resume for a motor controller reached over USB HID, from buttons on
' the main tab. The feeder jogs (Button25, Button24) and the bobbin jogs each follow the same
' order: check the "Un-Plugged" status and the firmware number in Label77, run the hood check
' unless paused, lock the controls, set the shared bits bit0 to bit7 and the pulse boxes, call
' calcit and sendit, and then spin on Application.DoEvents until okayish or stopit becomes 1.
' Shared fields such as pauseit, jogit, whattab, itisrunning and okayish tie these handlers to the
' running winder. A jog made during a pause sends bit3 as 1 and hands the paused run its direction
' bit back afterwards. Pause/Resume either writes a control byte straight to the device with
' hidWriteEx or, when layerpausecheck is set, only flips pauseit and the button faces.
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports System.Data.SqlClient


Namespace RENLEVIK


Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Forward feeder jog by the distance in TextBox39, with the bobbin held still; bit0 is 1 when
    ''' ReverseFeeder is ticked, the opposite of Button24. Every path, including the unplugged and
    ''' failed-check ones, ends at label 2, which re-enables the controls, and the handler always
    ''' finishes with Button24 and Button25 on and jogit at 0.
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click

        Dim tempspeed

        Dim hoodtemp
        Dim jogsent As Boolean

        ' Nothing is sent while the status box reads "Un-Plugged", and label 2 then puts back none
        ' of the saved values, as this call saved none.
        If TextBox40.Text = "Un-Plugged" Then

            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CyvaLor Coil Winder Arm Controller Software")

        Else

            ' The firmware number is the three characters from position 49 of Label77; Val reads
            ' only leading digits, so text that starts otherwise gives 0 and fails the check.
            If Val(Mid(Label77.Text, 49, 3)) >= firmwarecheck Then

            Else
                MessageBox.Show("Sorry you need to uprade your firmware to use this software. You should be running Ver  " & firmwarecheck, "CyvaLor Coil Winder Arm Controller Software")
                ' Label 2 still runs after this jump. It puts back the saved speed and step values
                ' only once the jog was sent.
                GoTo 2
            End If

            ' The hood check is skipped while paused, so a jog can be made during a pause.
            If pauseit = 1 Then

            Else
                checkhood()
            End If

            Application.DoEvents()

            If hoodon = "1" Then

                GoTo 2

            End If

            ' hoodtemp, tempspeed and tempstep hold calculatedspeed, Pulselay and increments so
            ' label 2 can put them back after calcit and the jog have changed them.
            hoodtemp = Val(calculatedspeed.Text)

            jogit = 1

            replytype = 1

            stopit = 0

            homeoption = 0

            limitsenable = 1

            tempspeed = Val(Pulselay.Text)

            tempstep = Val(increments.Text)

            whattab = 1

            okayish = 0

            Dim tempfeederdir


            ' The current feeder direction is kept so a jog made during a pause can give the
            ' paused run its own direction back.
            tempfeederdir = bit0value

            jogit = 1
            replytype = 1

            okayish = 0

            stopit = 0

            fullrev = 0

            ' Controls that could start another move are switched off for the jog, while Button12
            ' is switched on.
            homeit.Enabled = False
            OffsetMM.Enabled = False


            Button12.Enabled = True

            Button21.Enabled = False

            CheckMoveWireGuide.Enabled = False
            AxisThreeOFFSET.Enabled = False

            Button25.Enabled = False
            Button24.Enabled = False

            reversebobbinjog.Enabled = False
            forwardbobbinjog.Enabled = False

            HomeAxisthree.Enabled = False
            Button22.Enabled = False
            Button23.Enabled = False
            AxisThreeTRAVEL.Enabled = False


            CheckBox3.Enabled = False
            TextBox39.Enabled = False
            bobbinjogrev.Enabled = False
            DisengageMotors.Enabled = False

            itisrunning = 1

            readone = 0

            countup = 0

            replytype = 1

            If ReverseFeeder.Checked = True Then
                bit0value = CInt(1)
            Else
                bit0value = CInt(0)
            End If

            If Reversebobbin.Checked = True Then
                bit1value = CInt(1)
            Else
                bit1value = CInt(0)
            End If

            'wire guide side is always off out
            bit2value = CInt(0)
            ' Bit 3 carries the paused state: a jog during a pause sends 1, unless autolayerpause
            ' is 1, which forces 0. basespeed takes the jog speed from Jogs on every path.
            If pauseit = 1 Then
                bit3value = CInt(1)
                Button19.Enabled = False
                basespeed.Text = Val(Jogs.Text)
            Else
                bit3value = CInt(0)
                basespeed.Text = Val(Jogs.Text)
            End If

            If autolayerpause = 1 Then
                bit3value = CInt(0)
                basespeed.Text = Val(Jogs.Text)
            End If


            ' Feeder jogs send bit5 and bit6 as 1 and bit4 and bit7 as 0; bobbinjog sends all four
            ' as 0.
            bit4value = CInt(0)
            bit5value = CInt(1)
            bit6value = CInt(1)
            bit7value = CInt(0)

            ' ypulses at 0 keeps the bobbin still. xpulses is the distance divided by stepmm,
            ' formatted as a five-digit whole number, so 2.5 with stepmm 0.01 gives "00250".
            ypulses.Text = "0"



            tempwirecalc = Val(TextBox39.Text)

            windings = 0

            xpulses.Text = Format(tempwirecalc / Val(stepmm.Text), "00000")

            tempstep = Val(increments.Text)

            ' calcit runs with increments at 10 and basespeed at the jog speed; basespeed goes
            ' back to 10 right after sendit, and increments is put back at the end.
            increments.Text = 10

            stopit = 0

            okayish = 0

            calcit()

            sendit()
            jogsent = True

            basespeed.Text = 10


            ' The forward jog adds TextBox39 to Fpos as soon as the command is sent, before any
            ' reply; for example, 12.5 plus 2.5 gives "015.0000000". While paused, the readout is
            ' left alone and bit0 goes back to the paused run's direction.
            If pauseit = 0 Then


                If CheckBox3.Checked = True Then

                    Fpos.Text = Format((Val(Fpos.Text) + Val(TextBox39.Text)), "000.0000000")

                End If

            Else
                bit0value = tempfeederdir

            End If


1:          If okayish = 1 Then

            Else
                ' The wait ends only when something that runs during DoEvents sets okayish or
                ' stopit to 1. The form stays responsive, but this handler does not reach label 2
                ' until then.
                Application.DoEvents()
                If stopit = 1 Then

                Else
                    GoTo 1
                End If


            End If

        End If


2:      If pauseit = 1 Then


            ' While paused, only Button19 and Button12 come back, and itisrunning stays 1 so the
            ' paused run still counts as running.
            Button19.Enabled = True
            Button12.Enabled = True
            itisrunning = 1
        Else
            itisrunning = 0

            reversebobbinjog.Enabled = True
            forwardbobbinjog.Enabled = True
            ' homeit and OffsetMM return only when limitinstalled is ticked, and the third-axis
            ' controls only when AxisTHREE is ticked.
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
                CheckMoveWireGuide.Enabled = True

            End If

            Button4.Enabled = True
            Button6.Enabled = True
            GroupBox3.Enabled = True

            CheckBox3.Enabled = True
            TextBox39.Enabled = True
            bobbinjogrev.Enabled = True
            DisengageMotors.Enabled = True


        End If

        ' The saved values go back only when the jog was sent; the early exits leave the boxes as
        ' the operator set them.
        If jogsent Then increments.Text = tempstep

        Button25.Enabled = True
        Button24.Enabled = True
        jogit = 0

        If jogsent Then Pulselay.Text = tempspeed

        If jogsent Then calculatedspeed.Text = hoodtemp

        ' With autolayerpause set, the bobbin jogs and DisengageMotors come back even on the
        ' paused path.
        If autolayerpause = 1 Then
            reversebobbinjog.Enabled = True
            forwardbobbinjog.Enabled = True
            DisengageMotors.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Reverse feeder jog with the same steps as Button25 and bit0 inverted. Here Fpos is reduced
    ''' only after the wait, the paused direction is put back at label 2 instead of before the wait,
    ''' and the firmware check runs after the run flags are set.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click

        Dim tempspeed

        Dim hoodtemp
        Dim jogsent As Boolean

        Dim tempfeederdir


        If TextBox40.Text = "Un-Plugged" Then

            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CyvaLor Coil Winder Arm Controller Software")

        Else

            ' The hood check is skipped while paused, as in Button25.
            If pauseit = 1 Then

            Else
                checkhood()
            End If

            Application.DoEvents()

            If hoodon = "1" Then

                GoTo 2

            End If

            hoodtemp = Val(calculatedspeed.Text)

            jogit = 1

            replytype = 1

            homeoption = 0

            stopit = 0

            tempspeed = Val(Pulselay.Text)

            tempstep = Val(increments.Text)

            okayish = 0

            whattab = 1

            tempfeederdir = bit0value

            jogit = 1
            replytype = 1

            okayish = 0

            stopit = 0

            fullrev = 0

            ' A failed firmware check jumps to label 2 with jogit already 1; jogit is cleared
            ' again at the end of the handler.
            If Val(Mid(Label77.Text, 49, 3)) >= firmwarecheck Then

            Else
                MessageBox.Show("Sorry you need to uprade your firmware to use this software. You should be running Ver  " & firmwarecheck, "CyvaLor Coil Winder Arm Controller Software")
                GoTo 2
            End If

            homeit.Enabled = False
            OffsetMM.Enabled = False
            Button12.Enabled = True

            Button21.Enabled = False

            CheckMoveWireGuide.Enabled = False
            AxisThreeOFFSET.Enabled = False

            Button25.Enabled = False
            Button24.Enabled = False

            reversebobbinjog.Enabled = False
            forwardbobbinjog.Enabled = False

            HomeAxisthree.Enabled = False
            Button22.Enabled = False
            Button23.Enabled = False
            AxisThreeTRAVEL.Enabled = False


            CheckBox3.Enabled = False
            TextBox39.Enabled = False
            bobbinjogrev.Enabled = False
            DisengageMotors.Enabled = False

            itisrunning = 1

            readone = 0

            countup = 0

            replytype = 1

            ' ReverseFeeder gives bit0 = 0 here and 1 in Button25, so the two buttons always drive
            ' the feeder opposite ways.
            If ReverseFeeder.Checked = True Then
                bit0value = CInt(0)
            Else
                bit0value = CInt(1)
            End If

            If Reversebobbin.Checked = True Then
                bit1value = CInt(1)
            Else
                bit1value = CInt(0)
            End If

            'wire guide side is always off out
            bit2value = CInt(0)


            ' Bit 3 follows the same rule as in Button25: 1 during a pause unless autolayerpause
            ' is 1.
            If pauseit = 1 Then
                Button19.Enabled = False
                bit3value = CInt(1)
                basespeed.Text = Val(Jogs.Text)
            Else
                bit3value = CInt(0)
                basespeed.Text = Val(Jogs.Text)
            End If

            If autolayerpause = 1 Then
                bit3value = CInt(0)
                basespeed.Text = Val(Jogs.Text)
            End If

            bit4value = CInt(0)
            bit5value = CInt(1)
            bit6value = CInt(1)
            bit7value = CInt(0)

            ypulses.Text = "0"

            windings = 0


            tempwirecalc = Val(TextBox39.Text)


            xpulses.Text = Format(tempwirecalc / Val(stepmm.Text), "00000")

            tempstep = Val(increments.Text)

            okayish = 0

            increments.Text = 10

            calcit()

            sendit()
            jogsent = True

            basespeed.Text = 10

1:          If okayish = 1 Then

            Else
                Application.DoEvents()
                If stopit = 1 Then

                Else
                    GoTo 1
                End If


            End If

        End If

2:      If pauseit = 1 Then


            ' On the paused path, bit0 goes back to the paused run's direction only if the jog was
            ' sent, because tempfeederdir is empty on the early exits.
            Button19.Enabled = True
            If jogsent Then bit0value = tempfeederdir
            Button12.Enabled = True
            itisrunning = 1
        Else
            ' The reverse readout is subtracted only after the jog was sent and only when not
            ' paused. For example, 15.0 - 2.5 gives "012.5000000".
            If CheckBox3.Checked = True And jogsent Then

                Fpos.Text = Format((Val(Fpos.Text) - Val(TextBox39.Text)), "000.0000000")

            End If

            itisrunning = 0

            ' When autolayerpause is 1, the general controls stay off here. The bobbin jogs and
            ' DisengageMotors come back in the block after, and the feeder jog buttons are turned
            ' on at the end.
            If autolayerpause = 0 Then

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

                Button4.Enabled = True
                Button6.Enabled = True
                GroupBox3.Enabled = True

                itisrunning = 0

                If AxisTHREE.Checked = True Then

                    HomeAxisthree.Enabled = True
                    Button22.Enabled = True
                    Button23.Enabled = True
                    AxisThreeTRAVEL.Enabled = True
                    AxisThreeOFFSET.Enabled = True
                    CheckMoveWireGuide.Enabled = True

                End If
            End If
            CheckBox3.Enabled = True
            TextBox39.Enabled = True
            bobbinjogrev.Enabled = True
            DisengageMotors.Enabled = True


        End If

        If jogsent Then increments.Text = tempstep

        Button25.Enabled = True
        Button24.Enabled = True

        If autolayerpause = 1 Then
            reversebobbinjog.Enabled = True
            forwardbobbinjog.Enabled = True
            DisengageMotors.Enabled = True

        End If


        ' itisrunning ends at 0 on every path here, the paused one included.
        itisrunning = 0
        jogit = 0

        If jogsent Then Pulselay.Text = tempspeed

        If jogsent Then calculatedspeed.Text = hoodtemp

    End Sub

    ''' <summary>
    ''' Main-tab bobbin jogs: turn the bobbin by the revolutions in bobbinjogrev, as ADBobbinjogF
    ''' and ADBobbinjogR do on the script tab, locking the main-tab controls as Button25 does.
    ''' </summary>
    Private Sub forwardbobbinjog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles forwardbobbinjog.Click
        bobbinjog(1)
    End Sub

    Private Sub reversebobbinjog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reversebobbinjog.Click
        bobbinjog(0)
    End Sub

    ''' <summary>
    ''' forward is 1 or 0. It serves both as the bobbin direction bit and as the sign of the change
    ''' to the winds counter. The handler returns with the controls untouched when the winder is
    ''' unplugged, the firmware is too old or the hood is on; otherwise it locks the controls,
    ''' sends, waits and unlocks them.
    ''' </summary>
    Private Sub bobbinjog(ByVal forward As Integer)
        ' templocation keeps the bobbin direction bit so a paused run gets it back after the jog.
        Dim templocation = bit1value
        If TextBox40.Text = "Un-Plugged" Then
            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CyvaLor Coil Winder Arm Controller Software")
            Exit Sub
        End If
        If Val(Mid(Label77.Text, 49, 3)) < firmwarecheck Then
            MessageBox.Show("Sorry you need to uprade your firmware to use this software. You should be running Ver  " & firmwarecheck, "CyvaLor Coil Winder Arm Controller Software")
            Exit Sub
        End If
        ' A jog made while paused skips the hood check, as the feeder jogs do.
        If pauseit = 0 Then checkhood()
        Application.DoEvents()
        If hoodon = "1" Then Exit Sub

        jogit = 1
        replytype = 1
        okayish = 0
        stopit = 0
        fullrev = 0
        homeoption = 0
        ' whattab 7 keeps OnRead from counting the jog as winding progress and pins TabPage1.
        whattab = 7
        itisrunning = 1
        homeit.Enabled = False
        OffsetMM.Enabled = False
        Button12.Enabled = True
        Button21.Enabled = False
        Button25.Enabled = False
        Button24.Enabled = False
        reversebobbinjog.Enabled = False
        forwardbobbinjog.Enabled = False
        CheckBox3.Enabled = False
        TextBox39.Enabled = False
        bobbinjogrev.Enabled = False
        DisengageMotors.Enabled = False

        ' bit0 follows ReverseFeeder as in Button24, though xpulses is sent as 0 below.
        If ReverseFeeder.Checked = True Then
            bit0value = 0
        Else
            bit0value = 1
        End If
        ' Forward sends bit1 = 1 and back sends 0; a ticked Reversebobbin swaps them.
        If Reversebobbin.Checked = True Then
            bit1value = 1 - forward
        Else
            bit1value = forward
        End If
        bit2value = 0
        ' Bit 3 is 1 only for a jog made during a pause while autolayerpause is 0.
        If pauseit = 1 And autolayerpause = 0 Then
            Button19.Enabled = False
            bit3value = 1
        Else
            bit3value = 0
        End If
        bit4value = 0
        bit5value = 0
        bit6value = 0
        bit7value = 0
        ' Pulses are revolutions times steps per revolution; the feeder stays still.
        ypulses.Text = Val(bobbinjogrev.Text) * Val(stepsrev.Text)
        windings = Val(bobbinjogrev.Text)
        xpulses.Text = 0
        ' The jog runs with increments of 20 at the bobbin jog speed; both are put back after.
        tempstep = Val(increments.Text)
        increments.Text = "20"
        basespeed.Text = Val(BobJogSpeed.Text) * Val(speedmultiplier.Text)
        calcit()
        sendit()
        basespeed.Text = 10
        ' This is the same reply wait as the feeder jogs use, written as a loop that ends on
        ' okayish or stopit.
        Do Until okayish = 1 Or stopit = 1
            Application.DoEvents()
        Loop
        increments.Text = tempstep

        If pauseit = 1 Then
            ' The paused run keeps its direction and its Pause/Resume and Stop buttons.
            bit1value = templocation
            Button19.Enabled = True
            Button12.Enabled = True
        Else
            ' A finished jog adds to or takes from the winds counter when CheckBox3 is ticked.
            If okayish = 1 And CheckBox3.Checked = True Then
                GBwindscomplete.Text = Format(Val(GBwindscomplete.Text) + (2 * forward - 1) * Val(bobbinjogrev.Text), "00000.00")
            End If
            itisrunning = 0
            Button12.Enabled = False
            Button21.Enabled = True
            Button24.Enabled = True
            Button25.Enabled = True
            If limitinstalled.Checked = True Then
                homeit.Enabled = True
                OffsetMM.Enabled = True
            End If
        End If
        reversebobbinjog.Enabled = True
        forwardbobbinjog.Enabled = True
        CheckBox3.Enabled = True
        TextBox39.Enabled = True
        bobbinjogrev.Enabled = True
        DisengageMotors.Enabled = True
        ' whattab returns to 1 once the jog is over.
        whattab = 1
        jogit = 0
    End Sub

    ''' <summary>
    ''' Pause/Resume button. After the USB and firmware checks, layerpausecheck 0 uses
    ''' pausethething, which writes the pause bit to the device and waits for a reply; any other
    ''' value uses pausethething2, which changes only pauseit and the button faces. homeoption is
    ''' cleared even when a check fails.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click


        homeoption = 0

        If TextBox40.Text = "Un-Plugged" Then

            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CyvaLor Coil Winder Arm Controller Software")

            Return

        Else

            If Val(Mid(Label77.Text, 49, 3)) >= firmwarecheck Then

            Else
                MessageBox.Show("Sorry you need to uprade your firmware to use this software. You should be running Ver  " & firmwarecheck, "CyvaLor Coil Winder Arm Controller Software")
                Exit Sub
            End If
        End If

        If layerpausecheck = 0 Then
            pausethething()
        Else
            pausethething2()
        End If

    End Sub

    ''' <summary>
    ''' Toggles the pause. Pausing sets bit3, writes the control byte over HID and waits for a reply
    ''' before offering Resume. Resuming clears bit3, writes again without waiting and puts the
    ''' saved winds and position back. whattab 1 drives the main-tab buttons and any other value
    ''' drives the AD buttons; Timer4 stops here and restarts at label 2 on every path.
    ''' </summary>
    Private Sub pausethething()

        okayish = 0

        jogit = 0

        If pauseit = 0 Then

            pauseit = 1


            ' hood is kept in tempyspeed while paused and restored on resume.
            tempyspeed = hood

            If whattab = 1 Then
                Button19.Enabled = False
                Button19.BackColor = Color.LightGray
            Else
                ADButton19.Enabled = False
                ADButton19.BackColor = Color.LightGray
            End If
            Timer4.Stop()
            bit3value = CInt(1)
            ' Bytes 2 to 5 are zeroed, byte 0 is 0, and byte 1 carries the eight bits.
            BufferOut(2) = 0
            BufferOut(3) = 0
            BufferOut(4) = 0
            BufferOut(5) = 0
            ' The bits are joined from bit7 down to bit0. For example, bits 6, 5, 3 and 0 set give
            ' "01101001" in datacalc, and the same string goes to BinToDec for databits.
            datacalc.Text = bit7value & bit6value & bit5value & bit4value & bit3value & bit2value & bit1value & bit0value
            databits = BinToDec(Val(bit7value) & Val(bit6value) & Val(bit5value) & Val(bit4value) & Val(bit3value) & Val(bit2value) & Val(bit1value) & Val(bit0value))
            TextBox1.Text = databits
            BufferOut(0) = 0
            BufferOut(1) = databits
            okayish = 0
            HIDDLLInterface.hidWriteEx(VendorID, ProductID, BufferOut(0))
            Timer1.Start()
1:
            ' Timer1 runs during the wait, and okayish stops it. If stopit becomes 1, GoTo 2 skips
            ' the button and RPM updates below, so only Timer4 is restarted.
            If okayish = 1 Then
                Timer1.Stop()
            Else


                Application.DoEvents()
                If stopit = 1 Then
                    GoTo 2
                End If

                Application.DoEvents()
                GoTo 1

            End If

            ' Once the device answers, Pause becomes a green Resume button, and the feeder jog
            ' buttons return so the operator can jog while paused.
            If whattab = 1 Then
                Button19.Enabled = True
                Button24.Enabled = True
                Button25.Enabled = True
                Button19.Text = "Resume"
                Button19.BackColor = Color.LawnGreen
            Else
                ADButton19.Enabled = True
                ADButton19.Text = "Resume"
                ADButton19.BackColor = Color.LawnGreen
                ADButton24.Enabled = True
                ADButton25.Enabled = True
            End If

            GBRPM.Text = "0000"
            ADRPMBOX.Text = "0000"

        Else

            pauseit = 0
            itisrunning = 1
            okayish = 0

            ' Resume restores hood and clears bit3; the rebuilt byte still keeps the other seven
            ' bits as they stand.
            hood = tempyspeed
            bit3value = CInt(0)

            BufferOut(2) = 0
            BufferOut(3) = 0
            BufferOut(4) = 0
            BufferOut(5) = 0
            datacalc.Text = bit7value & bit6value & bit5value & bit4value & bit3value & bit2value & bit1value & bit0value
            databits = BinToDec(Val(bit7value) & Val(bit6value) & Val(bit5value) & Val(bit4value) & Val(bit3value) & Val(bit2value) & Val(bit1value) & Val(bit0value))
            TextBox1.Text = databits
            BufferOut(0) = 0
            BufferOut(1) = databits

            ' On resume, the byte is written without waiting for a reply.
            HIDDLLInterface.hidWriteEx(VendorID, ProductID, BufferOut(0))

            If whattab = 1 Then

                Button12.Enabled = True
                Button24.Enabled = False
                Button25.Enabled = False
                Button19.Enabled = False
                ' tempwindpause and temppospause are copied back into the winds counter and the
                ' position box, replacing whatever they show now.
                GBwindscomplete.Text = tempwindpause
                Fpos.Text = temppospause

                Button19.Text = "Pause"
                Button19.BackColor = Color.DeepSkyBlue
                Button19.Enabled = False
                pauseit = 0


            Else

                ' The AD-tab resume sets fullrev to 1 and restores its own script counters.
                fullrev = 1
                ADwindingsscript.Text = tempwindpause
                ADFpos.Text = temppospause
                ADButton12.Enabled = True
                ADButton24.Enabled = False
                ADButton25.Enabled = False
                ADButton19.Enabled = False
                pauseit = 0
                ADButton19.Text = "Pause"
                ADButton19.BackColor = Color.DeepSkyBlue
            End If

        End If
2:      Timer4.Start()
    End Sub

    ''' <summary>
    ''' Changes pauseit and the button faces for tabs 1, 2 and 4 without writing to the device or
    ''' touching bit3 or the timers. Resuming sets itisrunning to 1 and clears jogit; on tabs 1 and
    ''' 2 it also locks the jog buttons and Pause and switches on the Stop button. Any other whattab
    ''' changes only pauseit and the RPM boxes.
    ''' </summary>
    Private Sub pausethething2()

        If pauseit = 0 Then

            pauseit = 1

            If whattab = 1 Then

                Button19.Text = "Resume"
                Button19.BackColor = Color.LawnGreen

            End If
            If whattab = 2 Then

                ADButton19.Text = "Resume"
                ADButton19.BackColor = Color.LawnGreen

            End If


            If whattab = 4 Then

                SinmButton15.BackColor = Color.LawnGreen
                SinmButton15.Text = "Resume"

            End If


            ' The RPM readouts are zeroed whichever tab is active.
            GBRPM.Text = "0000"
            ADRPMBOX.Text = "0000"

        Else

            pauseit = 0
            itisrunning = 1

            jogit = 0

            If whattab = 1 Then
                Button12.Enabled = True
                Button24.Enabled = False
                Button25.Enabled = False
                Button19.Enabled = False
                Button19.Text = "Pause"
                Button19.BackColor = Color.DeepSkyBlue
            End If


            If whattab = 2 Then

                ADButton12.Enabled = True
                ADButton24.Enabled = False
                ADButton25.Enabled = False
                ADButton19.Enabled = False
                pauseit = 0
                ADButton19.Text = "Pause"
                ADButton19.BackColor = Color.DeepSkyBlue
            End If

            If whattab = 4 Then

                SinmButton15.BackColor = Color.DeepSkyBlue
                SinmButton15.Text = "Pause"

            End If


        End If
    End Sub

    ''' <summary>
    ''' Sends a move of zero pulses with bits 2 to 7 and controlbits cleared, keeping only the two
    ''' direction bits taken from the checkboxes as Button25 takes them. stopit is cleared first.
    ''' Unlike the jog handlers, it does not wait for a reply or change any control.
    ''' </summary>
    Private Sub turnbufferoff()

        xpulses.Text = 0
        ypulses.Text = 0
        stopit = 0

        If ReverseFeeder.Checked = True Then
            bit0value = CInt(1)
        Else
            bit0value = CInt(0)
        End If

        If Reversebobbin.Checked = True Then
            bit1value = CInt(1)
        Else
            bit1value = CInt(0)
        End If

        bit2value = CInt(0)
        bit3value = CInt(0)
        bit4value = CInt(0)
        bit5value = CInt(0)
        bit6value = CInt(0)
        bit7value = CInt(0)

        controlbits = 0

        calcit()
        sendit()

    End Sub

End Class


End Namespace
