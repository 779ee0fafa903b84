Imports Microsoft.Win32

Namespace RENLEVIK.Tests
''' <summary>
''' Each test starts from an empty settings key. It saves two presets through a save window, checks
''' what lands in the registry and in the list, loads one back and deletes one.
''' </summary>
Public Class PresetTests
    ''' <summary>Types name into the save window's box and presses its Save.</summary>
    Private Sub SaveAs(window As Form, name As String)
        ' Find searches every nested control and returns an array, so indexing (0) throws if the
        ' window has no such box.
        window.Controls.Find("TextBox1", True)(0).Text = name
        CType(window.Controls.Find("Button1", True)(0), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' Saves 55 in box as "name A"; then 6 under the same name, refused at the overwrite question,
    ''' and as "name B".
    ''' </summary>
    Private Sub SaveTwo(open As Button, window As Func(Of Form), box As TextBox, name As String)
        ' The value stored as "A". The refused overwrite later must leave it at 55.
        box.Text = "55"
        open.PerformClick()
        ' The box opens holding a prompt, and finding it proves the save window is up before a
        ' name is typed.
        Assert.StartsWith("Please Enter new name.", window().Controls.Find("TextBox1", True)(0).Text)
        SaveAs(window(), name & " A")
        box.Text = "6"
        ' This is queued before the click, so the message box watcher answers the overwrite
        ' question No. "A" then keeps 55 and the window stays open for another name.
        Answer(DialogResult.No)
        open.PerformClick()
        ' window() is called afresh at each use rather than held, so the form in use at that
        ' moment is the one found.
        SaveAs(window(), name & " A")
        ' Boxes.Last is the overwrite question just refused.
        Assert.Contains("already exists", Boxes.Last())
        SaveAs(window(), name & " B")
    End Sub

    ''' <summary>Deletes the chosen preset, at path, with the list's delete button; one stays.</summary>
    Private Sub DeleteOne(delete As Button, list As ComboBox, path As String, value As String)
        ' Yes is queued first so that the confirmation raised by the delete button is accepted.
        Answer(DialogResult.Yes)
        delete.PerformClick()
        ' Registry.GetValue gives Nothing both when the subkey is gone and when only the value is
        ' gone, so either way of deleting passes.
        Assert.Null(Registry.GetValue(Key & path, value, Nothing))
        ' Two presets were saved, so exactly one remains.
        Assert.Equal(1, list.Items.Count)
    End Sub

    <Fact>
    Sub BobbinSavedLoadedOverwrittenDeleted()
        Run(Sub()
                Dim form = Start()
                ' Nothing is saved yet: there is nothing to remove.
                form.Button11.PerformClick()
                ' The check is against the whole list, so it also fails if any other message box
                ' appeared.
                Assert.Equal({"There are no saved items to remove"}, Boxes)
                SaveTwo(form.Button9, Function() Global.My.MyProject.Forms.SaveBobbin, form.GBTotalWinds, "Coil")
                ' Bobbins are stored under "basic", and 55 survived the refused overwrite.
                Assert.Equal("55", CStr(Registry.GetValue(Key & "\basic\Coil A", "Winds", Nothing)))
                form.ComboBox1.SelectedIndex = form.ComboBox1.FindStringExact("Coil A")
                ' Selecting a preset in the list loads its value into the box.
                Assert.Equal("55", form.GBTotalWinds.Text)
                form.GBTotalWinds.Text = "9"
                form.Button9.PerformClick()
                ' This time Yes answers the overwrite question, so 9 replaces 55.
                Answer(DialogResult.Yes)
                SaveAs(Global.My.MyProject.Forms.SaveBobbin, "Coil A")
                Assert.Equal("9", CStr(Registry.GetValue(Key & "\basic\Coil A", "Winds", Nothing)))
                DeleteOne(form.Button11, form.ComboBox1, "\basic\Coil A", "Winds")
                ' 6 is Coil B's value, so the remaining preset is what the box shows after the
                ' delete.
                Assert.Equal("6", form.GBTotalWinds.Text)
            End Sub)
    End Sub

    <Fact>
    Sub PickupSavedLoadedDeleted()
        Run(Sub()
                Dim form = Start()
                ' Button32 switches the panel to pickup presets. Pressed twice later, it switches
                ' away and back again.
                form.Button32.PerformClick()
                ' Nothing is saved yet: there is nothing to remove.
                form.Button11.PerformClick()
                Assert.Equal({"There are no saved items to remove"}, Boxes)
                ' Resistance is saved with the preset, and it must come back after being cleared.
                form.Resistance.Text = "7.9"
                SaveTwo(form.Button9, Function() Global.My.MyProject.Forms.SavePickup, form.GBTotalWinds, "Pick")
                Assert.Equal("55", CStr(Registry.GetValue(Key & "\Guitar Pickups\Pick A", "Winds", Nothing)))
                ' The list shows the last saved (Mono's registry keeps key names in lower case), and
                ' loads its choice when the mode is switched back to pickups.
                Assert.Equal("pick b", form.ComboBox3.SelectedItem)
                ' Clearing it first means its return can only come from the saved preset.
                form.Resistance.Text = ""
                form.ComboBox3.SelectedIndex = form.ComboBox3.FindStringExact("Pick A")
                ' Two presses leave the mode on pickups again, which loads the preset chosen in
                ' the list.
                form.Button32.PerformClick()
                form.Button32.PerformClick()
                Assert.Equal({"55", "7.9", "pick a"}, {form.GBTotalWinds.Text, form.Resistance.Text, form.ptype.Text})
                ' The last choice is stored by its lower-case key name.
                Assert.Equal("pick a", Registry.GetValue(Key & "\Guitar Pickups", "LastSelected", Nothing))
                DeleteOne(form.Button11, form.ComboBox3, "\Guitar Pickups\Pick A", "Winds")
                ' A factory pickup loads with its resistance and homing offset.
                form.Button33.PerformClick()
                form.ComboBox3.SelectedItem = "1954 strat"
                ' The factory values are compared as the strings the boxes show.
                Assert.Equal({"0.0635", "7956", "5.76K", "10"}, {form.Bwire.Text, form.GBTotalWinds.Text, form.Resistance.Text, form.OffsetMM.Text})
            End Sub)
    End Sub

    <Fact>
    Sub ScriptSettingsSavedLoadedDeleted()
        Run(Sub()
                Dim form = Start()
                ' Tab index 1 holds the script-settings controls used below.
                form.TabControl2.SelectedIndex = 1
                SaveTwo(form.ADButton9, Function() Global.My.MyProject.Forms.SaveAD, form.ADWinds2, "Set")
                ' These presets store each value under the control's own name, here ADWinds2, not
                ' under Winds.
                Assert.Equal("55", CStr(Registry.GetValue(Key & "\StandardScriptSettings\Set A", "ADWinds2", Nothing)))
                form.ADComboBox1.SelectedIndex = form.ADComboBox1.FindStringExact("Set A")
                Assert.Equal("55", form.ADWinds2.Text)
                DeleteOne(form.ADButton11, form.ADComboBox1, "\StandardScriptSettings\Set A", "ADWinds2")
            End Sub)
    End Sub
    <Fact>
    Sub EachMachineModelSetsItsMotors()
        Run(Sub()
                Dim form = Start()
                ' Tab index 4 holds Button26 and the machine settings checked below.
                form.TabControl2.SelectedIndex = 4
                ' Button, stored model, motor configuration, bobbin and feeder steps/rev, mm per step.
                For Each model In {({form.ChooseMini, "Mini", "Mini Coil Winder", "800", "80", "0.0125"}),
                                   ({form.MiniMK6Select, "Mini2", "Mini Coil Winder MK6", "1600", "1600", "0.0025"}),
                                   ({form.Choose200mmMK4, "200mmMK4", "200mm Coil Winder", "1600", "1600", "0.0025"}),
                                   ({form.Choose200mmMK5, "200mmMK5", "200mm Coil Winder MK5/MK6", "1000", "12800", "0.0003125"}),
                                   ({form.Choose200mmMK6, "200mmMK5", "200mm Coil Winder MK5/MK6", "1000", "12800", "0.0003125"}),
                                   ({form.ChooseQUAD, "Quad", "Quad Winder MK1", "1000", "10000", "0.0005"}),
                                   ({form.ChooseQuadmk2, "Quad2", "Quad Winder MK2", "1000", "10000", "0.0005"}),
                                   ({form.ChooseCustom, "Custom", "Custom", "1000", "12800", "0.00078125"})}
                    ' Button26 reopens the chooser on each pass. The MK6 row expects the stored
                    ' model "200mmMK5" and the same motors as the MK5.
                    form.Button26.PerformClick()
                    Assert.True(form.ChooseMachine.Visible)
                    CType(model(0), Button).PerformClick()
                    Assert.False(form.ChooseMachine.Visible)
                    Assert.Equal(model(1), Registry.GetValue(Key, "MachineModel", Nothing))
                    Assert.Equal({model(2), model(3), model(4), model(5)}, {form.MotorConfig.Text, form.stepsrev.Text, form.FeederStepsPerRev.Text, form.stepmm.Text})
                    ' Motorconfig is saved too, as the text the box shows.
                    Assert.Equal(model(2), Registry.GetValue(Key, "Motorconfig", Nothing))
                Next
                ' A model stored with the chooser turned off is set up at the next start.
                form = Start(Sub()
                                 ' This runs after Start has deleted the key and before the form
                                 ' shows. MachineChoose 1 keeps the chooser hidden, so Start does
                                 ' not click MK6, and "Mini Coil Winder" can only come from the
                                 ' stored model.
                                 Registry.SetValue(Key, "MachineModel", "Mini")
                                 Registry.SetValue(Key, "MachineChoose", 1)
                             End Sub)
                Assert.False(form.ChooseMachine.Visible)
                Assert.Equal("Mini Coil Winder", form.MotorConfig.Text)
            End Sub)
    End Sub
End Class
End Namespace
