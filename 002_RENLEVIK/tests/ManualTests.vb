Namespace RENLEVIK.Tests
''' <summary>Manual Mode tab, the override notice, the script analysis window, Settings Backup and Reset Flash.</summary>
Public Class ManualTests
    ''' <summary>The last packet the controller got.</summary>
    Private Shared Function Last() As Byte()
        ' This reads the most recent packet, so callers must check it right after the action that
        ' sent it.
        Return HIDDLLInterface.Written(HIDDLLInterface.Written.Count - 1)
    End Function

    <Fact>
    Sub ManualWindingCountsToTargetAndReturnsToReady()
        Run(Sub()
                Dim form = Start()
                form.TabControl2.SelectedTab = form.TabPage5
                form.ManualTargetWinds.Text = "20"
                form.Button39.PerformClick()
                Dim packet = Last()
                ' Byte 44 set to 1 marks a manual run; the override test looks for the same byte.
                Assert.Equal(1, CInt(packet(44)))
                ' The target is sent in steps as a little-endian Int32 in bytes 6 to 9; with 200
                ' steps per revolution, 20 turns would be 4000.
                Assert.Equal(20 * CInt(Val(form.stepsrev.Text)), BitConverter.ToInt32(packet, 6))
                Assert.False(form.Button39.Enabled)
                Assert.False(form.ManualTargetWinds.Enabled)
                ' Turns are counted as the controller reports them, and the tab stays put.
                Assert.True(Pump(Function() Val(form.Manualwindscompleted.Text) >= 3))
                form.TabControl2.SelectedTab = form.TabPage1
                ' While the manual run is going, choosing another tab is undone and Manual Mode
                ' stays selected.
                Assert.Same(form.TabPage5, form.TabControl2.SelectedTab)
                ' Start is enabled again only when the run ends, and by then the counter shows the
                ' full 20 turns in its padded format.
                Assert.True(Pump(Function() form.Button39.Enabled))
                Assert.Equal("00020.000", form.Manualwindscompleted.Text)
                Assert.False(form.Button38.Enabled)
                Assert.True(form.MaxManualRPM.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub DeactivateStopsTheManualRun()
        Run(Sub()
                Dim form = Start()
                form.TabControl2.SelectedTab = form.TabPage5
                form.ManualTargetWinds.Text = "60"
                form.Button39.PerformClick()
                Assert.True(Pump(Function() Val(form.Manualwindscompleted.Text) >= 2))
                form.Button38.PerformClick()
                ' Deactivate sends a packet with bit 7 of byte 1 set, the same stop bit the wind
                ' tests check.
                Assert.Equal(&H80, Last()(1) And &H80)
                Assert.True(form.Button39.Enabled)
                Assert.True(form.ComboBox4.Enabled)
                Assert.Equal("0000", form.ManualRPM.Text)
                Dim counted = form.Manualwindscompleted.Text
                ' The counter is read again after a pause; an unchanged value shows that counting
                ' stopped with the run.
                Wait(300)
                Assert.Equal(counted, form.Manualwindscompleted.Text)
            End Sub)
    End Sub

    <Fact>
    Sub ChoosingAPickupLoadsItsWindings()
        Run(Sub()
                ' Mono's registry keeps key names in lower case.
                Dim form = Start(Sub()
                                     ' The pickups are subkeys under Guitar Pickups, each with its
                                     ' Winds value, and LastSelected2 names the pickup shown at
                                     ' start.
                                     Microsoft.Win32.Registry.SetValue(Key & "\Guitar Pickups", "created", 1)
                                     Microsoft.Win32.Registry.SetValue(Key & "\Guitar Pickups\neck", "Winds", "5200")
                                     Microsoft.Win32.Registry.SetValue(Key & "\Guitar Pickups\bridge", "Winds", "7500")
                                     Microsoft.Win32.Registry.SetValue(Key & "\Guitar Pickups", "LastSelected2", "bridge")
                                 End Sub)
                Assert.Equal("7500", form.ManualTargetWinds.Text)
                form.ComboBox4.SelectedItem = "neck"
                Assert.Equal("5200", form.ManualTargetWinds.Text)
                ' A new choice is written back as LastSelected2, so the next start opens on it.
                Assert.Equal("neck", Microsoft.Win32.Registry.GetValue(Key & "\Guitar Pickups", "LastSelected2", Nothing))
            End Sub)
    End Sub

    <Fact>
    Sub ManualOverrideWindWaitsForTheNoticeUnlessToldNotTo()
        Run(Sub()
                Dim form = Start()
                form.msover.Checked = True
                form.GBTotalWinds.Text = "10"
                Dim before = HIDDLLInterface.Written.Count
                Dim sentBefore = -1
                ' This is the default instance of the override notice form, the same one the form
                ' shows.
                Dim notice = Global.My.MyProject.Forms.Manualwinding
                ' When the notice appears, the packet count is recorded and the notice is answered
                ' with "don't show again" checked.
                Once(Function() notice.Visible,
                     Sub()
                         sentBefore = HIDDLLInterface.Written.Count
                         notice.CheckBox1.Checked = True
                         notice.Button1.PerformClick()
                     End Sub)
                form.Button21.PerformClick()
                ' A count above 0 can only come from the notice having been shown and answered.
                Assert.True(sentBefore > 0, "the wind did not wait for the notice")
                ' No manual-run packet (byte 44 equal to 1) may be written between the click and
                ' the answer to the notice.
                Assert.DoesNotContain(HIDDLLInterface.Written.Skip(before).Take(sentBefore - before), Function(p) p(44) = 1)
                Assert.Contains(HIDDLLInterface.Written.Skip(sentBefore), Function(p) p(44) = 1)
                ' The checked box is stored as showmanual = 1 under \basic.
                Assert.Equal(1, CInt(Microsoft.Win32.Registry.GetValue(Key & "\basic", "showmanual", Nothing)))
                ' Stored "don't show again": the next wind goes on without the notice.
                Dim count = HIDDLLInterface.Written.Count
                form.Button21.PerformClick()
                Assert.False(Global.My.MyProject.Forms.Manualwinding.Visible)
                Assert.Contains(HIDDLLInterface.Written.Skip(count), Function(p) p(44) = 1)
            End Sub)
    End Sub

    <Fact>
    Sub ScriptAnalysisWritesItsReport()
        Run(Sub()
                Dim form = Start()
                form.TabControl2.SelectedTab = form.TabPage2
                ' The two lines are commands M4 and M5, which the report numbers as Command 1 and
                ' Command 2.
                form.ScriptWindow.Text = "M4" & vbCrLf & "M5"
                ' No is queued for the question the analysis click raises, and the report window
                ' still opens.
                Answer(DialogResult.No)
                form.analyse.PerformClick()
                Dim report = Global.My.MyProject.Forms.analyseit
                Assert.True(report.Visible)
                Assert.Contains("* Command 1 * Zero Windings Counter", report.RichTextBox1.Text)
                Assert.Contains("* Command 2 * Zero Feeder Position", report.RichTextBox1.Text)
                report.Close()
            End Sub)
    End Sub

    <Fact>
    Sub ResetFlashSendsByte59OnlyAfterYes()
        Run(Sub()
                Dim form = Start()
                form.TabControl2.SelectedTab = form.Settings
                Dim count = HIDDLLInterface.Written.Count
                Answer(DialogResult.No)
                ' After No, no packet is written at all.
                form.ResetEE.PerformClick()
                Assert.Equal(count, HIDDLLInterface.Written.Count)
                Answer(DialogResult.Yes)
                form.ResetEE.PerformClick()
                ' After Yes, the last packet has byte 59 set to 1.
                Assert.Equal(1, CInt(Last()(59)))
            End Sub)
    End Sub

    <Fact>
    Sub BackupWritesTheSettingsKeyToARegFile()
        Run(Sub()
                Dim form = Start()
                form.TabControl2.SelectedTab = form.Settings
                Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
                ' A GUID in N format (32 hex digits, no hyphens) gives each run its own file name.
                Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "backup-" & Guid.NewGuid().ToString("N") & ".reg")
                AnswerFile(file)
                form.Button34.PerformClick()
                ' The file is polled until it ends with an empty line, so the test does not read
                ' it before it has been fully written.
                Assert.True(Pump(Function() IO.File.Exists(file) AndAlso IO.File.ReadAllText(file).EndsWith(vbCrLf & vbCrLf)))
                Dim text = IO.File.ReadAllText(file)
                ' The export holds a bracketed header for the settings key and another for its
                ' basic subkey, each followed by quoted name and value pairs.
                Assert.Contains("[HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm]", text)
                Assert.Contains("[HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic]", text)
                Assert.Contains("""MachineModel""=""200mmMK5""", text)
                IO.File.Delete(file)
            End Sub)
    End Sub
End Class
End Namespace
