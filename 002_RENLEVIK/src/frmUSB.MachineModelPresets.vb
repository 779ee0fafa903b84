' Loads machine settings into the USB settings form, either from values saved in the current
' user's registry or from fixed presets for several machine models. Each preset routine overwrites
' the same set of form controls: step counts, ballscrew pitch, direction and safety checkboxes,
' aux input mappings and the third-axis controls. Each routine also writes the chosen model label
' back to the registry under "Motorconfig". Each one ends by recomputing the derived speed boxes
' from the form's current text, so any control those products read must already hold its final
' value before the routine runs.
Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Restores a user-defined configuration from the registry, using a built-in default for each
    ''' value that is missing. It is the only routine here that reads saved values rather than fixed
    ''' ones, and the only one that also recomputes HOMEspeedRPMFREQ.
    ''' </summary>
    Private Sub customdetected()

        Dim Datafromkey As Object

        Datafromkey = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "InvertEnableLine", Nothing)

        ' Datafromkey is an Object, so this comparison is late-bound. A missing value (Nothing)
        ' compares as 0, which leaves the checkbox unchecked and gives it the group box's colours
        ' instead of the yellow highlight.
        If Datafromkey = 1 Then
            InvertEnableLine.Checked = True
            InvertEnableLine.BackColor = Color.Yellow
            InvertEnableLine.ForeColor = Color.Black
        Else
            InvertEnableLine.Checked = False
            InvertEnableLine.BackColor = ADGroupBox13.BackColor
            InvertEnableLine.ForeColor = ADGroupBox13.ForeColor
        End If


        ' The label is saved straight away, so the registry records a custom configuration even if
        ' a later read in this routine throws.
        MotorConfig.Text = "Custom"
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "Motorconfig", MotorConfig.Text)


        Datafromkey = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "Disablebuttons", Nothing)
        ' When Disablebuttons is 1 the aux mapping boxes keep whatever they already show.
        ' Otherwise each saved index is applied. A missing value becomes CInt(Nothing) = 0, which
        ' selects the first entry, and an index outside the list's range makes SelectedIndex
        ' throw.
        If Datafromkey = 1 Then
        Else
            Datafromkey = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "startauxmapping", Nothing)
            StartAuxMap.SelectedIndex = CInt(Datafromkey)

            Datafromkey = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "stopauxmapping", Nothing)
            StopAuxMap.SelectedIndex = CInt(Datafromkey)

            Datafromkey = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "pauseauxmapping", Nothing)
            PauseAuxMap.SelectedIndex = CInt(Datafromkey)

            Datafromkey = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "homeauxmapping", Nothing)
            HomeAuxMap.SelectedIndex = CInt(Datafromkey)

        End If


        ' The limit switch and the "es" option both count as installed when their key is absent.
        ' Only an explicit value other than 1 unchecks them.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "limitsinstalled", Nothing) Is Nothing Then
            limitinstalled.Checked = True
        Else
            Datafromkey = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "limitsinstalled", Nothing)

            If Datafromkey = 1 Then
                limitinstalled.Checked = True
            Else
                limitinstalled.Checked = False
            End If
        End If

        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "esinstalled", Nothing) Is Nothing Then
            esinstalled.Checked = True
        Else
            Datafromkey = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "esinstalled", Nothing)

            If Datafromkey = 1 Then
                esinstalled.Checked = True
            Else
                esinstalled.Checked = False
            End If
        End If

        ' The safety hood, unlike the limit switch and "es" options above, counts as not installed
        ' when its key is missing.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "SafetyHoodinstalled", Nothing) Is Nothing Then
            SafetyhoodINSTALLED.Checked = False
        Else
            Datafromkey = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "SafetyHoodinstalled", Nothing)

            If Datafromkey = 1 Then
                SafetyhoodINSTALLED.Checked = True
            Else
                SafetyhoodINSTALLED.Checked = False
            End If
        End If

        ' The wire motor pulses per mm is not read from the registry in this routine and is always
        ' reset to 200.
        WireMotorPPmm.Text = "200"


        ' Both direction-reversal flags default to off when their key is absent, so a fresh
        ' install runs both motors in their normal direction.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "Reversebobbin", Nothing) Is Nothing Then
            Reversebobbin.Checked = False
        Else
            Datafromkey = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "Reversebobbin", Nothing)

            If Datafromkey = 1 Then
                Reversebobbin.Checked = True
            Else
                Reversebobbin.Checked = False
            End If
        End If

        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "Reversefeeder", Nothing) Is Nothing Then
            ReverseFeeder.Checked = False
        Else
            Datafromkey = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "Reversefeeder", Nothing)

            If Datafromkey = 1 Then
                ReverseFeeder.Checked = True
            Else
                ReverseFeeder.Checked = False
            End If
        End If

        ' CStr(Nothing) gives an empty string, so the box is briefly blank when the key is
        ' missing. The check that follows then replaces it with the default of 2000.
        Datafromkey = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "WIREGUIDEspeed", Nothing)
        WIREGUIDEspeed.Text = CStr(Datafromkey)
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "WIREGUIDEspeed", Nothing) Is Nothing Then
            WIREGUIDEspeed.Text = "2000"
        End If

        ' The same read-then-default pattern is used for the bobbin steps per rev (default 1000),
        ' the feeder steps per rev (default 12800) and the ballscrew pitch (default 10).
        Datafromkey = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "SPBR", Nothing)
        stepsrev.Text = CStr(Datafromkey)
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "SPBR", Nothing) Is Nothing Then
            stepsrev.Text = "1000"
        End If

        Datafromkey = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "SPFR3", Nothing)
        FeederStepsPerRev.Text = CStr(Datafromkey)
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "SPFR3", Nothing) Is Nothing Then
            FeederStepsPerRev.Text = "12800"
        End If


        Datafromkey = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "BSP", Nothing)
        ballscrewpitch.Text = CStr(Datafromkey)
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "BSP", Nothing) Is Nothing Then
            ballscrewpitch.Text = "10"
        End If

        ' The AxisTHREE flag does more than set the checkbox. It enables or disables every
        ' third-axis control as a group, and both sides of the test touch the same twelve controls
        ' so none is left out of step. A missing key leaves the checkbox cleared but does not
        ' change the Enabled state of the other controls.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "AxisTHREE", Nothing) Is Nothing Then
            AxisTHREE.Checked = False
        Else
            Datafromkey = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "AxisTHREE", Nothing)

            If Datafromkey = 1 Then
                AxisTHREE.Checked = True
                HomeAxisthree.Enabled = True
                Button22.Enabled = True
                Button23.Enabled = True
                AxisThreeTRAVEL.Enabled = True
                AxisThreeOFFSET.Enabled = True
                Button73.Enabled = True
                Button74.Enabled = True
                ADAxisThreeTRAVEL.Enabled = True
                ADAxisThreeOFFSET.Enabled = True
                ADHomeAxisthree.Enabled = True
                thirdaxisadd.Enabled = True
            Else
                AxisTHREE.Checked = False
                HomeAxisthree.Enabled = False
                Button22.Enabled = False
                Button23.Enabled = False
                AxisThreeTRAVEL.Enabled = False
                AxisThreeOFFSET.Enabled = False
                Button73.Enabled = False
                Button74.Enabled = False
                ADAxisThreeTRAVEL.Enabled = False
                ADAxisThreeOFFSET.Enabled = False
                ADHomeAxisthree.Enabled = False
                thirdaxisadd.Enabled = False
            End If
        End If

        ' Val reads the leading number from each text and yields 0 for blank text, so an empty box
        ' gives "0" rather than an error. For example, RPMtoFREQ "60" times FEEDERspeedmultiplier
        ' "2" gives Jogs "120".
        Jogs.Text = CStr(Val(RPMtoFREQ.Text) * Val(FEEDERspeedmultiplier.Text))

        'Speed (revs/min) (bobbin)
        BobbinJogFreq.Text = CStr(Val(BobJogSpeed.Text) * Val(speedmultiplier.Text))

        ' The homing seek speed and the homing RPM are scaled by the feeder multiplier, not by the
        ' bobbin multiplier used for the bobbin jog frequency.
        SeekFspeed.Text = CStr(Val(HomeAspeed.Text) * Val(FEEDERspeedmultiplier.Text))

        ' Only the custom path refreshes HOMEspeedRPMFREQ. The fixed presets below leave it at
        ' whatever value it held before.
        HOMEspeedRPMFREQ.Text = CStr(Val(HOMEspeedRPM.Text) * Val(FEEDERspeedmultiplier.Text))

    End Sub

    ''' <summary>
    ''' Fixed preset for one model label. It sets a two-axis layout with 1600 steps per rev on both
    ''' bobbin and feeder and a ballscrew pitch of 4. Reversebobbin and WireMotorPPmm are not
    ''' touched, so they keep their previous values.
    ''' </summary>
    Private Sub mmdetected()

        InvertEnableLine.Checked = False
        InvertEnableLine.BackColor = ADGroupBox13.BackColor
        InvertEnableLine.ForeColor = ADGroupBox13.ForeColor

        stepsrev.Text = "1600"
        FeederStepsPerRev.Text = "1600"
        MotorConfig.Text = "200mm Coil Winder"

        ballscrewpitch.Text = "4"


        ReverseFeeder.Checked = False
        SafetyhoodINSTALLED.Checked = False

        ' Index 0 is selected on all four aux mappings, and the boxes stay enabled so the user can
        ' still change them.
        StartAuxMap.SelectedIndex = 0
        StartAuxMap.Enabled = True

        StopAuxMap.SelectedIndex = 0
        StopAuxMap.Enabled = True

        PauseAuxMap.SelectedIndex = 0
        PauseAuxMap.Enabled = True

        HomeAuxMap.SelectedIndex = 0
        HomeAuxMap.Enabled = True

        ' The third axis is switched off, and every control tied to it is disabled, including the
        ' wire guide move option, which is also unchecked.
        AxisTHREE.Checked = False
        HomeAxisthree.Enabled = False
        Button22.Enabled = False
        Button23.Enabled = False
        AxisThreeTRAVEL.Enabled = False
        AxisThreeOFFSET.Enabled = False
        Button73.Enabled = False
        Button74.Enabled = False
        ADAxisThreeTRAVEL.Enabled = False
        ADAxisThreeOFFSET.Enabled = False
        ADHomeAxisthree.Enabled = False
        thirdaxisadd.Enabled = False

        CheckMoveWireGuide.Enabled = False
        CheckMoveWireGuide.Checked = False

        ' The label is saved before the kit branch, so Motorconfig is updated whichever way that
        ' branch goes.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "Motorconfig", MotorConfig.Text)


        ' The ESkitinstalled checkbox, which this preset does not set itself, decides the limit,
        ' "es" and homing controls together. Its state is also stored as 1 or 0 under "200ESkit".
        If ESkitinstalled.Checked = True Then
            limitinstalled.Checked = True
            esinstalled.Checked = True
            homeit.Enabled = True
            OffsetMM.Enabled = True
            ADhomeit.Enabled = True
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "200ESkit", 1)
        Else
            limitinstalled.Checked = False
            esinstalled.Checked = False
            homeit.Enabled = False
            OffsetMM.Enabled = False
            ADhomeit.Enabled = False
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "200ESkit", 0)

        End If

        Jogs.Text = CStr(Val(RPMtoFREQ.Text) * Val(FEEDERspeedmultiplier.Text))

        'Speed (revs/min) (bobbin)
        BobbinJogFreq.Text = CStr(Val(BobJogSpeed.Text) * Val(speedmultiplier.Text))

        SeekFspeed.Text = CStr(Val(HomeAspeed.Text) * Val(FEEDERspeedmultiplier.Text))

    End Sub

    ''' <summary>
    ''' Fixed preset for the three-axis variant. It uses 1000 bobbin and 12800 feeder steps per rev,
    ''' 80 wire pulses per mm and a pitch of 4, and forces all safety and homing options on.
    ''' </summary>
    Private Sub mmdetectedMK5()

        InvertEnableLine.Checked = False
        InvertEnableLine.BackColor = ADGroupBox13.BackColor
        InvertEnableLine.ForeColor = ADGroupBox13.ForeColor

        stepsrev.Text = "1000"
        FeederStepsPerRev.Text = "12800"
        WireMotorPPmm.Text = "80"
        MotorConfig.Text = "200mm Coil Winder MK5/MK6"

        ballscrewpitch.Text = "4"

        ReverseFeeder.Checked = False
        SafetyhoodINSTALLED.Checked = True
        limitinstalled.Checked = True
        SafetyhoodINSTALLED.Checked = True
        esinstalled.Checked = True
        homeit.Enabled = True
        OffsetMM.Enabled = True
        ADhomeit.Enabled = True
        SinBEThome.Enabled = True

        ' The aux inputs are pinned to indices 1, 3, 4 and 5 and locked, so the user cannot remap
        ' them while this preset is active. Each list must hold at least six entries, or setting
        ' SelectedIndex throws.
        StartAuxMap.SelectedIndex = 1
        StartAuxMap.Enabled = False

        StopAuxMap.SelectedIndex = 3
        StopAuxMap.Enabled = False

        PauseAuxMap.SelectedIndex = 4
        PauseAuxMap.Enabled = False

        HomeAuxMap.SelectedIndex = 5
        HomeAuxMap.Enabled = False

        ' This is the only fixed preset that turns the third axis on. It enables the full set of
        ' third-axis controls and the wire guide move option, but leaves the wire guide checkbox
        ' state unchanged.
        AxisTHREE.Checked = True
        HomeAxisthree.Enabled = True
        Button22.Enabled = True
        Button23.Enabled = True
        AxisThreeTRAVEL.Enabled = True
        AxisThreeOFFSET.Enabled = True
        CheckMoveWireGuide.Enabled = True

        Button73.Enabled = True
        Button74.Enabled = True
        ADAxisThreeTRAVEL.Enabled = True
        ADAxisThreeOFFSET.Enabled = True
        ADHomeAxisthree.Enabled = True
        thirdaxisadd.Enabled = True



        ' Reversebobbin and the aux "Disablebuttons" registry flag are not touched here. Only the
        ' model label is written to the registry.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "Motorconfig", MotorConfig.Text)


        ' The derived speeds are computed from whatever multipliers and base speeds the form
        ' already shows, because this preset does not set those controls.
        Jogs.Text = CStr(Val(RPMtoFREQ.Text) * Val(FEEDERspeedmultiplier.Text))

        'Speed (revs/min) (bobbin)
        BobbinJogFreq.Text = CStr(Val(BobJogSpeed.Text) * Val(speedmultiplier.Text))

        SeekFspeed.Text = CStr(Val(HomeAspeed.Text) * Val(FEEDERspeedmultiplier.Text))

    End Sub

    ''' <summary>
    ''' Fixed preset for the first quad model. It uses 1000 bobbin and 10000 feeder steps per rev
    ''' and a pitch of 5, with the safety and homing options on and both motor directions set to
    ''' normal.
    ''' </summary>
    Private Sub QuadDetect()

        InvertEnableLine.Checked = False
        InvertEnableLine.BackColor = ADGroupBox13.BackColor
        InvertEnableLine.ForeColor = ADGroupBox13.ForeColor

        stepsrev.Text = "1000"
        FeederStepsPerRev.Text = "10000"
        MotorConfig.Text = "Quad Winder MK1"
        ballscrewpitch.Text = "5"

        ReverseFeeder.Checked = False
        SafetyhoodINSTALLED.Checked = True
        limitinstalled.Checked = True
        SafetyhoodINSTALLED.Checked = True
        esinstalled.Checked = True
        homeit.Enabled = True
        OffsetMM.Enabled = True
        ADhomeit.Enabled = True
        SinBEThome.Enabled = True

        Reversebobbin.Checked = False
        ReverseFeeder.Checked = False
        ' The third axis and the wire guide option are turned off, and every third-axis control is
        ' disabled, matching the two-axis layout.
        AxisTHREE.Checked = False
        HomeAxisthree.Enabled = False
        CheckMoveWireGuide.Enabled = False
        CheckMoveWireGuide.Checked = False

        Button22.Enabled = False
        Button23.Enabled = False
        AxisThreeTRAVEL.Enabled = False
        AxisThreeOFFSET.Enabled = False
        Button73.Enabled = False
        Button74.Enabled = False
        ADAxisThreeTRAVEL.Enabled = False
        ADAxisThreeOFFSET.Enabled = False
        ADHomeAxisthree.Enabled = False
        thirdaxisadd.Enabled = False

        ' Unlike the three-axis preset, this one saves the label before setting the aux mappings.
        ' If setting an index throws, the registry already holds the new label.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "Motorconfig", MotorConfig.Text)

        ' The aux mapping is pinned and locked with the same 1, 3, 4, 5 indices as the three-axis
        ' preset.
        StartAuxMap.SelectedIndex = 1
        StartAuxMap.Enabled = False

        StopAuxMap.SelectedIndex = 3
        StopAuxMap.Enabled = False

        PauseAuxMap.SelectedIndex = 4
        PauseAuxMap.Enabled = False

        HomeAuxMap.SelectedIndex = 5
        HomeAuxMap.Enabled = False


        ' The derived speeds are recalculated last, from the form's existing base speed and
        ' multiplier texts.
        Jogs.Text = CStr(Val(RPMtoFREQ.Text) * Val(FEEDERspeedmultiplier.Text))

        'Speed (revs/min) (bobbin)
        BobbinJogFreq.Text = CStr(Val(BobJogSpeed.Text) * Val(speedmultiplier.Text))

        SeekFspeed.Text = CStr(Val(HomeAspeed.Text) * Val(FEEDERspeedmultiplier.Text))

    End Sub

    ''' <summary>
    ''' Fixed preset for the second quad model. Every control gets the same value as in QuadDetect,
    ''' and only the saved model label differs, so a change to one of these two routines usually
    ''' needs the same change in the other.
    ''' </summary>
    Private Sub QuadDetect2()

        InvertEnableLine.Checked = False
        InvertEnableLine.BackColor = ADGroupBox13.BackColor
        InvertEnableLine.ForeColor = ADGroupBox13.ForeColor

        stepsrev.Text = "1000"
        FeederStepsPerRev.Text = "10000"
        MotorConfig.Text = "Quad Winder MK2"
        ballscrewpitch.Text = "5"


        ReverseFeeder.Checked = False
        SafetyhoodINSTALLED.Checked = True
        limitinstalled.Checked = True
        SafetyhoodINSTALLED.Checked = True
        esinstalled.Checked = True
        homeit.Enabled = True
        OffsetMM.Enabled = True
        ADhomeit.Enabled = True
        SinBEThome.Enabled = True

        Reversebobbin.Checked = False
        ReverseFeeder.Checked = False
        AxisTHREE.Checked = False
        HomeAxisthree.Enabled = False
        CheckMoveWireGuide.Enabled = False
        CheckMoveWireGuide.Checked = False

        Button22.Enabled = False
        Button23.Enabled = False
        AxisThreeTRAVEL.Enabled = False
        AxisThreeOFFSET.Enabled = False
        Button73.Enabled = False
        Button74.Enabled = False
        ADAxisThreeTRAVEL.Enabled = False
        ADAxisThreeOFFSET.Enabled = False
        ADHomeAxisthree.Enabled = False
        thirdaxisadd.Enabled = False

        ' The label is written before the aux mapping is locked, in the same order as QuadDetect.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "Motorconfig", MotorConfig.Text)

        StartAuxMap.SelectedIndex = 1
        StartAuxMap.Enabled = False

        StopAuxMap.SelectedIndex = 3
        StopAuxMap.Enabled = False

        PauseAuxMap.SelectedIndex = 4
        PauseAuxMap.Enabled = False

        HomeAuxMap.SelectedIndex = 5
        HomeAuxMap.Enabled = False


        ' The same derived-speed recalculation ends every preset. HOMEspeedRPMFREQ is again left
        ' unchanged.
        Jogs.Text = CStr(Val(RPMtoFREQ.Text) * Val(FEEDERspeedmultiplier.Text))

        'Speed (revs/min) (bobbin)
        BobbinJogFreq.Text = CStr(Val(BobJogSpeed.Text) * Val(speedmultiplier.Text))

        SeekFspeed.Text = CStr(Val(HomeAspeed.Text) * Val(FEEDERspeedmultiplier.Text))

    End Sub


    ''' <summary>
    ''' Opens the product web page through Process.Start when the link label is clicked.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start("http://www.coilwinder.example")
    End Sub

    ''' <summary>
    ''' The picture box opens the same page as the link label, giving the user a second way to reach
    ''' it.
    ''' </summary>
    Private Sub PictureBox8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        System.Diagnostics.Process.Start("http://www.coilwinder.example")
    End Sub

End Class
End Namespace
