' Runs a coil-winding script from the absolute tab on a winder connected over USB.
' SinmADSTART_Click locks the tab, calls adorig3 and unlocks the tab when that call returns.
' Unless the script is already buffered, adorig3 checks the connection and the script, adds a
' zero-speed end line if there is none, and reads and resets the winder's memory counters. It then
' parses each line into a bobbin position, a feeder position, a speed and a comment, turns the
' move from the previous line's targets into pulse counts and direction bits, and sends it,
' waiting for commanddone before the next line. After buffering it sends the start command and
' polls in a DoEvents loop, updating the display from CommandNumber, pauseit, stopit and
' bufferfinish, which are set outside this code. Every command goes out as calcit then sendit,
' after the shared mode flags and bit values have been set.
Imports System
Imports System.IO.Ports
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Drawing
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.ControlChars
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.FileIO.FileSystem


Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits Form

    ''' <summary>
    ''' Start on the absolute tab (Timer4 clicks it for an aux Start). The tab stays locked, but
    ''' for Stop and Pause, while adorig3 buffers and runs the script.
    ''' </summary>
    Private Sub SinmADSTART_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SinmADSTART.Click
        ' Locking first keeps the tab's settings and script from being edited while adorig3 works.
        ' adorig3 returns only when the job finishes, is stopped or fails a check, so the
        ' Sinenable(True) below runs after the whole run.
        Sinenable(False)
        ' Each Start begins at pass 1 of a repeat loop.
        countloopcounter = 0
        loopdonecount.Text = "000001"
        ' adorig3 keeps the message loop alive with Application.DoEvents while it waits, so Stop
        ' and Pause clicks are handled during this call even though this handler has not yet
        ' returned.
        adorig3()
        ' Pause goes back to how the next run finds it.
        SinmButton15.Enabled = False
        SinmButton15.Text = "Pause"
        SinmButton15.BackColor = Color.DeepSkyBlue
        Sinenable(True)
    End Sub

    ''' <summary>
    ''' Frees (True) or locks (False) the absolute tab around a job of its own: the set adorig3
    ''' hands back on its error paths. Stop is the other way round, so a running job can be stopped.
    ''' </summary>
    Private Sub Sinenable(ByVal onoff As Boolean)
        SinmADSTART.Enabled = onoff
        ' The Stop button always takes the inverse, so after this method exactly one of Start and
        ' Stop is enabled.
        SinmButton10.Enabled = Not onoff
        SinGroupBox30.Enabled = onoff
        SinBETWINDPITCH.Enabled = onoff
        SinGroupBox27.Enabled = onoff
        SpeedoverCheck.Enabled = onoff
        Speedover.Enabled = onoff
        ReplyFreq.Enabled = onoff
        ' The failure paths in adorig3 re-enable every control set here except Button42, and they
        ' also enable SinmGroupBox1, which this method leaves alone.
        Button41.Enabled = onoff
        Button42.Enabled = onoff
        Sinmrichtextbox4.Enabled = onoff
        SinBEThome.Enabled = onoff
    End Sub

    ''' <summary>
    ''' The bufferloaded field lets a later call skip buffering. It becomes 1 only after every line
    ''' has been sent, and each stop path sets it back to 0, so the next Start sends the script
    ''' again.
    ''' </summary>
    Private Sub adorig3()

        Dim i As Object
        Dim dataline1 As String
        Dim storeline As Object
        Dim tempbit7, tempbit6, tempbit5, tempbit4, templocation1, templocation2, templocation3 As String
        Dim c1 As Double
        Dim templocation3a As Double
        Dim templocation1a As Double
        Dim templocation2a As Double
        Dim part1, part2, part3 As Object
        Dim closebracket As String
        Dim tempspeed As String
        Dim i1, i2, j, q As Object
        Dim remaindervalue1, remaindervalue2, stepmm1, tempfeedpos As Decimal
        Dim t1, t2, t3 As Object
        Dim tempworkingdirection As Object
        Dim tempworkingdirection2 As Object
        Dim tempworkingpositiony, tempworkingpositionx As Double
        Dim tempcomment As Object
        Dim steps2 As Double
        Dim commandnumbercount As Object

        ' Both checks jump to finishscript, which skips buffering and the end-of-run display but
        ' still clears the running flags and the progress bar.
        If Ascriptplugged.Text = "Un-Plugged" Then

            MsgBox("The Coil Winder does not seem to be connected to the USB Port")

            GoTo finishscript

        End If

        If Sinmrichtextbox4.Text = String.Empty Then

            MsgBox("Please load script or add command first")

            GoTo finishscript

        End If


        q = Sinmrichtextbox4.Lines.Length


        ' q is the line count, so Lines(q - 1) is the last line. The appended line has zero speed,
        ' so it moves nothing, and the text after its third comma becomes that line's comment.
        If Mid$(Sinmrichtextbox4.Lines(q - 1), 1, 6) = "0,0,0," Then


        Else

            Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + vbNewLine
            Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "0,0,0, End Of Script Press Resume "
            Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + vbNewLine


        End If


        ' Cleared here so that a Stop left over from an earlier run doesn't end this one. From now
        ' on, a 1 makes the next stopit test jump to bufferloaderend.
        stopit = 0

        ' enumerateit2 runs only when Loopmode is 0. The stopit test below runs either way and
        ' aborts with the buffer marked unloaded if stopit is 1 after it.
        If Loopmode = 0 Then

            PrepScript.Visible = True

            Call enumerateit2()


        End If


        If stopit = 1 Then
            Waitbuffering.Visible = False
            ABWHEEL.Visible = False
            PrepScript.Visible = False

            bufferloaded = 0

            GoTo bufferloaderend
        End If


        replytype = 1


        fullrev = 0


        whattab = 4


        Dim isdebugging As Integer


        layerpauserunning = 0

        itisrunning = 1

        ' pauseit is polled in the n2 loop, so clearing it here keeps a pause left from an earlier
        ' run from showing at once.
        pauseit = 0

        CommandNumber.Text = "0"


        RichTextBox2.Text = ""
        RichTextBox4.Text = ""

        'reads the ending point of the data stored in the FRAM
        'So we are not over writting our main data

        If bufferloaded = 0 Then
            ' Only a fresh buffer goes through this block: read the counters, reset memory from a
            ' start sector, read again, make room if needed, then send the buffer-init command.
            ' Each read is a calcit/sendit pair with readfram set, followed by a 1.4 s wait with
            ' DoEvents before Framcount and FramSector are read.
            buffermode = 0

            'read the Main Fram Count
            readfram = 1


            ' All four bits are cleared so a read request carries no bit values left from an
            ' earlier command.
            bit4value = "0"
            bit5value = "0"
            bit6value = "0"
            bit7value = "0"

            Call calcit()

            Call sendit()

            Application.DoEvents()

            Call Delay(1400)

            Application.DoEvents()


            readfram = 0

            MainFramCount = Val(Framcount.Text)
            MainFramSector = Val(FramSector.Text)


            ' With doeachrun checked, the reset starts from sector 0 instead of the sector just
            ' read.
            If doeachrun.Checked = True Then
                MainFramSector = 0
            End If


            ' resetFshmem must be set before dothereset is called. MainFramCount is set to the
            ' same sector, so the count and the sector start out equal.
            resetFshmem = MainFramSector
            MainFramCount = MainFramSector

            Call Delay(1400)


            Call dothereset()


            Call Delay(1400)
            buffermode = 0

            'read the Main Fram Count
            readfram = 1


            bit4value = "0"
            bit5value = "0"
            bit6value = "0"
            bit7value = "0"

            Call calcit()
            Call sendit()

            Application.DoEvents()


            Call Delay(1400)

            Application.DoEvents()


            readfram = 0

            ' These values from the second read are the ones the per-line counting starts from.
            ' The space check reads Framcount directly.
            MainFramCount = Val(Framcount.Text)
            MainFramSector = Val(FramSector.Text)

            Call Delay(1000)

            'ENOUGH SPACE?

            If Val(Framcount.Text) + (Val(Sinlinesloaded.Text) * 64) > 8388604 Then

                ' Reached when the current count plus 64 per loaded line would pass 8388604.
                ' Example: Framcount 8,300,000 with 2,000 lines needs 128,000 more, giving
                ' 8,428,000, so memory is reset from sector 0 and the counters are read once more.
                resetFshmem = 0

                Call dothereset()

                Call Delay(1200)
                buffermode = 0

                'read the Main Fram Count
                readfram = 1


                bit4value = "0"
                bit5value = "0"
                bit6value = "0"
                bit7value = "0"

                Call calcit()
                Call sendit()

                Application.DoEvents()


                'Wait 1.4 seconds

                Call Delay(1400)

                Application.DoEvents()


                readfram = 0

                MainFramCount = Val(Framcount.Text)
                MainFramSector = Val(FramSector.Text)


                Call Delay(1400)

            End If


            ' Pause stays disabled while buffering. The n2 loop enables it only when pauseit is 1
            ' or for the repeat click.
            SinmButton15.Enabled = False


            buffermode = 0
            ' initbuffercommand is raised only around this one calcit/sendit pair and dropped
            ' straight after it. buffermode 1 marks the following sends as buffered lines, and the
            ' Waitbuffering display below is shown only in that mode.
            initbuffercommand = 1

            bit4value = "0"
            bit5value = "0"
            bit6value = "0"
            bit7value = "0"


            Call calcit()

            Call sendit()


            initbuffercommand = 0
            buffermode = 1

        End If

        ' PrepScript is hidden on both paths, whether the buffer is reused or about to be filled.
        PrepScript.Visible = False

        ' With bufferloaded already 1, the lines sent by an earlier call are not sent again:
        ' parsing and sending are skipped and the run goes straight to the start command.
        If bufferloaded = 1 Then

        Else

            pulseresultback.Text = 0

            TextBox7.Text = 0

            TextBox8.Text = 0

            ' A Stop pressed while memory was read and reset ends the run before any line is sent.
            If stopit = 1 Then GoTo bufferloaderend

            ' Sinlinesdone counts from 1 and goes up only when a line is sent, which is why the
            ' messages below quote it as the line number.
            Sinlinesdone.Text = "0000001"

            SinSinBETfeederpos.Text = "0000.0000000"

            BETbobbinpos.Text = "0000000.000000"

            windsdoneforpitch = 0

            SinBETcompletedwindings.Text = "0000000.000"

            Sinmrichtextbox4.Focus()

            ' t1 is the script box's line count, and the Do loop visits every index from 0 to t1 -
            ' 1. The bar's maximum of t1 - 1 therefore matches the last j put into
            ' SinProgressBar1.Value. Format yields a string that is converted back to an Integer
            ' on assignment.
            t1 = Sinmrichtextbox4.Lines.Length

                If t1 >= 10 Then

                    t3 = t1 / 10

                Else

                    t3 = 1

                End If

            t2 = t3

            SinProgressBar1.Maximum = Format(t1 - 1, "0000000")

            SinProgressBar1.Value = 0

            SinProgressBar1.Refresh()

            If buffermode = 1 Then

                Waitbuffering.Visible = True

                ABWHEEL.Visible = True

            Else

                Waitbuffering.Visible = False

                ABWHEEL.Visible = False

            End If


            Application.DoEvents()


            Call Delay(1400)

            ' Slot 0 of each store is the origin, with zero positions and zero speed. Script line
            ' j fills slot j + 1, so each move is measured from slot j and the first line moves
            ' from 0.
            part2FeedPosStore(0) = "0000.0000000"

            part1BobbinPosStore(0) = "0000000.000000"

            part3SpeedPosStore(0) = "0000"

            commentsinline(0) = ""

            i = 0

            ' These totals are summed from each sent line's xpulses and ypulses below.
            TotalYpulses = 0

            TotalXpulses = 0

            CommandNumber.Text = "0"

            j = 0

            Do

                'REM  j in the loop is the line number

                storeline = bigstorestring(j)

                ' Empty entries and "*" entries are neither parsed nor sent. Their slot repeats the
                ' previous line's targets, so the next line's move is measured from there.
                If storeline = "" Or storeline = "*" Then
                    part1BobbinPosStore(j + 1) = part1BobbinPosStore(j)
                    part2FeedPosStore(j + 1) = part2FeedPosStore(j)
                    part3SpeedPosStore(j + 1) = part3SpeedPosStore(j)
                    commentsinline(j + 1) = ""
                    j = j + 1
                Else


                    temp = ""

                    tempcomment = ""

                    part1 = ""

                    part2 = ""

                    part3 = ""

                    ' Each line is split on commas by a small state machine in which i1 names the
                    ' field being filled: 1 is the bobbin position, 2 the feeder position, 3 the
                    ' speed and 4 the comment. A comma moves i1 on and is not copied, and GoTo n1
                    ' skips the later field tests so each character is used once.
                    i1 = 1

                    For i2 = 1 To Len(storeline)

                        temp = Mid(CStr(storeline), i2, 1)

                        If i1 = 1 Then

                            If temp = "," Then

                                i1 = 2

                                GoTo n1

                            End If

                            part1 = part1 & temp

                        End If

                        If i1 = 2 Then

                            If temp = "," Then

                                i1 = 3

                                GoTo n1

                            End If

                            part2 = part2 & temp

                        End If

                        If i1 = 3 Then

                            If temp = "," Then

                                i1 = 4

                                GoTo n1

                            End If

                            part3 = part3 & temp

                        End If

                        ' The fourth comma sets i1 to 5, which nothing tests, so the rest of the
                        ' line is dropped. Example: 12.5,3.25,300,wind layer,x gives part1 12.5,
                        ' part2 3.25, part3 300 and the comment wind layer.
                        If i1 = 4 Then

                            If temp = "," Then

                                i1 = 5

                            Else

                                tempcomment = tempcomment & temp

                            End If

                        End If
n1:


                    Next

                    'Part 4 is the comment

                    'First do Feeder Pos

                    remaindervalue2 = 0

                    ' Val reads the leading number and ignores the rest, so a missing or
                    ' non-numeric field counts as 0, and 0 passes both resolution checks.
                    tempfeedpos = Val(part2)

                    ' Feeder positions must be whole numbers of pulses, stepmm being the feeder
                    ' distance per pulse (pitch / steps per rev). The pulses are worked out from
                    ' the pitch and steps, as a stepmm such as 4 / 600 has no exact decimal.
                    ' Decimal Mod keeps the test exact: 1.25 with 0.05 passes, while 1.23 is 24.6
                    ' pulses and fails.
                    remaindervalue2 = (tempfeedpos * CDec(Val(FeederStepsPerRev.Text)) / CDec(Val(ballscrewpitch.Text))) Mod 1

                    If remaindervalue2 = 0 Then
                    Else

                        ' On failure the winder gets stopbutton and the tab is unlocked here. The
                        ' line is still stored, and it is sent below; stopit = 1 then ends the run
                        ' at the wait after that send, and bufferloaded 0 makes the next Start
                        ' buffer again.
                        MsgBox("Sorry the feeder position on line " & Sinlinesdone.Text & " is not divisable by the resolution of " & stepmm.Text)

                        homeoption = 0

                        stopit = 1

                        comments.BackColor = Color.White

                        buffermode = 1

                        startbufferrunning = 0

                        itisrunning = 0

                        initbuffercommand = 0

                        startbufferrunning = 0

                        Call stopbutton()

                        SinmButton15.Text = "Pause"

                        SinmButton15.BackColor = Color.DeepSkyBlue

                        PictureBox15.Image = My.Resources.anistatic

                        SinmADSTART.Enabled = True

                        SinmButton10.Enabled = False

                        SinGroupBox30.Enabled = True

                        SinmGroupBox1.Enabled = True

                        SinBETWINDPITCH.Enabled = True

                        SinGroupBox27.Enabled = True

                        SinmButton10.Enabled = False

                        SinmADSTART.Enabled = True

                        SinProgressBar1.Value = 0

                        SinGroupBox27.Enabled = True

                        SpeedoverCheck.Enabled = True

                        Speedover.Enabled = True

                        ReplyFreq.Enabled = True

                        Button41.Enabled = True

                        Sinmrichtextbox4.Enabled = True

                        SinBEThome.Enabled = True

                        SinProgressBar1.Refresh()


                    End If


                    remaindervalue2 = 0

                    ' Bobbin resolution is one step as a fraction of a revolution. With 200 steps
                    ' per rev that is 0.005, so 10.0025 fails: it is 2000.5 steps. The steps are
                    ' counted from stepsrev, as a resolution such as 1 / 600 has no exact decimal.
                    stepmm1 = 1 / Val(stepsrev.Text)

                    ' tempfeedpos is reused here for the bobbin position. stepmm1 is used only in
                    ' the message.
                    tempfeedpos = Val(part1)

                    ' Example with stepsrev 200: 12.5 gives 2500 with a remainder of 0 and passes.
                    remaindervalue2 = (tempfeedpos * CDec(Val(stepsrev.Text))) Mod 1

                    If remaindervalue2 = 0 Then
                    Else

                        ' The handling is the same as for the feeder check. Both checks can fail
                        ' on one line, which gives two messages.
                        MsgBox("Sorry the bobbin position on line " & Sinlinesdone.Text & " is not divisable by the resolution of " & stepmm1)

                        homeoption = 0

                        stopit = 1

                        comments.BackColor = Color.White

                        buffermode = 1

                        startbufferrunning = 0

                        itisrunning = 0

                        initbuffercommand = 0

                        startbufferrunning = 0

                        Call stopbutton()

                        SinmButton15.Text = "Pause"

                        SinmButton15.BackColor = Color.DeepSkyBlue

                        PictureBox15.Image = My.Resources.anistatic

                        SinmADSTART.Enabled = True

                        SinmButton10.Enabled = False

                        SinGroupBox30.Enabled = True

                        SinmGroupBox1.Enabled = True

                        SinBETWINDPITCH.Enabled = True

                        SinGroupBox27.Enabled = True

                        SinmButton10.Enabled = False

                        SinmADSTART.Enabled = True

                        SinProgressBar1.Value = 0

                        SinGroupBox27.Enabled = True

                        SpeedoverCheck.Enabled = True

                        Speedover.Enabled = True

                        ReplyFreq.Enabled = True

                        Button41.Enabled = True

                        Sinmrichtextbox4.Enabled = True

                        SinBEThome.Enabled = True

                        SinProgressBar1.Refresh()


                    End If


                    'Now we take that information

                    part1BobbinPosStore(j + 1) = Format(Val(part1), "0000000.000000")

                    ' A fixed pattern makes each slot a padded string, so 12.5 becomes
                    ' 0000012.500000. The equality tests below compare these strings, so 12.5 and
                    ' 12.50 in the script count as the same position.
                    part2FeedPosStore(j + 1) = Format(Val(part2), "0000.0000000")

                    commentsinline(j + 1) = tempcomment

                    ' With SpeedoverCheck ticked, every line is stored with the override speed,
                    ' which then feeds basespeed and SinBETRPM. The zero-speed test below still
                    ' reads part3 from the script.
                    If SpeedoverCheck.Checked = True Then
                        part3SpeedPosStore(j + 1) = Format(Val(Speedover.Text), "0000")
                    Else
                        part3SpeedPosStore(j + 1) = Format(Val(part3), "0000")
                    End If

                    ' Now we check if there is any movement and/or direction
                    ' check for Bobbin

                    If Val(part3) = 0 Then

                        ' A zero-speed line, or one whose speed is missing, moves nothing, as its
                        ' stored speed is 0. Its positions are replaced by the
                        ' previous line's, so the next line's movement is measured from where the
                        ' machine really is. The appended 0,0,0 end line takes this path.
                        xpulses.Text = "0"

                        ypulses.Text = "0"

                        part1BobbinPosStore(j + 1) = Format(Val(part1BobbinPosStore(j)), "0000000.000000")

                        part2FeedPosStore(j + 1) = Format(Val(part2FeedPosStore(j)), "0000.0000000")

                    Else

                        ' steps2 holds steps per bobbin revolution here. It is reused below for
                        ' the feeder's distance per pulse, so bobbin distance is multiplied by it
                        ' while feeder distance is divided by it.
                        steps2 = Val(stepsrev.Text)

                        ' Equal padded strings mean no bobbin move, so ypulses is 0 and bit1value
                        ' keeps whatever the last moving line set.
                        If part1BobbinPosStore(j + 1) = part1BobbinPosStore(j) Then

                            ypulses.Text = "0"

                        Else

                            ' This is the sign of the new position only. Together with the
                            ' comparison below, it picks which subtraction is taken so that c1
                            ' ends up as the distance once any minus sign is dropped.
                            If Mid$(part1BobbinPosStore(j + 1), 1, 1) = "-" Then

                                tempworkingdirection = 1

                            Else

                                tempworkingdirection = 0

                            End If

                            'first set direction

                            If Val(part1BobbinPosStore(j + 1)) > Val(part1BobbinPosStore(j)) Then

                                ' Example with stepsrev 200: from 10 to 12.5, c1 is 2.5 and
                                ' ypulses is 500. A rise sets bit1value to 1, or to 0 when
                                ' Reversebobbin is ticked.
                                tempworkingpositiony = Val(part1BobbinPosStore(j + 1))

                                tempworkingpositionx = Val(part1BobbinPosStore(j))

                                If tempworkingdirection = 0 Then

                                    c1 = tempworkingpositiony - tempworkingpositionx

                                    tempwirecalc = Math.Round(c1, 6)

                                    ypulses.Text = tempwirecalc * steps2

                                    'finished calulating the bobbin pulses

                                    If Reversebobbin.Checked = True Then

                                        bit1value = 0

                                    Else
                                        bit1value = 1

                                    End If

                                Else

                                    ' Both positions are negative here, so old minus new is
                                    ' negative, and Mid from character 2 drops its minus sign.
                                    ' Example: from -5 to -3 gives -2, then 2, so 400 pulses at
                                    ' 200 steps.
                                    c1 = tempworkingpositionx - tempworkingpositiony

                                    tempwirecalc = Math.Round(c1, 6)

                                    tempwirecalc = Mid(tempwirecalc, 2)

                                    ypulses.Text = tempwirecalc * steps2

                                    'finished calulating the bobbin pulses

                                    If Reversebobbin.Checked = True Then

                                        bit1value = 0

                                    Else

                                        bit1value = 1

                                    End If
                                End If

                            End If


                            'POINT 2
                            'case where new position is less than original

                            If Val(part1BobbinPosStore(j + 1)) < Val(part1BobbinPosStore(j)) Then

                                tempworkingpositiony = Val(part1BobbinPosStore(j + 1))

                                tempworkingpositionx = Val(part1BobbinPosStore(j))

                                If tempworkingdirection = 0 Then

                                    ' A fall sets bit1value to 0, or to 1 when reversed, the
                                    ' opposite of a rise. Example: from 12.5 down to 10 gives c1
                                    ' 2.5, again 500 pulses.
                                    c1 = tempworkingpositionx - tempworkingpositiony

                                    tempwirecalc = Math.Round(c1, 6)

                                    ypulses.Text = tempwirecalc * steps2

                                    'finished calulating the bobbin pulses

                                    If Reversebobbin.Checked = True Then

                                        bit1value = 1

                                    Else

                                        bit1value = 0

                                    End If

                                Else

                                    ' With the new position negative, new minus old is negative
                                    ' and its minus sign is cut off. Example: from 2 down to -1
                                    ' gives -3, then 3, so 600 pulses at 200 steps.
                                    c1 = tempworkingpositiony - tempworkingpositionx

                                    tempwirecalc = Math.Round(c1, 6)

                                    tempwirecalc = Mid(tempwirecalc, 2)

                                    ypulses.Text = tempwirecalc * steps2

                                    'finished calulating the bobbin pulses


                                    If Reversebobbin.Checked = True Then

                                        bit1value = 1

                                    Else

                                        bit1value = 0

                                    End If

                                End If

                            End If

                        End If


                        'now xpulses

                        steps2 = Val(stepmm.Text)

                        ' This only picks which subtraction fills c1, since the minus sign is
                        ' stripped after both branches anyway.
                        If Mid$(part2FeedPosStore(j + 1), 1, 1) = "-" Then

                            tempworkingdirection2 = 1

                        Else

                            tempworkingdirection2 = 0

                        End If

                        ' No feeder move gives 0 pulses and leaves bit0value as the last moving
                        ' line set it.
                        If part2FeedPosStore(j + 1) = part2FeedPosStore(j) Then

                            xpulses.Text = "0"

                        Else

                            If Val(part2FeedPosStore(j + 1)) > Val(part2FeedPosStore(j)) Then

                                tempworkingpositiony = Val(part2FeedPosStore(j + 1))

                                tempworkingpositionx = Val(part2FeedPosStore(j))

                                If tempworkingdirection2 = 0 Then

                                    ' For the feeder, a rise sets bit0value to 0, or to 1 with
                                    ' ReverseFeeder ticked, the opposite sense of the bobbin's
                                    ' bit1value. Both sign branches set the same bit.
                                    c1 = tempworkingpositiony - tempworkingpositionx

                                    If ReverseFeeder.Checked = True Then

                                        bit0value = 1

                                    Else

                                        bit0value = 0

                                    End If

                                Else

                                    c1 = tempworkingpositionx - tempworkingpositiony

                                    If ReverseFeeder.Checked = True Then

                                        bit0value = 1

                                    Else

                                        bit0value = 0

                                    End If

                                End If

                            End If

                            If Val(part2FeedPosStore(j + 1)) < Val(part2FeedPosStore(j)) Then

                                tempworkingpositiony = Val(part2FeedPosStore(j + 1))

                                tempworkingpositionx = Val(part2FeedPosStore(j))

                                If tempworkingdirection2 = 0 Then

                                    ' A fall sets bit0value to 1, or to 0 when reversed.
                                    c1 = tempworkingpositionx - tempworkingpositiony

                                    If ReverseFeeder.Checked = True Then

                                        bit0value = 0

                                    Else

                                        bit0value = 1

                                    End If

                                Else

                                    c1 = tempworkingpositiony - tempworkingpositionx

                                    If ReverseFeeder.Checked = True Then

                                        bit0value = 0

                                    Else

                                        bit0value = 1

                                    End If


                                End If

                            End If


                            ' c1 is a Double. Mid$ reads its text, and storing the rest back turns
                            ' it into a positive number again.
                            If Mid$(c1, 1, 1) = "-" Then

                                c1 = Mid$(c1, 2)

                            End If

                            ' Example with stepmm 0.05: from 1.0 to 1.25, c1 is 0.25 and xpulses
                            ' is 5. A c1 that is not above 0 leaves 0 pulses.
                            If c1 > 0 Then

                                tempwirecalc = Math.Round(c1, 6)

                                xpulses.Text = tempwirecalc / steps2

                            Else
                                xpulses.Text = "0"
                            End If
                        End If

                        'finished calculating the feeder pulses

                        If (Val(xpulses.Text)) > (Val(ypulses.Text)) Then
                            ' Both branches give basespeed the stored speed times speedmultiplier,
                            ' e.g. 300 × 4 = 1200, whichever axis has more pulses.
                            basespeed.Text = Val(part3SpeedPosStore(j + 1)) * Val(speedmultiplier.Text)
                        Else
                            basespeed.Text = Val(part3SpeedPosStore(j + 1)) * Val(speedmultiplier.Text)
                        End If

                    End If

                    'Lets get ready to send the information

                    bit5value = "0" 'turn off all clear

                    bit6value = "0" 'motor enable

                    Application.DoEvents()

                    'send the data out
                    bufferCs = 1
                    ' bufferCs is 1 only while a line is being sent. It is cleared after the wait,
                    ' the counter update and any BufDelay. loopitcheck carries the line index j.
                    loopitcheck = j

                    debugSE = 1
                    ' commanddone is cleared before sending and set to 1 outside this method. The
                    ' loop spins with DoEvents until then, and a stopit seen here abandons
                    ' buffering with the buffer marked unloaded.
                    commanddone = 0
                    Call calcit()
                    Call sendit()


                    Do Until commanddone = 1

                        If stopit = 1 Then
                            Waitbuffering.Visible = False
                            ABWHEEL.Visible = False
                            bufferloaded = 0

                            GoTo bufferloaderend

                        End If

                        Application.DoEvents()

                    Loop

                    ' A count equal to the sector means this line starts a new block: the sector
                    ' moves on by 4096 after a 400 ms wait. At 64 per line this happens every 64
                    ' lines. From count 0 and sector 0, the first line lifts the sector to 4096,
                    ' and the 65th line, at count 4096, lifts it to 8192.
                    If MainFramCount = MainFramSector Then

                        MainFramSector = MainFramSector + 4096

                        Call Delay(400)

                    End If


                    If MainFramCount = MainFramSector - 64 Then

                    End If

                    If MainFramCount = MainFramSector + 64 Then

                    End If

                    MainFramCount = MainFramCount + 64


                    ' BufDelay is an optional pause in ms between buffered lines. A value of 0 or
                    ' a blank box skips it.
                    If Val(BufDelay.Text) > 0 Then
                        Call Delay(Val(BufDelay.Text))
                    End If


                    bufferCs = 0

                    TotalYpulses = TotalYpulses + Val(ypulses.Text)

                    TotalXpulses = TotalXpulses + Val(xpulses.Text)


                    Sinlinesdone.Text = Format(Val(Sinlinesdone.Text) + 1, "0000000")

                    ' The bar shows the 0-based index j, which tops out at t1 - 1, the maximum set
                    ' above.
                    SinProgressBar1.Value = j

                    Application.DoEvents()

                    j = j + 1

                End If

                ' Checked after every line, blank ones included, so Stop also works across a
                ' stretch of blank lines.
                If stopit = 1 Then
                    Waitbuffering.Visible = False
                    ABWHEEL.Visible = False

                    bufferloaded = 0



                    GoTo bufferloaderend
                End If


            Loop Until j = Val(t1)


            ' Set only after every index up to t1 - 1 was handled without a stop, so a later call
            ' skips straight to the start command.
            bufferloaded = 1

        End If


        ' From here on, the fresh-buffer and reused-buffer paths run the same way.
        Sinlinesdone.Text = "0000000"

        Waitbuffering.Visible = False

        ABWHEEL.Visible = False

        If Loopmode = 0 Then
            Call Delay(1000)
        End If


        SinProgressBar1.Value = 0

        SinProgressBar1.Refresh()


        buffermode = 0
        ' startbufferrunning 1 with buffermode 0 makes this calcit/sendit pair the start command.
        ' From then on the run is followed through fields set outside this method.
        startbufferrunning = 1

        Call calcit()
        Call sendit()

        commanddone = 0
        buffermode = 0
        bufferfinish = 0
        PictureBox15.Image = My.Resources.anigif1

        CommandNumber.Text = "0"

        ' Before any progress arrives, the first script line is highlighted and origin slot 0 is
        ' shown as the current position.
        storeline = Sinmrichtextbox4.Lines(0)

        Sinmrichtextbox4.HideSelection = False

        Sinmrichtextbox4.Select(Sinmrichtextbox4.GetFirstCharIndexFromLine(0), Len(storeline))

        SinSinBETfeederpos.Text = part2FeedPosStore(0)

        BETbobbinpos.Text = part1BobbinPosStore(0)
n2:
        If Repeatloop.Checked = True Then

            ' Nothing is clicked on the last pass, where countloopcounter equals Countofloop - 1.
            ' On earlier passes, once Sinlinesdone reaches Sinlinesloaded, the Pause button is
            ' clicked in code to carry on. It is enabled only for the click because PerformClick
            ' does nothing on a disabled button.
            If countloopcounter = Val(Countofloop.Text) - 1 Then


            ElseIf Val(Sinlinesdone.Text) = Val(Sinlinesloaded.Text) Then

                SinmButton15.Enabled = True

                SinmButton15.PerformClick()

                SinmButton15.Enabled = False

            End If

        End If

        ' Stop leaves bufferloaded 0, so the next Start sends the script again. A finish leaves it
        ' 1.
        If stopit = 1 Then
            bufferloaded = 0
            GoTo bufferloaderend
        End If

        If bufferfinish = 1 Then
            GoTo bufferloaderend
        End If

        If commanddone = 1 Then


            SinProgressBar1.Value = CInt(Val(CommandNumber.Text) - 1)

            storeline = Sinmrichtextbox4.Lines(CInt(Val(CommandNumber.Text) - 1))

            Sinmrichtextbox4.HideSelection = False

            Sinmrichtextbox4.Select(Sinmrichtextbox4.GetFirstCharIndexFromLine(CInt(Val(CommandNumber.Text) - 1)), Len(storeline))

            SinSinBETfeederpos.Text = part2FeedPosStore(CInt(Val(CommandNumber.Text) - 1))

            BETbobbinpos.Text = part1BobbinPosStore(CInt(Val(CommandNumber.Text) - 1))

            Sinlinesdone.Text = Format(Val(CommandNumber.Text), "0000000")

            SinBETRPM.Text = Format(Val(part3SpeedPosStore(CInt(Val(CommandNumber.Text)))), "0000")

            commanddone = 0

            comments.BackColor = Color.White

            comments.Text = commentsinline(CInt(Val(CommandNumber.Text)))


        End If

        If pauseit = 1 Then

            ' While paused, the Pause button is enabled. The positions come from slot
            ' CommandNumber, the current line's targets, not from slot CommandNumber - 1 as in the
            ' progress branch.
            SinmButton15.Enabled = True


            storeline = Sinmrichtextbox4.Lines(CInt(Val(CommandNumber.Text) - 1))

            Sinmrichtextbox4.HideSelection = False

            Sinmrichtextbox4.Select(Sinmrichtextbox4.GetFirstCharIndexFromLine(CInt(Val(CommandNumber.Text) - 1)), Len(storeline))

            SinSinBETfeederpos.Text = part2FeedPosStore(CInt(Val(CommandNumber.Text)))

            BETbobbinpos.Text = part1BobbinPosStore(CInt(Val(CommandNumber.Text)))


            ' The comment turns yellow on any pause, except at the last line while loopdonecount
            ' is short of Countofloop, where the Repeatloop branch carries on by itself.
            If Val(Sinlinesdone.Text) = Val(Sinlinesloaded.Text) Then

                If Val(loopdonecount.Text) = Val(Countofloop.Text) Then

                    comments.BackColor = Color.Yellow

                    comments.Text = commentsinline(CInt(Val(CommandNumber.Text)))

                End If

            Else


                comments.BackColor = Color.Yellow

                comments.Text = commentsinline(CInt(Val(CommandNumber.Text)))


            End If


            Sinlinesdone.Text = Format(Val(CommandNumber.Text), "0000000")

            SinBETRPM.Text = Format(Val(part3SpeedPosStore(CInt(Val(CommandNumber.Text)))), "0000")


        Else

            ' Pause stays disabled whenever the run is not paused.
            SinmButton15.Enabled = False

        End If

        Application.DoEvents()

        ' This loop has no exit of its own. It spins until stopit or bufferfinish sends it to
        ' bufferloaderend, and DoEvents on each pass lets other handlers change those fields.
        GoTo n2

bufferloaderend:

        Call Delay(100)


        ' bufferloaded is 1 here only when bufferfinish ended the run, because every stop path
        ' clears it first. The final positions come from slot CommandNumber, the last line's
        ' targets.
        If bufferloaded = 1 Then


            SinSinBETfeederpos.Text = part2FeedPosStore(CInt(Val(CommandNumber.Text)))

            BETbobbinpos.Text = part1BobbinPosStore(CInt(Val(CommandNumber.Text)))


            storeline = Sinmrichtextbox4.Lines(CInt(Val(CommandNumber.Text) - 1))

            Sinmrichtextbox4.HideSelection = False

            Sinmrichtextbox4.Select(Sinmrichtextbox4.GetFirstCharIndexFromLine(CInt(Val(CommandNumber.Text) - 1)), Len(storeline))

            Sinlinesdone.Text = Format(Val(CommandNumber.Text), "0000000")


        End If

finishscript:

        ' Every exit reaches this point, including the unplugged and empty-script checks. The
        ' running flags, animation and RPM display are therefore reset before control returns to
        ' SinmADSTART_Click.
        SinProgressBar1.Value = 0

        buffermode = 0

        startbufferrunning = 0

        itisrunning = 0

        PictureBox15.Image = My.Resources.anistatic

        SinBETRPM.Text = "0000"


    End Sub


End Class
End Namespace
