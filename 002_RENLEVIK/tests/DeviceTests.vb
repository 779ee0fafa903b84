Namespace RENLEVIK.Tests
''' <summary>
''' The motion jobs, each started from its own control as a user does, with the controller
''' stand-in (stubs/HidDevice) answering the packets the program writes.
''' </summary>
Public Class DeviceTests
    Private Const NotConnected As String = "The Coil Winder does not seem to be connected to the USB Port"

    ''' <summary>Packets written from index first on.</summary>
    Private Shared Function Since(first As Integer) As List(Of Byte())
        Return HIDDLLInterface.Written.Skip(first).ToList()
    End Function

    ''' <summary>The packets from index first on that move the feeder or bobbin (not hood checks, guide moves or the info request).</summary>
    Private Shared Function MovesSince(first As Integer) As List(Of Byte())
        Return Since(first).Where(Function(p) p(63) = 0 AndAlso p(34) = 0 AndAlso p(1) <> 255 AndAlso p(55) = 0).ToList()
    End Function

    ''' <summary>The little-endian 32-bit value at bytes i to i+3.</summary>
    Private Shared Function U32(p As Byte(), i As Integer) As Long
        Return BitConverter.ToUInt32(p, i)
    End Function

    ''' <summary>
    ''' Clicks a control and returns when its handler does (jobs run inside the handler, pumping
    ''' messages). A job still running after ms is stopped the way the program's loops allow
    ''' (stopit = 1) and the test fails.
    ''' </summary>
    Private Shared Sub Job(click As Action, Optional ms As Integer = 60000, Optional what As String = "the job")
        Dim hung = False
        Dim dog As New Timer With {.Interval = ms}
        AddHandler dog.Tick, Sub()
                                 dog.Stop()
                                 hung = True
                                 GetType(frmUSB).GetField("stopit", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(Main(), 1)
                             End Sub
        dog.Start()
        click()
        dog.Stop()
        dog.Dispose()
        Assert.False(hung, what & " did not end within " & ms & " ms")
    End Sub

    ''' <summary>
    ''' Runs action once on the UI thread as soon as condition holds (checked while a job pumps
    ''' messages); gives up after 30 s.
    ''' </summary>
    Private Shared Sub AsSoonAs(condition As Func(Of Boolean), action As Action)
        Dim poll As New Timer With {.Interval = 5}
        Dim clock = Stopwatch.StartNew()
        AddHandler poll.Tick, Sub()
                                  Dim due = condition()
                                  If due OrElse clock.ElapsedMilliseconds > 30000 Then
                                      poll.Stop()
                                      poll.Dispose()
                                      If due Then action()
                                  End If
                              End Sub
        poll.Start()
    End Sub

    ''' <summary>The bobbin typed on the Automated Winding tab: width 10 mm, wire 0.25 mm, 100 turns.</summary>
    Private Shared Sub TypeBobbin(form As frmUSB)
        form.TabControl2.SelectedTab = form.TabPage1
        form.GBBobbinHeight.Text = "10"
        form.Bwire.Text = "0.25"
        form.GBTotalWinds.Text = "100"
    End Sub

    <Fact>
    Sub StartWindsTheBobbinToItsTurns()
        Run(Sub()
                Dim form = Start()
                ' A long wind, each turn reported: 3000 turns of 0.1 mm on 20 mm.
                form.TabControl2.SelectedTab = form.TabPage1
                form.GBBobbinHeight.Text = "20"
                form.Bwire.Text = "0.1"
                form.GBTotalWinds.Text = "3000"
                Dim rpm = 0.0
                AddHandler form.GBRPM.TextChanged, Sub() rpm = Math.Max(rpm, Val(form.GBRPM.Text))
                Dim first = HIDDLLInterface.Written.Count
                Job(Sub() form.Button21.PerformClick())

                Assert.Empty(Boxes)
                ' While winding, the RPM shown came up to the desired speed.
                Assert.InRange(rpm, Val(form.SpeedGB.Text) - 30, Val(form.SpeedGB.Text) + 30)
                Assert.Equal(1, Since(first)(0)(63))            ' the hood is checked first
                Dim moves = MovesSince(first)
                Assert.Single(moves)
                Dim p = moves(0)
                ' calcbobbinwire / calculateitnow1 / startcoilwinding / sendit: the feeder steps
                ' per turn are the wire size in whole machine steps, CInt(wire / stepmm); a layer
                ' is CInt(width / that pitch) turns.
                Dim stepmm = Val(form.stepmm.Text), stepsrev = Val(form.stepsrev.Text)
                Dim perTurn = CInt(0.1 / stepmm)
                Dim perLayer = CInt(20 / (perTurn * stepmm))
                Assert.Equal(0.0003125, stepmm)                  ' the 200mm MK6 chosen at the start
                Assert.Equal(1000.0, stepsrev)
                Assert.Equal(320, perTurn)
                Assert.Equal(200, perLayer)
                Assert.Equal(perTurn * 3000L, U32(p, 2))          ' feeder: 960000
                Assert.Equal(CLng(3000 * stepsrev), U32(p, 6))    ' bobbin: 3000000
                Assert.Equal(CLng(perTurn) * perLayer, U32(p, 50)) ' pulses per layer: 64000
                Assert.Equal(0, p(1) And 1)                       ' feeder starts to the right
                Assert.Equal(0, p(1) And &H88)                    ' neither pause nor stop

                ' 3000 turns at 200 a layer: fifteen layers, the last ending at the right.
                Assert.Equal("03000.00", form.GBwindscomplete.Text)
                Assert.Equal("020.0000000", form.Fpos.Text)
                Assert.Equal("0000", form.GBRPM.Text)
                Assert.Equal(0, CInt(Field("itisrunning")))
                Assert.True(form.Button21.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub StopEndsTheWind()
        Run(Sub()
                Dim form = Start()
                TypeBobbin(form)
                Dim first = HIDDLLInterface.Written.Count
                AsSoonAs(Function() Val(form.GBwindscomplete.Text) >= 20, Sub() form.Button12.PerformClick())
                Job(Sub() form.Button21.PerformClick())

                Dim last = Since(first).Last()
                Assert.Equal(&H80, last(1) And &H80)              ' the stop bit
                Dim stoppedAt = form.GBwindscomplete.Text
                Assert.InRange(Val(stoppedAt), 20, 99)
                Wait(500)
                Assert.Equal(stoppedAt, form.GBwindscomplete.Text) ' nothing more comes
                Assert.Equal(1, CInt(Field("stopit")))
                Assert.True(form.Button21.Enabled)
                Assert.False(form.Button12.Enabled)

                ' The machine winds again after a stop.
                Job(Sub() form.Button21.PerformClick())
                Assert.Equal("00100.00", form.GBwindscomplete.Text)
                Assert.Empty(Boxes)
            End Sub)
    End Sub

    <Fact>
    Sub PauseAndResumeDuringTheWind()
        Run(Sub()
                Dim form = Start()
                TypeBobbin(form)
                Dim first = HIDDLLInterface.Written.Count
                Dim pausedAt As String = Nothing, laterInPause As String = Nothing
                ' Pause is offered once the bobbin is up to speed and the feeder is inside the
                ' bobbin; here in the second layer, on the way back.
                AsSoonAs(Function() form.Button19.Enabled AndAlso Val(form.GBwindscomplete.Text) >= 50,
                         Sub() form.Button19.PerformClick())
                ' Read once no turn report is being handled: a pause pressed while OnRead pumps
                ' messages shows Resume before that report's count is written.
                AsSoonAs(Function() form.Button19.Text = "Resume" AndAlso form.Button19.Enabled AndAlso
                                    Not New StackTrace().GetFrames().Any(Function(f) f.GetMethod().Name = "OnRead"),
                         Sub()
                             pausedAt = form.GBwindscomplete.Text
                             Later(400, Sub()
                                            laterInPause = form.GBwindscomplete.Text
                                            form.Button19.PerformClick()
                                        End Sub)
                         End Sub)
                Job(Sub() form.Button21.PerformClick())

                Assert.NotNull(pausedAt)
                Assert.InRange(Val(pausedAt), 50, 99)
                Assert.Equal(pausedAt, laterInPause)              ' nothing moved while paused
                Dim moves = MovesSince(first)
                Assert.Equal(3, moves.Count)                      ' the wind, pause, resume
                Assert.Equal(8, moves(1)(1) And 8)                ' pause: bit 3, no feeder steps
                Assert.Equal(0L, U32(moves(1), 2))
                Assert.Equal(0, moves(2)(1) And 8)               ' resume: bit 3 clear
                Assert.Equal(0L, U32(moves(2), 2))
                ' The wind ends where an unpaused one does.
                Assert.Equal("00100.00", form.GBwindscomplete.Text)
                Assert.Equal("005.0000000", form.Fpos.Text)
                Assert.Equal("Pause", form.Button19.Text)
                Assert.True(form.Button21.Enabled)
                Assert.Empty(Boxes)
            End Sub)
    End Sub

    <Fact>
    Sub JogTheFeederRightAndLeft()
        Run(Sub()
                Dim form = Start()
                form.CheckBox3.Checked = True                    ' counters follow the jogs
                form.TextBox39.Text = "2.5"
                Dim stepmm = Val(form.stepmm.Text)
                Dim first = HIDDLLInterface.Written.Count
                Job(Sub() form.Button25.PerformClick())
                Assert.Equal("002.5000000", form.Fpos.Text)
                Dim right = MovesSince(first).Single()
                Assert.Equal(CLng(2.5 / stepmm), U32(right, 2))   ' 8000 feeder steps
                Assert.Equal(0L, U32(right, 6))
                Assert.Equal(0, right(1) And 1)

                first = HIDDLLInterface.Written.Count
                Job(Sub() form.Button24.PerformClick())
                Job(Sub() form.Button24.PerformClick())
                Assert.Equal("-002.5000000", form.Fpos.Text)
                Dim lefts = MovesSince(first)
                Assert.Equal(2, lefts.Count)
                Assert.All(lefts, Sub(p)
                                      Assert.Equal(CLng(2.5 / stepmm), U32(p, 2))
                                      Assert.Equal(1, p(1) And 1)
                                  End Sub)
                Assert.True(form.Button21.Enabled)
                Assert.True(form.Button24.Enabled)
                Assert.True(form.Button25.Enabled)
                Assert.Equal(0, CInt(Field("itisrunning")))
                Assert.Empty(Boxes)
            End Sub)
    End Sub

    <Fact>
    Sub HomeTheFeeder()
        Run(Sub()
                Dim form = Start()
                form.CheckBox3.Checked = True
                form.TextBox39.Text = "5"
                Job(Sub() form.Button25.PerformClick())
                Assert.Equal("005.0000000", form.Fpos.Text)

                Dim first = HIDDLLInterface.Written.Count
                Job(Sub() form.homeit.PerformClick())
                Assert.Equal("000.0000000", form.Fpos.Text)
                ' homeitnow and Seekitnow each seek the switch (byte 46) and wait for the
                ' controller's "LH"; then the feeder moves the home offset off the switch.
                Dim moves = MovesSince(first)
                Dim seeks = moves.Where(Function(p) p(46) = 1).ToList()
                Assert.Equal(2, seeks.Count)
                Assert.All(seeks, Sub(p) Assert.Equal(1, p(1) And 1))   ' toward the left end
                Dim offset = moves.Last()
                Assert.Equal(0, offset(46))
                Assert.Equal(CLng(Val(form.OffsetMM.Text) / Val(form.stepmm.Text)), U32(offset, 2))
                Assert.True(form.homeit.Enabled)
                Assert.True(form.Button21.Enabled)
                Assert.Equal(0, CInt(Field("itisrunning")))
                Assert.Empty(Boxes)

                ' Stop during the move off the switch ends the homing, though the controller never
                ' confirms a stopped move (a stand-in confirmation after 8 s keeps a hang finite).
                form.OffsetMM.Text = "50"
                first = HIDDLLInterface.Written.Count
                AsSoonAs(Function() MovesSince(first).SkipWhile(Function(p) p(46) = 0).Any(Function(p) p(46) = 0),
                         Sub() form.Button12.PerformClick())
                Dim confirm As New Timer With {.Interval = 8000}
                AddHandler confirm.Tick, Sub()
                                             confirm.Stop()
                                             GetType(frmUSB).GetField("commanddone", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(form, 1)
                                         End Sub
                confirm.Start()
                Job(Sub() form.homeit.PerformClick(), 5000, "homing stopped during the offset move")
                confirm.Dispose()
                Assert.Equal(&H80, HIDDLLInterface.Written.Last()(1) And &H80)
                Assert.True(form.homeit.Enabled)
                Assert.Equal(0, CInt(Field("itisrunning")))
            End Sub)
    End Sub

    <Fact>
    Sub GoToZeroBringsFeederAndGuideBack()
        Run(Sub()
                Dim form = Start()
                form.CheckBox3.Checked = True
                form.TextBox39.Text = "4"
                Job(Sub() form.Button25.PerformClick())
                Assert.True(form.AxisTHREE.Checked)               ' the MK6 has a wire guide
                Job(Sub() form.Button22.PerformClick())           ' guide forward by its travel
                Dim guide = Val(form.GPOS.Text)
                Assert.Equal(Val(form.AxisThreeTRAVEL.Text), guide)
                Assert.True(guide > 0)

                Dim first = HIDDLLInterface.Written.Count
                Job(Sub() form.Button6.PerformClick())
                Assert.Equal("000.0000000", form.Fpos.Text)
                Assert.Equal("00.0000", form.GPOS.Text)
                Dim feeder = MovesSince(first).Single()
                Assert.Equal(CLng(4 / Val(form.stepmm.Text)), U32(feeder, 2))
                Assert.Equal(1, feeder(1) And 1)                  ' back to the left
                Dim back = Since(first).Single(Function(p) p(34) = 1)
                Assert.Equal(0, back(6))                          ' guide back
                Assert.Equal(CLng(Math.Round(guide / Val(form.WireMotorResolution.Text))), U32(back, 2))
                Assert.True(form.Button6.Enabled)
                Assert.True(form.Button21.Enabled)
                Assert.Empty(Boxes)
            End Sub)
    End Sub

    <Fact>
    Sub DisengageMotorsAsksFirst()
        Run(Sub()
                Dim form = Start()
                Dim first = HIDDLLInterface.Written.Count
                Answer(DialogResult.No)
                Job(Sub() form.DisengageMotors.PerformClick())
                Assert.Single(Boxes)
                Assert.StartsWith("Be aware if you are disabling your motors", Boxes(0))
                ' (A hood check may carry byte 55 left over from the start; the disengage packet
                ' is the one without the hood flag, byte 63.)
                Assert.DoesNotContain(Since(first), Function(p) p(55) = 1 AndAlso p(63) = 0)

                Answer(DialogResult.Yes)
                Job(Sub() form.DisengageMotors.PerformClick())
                Assert.Equal(2, Boxes.Count)
                Dim off = Since(first).Single(Function(p) p(55) = 1 AndAlso p(63) = 0)
                Assert.Equal(0, off(1))
                Assert.Equal(0, off(46))
                Assert.Equal(0, off(47))
                Assert.Equal(0, off(62))
                Assert.True(form.DisengageMotors.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub FirmwareButtonShowsTheVersion()
        Run(Sub()
                Dim form = Start()
                form.TabControl2.SelectedTab = form.Settings
                form.Label77.Text = ""
                Dim first = HIDDLLInterface.Written.Count
                Job(Sub() form.Button28.PerformClick())
                Assert.Equal(255, Since(first).Single()(1))       ' the info request
                Assert.Equal(51, form.Label77.Text.Length)
                Assert.Equal("3.0", Mid(form.Label77.Text, 49, 3))
                Assert.Equal(0, CInt(Field("itisrunning")))
                Assert.Empty(Boxes)
            End Sub)
    End Sub

    <Fact>
    Sub StandardScriptOfTwoG1LinesRunsToItsEnd()
        Run(Sub()
                Dim form = Start()
                form.TabControl2.SelectedTab = form.TabPage2
                form.morecommands.PerformClick()
                ' Two winding commands added with ADButton7 as a user does: 50 turns to the right,
                ' then, with the windings counter zeroed between them (M4), 30 turns back to the
                ' left, 0.2 mm wire at 300 RPM.
                form.ADwiresize2.Text = "0.2"
                form.ADSpeedco.Text = "300"
                form.ADWinds2.Text = "50"
                form.ADWireRight.Checked = True
                form.ADButton7.PerformClick()
                form.Button62.PerformClick()
                form.Button72.PerformClick()
                Click(form.addresetcountercommand)
                form.MoreAddcommand.PerformClick()
                form.CloseBobbinscript.PerformClick()
                form.morecommands.PerformClick()
                form.ADWinds2.Text = "30"
                form.ADRadioButton5.Checked = True          ' feeder to the left
                form.ADButton7.PerformClick()
                Dim lines = form.ScriptWindow.Lines.Where(Function(l) l <> "").ToArray()
                Assert.Equal({"G1-SR1-WS000.2000000-WI000050.000-BD1-WD1-PA0-SP0300-FR1",
                              "M4-Zero Windings Counter",
                              "G1-SR1-WS000.2000000-WI000030.000-BD1-WD0-PA0-SP0300-FR1"}, lines)

                Dim first = HIDDLLInterface.Written.Count
                Job(Sub() form.ADButton18.PerformClick())
                Assert.Empty(Boxes)
                Assert.Equal(0, CInt(Field("checkscript")))     ' checkscriptformat passed
                Dim stepmm = Val(form.stepmm.Text), stepsrev = Val(form.stepsrev.Text)
                Dim moves = MovesSince(first)
                Assert.Equal(2, moves.Count)
                Assert.Equal(CLng(0.2 / stepmm * 50), U32(moves(0), 2))
                Assert.Equal(CLng(50 * stepsrev), U32(moves(0), 6))
                Assert.Equal(0, moves(0)(1) And 1)
                Assert.Equal(CLng(0.2 / stepmm * 30), U32(moves(1), 2))
                Assert.Equal(CLng(30 * stepsrev), U32(moves(1), 6))
                Assert.Equal(1, moves(1)(1) And 1)
                Assert.Equal("000003", form.ADLabel8.Text)      ' lines run
                Assert.Equal("00030.000", form.ADwindingsscript.Text) ' counted since the M4
                Assert.Equal("004.0000000", form.ADFpos.Text)   ' 10 mm right, 6 mm back
                Assert.True(form.ADButton18.Enabled)
                Assert.Equal(0, CInt(Field("itisrunning")))
            End Sub)
    End Sub

    <Fact>
    Sub UnpluggedJobsSayItAndSendNothing()
        Run(Sub()
                Dim form = Start()
                form.ScriptWindow.Text = "G1-SR1-WS000.2000000-WI000050.000-BD1-WD1-PA0-SP0300-FR1" & vbLf
                TypeBobbin(form)
                ' The feeder stands at 5 mm, counted, and the increments are the operator's own;
                ' neither may change while unplugged.
                form.CheckBox3.Checked = True
                form.TextBox39.Text = "5"
                Job(Sub() form.Button25.PerformClick())
                form.increments.Text = "25"
                form.CheckBox4.Checked = True
                form.ADTextBox39.Text = "2"
                form.ADFpos.Text = "005.0000000"
                HIDDLLInterface.Unplug()
                Assert.True(Pump(Function() form.TextBox40.Text = "Un-Plugged"))
                Assert.Equal("Un-Plugged", form.TextBox11.Text)
                Assert.Equal("Un-Plugged", form.manconststatus.Text)
                Assert.Equal("Un-Plugged", form.Ascriptplugged.Text)
                Dim jobs As New List(Of Tuple(Of TabPage, Button)) From {
                    Tuple.Create(form.TabPage1, form.Button21),
                    Tuple.Create(form.TabPage1, form.Button25),
                    Tuple.Create(form.TabPage1, form.Button24),
                    Tuple.Create(form.TabPage1, form.homeit),
                    Tuple.Create(form.TabPage1, form.Button6),
                    Tuple.Create(form.TabPage1, form.DisengageMotors),
                    Tuple.Create(form.Settings, form.Button28),
                    Tuple.Create(form.TabPage2, form.ADButton18),
                    Tuple.Create(form.TabPage2, form.ADButton24)}
                For Each tabAndButton In jobs
                    form.TabControl2.SelectedTab = tabAndButton.Item1
                    Boxes.Clear()
                    Dim first = HIDDLLInterface.Written.Count
                    Job(Sub() tabAndButton.Item2.PerformClick(), 5000, tabAndButton.Item2.Name)
                    Assert.True(Boxes.SequenceEqual({NotConnected}), tabAndButton.Item2.Name & ": " & String.Join(" | ", Boxes))
                    Assert.True(HIDDLLInterface.Written.Count = first, tabAndButton.Item2.Name & " wrote to the controller")
                    Assert.Equal(0, CInt(Field("itisrunning")))
                Next
                Assert.Equal("005.0000000", form.Fpos.Text)
                Assert.Equal("005.0000000", form.ADFpos.Text)
                Assert.Equal("25", form.increments.Text)
            End Sub)
    End Sub
End Class
End Namespace
