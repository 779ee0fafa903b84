Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32

Namespace RENLEVIK.Tests
''' <summary>
''' The tests drive the standard script tab (commands, saving, loading, analysing) and the absolute
''' script tab (loading, saving, clearing, enumerating) through their buttons.
''' </summary>
Public Class ScriptTests
    ''' <summary>
    ''' This header is written as the first line of each saved standard script. A loaded file must
    ''' start with it, and it is not shown in the window.
    ''' </summary>
    Const Header = "CNC 200mm Coil Winder Script Configuration File"

    <Fact>
    Sub StandardScriptSavesClearsAndLoads()
        Run(Sub()
                Dim form = Start()
                form.TabControl2.SelectedIndex = 1
                ' The lines are separated by LF alone.
                form.ScriptWindow.Text = "M4-" & vbLf & "M7-"
                Dim saved = TempFile(".cws"), other = TempFile(".cws")
                ' This is queued before the click because the file dialog is modal. The answer
                ' runs from a timer inside the dialog's own loop.
                AnswerFile(saved)
                form.ADSaveScript.PerformClick()
                ' The file holds the header and then each script line.
                Assert.Equal({Header, "M4-", "M7-"}, File.ReadAllLines(saved))
                form.ADclearwindow.PerformClick()
                Assert.Equal("", form.ScriptWindow.Text)
                ' After a clear the loaded-script label reads "None".
                Assert.Equal("None", form.scriptloaded.Text)
                AnswerFile(saved)
                form.ADLoadScript.PerformClick()
                Assert.Equal({"M4-", "M7-"}, form.ScriptWindow.Lines)
                ' After a load the label shows the file name without its folder.
                Assert.Equal(Path.GetFileName(saved), form.scriptloaded.Text)
                ' A file without the header is refused and leaves the script as it was.
                File.WriteAllText(other, "G1-SR0" & vbLf)
                AnswerFile(other)
                form.ADLoadScript.PerformClick()
                Assert.StartsWith("Invalid File Type", Boxes.Last())
                ' The refused load leaves the two earlier lines in place.
                Assert.Equal({"M4-", "M7-"}, form.ScriptWindow.Lines)
                File.Delete(saved)
                File.Delete(other)
            End Sub)
    End Sub

    <Fact>
    Sub StandardScriptCommandsComeFromThePanels()
        Run(Sub()
                ' A saved pickup and no saved bobbin.
                Dim form = Start(Sub()
                                     ' Every field of pick1 is 1. No bobbin key is written, so the
                                     ' bobbin list stays empty.
                                     Registry.SetValue(Key & "\Guitar Pickups", "created", 1)
                                     For Each name In {"ACWireSize", "Winds", "Bobbinheight", "BobbinWidth", "BobbinLength", "resistance", "ramppause", "steps", "BobbinDirection", "WireDirection", "Speed", "HomeOffset", "AxisThreeOFFSET", "RampEachLayer", "PauseEachLayer", "CheckMoveWireGuide"}
                                         Registry.SetValue(Key & "\Guitar Pickups\pick1", name, 1)
                                     Next
                                 End Sub)
                form.TabControl2.SelectedIndex = 1
                ' morecommands opens the command panels used below.
                form.morecommands.PerformClick()
                ' 0.1 mm wire, 20 windings and speed 300 become WS000.1000000, WI000020.000 and
                ' SP0300 in the first expected line.
                form.ADwiresize2.Text = "0.1" : form.ADWinds2.Text = "20" : form.ADSpeedco.Text = "300"
                form.ADButton7.PerformClick()
                ' 90 degrees becomes WI090.00 in the G2 line.
                form.ASADwiresize2.Text = "0.1" : form.ASBobbindegree2.Text = "90" : form.ASADSpeedco.Text = "300"
                form.Button7.PerformClick()
                form.Button62.PerformClick()
                form.Button72.PerformClick()
                form.Button51.PerformClick()
                ' Single requires the empty-list message to be the only box raised by all the
                ' clicks above.
                Assert.Equal("There is nothing in the list to add", Boxes.Single())
                form.COMpickuplist.SelectedItem = "pick1"
                ' This adds the G4 line naming pick1.
                form.Button52.PerformClick()
                form.CloseBobbinscript.PerformClick()
                form.Button79.PerformClick()
                form.Addhomefeedercom.PerformClick()
                form.Addhomewirecom.PerformClick()
                ' The trailing empty string is there because each added command ends with a line
                ' break.
                Assert.Equal({"G1-SR1-WS000.1000000-WI000020.000-BD1-WD1-PA0-SP0300-FR1",
                              "G2-SR0-WS000.1000000-WI090.00-BD1-WD1-PA0-SP0300-FR0",
                              "G4-Pickup 000 pick1",
                              "M8-HF020.0000000-PA0-Home Feeder",
                              "M9-HW20.0000-PA0-Home Wire Guide", ""}, form.ScriptWindow.Lines)
                ' Feeder homing needs the limit switches.
                form.limitinstalled.Checked = False
                ' Pressing Button79 again after unchecking the limit switches is when the
                ' feeder-homing button is disabled.
                form.Button79.PerformClick()
                Assert.False(form.Addhomefeedercom.Enabled)
                ' A winding command wider than the Mini's 40 mm is refused.
                form.MotorConfig.Text = "Mini Coil Winder"
                form.morecommands.PerformClick()
                Dim before = form.ScriptWindow.Text
                form.ADwiresize2.Text = "0.5" : form.ADWinds2.Text = "100"
                ' 0.5 mm wire × 100 windings = 50 mm, which is over the 40 mm limit, so the
                ' command is refused and the window text is unchanged.
                form.ADButton7.PerformClick()
                Assert.Equal("Sorry max Bobbin Width is 40mm", Boxes.Last())
                Assert.Equal(before, form.ScriptWindow.Text)
            End Sub)
    End Sub

    <Fact>
    Sub AnalyseTurnsAStandardScriptIntoAnAbsoluteOne()
        Run(Sub()
                Dim form = Start()
                form.TabControl2.SelectedIndex = 1
                form.ScriptWindow.Text = "G1-SR0-WS000.1000000-WI000020.000-BD1-WD1-PA0-SP0300-FR0" & vbLf &
                                         "M8-HF000.0000000-PA0-Home Feeder" & vbLf &
                                         "G2-SR0-WS000.1000000-WI090.00-BD1-WD0-PA1-SP0300-FR0"
                ' Yes answers the message box the analysis raises.
                Answer(DialogResult.Yes)
                form.analyse.PerformClick()
                ' The first column is the running turn count: 20, then 20 + 90/360 = 20.25. The
                ' second is a signed distance, and WD0 gives Left and a negative value. PA1 adds
                ' the Pause row, and the M8 homing line adds no row.
                Assert.Equal({"20,2,300, Do 20 windings over a distance of 2mm to the Right,  at a pitch of 0.1mm",
                              "20.25,-0.1,300, Do 0.25 of a wind over a distance of 0.1mm to the Left,  at a pitch of 0.1mm",
                              "0,0,0, Pause", ""}, form.Sinmrichtextbox4.Lines)
                Dim report = Global.My.MyProject.Forms.analyseit
                Assert.True(report.Visible)
                Assert.Contains("Total Bobbin Turns after script has completed =20.25", report.RichTextBox1.Text)
                ' A script that winds a saved bobbin cannot be converted.
                form.ScriptWindow.Text = "G3-Bobbin 000 bob1"
                ' No answers the analysis question on this run.
                Answer(DialogResult.No)
                form.analyse.PerformClick()
                Assert.Equal(" Your Script contains Bobbins, which at the moment cannot be converted", Boxes.Last())
                ' The refused conversion leaves the absolute window empty.
                Assert.Equal("", form.Sinmrichtextbox4.Text)
                ' A line of the right length with a misplaced dash is reported with its line number.
                form.ScriptWindow.Text = "M4" & vbLf & "G1-SR0-WS000.1000000-WI000020.000-BD1-WD1-PA0-SP030-0FR0"
                form.analyse.PerformClick()
                Assert.True(form.RichTextBox5.Visible)
                Assert.Contains("Line number:2  SP format is incorrect", form.RichTextBox5.Text)
            End Sub)
    End Sub

    <Fact>
    Sub AbsoluteScriptLoadsSavesClearsAndEnumerates()
        Run(Sub()
                Dim form = Start()
                ' Tab index 2 holds the absolute script controls.
                form.TabControl2.SelectedIndex = 2
                Dim loaded = TempFile(".csv"), saved = TempFile(".csv")
                ' The file uses CR LF line ends, and two of its lines ("oops" and "end") are not
                ' valid commands.
                File.WriteAllText(loaded, "10,1,100,first" & vbCrLf & "oops" & vbCrLf & "20,2,100," & vbCrLf & "end" & vbCrLf)
                ' The invalid lines are taken out, not left blank, from a file with CR LF line ends.
                form.checkinvalidchrs.Checked = True
                ' Yes answers the message box the load raises.
                Answer(DialogResult.Yes)
                AnswerFile(loaded)
                form.SinmLoadCSVScript.PerformClick()
                Assert.Equal({"10,1,100,first", "20,2,100,"}, form.Sinmrichtextbox4.Lines)
                ' The line count is shown zero-padded to seven digits.
                Assert.Equal("0000002", form.Sinlinesloaded.Text)
                Assert.Equal(Path.GetFileName(loaded), form.Absoscriptloaded.Text)
                AnswerFile(saved)
                form.SinmSaveCSVScript.PerformClick()
                ' The save joins lines with LF and adds no trailing line break.
                Assert.Equal("10,1,100,first" & vbLf & "20,2,100,", File.ReadAllText(saved))
                form.SinmClearCSVWindow.PerformClick()
                Assert.Equal("", form.Sinmrichtextbox4.Text)
                Assert.Equal("0000000", form.Sinlinesloaded.Text)
                form.SinButton32.PerformClick()
                ' Enumerating an empty window is refused with a message.
                Assert.Equal("Please load script or add command first", Boxes.Last())
                ' The trailing line break adds no line, so the count is 2.
                form.Sinmrichtextbox4.Text = "5,1,100," & vbLf & "6,2,100," & vbLf
                form.SinButton32.PerformClick()
                Assert.Equal("0000002", form.Sinlinesloaded.Text)
                ' bigstorestring holds the enumerated lines indexed from 0.
                Assert.Equal("6,2,100,", CType(Field("bigstorestring"), Object())(1))
                File.Delete(loaded)
                File.Delete(saved)
            End Sub)
    End Sub
End Class
End Namespace
