' Event handlers on frmUSB for jogging the feeder axis, stopping, pausing and resuming runs,
' looping passes of stored lines, the script editors' clipboard menus and editing the bobbin
' height. The handlers coordinate through shared flags rather than return values: a jog sets its
' direction bits and xpulses, calls calcit and then sendit, and then spins in an
' Application.DoEvents loop until okayish or stopit becomes 1. Because of that loop, other clicks
' such as Stop (stopbutton sets stopit) run while the jog handler is still on the stack. Each jog
' handler disables controls before sending and puts them back afterwards, choosing which ones from
' pauseit and ScriptPaused. It also restores ADincrements, Pulselay and, during a pause, bit0value
' from values it saved first.
Imports System.Drawing.Printing
Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compared with "1" after checkhood runs; when it equals "1", both jog handlers send nothing
    ''' and go straight to restoring the controls.
    ''' </summary>
    Dim hoodon
    ''' <summary>
    ''' Nonzero while GBBobbinHeight_click is waiting for an edit to finish; that handler resumes
    ''' only once this is back at 0.
    ''' </summary>
    Dim editinginrpogress
    ''' <summary>
    ''' Cleared before a jog is sent; the jog handlers wait in a DoEvents loop until this reads 1,
    ''' or until stopit does.
    ''' </summary>
    Dim okayish
    ''' <summary>
    ''' Zeroed at the start of each jog.
    ''' </summary>
    Dim countup
    ''' <summary>
    ''' Zeroed at the start of each jog, before xpulses is worked out.
    ''' </summary>
    Dim windings
    ''' <summary>
    ''' 0 routes Pause/Resume to pausethething; any other value routes it to pausethething2.
    ''' </summary>
    Dim layerpauserunning


    ''' <summary>
    ''' Stop for a jog or a paused script on this tab. It puts back step fields a homing run had
    ''' changed, calls stopbutton, re-enables the jog and motor controls and clears ScriptPaused, so
    ''' the tab is no longer treated as paused.
    ''' </summary>
    Private Sub ADButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADButton12.Click
            If homeoption = 1 Then
                increments.Text = tempstep
                ADincrements.Text = adtempstep
            End If

            ' Only while a jog is in progress: ADincrements and ADramppause are set to fixed
            ' values before the stop goes out.
            If jogit = 1 Then
                ADincrements.Text = "100"
                ADramppause.Text = "10"
            End If

            homeoption = 0
            stopbutton()


            ADButton25.Enabled = True
            ADButton24.Enabled = True
            ADBobbinjogR.Enabled = True
            ADBobbinjogF.Enabled = True
            ADDisengageMotors.Enabled = True
            Button8.Enabled = True
            ' Homing is offered only when the limit switch option is ticked, the same rule the jog
            ' handlers follow when they restore controls.
            If limitinstalled.Checked = True Then ADhomeit.Enabled = True
            ' The third-axis controls come back only when that axis is enabled.
            If AxisTHREE.Checked = True Then
                Button74.Enabled = True
                Button73.Enabled = True
                ADHomeAxisthree.Enabled = True
                ADAxisThreeTRAVEL.Enabled = True
            End If

            ScriptPaused = 0



    End Sub

    ''' <summary>
    ''' Stop on the absolute tab. stopbutton sets stopit, which ends whatever job the tab is
    ''' running (the adorig3 run, homing, a jog), and that job hands the tab back.
    ''' </summary>
    Private Sub SinmButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SinmButton10.Click
        ' A homing run borrowed the step fields.
        If homeoption = 1 Then
            increments.Text = tempstep
            ADincrements.Text = adtempstep
        End If
        homeoption = 0
        stopbutton()
    End Sub

    ''' <summary>
    ''' Pause and Resume on the absolute tab, for the run adorig3 drives (whattab 4). The PP reply
    ''' turns the caption to Resume; once resumed it reads Pause again. With Repeatloop ticked, a
    ''' Resume at the end of any pass but the last (adorig3 clicks it there) counts the pass and,
    ''' once the controller has finished the stored lines, has it play them again from the first.
    ''' </summary>
    Private Sub SinmButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SinmButton15.Click
        ' Worked out before the pause call changes any state, and with And, so all three tests are
        ' always evaluated. For example, with Countofloop "3", counters 0 and 1 pass the test (0 <
        ' 2 and 1 < 2), but counter 2 does not, so the last pass is never repeated. The lines test
        ' holds only when every loaded line has been reported done.
        Dim passdone = Repeatloop.Checked And countloopcounter < Val(Countofloop.Text) - 1 And Val(Sinlinesdone.Text) = Val(Sinlinesloaded.Text)
        If layerpauserunning = 0 Then
            pausethething()
        Else
            pausethething2()
        End If
        If pauseit = 0 Then SinmButton15.Text = "Pause"
        If Not passdone Then Exit Sub

        ' Blocks here, while still processing UI events, until the controller reports the stored
        ' lines finished or the user stops. A Stop leaves without counting the pass.
        Do Until bufferfinish = 1 Or stopit = 1
            Application.DoEvents()
        Loop
        If stopit = 1 Then Exit Sub
        countloopcounter = countloopcounter + 1
        ' Shows the number of the pass about to start, so a counter of 1 displays "000002".
        loopdonecount.Text = Format(countloopcounter + 1, "000000")
        ' The start request adorig3 sends, and the end of the pass cleared, so adorig3's loop
        ' follows the new pass from its first line.
        startbufferrunning = 1
        ' calcit runs before sendit, the same build-then-send order the jog handlers use.
        Call calcit()
        Call sendit()
        ' Resetting these counters means the next Resume sees Sinlinesdone back at "0000000", so
        ' passdone stays false until the new pass has completed its lines.
        commanddone = 0
        bufferfinish = 0
        CommandNumber.Text = "0"
        Sinlinesdone.Text = "0000000"
    End Sub

    ''' <summary>
    ''' Pause/Resume for a script. When a script is already paused, this press only clears
    ''' ScriptPaused and sends nothing. Otherwise it checks the USB link and firmware level before
    ''' toggling the pause.
    ''' </summary>
    Private Sub ADButton19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADButton19.Click

        If ScriptPaused = 1 Then
            ScriptPaused = 0
            Exit Sub
        End If


        homeoption = 0


        If TextBox40.Text = "Un-Plugged" Then
            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software")
            Exit Sub
        End If
        ' Characters 49 to 51 of Label77 are read as a number. Val stops at the first character
        ' that is not numeric, so "12 " reads as 12, and the result is compared with
        ' firmwarecheck.
        If Val(Mid(Label77.Text, 49, 3)) >= firmwarecheck Then
        Else
            MessageBox.Show("Sorry you need to uprade your firmware to use this software. You should be running Ver  " & firmwarecheck, "CNC Design Coil Winder Arm Controller Software")
            Exit Sub

        End If

        If layerpauserunning = 0 Then
            pausethething()
        Else
            pausethething2()
        End If
    End Sub


    ''' <summary>
    ''' Cut, copy and paste for ScriptWindow, each acting on the current selection through the
    ''' clipboard.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ScriptWindow.Cut()
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ScriptWindow.Copy()
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ScriptWindow.Paste()
    End Sub

    ''' <summary>
    ''' The same menu for the absolute script editor.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        Sinmrichtextbox4.Cut()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        Sinmrichtextbox4.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        Sinmrichtextbox4.Paste()
    End Sub

    ''' <summary>
    ''' Unlocks the bobbin height field and then stays inside this handler, pumping UI events, until
    ''' editinginrpogress is reset to 0. Only then does it lock the field again and recalculate the
    ''' wire with calcbobbinwire. Button21 stays disabled for the whole edit, so it cannot run
    ''' during an edit.
    ''' </summary>
    Private Sub GBBobbinHeight_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBBobbinHeight.Click

        GBBobbinHeight.ReadOnly = False
        editinginrpogress = 1
        editing.Visible = True
        Button21.Enabled = False
        While (editinginrpogress <> 0)
            Application.DoEvents()

        End While
        editing.Visible = False
        GBBobbinHeight.ReadOnly = True
        calcbobbinwire()
        Button21.Enabled = True
    End Sub

    ''' <summary>
    ''' Recalculates on every text change, including each keystroke while typing.
    ''' </summary>
    Private Sub ADSpeedco_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADSpeedco.TextChanged
        calculateitnow2()
    End Sub

    ''' <summary>
    ''' Jogs the feeder by the distance in ADTextBox39, in the direction opposite to ADButton25.
    ''' With ReverseFeeder ticked, this handler sends bit0value 0 where ADButton25 sends 1. During a
    ''' pause, the run's bit0value is saved and put back afterwards, so the jog does not change the
    ''' paused run's direction.
    ''' </summary>
    Private Sub ADButton24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADButton24.Click
        Dim temp
        Dim savx



        temp = Val(Pulselay.Text)
        replytype = 1
        jogit = 1
        stopit = 0
        homeoption = 0
        okayish = 0
        savx = bit0value
        whattab = 2
        Dim jogsent As Boolean

        ' Captured before any check, so the restore at the end writes back the same value even
        ' when no move was sent.
        tempstep = Val(ADincrements.Text)

        If TextBox40.Text = "Un-Plugged" Then
            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software")
        ElseIf Val(Mid(Label77.Text, 49, 3)) >= firmwarecheck Then

            ' The hood is not checked while paused, so hoodon keeps its last value.
            If pauseit = 1 Then
            Else
                checkhood()
            End If

            Application.DoEvents()
            If hoodon = "1" Then
            Else
                jogit = 1


                replytype = 1

                okayish = 0
                stopit = 0
                fullrev = 0

                itisrunning = 1
                countup = 0
                replytype = 1


                ADBobbinjogR.Enabled = False
                ADBobbinjogF.Enabled = False


                ADButton25.Enabled = False
                ADButton24.Enabled = False
                Button74.Enabled = False
                Button73.Enabled = False

                ' The wider set of controls is locked only when no script is paused. Either way,
                ' ADButton12 is left enabled so the jog can be stopped.
                If ScriptPaused = 0 Then
                    ADAxisThreeTRAVEL.Enabled = False
                    ADTextBox39.Enabled = False
                    ADbobbinjogrev.Enabled = False
                    GroupBox5.Enabled = False
                    GroupBox9.Enabled = False
                    GroupBox1.Enabled = False
                    Button8.Enabled = False
                    ADDisengageMotors.Enabled = False
                    ADButton25.Enabled = False
                    ADButton24.Enabled = False
                    ADHomeAxisthree.Enabled = False

                    ADBobbinjogR.Enabled = False
                    ADBobbinjogF.Enabled = False
                    ADDisengageMotors.Enabled = False
                    ADhomeit.Enabled = False
                    ADButton18.Enabled = False
                    ADhomeit.Enabled = False
                    ADButton12.Enabled = True
                    Button74.Enabled = False
                    Button73.Enabled = False

                End If

                ' Direction bit for the feeder: ReverseFeeder flips it. bit1value follows
                ' Reversebobbin in both jog handlers.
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


                ' bit3value carries the pause state into the command. During a pause, Pause/Resume
                ' is disabled until the jog ends.
                If pauseit = 1 Then
                    bit3value = 1
                    basespeed.Text = Val(Jogs.Text)
                    ADButton19.Enabled = False
                Else
                    bit3value = 0
                    basespeed.Text = Val(Jogs.Text)
                End If


                bit4value = 0
                bit5value = 1
                bit6value = 1
                bit7value = 0
                ' Only the feeder moves: bobbin pulses are zero. xpulses is the distance divided
                ' by the millimetres per step. For example, 2.5 / 0.005 = 500 gives "00500". The
                ' "00000" format rounds any fraction to a whole number.
                ypulses.Text = "0"
                windings = 0

                Dim adxpos
                adxpos = Val(ADTextBox39.Text)
                xpulses.Text = Format(adxpos / Val(stepmm.Text), "00000")

                tempstep = Val(ADincrements.Text)
                ' The step field is temporarily set to 20 for calcit and sendit. The value saved
                ' in tempstep is written back at the end.
                ADincrements.Text = "20"
                calcit()


                sendit()
                jogsent = True


                ' basespeed held the Jogs value while calcit and sendit ran; from here on it reads
                ' 10.
                basespeed.Text = 10
                ' Waits for the move to be acknowledged. stopit lets a Stop click end the wait
                ' early.
                Do Until okayish = 1
                    Application.DoEvents()
                    If stopit = 1 Then Exit Do
                Loop
            End If
        Else
            MessageBox.Show("Sorry you need to uprade your firmware to use this software. You should be running Ver  " & firmwarecheck, "CNC Design Coil Winder Arm Controller Software")
        End If


        ' Runs whether or not a move went out, so after an Un-Plugged or firmware message the
        ' controls are still restored. When paused, itisrunning stays 1 and ADButton12 and
        ' Pause/Resume are enabled again.
        If pauseit = 1 Then
            ADButton19.Enabled = True

            bit0value = savx
            ADButton12.Enabled = True
            itisrunning = 1
        Else
            If ScriptPaused = 0 Then
                ' Outside a pause, with CheckBox4 ticked and a move sent, the count drops by the jog
                ' distance. For example, 12.5 less 2.25 shows as "010.2500000".
                If CheckBox4.Checked = True And jogsent Then ADFpos.Text = Format(Val(ADFpos.Text) - Val(ADTextBox39.Text), "000.0000000")
            End If
            itisrunning = 0
            If ScriptPaused = 0 Then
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
                Button7.Enabled = True
                If limitinstalled.Checked = True Then ADhomeit.Enabled = True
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
                If limitinstalled.Checked = True Then ADhomeit.Enabled = True
                ADButton18.Enabled = True
                ADBobbinjogR.Enabled = True
                ADBobbinjogF.Enabled = True
                Button8.Enabled = True
                ADDisengageMotors.Enabled = True
                If AxisTHREE.Checked = True Then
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
            End If
            morecommands.Enabled = True
            ADButton25.Enabled = True
            ADButton24.Enabled = True

        End If

        ' Common cleanup: jogit goes back to 0 and Pulselay is restored to its value from the
        ' start of the handler.
        ADButton25.Enabled = True
        ADButton24.Enabled = True
        ADincrements.Text = tempstep
        jogit = 0
        Pulselay.Text = temp
        ' While a script is paused, only the jog, stop and Pause/Resume controls are brought back,
        ' leaving the rest locked.
        If ScriptPaused = 1 Then
            ADButton25.Enabled = True
            ADButton24.Enabled = True
            ADBobbinjogR.Enabled = True
            ADBobbinjogF.Enabled = True
            ADButton12.Enabled = True
            ADButton19.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Jogs the feeder the other way from ADButton24. The firmware is checked after the hood check,
    ''' and the position count is updated as soon as the move is sent rather than after the wait.
    ''' </summary>
    Private Sub ADButton25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADButton25.Click
        Dim temp
        Dim savx
        Dim adxpos


        temp = Val(Pulselay.Text)


        jogit = 1
        replytype = 1
        homeoption = 0
        stopit = 0

        whattab = 2
        tempstep = Val(ADincrements.Text)
        okayish = 0
        ' Saved so a jog made during a pause can put the paused run's direction bit back.
        savx = bit0value
        If TextBox40.Text = "Un-Plugged" Then
            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software")
        Else

            ' As in ADButton24, the hood is not checked while paused.
            If pauseit = 1 Then
            Else
                checkhood()
            End If

            Application.DoEvents()
            If hoodon = "1" Then
            ElseIf Val(Mid(Label77.Text, 49, 3)) >= firmwarecheck Then

                jogit = 1
                replytype = 1

                okayish = 0
                stopit = 0
                fullrev = 0

                itisrunning = 1
                countup = 0
                replytype = 1
                ADBobbinjogR.Enabled = False
                ADBobbinjogF.Enabled = False
                ADButton25.Enabled = False
                ADButton24.Enabled = False
                Button74.Enabled = False
                Button73.Enabled = False

                If ScriptPaused = 0 Then

                    Button8.Enabled = False
                    ADDisengageMotors.Enabled = False
                    ADButton25.Enabled = False
                    ADButton24.Enabled = False
                    ADHomeAxisthree.Enabled = False
                    ADBobbinjogR.Enabled = False
                    ADBobbinjogF.Enabled = False

                    ADTextBox39.Enabled = False
                    ADbobbinjogrev.Enabled = False
                    GroupBox5.Enabled = False
                    GroupBox9.Enabled = False
                    GroupBox1.Enabled = False
                    ADhomeit.Enabled = False
                    ADButton18.Enabled = False
                    ADAxisThreeTRAVEL.Enabled = False
                    ADhomeit.Enabled = False
                    ADButton12.Enabled = True
                    Button74.Enabled = False
                    Button73.Enabled = False
                End If

                ' Opposite mapping to ADButton24: with ReverseFeeder ticked, this jog sends 1.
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

                bit2value = 0


                If pauseit = 1 Then
                    bit3value = 1
                    ADButton19.Enabled = False

                    basespeed.Text = Val(Jogs.Text)
                Else
                    bit3value = 0

                    basespeed.Text = Val(Jogs.Text)
                End If


                bit4value = 0
                bit5value = 1
                bit6value = 1
                bit7value = 0
                ypulses.Text = "0"

                adxpos = Val(ADTextBox39.Text)
                windings = 0
                ' Same distance-to-pulses conversion as ADButton24. For example, 2.5 mm at 0.005
                ' gives "00500".
                xpulses.Text = Format(adxpos / Val(stepmm.Text), "00000")

                tempstep = Val(ADincrements.Text)
                ADincrements.Text = "20"
                calcit()


                sendit()


                basespeed.Text = 10

                ' With CheckBox4 ticked and nothing paused, the count rises by the jog distance.
                ' For example, 10.25 + 2.25 shows as "012.5000000". During a pause, the direction
                ' bit is restored here instead, before the wait.
                If pauseit = 0 Then 'not pauseing 
                    If ScriptPaused = 0 Then
                        If CheckBox4.Checked = True Then ADFpos.Text = Format(Val(ADFpos.Text) + Val(ADTextBox39.Text), "000.0000000")
                    End If
                Else
                    bit0value = savx
                End If

                ' Waits for the acknowledgement, or for stopit from a Stop click.
                Do Until okayish = 1
                    Application.DoEvents()
                    If stopit = 1 Then Exit Do
                Loop
            Else
                MessageBox.Show("Sorry you need to uprade your firmware to use this software. You should be running Ver  " & firmwarecheck, "CNC Design Coil Winder Arm Controller Software")
            End If
        End If

        ' A paused run stays marked as running, and its Pause/Resume and stop buttons come back.
        If pauseit = 1 Then
            ADButton19.Enabled = True
            ADButton12.Enabled = True
            itisrunning = 1
        Else
            itisrunning = 0
            If ScriptPaused = 0 Then
                ADreturntozero.Enabled = True
                Button8.Enabled = True
                Button14.Enabled = True
                ADButton7.Enabled = True
                Button7.Enabled = True
                Button20.Enabled = True
                ADmsover.Enabled = True
                GroupBox5.Enabled = True
                GroupBox9.Enabled = True
                GroupBox1.Enabled = True
                Button7.Enabled = True
                If limitinstalled.Checked = True Then ADhomeit.Enabled = True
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
                morecommands.Enabled = True
                If limitinstalled.Checked = True Then ADhomeit.Enabled = True
                ADButton18.Enabled = True
                ADBobbinjogR.Enabled = True
                ADBobbinjogF.Enabled = True
                Button8.Enabled = True
                ADDisengageMotors.Enabled = True
                If AxisTHREE.Checked = True Then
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
            End If

            ADButton25.Enabled = True
            ADButton24.Enabled = True

        End If


        ADButton25.Enabled = True
        ADButton24.Enabled = True

        ADincrements.Text = tempstep
        ' Unlike ADButton24, this handler leaves basespeed at "10000" after every jog, including
        ' ones that sent nothing.
        basespeed.Text = "10000"
        jogit = 0
        Pulselay.Text = temp

        ' While a script is paused, only the jog, stop and Pause/Resume controls are restored.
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
