' Builds the 64-byte data report that drives the coil winder's stepper controller and writes it to
' the HID device, with a report ID of 0 in slot 0. The bytes come from the Bresenham step or total
' counts, ramp and speed frequency bytes, ramp pauses, option checkboxes and several one-shot
' request flags. Each request flag is cleared right after it is packed. In debug mode with script
' verification on, the report is decoded back into bobbin, feeder and speed text and compared with
' the current script line, and a mismatch sets stopit.
Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Running totals rebuilt from sent reports during script verification; sendit adds to them and
    ''' never resets them.
    ''' </summary>
    Dim VerifyBobbin, VerifyFeeder
    Dim processorid
    Dim reseteeprom
    Dim bufferloaded
    Dim initbuffercommand
    Dim startbufferrunning
    ''' <summary>
    ''' Totals sent in slots 2 to 9 in place of the per-move step counts, but only in the report
    ''' that starts buffer running.
    ''' </summary>
    Dim TotalYpulses
    Dim TotalXpulses
    Dim buffermode
    Dim hood
    Dim stopit
    Dim manualmode
    Dim readfram
    Dim homeoption
    Dim itisrunning
    Dim limitsenable
    ''' <summary>
    ''' The four bytes of the last layer value passed to LongToBytes; on tab 1 they are set from the
    ''' pitch value and then overwritten by the Pulselay value.
    ''' </summary>
    Public pulselayByte1 As Byte
    Public pulselayByte2 As Byte
    Public pulselayByte3 As Byte
    Public pulselayByte4 As Byte



    Dim readone, commanddone, rampmanual, fullrev As Object

    ''' <summary>
    ''' Each call rebuilds every report slot from the form controls and shared fields, so whatever
    ''' the UI shows at call time is what the device receives.
    ''' </summary>
    Private Sub sendit()
        commanddone = 0
        readone = 0

        ' Set first report with report ID = 0, the rest of report is 64 bytes data.
        BufferOut(0) = 0
        BufferOut(1) = databits

        ' startbufferrunning is tested here and cleared only near the end, so the report that
        ' starts the buffer carries the totals and later reports carry step counts again.
        If startbufferrunning = 0 Then
            BufferOut(2) = XstepByte1
            BufferOut(3) = XstepByte2
            BufferOut(4) = XstepByte3
            BufferOut(5) = XstepByte4
            BufferOut(6) = YstepByte1
            BufferOut(7) = YstepByte2
            BufferOut(8) = YstepByte3
            BufferOut(9) = YstepByte4
            If DebugOn.Checked = True Then
                RichTextBox2.Text = RichTextBox2.Text + Sinlinesdone.Text + " " + ypulses.Text + "," + xpulses.Text + vbCrLf
            End If
        Else
            ' LongToBytes fills btByte(0) to btByte(3), and each byte is copied into its own
            ' report slot in that order.
            Call LongToBytes(TotalXpulses)
            BufferOut(2) = btByte(0)
            BufferOut(3) = btByte(1)
            BufferOut(4) = btByte(2)
            BufferOut(5) = btByte(3)
            Call LongToBytes(TotalYpulses)
            BufferOut(6) = btByte(0)
            BufferOut(7) = btByte(1)
            BufferOut(8) = btByte(2)
            BufferOut(9) = btByte(3)
        End If

        BufferOut(10) = XRampFreqByte1
        BufferOut(11) = XRampFreqByte2
        BufferOut(12) = XRampFreqByte3
        BufferOut(13) = XRampFreqByte4

        BufferOut(14) = XFreqByte1
        BufferOut(15) = XFreqByte2
        BufferOut(16) = XFreqByte3
        BufferOut(17) = XFreqByte4

        BufferOut(18) = YFreqByte1
        BufferOut(19) = YFreqByte2
        BufferOut(20) = YFreqByte3
        BufferOut(21) = YFreqByte4

        BufferOut(22) = YRampFreqByte1
        BufferOut(23) = YRampFreqByte2
        BufferOut(24) = YRampFreqByte3
        BufferOut(25) = YRampFreqByte4
        ' Ramp pauses are sent low byte first, for example 1000 gives 1000 Mod 256 = 232 and 1000
        ' \ 256 = 3; the upper two bytes stay zero.
        If whattab = 1 Then
            'Bresenham Y to X
            BufferOut(26) = Val(ramppause.Text) Mod 256
            BufferOut(27) = Val(ramppause.Text) \ 256
            BufferOut(28) = 0
            BufferOut(29) = 0
            BufferOut(30) = Val(ramppause.Text) Mod 256
            BufferOut(31) = Val(ramppause.Text) \ 256
            BufferOut(32) = 0
            BufferOut(33) = 0

            ' The pitch in steps is wire size divided by step length, and it is also written back
            ' into pitchcalcit as text.
            pitchcalcit.Text = Val(calculatedwiresize.Text) / Val(stepmm.Text)
            Call LongToBytes(Val(pitchcalcit.Text))
            pulselayByte1 = btByte(0)
            pulselayByte2 = btByte(1)
            pulselayByte3 = btByte(2)
            pulselayByte4 = btByte(3)

            BufferOut(34) = 0
            BufferOut(35) = 0
            BufferOut(36) = 0

            ' Slot 36 is 1 only for the three listed motor configurations, matched on their exact
            ' text, and 0 for any other.
            If MotorConfig.Text = "200mm Coil Winder MK5/MK6" Then
                BufferOut(36) = 1
            Else
                BufferOut(36) = 0
                If MotorConfig.Text = "Quad Coil Winder MK2" Then
                    BufferOut(36) = 1
                Else
                    BufferOut(36) = 0
                    If MotorConfig.Text = "Custom" Then
                        BufferOut(36) = 1
                    Else
                        BufferOut(36) = 0
                    End If
                End If
            End If

            BufferOut(37) = 0
            BufferOut(39) = 0
            BufferOut(40) = 0
        Else
            If whattab = 2 Or whattab = 3 Or whattab = 4 Then
                'Bresenham AD
                BufferOut(26) = Val(ADramppause.Text) Mod 256
                BufferOut(27) = Val(ADramppause.Text) \ 256
                BufferOut(28) = 0
                BufferOut(29) = 0
                BufferOut(30) = Val(ADramppause.Text) Mod 256
                BufferOut(31) = Val(ADramppause.Text) \ 256
                BufferOut(32) = 0
                BufferOut(33) = 0
            End If

            BufferOut(39) = readflash
            BufferOut(40) = ReadFF
        End If

        ' Y speed picks slot 38: 60000 gives 3, 5000 gives 1, and 10000 to 50000 inclusive gives
        ' 0.
        If Val(Y_speed.Text) > 50000 Then
            hood = 3
        ElseIf Val(Y_speed.Text) < 10000 Then
            hood = 1
        Else
            hood = 0
        End If
        BufferOut(38) = hood
        BufferOut(39) = readflash
        BufferOut(40) = ReadFF
        BufferOut(41) = fullrev

        ' Steps per revolution in two bytes, low byte first, so values above 65535 do not fit.
        BufferOut(42) = Val(stepsrev.Text) Mod 256
        BufferOut(43) = Val(stepsrev.Text) \ 256
        If whattab = 2 Then
            BufferOut(42) = Val(stepsrev.Text) Mod 256
            BufferOut(43) = Val(stepsrev.Text) \ 256
        End If

        ' Slot 44 is 1 when the mode for the active tab is on and a run is in progress: manual on
        ' tab 3, msover on tab 1 or ADmsover on tab 2.
        If manualmode = 1 And whattab = 3 And itisrunning = 1 Then
            BufferOut(44) = 1
        Else
            BufferOut(44) = 0

            If msover.Checked = True And whattab = 1 And itisrunning = 1 Then
                BufferOut(44) = 1
            Else
                BufferOut(44) = 0
                If ADmsover.Checked = True And whattab = 2 And itisrunning = 1 Then
                    BufferOut(44) = 1
                Else
                    BufferOut(44) = 0
                End If
            End If
        End If

        ' Jogging overrides the choice above and always sends 0 in slot 44.
        If jogit = 1 Then
            BufferOut(44) = 0
        End If

        BufferOut(45) = rampmanual
        BufferOut(46) = homeoption

        ' An unchecked limit box forces limitsenable to 0, and the field stays 0 after the box is
        ' checked again until other code sets it.
        If limitinstalled.Checked = False Then
            limitsenable = 0
        End If
        BufferOut(47) = limitsenable
        If esinstalled.Checked = False Then
            BufferOut(48) = 0
        Else
            BufferOut(48) = 1
        End If
        BufferOut(49) = 0 'this should be zero! disablestephigh byte'

        ' Only tab 1 without per-layer ramping sends a real layer length, for example 0.5 wire ×
        ' 100 winds / 0.01 step = 5000 pulses; every other case sends 80000000.
        If jogit = 1 Or homeoption = 1 Or whattab = 3 Or whattab = 4 Then
            Pulselay.Text = "80000000"
        ElseIf whattab = 1 And Not rampeachlayer.Checked Then
            Pulselay.Text = Val(calculatedwiresize.Text) * Val(windsperlayerori.Text)
            Pulselay.Text = Val(Pulselay.Text) / Val(stepmm.Text)
        Else
            Pulselay.Text = "80000000"
        End If

        Call LongToBytes(Val(Pulselay.Text))
        pulselayByte1 = btByte(0)
        pulselayByte2 = btByte(1)
        pulselayByte3 = btByte(2)
        pulselayByte4 = btByte(3)

        BufferOut(50) = pulselayByte1
        BufferOut(51) = pulselayByte2
        BufferOut(52) = pulselayByte3
        BufferOut(53) = pulselayByte4

        If whattab = 1 Then
            BufferOut(54) = Val(increments.Text)
        End If
        If whattab = 2 Or whattab = 3 Or whattab = 4 Then
            BufferOut(54) = Val(ADincrements.Text)
        End If

        BufferOut(55) = 0
        If ExactStop.Checked = True Then
            BufferOut(56) = 1
        Else
            BufferOut(56) = 0
        End If

        If Directiondelay.Checked = True Then 'Can use this box for driver delay enable
            BufferOut(57) = 1
        Else
            BufferOut(57) = 0
        End If

        processorid = 0
        ' readfram, reseteeprom and initbuffercommand are one-shot requests, sent in one report
        ' and then cleared.
        If readfram = 1 Then
            BufferOut(58) = 1  'read fram
            readfram = 0
        Else
            BufferOut(58) = 0
        End If

        BufferOut(59) = reseteeprom 'reset eeprom using last byte
        reseteeprom = 0

        If whattab = 1 Then
            bufferloaded = 0
        End If
        If whattab = 2 Then
            bufferloaded = 0
        End If
        If whattab = 3 Then
            bufferloaded = 0
        End If

        BufferOut(60) = buffermode

        If initbuffercommand = 1 Then
            BufferOut(61) = 1
            initbuffercommand = 0
        Else
            BufferOut(61) = 0
        End If

        If startbufferrunning = 1 Then
            BufferOut(62) = 1
            startbufferrunning = 0
        Else
            BufferOut(62) = 0
        End If

        BufferOut(63) = 0
        BufferOut(64) = Val(ReplyFreq.Text)

        replyback.Text = "----"
        oklabel.Text = "--"

        ' The report is only sent at this point, after every slot has been filled, and the reply
        ' labels are reset to dashes before the write.
        Call HIDDLLInterface.hidWriteEx(VendorID, ProductID, BufferOut(0))

        ' A bufferCs of 3 appends a hex dump of slots 1 to 64 to the log.
        If bufferCs = 3 Then   'bufferCs 2=Cs 3=CsB
            For modtemp = 1 To 64
                RichTextBox2.Text = RichTextBox2.Text & Hex(BufferOut(modtemp)) & " "
            Next
            RichTextBox2.Text = RichTextBox2.Text & vbCrLf
        End If

        ' Debug mode copies the data slots and counts the reports sent; verification then rebuilds
        ' the script text from the packed bytes.
        If debugSE = 1 Then
            Dim bin As String
            bin = ByteToBinary(BufferOut(1))
            For modtemp = 1 To 64
                Bufferdebug(modtemp) = BufferOut(modtemp)
            Next
            outcountbug = outcountbug + 1
            debugform.outcount.Text = Val(outcountbug)

            If debugform.VerifyScript.Checked = True Then
                debugform.TextBox1.Text = ""
                Dim tempidythat As String
                Dim tidythat
                ' The bobbin move comes from slots 6 to 9 times bobbinres, and bit 1 of databits
                ' (the 7th binary character) sets its sign, for example databits 2 gives
                ' "00000010", so the move is added.
                tempidythat = BytesToLong(BufferOut(6), BufferOut(7), BufferOut(8), BufferOut(9))  'this command worked.
                tidythat = Val(tempidythat) * Val(bobbinres.Text)
                Dim justdir As String = Mid(bin, 7, 1)
                If justdir = "1" Then
                    VerifyBobbin = VerifyBobbin + tidythat
                Else
                    VerifyBobbin = VerifyBobbin - tidythat
                End If
                If Val(tempidythat) = 0 Then
                    debugform.TextBox1.Text = debugform.TextBox1.Text & "0"
                Else
                    debugform.TextBox1.Text = debugform.TextBox1.Text & VerifyBobbin
                End If

                tempidythat = BytesToLong(BufferOut(2), BufferOut(3), BufferOut(4), BufferOut(5))
                tidythat = Val(tempidythat) * Val(stepmm.Text)
                Dim templine As String
                Dim tidy As String
                Dim tempy As String
                ' The current script line at loopitcheck must have at least three comma fields, or
                ' the indexing throws; the second field sets how many characters of the feeder
                ' total are kept.
                templine = Sinmrichtextbox4.Lines(loopitcheck)
                Dim humanreadablesteps() As String
                humanreadablesteps = templine.Split(","c)
                tidy = humanreadablesteps(0)
                tempy = humanreadablesteps(1)

                Dim toppartof As String
                toppartof = humanreadablesteps(2)

                Dim lengthminusbin As String
                lengthminusbin = Len(tempy)
                Dim justdir2 As String = Mid(bin, 8, 1)
                If justdir2 = "0" Then
                    ' For the feeder the sign is reversed: bit 0 of databits being 0 adds the
                    ' move.
                    VerifyFeeder = VerifyFeeder + tidythat
                Else
                    VerifyFeeder = VerifyFeeder - tidythat
                End If
                ' Truncation to the script field's length makes the rebuilt text line up with the
                ' script's formatting.
                VerifyFeeder = Mid(VerifyFeeder, 1, lengthminusbin)

                If Val(tempidythat) = 0 Then
                    debugform.TextBox1.Text = debugform.TextBox1.Text & ",0,"
                Else
                    debugform.TextBox1.Text = debugform.TextBox1.Text & "," & VerifyFeeder & ","
                End If

                ' Speed comes back from the Y frequency bytes, for example 4473924 / 268.435456 ×
                ' 60 / 200 steps ≈ 4999.99, rounded up to 5000.
                tempidythat = BytesToLong(BufferOut(18), BufferOut(19), BufferOut(20), BufferOut(21))
                tempidythat = tempidythat / 268.435456
                tempidythat = tempidythat * 60
                tempidythat = tempidythat / Val(stepsrev.Text)
                Dim postrev
                postrev = Math.Ceiling(Val(tempidythat))
                tempidythat = postrev
                debugform.TextBox1.Text = debugform.TextBox1.Text & Val(tempidythat)

                Dim variablepulses
                variablepulses = debugform.TextBox1.Text
                Dim variablepulseslen, pleaseworkfeeder
                variablepulseslen = Len(variablepulses)

                ' Only a prefix of the script line, as long as the rebuilt text, is compared; a
                ' match clears the box, and a mismatch logs both lines and sets stopit.
                pleaseworkfeeder = Mid(Sinmrichtextbox4.Lines(loopitcheck), 1, variablepulseslen)
                If pleaseworkfeeder = variablepulses Then
                    debugform.TextBox1.Text = ""
                Else 'refresh textboxes and stop
                    debugform.convertback.Text = debugform.convertback.Text & "Should be from script:" & vbCrLf
                    debugform.convertback.Text = debugform.convertback.Text & pleaseworkfeeder + vbCrLf

                    debugform.convertback.Text = debugform.convertback.Text & "Was from sent packet:" & vbCrLf
                    debugform.convertback.Text = debugform.convertback.Text & variablepulses + vbCrLf
                    Application.DoEvents()
                    stopit = 1
                End If

            End If

        End If

    End Sub
    ''' <summary>
    ''' Always gives eight characters, most significant bit first, for example 5 gives "00000101",
    ''' so a fixed character position always refers to the same bit.
    ''' </summary>
    Public Function ByteToBinary(ByVal b As Byte) As String
        Return Convert.ToString(b, 2).PadLeft(8, "0"c)
    End Function

End Class
End Namespace
