' Decodes the 64-byte replies from a USB HID controller into screen updates and shared status
' flags for a winding-machine form, and tracks when that controller is plugged in or removed. The
' plug, unplug and change handlers each match the device by vendor and product ID, switch read
' notification on or off and set the status boxes. OnRead then takes each reply along one of three
' routes: a debug echo check, a short reply chosen by replytype, or the main route keyed on the
' two-character code in bytes 1 and 2. Flags such as commanddone, okayish, stopit and pauseit are
' set here and read by other parts of the partial class, so the order in which each branch sets
' them matters.
Namespace RENLEVIK
    Partial Public Class frmUSB
        Inherits System.Windows.Forms.Form

#Region "Methods"
        ''' <summary>
        ''' The controller was plugged in: when it is ours, the four status boxes show it and the
        ''' firmware version is read into Label77.
        ''' </summary>
        Public Sub OnPlugged(ByVal pHandle As Integer)
            ' And does not short-circuit, so both ID lookups always run; events for any device
            ' whose IDs do not both match are ignored.
            If hidGetVendorID(pHandle) = VendorID And hidGetProductID(pHandle) = ProductID Then
                ' The same plugged state is shown on four tabs at once, so each tab reflects the
                ' connection without separate refresh code.
                For Each box As TextBox In New TextBox() {TextBox40, TextBox11, manconststatus, Ascriptplugged}
                    box.Text = "Plugged"
                    box.BackColor = Color.LawnGreen
                Next
                ' Runs only after the status boxes are green, so whatever checkF2 sends goes to a
                ' device already known to be ours.
                checkF2()
            End If
        End Sub

        ''' <summary>
        ''' The controller was unplugged: the status boxes go back to "Un-Plugged".
        ''' </summary>
        Public Sub OnUnplugged(ByVal pHandle As Integer)
            If hidGetVendorID(pHandle) = VendorID And hidGetProductID(pHandle) = ProductID Then
                ' The handle is looked up again by vendor and product ID rather than taken from
                ' pHandle; read notification stays off until OnChanged switches it back on.
                hidSetReadNotify(hidGetHandle(VendorID, ProductID), False)
                For Each box As TextBox In New TextBox() {TextBox40, TextBox11, manconststatus, Ascriptplugged}
                    box.Text = "Un-Plugged"
                    box.BackColor = Color.Red
                Next
            End If
        End Sub

        ''' <summary>
        ''' A device was plugged or unplugged: replies from ours are read as they arrive.
        ''' </summary>
        Public Sub OnChanged()
            ' Runs on every device change, including an unplug or a change to some other device,
            ' so notification for our IDs is switched back on each time anything is plugged or
            ' removed.
            hidSetReadNotify(hidGetHandle(VendorID, ProductID), True)
        End Sub

        ''' <summary>
        ''' Closing the form releases the HID connection, so no further reads arrive for controls
        ''' that are being disposed.
        ''' </summary>
        Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
            DisconnectFromHID()
        End Sub

        ''' <summary>
        ''' Handles one incoming report from the controller. The route depends on shared state set
        ''' before the command was sent: debugSE for echo tests, then replytype, then readflash or
        ''' ReadFF, then buffermode. On the main route replyback.Text acts as the dispatch key, and
        ''' some branches overwrite it ("-" or empty) so that later checks in the same call no
        ''' longer match.
        ''' </summary>
        Public Sub OnRead(ByVal pHandle As Integer)
            ' BufferIn(0) is the start of the buffer hidRead fills; every branch below reads the
            ' payload from index 1 to 64. A failed read leaves all state untouched.
            If hidRead(pHandle, BufferIn(0)) Then

                ' Echo test mode: the reply is compared byte for byte with Bufferdebug, the buffer
                ' that was sent, instead of being decoded as a command reply.
                If debugSE = 1 Then
                    ' Builds a hex string of the reply for the log; Hex adds no leading zeros, so
                    ' a byte of 5 appears as "5", not "05".
                    temptextin = ""
                    For modtemp = 1 To 64
                        temptextin = temptextin + Hex(BufferIn(modtemp))
                    Next modtemp

                    ' The counter starts at 1 and gains one per matching byte, so exactly 65 means
                    ' all 64 bytes matched.
                    correctchek = 1
                    For modtemp = 1 To 64
                        If Bufferdebug(modtemp) = BufferIn(modtemp) Then correctchek = correctchek + 1
                    Next modtemp

                    ' Example: if 63 of 64 bytes match, correctchek ends at 64, the test fails and
                    ' the mismatch branch runs.
                    If correctchek = 65 Then
                        incountbug = incountbug + 1
                        debugform.incount.Text = Val(incountbug)
                    Else

                        ' On a mismatch the debug form is forced visible and both the received and
                        ' the sent hex strings are appended, so the two lines can be compared.
                        debugform.Visible = True
                        incountbug = incountbug + 1
                        debugform.incount.Text = Val(incountbug)
                        debugform.debugin.Text = debugform.debugin.Text + temptextin + " Wrong"
                        debugform.debugin.Text = debugform.debugin.Text & vbNewLine

                        For modtemp = 1 To 64
                            debugform.debugout.Text = debugform.debugout.Text & Hex(Bufferdebug(modtemp))
                        Next

                        debugform.debugout.Text = debugform.debugout.Text & vbNewLine
                        ' stopit = 1 asks any running loop elsewhere in the class to stop after a
                        ' failed echo.
                        stopit = 1

                    End If
                    ' Echo mode covers one reply only; clearing debugSE sends the next reply down
                    ' the normal route, and commanddone tells the waiting sender that this
                    ' exchange is finished.
                    debugSE = 0
                    commanddone = 1


                Else


                    ' machinetype is taken from the last payload byte of every non-debug reply,
                    ' before replytype is checked, so it is refreshed even by replies that the
                    ' later branches ignore.
                    machinetype = BufferIn(64)

                    ' replytype 4 only needs the two-character code shown; it marks the command
                    ' done and skips all other decoding.
                    If replytype = 4 Then
                        replyback.Text = ""
                        oklabel.Text = ""
                        replyback.Text = Chr(BufferIn(1)) & Chr(BufferIn(2))
                        oklabel.Text = Chr(BufferIn(1)) & Chr(BufferIn(2))


                        commanddone = 1
                        Exit Sub
                    End If

                    ' replytype 3 treats bytes 1 to 51 as text for Label77. It then sets replytype
                    ' back to 1, so only the next single reply is read this way.
                    If replytype = 3 Then

                        Label77.Text = ""
                        For modtemp = 1 To 51
                            Label77.Text = Label77.Text & Chr(BufferIn(modtemp))
                        Next modtemp
                        okayish = 1
                        replytype = 1
                        Exit Sub
                    End If
                    ' replytype 1 is the main route; a replytype other than 1, 3 or 4 leaves
                    ' everything except machinetype untouched.
                    If replytype = 1 Then

                        ' Fields are cleared first, so a reply that fails partway never leaves an
                        ' older code on display.
                        replyback.Text = ""
                        oklabel.Text = ""
                        manreply.Text = ""
                        ABreply.Text = ""


                        ' The first two payload bytes form the reply code, and the same code goes
                        ' to the reply fields of each tab.
                        replyback.Text = Chr(BufferIn(1)) & Chr(BufferIn(2))
                        oklabel.Text = Chr(BufferIn(1)) & Chr(BufferIn(2))
                        manreply.Text = Chr(BufferIn(1)) & Chr(BufferIn(2))
                        ABreply.Text = Chr(BufferIn(1)) & Chr(BufferIn(2))


                        ' With debugging on, each code is appended to the log before any branch
                        ' can exit early.
                        If DebugOn.Checked Then RichTextBox2.Text = RichTextBox2.Text + replyback.Text + vbNewLine

                        ' The three fault codes each show a message and return at once, so none of
                        ' the flash, buffer or status handling below runs for them.
                        If Pastmachinechosen = 1 Then
                            If replyback.Text = "ET" Then
                                MessageBox.Show("Check Emergency Stop Button is up.", "CNC Design Coil Winder Arm Controller Software")
                                Exit Sub
                            End If
                            If replyback.Text = "LT" Then
                                MessageBox.Show("Check Left Limit Switch is not triggered.", "CNC Design Coil Winder Arm Controller Software")
                                Exit Sub
                            End If
                            If replyback.Text = "RT" Then
                                MessageBox.Show("Check Right Limit Switch is not triggered.", "CNC Design Coil Winder Arm Controller Software")
                                Exit Sub
                            End If
                        End If

                        ' A pending flash read takes priority over the reply code: whatever code
                        ' arrives, the whole 64-byte payload is dumped as spaced hex, and both
                        ' read flags are cleared so that only one reply is dumped.
                        If readflash = 1 Then
                            For modtemp = 1 To 64
                                RichTextBox4.Text = RichTextBox4.Text + Hex(BufferIn(modtemp)) + " "
                            Next modtemp
                            RichTextBox4.Text = RichTextBox4.Text + vbNewLine

                            readflash = 0
                            ReadFF = 0
                        ElseIf ReadFF = 1 Then

                            For modtemp = 1 To 64
                                RichTextBox4.Text = RichTextBox4.Text + Hex(BufferIn(modtemp)) + " "
                            Next modtemp
                            RichTextBox4.Text = RichTextBox4.Text + vbNewLine
                            readflash = 0
                            ReadFF = 0


                        ElseIf replyback.Text = "FB" Then
                            ' FB and FC carry two values, one built from bytes 27 to 30 and one
                            ' from bytes 31 to 34, the same slots that OK uses below.
                            okayish = 1
                            Framcount.Text = BytesToLong(BufferIn(27), BufferIn(28), BufferIn(29), BufferIn(30))
                            FramSector.Text = BytesToLong(BufferIn(31), BufferIn(32), BufferIn(33), BufferIn(34))
                        ElseIf replyback.Text = "FC" Then
                            okayish = 1
                            Framcount.Text = BytesToLong(BufferIn(27), BufferIn(28), BufferIn(29), BufferIn(30))
                            FramSector.Text = BytesToLong(BufferIn(31), BufferIn(32), BufferIn(33), BufferIn(34))
                        Else
                            ' In buffer mode only OK, SE and BB have any effect; every other code,
                            ' including the position and status codes below, is ignored.
                            If buffermode = 1 Then
                                ' In buffer mode OK only sets okayish and does not update
                                ' Framcount or FramSector, unlike OK on the non-buffer route.
                                If replyback.Text = "OK" Then okayish = 1

                                ' SE values are shown and logged only when showerase is checked;
                                ' otherwise SE has no effect.
                                If replyback.Text = "SE" Then
                                    If showerase.Checked Then
                                        Framcount2.Text = BytesToLong(BufferIn(27), BufferIn(28), BufferIn(29), BufferIn(30))
                                        FramSector2.Text = BytesToLong(BufferIn(31), BufferIn(32), BufferIn(33), BufferIn(34))
                                        RichTextBox2.Text = RichTextBox2.Text + "SE" + Framcount2.Text + " " + FramSector2.Text + vbNewLine
                                    End If
                                End If

                                ' BB ends the buffer exchange by setting commanddone.
                                If replyback.Text = "BB" Then commanddone = 1
                            Else

                                ' DS reports the hood state as a character in byte 3; only "1"
                                ' shows the warning panel.
                                If replyback.Text = "DS" Then
                                    hoodon = Chr(BufferIn(3))

                                    ' With no safety hood installed the reported state is
                                    ' overridden to "0", so the warning can never appear.
                                    If SafetyhoodINSTALLED.Checked = False Then
                                        hoodon = "0"
                                    End If

                                    If hoodon = "1" Then
                                        hoodnotshut.Visible = True
                                        hoodnotshut.BringToFront()
                                    End If
                                    ' okayishood tells the waiting code that the DS reply came
                                    ' back, whatever the hood state.
                                    okayishood = 1
                                    ' Replacing the code with "-" keeps every later check in this
                                    ' call from matching the DS reply.
                                    replyback.Text = "-"
                                End If
                                ' ID prints three 32-bit values from bytes 3 to 6, 7 to 10 and 11
                                ' to 14 as hex, one per line, replacing the log's previous
                                ' contents.
                                If replyback.Text = "ID" Then

                                    RichTextBox2.Text = ""

                                    ' Hex of the combined value is printed without leading zeros.
                                    RichTextBox2.Text = RichTextBox2.Text & Hex(BytesToLong(BufferIn(3), BufferIn(4), BufferIn(5), BufferIn(6))) + vbNewLine
                                    RichTextBox2.Text = RichTextBox2.Text & Hex(BytesToLong(BufferIn(7), BufferIn(8), BufferIn(9), BufferIn(10))) + vbNewLine
                                    RichTextBox2.Text = RichTextBox2.Text & Hex(BytesToLong(BufferIn(11), BufferIn(12), BufferIn(13), BufferIn(14))) + vbNewLine

                                End If

                                ' I1 to I5 report an auxiliary input; input n fires an action when
                                ' that action's aux map has SelectedIndex n. When idle, start is
                                ' checked before home; when running, stop is checked before pause.
                                ' The trigger value is the TabControl2 index plus one.
                                If replyback.Text = "I1" Then

                                    ' Example: reply "I1", not running, StartAuxMap index 1,
                                    ' TabControl2 index 2, so Astarttrig becomes 3 and the call
                                    ' ends.
                                    If itisrunning = 0 Then
                                        If StartAuxMap.SelectedIndex = 1 Then
                                            If TabControl2.SelectedIndex = 0 Then
                                                ' If the selected tab index is outside 0 to 2, no
                                                ' trigger is set but the Exit Sub below still runs.
                                                Astarttrig = 1
                                            ElseIf TabControl2.SelectedIndex = 1 Then
                                                Astarttrig = 2
                                            ElseIf TabControl2.SelectedIndex = 2 Then
                                                Astarttrig = 3
                                            End If
                                            ' Exiting here means that when start and home are both
                                            ' mapped to this input, start wins.
                                            Exit Sub
                                        End If
                                    End If

                                    ' While running, stop is checked before pause, so an input
                                    ' mapped to both only sets Astoptrig.
                                    If itisrunning = 1 Then
                                        If StopAuxMap.SelectedIndex = 1 Then
                                            If TabControl2.SelectedIndex = 0 Then
                                                Astoptrig = 1
                                            ElseIf TabControl2.SelectedIndex = 1 Then
                                                Astoptrig = 2
                                            ElseIf TabControl2.SelectedIndex = 2 Then
                                                Astoptrig = 3
                                            End If
                                            Exit Sub
                                        End If
                                    End If

                                    ' Pause is reached only if stop is not mapped to this input.
                                    If itisrunning = 1 Then
                                        If PauseAuxMap.SelectedIndex = 1 Then
                                            If TabControl2.SelectedIndex = 0 Then
                                                Apausetrig = 1
                                            ElseIf TabControl2.SelectedIndex = 1 Then
                                                Apausetrig = 2
                                            ElseIf TabControl2.SelectedIndex = 2 Then
                                                Apausetrig = 3
                                            End If
                                            Exit Sub
                                        End If
                                    End If

                                    ' Home has no Exit Sub, so control goes on to the later
                                    ' checks, none of which match an I-code.
                                    If itisrunning = 0 Then
                                        If HomeAuxMap.SelectedIndex = 1 Then
                                            If TabControl2.SelectedIndex = 0 Then
                                                Ahometrig = 1
                                            ElseIf TabControl2.SelectedIndex = 1 Then
                                                Ahometrig = 2
                                            ElseIf TabControl2.SelectedIndex = 2 Then
                                                Ahometrig = 3
                                            End If
                                        End If
                                    End If
                                End If

                                ' I2 follows the I1 pattern with aux map index 2.
                                If replyback.Text = "I2" Then
                                    If itisrunning = 0 Then
                                        If StartAuxMap.SelectedIndex = 2 Then
                                            If TabControl2.SelectedIndex = 0 Then
                                                Astarttrig = 1
                                            ElseIf TabControl2.SelectedIndex = 1 Then
                                                Astarttrig = 2
                                            ElseIf TabControl2.SelectedIndex = 2 Then
                                                Astarttrig = 3
                                            End If
                                            Exit Sub
                                        End If
                                    End If


                                    If itisrunning = 1 Then
                                        If StopAuxMap.SelectedIndex = 2 Then
                                            If TabControl2.SelectedIndex = 0 Then
                                                Astoptrig = 1
                                            ElseIf TabControl2.SelectedIndex = 1 Then
                                                Astoptrig = 2
                                            ElseIf TabControl2.SelectedIndex = 2 Then
                                                Astoptrig = 3
                                            End If
                                            Exit Sub
                                        End If
                                    End If

                                    If itisrunning = 1 Then
                                        If PauseAuxMap.SelectedIndex = 2 Then
                                            If TabControl2.SelectedIndex = 0 Then
                                                Apausetrig = 1
                                            ElseIf TabControl2.SelectedIndex = 1 Then
                                                Apausetrig = 2
                                            ElseIf TabControl2.SelectedIndex = 2 Then
                                                Apausetrig = 3
                                            End If
                                            Exit Sub
                                        End If
                                    End If

                                    If itisrunning = 0 Then
                                        If HomeAuxMap.SelectedIndex = 2 Then
                                            If TabControl2.SelectedIndex = 0 Then
                                                Ahometrig = 1
                                            ElseIf TabControl2.SelectedIndex = 1 Then
                                                Ahometrig = 2
                                            ElseIf TabControl2.SelectedIndex = 2 Then
                                                Ahometrig = 3
                                            End If
                                        End If
                                    End If
                                End If

                                ' I3 follows the I1 pattern with aux map index 3.
                                If replyback.Text = "I3" Then
                                    If itisrunning = 0 Then
                                        If StartAuxMap.SelectedIndex = 3 Then
                                            If TabControl2.SelectedIndex = 0 Then
                                                Astarttrig = 1
                                            ElseIf TabControl2.SelectedIndex = 1 Then
                                                Astarttrig = 2
                                            ElseIf TabControl2.SelectedIndex = 2 Then
                                                Astarttrig = 3
                                            End If
                                            Exit Sub
                                        End If
                                    End If

                                    If itisrunning = 1 Then
                                        If StopAuxMap.SelectedIndex = 3 Then
                                            If TabControl2.SelectedIndex = 0 Then
                                                Astoptrig = 1
                                            ElseIf TabControl2.SelectedIndex = 1 Then
                                                Astoptrig = 2
                                            ElseIf TabControl2.SelectedIndex = 2 Then
                                                Astoptrig = 3
                                            End If
                                            Exit Sub
                                        End If
                                    End If

                                    If itisrunning = 1 Then
                                        If PauseAuxMap.SelectedIndex = 3 Then
                                            If TabControl2.SelectedIndex = 0 Then
                                                Apausetrig = 1
                                            ElseIf TabControl2.SelectedIndex = 1 Then
                                                Apausetrig = 2
                                            ElseIf TabControl2.SelectedIndex = 2 Then
                                                Apausetrig = 3
                                            End If
                                            Exit Sub
                                        End If
                                    End If

                                    If itisrunning = 0 Then
                                        If HomeAuxMap.SelectedIndex = 3 Then
                                            If TabControl2.SelectedIndex = 0 Then
                                                Ahometrig = 1
                                            ElseIf TabControl2.SelectedIndex = 1 Then
                                                Ahometrig = 2
                                            ElseIf TabControl2.SelectedIndex = 2 Then
                                                Ahometrig = 3
                                            End If
                                        End If
                                    End If
                                End If

                                ' I4 follows the I1 pattern with aux map index 4.
                                If replyback.Text = "I4" Then
                                    If itisrunning = 0 Then
                                        If StartAuxMap.SelectedIndex = 4 Then
                                            If TabControl2.SelectedIndex = 0 Then
                                                Astarttrig = 1
                                            ElseIf TabControl2.SelectedIndex = 1 Then
                                                Astarttrig = 2
                                            ElseIf TabControl2.SelectedIndex = 2 Then
                                                Astarttrig = 3
                                            End If
                                            Exit Sub
                                        End If
                                    End If

                                    If itisrunning = 1 Then
                                        If StopAuxMap.SelectedIndex = 4 Then
                                            If TabControl2.SelectedIndex = 0 Then
                                                Astoptrig = 1
                                            ElseIf TabControl2.SelectedIndex = 1 Then
                                                Astoptrig = 2
                                            ElseIf TabControl2.SelectedIndex = 2 Then
                                                Astoptrig = 3
                                            End If
                                            Exit Sub
                                        End If
                                    End If

                                    If itisrunning = 1 Then
                                        If PauseAuxMap.SelectedIndex = 4 Then
                                            If TabControl2.SelectedIndex = 0 Then
                                                Apausetrig = 1
                                            ElseIf TabControl2.SelectedIndex = 1 Then
                                                Apausetrig = 2
                                            ElseIf TabControl2.SelectedIndex = 2 Then
                                                Apausetrig = 3
                                            End If
                                            Exit Sub
                                        End If
                                    End If


                                    If itisrunning = 0 Then
                                        If HomeAuxMap.SelectedIndex = 4 Then
                                            If TabControl2.SelectedIndex = 0 Then
                                                Ahometrig = 1
                                            ElseIf TabControl2.SelectedIndex = 1 Then
                                                Ahometrig = 2
                                            ElseIf TabControl2.SelectedIndex = 2 Then
                                                Ahometrig = 3
                                            End If
                                        End If
                                    End If
                                End If

                                ' I5 follows the I1 pattern with aux map index 5.
                                If replyback.Text = "I5" Then
                                    If itisrunning = 0 Then
                                        If StartAuxMap.SelectedIndex = 5 Then
                                            If TabControl2.SelectedIndex = 0 Then
                                                Astarttrig = 1
                                            ElseIf TabControl2.SelectedIndex = 1 Then
                                                Astarttrig = 2
                                            ElseIf TabControl2.SelectedIndex = 2 Then
                                                Astarttrig = 3
                                            End If
                                            Exit Sub
                                        End If
                                    End If

                                    If itisrunning = 1 Then
                                        If StopAuxMap.SelectedIndex = 5 Then
                                            If TabControl2.SelectedIndex = 0 Then
                                                Astoptrig = 1
                                            ElseIf TabControl2.SelectedIndex = 1 Then
                                                Astoptrig = 2
                                            ElseIf TabControl2.SelectedIndex = 2 Then
                                                Astoptrig = 3
                                            End If
                                            Exit Sub
                                        End If
                                    End If

                                    If itisrunning = 1 Then
                                        If PauseAuxMap.SelectedIndex = 5 Then
                                            If TabControl2.SelectedIndex = 0 Then
                                                Apausetrig = 1
                                            ElseIf TabControl2.SelectedIndex = 1 Then
                                                Apausetrig = 2
                                            ElseIf TabControl2.SelectedIndex = 2 Then
                                                Apausetrig = 3
                                            End If
                                            Exit Sub
                                        End If
                                    End If

                                    If itisrunning = 0 Then
                                        If HomeAuxMap.SelectedIndex = 5 Then
                                            If TabControl2.SelectedIndex = 0 Then
                                                Ahometrig = 1
                                            ElseIf TabControl2.SelectedIndex = 1 Then
                                                Ahometrig = 2
                                            ElseIf TabControl2.SelectedIndex = 2 Then
                                                Ahometrig = 3
                                            End If
                                        End If
                                    End If
                                End If

                                ' ES and HO lock the four control groups and show the emergency
                                ' panel in front of the other controls; the reset button is made
                                ' visible so the operator can recover.
                                If replyback.Text = "ES" Or replyback.Text = "HO" Then
                                    Reset2.Visible = True
                                    GroupBox13.Enabled = False
                                    GroupBox4.Enabled = False
                                    ADGroupBox13.Enabled = False
                                    ADGroupBox17.Enabled = False

                                    DOOREMERGENCY.Visible = True
                                    DOOREMERGENCY.BringToFront()
                                    ' DoEvents repaints the panel at once, before the stop flag
                                    ' and stop handling that follow.
                                    Application.DoEvents()

                                    ' stopit = 1 asks any loop still running elsewhere to halt.
                                    stopit = 1
                                    Application.DoEvents()

                                    ' Only the manual tab (whattab 3) calls stopbutton directly
                                    ' here.
                                    If whattab = 3 Then
                                        stopbutton()
                                    End If


                                    Reset2.Visible = True

                                End If

                                ' During homing (homeoption 1) limit codes are expected and
                                ' ignored, so the ElseIf below runs only when not homing.
                                If homeoption = 1 Then
                                ElseIf replyback.Text = "RS" Or replyback.Text = "LS" Or replyback.Text = "GS" Then
                                    Application.DoEvents()
                                    ' A limit hit outside homing stops the run and shows the
                                    ' limits panel.
                                    stopit = 1

                                    ' The code is cleared so the YC, OK and other checks below
                                    ' cannot also match this reply.
                                    replyback.Text = ""
                                    Limitsgoneoff.Visible = True

                                    Limitsgoneoff.BringToFront()

                                End If


                                ' YC is a progress report during a run; it is ignored once
                                ' commanddone is already 1.
                                If replyback.Text = "YC" And commanddone = 0 Then
                                    TextBox10.Text = ""

                                    TextBox12.Text = ""

                                    ' Bytes 7 to 10 and 11 to 14 hold two 32-bit pulse counts; in
                                    ' all branches that read them, the second (TextBox12) is the
                                    ' one divided by stepsrev to get windings.
                                    TextBox10.Text = BytesToLong(BufferIn(7), BufferIn(8), BufferIn(9), BufferIn(10))
                                    TextBox12.Text = BytesToLong(BufferIn(11), BufferIn(12), BufferIn(13), BufferIn(14))

                                    If feedertrue.Checked Then
                                        ' With feedertrue checked, the first count is also logged
                                        ' on each report.
                                        RichTextBox1.Text = RichTextBox1.Text + TextBox10.Text + vbNewLine
                                    End If


                                    ' counterGB counts YC reports received.
                                    counterGB = counterGB + 1

                                    Application.DoEvents()

                                    ' The raw speed uses only bytes 6 and 5, passed in the
                                    ' opposite order to the four-byte reads, with the upper two
                                    ' arguments zero.
                                    rawrpm.Text = BytesToLong(BufferIn(6), BufferIn(5), 0, 0)
                                    Dim Asmsteprev
                                    ' Asmsteprev is stepsrev in thousands; the form assumes
                                    ' stepsrev is not zero, since it is used as a divisor
                                    ' throughout.
                                    Asmsteprev = Val(stepsrev.Text) / 1000
                                    ' TextBox4 holds each step of the speed calculation as text,
                                    ' and each step reads it back with Val.
                                    TextBox4.Text = rawrpm.Text / Asmsteprev

                                    ' The hood value chooses the scaling: 3 multiplies by
                                    ' stepsrev, 1 divides by polepal (4) then scales by
                                    ' stepsrev/5, 0 scales by stepsrev/5, and any other value
                                    ' skips scaling.
                                    Const polepal = 4
                                    ' Example with stepsrev 1000 and raw 50: 50 becomes 50000,
                                    ' then ×60 = 3,000,000, then /1000 gives 3000.
                                    If hood = 3 Then TextBox4.Text = Val(TextBox4.Text) * Val(stepsrev.Text)

                                    ' Example with stepsrev 1000 and raw 50: 50/4 = 12.5, ×1000/5
                                    ' = 2500, ×60 = 150000, /1000 gives 150.
                                    If hood = 1 Then
                                        TextBox4.Text = Val(TextBox4.Text) / polepal
                                        TextBox4.Text = Val(TextBox4.Text) * Val(stepsrev.Text) / 5
                                    End If


                                    ' Example with stepsrev 1000 and raw 50: 50×1000/5 = 10000,
                                    ' ×60 = 600000, /1000 gives 600.
                                    If hood = 0 Then TextBox4.Text = Val(TextBox4.Text) * Val(stepsrev.Text) / 5
                                    ' The multiply by 60 and the divide by stepsrev run for every
                                    ' hood value; with an unlisted hood, raw 50 and stepsrev 1000
                                    ' give 50×60/1000 = 3.
                                    TextBox4.Text = Val(TextBox4.Text) * 60

                                    TextBox4.Text = Val(TextBox4.Text) / Val(stepsrev.Text)
                                    Application.DoEvents()



                                    ' Displays change only while a run is in progress; otherwise
                                    ' YC just refreshes the counts and the computed speed.
                                    If itisrunning = 1 Then

                                        If whattab = 1 Then

                                            ' whattab 1 shows the speed padded to four digits, so
                                            ' 600 shows as "0600".
                                            GBRPM.Text = Format(Val(TextBox4.Text), "0000")

                                            ' The animation follows the speed: above 900, above
                                            ' 500, above 0 and exactly 0; a negative value leaves
                                            ' the current image. Example: 600 picks anigif5.
                                            If (Val(GBRPM.Text) > 900) Then
                                                PictureBox12.Image = My.Resources.anigif10
                                            ElseIf (Val(GBRPM.Text) > 500) Then
                                                PictureBox12.Image = My.Resources.anigif5
                                            ElseIf (Val(GBRPM.Text) > 0) Then
                                                PictureBox12.Image = My.Resources.anigif1
                                            ElseIf (Val(GBRPM.Text) = 0) Then
                                                PictureBox12.Image = My.Resources.anistatic
                                            End If


                                            ' While a bobbin script runs, the script tab mirrors
                                            ' the speed, and its animation is chosen from GBRPM.
                                            If bobbininscriptrunning = 1 Then

                                                ADRPMBOX.Text = Format(Val(TextBox4.Text), "0000")

                                                If (Val(GBRPM.Text) > 900) Then
                                                    PictureBox13.Image = My.Resources.anigif10
                                                ElseIf (Val(GBRPM.Text) > 500) Then
                                                    PictureBox13.Image = My.Resources.anigif5
                                                ElseIf (Val(GBRPM.Text) > 0) Then
                                                    PictureBox13.Image = My.Resources.anigif1
                                                ElseIf (Val(GBRPM.Text) = 0) Then
                                                    PictureBox13.Image = My.Resources.anistatic
                                                End If

                                            End If

                                            ' Windings come from the pulse count only when neither
                                            ' per-layer ramping nor tplmode is active; otherwise
                                            ' each YC report adds exactly one winding.
                                            If rampeachlayer.Checked = False Then

                                                If tplmode = 0 Then
                                                    ' Example: a count of 25000 with stepsrev 1000 shows
                                                    ' "00025.00".
                                                    GBwindscomplete.Text = Format(Val(TextBox12.Text) / Val(stepsrev.Text), "00000.00")
                                                    If bobbininscriptrunning = 1 Then
                                                        ADwindingsscript.Text = Format(Val(GBwindscomplete.Text), "00000.000")
                                                    End If
                                                Else
                                                    ' Counting by reports depends on receiving one YC
                                                    ' per winding; a missed report means a missed
                                                    ' winding.
                                                    GBwindscomplete.Text = Format(Val(GBwindscomplete.Text) + 1, "00000.00")
                                                    If bobbininscriptrunning = 1 Then
                                                        ADwindingsscript.Text = Format(Val(GBwindscomplete.Text), "00000.000")
                                                    End If
                                                End If
                                            Else
                                                GBwindscomplete.Text = Format(Val(GBwindscomplete.Text) + 1, "00000.00")
                                                If bobbininscriptrunning = 1 Then
                                                    ADwindingsscript.Text = Format(Val(GBwindscomplete.Text), "00000.000")
                                                End If
                                            End If
                                            ' Without feedertrue, the feeder position moves by one
                                            ' wire width per report, down when dirstatvalue is
                                            ' "Left" and up otherwise; with it, Dopulseupdate
                                            ' recomputes the position.
                                            If feedertrue.Checked = False Then
                                                If dirstatvalue = "Left" Then
                                                    Fpos.Text = Format(Val(Fpos.Text) - Val(calculatedwiresize.Text), "000.0000000")
                                                    If bobbininscriptrunning = 1 Then
                                                        ADFpos.Text = Fpos.Text
                                                    End If
                                                Else
                                                    Fpos.Text = Format(Val(Fpos.Text) + Val(calculatedwiresize.Text), "000.0000000")
                                                    If bobbininscriptrunning = 1 Then
                                                        ADFpos.Text = Fpos.Text
                                                    End If
                                                End If
                                            Else
                                                Dopulseupdate()
                                            End If
                                            ' The pause buttons are enabled only within 30 RPM of
                                            ' calculatedspeed, while not stopping, and with msover
                                            ' unchecked.
                                            If Val(TextBox4.Text) >= Val(calculatedspeed.Text) - 30 And stopit = 0 Then
                                                If msover.Checked Then
                                                Else
                                                    If WireRight.Checked Then
                                                        ' For right-hand winding the position must lie
                                                        ' strictly inside the bobbin width minus a margin at
                                                        ' each end. Example: width 20 and boundary 2 allow 2
                                                        ' < Fpos < 18.
                                                        If Val(Fpos.Text) > Val(pauseboundary.Text) And Val(Fpos.Text) < Val(calculatebobbinwidth.Text) - Val(pauseboundary.Text) Then
                                                            Button19.Enabled = True
                                                            ADButton19.Enabled = True
                                                        Else
                                                            Button19.Enabled = False
                                                            ADButton19.Enabled = False
                                                        End If

                                                    Else
                                                        Dim toomuch As String
                                                        ' For left-hand winding the range is negative;
                                                        ' toomuch is built as text. Example: width 20 and
                                                        ' boundary 2 give "-18", allowing -18 < Fpos < -2.
                                                        toomuch = "-" & Val(calculatebobbinwidth.Text) - Val(pauseboundary.Text)
                                                        If Val(Fpos.Text) > Val(toomuch) And Val(Fpos.Text) < -Val(pauseboundary.Text) Then
                                                            Button19.Enabled = True
                                                            ADButton19.Enabled = True
                                                        Else
                                                            Button19.Enabled = False
                                                            ADButton19.Enabled = False
                                                        End If

                                                    End If
                                                End If

                                            Else
                                                Button19.Enabled = False
                                                ADButton19.Enabled = False
                                            End If

                                            ' A paused run keeps Button19 usable as the resume
                                            ' control whatever the speed; ADButton19 is not forced
                                            ' here.
                                            If pauseit = 1 Then
                                                Button19.Enabled = True
                                            End If

                                        End If

                                        ' whattab 2 is the script tab; its speed display and
                                        ' animation use ADRPMBOX's own value.
                                        If whattab = 2 Then

                                            ADRPMBOX.Text = Format(Val(TextBox4.Text), "0000")

                                            If (Val(ADRPMBOX.Text) > 900) Then
                                                PictureBox13.Image = My.Resources.anigif10
                                            ElseIf (Val(ADRPMBOX.Text) > 500) Then
                                                PictureBox13.Image = My.Resources.anigif5
                                            ElseIf (Val(ADRPMBOX.Text) > 0) Then
                                                PictureBox13.Image = My.Resources.anigif1
                                            ElseIf (Val(ADRPMBOX.Text) = 0) Then
                                                PictureBox13.Image = My.Resources.anistatic
                                            End If

                                            ' While fullrev is 1 each report adds one winding, and
                                            ' the position moves by tempwirecalc instead of the
                                            ' wire width used on tab 1.
                                            If fullrev = 1 Then
                                                ADwindingsscript.Text = Format(Val(ADwindingsscript.Text) + 1, "00000.000")
                                                If feedertrue.Checked = False Then
                                                    If dirstatvalue = "Left" Then
                                                        ADFpos.Text = Format(Val(ADFpos.Text) - tempwirecalc, "000.0000000")
                                                    Else
                                                        ADFpos.Text = Format(Val(ADFpos.Text) + tempwirecalc, "000.0000000")
                                                    End If
                                                Else
                                                    Dopulseupdate()
                                                End If
                                            End If

                                            ' The script tab compares against ScriptRPMtarget and
                                            ' has no position window, only the same 30 RPM margin
                                            ' and the stopit and ADmsover checks.
                                            If Val(TextBox4.Text) >= ScriptRPMtarget - 30 And stopit = 0 Then
                                                If ADmsover.Checked Then
                                                Else
                                                    ADButton19.Enabled = True
                                                End If
                                            Else
                                                ADButton19.Enabled = False
                                            End If

                                            If pauseit = 1 Then
                                                ADButton19.Enabled = True
                                            End If
                                        End If

                                        ' On the manual tab each YC report adds one winding and
                                        ' updates the speed and animation.
                                        If whattab = 3 Then

                                            ManualRPM.Text = Format(Val(TextBox4.Text), "0000")
                                            Manualwindscompleted.Text = Format(Val(Manualwindscompleted.Text) + 1, "00000.000")


                                            If (Val(ManualRPM.Text) > 900) Then
                                                PictureBox14.Image = My.Resources.anigif10
                                            ElseIf (Val(ManualRPM.Text) > 500) Then
                                                PictureBox14.Image = My.Resources.anigif5
                                            ElseIf (Val(ManualRPM.Text) > 0) Then
                                                PictureBox14.Image = My.Resources.anigif1
                                            ElseIf (Val(ManualRPM.Text) = 0) Then
                                                PictureBox14.Image = My.Resources.anistatic
                                            End If

                                        End If
                                        ' DoEvents lets the many control updates repaint between
                                        ' reports.
                                        Application.DoEvents()
                                    End If
                                End If

                                ' OK on the non-buffer route sets okayish and also refreshes the
                                ' two values from bytes 27 to 34.
                                If replyback.Text = "OK" Then
                                    okayish = 1
                                    Framcount.Text = BytesToLong(BufferIn(27), BufferIn(28), BufferIn(29), BufferIn(30))
                                    FramSector.Text = BytesToLong(BufferIn(31), BufferIn(32), BufferIn(33), BufferIn(34))
                                End If


                                ' UP marks the end of a run: it sets the completion flags, enables
                                ' the two start buttons and reads the final pulse counts.
                                If replyback.Text = "UP" Then
                                    TextBox10.Text = ""

                                    TextBox12.Text = ""

                                    commanddone = 1

                                    onlycommanddone = 1
                                    okayish = 1
                                    Button21.Enabled = True
                                    ADButton18.Enabled = True
                                    TextBox10.Text = BytesToLong(BufferIn(7), BufferIn(8), BufferIn(9), BufferIn(10))
                                    TextBox12.Text = BytesToLong(BufferIn(11), BufferIn(12), BufferIn(13), BufferIn(14))

                                    ' Byte 19 gives the feeder direction: 1 means Right, any other
                                    ' value Left, and ReverseFeeder swaps the two.
                                    Select Case BufferIn(19)
                                        Case 1
                                            If ReverseFeeder.Checked Then
                                                dirstatvalue = "Left"
                                            Else
                                                dirstatvalue = "Right"
                                            End If
                                        Case Else
                                            If ReverseFeeder.Checked Then
                                                dirstatvalue = "Right"
                                            Else
                                                dirstatvalue = "Left"
                                            End If
                                    End Select

                                    ' Speed displays are reset to zero because motion has ended.
                                    GBRPM.Text = "0000"
                                    ADRPMBOX.Text = "0000"
                                    ManualRPM.Text = "0000"

                                    'Total Pulse Movement for Y


                                    Ytotalpulses.Text = Val(Ytotalpulses.Text) + Val(TextBox12.Text)


                                    ' Ytotalpulses has just been increased by this run's count, so
                                    ' windings on each tab are computed from the running total.
                                    ' Example: 3000 + 2000 = 5000 pulses, with stepsrev 1000, give
                                    ' "00005.00".
                                    If whattab = 1 Then
                                        PictureBox12.Visible = False

                                        ' On tab 1 the total, not the per-report count, sets
                                        ' GBwindscomplete, and Dopulseupdate then refreshes the
                                        ' position.
                                        GBwindscomplete.Text = Format(Val(Ytotalpulses.Text) / Val(stepsrev.Text), "00000.00")
                                        If bobbininscriptrunning = 1 Then
                                            ADwindingsscript.Text = Format(Val(GBwindscomplete.Text), "00000.000")
                                        End If

                                        Dopulseupdate()
                                    End If


                                    ' Tab 2 shows the same total with three decimals.
                                    If whattab = 2 Then
                                        PictureBox13.Image = My.Resources.anistatic
                                        ADwindingsscript.Text = Format(Val(Ytotalpulses.Text) / Val(stepsrev.Text), "00000.000")
                                        Dopulseupdate()
                                    End If

                                    ' Tab 3 only updates its winding count; it does not call
                                    ' Dopulseupdate.
                                    If whattab = 3 Then
                                        PictureBox14.Image = My.Resources.anistatic
                                        Manualwindscompleted.Text = Format(Val(Ytotalpulses.Text) / Val(stepsrev.Text), "00000.000")
                                    End If

                                    ' Tab 4 divides the 32-bit value from bytes 15 to 18 by 64.
                                    ' Example: 640 gives command number 10.
                                    If whattab = 4 Then

                                        CommandNumber.Text = BytesToLong(BufferIn(15), BufferIn(16), BufferIn(17), BufferIn(18))
                                        CommandNumber.Text = Val(CommandNumber.Text) / 64

                                        ' Tab 4 windings use only this reply's count, not the
                                        ' running total.
                                        temp1 = (Val(TextBox12.Text) / Val(stepsrev.Text))
                                        SinBETcompletedwindings.Text = Format(temp1, "0000000.0000")
                                    End If
                                End If


                                ' PP reports a pause; it parses the counts and direction exactly
                                ' as UP does but does not set commanddone.
                                If replyback.Text = "PP" Then

                                    TextBox10.Text = ""

                                    TextBox12.Text = ""
                                    okayish = 1

                                    TextBox10.Text = BytesToLong(BufferIn(7), BufferIn(8), BufferIn(9), BufferIn(10))
                                    TextBox12.Text = BytesToLong(BufferIn(11), BufferIn(12), BufferIn(13), BufferIn(14))

                                    Select Case BufferIn(19)
                                        Case 1
                                            If ReverseFeeder.Checked Then
                                                dirstatvalue = "Left"
                                            Else
                                                dirstatvalue = "Right"

                                            End If
                                        Case Else
                                            If ReverseFeeder.Checked Then
                                                dirstatvalue = "Right"
                                            Else
                                                dirstatvalue = "Left"
                                            End If

                                    End Select
                                    GBRPM.Text = "0000"
                                    ADRPMBOX.Text = "0000"

                                    ' Pauses during a jog (jogit not 0) only update counts and
                                    ' direction, not windings or position.
                                    If jogit = 0 Then
                                        If whattab = 1 Then
                                            ' The winding count and position before the pause are
                                            ' saved in tempwindpause and temppospause.
                                            tempwindpause = GBwindscomplete.Text
                                            temppospause = Fpos.Text

                                            PictureBox12.Image = My.Resources.anistatic
                                            PictureBox13.Image = My.Resources.anistatic

                                            If rampeachlayer.Checked Then
                                                ' pauseypulse adds this run's count to the total
                                                ' without changing Ytotalpulses, so the stored total
                                                ' still holds only completed runs. Example: 5000 +
                                                ' 1200 = 6200 pulses, with stepsrev 1000, give 6.20
                                                ' windings.
                                                pauseypulse.Text = Val(Ytotalpulses.Text) + Val(TextBox12.Text)
                                                GBwindscomplete.Text = Format(Val(pauseypulse.Text) / Val(stepsrev.Text), "00000.00")
                                                If bobbininscriptrunning = 1 Then
                                                    ADwindingsscript.Text = Format(Val(GBwindscomplete.Text), "00000.000")
                                                End If
                                                Dopulseupdate()
                                            Else
                                                ' With tplmode 0 and no ramping, the count in this
                                                ' reply alone gives the windings, as in YC.
                                                If tplmode = 0 Then
                                                    GBwindscomplete.Text = Format(Val(TextBox12.Text) / Val(stepsrev.Text), "00000.00")
                                                    If bobbininscriptrunning = 1 Then
                                                        ADwindingsscript.Text = Format(Val(GBwindscomplete.Text), "00000.000")
                                                    End If
                                                    Dopulseupdate()

                                                Else

                                                    pauseypulse.Text = Val(Ytotalpulses.Text) + Val(TextBox12.Text)
                                                    GBwindscomplete.Text = Format(Val(pauseypulse.Text) / Val(stepsrev.Text), "00000.00")
                                                    If bobbininscriptrunning = 1 Then
                                                        ADwindingsscript.Text = Format(Val(GBwindscomplete.Text), "00000.000")
                                                    End If
                                                    Dopulseupdate()
                                                End If
                                            End If
                                        Else
                                            ' Every tab other than 1 (including 4) saves and
                                            ' recomputes the script-tab values here.
                                            PictureBox13.Image = My.Resources.anistatic
                                            tempwindpause = ADwindingsscript.Text
                                            temppospause = ADFpos.Text

                                            pauseypulse.Text = Val(Ytotalpulses.Text) + Val(TextBox12.Text)
                                            ADwindingsscript.Text = Format(Val(pauseypulse.Text) / Val(stepsrev.Text), "00000.000")
                                            Dopulseupdate()
                                        End If

                                        ' Tab 4 also records the pause and changes its button into
                                        ' a green Resume button.
                                        If whattab = 4 Then
                                            pauseit = 1

                                            SinmButton15.Text = "Resume"
                                            SinmButton15.BackColor = Color.LawnGreen

                                            CommandNumber.Text = BytesToLong(BufferIn(15), BufferIn(16), BufferIn(17), BufferIn(18))
                                            CommandNumber.Text = Val(CommandNumber.Text) / 64

                                            temp1 = (Val(TextBox12.Text) / Val(stepsrev.Text))
                                            SinBETcompletedwindings.Text = Format(temp1, "0000000.0000")


                                            ' The debug log shows how much each pulse counter
                                            ' moved since the previous reply. Example: Y going
                                            ' from 1000 to 1500 logs "Y500".
                                            If DebugOn.Checked Then
                                                YpulsebackbufferPrev.Text = Val(Ypulsebackbuffer.Text)
                                                XpulsebackbufferPrev.Text = Val(Xpulsebackbuffer.Text)
                                                Xpulsebackbuffer.Text = BytesToLong(BufferIn(7), BufferIn(8), BufferIn(9), BufferIn(10))
                                                Ypulsebackbuffer.Text = BytesToLong(BufferIn(11), BufferIn(12), BufferIn(13), BufferIn(14))
                                                YTresult.Text = Val(Ypulsebackbuffer.Text) - Val(YpulsebackbufferPrev.Text)
                                                XTresult.Text = Val(Xpulsebackbuffer.Text) - Val(XpulsebackbufferPrev.Text)
                                                RichTextBox4.Text = RichTextBox4.Text + CommandNumber.Text + " Y" + YTresult.Text + " X" + XTresult.Text + vbNewLine
                                            End If
                                        End If
                                    End If

                                End If


                                ' CB marks the command buffer as finished: it sets the completion
                                ' flags and bufferfinish, and updates the command number and
                                ' windings as on tab 4.
                                If replyback.Text = "CB" Then

                                    TextBox10.Text = ""

                                    TextBox12.Text = ""

                                    commanddone = 1

                                    onlycommanddone = 1

                                    okayish = 1
                                    TextBox10.Text = BytesToLong(BufferIn(7), BufferIn(8), BufferIn(9), BufferIn(10))
                                    TextBox12.Text = BytesToLong(BufferIn(11), BufferIn(12), BufferIn(13), BufferIn(14))

                                    ' bufferfinish is set before the command number is computed.
                                    bufferfinish = 1
                                    CommandNumber.Text = BytesToLong(BufferIn(15), BufferIn(16), BufferIn(17), BufferIn(18))
                                    CommandNumber.Text = Val(CommandNumber.Text) / 64


                                    temp1 = (Val(TextBox12.Text) / Val(stepsrev.Text))
                                    SinBETcompletedwindings.Text = Format(temp1, "0000000.0000")


                                    ' The same debug difference log as PP, so the log follows each
                                    ' buffer completion.
                                    If DebugOn.Checked Then
                                        YpulsebackbufferPrev.Text = Val(Ypulsebackbuffer.Text)
                                        XpulsebackbufferPrev.Text = Val(Xpulsebackbuffer.Text)
                                        Xpulsebackbuffer.Text = BytesToLong(BufferIn(7), BufferIn(8), BufferIn(9), BufferIn(10))
                                        Ypulsebackbuffer.Text = BytesToLong(BufferIn(11), BufferIn(12), BufferIn(13), BufferIn(14))
                                        YTresult.Text = Val(Ypulsebackbuffer.Text) - Val(YpulsebackbufferPrev.Text)
                                        XTresult.Text = Val(Xpulsebackbuffer.Text) - Val(XpulsebackbufferPrev.Text)
                                        RichTextBox4.Text = RichTextBox4.Text + CommandNumber.Text + " Y" + YTresult.Text + " X" + XTresult.Text + vbNewLine
                                    End If

                                End If

                                ' GD reports a wire motor count in bytes 3 to 6; ok3jog is set
                                ' before any early exit.
                                If replyback.Text = "GD" Then
                                    ok3jog = 1

                                    TextBox10.Text = ""

                                    TextBox10.Text = BytesToLong(BufferIn(3), BufferIn(4), BufferIn(5), BufferIn(6))

                                    If DebugOn.Checked Then
                                        RichTextBox2.Text = RichTextBox2.Text + TextBox10.Text + vbNewLine
                                    End If
                                    ' During a G5 script step the count is recorded but the wire
                                    ' positions are left unchanged.
                                    If G5inscript = 1 Then Exit Sub

                                    If jogit = 0 Then
                                        If homeoption = 0 Then
                                            ' Each count moves the position down by count ×
                                            ' WireMotorResolution / 2. Example: 100 × 0.01 / 2 =
                                            ' 0.5, so 10 becomes "09.5000".
                                            GPOS.Text = Val(GPOS.Text) - ((Val(TextBox10.Text) * Val(WireMotorResolution.Text)) / 2)
                                            GPOS.Text = Format(Val(GPOS.Text), "00.0000")

                                            ADGpos.Text = Val(ADGpos.Text) - ((Val(TextBox10.Text) * Val(WireMotorResolution.Text)) / 2)
                                            ADGpos.Text = Format(Val(ADGpos.Text), "00.0000")
                                        End If
                                    End If
                                End If

                                ' CD marks a command done and reads the final counts; the tab
                                ' updates below skip jogs.
                                If replyback.Text = "CD" Then
                                    commanddone = 1

                                    onlycommanddone = 1
                                    okayish = 1

                                    TextBox10.Text = ""

                                    TextBox12.Text = ""

                                    TextBox10.Text = BytesToLong(BufferIn(7), BufferIn(8), BufferIn(9), BufferIn(10))
                                    TextBox12.Text = BytesToLong(BufferIn(11), BufferIn(12), BufferIn(13), BufferIn(14))

                                    ' As with PP, a jog completion leaves windings and positions
                                    ' unchanged.
                                    If jogit = 0 Then

                                        If whattab = 1 Then

                                            GBRPM.Text = "0000"

                                            PictureBox12.Image = My.Resources.anistatic
                                            PictureBox13.Image = My.Resources.anistatic

                                            PictureBox12.Visible = False

                                            ' Windings are added to the Ytotalpulses total except
                                            ' when tplmode is 0 with no ramping, where this count
                                            ' alone is used.
                                            If rampeachlayer.Checked = False Then

                                                If tplmode = 0 Then
                                                    GBwindscomplete.Text = Format(Val(TextBox12.Text) / Val(stepsrev.Text), "00000.00")
                                                    If bobbininscriptrunning = 1 Then
                                                        ADwindingsscript.Text = Format(Val(GBwindscomplete.Text), "00000.000")
                                                    End If
                                                Else
                                                    ' Here the total is updated in place, unlike PP,
                                                    ' which only adds it into pauseypulse.
                                                    Ytotalpulses.Text = Val(Ytotalpulses.Text) + Val(TextBox12.Text)
                                                    GBwindscomplete.Text = Format(Val(Ytotalpulses.Text) / Val(stepsrev.Text), "00000.00")
                                                    If bobbininscriptrunning = 1 Then
                                                        ADwindingsscript.Text = Format(Val(GBwindscomplete.Text), "00000.000")
                                                    End If
                                                End If

                                            Else
                                                Ytotalpulses.Text = Val(Ytotalpulses.Text) + Val(TextBox12.Text)
                                                GBwindscomplete.Text = Format(Val(Ytotalpulses.Text) / Val(stepsrev.Text), "00000.00")
                                                If bobbininscriptrunning = 1 Then
                                                    ADwindingsscript.Text = Format(Val(GBwindscomplete.Text), "00000.000")
                                                End If
                                            End If

                                            ' The feeder position moves by one wire width per CD,
                                            ' in the direction last reported.
                                            If dirstatvalue = "Left" Then
                                                Fpos.Text = Format(Val(Fpos.Text) - Val(calculatedwiresize.Text), "000.0000000")
                                                If bobbininscriptrunning = 1 Then
                                                    ADFpos.Text = Fpos.Text
                                                End If
                                            Else
                                                Fpos.Text = Format(Val(Fpos.Text) + Val(calculatedwiresize.Text), "000.0000000")
                                                If bobbininscriptrunning = 1 Then
                                                    ADFpos.Text = Fpos.Text
                                                End If
                                            End If
                                        End If
                                        ' On tab 2 the first pulse count is added to or subtracted
                                        ' from tempADFPOS by direction, and the position in mm is
                                        ' derived from that sum.
                                        If whattab = 2 Then

                                            ADRPMBOX.Text = "0000"
                                            PictureBox13.Image = My.Resources.anistatic
                                            ' Only dirstatvalue "Right" adds; any other value
                                            ' subtracts.
                                            If dirstatvalue = "Right" Then
                                                tempADFPOS.Text = tempADFPOS.Text + Val(TextBox10.Text)
                                            Else
                                                tempADFPOS.Text = tempADFPOS.Text - Val(TextBox10.Text)
                                            End If

                                            Ytotalpulses.Text = Val(Ytotalpulses.Text) + Val(TextBox12.Text)
                                            ADwindingsscript.Text = Format(Val(Ytotalpulses.Text) / Val(stepsrev.Text), "00000.000")

                                            ' Example: 400 pulses × stepmm 0.005 = 2, shown as
                                            ' "002.0000000".
                                            temp1 = Format((Val(tempADFPOS.Text) * Val(stepmm.Text)), "000.0000000")
                                            ADFpos.Text = Format(Val(temp1), "000.0000000")

                                            ' When the serial link is open, the CD code is passed
                                            ' on over SerialPort1.
                                            If serialconnected = 1 Then
                                                SerialPort1.Write("CD")
                                            End If
                                        End If
                                        ' Finishing on tab 3 ends the run: itisrunning is cleared
                                        ' and the manual settings are re-enabled.
                                        If whattab = 3 Then
                                            ManualRPM.Text = "0000"
                                            PictureBox14.Image = My.Resources.anistatic
                                            Ytotalpulses.Text = Val(Ytotalpulses.Text) + Val(TextBox12.Text)
                                            Manualwindscompleted.Text = Format(Val(Ytotalpulses.Text) / Val(stepsrev.Text), "00000.000")
                                            itisrunning = 0
                                            Button39.Enabled = True
                                            Button38.Enabled = False
                                            GroupBox30.Enabled = True
                                            ComboBox4.Enabled = True
                                            ManualTargetWinds.Enabled = True
                                            MaxManualRPM.Enabled = True

                                            ' The start button turns green and the stop button
                                            ' grey, matching their enabled states.
                                            Button39.BackColor = Color.LawnGreen
                                            Button38.BackColor = Color.DarkGray
                                        End If

                                        ' Tab 4 refreshes the command number, the debug pulse
                                        ' differences and the windings from this reply's count.
                                        If whattab = 4 Then
                                            CommandNumber.Text = BytesToLong(BufferIn(15), BufferIn(16), BufferIn(17), BufferIn(18))
                                            CommandNumber.Text = Val(CommandNumber.Text) / 64

                                            If DebugOn.Checked Then
                                                YpulsebackbufferPrev.Text = Val(Ypulsebackbuffer.Text)
                                                XpulsebackbufferPrev.Text = Val(Xpulsebackbuffer.Text)
                                                Xpulsebackbuffer.Text = BytesToLong(BufferIn(7), BufferIn(8), BufferIn(9), BufferIn(10))
                                                Ypulsebackbuffer.Text = BytesToLong(BufferIn(11), BufferIn(12), BufferIn(13), BufferIn(14))
                                                YTresult.Text = Val(Ypulsebackbuffer.Text) - Val(YpulsebackbufferPrev.Text)
                                                XTresult.Text = Val(Xpulsebackbuffer.Text) - Val(XpulsebackbufferPrev.Text)
                                                RichTextBox4.Text = RichTextBox4.Text + CommandNumber.Text + " Y" + YTresult.Text + " X" + XTresult.Text + vbNewLine
                                            End If

                                            temp1 = (Val(TextBox12.Text) / Val(stepsrev.Text))
                                            SinBETcompletedwindings.Text = Format(temp1, "0000000.0000")

                                        End If

                                    End If

                                    ' A single repaint after all CD updates, so the final counts
                                    ' show before the next reply is handled.
                                    Application.DoEvents()
                                End If
                            End If 'buffermode
                        End If
                    End If
                End If

            End If

        End Sub
#End Region

    End Class
End Namespace
