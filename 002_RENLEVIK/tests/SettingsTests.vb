Imports System.Drawing
Imports Microsoft.Win32

Namespace RENLEVIK.Tests
''' <summary>
''' The tests check that colours and machine settings survive a restart, and they exercise the
''' tension and turns-per-layer calculators.
''' </summary>
Public Class SettingsTests
    ''' <summary>Starts the program again on the settings the last run left.</summary>
    Private Function Restart() As frmUSB
        ' kept collects one replay action per registry value found.
        Dim kept As New List(Of Action)()
        ' keep is declared as Nothing first so that the lambda can call itself for each subkey.
        Dim keep As Action(Of RegistryKey) = Nothing
        keep = Sub(k)
                   For Each name In k.GetValueNames()
                       ' k.Name is the full path starting with HKEY_CURRENT_USER, which
                       ' Registry.SetValue accepts. The kind keeps numbers and strings stored as
                       ' they were.
                       Dim path = k.Name, value = k.GetValue(name), kind = k.GetValueKind(name)
                       kept.Add(Sub() Registry.SetValue(path, name, value, kind))
                   Next
                   For Each subName In k.GetSubKeyNames()
                       Using subKey = k.OpenSubKey(subName)
                           keep(subKey)
                       End Using
                   Next
               End Sub
        ' Start deletes the whole tree before its settings action runs, so the values are copied
        ' out here and replayed inside that action. The key must exist from the previous run.
        Using root = Registry.CurrentUser.OpenSubKey("Software\CyvaLor")
            keep(root)
        End Using
        ' The replay runs after the delete and before the form shows, so the form loads the copied
        ' settings.
        Return Start(Sub() kept.ForEach(Sub(a) a()))
    End Function

    ''' <summary>Presses button and answers the colour dialog it opens with colour and OK.</summary>
    Private Sub PickColour(button As Button, colour As Color)
        ' This is scheduled before the click because the colour dialog is modal. The step runs
        ' from a timer inside its loop.
        Later(50, Sub()
                      Dim dialog = Application.OpenForms.Cast(Of Form)().First(Function(f) f.Text = "Color" AndAlso f.Visible)
                      ' The colour is set on the ColorDialog reached through the form's private
                      ' owner field.
                      CType(dialog.GetType().GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog), ColorDialog).Color = colour
                      dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                  End Sub)
        button.PerformClick()
    End Sub

    <Fact>
    Sub ColoursComeBackAtNextStartAndReset()
        Run(Sub()
                ' Colours are compared by ToArgb because Color equality also compares names, so a
                ' named colour would differ from the same ARGB read back.
                Dim shown = Function(f As frmUSB) {f.GroupBox3.BackColor.ToArgb(), f.GroupBox3.ForeColor.ToArgb(), f.TabPage1.BackColor.ToArgb()}
                Dim form = Start()
                form.TabControl2.SelectedIndex = 4
                PickColour(form.Button30, Color.LightBlue)
                PickColour(form.Button29, Color.DarkRed)
                PickColour(form.Button31, Color.Gray)
                Dim picked = {Color.LightBlue.ToArgb(), Color.DarkRed.ToArgb(), Color.Gray.ToArgb()}
                Assert.Equal(picked, shown(form))
                Assert.Equal(picked, shown(Restart()))
                ' The Restart call closed the earlier form, so Main() is read again for the new
                ' one.
                form = Main()
                form.TabControl2.SelectedIndex = 4
                form.Button3.PerformClick()
                ' After Button3 and a restart, the three colours are white, black and black.
                Assert.Equal({Color.White.ToArgb(), Color.Black.ToArgb(), Color.Black.ToArgb()}, shown(Restart()))
            End Sub)
    End Sub

    <Fact>
    Sub SettingsSavedComeBackAtNextStart()
        Run(Sub()
                Dim form = Start()
                form.TabControl2.SelectedIndex = 4
                form.Button26.PerformClick()
                ' The chooser option is checked before Custom is picked, so it is saved with the
                ' other values.
                form.ChooseMachineShow.Checked = True
                form.ChooseCustom.PerformClick()
                form.stepsrev.Text = "2000"
                form.FeederStepsPerRev.Text = "6400"
                form.ballscrewpitch.Text = "2"
                form.keepalive.Checked = True
                form.enabletimeout.Checked = True
                form.CheckPauseCommand.Checked = False
                form.CDtimeout.Text = "45"
                form.ComboBox2.SelectedIndex = 2
                form.Button27.PerformClick()
                Assert.Contains("Settings Saved", Boxes.Last())
                form = Restart()
                ' The step size is derived from the pitch and the feeder steps: 2 mm / 6400 =
                ' 0.0003125.
                Assert.Equal({"2000", "6400", "2", "0.0003125", "45"}, {form.stepsrev.Text, form.FeederStepsPerRev.Text, form.ballscrewpitch.Text, form.stepmm.Text, form.CDtimeout.Text})
                Assert.Equal({True, True, False}, {form.keepalive.Checked, form.enabletimeout.Checked, form.CheckPauseCommand.Checked})
                ' After the restart TabControl2 is on index 1, not on the settings tab left open,
                ' and ComboBox2 keeps index 2.
                Assert.Equal({1, 2}, {form.TabControl2.SelectedIndex, form.ComboBox2.SelectedIndex})
            End Sub)
    End Sub
    <Fact>
    Sub TensionFromWireDiameter()
        Run(Sub()
                Dim form = Start()
                form.TabControl1.SelectedTab = form.TabPage8
                form.tensionwirediam.Text = "0.2"
                form.dotencalc.PerformClick()
                ' The same tension is given in four units, rounded to two places: 272.87 g is 0.27
                ' kg, 9.63 oz and 0.6 lb.
                Assert.Equal({"272.87", "0.27", "9.63", "0.6"}, {form.tengramresult.Text, form.tenkgresult.Text, form.tenounceresult.Text, form.tenlbsresult.Text})
            End Sub)
    End Sub

    <Fact>
    Sub TplCalculatedAndPopulatedIntoMain()
        Run(Sub()
                Dim form = Start()
                form.TabControl1.SelectedTab = form.TabPage9
                ' The calculator tab copies the main step size when it opens.
                Assert.Equal(form.stepmm.Text, form.TPLfeederCALC.Text)
                ' 20.05 mm at 100 turns per layer wants 0.2005 mm wire: 641.6 feeder steps, made 642.
                form.RequiredBobbinWidthCALC.Text = "20.05"
                form.RequiredTPLCALC.Text = "100"
                form.TPITotalLayersCalc.Text = "10"
                form.Button67.PerformClick()
                ' With 0.0003125 mm per step, 642 steps × 0.0003125 = 0.200625 mm. That times 100
                ' turns is a 20.0625 mm width, and 100 turns × 10 layers gives 1000 windings.
                Assert.Equal({"0.200625", "20.0625", "1000"}, {form.TPLWireSizeResult.Text, form.TPLBobbinWidthResult.Text, form.TPLWindingsRESULTS.Text})
                form.Button68.PerformClick()
                ' Button68 copies the results into the main panel without raising any message box.
                Assert.Equal({"20.0625", "0.200625", "1000"}, {form.GBBobbinHeight.Text, form.Bwire.Text, form.GBTotalWinds.Text})
                Assert.Empty(Boxes)
                ' A ball screw pitch of 0 leaves no feeder step to snap the wire size to.
                form.ballscrewpitch.Text = "0"
                form.TabControl1.SelectedTab = form.TabPage8
                ' Leaving the tab and coming back makes it read the zero pitch.
                form.TabControl1.SelectedTab = form.TabPage9
                form.Button67.PerformClick()
                Assert.Equal("Sorry you cannot have the feeder set to zero, please change your settings.", Boxes.Single())
            End Sub)
    End Sub
End Class
End Namespace
