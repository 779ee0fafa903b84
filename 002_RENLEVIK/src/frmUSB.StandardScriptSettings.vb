' Loads, deletes and edits winding presets stored as subkeys of a StandardScriptSettings key under
' HKEY_CURRENT_USER, and drives the form's click-to-edit text boxes. Choosing an entry in
' ADComboBox1 copies that subkey's named values into the AD and AS text boxes and radio-button
' pairs, then records the choice as LastSelected. The delete button removes the chosen subkey and
' rebuilds the list through enreg2. Each click-to-edit handler unlocks its box, sets the shared
' editinginrpogress flag to 1 and pumps messages until another handler sets it back to 0. Some
' handlers then write the value to the registry or recompute the winding figures through
' calculateitnow2, which derives direction bits and pulse counts before calling calcit.
Imports Microsoft.Win32

Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    'helping bitis


    Private Sub ADComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADComboBox1.SelectedIndexChanged
        ' Presets are read only when regcount1 is above 0; otherwise the boxes keep their current
        ' text, but LastSelected is still written at the end.
        If regcount1 > 0 Then
            Dim readvalue As String
            ' Each value comes from the subkey named by the selected item, and GetValue returns
            ' Nothing when the value is not there.
            readvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & ADComboBox1.SelectedItem, "ramppause", Nothing)
            ADramppause.Text = readvalue
            readvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & ADComboBox1.SelectedItem, "steps", Nothing)
            ADincrements.Text = readvalue
            readvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & ADComboBox1.SelectedItem, "ADwiresize", Nothing)
            ADwiresize2.Text = readvalue
            readvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & ADComboBox1.SelectedItem, "ADWinds2", Nothing)
            ADWinds2.Text = readvalue
            readvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & ADComboBox1.SelectedItem, "BobbinDirection", Nothing)
            ' readvalue is a String, so this is a late-bound numeric comparison: a stored 0
            ' selects counter-clockwise and any other value selects clockwise, so one button of
            ' the pair is always set.
            If readvalue = 0 Then ADDIRCCW.Checked = True Else ADDIRCW.Checked = True
            readvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & ADComboBox1.SelectedItem, "WireDirection", Nothing)

            ' Unlike the bobbin direction, this test is for 1: a stored 1 selects ADWireRight and
            ' any other value selects the other button of the pair.
            If readvalue = 1 Then ADWireRight.Checked = True Else ADRadioButton5.Checked = True

            readvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & ADComboBox1.SelectedItem, "Pauselayer", Nothing)
            ' Pause layer, start ramp and finish ramp follow the same rule: 1 checks the first
            ' button and anything else checks its partner.
            If readvalue = 1 Then ADPauseCo.Checked = True Else ADRadioButton7.Checked = True
            readvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & ADComboBox1.SelectedItem, "startramp", Nothing)
            If readvalue = 1 Then ADstartrampT.Checked = True Else ADStartramp.Checked = True
            readvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & ADComboBox1.SelectedItem, "finishramp", Nothing)
            If readvalue = 1 Then ADFinishRampT.Checked = True Else ADRadioButton10.Checked = True

            readvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & ADComboBox1.SelectedItem, "ADSpeed", Nothing)
            ADSpeedco.Text = readvalue


            ' The AS values fill the second group of controls in the same way and with the same 0
            ' and 1 rules as the AD values above, each under its own AS-prefixed value name.
            readvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & ADComboBox1.SelectedItem, "ASADwiresize", Nothing)
            ASADwiresize2.Text = readvalue
            readvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & ADComboBox1.SelectedItem, "ASBobbindegree2", Nothing)
            ASBobbindegree2.Text = readvalue
            readvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & ADComboBox1.SelectedItem, "ASBobbinDirection", Nothing)
            If readvalue = 0 Then ASADDIRCCW.Checked = True Else ASADDIRCW.Checked = True
            readvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & ADComboBox1.SelectedItem, "ASWireDirection", Nothing)
            If readvalue = 1 Then ASADWireRight.Checked = True Else ASADRadioButton5.Checked = True
            readvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & ADComboBox1.SelectedItem, "ASPauselayer", Nothing)
            If readvalue = 1 Then ASADPauseCo.Checked = True Else ASADRadioButton7.Checked = True
            readvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & ADComboBox1.SelectedItem, "ASstartramp", Nothing)
            If readvalue = 1 Then ASADstartrampT.Checked = True Else ASADStartramp.Checked = True
            readvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & ADComboBox1.SelectedItem, "ASfinishramp", Nothing)
            If readvalue = 1 Then ASADFinishRampT.Checked = True Else ASADRadioButton10.Checked = True
            readvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & ADComboBox1.SelectedItem, "ASADSpeed", Nothing)
            ASADSpeedco.Text = readvalue


            ' HomeOffset is shown as stored, while each of the four values after it falls back to
            ' a default when its text is not above zero.
            readvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & ADComboBox1.SelectedItem, "HomeOffset", Nothing)
            ADOffsetMM.Text = readvalue
            readvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & ADComboBox1.SelectedItem, "ADAxisThreeOFFSET", Nothing)
            ADAxisThreeOFFSET.Text = readvalue
            ' Val gives 0 for empty or non-numeric text, so an absent value, "abc" or a stored
            ' "-5" all become "20".
            If Val(ADAxisThreeOFFSET.Text) > 0 Then Else ADAxisThreeOFFSET.Text = "20"
            readvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & ADComboBox1.SelectedItem, "ThirdAxisMovementMM", Nothing)
            ThirdAxisMovementMM.Text = readvalue
            If Val(ThirdAxisMovementMM.Text) > 0 Then Else ThirdAxisMovementMM.Text = "1"
            readvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & ADComboBox1.SelectedItem, "ThirdAxisSPEED", Nothing)
            ThirdAxisSPEED.Text = readvalue
            If Val(ThirdAxisSPEED.Text) > 0 Then Else ThirdAxisSPEED.Text = "1000"
            readvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & ADComboBox1.SelectedItem, "SCRWGHoffset", Nothing)
            SCRWGHoffset.Text = readvalue
            If Val(SCRWGHoffset.Text) > 0 Then Else SCRWGHoffset.Text = "20"
            readvalue = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & ADComboBox1.SelectedItem, "SCRhoffset", Nothing)
            SCRhoffset.Text = readvalue
            If Val(SCRhoffset.Text) > 0 Then Else SCRhoffset.Text = "20"
        End If
        ' This runs whether or not a preset was loaded, so LastSelected follows every change of
        ' the combo box.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "LastSelected", ADComboBox1.SelectedItem)
    End Sub

    Private Sub ADButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADButton11.Click
        ' The placeholder text marks an empty list, so it is refused before any confirmation is
        ' asked.
        If ADComboBox1.SelectedItem = "Nothing Saved Yet" Then
            MessageBox.Show("There are no saved items to remove", "CNC Design Coil Winder Arm Controller Software")
            Exit Sub
        End If
        Dim result
        'offer explanation 
        result = MessageBox.Show("Are you sure you want to delete " & ADComboBox1.SelectedItem & " from the list?", "***** Warning *****", MessageBoxButtons.YesNo)
        ' A No answer drops through and nothing is changed.
        If result = DialogResult.No Then
        ElseIf result = DialogResult.Yes Then
            ' The key is opened writable (second argument True), which DeleteSubKey needs. With
            ' True as its second argument, DeleteSubKey throws if the subkey is absent, and it
            ' also fails if the preset has child keys.
            Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", True)
            key.DeleteSubKey(ADComboBox1.SelectedItem, True)
            key.Close()
            ' The list is rebuilt before index 0 is chosen; when that changes the index,
            ' SelectedIndexChanged loads the first entry.
            enreg2()
            ADComboBox1.SelectedIndex = 0
        End If
    End Sub


    Private Sub ADwiresize2_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADwiresize2.Click
        ADwiresize2.ReadOnly = False
        editinginrpogress = 1
        editing2.Visible = True
        ADButton18.Enabled = False
        ' This is called before the wait, so the pulse figures it sets come from the wire size as
        ' it was before this edit.
        calculateitnow2()
        ' DoEvents keeps the form running while this handler stays on the stack. The loop ends
        ' only when another handler clears the flag, and a click on another box meanwhile starts a
        ' nested wait that the same clear also ends.
        Do Until editinginrpogress = 0
            Application.DoEvents()
        Loop
        editing2.Visible = False
        ADwiresize2.ReadOnly = True
        ADButton18.Enabled = True
        ' Only a positive size gets an inch figure; otherwise the previous inch text stays.
        If Val(ADwiresize2.Text) > 0 Then
            ' Millimetres are turned to inches at 0.03937 per mm: 0.5 mm gives 0.019685, which the
            ' format shows as 000.01968500.
            INCHSIMPLEADwiresize2.Text = Val((ADwiresize2.Text) * 0.03937)
            INCHSIMPLEADwiresize2.Text = Format(Val(INCHSIMPLEADwiresize2.Text), "000.00000000")
        End If
    End Sub
    ''' <summary>
    ''' Sets whattab to 2, works out bits 0 and 1 from the direction radios, and turns wire size and
    ''' wind count into the xpulses, ypulses and basespeed boxes before calling calcit.
    ''' </summary>
    Private Sub calculateitnow2()
        whattab = 2
        Dim counter1 = Val(ADincrements.Text)
        ' Bit 0 follows the wire direction: right gives 1 and left gives 0, and a checked
        ' ReverseFeeder swaps them.
        If ADWireRight.Checked = True Then
            If ReverseFeeder.Checked Then
                bit0value = 0
            Else : bit0value = 1
            End If
        Else
            If ReverseFeeder.Checked Then
                bit0value = 1
            Else
                bit0value = 0
            End If
        End If

        ' Bit 1 follows the bobbin direction in the same way: clockwise gives 1 and
        ' counter-clockwise 0, inverted when Reversebobbin is checked.
        If ADDIRCW.Checked = True Then
            If Reversebobbin.Checked Then
                bit1value = 0
            Else : bit1value = 1
            End If
        Else
            If Reversebobbin.Checked Then
                bit1value = 1
            Else
                bit1value = 0
            End If
        End If
        'bit 2 unnused 
        bit2value = 0
        'bit 3 unnused  *****THIS VERSION FEEDERFREE OPERATION *******   
        bit3value = 0
        'bit 4 unused 
        bit4value = 0
        'bit 5 double track status bit = 1 single track 
        bit5value = 1
        ' Bits 5 and 6 are fixed at 1 and bits 2, 3, 4 and 7 at 0, so only bits 0 and 1 depend on
        ' the form.
        bit6value = 1
        'bit 7 unused 
        bit7value = 0
        Dim counter2 = Val(ADwiresize2.Text)
        ' The wire size is divided by stepmm: 0.5 mm with stepmm 0.01 gives 50.
        xpulses.Text = counter2 / (Val(stepmm.Text))
        If Val(ADWinds2.Text) > 0 Then
            ' The text is compared with 0 through late binding. A positive per-wind figure is
            ' multiplied by the wind count, so 50 with 100 winds gives 5000.
            If xpulses.Text > 0 Then xpulses.Text = (xpulses.Text) * Val(ADWinds2.Text)
            ' With 100 winds and stepsrev 200, ypulses is 20000. With no winds, xpulses keeps the
            ' per-wind figure and ypulses is "0".
            ypulses.Text = Val(ADWinds2.Text) * Val(stepsrev.Text)
        Else
            ypulses.Text = "0"
        End If
        ' countercalc holds the wind count as a number, 0 when the box is empty.
        countercalc = Val(ADWinds2.Text)
        ' The speed box is scaled by speedmultiplier, so 300 with a multiplier of 10 gives a base
        ' speed of 3000.
        basespeed.Text = Val(ADSpeedco.Text) * Val(speedmultiplier.Text)
        calcit()
    End Sub

    ''' <summary>
    ''' A checked box turns the tooltips off. The choice is stored as tips under
    ''' StandardScriptSettings, 1 for off and 0 for on.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            ToolTip1.Active = False
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "tips", 1)
        Else
            ToolTip1.Active = True
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "tips", 0)
        End If
    End Sub

    Private Sub ADTextBox39_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADTextBox39.Click
        ADTextBox39.ReadOnly = False
        editinginrpogress = 1
        editing2.Visible = True
        ADButton18.Enabled = False
        Do Until editinginrpogress = 0
            Application.DoEvents()
        Loop
        editing2.Visible = False
        ADTextBox39.ReadOnly = True
        ADButton18.Enabled = True
        ' The value is written only after the wait ends, and Val turns empty or non-numeric text
        ' into 0 before it is stored.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "travelclick", Val(ADTextBox39.Text))
    End Sub

    Private Sub adbobbinjogrev_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADbobbinjogrev.Click
        ADbobbinjogrev.ReadOnly = False
        editinginrpogress = 1
        editing2.Visible = True
        ADButton18.Enabled = False
        Do Until editinginrpogress = 0
            Application.DoEvents()
        Loop
        editing2.Visible = False
        ADbobbinjogrev.ReadOnly = True
        ADButton18.Enabled = True
        ' This is stored under StandardScriptSettings, apart from the bobbinrev under basic that
        ' bobbinjogrev_Click writes.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "bobbinrev", Val(ADbobbinjogrev.Text))
    End Sub

    ''' <summary>
    ''' Unlike the two handlers above, this one writes nothing when the edit ends; the value stays
    ''' in the box.
    ''' </summary>
    Private Sub ADramppause_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADramppause.Click
        ADramppause.ReadOnly = False
        editinginrpogress = 1
        editing2.Visible = True
        ADButton18.Enabled = False
        Do Until editinginrpogress = 0
            Application.DoEvents()
        Loop
        editing2.Visible = False
        ADramppause.ReadOnly = True
        ADButton18.Enabled = True
    End Sub

    Private Sub ASBobbindegree2_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ASBobbindegree2.Click
        ASBobbindegree2.ReadOnly = False
        editinginrpogress = 1
        editing2.Visible = True
        ADButton18.Enabled = False
        Do Until editinginrpogress = 0
            Application.DoEvents()
        Loop
        ' The typed angle is snapped to the nearest multiple of bobbinresDEGREE: at 1.8, 100 gives
        ' 55.56, CInt rounds that to 56, and the box shows 100.8. CInt rounds exact halves to the
        ' even number.
        temp = Val(ASBobbindegree2.Text) / Val(bobbinresDEGREE.Text)
        ASBobbindegree2.Text = CInt(temp) * Val(bobbinresDEGREE.Text)
        editing2.Visible = False
        ASBobbindegree2.ReadOnly = True
        ADButton18.Enabled = True

    End Sub

    ''' <summary>
    ''' The click-to-edit wait of the boxes below, as in the handlers above: the box opens for
    ''' typing with its "press return" label shown and its tab's Start button off, until
    ''' editinginrpogress is set back to 0 elsewhere.
    ''' </summary>
    Private Sub editthebox(ByVal box As TextBox, ByVal note As Label, ByVal startbutton As Button)
        box.ReadOnly = False
        editinginrpogress = 1
        note.Visible = True
        startbutton.Enabled = False
        ' Other handlers run inside DoEvents, so this call returns only after one of them sets the
        ' flag back to 0. The caller's follow-up, such as a registry write, waits with it.
        Do Until editinginrpogress = 0
            Application.DoEvents()
        Loop
        note.Visible = False
        box.ReadOnly = True
        ' The Start button is enabled here whether or not it was enabled before the edit began.
        startbutton.Enabled = True
    End Sub

    Private Sub SpeedGB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeedGB.Click
        editthebox(SpeedGB, editing, Button21)
        ' The base speed is worked out from the new RPM.
        calculateitnow1()
    End Sub

    Private Sub increments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles increments.Click
        ' Not written to the registry here: the preset's "steps" is saved by the Save dialogs.
        editthebox(increments, editing, Button21)
    End Sub

    Private Sub ramppause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ramppause.Click
        editthebox(ramppause, editing, Button21)
    End Sub

    Private Sub OffsetMM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OffsetMM.Click
        ' The preset's "HomeOffset" is saved by the Save dialogs.
        editthebox(OffsetMM, editing, Button21)
    End Sub

    Private Sub TextBox39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox39.Click
        editthebox(TextBox39, editing, Button21)
        ' The main tab keeps its own travelclick under basic.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "travelclick", Val(TextBox39.Text))
    End Sub

    Private Sub bobbinjogrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bobbinjogrev.Click
        editthebox(bobbinjogrev, editing, Button21)
        ' Like travelclick above, this goes under basic, while the AD tab's bobbinrev goes under
        ' StandardScriptSettings.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "bobbinrev", Val(bobbinjogrev.Text))
    End Sub

    Private Sub ADOffsetMM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADOffsetMM.Click
        ' The preset's "HomeOffset" is saved by SaveAD.
        editthebox(ADOffsetMM, editing2, ADButton18)
    End Sub

    Private Sub ADincrements_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADincrements.Click
        editthebox(ADincrements, editing2, ADButton18)
    End Sub

    Private Sub notes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles notes.Click
        ' No Return wait here: Return adds lines to the notes, which the Save dialogs store.
        notes.ReadOnly = False
        ' Focus moves to the notes so typing can start at once, and the box stays editable because
        ' nothing here sets ReadOnly back.
        notes.Focus()
    End Sub

    ' These values are read when they are used and are stored by the click edits above or by the
    ' Save dialogs; code also sets some of them for a moment around jogs and homing.
    Private Sub SpeedGB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeedGB.TextChanged

    End Sub

    Private Sub notes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles notes.TextChanged

    End Sub

    Private Sub increments_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles increments.TextChanged

    End Sub

    Private Sub ramppause_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ramppause.TextChanged

    End Sub

    Private Sub bobbinjogrev_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bobbinjogrev.TextChanged

    End Sub

    Private Sub ADincrements_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADincrements.TextChanged

    End Sub

    Private Sub ADramppause_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADramppause.TextChanged

    End Sub

    Private Sub GBBobbinHeight_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBBobbinHeight.TextChanged

    End Sub

    ''' <summary>
    ''' This works like CheckBox1 but for ToolTip2, with the tips value kept under the basic key
    ''' instead.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            ToolTip2.Active = False
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "tips", 1)
        Else
            ToolTip2.Active = True
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "tips", 0)
        End If
    End Sub

End Class
End Namespace
