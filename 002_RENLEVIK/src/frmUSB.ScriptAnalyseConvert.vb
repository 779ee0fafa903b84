' Replays the coil-winding script in ScriptWindow one line at a time. It tracks simulated feeder,
' bobbin-turn and wire-guide positions without driving any hardware. Two outputs are built as it
' goes: a readable report in analyseit.RichTextBox1, and an absolute script in Sinmrichtextbox4
' with one "turns,feeder position,speed," line per winding command. State is shared through
' variables declared outside this method (countercalc, counterwind, direction, the bit flags), and
' the ADFpos, ADGpos and ADwindingsscript displays are used as scratch values. checkscriptformat
' must pass first, M2/M3 lines repeat a block by rewinding the loop index, and G3/G4 lines abort
' the run.
Imports System.IO.Ports
Imports System.Data.OleDb
Imports System.Data.Odbc

Imports System.Math
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports AxAcroPDFLib
Imports System.Runtime.InteropServices
Imports System.Threading.Thread


Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Brings the Scriptinfo panel forward, validates the script, then steps through every line.
    ''' Results accumulate only in the report and absolute-script text. The position displays are
    ''' cleared again at finishit2, so they never keep the results of a run.
    ''' </summary>
    Private Sub analyse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles analyse.Click


        ' Of these panels only Scriptinfo ends up visible. The repeated calls for Scriptinfo and
        ' Panel2 leave the same end state as a single call would.
        MoreScriptCommands.Visible = False
        MoreScriptCommands.SendToBack()
        Scriptinfo.Visible = True
        Scriptinfo.BringToFront()
        Panel2.Visible = False
        Panel2.SendToBack()
        Label53.Visible = False
        standcoms.Visible = False
        standcoms.SendToBack()
        Scriptinfo.Visible = True
        Scriptinfo.BringToFront()
        HomingCommands.Visible = False
        HomingCommands.SendToBack()
        Panel2.Visible = False
        Panel2.SendToBack()
        Dim windingcount As Object
        Dim windingsavecount As Object
        windingcount = 0
        ' checkscript is cleared before checkscriptformat runs, so a 1 left by an earlier run
        ' cannot stop this one. The analysis goes on only if the check does not leave it at 1.
        checkscript = 0

        checkscriptformat()

        If (checkscript = 1) Then
            Exit Sub
        End If

        Dim winding
        Dim zeroneform As String

        Dim pauseinscript As Object
        Dim mycalcaddwind As Object
        Dim w As Object
        Dim linecount As Object
        ' A value of 0 keeps the generated description after each absolute-script line, and 1
        ' blanks it just before each Sinmrichtextbox4 append. Under simulation the prompt is
        ' skipped and descriptions are always left out.
        pauseinscript = 1
        If simulate = 0 Then
            Dim messagetext As Object
            messagetext = MessageBox.Show("Do you wish to Insert Comments on the Absolute Script that gets created?", "Absolute Script Options", MessageBoxButtons.YesNo)
            If messagetext = DialogResult.No Then
                pauseinscript = 1
            ElseIf messagetext = DialogResult.Yes Then
                pauseinscript = 0
            End If
        Else
            pauseinscript = 1
        End If
        ' These counters and flags are reset before every analysis, so totals from a previous run
        ' do not carry into this one.
        RichTextBox2.Text = ""
        whattab = 2
        w = 0
        linecount = 0
        mycalcaddwind = 0
        steptype = 1
        counterwind = 0
        stepup1 = 1
        DCcount = 1
        windingsavecount = 0
        countercalc = 0
        onlycommanddone = 0
        stopit = 0
        countup = 2
        ADLabel8.Text = "000000"
        Dim FeederPOS As Decimal = 0
        ' count1 numbers the commands in the report. It counts visited lines, so a command inside
        ' an M2/M3 repeat gets a new number on each pass.
        Dim count1 As Object = 0
        replytype = 1

        Dim k

        ' An empty script only shows a message. Control still falls through to finishit2, which
        ' zeroes the displays.
        If ScriptWindow.Text = String.Empty Then
            MessageBox.Show("Please load script or add command first", "CNC Design Coil Winder Arm Controller Software")
        Else

            itisrunning = 1
            ADLabel8.Text = "000000"
            ADwindingsscript.Text = "00000.000"
            ADFpos.Text = "000.0000000"
            ADGpos.Text = "00.0000"
            ' Start values are read back from displays that were just set to zero, so every
            ' analysis begins at feeder 0, 0 turns and wire guide 0.
            countercalc = Val(ADwindingsscript.Text)
            FeederPOS = Val(ADFpos.Text)
            Sinmrichtextbox4.Text = ""

            ScriptWindow.Focus()
            Dim upperlimit As String
            ' upperlimit holds the line count as a string. Arithmetic on it, as in the "Analysing"
            ' line and the loop bound, converts it back to a number, and the reported count is one
            ' less than the number of lines.
            upperlimit = ScriptWindow.Lines.Length
            analyseit.RichTextBox1.Text = ""
            analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Start Feeder Position = " & FeederPOS & vbCrLf
            analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Start Bobbin Turns = " & countercalc & vbCr & vbLf
            analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Start Wire Guide Position = 0" & vbCrLf & vbCrLf
            analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Analysing " & upperlimit - 1 & " Lines in Script and looking for valid commands" & vbCrLf & vbCrLf
            analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "-----------------------------------------------------------------------------------------------------------------------------------------"


            ' The bound is evaluated once, but k is rewound by the M3 handling. A line can
            ' therefore be visited several times, and the loop can run more passes than the script
            ' has lines.
            For k = 0 To Val(upperlimit - 1)

                Dim mytext

                mytext = ScriptWindow.Lines(k)
                ' The first line starting G3 or G4 stops the whole analysis. The summary and the
                ' report window are skipped, and finishit2 only clears the displays. Text already
                ' appended for earlier lines stays in both outputs.
                If Mid(mytext, 1, 2) = "G3" Then
                    MessageBox.Show(" Your Script contains Bobbins, which at the moment cannot be converted", "CNC Design Coil Winder Arm Controller Software")
                    GoTo finishit2
                ElseIf Mid(mytext, 1, 2) = "G4" Then
                    MessageBox.Show(" Your Script contains Bobbins, which at the moment cannot be converted", "CNC Design Coil Winder Arm Controller Software")
                    GoTo finishit2
                End If

                ' Each line is highlighted as it is processed, and HideSelection is off so the
                ' highlight shows even without focus. Together with DoEvents at the loop end, this
                ' shows progress through the script.
                ScriptWindow.HideSelection = False
                If mytext = "" Then
                    ScriptWindow.Select(ScriptWindow.GetFirstCharIndexFromLine(k), Len(mytext))
                Else
                    ScriptWindow.Select(ScriptWindow.GetFirstCharIndexFromLine(k), Len(mytext))
                    ' Loop1 and Loop2 have no initializer, so under VB.NET block-variable rules
                    ' they keep their values between passes of the For loop. That is how an M3
                    ' line sees what an earlier M2 line stored.
                    Dim Loop1, Loop2

                    ' M2 opens a repeat, with the count in characters 14 to 19. Loop2 stores the
                    ' line before the M2 because Next k adds one, so jumping to Loop2 resumes at
                    ' the M2 line itself.
                    If Mid(mytext, 1, 2) = "M2" Then
                        Loop1 = Mid(mytext, 14, 6)
                        Loop2 = k - 1
                    End If

                    ' M3 closes the repeat, and w counts completed passes; until w equals the
                    ' count, k is set back so the block runs again. Example with count 3: passes 1
                    ' and 2 jump back, then on pass 3 w is 3, w returns to 0 and the script
                    ' continues after the M3. A single w, Loop1 and Loop2 serve every repeat, so
                    ' an M2 inside another M2 replaces the outer values.
                    If Mid(mytext, 1, 2) = "M3" Then
                        w = w + 1
                        If w = Loop1 Then
                            w = 0
                        Else
                            k = Loop2
                        End If
                    End If

                    ' G1 and G2 lines go to the winding handling at finishit. Every other
                    ' recognised code is reported here and then jumps to finishit1, past that
                    ' handling, while unrecognised lines add nothing.
                    If Mid(mytext, 1, 2) = "G1" Then
                        GoTo finishit
                    ElseIf Mid(mytext, 1, 2) = "G2" Then
                        GoTo finishit
                    ElseIf Mid(mytext, 1, 2) = "G5" Then
                        ' G5 moves only the wire guide. It is written to the report only, never to
                        ' the absolute script.
                        count1 = count1 + 1
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & vbCrLf
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "* Command " & count1 & " * Move Wire Guide Command" & vbCr & vbLf
                        Application.DoEvents()
                        G5inscript = 1
                        Dim oldtravel, oldspeed As Object


                        ' The travel and speed boxes are borrowed to hold this line's values:
                        ' travel from characters 6 to 12, speed from 24 to 27. Both are restored
                        ' at the end of the branch, so the user's own settings survive the
                        ' analysis.
                        oldtravel = ADAxisThreeTRAVEL.Text
                        oldspeed = WIREGUIDEspeed.Text
                        ADAxisThreeTRAVEL.Text = Mid(mytext, 6, 7)
                        WIREGUIDEspeed.Text = Mid(mytext, 24, 4)
                        ' Character 16 chooses the direction: "1" adds the travel to ADGpos and
                        ' anything else subtracts it. Example: from 00.0000, a 2.5 forward move
                        ' gives 02.5000, and a following 1.0 back gives 01.5000.
                        If Mid(mytext, 16, 1) = "1" Then
                            analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Move Just Wire Guide Forward  " & ADAxisThreeTRAVEL.Text & "mm" & vbCrLf
                            ADGpos.Text = Val(ADGpos.Text) + Val(ADAxisThreeTRAVEL.Text)
                            ADGpos.Text = Format(Val(ADGpos.Text), "00.0000")
                        Else
                            analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Move Just Wire Guide Back  " & ADAxisThreeTRAVEL.Text & "mm" & vbCrLf
                            ADGpos.Text = Val(ADGpos.Text) - Val(ADAxisThreeTRAVEL.Text)
                            ADGpos.Text = Format(Val(ADGpos.Text), "00.0000")
                        End If

                        G5inscript = 0
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Feeder Position after command = " & FeederPOS & "mm" & vbCrLf
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Bobbin Turns after command =" & countercalc & vbCr & vbLf
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Wire Guide Position after command = " & Val(ADGpos.Text) & "mm" & vbCrLf
                        ' This report line joins the signed turn position, the feeder position and
                        ' the 4-character value at position 42 of the G5 line.
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & windingcount & "," & FeederPOS & "," & Val(Mid(mytext, 42, 4)) & "," & vbCr & vbLf
                        ' The pause flag at character 20 only adds a note to the report. No pause
                        ' line reaches the absolute script for G5.
                        If Val(Mid(mytext, 20, 1)) = "1" Then analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Pause after this command" & vbCrLf

                        ADAxisThreeTRAVEL.Text = oldtravel
                        WIREGUIDEspeed.Text = oldspeed


                    ElseIf Mid(mytext, 1, 2) = "M1" Then
                        count1 = count1 + 1
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & vbCrLf
                        ' The message text is everything from character 4 to the end of the line.
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "* Command " & count1 & " * Message Box Pause - " & Mid(mytext, 4, Len(mytext)) & vbCr & vbLf

                    ElseIf Mid(mytext, 1, 2) = "M8" Then
                        count1 = count1 + 1
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & vbCrLf
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "* Command " & count1 & " * Home Feeder and Zero Feeder Position" & vbCr & vbLf
                        ' M8 zeroes both the display and FeederPOS, so later feeder positions are
                        ' measured from the homed point.
                        ADFpos.Text = "000.0000000"
                        FeederPOS = 0

                    ElseIf Mid(mytext, 1, 2) = "M9" Then
                        count1 = count1 + 1
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & vbCrLf
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "* Command " & count1 & " * Home Wire Guide and Zero Wire Guide Position" & vbCr & vbLf
                        ' M9 clears ADGpos, so the wire-guide position reported afterwards counts
                        ' again from 0.
                        ADGpos.Text = "00.0000"

                    ElseIf Mid(mytext, 1, 2) = "M4" Then
                        count1 = count1 + 1
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & vbCrLf
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "* Command " & count1 & " * Zero Windings Counter " & vbCr & vbLf
                        ' Only the display is cleared and countercalc keeps its value. The next
                        ' winding command rewrites ADwindingsscript from countercalc.
                        ADwindingsscript.Text = "00000.000"

                    ElseIf Mid(mytext, 1, 2) = "M5" Then
                        count1 = count1 + 1
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & vbCrLf
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "* Command " & count1 & " * Zero Feeder Position " & vbCr & vbLf
                        ' Only the display is cleared and FeederPOS keeps its value. Later
                        ' reported feeder positions and the next ADFpos update still use
                        ' FeederPOS.
                        ADFpos.Text = "000.0000000"

                    ElseIf Mid(mytext, 1, 2) = "M6" Then
                        count1 = count1 + 1
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & vbCrLf
                        ' The delay text is everything after the first eight characters. An M6
                        ' line must be at least eight characters long, because a shorter line
                        ' gives Mid a negative length and Mid rejects that with an exception.
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "* Command " & count1 & " * Pause Before Next Command " & Mid(mytext, 9, Len(mytext) - 8) & " ms" & vbCr & vbLf

                    ElseIf Mid(mytext, 1, 2) = "M7" Then
                        count1 = count1 + 1
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & vbCrLf
                        ' M7 returns the simulated feeder to 0 and leaves turns and wire guide
                        ' unchanged. Unlike M8, it also reports the three positions afterwards.
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "* Command " & count1 & " * Move Feeder to Position 000.0000000 " & vbCr & vbLf
                        ADFpos.Text = "000.0000000"
                        FeederPOS = 0
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Feeder Position after command = " & FeederPOS & "mm" & vbCrLf
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Bobbin Turns after command =" & countercalc & vbCr & vbLf
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Wire Guide Position after command = " & Val(ADGpos.Text) & "mm" & vbCrLf
                    End If
                    ' Skips the winding section, so only G1 and G2 lines reach finishit.
                    GoTo finishit1

' ADLabel8 counts G1 and G2 lines as a six-digit number, including lines visited again inside
' repeats.
finishit:           ADLabel8.Text = Format(Val(ADLabel8.Text) + 1, "000000")

                    If Mid(mytext, 2, 1) = "1" Then
                        count1 = count1 + 1

                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & vbCrLf
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "* Command " & count1 & " * Winding Command" & vbCr & vbLf
                        ' bit5value, bit0value to bit2value and bit6value are only set here, from
                        ' flag characters in the line. Each winding line overwrites them, so after
                        ' the loop they hold the last winding line's values.
                        If Val(Mid(mytext, 6, 1)) = "1" Then
                            bit5value = 1
                        Else
                            bit5value = 0
                        End If
                        ' Characters 10 to 20 give the pitch in mm per turn.
                        tempwirecalc = Val(Mid(mytext, 10, 11))
                        Dim ykk As Decimal
                        Dim mymod As Decimal
                        Dim tempcalcrem As Decimal
                        tempcalcrem = 0
                        ' The pitch must be a whole multiple of stepmm; otherwise a warning goes
                        ' into the report, but the analysis continues. Example: a pitch of 0.05
                        ' with stepmm 0.02 leaves 0.01 and warns, while 0.06 leaves 0 and passes.
                        ' stepmm must be non-zero, because Decimal Mod by zero throws.
                        ykk = Val(stepmm.Text)
                        mymod = CDec(tempwirecalc)
                        tempcalcrem = mymod Mod ykk
                        If tempcalcrem = 0 Then
                        Else
                            analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & vbCrLf & "******** WARNING ********" & vbCrLf & "Pitch of " & mymod & "mm can not be divided by resolution of machine " & ykk & "mm ********" & vbCrLf & vbCrLf

                        End If

                        ' xpulses first holds feeder steps per turn, which is pitch divided by
                        ' stepmm, rounded and padded to five digits. Example: pitch 0.1 with
                        ' stepmm 0.01 gives "00010".
                        If tempwirecalc > 0 Then
                            xpulses.Text = Format(tempwirecalc / Val(stepmm.Text), "00000")
                        Else
                            xpulses.Text = "0"
                        End If
                        ' Characters 24 to 33 give the number of turns. counterwind keeps a
                        ' running total for the run, and counterwind3 records that total against
                        ' this line's index.
                        winding = Val(Mid(mytext, 24, 10))
                        counterwind = counterwind + winding
                        counterwind3(k) = counterwind
                        ' With turns present, feeder steps become steps per turn times turns, and
                        ' bobbin steps become turns times stepsrev. Example: 10 × 50 = 500 feeder
                        ' steps and 50 × 200 = 10000 bobbin steps. With zero turns xpulses keeps
                        ' the per-turn value, which the feeder-only case below relies on.
                        If winding > 0 Then

                            If xpulses.Text > 0 Then xpulses.Text = Val(xpulses.Text) * winding
                            ypulses.Text = winding * Val(stepsrev.Text)
                        Else

                            ypulses.Text = "0"
                        End If

                        windings = winding
                        countercalc = countercalc + winding
                        ' Character 37 sets the bobbin direction. windingcount is the signed turn
                        ' position written to the absolute script: "1" adds the turns and anything
                        ' else subtracts them. A checked Reversebobbin swaps both the sign and
                        ' bit1value, and the direction set in this block is always replaced by the
                        ' feeder block below.
                        If Val(Mid(mytext, 37, 1)) = "1" Then
                            If Reversebobbin.Checked = True Then
                                bit1value = 0
                                windingcount = windingcount - winding
                            Else
                                bit1value = 1
                                windingcount = windingcount + winding
                            End If
                            bit2value = 0
                            direction = 1
                        Else
                            bit1value = 0
                            If Reversebobbin.Checked = True Then
                                bit1value = 1
                                windingcount = windingcount + winding
                            Else
                                windingcount = windingcount - winding
                                bit1value = 0

                            End If
                            bit2value = 0
                        End If
                        ' Character 41 sets the feeder direction. "1" gives direction 2, reported
                        ' as right, which adds to FeederPOS; anything else gives direction 1,
                        ' reported as left, which subtracts. ReverseFeeder swaps only bit0value,
                        ' not the simulated movement.
                        If Val(Mid(mytext, 41, 1)) = "1" Then
                            If ReverseFeeder.Checked = True Then
                                bit0value = 0
                            Else
                                bit0value = 1
                            End If
                            direction = 2
                        Else
                            If ReverseFeeder.Checked = True Then
                                bit0value = 1
                            Else

                                bit0value = 0
                            End If

                            direction = 1
                        End If
                        ' Character 45 requests a pause after this command. It adds a "0,0,0,
                        ' Pause" line to the absolute script and a note to the report.
                        If Val(Mid(mytext, 45, 1)) = "1" Then
                            mycalcaddwind = 1
                        Else
                            mycalcaddwind = 0
                        End If
                        ' basespeed is the 4-character value at position 49 scaled by
                        ' speedmultiplier. The absolute script below writes the unscaled value.
                        basespeed.Text = Val(Mid(mytext, 49, 4)) * Val(speedmultiplier.Text)
                        ' The step counts decide among three cases: feeder and bobbin together
                        ' move turns × pitch, feeder only moves just the pitch, and bobbin only
                        ' leaves FeederPOS unchanged. Example: 50 turns at 0.1 mm to the right
                        ' adds 5 mm. If both counts are 0, no case applies and zeroneform keeps
                        ' its earlier text.
                        If Val(xpulses.Text) > 0 And Val(ypulses.Text) > 0 Then
                            If direction = 2 Then
                                Dim tempcalc As Double
                                tempcalc = winding * tempwirecalc
                                FeederPOS = FeederPOS + tempcalc
                                analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Do " & winding & " windings over a distance of " & tempcalc & "mm to the Right, " & " at a pitch of " & tempwirecalc & "mm" & vbCr & vbLf
                                zeroneform = "Do " & winding & " windings over a distance of " & tempcalc & "mm to the Right, " & " at a pitch of " & tempwirecalc & "mm"

                            End If
                            If direction = 1 Then
                                Dim tempcalc As Double
                                tempcalc = winding * tempwirecalc
                                FeederPOS = FeederPOS - tempcalc
                                analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Do " & winding & " windings over a distance of " & tempcalc & "mm to the Left, " & " at a pitch of " & tempwirecalc & "mm" & vbCr & vbLf
                                zeroneform = "Do " & winding & " windings over a distance of " & tempcalc & "mm to the Left, " & " at a pitch of " & tempwirecalc & "mm"

                            End If

                        End If
                        ' Here the turn count is 0, so the pitch field itself is the distance
                        ' travelled.
                        If Val(xpulses.Text) > 0 And Val(ypulses.Text) = 0 Then
                            If direction = 2 Then
                                FeederPOS = FeederPOS + tempwirecalc
                                analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Move just Feeder to the Right  " & tempwirecalc & "mm" & vbCr & vbLf
                                zeroneform = "Move just Feeder to the Right  " & tempwirecalc & "mm"

                            Else
                                FeederPOS = FeederPOS - tempwirecalc
                                analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Move just Feeder to the Left  " & tempwirecalc & "mm" & vbCr & vbLf
                                zeroneform = "Move just Feeder to the Left  " & tempwirecalc & "mm"

                            End If

                        End If

                        If Val(xpulses.Text) = 0 And Val(ypulses.Text) > 0 Then
                            analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Do just " & winding & " Bobbin turns" & vbCr & vbLf
                            zeroneform = "Do just " & winding & " Bobbin turns"

                        End If
                        If Val(Mid(mytext, 56, 1)) = "1" Then
                            bit6value = 1
                        Else
                            bit6value = 0
                        End If
                        ' The report repeats the positions after the command and the same comma
                        ' line the absolute script receives, without the description.
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Feeder Position after command = " & FeederPOS & "mm" & vbCrLf
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Bobbin Turns after command =" & countercalc & vbCr & vbLf
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Wire Guide Position after command = " & Val(ADGpos.Text) & "mm" & vbCrLf
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & windingcount & "," & FeederPOS & "," & Val(Mid(mytext, 49, 4)) & "," & vbCr & vbLf
                        If pauseinscript = 1 Then zeroneform = ""
                        ' Each winding line adds "windingcount,FeederPOS,speed, description" to
                        ' the absolute script, using absolute positions rather than relative
                        ' moves. Example: from 0, 50 turns forward at 0.1 mm right gives "50,5,…".
                        ' The same move back and left then returns to "0,0,…".
                        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text & windingcount & "," & FeederPOS & "," & Val(Mid(mytext, 49, 4)) & "," & " " & zeroneform & vbCr & vbLf
                        If mycalcaddwind = 1 Then
                            Sinmrichtextbox4.Text = Sinmrichtextbox4.Text & "0,0,0, Pause" & vbCrLf
                            analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Pause after this command" & vbCrLf

                        End If
                        ' The displays are refreshed from the running values, which is why M4 and
                        ' M5, clearing only the displays, are overwritten here.
                        ADFpos.Text = Format(FeederPOS, "000.0000000")
                        ADwindingsscript.Text = Format(countercalc, "00000.000")




                    ElseIf Mid(mytext, 2, 1) = "2" Then
                        count1 = count1 + 1

                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & vbCrLf
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "* Command " & count1 & " * Advanced Winding Command" & vbCr & vbLf
                        If Val(Mid(mytext, 6, 1)) = "1" Then
                            bit5value = 1
                        Else
                            bit5value = 0
                        End If
                        tempwirecalc = Val(Mid(mytext, 10, 11))
                        If tempwirecalc > 0 Then
                            xpulses.Text = Format(tempwirecalc / Val(stepmm.Text), "00000")
                        Else
                            xpulses.Text = "0"
                        End If

                        ' In G2, characters 24 to 29 hold an angle in degrees, turned into a
                        ' fraction of a turn by 360/angle and then 1/that. Example: 90 gives
                        ' 360/90 = 4 and 1/4 = 0.25 turn. An angle of 0 gives infinity and then 0,
                        ' so no bobbin steps.
                        winding = Val(Mid(mytext, 24, 6))
                        winding = 360 / winding
                        winding = 1.0 / winding
                        ' bufferdegree is left holding the fraction of a turn from the last G2
                        ' line.
                        bufferdegree = winding
                        counterwind = counterwind + winding
                        counterwind3(k) = counterwind
                        If winding > 0 Then
                            ' Feeder steps are scaled by the fraction too. Example: 10 steps per
                            ' unit of pitch for a quarter turn gives 2.5.
                            If xpulses.Text > 0 Then xpulses.Text = Val(xpulses.Text) * winding
                            ypulses.Text = winding * Val(stepsrev.Text)
                        Else

                            ypulses.Text = "0"
                        End If

                        windings = winding
                        countercalc = countercalc + winding
                        ' The same flags as G1 but four characters earlier: bobbin direction at
                        ' 33, feeder direction at 37, pause at 41, speed at 45 and bit6 at 52.
                        If Val(Mid(mytext, 33, 1)) = "1" Then
                            If Reversebobbin.Checked = True Then
                                windingcount = windingcount - winding
                                bit1value = 0
                            Else
                                bit1value = 1
                                windingcount = windingcount + winding
                            End If
                            bit2value = 0
                            direction = 1
                        Else
                            If Reversebobbin.Checked = True Then
                                windingcount = windingcount + winding
                                bit1value = 1
                            Else
                                windingcount = windingcount - winding
                                bit1value = 0
                            End If
                            bit2value = 0
                        End If
                        If Val(Mid(mytext, 37, 1)) = "1" Then
                            If ReverseFeeder.Checked = True Then
                                bit0value = 0
                            Else
                                bit0value = 1
                            End If
                            direction = 2
                        Else
                            If ReverseFeeder.Checked = True Then
                                bit0value = 1
                            Else

                                bit0value = 0
                            End If

                            direction = 1
                        End If
                        If Val(Mid(mytext, 41, 1)) = "1" Then
                            mycalcaddwind = 1
                        Else
                            mycalcaddwind = 0
                        End If
                        basespeed.Text = Val(Mid(mytext, 45, 4)) * Val(speedmultiplier.Text)
                        ' In G2 the pitch field is the whole feeder travel for this partial turn,
                        ' not a per-turn value. Example: a 0.25 turn with 2 mm moves FeederPOS by
                        ' 2 mm, not 0.5 mm.
                        If Val(xpulses.Text) > 0 And Val(ypulses.Text) > 0 Then
                            If direction = 2 Then
                                FeederPOS = FeederPOS + tempwirecalc
                                analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Do " & winding & " of a wind over a distance of " & tempwirecalc & "mm to the Right, " & " at a pitch of " & tempwirecalc & "mm" & vbCr & vbLf
                                zeroneform = "Do " & winding & " of a wind over a distance of " & tempwirecalc & "mm to the Right, " & " at a pitch of " & tempwirecalc & "mm"

                            End If
                            If direction = 1 Then
                                FeederPOS = FeederPOS - tempwirecalc
                                analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Do " & winding & " of a wind over a distance of " & tempwirecalc & "mm to the Left, " & " at a pitch of " & tempwirecalc & "mm" & vbCr & vbLf
                                zeroneform = "Do " & winding & " of a wind over a distance of " & tempwirecalc & "mm to the Left, " & " at a pitch of " & tempwirecalc & "mm"

                            End If

                        End If
                        If Val(xpulses.Text) > 0 And Val(ypulses.Text) = 0 Then
                            If direction = 2 Then
                                FeederPOS = FeederPOS + tempwirecalc
                                analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Move just Feeder to the Right  " & tempwirecalc & "mm" & vbCr & vbLf
                                zeroneform = "Move just Feeder to the Right  " & tempwirecalc & "mm"

                            Else
                                FeederPOS = FeederPOS - tempwirecalc
                                analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Move just Feeder to the Left  " & tempwirecalc & "mm" & vbCr & vbLf
                                zeroneform = "Move just Feeder to the Left  " & tempwirecalc & "mm"

                            End If

                        End If

                        If Val(xpulses.Text) = 0 And Val(ypulses.Text) > 0 Then

                            analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Do just " & winding & " of Bobbin turn" & vbCr & vbLf
                            zeroneform = "Do just " & winding & " of Bobbin turn"
                        End If
                        If Val(Mid(mytext, 52, 1)) = "1" Then
                            bit6value = 1
                        Else
                            bit6value = 0
                        End If
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Feeder Position after command = " & FeederPOS & "mm" & vbCrLf
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Bobbin Turns after command =" & countercalc & vbCr & vbLf
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Wire Guide Position after command = " & Val(ADGpos.Text) & "mm" & vbCrLf
                        analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & windingcount & "," & FeederPOS & "," & Val(Mid(mytext, 45, 4)) & "," & vbCr & vbLf
                        If pauseinscript = 1 Then zeroneform = ""
                        ' Same line format as G1; windingcount can now be fractional, for example
                        ' 50.25 after a quarter turn.
                        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text & windingcount & "," & FeederPOS & "," & Val(Mid(mytext, 45, 4)) & "," & " " & zeroneform & vbCr & vbLf


                        If mycalcaddwind = 1 Then
                            Sinmrichtextbox4.Text = Sinmrichtextbox4.Text & "0,0,0, Pause" & vbCrLf
                            analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Pause after this command" & vbCrLf

                        End If
                        ADFpos.Text = Format(FeederPOS, "000.0000000")
                        ADwindingsscript.Text = Format(countercalc, "00000.000")
                    End If

                End If

' linecount counts every line visited, including repeats. DoEvents lets the window repaint between
' lines.
finishit1:      linecount = linecount + 1
                Application.DoEvents()
            Next k

            ' The final figures are the simulated totals after all lines, including repeated
            ' blocks.
            analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "-----------------------------------------------------------------------------------------------------------------------------------------" & vbCrLf & vbCrLf
            itisrunning = 0
            analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Finish Feeder Position after script has completed = " & FeederPOS & "mm" & vbCrLf
            analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Total Bobbin Turns after script has completed =" & countercalc & vbCr & vbLf
            analyseit.RichTextBox1.Text = analyseit.RichTextBox1.Text & "Finish Wire Guide Position after script has completed = " & Val(ADGpos.Text) & "mm" & vbCrLf
            windingsavecount = counterwind - 4
            ' The report window opens only outside simulation, and windowclicked is set along with
            ' it.
            If simulate = 0 Then
                analyseit.Show()
                windowclicked = 1
            End If
        End If

' Reached after a normal finish, an empty script or a G3/G4 abort. It clears the running flag and
' every position display, so the displays never keep analysis values.
finishit2: itisrunning = 0
        DCcount = 0
        itisrunning = 0
        ADRPMBOX.Text = "0000"
        ADLabel8.Text = "000000"
        ADwindingsscript.Text = "00000.000"
        ADFpos.Text = "000.0000000"
        ADGpos.Text = "00.0000"


    End Sub

End Class
End Namespace
