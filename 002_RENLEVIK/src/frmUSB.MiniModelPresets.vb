' Holds frmUSB's feeder homing routine, a serial poll timer that takes script lines and command
' words from the controller, handlers that keep derived step and speed fields matched to the
' steps-per-rev and ball-screw fields, and presets for two mini winder models. Seekitnow drives
' moves through shared form state (bit flags, xpulses, increments, homeoption) and calcit/sendit.
' It then waits on replyback and commanddone, which change while Application.DoEvents lets Timer2
' and other handlers run. The presets set text fields whose TextChanged handlers recompute stepmm
' and the speed multipliers, then recompute the jog and seek rates themselves and save choices in
' the current user's registry.
Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Untyped travel value shared by both phases of Seekitnow: 80000 for the seek toward the
    ''' switch, then the offset of the active tab. It is divided by stepmm to get the pulse count
    ''' placed in xpulses.
    ''' </summary>
    Dim tempwirecalc

    ''' <summary>
    ''' Homes the feeder in two moves: a long seek toward the switch until the controller replies
    ''' "LH", then a short move the other way by the tab's offset. The user's increments are saved
    ''' first and restored at startingover on every exit path, because both moves overwrite them
    ''' with 20.
    ''' </summary>
    Private Sub Seekitnow()
        okayish = 0
        buffermode = 0
        itisrunning = 1
        'save the current quantity of increments
        tempstep = Val(increments.Text)
        adtempstep = Val(ADincrements.Text)
        homeoption = 1


        ' The seek's direction bit is the inverse of the one set for the offset move below, so the
        ' offset drives back off the switch.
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
        bit2value = 0 'forward
        bit3value = 0 'forward
        ' Seek rate = home speed times the feeder per-second multiplier; e.g. HomeAspeed 60 with
        ' 1600 feeder steps/rev gives 60 × 26.67 ≈ 1600.
        SeekFspeed.Text = Val(HomeAspeed.Text) * Val(FEEDERspeedmultiplier.Text)
        basespeed.Text = Val(SeekFspeed.Text) 'slow speed
        bit4value = 0 'no backlash
        bit5value = 1 'backlash timing
        bit6value = 1 'switch enable
        bit7value = 0 ' switch invert.. may not be input...not sure yet
        'invert output
        ypulses.Text = "0" ''invert output
        windings = 0
        tempwirecalc = 80000
        ' Pulse count = distance / mm per step, padded to at least five digits; with the MK6
        ' preset (stepmm 4/1600 = 0.0025) the 80000 seek becomes 32000000 pulses.
        xpulses.Text = Format((tempwirecalc / Val(stepmm.Text)), "00000")
        increments.Text = "20"
        ADincrements.Text = "20"
        ' calcit and sendit are called only after every flag and field above has been set for this
        ' move.
        Call calcit()
        Call sendit()
        replyback.Text = "--"
        ' the loop ends when replyback reads "LH", or on a stop, which skips the offset move;
        ' DoEvents lets Timer2 and other handlers run meanwhile
        Do
            Application.DoEvents()
            If stopit = 1 Then GoTo startingover
        Loop Until replyback.Text = "LH"
        Application.DoEvents()

        ' Pause after the switch reply, then clear the "LH" text before the offset move is
        ' prepared.
        Call Ndelay(600)
        replyback.Text = "-"
        homeoption = 1
        ' Limits stay off while the offset command is built; they are switched back on only after
        ' it is sent.
        limitsenable = 0
        okayish = 0
        jogit = 1
        'homeit selects homing the feeder axis
        'process for homeit
        'uses an offset feature
        'sends the original axis direction home setup
        'sends the run commands to start the feeder axis going home
        'the offset is then used to move the feeder off the switch
        ''check reverse status of feeder axis.. should work for this next block
        If ReverseFeeder.Checked = True Then
            bit0value = 1
        Else
            bit0value = 0
        End If
        If Reversebobbin.Checked = True Then
            bit1value = 1
        Else
            bit1value = 0
        End If
        bit2value = 0 'forward
        bit3value = 0 'forward
        basespeed.Text = Val(Jogs.Text) 'slow speed
        bit4value = 0 'no backlash
        bit5value = 1 'backlash timing
        bit6value = 1 'switch enable
        bit7value = 0 ' switch invert.. may not be input...not sure yet
        'invert output
        ypulses.Text = "0" ''invert output
        windings = 0

        ' The offset comes from the field of the tab in use: tab 1 uses OffsetMM, tab 2
        ' ADOffsetMM, tab 4 SinBethomingoffset.
        If whattab = 1 Then
            tempwirecalc = Val(OffsetMM.Text)
        End If


        If whattab = 2 Then
            tempwirecalc = Val(ADOffsetMM.Text)
        End If

        If whattab = 4 Then
            tempwirecalc = Val(SinBethomingoffset.Text)
        End If


        ' A zero, negative or non-numeric offset (Val gives 0) skips the second move and goes
        ' straight to restoring state.
        If tempwirecalc <= 0 Then
            GoTo startingover
        End If


        ' E.g. an offset of 2 with stepmm 0.0025 gives 800 pulses, sent as "00800".
        xpulses.Text = Format((tempwirecalc / Val(stepmm.Text)), "00000")
        increments.Text = "20"
        ADincrements.Text = "20"
        ' homeoption is cleared before calcit so the offset is built as a plain move, not a home
        ' seek.
        homeoption = 0


        Call calcit()
        Call sendit()
        limitsenable = 1
        ' reset here; the loop below ends when commanddone becomes 1 or on a stop
        commanddone = 0
        Do
            If commanddone = 1 Then
                Exit Do
            End If
            If stopit = 1 Then
                Exit Do
            End If
            If replyback.Text = "LH" Then
            End If

            Application.DoEvents()
        Loop
        homeoption = 0
' Common exit for a stop, a skipped offset and normal completion.
startingover:
        homeoption = 0
        itisrunning = 0
        increments.Text = tempstep
        ADincrements.Text = adtempstep
        jogit = 0
    End Sub

    Private Sub jogspeed_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Polls the serial port on each tick. While connected it takes what ReceiveSerialData returns,
    ''' shows it in answerback, replies "OK" and acts on it. Lines starting with G or M replace the
    ''' script window's contents; lines prefixed BG or BM lose the B and are added to the script.
    ''' The exact words clear, start, stop, pause, homefeeder and homewireguide click the matching
    ''' buttons. When the port is closed or Disconnect is disabled, the buttons get the
    ''' not-connected look.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        If SerialPort1.IsOpen = True Then
            If BtnDisconnect.Enabled = True Then
                BtnDisconnect.BackColor = Color.Red
                BtnConnect.BackColor = Color.LightGray
                receivedData = ReceiveSerialData()

                ' An empty read does nothing, and no "OK" is sent.
                If receivedData = "" Then
                Else
                    answerback.Text = receivedData

                    ' Each non-empty message is acknowledged before it is handled.
                    SerialPort1.Write("OK")

                    If Mid(answerback.Text, 1, 1) = "B" Then
                        If Mid(answerback.Text, 2, 1) = "G" Then
                            Dim temp_o_value
                            ' Drops the leading "B": for "BG1 X5", length 6, Mid from 2 for 5
                            ' characters gives "G1 X5".
                            temp_o_value = Len(answerback.Text) - 1
                            answerback.Text = Mid(answerback.Text, 2, temp_o_value)
                            TabControl2.SelectedIndex = 1
                            ' Replacing the selection with itself plus the line keeps any selected
                            ' text and puts the new line after it, so BG/BM lines build up the
                            ' script.
                            ScriptWindow.SelectedText = ScriptWindow.SelectedText & answerback.Text & vbCrLf
                            ScriptWindow.Focus()
                            Call checkthelinesman()
                        End If
                        If Mid(answerback.Text, 2, 1) = "M" Then
                            TabControl2.SelectedIndex = 1
                            Dim temp_o_value
                            temp_o_value = Len(answerback.Text) - 1
                            answerback.Text = Mid(answerback.Text, 2, temp_o_value)
                            ScriptWindow.SelectedText = ScriptWindow.SelectedText & answerback.Text & vbCrLf
                            ScriptWindow.Focus()
                            Call checkthelinesman()
                        End If
                    Else
                        If Mid(answerback.Text, 1, 1) = "G" Then
                            TabControl2.SelectedIndex = 1
                            ' Plain G or M lines start a new script: the window is emptied, so the
                            ' line becomes its only content.
                            ScriptWindow.Text = ""
                            ScriptWindow.SelectedText = ScriptWindow.SelectedText & answerback.Text & vbCrLf
                            ScriptWindow.Focus()
                            Call checkthelinesman()
                        End If
                        If Mid(answerback.Text, 1, 1) = "M" Then
                            TabControl2.SelectedIndex = 1
                            ScriptWindow.Text = ""
                            ScriptWindow.SelectedText = ScriptWindow.SelectedText & answerback.Text & vbCrLf
                            ScriptWindow.Focus()
                            Call checkthelinesman()
                        End If
                    End If


                    ' Command words are matched exactly, case included, against the whole message.
                    If answerback.Text = "clear" Then
                        TabControl2.SelectedIndex = 1
                        ADclearwindow.PerformClick()
                    End If
                    If answerback.Text = "start" Then
                        TabControl2.SelectedIndex = 1

                        ' posted, so this tick ends and later ticks can take "stop" or "pause"
                        ' while the script runs: Mono fires no timer again inside its own Tick
                        BeginInvoke(New MethodInvoker(AddressOf ADButton18.PerformClick))

                    End If

                    If answerback.Text = "stop" Then
                        TabControl2.SelectedIndex = 1

                        ADButton12.PerformClick()

                    End If
                    If answerback.Text = "pause" Then
                        TabControl2.SelectedIndex = 1
                        ADButton19.PerformClick()

                    End If

                    If answerback.Text = "homefeeder" Then
                        TabControl2.SelectedIndex = 1
                        ADhomeit.PerformClick()

                    End If
                    If answerback.Text = "homewireguide" Then
                        TabControl2.SelectedIndex = 1
                        ADHomeAxisthree.PerformClick()
                    End If
                End If



            Else
                BtnDisconnect.BackColor = Color.LightGray
                BtnDisconnect.Enabled = False
                BtnConnect.BackColor = Color.LawnGreen
                BtnConnect.Enabled = True
            End If
        Else
            BtnDisconnect.BackColor = Color.LightGray
            BtnDisconnect.Enabled = False
            BtnConnect.BackColor = Color.LawnGreen
            BtnConnect.Enabled = True
        End If

    End Sub


    Private Sub stepsrev_TextChanged(sender As Object, e As EventArgs) Handles stepsrev.TextChanged

        ' 0.01666666666 is about 1/60, turning per-minute speeds into per-second step rates; for
        ' 800 steps/rev speedmultiplier ≈ 13.33, bobbinres 0.00125 and bobbinresDEGREE 0.45. An
        ' empty or zero stepsrev gives Val 0, and the Double divisions give infinity rather than
        ' an error.
        speedmultiplier.Text = Val(stepsrev.Text) * 0.01666666666
        FEEDERspeedmultiplier.Text = Val(FeederStepsPerRev.Text) * 0.01666666666
        bobbinres.Text = 1 / Val(stepsrev.Text)
        bobbinresDEGREE.Text = 360 / Val(stepsrev.Text)
        Label64.Text = "(min " & Val(bobbinresDEGREE.Text) & ")"
        Jogs.Text = Val(RPMtoFREQ.Text) * Val(FEEDERspeedmultiplier.Text)
        BobbinJogFreq.Text = Val(BobJogSpeed.Text) * Val(speedmultiplier.Text)
        SeekFspeed.Text = Val(HomeAspeed.Text) * Val(FEEDERspeedmultiplier.Text)
    End Sub

    Private Sub ballscrewpitch_TextChanged(sender As Object, e As EventArgs) Handles ballscrewpitch.TextChanged
        ' mm moved per feeder step; pitch 1 over 80 steps gives 0.0125, pitch 4 over 1600 gives
        ' 0.0025. Seekitnow divides distances by this value.
        stepmm.Text = Val(ballscrewpitch.Text) / Val(FeederStepsPerRev.Text)
        FEEDERspeedmultiplier.Text = Val(FeederStepsPerRev.Text) * 0.01666666666
        Jogs.Text = Val(RPMtoFREQ.Text) * Val(FEEDERspeedmultiplier.Text)
        BobbinJogFreq.Text = Val(BobJogSpeed.Text) * Val(speedmultiplier.Text)
        SeekFspeed.Text = Val(HomeAspeed.Text) * Val(FEEDERspeedmultiplier.Text)

    End Sub

    Private Sub FeederStepsPerRev_TextChanged(sender As Object, e As EventArgs) Handles FeederStepsPerRev.TextChanged
        ' Same recomputation as for ballscrewpitch, so a change to either field keeps stepmm and
        ' the feeder rates current.
        stepmm.Text = Val(ballscrewpitch.Text) / Val(FeederStepsPerRev.Text)
        FEEDERspeedmultiplier.Text = Val(FeederStepsPerRev.Text) * 0.01666666666
        Jogs.Text = Val(RPMtoFREQ.Text) * Val(FEEDERspeedmultiplier.Text)
        BobbinJogFreq.Text = Val(BobJogSpeed.Text) * Val(speedmultiplier.Text)
        SeekFspeed.Text = Val(HomeAspeed.Text) * Val(FEEDERspeedmultiplier.Text)

    End Sub

    ''' <summary>
    ''' Applies the Mini Coil Winder preset. Setting stepsrev, FeederStepsPerRev and ballscrewpitch
    ''' fires their TextChanged handlers in that order, so stepmm and FEEDERspeedmultiplier end up
    ''' built from the new values. Homing controls are enabled only when MiniESkitinstalled is
    ''' checked, and the third axis and wire-guide options are turned off.
    ''' </summary>
    Private Sub minidetected()
        InvertEnableLine.Checked = False
        InvertEnableLine.BackColor = ADGroupBox13.BackColor
        InvertEnableLine.ForeColor = ADGroupBox13.ForeColor
        stepsrev.Text = "800"
        FeederStepsPerRev.Text = "80"
        MotorConfig.Text = "Mini Coil Winder"
        ballscrewpitch.Text = "1"
        ReverseFeeder.Checked = True

        limitinstalled.Checked = False
        SafetyhoodINSTALLED.Checked = False
        esinstalled.Checked = False
        ' Saves the model name under the current user's registry key.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "Motorconfig", MotorConfig.Text)
        If MiniESkitinstalled.Checked = True Then
            limitinstalled.Checked = True
            esinstalled.Checked = True
            homeit.Enabled = True
            OffsetMM.Enabled = True
            ADhomeit.Enabled = True
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "MiniESkit", 1)
        Else
            limitinstalled.Checked = False
            esinstalled.Checked = False
            homeit.Enabled = False
            OffsetMM.Enabled = False
            ADhomeit.Enabled = False
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "MiniESkit", 0)

        End If
        SinBEThome.Enabled = False
        HomeAxisthree.Enabled = False
        HomewireGcheckSCRIPT.Checked = False
        HomewireGcheckAUTO.Checked = False

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "HomewireGcheckAUTO", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "HomewireGcheckSCRIPT", 0)

        ' All aux input maps go back to index 0 and stay editable.
        StartAuxMap.SelectedIndex = 0
        StartAuxMap.Enabled = True
        StopAuxMap.SelectedIndex = 0
        StopAuxMap.Enabled = True
        PauseAuxMap.SelectedIndex = 0
        PauseAuxMap.Enabled = True
        HomeAuxMap.SelectedIndex = 0
        HomeAuxMap.Enabled = True

        AxisTHREE.Checked = False
        Button22.Enabled = False
        Button23.Enabled = False
        AxisThreeTRAVEL.Enabled = False
        AxisThreeOFFSET.Enabled = False
        Button73.Enabled = False
        Button74.Enabled = False
        ADAxisThreeTRAVEL.Enabled = False
        ADAxisThreeOFFSET.Enabled = False
        ADHomeAxisthree.Enabled = False

        CheckMoveWireGuide.Enabled = False
        CheckMoveWireGuide.Checked = False


        ' Recomputed after all preset texts are set, in case a text did not change and its handler
        ' never ran.
        Jogs.Text = Val(RPMtoFREQ.Text) * Val(FEEDERspeedmultiplier.Text)
        BobbinJogFreq.Text = Val(BobJogSpeed.Text) * Val(speedmultiplier.Text)
        SeekFspeed.Text = Val(HomeAspeed.Text) * Val(FEEDERspeedmultiplier.Text)

        thirdaxisadd.Enabled = False

    End Sub

    ''' <summary>
    ''' Applies the MK6 preset the same way as minidetected, with 1600 steps/rev on both axes and a
    ''' 4 mm pitch. Unlike the plain Mini, the limit switch and homing controls are always enabled;
    ''' MiniExternalBox decides instead whether the aux maps are fixed.
    ''' </summary>
    Private Sub miniMK6detected()
        InvertEnableLine.Checked = False
        InvertEnableLine.BackColor = ADGroupBox13.BackColor
        InvertEnableLine.ForeColor = ADGroupBox13.ForeColor

        stepsrev.Text = "1600"
        FeederStepsPerRev.Text = "1600"
        MotorConfig.Text = "Mini Coil Winder MK6"
        ballscrewpitch.Text = "4"

        ReverseFeeder.Checked = True

        limitinstalled.Checked = False
        SafetyhoodINSTALLED.Checked = False
        esinstalled.Checked = False

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "Motorconfig", MotorConfig.Text)

        ' With the external box, Start, Stop, Pause and Home are locked to map indexes 1, 3, 4 and
        ' 5; otherwise all return to 0 and stay editable. The choice is saved as 1 or 0.
        If MiniExternalBox.Checked = True Then
            esinstalled.Checked = True
            StartAuxMap.SelectedIndex = 1
            StartAuxMap.Enabled = False
            StopAuxMap.SelectedIndex = 3
            StopAuxMap.Enabled = False
            PauseAuxMap.SelectedIndex = 4
            PauseAuxMap.Enabled = False
            HomeAuxMap.SelectedIndex = 5
            HomeAuxMap.Enabled = False

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "MiniExternalBox", 1)
        Else
            esinstalled.Checked = False
            StartAuxMap.SelectedIndex = 0
            StartAuxMap.Enabled = True
            StopAuxMap.SelectedIndex = 0
            StopAuxMap.Enabled = True
            PauseAuxMap.SelectedIndex = 0
            PauseAuxMap.Enabled = True
            HomeAuxMap.SelectedIndex = 0
            HomeAuxMap.Enabled = True
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "MiniExternalBox", 0)
        End If


        limitinstalled.Checked = True
        homeit.Enabled = True
        OffsetMM.Enabled = True
        ADhomeit.Enabled = True


        HomewireGcheckSCRIPT.Checked = False
        HomewireGcheckAUTO.Checked = False

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "HomewireGcheckAUTO", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "HomewireGcheckSCRIPT", 0)

        SinBEThome.Enabled = False
        HomeAxisthree.Enabled = False


        AxisTHREE.Checked = False
        Button22.Enabled = False
        Button23.Enabled = False
        AxisThreeTRAVEL.Enabled = False
        AxisThreeOFFSET.Enabled = False
        Button73.Enabled = False
        Button74.Enabled = False
        ADAxisThreeTRAVEL.Enabled = False
        ADAxisThreeOFFSET.Enabled = False
        ADHomeAxisthree.Enabled = False

        CheckMoveWireGuide.Enabled = False
        CheckMoveWireGuide.Checked = False


        ' Uses the multipliers left by the TextChanged handlers, so these rates match the new
        ' steps per rev.
        Jogs.Text = Val(RPMtoFREQ.Text) * Val(FEEDERspeedmultiplier.Text)
        BobbinJogFreq.Text = Val(BobJogSpeed.Text) * Val(speedmultiplier.Text)
        SeekFspeed.Text = Val(HomeAspeed.Text) * Val(FEEDERspeedmultiplier.Text)

        thirdaxisadd.Enabled = False
    End Sub

End Class
End Namespace
