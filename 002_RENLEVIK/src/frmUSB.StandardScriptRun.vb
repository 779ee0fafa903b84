' Runs the script in ScriptWindow one line at a time on the UI thread. Each line is dispatched by
' its leading code and read from fixed character positions. The code then drives homing, guide
' moves, pauses, delays, HID writes and winding moves through other methods of the form. Control
' and status pass through shared form fields (stopit, pauseit, puaseforthis, commanddone,
' ScriptPaused, itisrunning), which other handlers can change while the loop spins on DoEvents.
' Every exit, whether normal completion, stop, timeout cancel or an empty script, passes through
' the lineschecked label so that controls are re-enabled.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices
Imports AxAcroPDFLib
Namespace RENLEVIK
Partial Public Class frmUSB
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the position and winding displays and the run flags before any line is read, so a new
    ''' run never starts from the previous run's counters or pause state.
    ''' </summary>
    Private Sub startroutine()
        Fpos.Text = "000.0000000"
        GBwindscomplete.Text = "00000.00"
        ADGpos.Text = "00.0000"
        bit3value = 0
        bobbininscriptrunning = 0 'OK
        whattab = 2

        layerpauserunning = 0
        itisrunning = 1
        pauseit = 0
        bit7value = 0
        stopit = 0
        Dim startwinding As Object
        Dim maxlines As String
        Dim maxline As Object
        Dim maxstepscount As Object
        Dim counting As Object
        Dim counting2 As Object
        Dim linestart As Object
        Dim lineindex As Object
        Dim Line As Object
        Dim winding As Object
        counting = 0
        counting2 = 0
        puaseforthis = 0
        steptype = 1 'OK  
        counterwind = 0
        stepup1 = 1 'OK
        DCcount = 1
        startwinding = 0
        countercalc = 0
        maxstepscount = 0 ''OK


        ' controlbits is captured once per run, so toggling CheckBox8 during the run has no effect
        ' until the next start.
        If CheckBox8.Checked = True Then controlbits = 1 Else controlbits = 0

        onlycommanddone = 0
        stopit = 0
        countup = 2
        ' ADLabel8 counts executed commands as six digits and is incremented by each command
        ' branch below.
        ADLabel8.Text = "000000"
        If TextBox40.Text = "Un-Plugged" Then
        End If
        ' Script editing, loading and saving controls are disabled for the run, and lineschecked
        ' turns them back on.
        ADLoadScript.Enabled = False
        analyse.Enabled = False
        ADSaveScript.Enabled = False
        ADclearwindow.Enabled = False
        ADButton7.Enabled = False
        ADButton18.Enabled = False
        ADButton12.Enabled = True
        ADButton24.Enabled = False
        ADButton25.Enabled = False
        replytype = 1
        ' With no script text there is nothing to run, so the code jumps straight to the cleanup
        ' at lineschecked.
        If ScriptWindow.Text = String.Empty Then
            MessageBox.Show("Please load script or add command first", "CyvaLor Coil Winder Arm Controller Software")
            GoTo lineschecked
        Else

        End If

        ScriptWindow.Focus()
        ' The line count is taken once, and the For bound below is fixed from this value.
        maxlines = ScriptWindow.Lines.Length
        ADwindingsscript.Text = "00000.000"
        ADFpos.Text = "000.0000000"
        For lineindex = 0 To Val(maxlines - 1)
            Line = ScriptWindow.Lines(lineindex)
            ' HideSelection is False so the line being executed stays highlighted while focus
            ' moves to other controls.
            ScriptWindow.HideSelection = False
            ' Empty lines are only highlighted, and they fall through to the stop and pause checks
            ' with no command sent.
            If Line = "" Then
                ScriptWindow.Select(ScriptWindow.GetFirstCharIndexFromLine(lineindex), Len(Line))
            Else

                ScriptWindow.Select(ScriptWindow.GetFirstCharIndexFromLine(lineindex), Len(Line))

                ' An M2 line opens a repeat block, and its count is the text from character 14 to
                ' the end. linestart is set one below this line so that Next lands back on the M2
                ' line.
                If Mid(Line, 1, 2) = "M2" Then
                    maxline = Mid(Line, 14, Len(Line) - 13)
                    linestart = lineindex - 1
                End If

                ' M2 and M3 are tested on their own, outside the ElseIf chain below. An M3 line
                ' adds one to counting2 and, until counting2 equals the M2 count, sets lineindex
                ' back so the block runs again. With a count of 3, the first two M3 hits jump back
                ' and the third resets counting2 to 0 and continues, so the block runs three
                ' times.
                If Mid(Line, 1, 2) = "M3" Then
                    counting2 = counting2 + 1
                    If counting2 = maxline Then
                        counting2 = 0

                    Else
                        lineindex = linestart

                    End If

                End If


                ' M4 clears the winding totals (counterwind, startwinding, maxstepscount) and the
                ' Y pulse display before later lines add to them.
                If Mid(Line, 1, 2) = "M4" Then 'ok

                    counterwind = 0
                    startwinding = 0
                    maxstepscount = 0
                    Ytotalpulses.Text = 0
                    ADwindingsscript.Text = "00000.000"
                    ADLabel8.Text = Format(Val(ADLabel8.Text) + 1, "000000")
                ElseIf Mid(Line, 1, 2) = "M5" Then 'ok
                    Ytotalpulses.Text = 0
                    tempADFPOS.Text = 0
                    ADFpos.Text = "000.0000000"
                    ADLabel8.Text = Format(Val(ADLabel8.Text) + 1, "000000")
                ElseIf Mid(Line, 1, 2) = "M7" Then 'ok

                    ' M7 calls ADjumptozero and then zeroes the feeder position fields.
                    ADjumptozero()
                    ADLabel8.Text = Format(Val(ADLabel8.Text) + 1, "000000")
                    itisrunning = 1 'ok
                    tempADFPOS.Text = "000.0000000"
                    ADFpos.Text = "000.0000000"
                    jogit = 0
                ElseIf Mid(Line, 1, 2) = "M8" Then 'ok
                    ' M8 puts the script's offset (characters 6 to 16) into ADOffsetMM for the
                    ' homing and seek calls, then restores the user's value afterwards.
                    Dim tempoffset As Object
                    tempoffset = ADOffsetMM.Text
                    ADOffsetMM.Text = Mid(Line, 6, 11)

                    homeitnow()
                    homechosen = 0
                    Seek = 1
                    checkhood()

                    ' DoEvents gives a Stop click a chance to set stopit before Seekitnow is
                    ' called.
                    System.Windows.Forms.Application.DoEvents()

                    If stopit = 1 Then
                    Else
                        Seekitnow()
                    End If
                    ADOffsetMM.Text = tempoffset

                    ADFpos.Text = "000.0000000"
                    tempADFPOS.Text = 0
                    ADLabel8.Text = Format(Val(ADLabel8.Text) + 1, "000000")
                    jogit = 0
                    replytype = 1
                    homeoption = 0
                    whattab = 2
                    itisrunning = 1

                    ' Character 20 of an M8 line is the pause-after flag, and it is handled after
                    ' the command by the puaseforthis block below.
                    If Mid(Line, 20, 1) = "1" Then
                        puaseforthis = 1
                    End If

                ElseIf Mid(Line, 1, 2) = "M9" Then 'ok


                    ' M9 works the same way for the guide: the offset from characters 6 to 12
                    ' replaces ADAxisThreeOFFSET only for the homeguide call, and the pause flag
                    ' is at character 16.
                    Dim tempADAxisThreeOFFSET As Object
                    tempADAxisThreeOFFSET = ADAxisThreeOFFSET.Text
                    ADAxisThreeOFFSET.Text = Mid(Line, 6, 7)

                    homeguide()
                    ADAxisThreeOFFSET.Text = tempADAxisThreeOFFSET
                    ADGpos.Text = "00.0000"
                    jogit = 0

                    If Mid(Line, 16, 1) = "1" Then
                        puaseforthis = 1
                    End If
                    ADLabel8.Text = Format(Val(ADLabel8.Text) + 1, "000000")
                ElseIf Mid(Line, 1, 3) = "M10" Then 'ok
                    BufferOut(0) = 0
                    BufferOut(1) = 0
                    BufferOut(1) = 0
                    ' M10 sends a HID buffer with byte 49 set to 2, and M11 sends one with 3. The
                    ' byte is zeroed after the write so later reports do not carry it.
                    BufferOut(49) = 2
                    HIDDLLInterface.hidWriteEx(VendorID, ProductID, BufferOut(0))
                    BufferOut(49) = 0
                ElseIf Mid(Line, 1, 3) = "M11" Then
                    BufferOut(0) = 0
                    BufferOut(1) = 0
                    BufferOut(1) = 0
                    BufferOut(49) = 3
                    HIDDLLInterface.hidWriteEx(VendorID, ProductID, BufferOut(0))
                    BufferOut(49) = 0

                ElseIf Mid(Line, 1, 2) = "G3" Then
                    checkhood()
                    If returntozero.Checked = True Then returntozero.Checked = False
                    fullrev = 1
                    pickup = 2
                    switchthem()
                    ComboBox1.SelectedIndex = Mid(Line, 11, 3)
                    calcbobbinwire()
                    bobbininscriptrunning = 1
                    tplmode = 1
                    ' The script's feeder position and winding total are copied into the fields
                    ' used by startcoilwinding, so the winding continues from where the script
                    ' stands.
                    Fpos.Text = ADFpos.Text
                    GBwindscomplete.Text = ADwindingsscript.Text
                    ' The script waits here until startcoilwinding returns. bobbininscriptrunning
                    ' is 1 only for the length of that call.
                    startcoilwinding()
                    ADLabel8.Text = Format(Val(ADLabel8.Text) + 1, "000000")
                    whattab = 2
                    itisrunning = 1
                    ' G3 clears fullrev after winding. The G4 branch leaves fullrev at 1.
                    fullrev = 0
                    bobbininscriptrunning = 0
                    Button21.Enabled = True

                ElseIf Mid(Line, 1, 2) = "G4" Then
                    checkhood()
                    If returntozero.Checked = True Then returntozero.Checked = False
                    fullrev = 1
                    pickup = 1
                    switchthem()
                    ComboBox3.SelectedIndex = Mid(Line, 11, 3)
                    calcbobbinwire()
                    bobbininscriptrunning = 1
                    Fpos.Text = ADFpos.Text
                    tplmode = 1
                    GBwindscomplete.Text = ADwindingsscript.Text
                    startcoilwinding()
                    ADLabel8.Text = Format(Val(ADLabel8.Text) + 1, "000000")
                    whattab = 2
                    itisrunning = 1
                    bobbininscriptrunning = 0
                    Button21.Enabled = True
                ElseIf Mid(Line, 1, 2) = "G5" Then
                    checkhood()
                    System.Windows.Forms.Application.DoEvents()
                    G5inscript = 1

                    Dim temppos As Object
                    Dim tempWIREGUIDEspeed As Object
                    temppos = ADAxisThreeTRAVEL.Text
                    tempWIREGUIDEspeed = WIREGUIDEspeed.Text
                    ADAxisThreeTRAVEL.Text = Mid(Line, 6, 7)
                    WIREGUIDEspeed.Text = Mid(Line, 24, 4)

                    If Mid(Line, 16, 1) = "1" Then
                        moveguideforward()
                        ' ADGpos tracks the guide position in software. For example, 01.5000 moved
                        ' forward by 0.25 shows 01.7500.
                        ADGpos.Text = Val(ADGpos.Text) + Val(ADAxisThreeTRAVEL.Text)
                        ADGpos.Text = Format(Val(ADGpos.Text), "00.0000")
                    Else
                        moveguideback()
                        ADGpos.Text = Val(ADGpos.Text) - Val(ADAxisThreeTRAVEL.Text)
                        ADGpos.Text = Format(Val(ADGpos.Text), "00.0000")
                    End If
                    If Val(Mid(Line, 20, 1)) = "1" Then
                        puaseforthis = 1
                    Else
                        puaseforthis = 0
                    End If

                    ADAxisThreeTRAVEL.Text = temppos
                    WIREGUIDEspeed.Text = tempWIREGUIDEspeed
                    G5inscript = 0
                    ADLabel8.Text = Format(Val(ADLabel8.Text) + 1, "000000")

                ElseIf Mid(Line, 1, 2) = "M1" Then 'ok I have a pause button
                    ScriptPaused = 1
                    MessageLabel.Text = Mid(Line, 4, Len(Line))
                    If MessageLabel.Text = "" Then
                    Else
                        MessageLabel.Visible = True
                    End If
                    ADButton19.Enabled = True
                    ADButton19.Text = "Resume"
                    ADButton19.BackColor = System.Drawing.Color.LawnGreen
                    System.Windows.Forms.Application.DoEvents()
                    ADButton12.Enabled = True
                    ADBobbinjogR.Enabled = True
                    ADBobbinjogF.Enabled = True
                    ADButton24.Enabled = True
                    ADButton25.Enabled = True
                    ADbobbinjogrev.Enabled = True
                    ADTextBox39.Enabled = True
                    ADDisengageMotors.Enabled = True
                    If AxisTHREE.Checked = True Then
                    End If

                    ' DoEvents inside this loop keeps the form responsive, so the Resume button
                    ' can end the pause.
                    Do While ScriptPaused = 1
                        CheckBox4.Checked = False
                        System.Windows.Forms.Application.DoEvents()
                    Loop
                    itisrunning = 1


                    ' After resuming, the manual controls are disabled again and the button goes
                    ' back to its Pause state.
                    MessageLabel.Visible = False
                    ADButton12.Enabled = True
                    ADButton19.Enabled = True
                    ADButton19.Text = "Pause"
                    ADButton19.BackColor = System.Drawing.Color.DeepSkyBlue
                    ADBobbinjogR.Enabled = False
                    ADBobbinjogF.Enabled = False
                    ADButton24.Enabled = False
                    ADButton25.Enabled = False
                    ADbobbinjogrev.Enabled = False
                    ADTextBox39.Enabled = False
                    ADDisengageMotors.Enabled = False
                    ADAxisThreeTRAVEL.Enabled = False
                    System.Windows.Forms.Application.DoEvents()


                ElseIf Mid(Line, 1, 2) = "M6" Then 'ok

                    ' M6 delays by the number from character 9 to the end of the line.
                    Ndelay(Val(Mid(Line, 9, Len(Line) - 8)))
                    ADLabel8.Text = Format(Val(ADLabel8.Text) + 1, "000000")


                ElseIf Mid(Line, 1, 2) = "G1" OrElse Mid(Line, 1, 2) = "G2" Then
                    ADLabel8.Text = Format(Val(ADLabel8.Text) + 1, "000000")

                    If Val(Mid(Line, 6, 1)) = "1" Then
                        bit5value = 1
                    Else
                        bit5value = 0
                    End If

                    If Mid(Line, 2, 1) = "1" Then
                        fullrev = 1
                        ' G1 reads the feeder travel from characters 10 to 20 and divides it by
                        ' stepmm to get X pulses per turn. For example, 0.2 divided by 0.01 gives
                        ' 20.
                        tempwirecalc = Val(Mid(Line, 10, 11))
                        'get the  X  axis movement

                        If tempwirecalc > 0 Then
                            xpulses.Text = tempwirecalc / Val(stepmm.Text)
                        Else
                            xpulses.Text = "0"
                        End If

                        'get the  axis movement

                        winding = Val(Mid(Line, 24, 10))

                        ' counterwind keeps a running total of turns for the current M4 block, and
                        ' counterwind3 records that total against this script line.
                        counterwind = counterwind + winding
                        counterwind3(lineindex) = counterwind

                        If winding > 0 Then
                            If CDbl(xpulses.Text) > 0 Then
                                ' For G1 the X pulses are scaled by the number of turns
                                ' (characters 24 to 33), so 20 per turn over 5 turns gives 100.
                                ' The Y pulses are turns times stepsrev, so 5 times 200 gives
                                ' 1000.
                                xpulses.Text = xpulses.Text * winding
                            End If
                            ypulses.Text = winding * Val(stepsrev.Text)
                        Else
                            ypulses.Text = "0"
                        End If

                        windings = winding
                        countercalc = countercalc + winding


                        ' Character 37 is the bobbin direction flag. Reversebobbin inverts the bit
                        ' that is sent, so the same script turns either way depending on that
                        ' setting.
                        If Val(Mid(Line, 37, 1)) = "1" Then
                            If Reversebobbin.Checked = True Then
                                bit1value = 0
                            Else
                                bit1value = 1
                            End If

                            bit2value = 0 'ok
                            direction = 1
                        Else
                            If Reversebobbin.Checked = True Then
                                bit1value = 1
                            Else
                                bit1value = 0
                            End If

                            bit2value = 0 'ok
                        End If

                        ' Character 41 is the feeder direction flag. ReverseFeeder inverts
                        ' bit0value, but dirstatvalue and direction follow only the script flag.
                        If Val(Mid(Line, 41, 1)) = "1" Then
                            If ReverseFeeder.Checked = True Then
                                bit0value = 1
                                dirstatvalue = "Right"
                            Else
                                bit0value = 0
                                dirstatvalue = "Right"
                            End If
                            direction = 2
                        Else
                            If ReverseFeeder.Checked = True Then
                                bit0value = 0
                                dirstatvalue = "Left"
                            Else
                                bit0value = 1
                                dirstatvalue = "Left"
                            End If

                            direction = 1
                        End If

                        ' Character 45 is the pause-after flag, and it is cleared explicitly so a
                        ' pause cannot carry over from an earlier line.
                        If Val(Mid(Line, 45, 1)) = "1" Then
                            puaseforthis = 1
                        Else
                            puaseforthis = 0
                        End If
                        ' The RPM target comes from characters 49 to 52. It is scaled by
                        ' speedmultiplier when the bobbin turns and by FEEDERspeedmultiplier when
                        ' only the feeder moves.
                        ScriptRPMtarget = Val(Mid(Line, 49, 4))
                        If Val(ypulses.Text) > 0 Then
                            basespeed.Text = Val(Mid(Line, 49, 4)) * Val(speedmultiplier.Text) 'ok
                        Else
                            basespeed.Text = Val(Mid(Line, 49, 4)) * Val(FEEDERspeedmultiplier.Text) 'ok
                        End If
                        ' Character 56 sets bit6value for this move.
                        If Val(Mid(Line, 56, 1)) = "1" Then
                            bit6value = 1
                        Else
                            bit6value = 0
                        End If

                    End If


                    ' G2 is a partial turn. Its fields sit four characters earlier than G1 after
                    ' the angle field: direction flags at 33 and 37, pause at 41, RPM at 45 to 48
                    ' and bit6 at 52.
                    If Mid(Line, 2, 1) = "2" Then
                        fullrev = 0
                        tempwirecalc = Val(Mid(Line, 10, 11))
                        'get the  X  axis movement
                        If tempwirecalc > 0 Then
                            xpulses.Text = tempwirecalc / Val(stepmm.Text)
                        Else
                            xpulses.Text = "0"
                        End If

                        'get the  axis movement

                        winding = Val(Mid(Line, 24, 6))

                        winding = 360 / winding
                        winding = 1 / winding
                        bufferdegree = winding
                        counterwind = counterwind + winding
                        counterwind3(lineindex) = counterwind

                        If winding > 0 Then
                            ' Unlike G1, the X pulses are not multiplied by the turn count here.
                            ' The Y pulses are the fraction times stepsrev, so 0.25 times 200
                            ' gives 50.
                            ypulses.Text = winding * Val(stepsrev.Text)
                        Else
                            ypulses.Text = "0"
                        End If

                        windings = winding
                        countercalc = countercalc + winding



                        If Val(Mid(Line, 33, 1)) = "1" Then
                            If Reversebobbin.Checked = True Then
                                bit1value = 0
                            Else
                                bit1value = 1
                            End If

                            bit2value = 0 'ok
                            direction = 1
                        Else
                            If Reversebobbin.Checked = True Then
                                bit1value = 1
                            Else
                                bit1value = 0
                            End If

                            bit2value = 0 'ok
                        End If

                        If Val(Mid(Line, 37, 1)) = "1" Then
                            If ReverseFeeder.Checked = True Then
                                bit0value = 1
                                dirstatvalue = "Right"
                            Else
                                bit0value = 0
                                dirstatvalue = "Right"
                            End If
                            direction = 2
                        Else
                            If ReverseFeeder.Checked = True Then
                                bit0value = 0
                                dirstatvalue = "Left"
                            Else
                                bit0value = 1
                                dirstatvalue = "Left"
                            End If


                            direction = 1
                        End If

                        If Val(Mid(Line, 41, 1)) = "1" Then
                            puaseforthis = 1
                        Else
                            puaseforthis = 0
                        End If

                        ScriptRPMtarget = Val(Mid(Line, 45, 4))

                        basespeed.Text = Val(Mid(Line, 45, 4)) * Val(speedmultiplier.Text) 'ok


                        If Val(Mid(Line, 52, 1)) = "1" Then
                            bit6value = 1
                        Else
                            bit6value = 0
                        End If

                    End If

                    ' commanddone is cleared before sending, so the wait loop below only ends on a
                    ' completion that arrives after this command was sent.
                    commanddone = 0

                    ' rampmanual becomes 1 only when a script winding total is showing and
                    ' ADmsover is checked. It is forced to 0 when no total is shown.
                    If Val(ADwindingsscript.Text) > 0 Then
                        If ADmsover.Checked Then
                            rampmanual = 1
                        End If
                    Else
                        rampmanual = 0
                    End If
                    ' adtravel converts X pulses back to distance. For example, 100 pulses times
                    ' 0.01 gives 1.
                    adtravel = Val(xpulses.Text) * Val(stepmm.Text)

                    ' The optional delay from CommandPause runs before calcit and sendit, so it
                    ' separates consecutive commands.
                    If CheckPauseCommand.Checked Then Delay(Val(CommandPause.Text))
                    calcit()
                    System.Windows.Forms.Application.DoEvents()
                    sendit()
                    timeoutcdtrigerred = 0
                    ' CDtimeout is given in seconds, and Timer3 counts in milliseconds. The timer
                    ' only runs when enabletimeout is checked.
                    Timer3.Interval = Val(CDtimeout.Text) * 1000
                    If enabletimeout.Checked = True Then Timer3.Start()
                    Do
                        ' When timeoutcdtrigerred becomes 1, the user chooses what happens. Yes
                        ' stops waiting and goes on to the next line, No restarts the timeout and
                        ' keeps waiting, and Cancel jumps to cleanup.
                        If timeoutcdtrigerred = 1 Then
                            Timer3.Stop()

                            Dim answer As Object = MessageBox.Show("There has been a timeout triggered as it is taking a long time to complete this command. Please unplug your USB Lead and plug back in. Then press YES to continue or Cancel. ", "***** Warning *****", MessageBoxButtons.YesNoCancel)
                            Select Case answer
                                Case System.Windows.Forms.DialogResult.Cancel
                                    MessageBox.Show("You have chosen Cancel, please click OK and then unplug your USB and plug back in to reset machine.")
                                    Timer3.Stop()
                                    System.Windows.Forms.Application.DoEvents()

                                    GoTo lineschecked
                                Case System.Windows.Forms.DialogResult.No
                                    timeoutcdtrigerred = 0
                                    Timer3.Interval = Val(CDtimeout.Text) * 1000
                                    Timer3.Start()
                                Case System.Windows.Forms.DialogResult.Yes
                                    Exit Do
                            End Select


                        End If


                        ' A Stop request leaves the wait immediately, without waiting for
                        ' commanddone.
                        If stopit = 1 Then
                            Timer3.Stop()
                            System.Windows.Forms.Application.DoEvents()

                            GoTo lineschecked
                        End If

                        ' While pauseit is 1, the timer is stopped and commanddone is not checked,
                        ' so a completion that arrives during a pause is only acted on after
                        ' pauseit clears.
                        If pauseit = 1 Then
                            Timer3.Stop()
                            System.Windows.Forms.Application.DoEvents()
                        Else
                            If commanddone = 1 Then
                                Timer3.Stop()
                                Exit Do
                            End If
                            System.Windows.Forms.Application.DoEvents()
                        End If

                    Loop
                End If
            End If

            ' stopit is checked again after every line, including lines that send nothing, so Stop
            ' also takes effect between commands.
            If stopit = 1 Then

                Timer3.Stop()
                System.Windows.Forms.Application.DoEvents()

                GoTo lineschecked
            End If
            ' A pause-after flag clears pauseit and calls pausethething2. The loop then waits only
            ' while pauseit is 1 and keeps ADButton19 enabled so the user can resume.
            If puaseforthis = 1 Then
                pauseit = 0
                layerpauserunning = 1 'OK
                layerpausecheck = 1
                pausethething2()
                Do
                    System.Windows.Forms.Application.DoEvents()
                    If Not pauseit = 1 Then Exit Do


                    ADButton19.Enabled = True

                Loop
                ADButton19.Enabled = False
                layerpausecheck = 0
                puaseforthis = 0
                layerpauserunning = 0
                ' A Stop pressed during the layer pause ends the run instead of continuing with
                ' the next line.
                If stopit = 1 Then
                    GoTo lineschecked
                End If
            End If


            counting = counting + 1
            System.Windows.Forms.Application.DoEvents()
        Next


        ' Reached only when every line has run. The jump to zero below is skipped when a run is
        ' stopped or cancelled.
        itisrunning = 0


        ' startwinding is set to the final turn total minus 4.
        startwinding = counterwind - 4
        DCcount = 0
        ' The 500 ms delay runs before ADjumptozero when ADreturntozero is checked.
        If ADreturntozero.Checked Then Delay(500) : ADjumptozero()

' Common cleanup for every way out of the run. It clears the running, ramp and winding-mode flags
' and re-enables the controls that were disabled at the start.
lineschecked:
        itisrunning = 0
        rampmanual = 0
        tplmode = 0
        Button12.Enabled = False
        ADButton19.Enabled = False
        ADLoadScript.Enabled = True
        ADSaveScript.Enabled = True
        ADclearwindow.Enabled = True
        ADButton7.Enabled = True
        ADButton24.Enabled = True
        ADButton25.Enabled = True

        analyse.Enabled = True
        ' The RPM display is reset so no speed is shown once the script has ended.
        ADRPMBOX.Text = "0000"
    End Sub

End Class
End Namespace
