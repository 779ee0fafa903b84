Imports System.IO
Imports System.IO.Ports
Imports System.Reflection
Imports Microsoft.Win32

Namespace RENLEVIK.Tests
Public Class OtherTabsTests
    ''' <summary>
    ''' The entry point "__Internal" binds this declaration to a function exported by the running
    ''' process itself.
    ''' </summary>
    <Runtime.InteropServices.DllImport("__Internal")>
    Private Shared Sub mono_dllmap_insert(assembly As IntPtr, dll As String, func As String, targetDll As String, targetFunc As String)
    End Sub

    ''' <summary>The controller's reply code (byte 3 given) as OnRead gets it from the stand-in.</summary>
    Private Sub Reply(code As String, Optional byte3 As Char = "0"c)
        ' Dim packet(64) gives 65 bytes, indexes 0 to 64; byte 0 is left at 0.
        Dim packet(64) As Byte
        ' Bytes 1 and 2 carry the two-letter reply code and byte 3 carries its extra character,
        ' for example "DS" with "1".
        packet(1) = AscW(code(0)) : packet(2) = AscW(code(1)) : packet(3) = AscW(byte3)
        ' The private shared field "current" holds the packet that OnRead reads, so setting it
        ' through reflection feeds the reply in without a device.
        GetType(HIDDLLInterface).GetField("current", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, packet)
        ' OnRead then handles the reply exactly as it handles one that arrives from the
        ' controller.
        Main().OnRead(1)
    End Sub

    <Fact>
    Sub RemoteCommandsRunTheStandardTab()
        Run(Sub()
                ' Mono 6.8 cannot open a pseudo-terminal as a serial port: the kernel refuses its
                ' modem-line ioctl. For this process set_signal becomes a harmless call of the same
                ' library (bytes waiting, never -1 on a terminal).
                mono_dllmap_insert(IntPtr.Zero, "MonoPosixHelper", "set_signal", "libMonoPosixHelper.so", "get_bytes_in_buffer")
                Dim form = Start()
                ' A fresh folder named by a GUID holds the terminal links, so parallel or repeated
                ' runs do not clash.
                Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
                Dim port = Path.Combine(folder, "winder"), hostPort = Path.Combine(folder, "host")
                ' socat joins two pseudo-terminals: the form opens the winder link and the test
                ' talks through the host link; the Finally block kills socat and removes the
                ' folder whatever the outcome.
                Using socat = Process.Start(New ProcessStartInfo("socat", String.Format("pty,raw,echo=0,link={0} pty,raw,echo=0,link={1}", port, hostPort)) With {.UseShellExecute = False})
                    Try
                        ' The links appear only after socat has started, so the test waits for
                        ' both before using them.
                        Assert.True(Pump(Function() File.Exists(port) AndAlso File.Exists(hostPort)))
                        form.TabControl2.SelectedTab = form.TabPage4
                        ' A port that is not there is refused with a message.
                        form.CmbPort.Text = Path.Combine(folder, "missing")
                        form.BtnConnect.PerformClick()
                        Assert.Equal("Could not open the selected Comm Port.", Boxes.Single())
                        form.CmbPort.Text = port
                        form.BtnConnect.PerformClick()
                        Using host As New SerialPort(hostPort, 115200)
                            host.Open()
                            ' Each command is answered with OK once it has been taken.
                            Dim send = Sub(command As String)
                                           host.Write(command)
                                           ' Each reply is two bytes, so the test waits until both
                                           ' have arrived before reading.
                                           Assert.True(Pump(Function() host.BytesToRead >= 2))
                                           ' two bytes: a stop sent while the script runs may be answered before this reads
                                           Dim reply(1) As Byte
                                           host.Read(reply, 0, 2)
                                           Assert.Equal("OK", Text.Encoding.ASCII.GetString(reply))
                                       End Sub
                            send("M4-")
                            send("BM5-")
                            ' "M4-" is added as it stands, while "BM5-" is added as "M5-"; each
                            ' line ends with a break, so the last line is empty.
                            Assert.Equal({"M4-", "M5-", ""}, form.ScriptWindow.Lines)
                            send("clear")
                            Assert.Equal("", form.ScriptWindow.Text)
                            send("G1-SR0-WS000.1000000-WI000100.000-BD1-WD1-PA0-SP0300-FR0")
                            Dim sent = HIDDLLInterface.Written.Count
                            ' stop is sent while the script runs.
                            Later(300, Sub() host.Write("stop"))
                            send("start")
                            ' Skip is evaluated lazily, so every poll below sees the packets
                            ' written since the count was taken.
                            Dim packets = HIDDLLInterface.Written.Skip(sent)
                            ' The run counts as ended when a packet carries the stop bit (bit 7 of
                            ' byte 1) and the itisrunning field is back at 0.
                            Assert.True(Pump(Function() packets.Any(Function(p) (p(1) And &H80) <> 0) AndAlso CInt(Field("itisrunning")) = 0))
                            Assert.Contains(packets, Function(p) BitConverter.ToUInt32(p, 6) = 100 * Val(form.stepsrev.Text))
                            ' Fewer than 100 counted turns show that the stop cut the script
                            ' short.
                            Assert.True(Val(form.ADwindingsscript.Text) < 100)
                        End Using
                        form.TabControl2.SelectedTab = form.TabPage4
                        form.BtnDisconnect.PerformClick()
                        ' Disconnect closes the serial port the form opened.
                        Assert.False(form.SerialPort1.IsOpen)
                    Finally
                        ' socat is killed before the folder is deleted, so the links it created
                        ' are not left in use.
                        socat.Kill()
                        Directory.Delete(folder, True)
                    End Try
                End Using
            End Sub)
    End Sub

    <Fact>
    Sub OrthocyclicScriptIsCalculatedAndCopied()
        Run(Sub()
                Dim form = Start()
                form.TabControl2.SelectedIndex = 7
                form.OrthTotalWindings.Text = "5" : form.OrthBobbinWidth.Text = "2" : form.OrthWireSize.Text = "0.5" : form.OrthCrosooverStart.Text = "100" : form.OrthSpeed.Text = "100"
                ' 4 wires of 0.5 mm fit the 2 mm width; the 100 degree crossover snaps to the
                ' bobbin's 0.36 degree steps.
                Assert.Equal({"4", "2.25", "99.72"}, {form.CALCOrthWindsPL.Text, form.CALCOrthBobbinWidth.Text, form.CALCOrthCrosooverStart.Text})
                form.CalculateOrtho.PerformClick()
                Dim lines = form.RichTextBox6.Lines
                Assert.Equal(11, lines.Length)
                ' The first move is the crossover in turns: 99.72 divided by 360 gives 0.277.
                Assert.Equal("0000.277000,0000.0000000,0100,", lines(0))
                Assert.Equal("0001.000000,0000.5000000,0100,", lines(1))
                ' The fifth turn starts the next layer: the feeder comes back one wire.
                Assert.Equal("0004.752000,0001.5000000,0100,", lines(9))
                form.Button80.PerformClick()
                Assert.Equal(2, form.TabControl2.SelectedIndex)
                ' Only the first 10 lines are copied, so the editor gets the script without its
                ' trailing empty line.
                Assert.Equal(lines.Take(10), form.Sinmrichtextbox4.Lines)
                ' The loaded-line count is shown zero-padded to 7 digits.
                Assert.Equal("0000010", form.Sinlinesloaded.Text)
            End Sub)
    End Sub

    <Fact>
    Sub DiagnosticsOpenWithThePasswordOnly()
        Run(Sub()
                Dim form = Start()
                form.TabControl1.SelectedTab = form.TabPage13
                ' The password box is filled and accepted on a timer set before the click, because
                ' the click does not return while that box is open.
                Dim typePassword = Sub(password As String)
                                       Later(50, Sub()
                                                     Dim box = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Text = "Password")
                                                     box.Controls.OfType(Of TextBox)().Single().Text = password
                                                     CType(box.AcceptButton, Button).PerformClick()
                                                 End Sub)
                                   End Sub
                typePassword("cncdiag")
                form.Button5.PerformClick()
                Assert.Equal("Sorry password is wrong.", Boxes.Single())
                Assert.False(form.Realtime.Visible)
                ' The next click closes the panel whatever the last answer was.
                form.Button5.PerformClick()
                typePassword("cncdiags")
                form.Button5.PerformClick()
                Assert.True(form.Realtime.Visible)
                form.Button5.PerformClick()
                Assert.False(form.Realtime.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub ControllerOverlaysAreReset()
        Run(Sub()
                Dim form = Start()
                Reply("ES")
                Assert.True(form.DOOREMERGENCY.Visible)
                Assert.False(form.GroupBox13.Enabled)
                Dim sent = HIDDLLInterface.Written.Count
                ' Reset hides the emergency overlay, enables both group boxes again and writes
                ' exactly one packet, which carries the stop bit.
                form.Reset2.PerformClick()
                Assert.False(form.DOOREMERGENCY.Visible)
                Assert.True(form.GroupBox13.Enabled And form.ADGroupBox13.Enabled)
                Assert.NotEqual(0, HIDDLLInterface.Written.Skip(sent).Single()(1) And &H80)
                Reply("LS")
                Assert.True(form.Limitsgoneoff.Visible)
                form.Button71.PerformClick()
                Assert.False(form.Limitsgoneoff.Visible)
                ' The hood reply shows its overlay only when a safety hood is marked as installed.
                form.SafetyhoodINSTALLED.Checked = True
                ' "DS" with "1" as byte 3 reports that the hood is not shut.
                Reply("DS", "1"c)
                Assert.True(form.hoodnotshut.Visible)
                form.Button61.PerformClick()
                Assert.False(form.hoodnotshut.Visible)
            End Sub)
    End Sub
End Class
End Namespace
