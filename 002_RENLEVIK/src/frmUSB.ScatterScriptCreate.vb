' Builds a winding script from a per-turn feeder-position table and also sends HID request packets
' to the controller. Each script line holds a spindle position, a traverse position and an RPM,
' with speed ramped up over the first turns and down over the last. The packet handlers set shared
' request flags and the BufferOut bytes, then call calcit and sendit or hidWriteEx; some clear
' one-shot bytes after sending so later packets do not repeat them. The settings handlers save
' options under the current user's registry and clear bufferloaded so the next start picks up the
' change. The remaining handlers show and hide overlay panels.
Imports RENLEVIK.HIDDLLInterface
Imports Microsoft.Win32
Imports System
Imports System.IO.Ports
Imports System.Drawing.Printing
Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks each layer and each turn in it, writing one line per whole turn plus interpolated
    ''' lines during the ramps, until the running line count reaches SCATwindings. Rows come from
    ''' SCATDataGridView1 when SCATRadioButton2 is checked, otherwise from SCATDataGridView2, and
    ''' are always read at row index turn, so a table needs at least SCATwindsperlayer rows.
    ''' </summary>
    Private Sub Scatcreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Scatcreate.Click
        SCATRichTextBox2.Text = ""
        ' Controls stay disabled for the whole run because Application.DoEvents runs after each
        ' layer, and a second click could otherwise start another run into the same text box.
        ScatPictureBox1.Visible = True
        SCATButton50.Enabled = False
        SCATallowduplicates.Enabled = False
        Scatcreate.Enabled = False
        ScatCancel.Enabled = False
        ScatFinished.Enabled = False

        Dim layer As Object
        Dim turn As Object
        Dim rpmout As Object
        Dim spindlepos As Object
        Dim spm As Decimal
        Dim spo As Decimal
        Dim isbigger As String
        Dim rampstep As Object
        Dim traversepos As Object
        Dim feederpos As Object
        Dim absmd As Object
        Dim rampdownstart As Object
        Dim distincrement As Object
        Dim nextdist As Object
        Dim stepcount As Object
        Dim rpmincrement As Object
        Dim sumrpm As Object
        Dim fullrpm As Object
        ' linecount counts whole turns across all layers, so the ramp tests and the stop test
        ' compare against totals for the whole coil.
        Dim linecount As Object = 0

        SCATscriptlinecount.Text = "0"

        ' RPM change per ramp sub-step: SCATRPM 1000 with SCATrpmsteps 100 gives 10.
        rpmincrement = Val(SCATRPM.Text) / Val(SCATrpmsteps.Text)
        sumrpm = rpmincrement
        distincrement = Val(SCATrampturns.Text) / Val(SCATrpmsteps.Text)
        distincrement = 1
        ' With distincrement at 1, nextdist advances one step at a time, so once it meets
        ' stepcount the two move together.
        nextdist = distincrement
        stepcount = 0

        ' Lines past this count ramp down: 500 windings with 10 ramp turns give 490, so turns 491
        ' to 500 take the ramp-down branch.
        rampdownstart = Val(SCATwindings.Text) - Val(SCATrampturns.Text)

        rampstep = 0
        absmd = 0
        fullrpm = Val(SCATRPM.Text)
        spindlepos = 0
        traversepos = 0
        feederpos = 0
        isbigger = "greater"
        ' The range is inclusive, so a calculated layer count of 3 runs four passes; the jump to
        ' quitfor ends early once SCATwindings turns are written.
        For layer = 0 To Int(Val(SCATcalculatedlayers.Text)) Step 1
            If SCATRadioButton4.Checked Then
                ' Runs before this layer's rows are read.
                createrandomlayercalc()
            End If
            For turn = 0 To Val(SCATwindsperlayer.Text) - 1 Step 1
                linecount = linecount + 1
                SCATscriptlinecount.Text = linecount
                ' Distance and direction come from the previous row. Rows 2.5 then 1.7 give
                ' isbigger "less" and absmd 0.8, so the sub-steps move the feeder down.
                If turn >= 1 Then
                    If SCATRadioButton2.Checked Then
                        spm = Val(SCATDataGridView1.Rows(turn).Cells("Feeder Position").Value)
                        spo = Val(SCATDataGridView1.Rows(turn - 1).Cells("Feeder Position").Value)
                    Else
                        spm = Val(SCATDataGridView2.Rows(turn).Cells("Feeder Position").Value)
                        spo = Val(SCATDataGridView2.Rows(turn - 1).Cells("Feeder Position").Value)
                    End If

                    If Val(spm) > Val(spo) Then
                        isbigger = "greater"
                        absmd = Val(spm) - Val(spo)
                    Else
                        isbigger = "less"
                        absmd = Val(spo) - Val(spm)
                    End If
                Else
                    ' The first row of a layer has no predecessor, so its own value is used as the
                    ' distance and the direction is taken as increasing.
                    isbigger = "greater"
                    If SCATRadioButton2.Checked Then
                        absmd = Val(SCATDataGridView1.Rows(turn).Cells("Feeder Position").Value)
                    Else
                        absmd = Val(SCATDataGridView2.Rows(turn).Cells("Feeder Position").Value)
                    End If
                End If

                SCATscriptlinecount.Text = linecount
                If linecount <= Val(SCATrampturns.Text) Then
                    ' Sub-steps per turn: SCATrpmsteps 100 over 10 ramp turns gives deg 9. sax is
                    ' then 1/9 of a turn, and the loop writes deg-1 = 8 interpolated lines before
                    ' the whole-turn line.
                    Dim deg As Object = (Val(SCATrpmsteps.Text) / Val(SCATrampturns.Text)) - 1
                    Dim sax As Object
                    Dim absmd2 As Object
                    Dim ss As Object
                    Dim ss2 As Object
                    sax = 1 / (deg)

                    absmd2 = Format((absmd / (deg)), "0000.0000000")
                    ' Both increments are floored to whole multiples of the motor resolutions. At
                    ' a spindle resolution of 0.01, 0.1111 becomes 11 units, or 0.11; a traverse
                    ' move of 0.9 over deg 9 at resolution 0.05 stays 0.1.
                    ss = sax / Val(SCATANASpindleMotorResolution.Text)
                    sax = (Int(ss) * Val(SCATANASpindleMotorResolution.Text))
                    ss2 = absmd2 / Val(SCATANATraversemotorresolution.Text)
                    absmd2 = (Int(ss2) * Val(SCATANATraversemotorresolution.Text))
                    For rampstep = 1 To (deg - 1) Step 1
                        ' stepcount starts at 0 and nextdist at 1, so the coil's first sub-step
                        ' keeps the initial rpmincrement. After that the two advance together and
                        ' sumrpm grows by rpmincrement on every sub-step.
                        If stepcount = nextdist Then
                            sumrpm = sumrpm + rpmincrement
                            nextdist = nextdist + distincrement
                        End If

                        ' SCATstartRPM acts as a floor: until the ramp passes it, lines carry the
                        ' start speed instead of the lower computed one.
                        If sumrpm < Val(SCATstartRPM.Text) Then
                            rpmout = Val(SCATstartRPM.Text)
                        Else
                            rpmout = Int(sumrpm)
                        End If

                        stepcount = stepcount + 1
                        ' The spindle position is kept to six decimals, and the feeder moves by
                        ' the floored step in the direction chosen above.
                        spindlepos = Format(spindlepos + sax, "0000.000000")
                        If isbigger = "less" Then
                            feederpos = feederpos - absmd2
                            traversepos = Format(Val(feederpos), "0000.0000")
                        Else
                            feederpos = feederpos + absmd2
                            traversepos = Format(Val(feederpos), "0000.0000")
                        End If

                        ' Each line holds spindle, traverse and rpm, followed by a trailing comma
                        ' and CR LF.
                        SCATRichTextBox2.Text = SCATRichTextBox2.Text & Val(spindlepos) & "," & Val(traversepos) & "," & rpmout & "," & Chr(13) & Chr(10)
                    Next rampstep

                    ' The whole-turn line resets spindle and feeder to exact values, the turn
                    ' count and the table entry. This keeps rounding from the floored sub-steps
                    ' out of the next turn.
                    spindlepos = linecount
                    If SCATRadioButton2.Checked Then
                        feederpos = SCATDataGridView1.Rows(turn).Cells("Feeder Position").Value
                        SCATRichTextBox2.Text = SCATRichTextBox2.Text & Val(spindlepos) & "," & SCATDataGridView1.Rows(turn).Cells("Feeder Position").Value & "," & rpmout & "," & Chr(13) & Chr(10)
                    Else
                        feederpos = SCATDataGridView2.Rows(turn).Cells("Feeder Position").Value
                        SCATRichTextBox2.Text = SCATRichTextBox2.Text & Val(spindlepos) & "," & SCATDataGridView2.Rows(turn).Cells("Feeder Position").Value & "," & rpmout & "," & Chr(13) & Chr(10)
                    End If
                ElseIf linecount >= rampdownstart + 1 Then
                    Dim deg As Object = (Val(SCATrpmsteps.Text) / Val(SCATrampturns.Text)) - 1
                    Dim sax As Object
                    Dim absmd2 As Object
                    Dim ss As Object
                    Dim ss2 As Object
                    sax = 1 / (deg)
                    absmd2 = Format((absmd / (deg)), "0000.0000000")
                    ss = sax / Val(SCATANASpindleMotorResolution.Text)
                    sax = (Int(ss) * Val(SCATANASpindleMotorResolution.Text))
                    ss2 = absmd2 / Val(SCATANATraversemotorresolution.Text)
                    absmd2 = (Int(ss2) * Val(SCATANATraversemotorresolution.Text))
                    ' Backing stepcount off by one leaves it one behind nextdist. So the first
                    ' sub-step of each ramp-down turn holds the speed, and each later one lowers
                    ' sumrpm by rpmincrement.
                    stepcount = stepcount - 1

                    For rampstep = 1 To (deg - 1) Step 1
                        If stepcount = nextdist Then
                            sumrpm = sumrpm - rpmincrement
                            nextdist = nextdist + distincrement
                        End If

                        ' sumrpm never falls below one increment, and the SCATstartRPM floor after
                        ' it still applies.
                        If sumrpm <= rpmincrement Then
                            sumrpm = rpmincrement
                        End If

                        If sumrpm < Val(SCATstartRPM.Text) Then
                            rpmout = Val(SCATstartRPM.Text)
                        Else
                            rpmout = Int(sumrpm)
                        End If

                        stepcount = stepcount + 1
                        spindlepos = Format(spindlepos + sax, "0000.000000")
                        If isbigger = "less" Then
                            feederpos = feederpos - absmd2
                            traversepos = Format(Val(feederpos), "0000.0000")
                        Else
                            feederpos = feederpos + absmd2
                            traversepos = Format(Val(feederpos), "0000.0000")
                        End If

                        SCATRichTextBox2.Text = SCATRichTextBox2.Text & Val(spindlepos) & "," & Val(traversepos) & "," & rpmout & "," & Chr(13) & Chr(10)
                    Next rampstep

                    spindlepos = linecount
                    If SCATRadioButton2.Checked Then
                        feederpos = SCATDataGridView1.Rows(turn).Cells("Feeder Position").Value
                        SCATRichTextBox2.Text = SCATRichTextBox2.Text & Val(spindlepos) & "," & SCATDataGridView1.Rows(turn).Cells("Feeder Position").Value & "," & rpmout & "," & Chr(13) & Chr(10)
                    Else
                        feederpos = SCATDataGridView2.Rows(turn).Cells("Feeder Position").Value
                        SCATRichTextBox2.Text = SCATRichTextBox2.Text & Val(spindlepos) & "," & SCATDataGridView2.Rows(turn).Cells("Feeder Position").Value & "," & rpmout & "," & Chr(13) & Chr(10)
                    End If

                Else
                    ' Turns between the ramps get a single line at the full SCATRPM with no
                    ' interpolation.
                    spindlepos = linecount
                    If SCATRadioButton2.Checked Then
                        feederpos = SCATDataGridView1.Rows(turn).Cells("Feeder Position").Value
                        SCATRichTextBox2.Text = SCATRichTextBox2.Text & Val(spindlepos) & "," & SCATDataGridView1.Rows(turn).Cells("Feeder Position").Value & "," & fullrpm & "," & Chr(13) & Chr(10)
                    Else
                        feederpos = SCATDataGridView2.Rows(turn).Cells("Feeder Position").Value
                        SCATRichTextBox2.Text = SCATRichTextBox2.Text & Val(spindlepos) & "," & SCATDataGridView2.Rows(turn).Cells("Feeder Position").Value & "," & fullrpm & "," & Chr(13) & Chr(10)
                    End If
                End If

                ' Stops once the requested windings are written, even part-way through a layer; if
                ' the layers run out first, the loops end without reaching this count.
                If linecount = Val(SCATwindings.Text) Then GoTo quitfor
            Next

            Application.DoEvents()
        Next layer

' Both exits arrive here to re-enable the controls and hide the busy picture; ScatFinished turns
' green.
quitfor:
        SCATButton50.Enabled = True
        SCATallowduplicates.Enabled = True
        ScatFinished.Enabled = True
        Scatcreate.Enabled = True
        ScatCancel.Enabled = True
        ScatFinished.Enabled = True
        ScatPictureBox1.Visible = False
        ScatFinished.BackColor = Color.LawnGreen
    End Sub
    Private Sub rampinsert()

    End Sub
    ''' <summary>
    ''' Requests five flash reads, at startsec and at 64, 128, 192 and 256 past it; a start of 0
    ''' reads sectors 0, 64, 128, 192 and 256.
    ''' </summary>
    Private Sub Button49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button49.Click

        Dim sector As Object
        RichTextBox4.Text = ""
        Dim startvalue As Object = Val(startsec.Text)
        For sector = startvalue To 256 + startvalue Step 64

            ' The flags are set before calcit so the packet it builds carries the reply and
            ' flash-read settings for this request.
            replytype = 1
            buffermode = 0
            ReadFF = 0
            readflash = 1
            bit4value = "0"
            bit5value = "0"
            bit6value = "0"
            bit7value = "0"
            calcit()
            sectorvalue.Text = sector
            Application.DoEvents()

            ' The sector passes through the sectorvalue text box and is split by LongToBytes into
            ' btByte(0..3). Those bytes go into 40-43, after the read flag in byte 39.
            LongToBytes(Val(sectorvalue.Text))
            XRampFreqByte1 = btByte(0)
            XRampFreqByte2 = btByte(1)
            XRampFreqByte3 = btByte(2)
            XRampFreqByte4 = btByte(3)
            BufferOut(39) = readflash
            BufferOut(40) = XRampFreqByte1
            BufferOut(41) = XRampFreqByte2
            BufferOut(42) = XRampFreqByte3
            BufferOut(43) = XRampFreqByte4
            replyback.Text = "----"
            oklabel.Text = "--"
            hidWriteEx(VendorID, ProductID, BufferOut(0))
            ' The pause and DoEvents between packets space out the requests while keeping the form
            ' responsive.
            Delay(100)
            Application.DoEvents()
        Next
    End Sub
    ''' <summary>
    ''' Asks the controller to restart its script memory from sector resetFshmem: the reset flag in
    ''' byte 59 with the sector in bytes 40-43, where the flash read puts its sector.
    ''' </summary>
    Private Sub dothereset()
        replytype = 1
        buffermode = 0
        bit4value = "0"
        bit5value = "0"
        bit6value = "0"
        bit7value = "0"
        calcit()
        LongToBytes(Val(resetFshmem))
        ' Byte 39 is cleared so this packet is not also taken as a flash read.
        BufferOut(39) = 0
        BufferOut(40) = btByte(0)
        BufferOut(41) = btByte(1)
        BufferOut(42) = btByte(2)
        BufferOut(43) = btByte(3)
        BufferOut(59) = 1
        hidWriteEx(VendorID, ProductID, BufferOut(0))
        ' Clearing byte 59 after the write keeps the reset flag out of later packets built from
        ' BufferOut.
        BufferOut(59) = 0
    End Sub
    Private Sub YTresult_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YTresult.TextChanged

    End Sub
    Private Sub XpulsebackbufferPrev_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XpulsebackbufferPrev.TextChanged

    End Sub
    Private Sub Xpulsebackbuffer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Xpulsebackbuffer.TextChanged

    End Sub
    Private Sub Ypulsebackbuffer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ypulsebackbuffer.TextChanged

    End Sub
    Private Sub XTresult_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XTresult.TextChanged

    End Sub
    Private Sub YpulsebackbufferPrev_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YpulsebackbufferPrev.TextChanged

    End Sub
    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button50.Click
        ' ReadFF is set and readflash cleared, so the packet carries the first request without the
        ' sector-read flag.
        ReadFF = 1
        readflash = 0
        sendrequest()
    End Sub

    ''' <summary>
    ''' Sends the request flags already set (ReadFF, readfram, reseteeprom) in a packet of its own,
    ''' with the upper control bits clear and buffer mode off.
    ''' </summary>
    Private Sub sendrequest()
        replytype = 1
        buffermode = 0
        bit4value = "0"
        bit5value = "0"
        bit6value = "0"
        bit7value = "0"
        calcit()
        sendit()
    End Sub

    ''' <summary>
    ''' Hidden debug "ReadFram": asks for the FRAM count, which the OK reply puts in Framcount.
    ''' </summary>
    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        readfram = 1
        sendrequest()
        readfram = 0
        ' Byte 58 is also zeroed after the send, so later packets built from the shared BufferOut
        ' do not repeat the request.
        BufferOut(58) = 0
    End Sub

    ''' <summary>
    ''' "Reset Flash": after a Yes, sendit carries reseteeprom in byte 59 for one packet.
    ''' </summary>
    Private Sub ResetEE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetEE.Click
        ' Answering No leaves reseteeprom unchanged and sends nothing.
        If MessageBox.Show("Are you sure you want to reset the controller's flash memory?", "***** Warning *****", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        reseteeprom = 1
        sendrequest()
    End Sub
    Private Sub RichTextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox2.TextChanged

    End Sub
    Private Sub RichTextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox4.TextChanged

    End Sub
    Private Sub sectorvalue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sectorvalue.TextChanged

    End Sub
    Private Sub startsec_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles startsec.TextChanged

    End Sub
    Private Sub BufDelay_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BufDelay.TextChanged
        bufferloaded = 0
        ' Val turns empty or non-numeric text into 0, and that value is stored under BufDelay2.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "BufDelay2", Val(BufDelay.Text))
    End Sub
    ''' <summary>
    ''' The script and the speed override are read only while a script is buffered, so any change
    ''' to them has the next Start buffer it again.
    ''' </summary>
    Private Sub Sinmrichtextbox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sinmrichtextbox4.TextChanged
        bufferloaded = 0
    End Sub
    Private Sub Speedover_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Speedover.TextChanged
        bufferloaded = 0
    End Sub
    Private Sub SpeedoverCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeedoverCheck.CheckedChanged
        bufferloaded = 0
    End Sub
    ''' <summary>
    ''' Exact stop and constant velocity are radio partners stored as one value, ExactStop 1 or 0.
    ''' The choice goes out with every buffered line, so the script is buffered again.
    ''' </summary>
    Private Sub ExactStop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExactStop.CheckedChanged
        If ExactStop.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "ExactStop", 1)
        End If
        bufferloaded = 0
    End Sub
    Private Sub constantvelocity_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles constantvelocity.CheckedChanged
        bufferloaded = 0
        If constantvelocity.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "ExactStop", 0)
        End If
    End Sub
    Private Sub Directiondelay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Directiondelay.CheckedChanged
        ' Stored as 1 or 0 on every toggle, so the registry always matches the box.
        If Directiondelay.Checked Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "Directiondelay", 1)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "Directiondelay", 0)
        End If

        bufferloaded = 0
    End Sub
    Private Sub Exactinfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exactinfo.Click
        ' BringToFront puts the info panel above any overlapping controls, and SendToBack on close
        ' returns it beneath them.
        ExactINFO2.Visible = True
        ExactINFO2.BringToFront()
    End Sub
    Private Sub closeextraoptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closeextraoptions.Click
        ExactINFO2.Visible = False
        ExactINFO2.SendToBack()
    End Sub
    ''' <summary>
    ''' ABOUT on the absolute tab opens Panel1; its CLOSE button (Button43) puts it away.
    ''' </summary>
    Private Sub Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button41.Click
        Panel1.Visible = True
        Panel1.BringToFront()
    End Sub
    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click
        Panel1.Visible = False
        Panel1.SendToBack()
    End Sub
    Private Sub Machinelabel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Machinelabel.TextChanged

    End Sub
    Private Sub Machinelabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Machinelabel.Click

    End Sub

    ' Captions of the main-tab jog group.
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub

    Private Sub Label72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label72.Click

    End Sub

    Private Sub Label79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label79.Click

    End Sub

    Private Sub Label80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label80.Click

    End Sub

    Private Sub Label81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label81.Click

    End Sub

    Private Sub Label82_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label82.Click

    End Sub

    Private Sub Label83_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label83.Click

    End Sub
    Private Sub MemberList_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown fires once, after the form is first displayed, so frmShown stays True from then
        ' on.
        frmShown = True
    End Sub
    Private Sub CloseBobbinscript_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseBobbinscript.Click
        ' Closing returns to Scriptinfo and hides MoreScriptCommands, Panel2 and Label53 together.
        MoreScriptCommands.Visible = False
        MoreScriptCommands.SendToBack()
        Scriptinfo.Visible = True
        Scriptinfo.BringToFront()
        Panel2.Visible = False
        Panel2.SendToBack()
        Label53.Visible = False
    End Sub
    Private Sub AddbobbinScript_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MoreScriptCommands.Visible = True
        MoreScriptCommands.BringToFront()
        ' The comment and pause-message fields start hidden each time the command panel opens,
        ' whatever was visible before.
        AddCommentCheck.Visible = False
        ADcomment.Visible = False
        AddPauseMessageCheck.Visible = False
        ADpauseMessage.Visible = False
        COMpickuplist.SelectedItem = 0
    End Sub
    Private Sub COMbobbinlist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COMbobbinlist.SelectedIndexChanged

    End Sub
    Private Sub COMpickuplist_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COMpickuplist.SelectedIndexChanged

    End Sub
End Class
End Namespace
