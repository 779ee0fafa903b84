Imports Microsoft.Win32

Namespace RENLEVIK.Tests
Public Class KeyTests
    ' Presses key in box itself, after the form has seen it.
    Private Sub PressIn(box As Control, key As Keys)
        ' Press runs first so the form's own key handling sees the key before the box does.
        Press(key)
        ' OnKeyDown is protected, so it is reached through reflection; calling it on the box
        ' raises the box's own KeyDown, as a real key press in that box would.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, New Object() {New KeyEventArgs(key)})
    End Sub

    <Fact>
    Sub ReturnEndsAnEditWhichRecalculates()
        Run(Sub()
                Dim form = Start()
                ' The edit and the Return are scheduled before Click because the assertions that
                ' follow Click expect them already done, after the click has made the box
                ' editable.
                Later(100, Sub()
                               form.GBBobbinHeight.Text = "30"
                               Press(Keys.Return)
                           End Sub)
                Click(form.GBBobbinHeight)
                Assert.True(form.GBBobbinHeight.ReadOnly)
                Assert.Equal("30", form.GBBobbinHeight.Text)
                ' The winds per layer are the 30 mm height divided by the calculated wire size and
                ' rounded by CInt; a 0.5 mm wire, for instance, gives 60.
                Assert.Equal(CInt(30 / Val(form.calculatedwiresize.Text)).ToString(), form.windsperlayerori.Text)
                Assert.True(form.Button21.Enabled)
                Assert.False(form.editing.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub MappedKeysStartAndStopAWind()
        Run(Sub()
                Dim form = Start()
                form.TabControl2.SelectedTab = form.TabPage3
                ' The list index is the key code itself, so choosing Keys.F5 as an index selects
                ' F5, and the same number is stored in the registry.
                form.StartKeyMap.SelectedIndex = Keys.F5
                form.StopKeyMap.SelectedIndex = Keys.F6
                Assert.Equal(CInt(Keys.F5), Registry.GetValue(Key, "startkeymapping", Nothing))
                Assert.Equal(CInt(Keys.F6), Registry.GetValue(Key, "stopkeymapping", Nothing))
                form.TabControl2.SelectedTab = form.TabPage1
                form.GBTotalWinds.Text = "40"
                Dim from = HIDDLLInterface.Written.Count
                ' A wind packet carries the total steps as a little-endian Int32 in bytes 6 to 9
                ' (40 turns times the steps per revolution), with bit 7 of byte 1 clear; a set bit
                ' marks a stop.
                Dim wind = Function(p As Byte()) BitConverter.ToInt32(p, 6) = 40 * Val(form.stepsrev.Text) And (p(1) And 128) = 0
                ' F6 is pressed only once a wind packet has been written, so the stop always comes
                ' after the start.
                Once(Function() HIDDLLInterface.Written.Skip(from).Any(wind), Sub() Press(Keys.F6))
                ' The checks after this line expect both the wind and its stop to have been sent
                ' by the time Press returns.
                Press(Keys.F5)
                ' The wind's move (all 40 turns), then the stop.
                Dim got = HIDDLLInterface.Written.Skip(from).ToList()
                Assert.Contains(got, wind)
                ' The last packet written must have bit 7 of byte 1 set, which is the stop.
                Assert.Equal(128, got.Last()(1) And 128)
                Assert.True(form.Button21.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub KeyPressedAfterAPictureLandsInItsList()
        Run(Sub()
                Dim form = Start()
                form.TabControl2.SelectedTab = form.TabPage3
                Click(form.leftpic)
                Assert.True(form.presskeytoset.Visible)
                Press(Keys.A)
                Assert.Equal(CInt(Keys.A), form.LeftKeyMap.SelectedIndex)
                Assert.Equal(CInt(Keys.A), Registry.GetValue(Key, "leftkeymapping", Nothing))
                Assert.False(form.presskeytoset.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub DisabledMappingsStoreAndIgnoreKeys()
        Run(Sub()
                ' The action runs before the form loads, so the form reads F5 as its stored start
                ' key.
                Dim form = Start(Sub() Registry.SetValue(Key, "startkeymapping", CInt(Keys.F5)))
                Assert.Equal(CInt(Keys.F5), form.StartKeyMap.SelectedIndex)
                form.TabControl2.SelectedTab = form.TabPage3
                form.DISablekeymappings.PerformClick()
                ' Disabling writes 1 to Disablebuttons under \basic and resets the stored start
                ' mapping to 0.
                Assert.Equal(1, Registry.GetValue(Key & "\basic", "Disablebuttons", Nothing))
                Assert.Equal(0, Registry.GetValue(Key, "startkeymapping", Nothing))
                Assert.True(form.Enablekeymappings.Enabled)
                ' A key chosen again stays idle until mappings are enabled.
                form.StartKeyMap.SelectedIndex = Keys.F5
                form.TabControl2.SelectedTab = form.TabPage1
                Dim from = HIDDLLInterface.Written.Count
                Press(Keys.F5)
                ' The pause gives a wind time to begin; an unchanged packet count shows that F5
                ' did nothing.
                Wait(200)
                Assert.Equal(from, HIDDLLInterface.Written.Count)
                Assert.True(form.Button21.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub AbsoluteJogAmountsStoreOnEnter()
        Run(Sub()
                Dim form = Start()
                form.TabControl2.SelectedTab = form.TabPage6
                For Each box In {form.SinBETjogdgreebobbin, form.SinBETjogpitchfeeder}
                    Click(box)
                    Assert.False(box.ReadOnly)
                    Assert.True(form.SinLabel82.Visible)
                    box.Text = "2.5"
                    ' Enter goes to the box through PressIn, after the form has seen it, because
                    ' the box's own KeyDown stores the value.
                    PressIn(box, Keys.Enter)
                    Assert.True(box.ReadOnly)
                    Assert.False(form.SinLabel82.Visible)
                Next
                ' Each box stores its own value under \absolute, one as DegreePitch and the other
                ' as FeederPitch.
                Assert.Equal(2.5, Val(Registry.GetValue(Key & "\absolute", "DegreePitch", Nothing)))
                Assert.Equal(2.5, Val(Registry.GetValue(Key & "\absolute", "FeederPitch", Nothing)))
            End Sub)
    End Sub
End Class
End Namespace
