Namespace RENLEVIK.Tests
''' <summary>
''' The Absolute Scripting tab: a typed script buffered into the controller and run, its stop,
''' pause, jogs, homing and settings, and the LVDT and ramping calculators.
''' </summary>
Public Class AbsoluteTests

    ''' <summary>Starts the program on the Absolute Scripting tab with script typed in.</summary>
    Private Function StartWith(script As String) As frmUSB
        Dim form = Start()
        form.TabControl2.SelectedTab = form.TabPage6
        form.Sinmrichtextbox4.Text = script
        Return form
    End Function

    ''' <summary>Packets the controller got since count n.</summary>
    Private Function Since(n As Integer) As List(Of Byte())
        Return HIDDLLInterface.Written.Skip(n).ToList()
    End Function

    Private Const ThreeLines = "10,1,300,a" & vbLf & "20,0,300,b" & vbLf & "30,1,300,c"

    ''' <summary>
    ''' Starts a run of one-second lines, does during once the first line is done, and gives back
    ''' the packets sent from Start to the run's end.
    ''' </summary>
    Private Function RunDoing(form As frmUSB, during As Action) As List(Of Byte())
        Dim n = HIDDLLInterface.Written.Count
        Once(Function() Val(form.CommandNumber.Text) >= 1, during)
        form.SinmADSTART.PerformClick()
        Return Since(n)
    End Function

    ''' <summary>
    ''' Starts the run and, as a user does, presses Resume each time the program shows the comment
    ''' of the line the controller holds at (yellow); gives back the packets sent from Start to the
    ''' run's end and, in held, each such line's number, comment and the feeder position shown. Like
    ''' a user, it reacts to what stays on the screen for two of its looks (20 ms apart), not to
    ''' what the program shows for a moment only (the end of a repeated pass, which the program
    ''' resumes itself).
    ''' </summary>
    Private Function RunResuming(form As frmUSB, held As List(Of String)) As List(Of Byte())
        Dim n = HIDDLLInterface.Written.Count
        Dim user As New Timer With {.Interval = 20}
        Dim looks = 0
        AddHandler user.Tick, Sub()
                                  If form.SinmButton15.Enabled AndAlso form.SinmButton15.Text = "Resume" AndAlso form.comments.BackColor = Drawing.Color.Yellow Then
                                      looks += 1
                                  Else
                                      looks = 0
                                  End If
                                  If looks = 2 Then
                                      looks = 0
                                      held.Add(form.CommandNumber.Text & " " & form.comments.Text.Trim() & " " & form.SinSinBETfeederpos.Text)
                                      form.SinmButton15.PerformClick()
                                  End If
                              End Sub
        user.Start()
        form.SinmADSTART.PerformClick()
        user.Dispose()
        Return Since(n)
    End Function

    Private Function U32(p As Byte(), i As Integer) As Long
        Return BitConverter.ToUInt32(p, i)
    End Function

    <Fact>
    Sub StartBuffersTypedScriptAndRunsItHoldingAtZeroSpeedLines()
        Run(Sub()
                Dim form = StartWith("2,1,300,first" & vbLf & "0,0,0, Pause end of layer 1" & vbLf & "4,0,300,back")
                Dim held As New List(Of String)
                Dim sent = RunResuming(form, held)
                ' Memory reset and init, then the three lines and the added end line, then the run.
                Assert.Single(sent, Function(p) p(59) = 1)
                Dim lines = sent.Where(Function(p) p(60) = 1).ToList()
                Assert.Equal(4, lines.Count)
                Assert.Equal(CLng(1 / Val(form.stepmm.Text)), U32(lines(0), 2))
                Assert.Equal(CLng(2 * Val(form.stepsrev.Text)), U32(lines(0), 6))
                Assert.Equal(0L, U32(lines(1), 6))
                Assert.Equal(0L, U32(lines(3), 6))
                Dim go = sent.FindIndex(Function(p) p(62) = 1)
                Assert.Equal(CLng(2 / Val(form.stepmm.Text)), U32(sent(go), 2))
                Assert.Equal(CLng(4 * Val(form.stepsrev.Text)), U32(sent(go), 6))
                Assert.StartsWith("0,0,0,End Of Script", form.Sinmrichtextbox4.Lines(3))
                ' The controller held the run at both zero-speed lines, where the feeder stood still;
                ' after the start the program sent only the two resumes (bit 3 clear, no pulses).
                Assert.Equal({"2 Pause end of layer 1 0001.0000000", "4 End Of Script Press Resume 0000.0000000"}, held)
                Assert.Equal(go + 3, sent.Count)
                Assert.All(sent.Skip(go + 1), Sub(p) Assert.Equal({0L, 0L}, {p(1) And 8, U32(p, 2)}))
                Assert.Equal("Pause", form.SinmButton15.Text)
                Assert.False(form.SinmButton15.Enabled)
                Assert.Equal("0000004", form.Sinlinesloaded.Text)
                Assert.Equal("0000004", form.Sinlinesdone.Text)
                Assert.Equal(1, CInt(Field("bufferloaded")))
                Assert.True(form.SinmADSTART.Enabled)
                Assert.False(form.SinmButton10.Enabled)
                Assert.True(form.Sinmrichtextbox4.Enabled)
                Assert.Empty(Boxes)
                ' An edited script is buffered afresh by the next Start.
                form.Sinmrichtextbox4.Text &= vbLf & "6,1,300,"
                Assert.Equal(0, CInt(Field("bufferloaded")))
                ' A line with no speed field is held as a zero-speed line, its feeder kept still.
                held.Clear()
                form.Sinmrichtextbox4.Text = "2,1"
                lines = RunResuming(form, held).Where(Function(p) p(60) = 1).ToList()
                Assert.Equal({0L, 0L}, {U32(lines(0), 2), U32(lines(0), 6)})
                Assert.Equal(2, held.Count)
            End Sub)
    End Sub

    <Fact>
    Sub StartRefusesAnEmptyScriptAndAFeederPositionOffTheResolution()
        Run(Sub()
                Dim form = StartWith("")
                Dim n = HIDDLLInterface.Written.Count
                form.SinmADSTART.PerformClick()
                Assert.Equal("Please load script or add command first", Boxes.Single())
                Assert.Empty(Since(n))

                form.Sinmrichtextbox4.Text = "2,1.0001,300,"
                form.SinmADSTART.PerformClick()
                Assert.StartsWith("Sorry the feeder position on line 0000001 is not divisable", Boxes(1))
                Assert.DoesNotContain(Since(n), Function(p) p(62) = 1)
                Assert.Equal(0, CInt(Field("bufferloaded")))
                Assert.True(form.SinmADSTART.Enabled)
                Assert.True(form.SinBETWINDPITCH.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub StartSkipsBlankLinesAndTakesWholeStepsOfResolutionsWithoutExactDecimals()
        Run(Sub()
                Dim form = StartWith("0.5,0.02,300,a" & vbLf & vbLf & "*" & vbLf & "1,0.04,300,b" & vbLf & "0,0,0, End")
                ' A turn of 600 steps and a 4 mm pitch of 600 steps: 0.5 turns is 300 steps and
                ' 0.02 mm is 3, though neither resolution has an exact decimal.
                form.stepsrev.Text = "600"
                form.FeederStepsPerRev.Text = "600"
                form.ballscrewpitch.Text = "4"
                Dim sent = RunResuming(form, New List(Of String))
                Assert.Empty(Boxes)
                Dim lines = sent.Where(Function(p) p(60) = 1).ToList()
                Assert.Equal(3, lines.Count)
                Assert.Equal({3L, 300L, 3L, 300L, 0L, 0L}, {U32(lines(0), 2), U32(lines(0), 6), U32(lines(1), 2), U32(lines(1), 6), U32(lines(2), 2), U32(lines(2), 6)})
                Assert.Contains(sent, Function(p) p(62) = 1)
                Assert.True(form.SinmADSTART.Enabled)

                ' A move to a negative position keeps every digit: 1000.125 turns are 600075 steps.
                form.Sinmrichtextbox4.Text = "-1000.125,0,300,a" & vbLf & "0,0,0, End"
                lines = RunResuming(form, New List(Of String)).Where(Function(p) p(60) = 1).ToList()
                Assert.Equal(600075L, U32(lines(0), 6))
            End Sub)
    End Sub

    <Fact>
    Sub RepeatLoopRunsTheScriptCountofloopTimes()
        Run(Sub()
                Dim form = StartWith(ThreeLines)
                form.Repeatloop.Checked = True
                form.Countofloop.Text = "2"
                Dim held As New List(Of String)
                Dim sent = RunResuming(form, held)
                ' Two start requests (the feeder moves, so bytes 2-5 are not 0 as in a resume); the
                ' program resumed the first pass's end itself, the user only the last.
                Assert.Equal(2, sent.Where(Function(p) p(62) = 1 AndAlso U32(p, 2) > 0).Count())
                Assert.Equal("000002", form.loopdonecount.Text)
                Assert.Equal({"4 End Of Script Press Resume 0001.0000000"}, held)
                Assert.Equal("0000004", form.Sinlinesdone.Text)
                Assert.True(form.SinmADSTART.Enabled)
                Assert.False(form.SinmButton10.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub StopDuringTheUploadAndDuringTheRun()
        Run(Sub()
                Dim form = StartWith(ThreeLines)
                ' Stop while the controller memory is read: no line is sent, nothing starts.
                Dim n = HIDDLLInterface.Written.Count
                Once(Function() Since(n).Any(Function(p) p(58) = 1), Sub() form.SinmButton10.PerformClick())
                form.SinmADSTART.PerformClick()
                Dim sent = Since(n)
                Dim stopAt = sent.FindIndex(Function(p) (p(1) And &H80) <> 0)
                Assert.InRange(stopAt, 1, sent.Count)
                Assert.DoesNotContain(sent, Function(p) p(60) = 1 OrElse p(62) = 1)
                Assert.True(form.SinmADSTART.Enabled)

                Assert.Equal(&H80, RunDoing(form, Sub() form.SinmButton10.PerformClick()).Last()(1) And &H80)
                Assert.True(Val(form.Sinlinesdone.Text) < 4)
                Assert.Equal(0, CInt(Field("bufferloaded")))
                Assert.True(form.SinmADSTART.Enabled)
                Assert.False(form.SinmButton10.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub JogsMoveFeederAndBobbin()
        Run(Sub()
                Dim form = StartWith("")
                form.SinBETjogpitchfeeder.Text = "2"
                form.SinBETjogdgreebobbin.Text = "3"
                form.SinmButton2.PerformClick()
                Dim p = HIDDLLInterface.Written.Last()
                Assert.Equal(0, p(1) And 1)
                Assert.Equal(CLng(2 / Val(form.stepmm.Text)), U32(p, 2))
                Assert.Equal(0L, U32(p, 6))
                Assert.Equal("0002.0000000", form.SinSinBETfeederpos.Text)
                form.SinmButton1.PerformClick()
                form.SinmButton1.PerformClick()
                Assert.Equal(1, HIDDLLInterface.Written.Last()(1) And 1)
                Assert.Equal("-0002.0000000", form.SinSinBETfeederpos.Text)
                form.SinButton34.PerformClick()
                p = HIDDLLInterface.Written.Last()
                Assert.Equal(2, p(1) And 2)
                Assert.Equal(0L, U32(p, 2))
                Assert.Equal(CLng(3 * Val(form.stepsrev.Text)), U32(p, 6))
                Assert.Equal("0000003.000000", form.BETbobbinpos.Text)
                Assert.True(form.SinmButton1.Enabled)
                Assert.Equal(0, CInt(Field("itisrunning")))
            End Sub)
    End Sub

    <Fact>
    Sub GoToZeroDrivesTheFeederBackFromItsPosition()
        Run(Sub()
                Dim form = StartWith("")
                form.SinBETjogpitchfeeder.Text = "1.5"
                form.SinmButton1.PerformClick()
                form.Button44.PerformClick()
                Dim p = HIDDLLInterface.Written.Last()
                Assert.Equal(0, p(1) And 1)
                Assert.Equal(CLng(1.5 / Val(form.stepmm.Text)), U32(p, 2))
                Assert.Equal("0000.0000000", form.SinSinBETfeederpos.Text)
                Assert.True(form.Button44.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub HomeFeederSeeksTheSwitchAndMovesOffByTheOffset()
        Run(Sub()
                Dim form = StartWith("")
                form.SinBethomingoffset.Text = "2"
                form.SinmButton2.PerformClick()
                Dim n = HIDDLLInterface.Written.Count
                form.SinBEThome.PerformClick()
                Dim sent = Since(n)
                Assert.Contains(sent, Function(p) p(46) = 1)
                Assert.Equal(CLng(2 / Val(form.stepmm.Text)), U32(sent.Last(), 2))
                Assert.Equal("0000.0000000", form.SinSinBETfeederpos.Text)
                Assert.True(form.SinBEThome.Enabled)
                Assert.False(form.SinmButton10.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub DisengageAboutAndSettingsOfTheTab()
        Run(Sub()
                Dim form = StartWith("")
                Answer(DialogResult.Yes)
                form.Button42.PerformClick()
                Assert.Equal(1, HIDDLLInterface.Written.Last()(55))
                form.Button41.PerformClick()
                Assert.True(form.Panel1.Visible)
                form.Button43.PerformClick()
                Assert.False(form.Panel1.Visible)
                Answer(DialogResult.No)
                form.Button35.PerformClick()
                Assert.Equal("Is Adobe Reader Installed?", Boxes.Last())
                form.ReplyFreq.Text = "5"
                form.SinBethomingoffset.Text = "7"
                form.ExactStop.Checked = True
                Assert.Equal("5", CStr(Microsoft.Win32.Registry.GetValue(Key & "\absolute", "ReplyFreq", Nothing)))
                Assert.Equal("7", CStr(Microsoft.Win32.Registry.GetValue(Key & "\absolute", "SinBethomingoffset", Nothing)))
                Assert.Equal(1, Microsoft.Win32.Registry.GetValue(Key & "\absolute", "ExactStop", Nothing))
                form.constantvelocity.Checked = True
                Assert.Equal(0, Microsoft.Win32.Registry.GetValue(Key & "\absolute", "ExactStop", Nothing))
            End Sub)
    End Sub

    <Fact>
    Sub EditorMenuCutsAndPastesTheScript()
        Run(Sub()
                Dim form = StartWith("1,0,300,a" & vbLf & "2,0,300,b")
                form.Sinmrichtextbox4.Select(0, 10)
                form.CutToolStripMenuItem.PerformClick()
                Assert.Equal("2,0,300,b", form.Sinmrichtextbox4.Text)
                form.Sinmrichtextbox4.Select(form.Sinmrichtextbox4.TextLength, 0)
                form.PasteToolStripMenuItem.PerformClick()
                Assert.Equal("2,0,300,b1,0,300,a" & vbLf, form.Sinmrichtextbox4.Text)
            End Sub)
    End Sub

    <Fact>
    Sub LvdtCalculatorFillsItsTableFromTypedValues()
        Run(Sub()
                Dim form = StartWith("")
                form.LVDTclick.PerformClick()
                Assert.True(form.LVDTPanel.Visible)
                Assert.Equal(form.stepmm.Text, form.LVDTTraversemotorresolution.Text)
                form.MCcalc.Checked = True
                form.LVDTTurnPerInch.Text = "172.54"
                form.LVDTSlope.Text = "-76.3206"
                form.LVDTRPMout.Text = "300"
                form.LVDTWindingWidth.Text = "1.75"
                form.LVDTSegments.Text = "4"
                Assert.Equal("0.4375", form.LVDTSegmentWidth.Text)
                Assert.Equal("4", CStr(Microsoft.Win32.Registry.GetValue(Key & "\LVDT\Calc1", "LVDTSegments", Nothing)))
                form.LVDTCalculate3.PerformClick()
                Assert.Equal(4, form.DataGridView1.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                ' 0.4375 in at 1 / 172.54 in a turn is 75.483 turns, ending 0.4375 in = 11.1125 mm out.
                Assert.Equal("75.483,11.1125,300,", form.ANARichTextBox1.Lines(0))
                Assert.Equal(4, form.LVDTRichTextBox1.Text.Split(New String() {vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Length)
                Assert.True(form.NEXTButton.Enabled)

                ' The other mode: the density grows from 1 / wire size to 4 across the width.
                form.RadioButton2.Checked = True
                form.LVDTRPMout.Text = "300"
                form.LVDTWireSize.Text = "0.5"
                form.LVDTWindingWidth.Text = "1"
                form.LVDTSegments.Text = "2"
                form.LVDTCalculate3.PerformClick()
                Assert.Equal("2", form.slopeout.Text)
                Assert.Equal("0001.500,12.7,300,", form.ANARichTextBox1.Lines(0))
                Assert.Equal("0003.500,25.4,300,", form.ANARichTextBox1.Lines(1))
                form.Button40.PerformClick()
                Assert.False(form.LVDTPanel.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub InsertRampingRampsATwoLineScriptAndCopiesItToTheEditor()
        Run(Sub()
                Dim form = StartWith("10,2,300,a" & vbLf & "20,0,300,b")
                form.Button48.PerformClick()
                Assert.True(form.Anapanel.Visible)
                form.startRPM.Text = "100"
                form.rampturns.Text = "2"
                form.rpmsteps.Text = "2"
                form.ANAButton1.PerformClick()
                ' Two ramp steps of one turn at each end: 100 then 200 rpm, the feeder on its line.
                Dim ramped = "1,0.2,100," & vbCrLf & "2,0.4,200," & vbCrLf & "10,2,300,a" & vbCrLf &
                             "18,0.4,300," & vbCrLf & "19,0.2,200," & vbCrLf & "20,0,100,b" & vbCrLf
                Assert.Equal(ramped, form.finaloutput.Text.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf))
                Assert.Equal("10,2,300,a", form.firstconvert.Lines(0))
                Assert.True(form.Button46.Enabled)
                form.Button46.PerformClick()
                Assert.False(form.Anapanel.Visible)
                Assert.Equal("1,0.2,100,", form.Sinmrichtextbox4.Lines(0))
                Assert.Equal("0000006", form.Sinlinesloaded.Text)
            End Sub)
    End Sub

    <Fact>
    Sub RampingLaysLayersBackAndForthWithPausesAndExtraTurns()
        Run(Sub()
                Dim form = StartWith("")
                form.LVDTclick.PerformClick()
                form.NEXTButton.PerformClick()
                form.ANARichTextBox1.Text = "10,2,300,a" & vbLf & "20,0,300,b"
                form.startRPM.Text = "100"
                form.rampturns.Text = "0"
                form.layers.Text = "2"
                form.ABSpauseeachlayer.Checked = True
                form.PleaseAddturns.Checked = True
                form.AddTurnsatend.Text = "5"
                form.ExtraTurnPitch.Text = "0.1"
                form.AddTurnsLeft.Checked = True
                form.ANAButton1.PerformClick()
                Assert.Equal(New String() {"10,2,300,a", "20,0,300,b", "0,0,0, Pause end of layer 1",
                                           "30,2,300,", "40,0,300,", "45,-0.5,100, Extra turns"},
                             form.finaloutput.Lines.Where(Function(l) l <> "").ToArray())
                Assert.Equal("45,-0.5,100, Extra turns", form.FRRichTextBox5.Lines(0))
            End Sub)
    End Sub

End Class
End Namespace
