' Runs the coil winder from the form's fields. It checks the winds count and the USB link, sets
' feeder and bobbin direction bits, and turns wire size, step size and winds into guide and bobbin
' pulse counts. It then calls calcit and sendit and spins on Application.DoEvents until stopit or
' commanddone is set elsewhere. startcoilwinding sends the whole coil as one command, while
' windsinglelayers sends one layer per command, can pause after each layer, and then sends a
' leftover partial layer. The click handlers wait in a DoEvents loop until editinginrpogress is
' cleared, then recompute wire and layer figures through calcbobbinwire.
Imports System.Globalization

Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Winds the whole coil in a single command, with pulse counts covering every wind at once,
    ''' then restores the controls at theend.
    ''' </summary>
    Private Sub startcoilwinding()

        fullrev = 1


        whattab = 1
        ' Truncates the speed to a whole number, so "12.7" becomes "12".
        SpeedGB.Text = Int(Val(SpeedGB.Text))
        manualmode = 0

        counterGB = 0

        ' stopit is cleared so a stop left over from a previous run does not end this one at once;
        ' itisrunning marks the run as active until cleanup.
        stopit = 0
        itisrunning = 1

        countercalc = 0

        ' The wait loop below ends when commanddone becomes 1, so it must be cleared before
        ' sending or the wait would end immediately.
        commanddone = 0
        Dim pc As Object = 0
        replytype = 1

        ' Empty or non-numeric text gives Val 0 and is rejected here. The field is reset to 1 and
        ' control jumps to the cleanup at theend.
        If Val(GBTotalWinds.Text) < 1 Then
            MessageBox.Show("Total Windings must be 1 or greater", "CNC Design Coil Winder Arm Controller Software")
            GBTotalWinds.Text = "1"
            GoTo theend
        End If

        ' The text "Un-Plugged" in TextBox40 is taken to mean no USB connection.
        If TextBox40.Text = "Un-Plugged" Then
            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software")
            GoTo theend
        Else

        End If

        Button21.BackColor = Color.White
        Button12.Enabled = True
        Button24.Enabled = False
        Button25.Enabled = False
        Button21.Enabled = False
        LoadSaveBobbin.Enabled = False

        homeit.Enabled = False
        OffsetMM.Enabled = False
        readone = 0
        Button4.Enabled = False
        Button6.Enabled = False
        GroupBox3.Enabled = False


        ' When bobbininscriptrunning is set, the feed position continues from ADFpos instead of
        ' restarting at zero, and GPOS is left as it is.
        If bobbininscriptrunning = 0 Then
            Fpos.Text = "000.0000000"
            GPOS.Text = "00.0000"
        Else
            Fpos.Text = ADFpos.Text
        End If


        ' With tplmode 1 the completed-winds display is kept as it is.
        If tplmode = 1 Then

        Else
            If bobbininscriptrunning = 0 Then
                GBwindscomplete.Text = "00000.00"
            Else
                GBwindscomplete.Text = ADwindingsscript.Text
            End If

        End If

        ' bit0value is 1 when WireRight and ReverseFeeder are both checked or both unchecked, so
        ' ReverseFeeder inverts only the bit. dirstatvalue follows WireRight alone.
        If WireRight.Checked = True Then

            If ReverseFeeder.Checked = True Then
                bit0value = 1

                dirstatvalue = "Right"
            Else

                bit0value = 0

                dirstatvalue = "Right"
            End If
        Else
            If ReverseFeeder.Checked = True Then
                bit0value = 0

                dirstatvalue = "Left"
            Else

                bit0value = 1

                dirstatvalue = "Left"
            End If
        End If


        ' bit1value is 1 exactly when DIRCW and Reversebobbin differ, so Reversebobbin inverts the
        ' bobbin direction bit.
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
        ' Bits 2 to 7 take fixed values here, with only bits 5 and 6 set.
        bit2value = 0

        bit3value = 0

        bit4value = 0

        bit5value = 1

        bit6value = 1

        bit7value = 0


        ' Guide steps per wind are the wire size divided by mm per step, e.g. 0.5 / 0.01 = 50.
        tempwirecalc = Val(calculatedwiresize.Text)
        xpulses.Text = tempwirecalc / Val(stepmm.Text)


        ' Both counts are scaled to the full coil. With 50 guide steps per wind, 200 winds and 200
        ' steps per revolution, this gives xpulses 10000 and ypulses 40000. The xpulses test
        ' compares text with a number by implicit conversion.
        If Val(GBTotalWinds.Text) > 0 Then
            If xpulses.Text > 0 Then
                xpulses.Text = xpulses.Text * Val(GBTotalWinds.Text)
            End If
            ypulses.Text = Val(GBTotalWinds.Text) * Val(stepsrev.Text)

        Else
            ypulses.Text = "0"
        End If



        '100% pulses

        countercalc = Val(GBTotalWinds.Text)

        ' The sent base speed is the speed field times speedmultiplier.
        basespeed.Text = Val(SpeedGB.Text) * Val(speedmultiplier.Text)

        fullrev = 1
        ' When checked, waits CommandPause before the command is sent.
        If CheckPauseCommand.Checked = True Then
            Dim pausesave As Integer = Val(CommandPause.Text)

            Delay(pausesave)

        End If
        ' calcit is called only after the bits, pulse counts and speeds above are all set, and
        ' sendit follows it.
        calcit()


        Application.DoEvents()


        sendit()

        tempyspeed = Val(Y_speed.Text)
        ' DoEvents keeps the form's handlers running so that stopit or commanddone can change
        ' while this waits. Both exits lead to the cleanup.
        Do
            Application.DoEvents()


            If stopit = 1 Then
                Exit Do

            End If

            ' Once counterGB reaches the winds per layer, bit0value flips and counterGB restarts.
            ' The direction names keep the same bit mapping chosen at the start for each
            ' ReverseFeeder setting. counterGB is not incremented in this file.
            If ReverseFeeder.Checked = False Then
                If counterGB >= Val(windsperlayerori.Text) And bit0value = 1 Then

                    counterGB = 0
                    bit0value = 0
                    dirstatvalue = "Right"
                ElseIf counterGB >= Val(windsperlayerori.Text) And bit0value = 0 Then

                    counterGB = 0
                    bit0value = 1
                    dirstatvalue = "Left"
                End If
            Else

                If counterGB >= Val(windsperlayerori.Text) And bit0value = 0 Then

                    counterGB = 0
                    bit0value = 1
                    dirstatvalue = "Right"
                ElseIf counterGB >= Val(windsperlayerori.Text) And bit0value = 1 Then

                    counterGB = 0
                    bit0value = 0
                    dirstatvalue = "Left"
                End If

            End If

            If commanddone = 1 Then
                Exit Do
            End If

        Loop


' Reached after success, a rejected input or a stop. Return to zero runs only when the run was not
' stopped, after a 500 ms delay.
theend:
        If stopit = 0 Then
            If returntozero.Checked = True Then
                Delay(500)
                jumptozero()

            End If
        End If
        ' Clears the running flag and re-enables the controls. homeit and OffsetMM come back only
        ' when limitinstalled is checked.
        itisrunning = 0

        GBRPM.Text = "0000"

        Button21.BackColor = Color.LawnGreen
        Button12.Enabled = False
        Button19.Enabled = False

        Button24.Enabled = True
        Button25.Enabled = True

        LoadSaveBobbin.Enabled = True
        Button4.Enabled = True
        Button6.Enabled = True
        GroupBox3.Enabled = True
        If limitinstalled.Checked = True Then
            homeit.Enabled = True
            OffsetMM.Enabled = True
        End If


    End Sub
    ''' <summary>
    ''' Winds one layer per command, capped at windsperlayerori winds, and flips the feeder
    ''' direction between layers. After the last full layer it sends the leftover winds as one more
    ''' command.
    ''' </summary>
    Private Sub windsinglelayers()

        whattab = 1
        fullrev = 1

        ' A value of 1 marks a single-command pass, either a coil under one layer or the leftover
        ' pass. That pass ends at theend on completion and skips the layer pause.
        Dim pause1inloop As Object = 0

        SpeedGB.Text = Int(Val(SpeedGB.Text))
        manualmode = 0

        counterGB = 0

        stopit = 0
        itisrunning = 1

        countercalc = 0
        pausetype = 0

        Dim pc As Object = 0
        replytype = 1


        If TextBox40.Text = "Un-Plugged" Then
            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software")
            GoTo theend
        Else

        End If

        Dim pc1 As Object
        Dim pc2 As Object
        ' pc1 is the full layers times the winds per layer, and pc2 is what is left. For 250 winds
        ' at 40 per layer, calctotllayers 6.25 gives pc1 240 and pc2 10. Under one layer, all
        ' winds go in a single pass.
        If Int(Val(calctotllayers.Text)) < 1 Then
            pc1 = 1
            pc2 = Val(GBTotalWinds.Text)
            pause1inloop = 1
        Else
            pc1 = Int(Val(calctotllayers.Text)) * Val(windsperlayerori.Text)
            pc2 = Val(GBTotalWinds.Text) - pc1
        End If
        Dim pc3 As Object
        pc3 = pc2

        Button21.BackColor = Color.White
        Button12.Enabled = True
        Button24.Enabled = False
        Button25.Enabled = False
        Button21.Enabled = False
        LoadSaveBobbin.Enabled = False

        homeit.Enabled = False
        OffsetMM.Enabled = False
        readone = 0
        Button4.Enabled = False
        Button6.Enabled = False
        GroupBox3.Enabled = False


        ' Unlike startcoilwinding, the feed position is always zeroed here and GPOS is not
        ' touched.
        Fpos.Text = "000.0000000"

        If tplmode = 1 Then

        Else
            GBwindscomplete.Text = "000.0000"

        End If

        If WireRight.Checked = True Then

            If ReverseFeeder.Checked = True Then
                bit0value = 1

                dirstatvalue = "Right"
            Else

                bit0value = 0

                dirstatvalue = "Right"
            End If
        Else
            If ReverseFeeder.Checked = True Then
                bit0value = 0

                dirstatvalue = "Left"
            Else

                bit0value = 1

                dirstatvalue = "Left"
            End If
        End If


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
        ' curr keeps the bobbin direction bit so it can be restored before every command,
        ' including the leftover pass.
        Dim curr As Object
        curr = bit1value
' Re-entered after each layer to rebuild the per-layer pulse counts.
BACKOUTTA1:
        'zero out the pulses so they don't stack
        bit2value = 0

        bit3value = 0

        bit4value = 0

        bit5value = 1

        bit6value = 1

        bit7value = 0


        tempwirecalc = Val(calculatedwiresize.Text)
        ' Formatting with "00000" rounds guide steps per wind to a whole number, so 0.5 / 0.0123 =
        ' 40.65 becomes 41 before scaling.
        xpulses.Text = Format(tempwirecalc / Val(stepmm.Text), "00000")

        If Val(GBTotalWinds.Text) > 0 Then
            If xpulses.Text > 0 Then
                ' Each command covers the smaller of the total winds and the winds per layer. For
                ' 250 winds at 40 per layer with 41 steps per wind, xpulses is 1640 and ypulses is
                ' 40 times stepsrev.
                If Val(GBTotalWinds.Text) < Val(windsperlayerori.Text) Then
                    xpulses.Text = xpulses.Text * Val(GBTotalWinds.Text)
                Else
                    xpulses.Text = xpulses.Text * Val(windsperlayerori.Text)
                End If

            End If
            If Val(GBTotalWinds.Text) < Val(windsperlayerori.Text) Then
                ypulses.Text = Val(GBTotalWinds.Text) * Val(stepsrev.Text)
            Else
                ypulses.Text = Val(windsperlayerori.Text) * Val(stepsrev.Text)
            End If

        Else
            ypulses.Text = "0"
        End If



        '100% pulses

        countercalc = Val(windsperlayerori.Text)

        basespeed.Text = Val(SpeedGB.Text) * Val(speedmultiplier.Text)

' The leftover pass jumps here with its pulse counts already set, skipping the per-layer
' recalculation.
SKIPCURR:

        ' rampmanual becomes 1 only when windings are already done and msover is checked. It is
        ' reset only when none are done, so the first layer sends 0.
        If Val(GBwindscomplete.Text) > 0 Then
            If msover.Checked = True Then
                rampmanual = 1
            End If
        Else
            rampmanual = 0
        End If

        If CheckPauseCommand.Checked = True Then
            Dim pausesave As Integer = Val(CommandPause.Text)

            Delay(pausesave)

        End If
        bit1value = curr
        calcit()


        Application.DoEvents()


        sendit()
        PictureBox12.Visible = True

        tempyspeed = Val(Y_speed.Text)
        Do
            Application.DoEvents()


            If stopit = 1 Then
                GoTo skipend

            End If

            If commanddone = 1 Then

                ' At a calculated speed under 100, waits 100 ms after completion.
                If Val(calculatedspeed.Text) < 100 Then

                    Delay(100)
                End If


                ' The layer pause enables jog and motor controls, calls pausethething2, and then
                ' waits while pauseit stays 1. A stop during the pause jumps to skipend, which
                ' bypasses return to zero.
                If pauseatendofeachlayer.Checked = True And pause1inloop = 0 Then
                    layerpausecheck = 1
                    reversebobbinjog.Enabled = True
                    forwardbobbinjog.Enabled = True
                    Button24.Enabled = True
                    Button25.Enabled = True

                    DisengageMotors.Enabled = True
                    pausethething2()
                    Button19.Enabled = True
                    autolayerpause = 1
                    Do
                        Application.DoEvents()
                        If pauseit <> 1 Then
                            Exit Do
                        End If
                        Application.DoEvents()


                        Button19.Enabled = True


                    Loop
                    Button19.Enabled = False
                    layerpausecheck = 0
                    If stopit = 1 Then
                        GoTo skipend
                    End If

                End If
                If pause1inloop = 1 Then
                    GoTo theend

                End If

                ' pc counts finished layers, and the loop exits for the leftover pass when pc
                ' equals the whole-layer count. With 6.25 layers this happens after the sixth
                ' layer. Otherwise bit0value flips and the next layer starts at BACKOUTTA1.
                pc = pc + 1
                If pc = Int(Val(calctotllayers.Text)) Then
                    Exit Do
                End If
                If ReverseFeeder.Checked = False Then
                    If bit0value = 1 Then

                        counterGB = 0
                        bit0value = 0
                        dirstatvalue = "Right"
                        GoTo BACKOUTTA1

                    ElseIf bit0value = 0 Then

                        counterGB = 0
                        bit0value = 1
                        dirstatvalue = "Left"
                    End If
                Else
                    If bit0value = 0 Then

                        counterGB = 0
                        bit0value = 1
                        dirstatvalue = "Right"
                        GoTo BACKOUTTA1

                    ElseIf bit0value = 1 Then

                        counterGB = 0
                        bit0value = 0
                        dirstatvalue = "Left"
                    End If

                End If


                GoTo BACKOUTTA1

            End If
            ' While a layer is still winding, the jog and motor controls are disabled again each
            ' pass, undoing any enabling done by a layer pause.
            Application.DoEvents()
            reversebobbinjog.Enabled = False
            forwardbobbinjog.Enabled = False
            Button24.Enabled = False
            Button25.Enabled = False

            DisengageMotors.Enabled = False

        Loop

        ' Leftover pass: the feeder reverses and the pulse counts are set for pc2 winds, e.g. 10
        ' winds at 41 steps gives xpulses 410. pc2 is then zeroed so this block runs once, and
        ' pause1inloop makes its completion go to theend.
        If pc2 > 0 Then
            pause1inloop = 1
            If ReverseFeeder.Checked = False Then
                If bit0value = 1 Then

                    counterGB = 0
                    bit0value = 0
                    dirstatvalue = "Right"


                ElseIf bit0value = 0 Then

                    counterGB = 0
                    bit0value = 1
                    dirstatvalue = "Left"

                End If
            Else

                If bit0value = 0 Then

                    counterGB = 0
                    bit0value = 1
                    dirstatvalue = "Right"


                ElseIf bit0value = 1 Then

                    counterGB = 0
                    bit0value = 0
                    dirstatvalue = "Left"

                End If
            End If

            xpulses.Text = Format(tempwirecalc / Val(stepmm.Text), "00000")

            xpulses.Text = xpulses.Text * pc2

            ypulses.Text = pc2 * Val(stepsrev.Text)

            pc2 = 0

            GoTo SKIPCURR

        End If


        pausetype = 0

theend:

        If stopit = 0 Then

            If returntozero.Checked = True Then
                jumptozero()


            End If
        End If
' A stop lands here, past the return to zero. The layer-pause and ramp flags are cleared together
' with the running flag.
skipend:
        autolayerpause = 0
        rampmanual = 0
        itisrunning = 0

        GBRPM.Text = "0000"

        Button21.BackColor = Color.LawnGreen
        Button12.Enabled = False
        Button19.Enabled = False

        Button24.Enabled = True
        Button25.Enabled = True
        Button21.Enabled = True
        LoadSaveBobbin.Enabled = True
        Button4.Enabled = True
        Button6.Enabled = True
        GroupBox3.Enabled = True
        If limitinstalled.Checked = True Then
            homeit.Enabled = True
            OffsetMM.Enabled = True
        End If


    End Sub


    ''' <summary>
    ''' Makes the field editable and blocks in a DoEvents loop until editinginrpogress is cleared
    ''' elsewhere. The start button stays disabled meanwhile, and wire and layer figures are
    ''' recomputed afterwards.
    ''' </summary>
    Private Sub GBTotalWinds_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GBTotalWinds.Click

        GBTotalWinds.ReadOnly = False

        editinginrpogress = 1
        editing.Visible = True
        Button21.Enabled = False
waiter2:
        If editinginrpogress = 0 Then

            GoTo continue1

        End If

        Application.DoEvents()
        GoTo waiter2

continue1:

        editing.Visible = False

        calcbobbinwire()
        calculateitnow1()


        GBTotalWinds.ReadOnly = True
        Button21.Enabled = True


    End Sub
    ''' <summary>
    ''' Warns when the decimal separator is not a dot, because Val reads only a period as the
    ''' decimal point.
    ''' </summary>
    Private Sub calcbobbinwire()
        Dim CS As String = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        If CS = "." Then


        Else
            MessageBox.Show("Please set your Decimal Separator to a DOT and not a Comma This can be set under Control Panel  Region Settings. You may get an error and application will close till this is corrected.", "CNC Design Coil Winder Arm Controller Software")
        End If


        ' Assigning to an Integer rounds to the nearest whole number. With Bwire 0.5 and stepmm
        ' 0.03, 16.67 becomes 17, so the wire size snaps to 0.51, a whole multiple of the step.
        Dim tempvalue As Integer = 0
        ' The calculation is skipped when either value is zero.
        If Val(Bwire.Text) = 0 Or Val(stepmm.Text) = 0 Then
            GoTo skipcalc1

        End If
        tempvalue = Val(Bwire.Text) / Val(stepmm.Text)

        ' When the wire rounds to zero steps, nothing is updated.
        If tempvalue > 0 Then
            calculatedwiresize.Text = (tempvalue * Val(stepmm.Text))


            ' The Integer rounding happens before Int, so a height of 20 over 0.51 gives 39.2 and
            ' 39 winds per layer, while 39.6 would give 40.
            tempvalue = Val(GBBobbinHeight.Text) / Val(calculatedwiresize.Text)
            If tempvalue > 0 Then
                windsperlayerori.Text = Int(tempvalue)


                calculatebobbinwidth.Text = Val(windsperlayerori.Text) * Val(calculatedwiresize.Text)

                ' The layer count may be fractional, e.g. 250 / 39 = 6.41. windsinglelayers uses
                ' its whole part and winds the rest as a leftover pass.
                calctotllayers.Text = Val(GBTotalWinds.Text) / Val(windsperlayerori.Text)

            End If

        End If
skipcalc1:


    End Sub

    ''' <summary>
    ''' Same wait-then-recalculate pattern as the total-winds field.
    ''' </summary>
    Private Sub Bwire_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bwire.Click
        editinginrpogress = 1
        editing.Visible = True
        Bwire.ReadOnly = False
        Button21.Enabled = False
waiter2:
        If editinginrpogress = 0 Then
            GoTo continue1

        End If
        Application.DoEvents()
        GoTo waiter2
continue1:
        editing.Visible = False
        Bwire.ReadOnly = True
        calcbobbinwire()

        calculateitnow1()
        Button21.Enabled = True

    End Sub

    Private Sub converttomm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles converttomm.Click
        ' The AWG gauge in awgin becomes a bare wire diameter in mm: 0.127 mm x 92 ^ ((36 - awg) /
        ' 39). For example, 22 gives 0.6438. The wire size then recalculates as after Bwire_click.
        Bwire.Text = Format(0.127 * 92 ^ ((36 - Val(awgin.Text)) / 39), "0.0000")
        calcbobbinwire()
        calculateitnow1()
    End Sub

    Private Sub windsperlayerori_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles windsperlayerori.TextChanged

    End Sub

    ''' <summary>
    ''' Resets the feed position, completed winds and GPOS displays to zero.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Fpos.Text = "000.0000000"
        GBwindscomplete.Text = "00000.00"
        GPOS.Text = "00.0000"
    End Sub

    ''' <summary>
    ''' Homes the machine through jumptozero. It does so only when connected, when checkhood does
    ''' not set hoodon to "1", and when the firmware is recent enough.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        homeoption = 0

        If TextBox40.Text = "Un-Plugged" Then
            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software")
            GoTo skiphome
        Else

        End If
        checkhood()
        Application.DoEvents()
        If hoodon = "1" Then
            GoTo skiphome
        End If
        ' The firmware version is read from the three characters starting at position 49 of
        ' Label77 and compared numerically with firmwarecheck.
        If Val(Mid(Label77.Text, 49, 3)) < firmwarecheck Then
            MessageBox.Show("Sorry you need to uprade your firmware to use this software. You should be running Ver  " & firmwarecheck, "CNC Design Coil Winder Arm Controller Software")
            GoTo skiphome

        End If
        replytype = 1
        Button21.Enabled = False

        DisengageMotors.Enabled = False

        HomeAxisthree.Enabled = False
        Button22.Enabled = False
        Button23.Enabled = False
        AxisThreeTRAVEL.Enabled = False
        Button12.Enabled = True
        Button12.Focus()
        homeit.Enabled = False
        OffsetMM.Enabled = False
        CheckMoveWireGuide.Enabled = False

        jumptozero()
        Button21.Enabled = True
        Button12.Enabled = False

        DisengageMotors.Enabled = True

' Every path ends here. The third-axis controls come back only when AxisTHREE is checked, and
' homing controls only when limitinstalled is checked.
skiphome:
        If AxisTHREE.Checked = True Then
            HomeAxisthree.Enabled = True
            Button22.Enabled = True
            Button23.Enabled = True
            AxisThreeTRAVEL.Enabled = True
            CheckMoveWireGuide.Enabled = True
        End If
        If limitinstalled.Checked = True Then
            homeit.Enabled = True
            OffsetMM.Enabled = True
        End If


    End Sub

End Class
End Namespace
