Imports Microsoft.Win32

Namespace RENLEVIK.Tests
''' <summary>
''' Automated Winding and Standard Scripting: the bobbin jogs, AWG conversion, the wire guide, the
''' script command options and the stored speeds.
''' </summary>
Public Class WindingTests
    ''' <summary>The 32-bit little-endian number at bytes at..at+3 of a packet.</summary>
    Private Shared Function U32(packet As Byte(), at As Integer) As Long
        ' The result is widened to Long so it compares directly with the Long expectations in the
        ' tests.
        Return BitConverter.ToUInt32(packet, at)
    End Function

    ''' <summary>The last packet the device got.</summary>
    Private Shared Function LastSent() As Byte()
        ' This reads the last entry of Written, so at least one packet must have been sent.
        Return HIDDLLInterface.Written(HIDDLLInterface.Written.Count - 1)
    End Function

    <Fact>
    Sub BobbinJogsForwardAndBack()
        Run(Sub()
                Dim form = Start()
                ' The revolutions are typed into their click-to-edit box, which Return closes.
                Later(50, Sub()
                              form.bobbinjogrev.Text = "2"
                              Press(Keys.Return)
                          End Sub)
                ' This click opens the box that the step queued just above fills. Once Return
                ' closes it, the box is read-only again and 2 is stored under basic\bobbinrev.
                Click(form.bobbinjogrev)
                Assert.True(form.bobbinjogrev.ReadOnly And form.Button21.Enabled)
                Assert.Equal("2", Registry.GetValue(Key & "\basic", "bobbinrev", Nothing))
                form.CheckBox3.Checked = True
                ' A forward jog of 2 revolutions sends 2 times stepsrev steps in bytes 6 to 9,
                ' zero in bytes 2 to 5, and the bit of value 2 set in byte 1. The completed count
                ' then reads 00002.00.
                form.forwardbobbinjog.PerformClick()
                Dim packet = LastSent()
                Assert.Equal(2 * CLng(Val(form.stepsrev.Text)), U32(packet, 6))
                Assert.Equal(0L, U32(packet, 2))
                Assert.Equal(2, packet(1) And 2)
                Assert.Equal("00002.00", form.GBwindscomplete.Text)

                ' Reverse sends the same step count with that bit cleared and takes the count back
                ' to 00000.00.
                form.reversebobbinjog.PerformClick()
                packet = LastSent()
                Assert.Equal(2 * CLng(Val(form.stepsrev.Text)), U32(packet, 6))
                Assert.Equal(0, packet(1) And 2)
                Assert.Equal("00000.00", form.GBwindscomplete.Text)
                ' After the jog the jog and start buttons are enabled again, Button12 is disabled
                ' and itisrunning is 0.
                Assert.True(form.forwardbobbinjog.Enabled And form.Button21.Enabled And Not form.Button12.Enabled)
                Assert.Equal(0, CInt(Field("itisrunning")))

                ' Unplugged, the jog is refused with nothing sent and nothing locked.
                HIDDLLInterface.Unplug()
                Assert.True(Pump(Function() form.TextBox40.Text = "Un-Plugged"))
                ' The packet count taken before the click shows that the refused jog writes
                ' nothing.
                Dim count = HIDDLLInterface.Written.Count
                form.forwardbobbinjog.PerformClick()
                Assert.Contains("connected to the USB Port", Boxes.Last())
                Assert.Equal(count, HIDDLLInterface.Written.Count)
                Assert.True(form.forwardbobbinjog.Enabled And form.Button21.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub AwgConvertsToWireDiameter()
        Run(Sub()
                Dim form = Start()
                form.awgin.Text = "22"
                ' AWG 22 converts to 0.6438 mm, the standard American Wire Gauge diameter, which
                ' is written to the wire box.
                form.converttomm.PerformClick()
                Assert.Equal("0.6438", form.Bwire.Text)
            End Sub)
    End Sub

    <Fact>
    Sub GuideCommandRunsFromScript()
        Run(Sub()
                Dim form = Start()
                form.TabControl2.SelectedTab = form.TabPage2
                form.morecommands.PerformClick()
                form.ThirdAxisMovementMM.Text = "2.5"
                form.ThirdAxisSPEED.Text = "700"
                ' The distance is written with two integer and four decimal digits, and the speed
                ' with four digits.
                form.AddGuideCommand.PerformClick()
                Assert.Equal("G5-GM02.5000-GD1-PA0-SP0700", form.ScriptWindow.Lines(0))

                ' The script runner accepts the line and moves the guide forward 2.5 mm at 700, a
                ' step delay of 30000 / 700 = 42.857, rounded.
                form.ADButton18.PerformClick()
                ' The run is over once ADButton18 is enabled again, so Pump waits for that.
                Assert.True(Pump(Function() form.ADButton18.Enabled))
                ' Packets with byte 34 equal to 1 are taken as guide moves, and the last one is
                ' checked. Bytes 2 to 5 hold 2.5 mm divided by WireMotorResolution, byte 6 holds 1
                ' and byte 7 holds 43.
                Dim guide = HIDDLLInterface.Written.Last(Function(p) p(34) = 1)
                Assert.Equal(CLng(2.5 / Val(form.WireMotorResolution.Text)), U32(guide, 2))
                Assert.Equal(1, CInt(guide(6)))
                Assert.Equal(43, CInt(guide(7)))
                Assert.Equal("", form.RichTextBox5.Text.Trim())
            End Sub)
    End Sub

    <Fact>
    Sub WireGuideJogsAndHomes()
        Run(Sub()
                Dim form = Start()
                form.TabControl2.SelectedTab = form.TabPage2
                form.WireMotorPPmm.Text = "200"
                form.ADAxisThreeTRAVEL.Text = "1.5"
                form.CheckBox4.Checked = True
                ' A blank feeder RPM setting gets its default at the hood check.
                form.RPMtoFREQ.Text = ""
                form.Button73.PerformClick()
                Assert.Equal("300", form.RPMtoFREQ.Text)
                ' Button73 moves forward by the 1.5 mm travel. The packet carries the speed 300 in
                ' bytes 2 to 5 and 1 in byte 6, and the position reads 1.5.
                Dim packet = LastSent()
                Assert.Equal(300L, U32(packet, 2))
                Assert.Equal(1, CInt(packet(6)))
                Assert.Equal("01.5000", form.ADGpos.Text)

                ' Button74 moves back at the same speed with byte 6 at 0, taking the position to
                ' zero.
                form.Button74.PerformClick()
                packet = LastSent()
                Assert.Equal(300L, U32(packet, 2))
                Assert.Equal(0, CInt(packet(6)))
                Assert.Equal("00.0000", form.ADGpos.Text)

                ' Homing: back 80 mm onto the switch, then forward by the offset.
                form.ADAxisThreeOFFSET.Text = "4"
                Dim count = HIDDLLInterface.Written.Count
                form.ADHomeAxisthree.PerformClick()
                ' Only guide packets sent during homing, those with byte 34 equal to 1, are kept.
                Dim moves = HIDDLLInterface.Written.Skip(count).Where(Function(p) p(34) = 1).ToList()
                Assert.Equal(2, moves.Count)
                ' At 200 pulses per mm, going 80 mm back is 16000 pulses, with byte 6 at 0 and
                ' byte 9 at 1. The 4 mm offset forward is 800 pulses.
                Assert.Equal({16000L, 0, 1}, {U32(moves(0), 2), CLng(moves(0)(6)), CLng(moves(0)(9))})
                Assert.Equal({800L, 1}, {U32(moves(1), 2), CLng(moves(1)(6))})
                ' Homing leaves the travel setting unchanged and enables the home and run buttons
                ' again.
                Assert.Equal("1.5", form.ADAxisThreeTRAVEL.Text)
                Assert.True(form.ADHomeAxisthree.Enabled And form.ADButton18.Enabled And Not form.ADButton12.Enabled)

                ' Without a third axis nothing is sent.
                form.AxisTHREE.Checked = False
                count = HIDDLLInterface.Written.Count
                form.Button73.PerformClick()
                Assert.Equal("There is no 3rd Axis installed", Boxes.Last())
                Assert.Equal(count, HIDDLLInterface.Written.Count)
            End Sub)
    End Sub

    <Fact>
    Sub ScriptOptionsAreExclusiveAndAddTheirLine()
        Run(Sub()
                Dim form = Start()
                form.TabControl2.SelectedTab = form.TabPage2
                form.Button72.PerformClick()
                ' No pickup is saved yet: there is none to add.
                form.Button52.PerformClick()
                Assert.Equal({"There is nothing in the list to add"}, Boxes)
                Assert.Equal("", form.ScriptWindow.Text)
                form.ADcomment.Text = "next coil"
                form.ADpauseMessage.Text = "fit tape"
                ' options and lines are parallel arrays. A Nothing line marks the two loop checks,
                ' which are skipped in the loop.
                Dim options = {form.AddCommentCheck, form.AddPauseMessageCheck, form.ADDpausebetweencommands, form.addresetcountercommand, form.resetfeederpos, form.MoreAddloopCHECK, form.MoreADDSTOPloopCHECK, form.MoreADreturnzero, form.TurnOutput4On, form.TurnOutput4OFF}
                Dim lines = {"*next coil", "M1-fit tape", "M6-Pause" & form.pausebetweencommands.Text, "M4-Zero Windings Counter", "M5-Zero Feeder Position", Nothing, Nothing, "M7-Move Feeder To Zero", "M10-Turn Output4 On", "M11-Turn Output4 Off"}
                ' A loop check is turned on first, so each later click must also clear it for
                ' exactly one option to stay checked.
                Click(form.MoreAddloopCHECK)
                For i = 0 To options.Length - 1
                    If lines(i) Is Nothing Then Continue For
                    Click(options(i))
                    Assert.Equal({options(i).Name}, options.Where(Function(o) o.Checked).Select(Function(o) o.Name))
                    form.MoreAddcommand.PerformClick()
                    ' The second-last line is compared because the script text ends with a line
                    ' break, which leaves an empty last entry.
                    Assert.Equal(lines(i), form.ScriptWindow.Lines(form.ScriptWindow.Lines.Length - 2))
                Next
            End Sub)
    End Sub

    <Fact>
    Sub JogSpeedsAreKeptForTheNextStart()
        Run(Sub()
                Dim form = Start()
                form.RPMtoFREQ.Text = "350"
                form.BobJogSpeed.Text = "120"
                ' Typing the speeds updates the derived frequencies at once: 350 times the feeder
                ' multiplier and 120 times the bobbin multiplier.
                Assert.Equal(350 * Val(form.FEEDERspeedmultiplier.Text), Val(form.Jogs.Text))
                Assert.Equal(120 * Val(form.speedmultiplier.Text), Val(form.BobbinJogFreq.Text))
                ' The stored values are read here so the next start can write them back.
                Dim jog = Registry.GetValue(Key, "JOGRPM", Nothing)
                Dim bobbin = Registry.GetValue(Key, "bobbinjogspeed", Nothing)

                ' Start is handed a step that writes the two values back, so the new form must
                ' show 350 and 120 from them.
                form = Start(Sub()
                                 Registry.SetValue(Key, "JOGRPM", jog)
                                 Registry.SetValue(Key, "bobbinjogspeed", bobbin)
                             End Sub)
                Assert.Equal("350", form.RPMtoFREQ.Text)
                Assert.Equal("120", form.BobJogSpeed.Text)
            End Sub)
    End Sub
End Class
End Namespace
