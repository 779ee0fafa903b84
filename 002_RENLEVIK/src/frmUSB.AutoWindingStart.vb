' Fills the form from saved winding presets in the current user's registry, sends one-byte
' direction commands to the winder over HID, and starts a winding run. drop1 and drop2 read one
' preset each, chosen by the pickup field and by ComboBox1 or ComboBox3, and each records that
' preset under LastSelected. goright and goleft set bit0value and bit2value among the shared
' bitNvalue fields, then write the resulting byte. Button21_Click validates the form and the
' connection, greys out controls, and hands off to startcoilwinding or windsinglelayers. It then
' re-enables controls at the noconnectionmade label, which both a finished run and every early
' exit reach.
Imports System.Media
Imports System.Security.Permissions
Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the preset named by ComboBox1 from its subkey under the basic key; it does nothing
    ''' unless pickup is 1 and regcount is above 0. Each value is read into the String staffsearch
    ''' before being copied into a text box or turned into a check or radio state.
    ''' </summary>
    Private Sub drop1()
        If pickup = 1 Then
            If regcount > 0 Then
                Dim staffsearch As String
                staffsearch = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" & ComboBox1.SelectedItem, "notes", Nothing)
                notes.Text = staffsearch
                ' WireSize and ACWireSize are both written into Bwire.Text, so Bwire ends up
                ' holding the ACWireSize value.
                staffsearch = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" & ComboBox1.SelectedItem, "WireSize", Nothing)
                Bwire.Text = staffsearch
                staffsearch = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" & ComboBox1.SelectedItem, "ACWireSize", Nothing)
                Bwire.Text = staffsearch
                staffsearch = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" & ComboBox1.SelectedItem, "Winds", Nothing)
                GBTotalWinds.Text = staffsearch
                staffsearch = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" & ComboBox1.SelectedItem, "Bobbinheight", Nothing)
                GBBobbinHeight.Text = staffsearch
                staffsearch = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" & ComboBox1.SelectedItem, "ramppause", Nothing)
                ramppause.Text = staffsearch
                staffsearch = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" & ComboBox1.SelectedItem, "steps", Nothing)
                increments.Text = staffsearch
                staffsearch = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" & ComboBox1.SelectedItem, "BobbinDirection", Nothing)
                ' A BobbinDirection of 0 checks DIRCCW; any other value checks DIRCW. Either radio
                ' button becomes checked, so the form always shows a direction afterwards.
                If staffsearch = 0 Then
                    DIRCCW.Checked = True
                Else
                    DIRCW.Checked = True
                End If
                ' CheckMoveWireGuide is read from the preset only when AxisTHREE is checked;
                ' otherwise the check box keeps its current state.
                If AxisTHREE.Checked = True Then
                    staffsearch = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" & ComboBox1.SelectedItem, "CheckMoveWireGuide", Nothing)
                    If staffsearch = 0 Then
                        CheckMoveWireGuide.Checked = False
                    Else
                        CheckMoveWireGuide.Checked = True
                    End If
                End If
                staffsearch = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" & ComboBox1.SelectedItem, "WireDirection", Nothing)
                ' Only a WireDirection of exactly 1 selects WireRight; every other value selects
                ' RadioButton5.
                If staffsearch = 1 Then
                    WireRight.Checked = True
                Else
                    RadioButton5.Checked = True
                End If
                staffsearch = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" & ComboBox1.SelectedItem, "Speed", Nothing)
                SpeedGB.Text = staffsearch
                staffsearch = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" & ComboBox1.SelectedItem, "RampEachLayer", Nothing)
                If staffsearch = 1 Then
                    rampeachlayer.Checked = True
                Else
                    rampeachlayer.Checked = False
                End If
                staffsearch = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" & ComboBox1.SelectedItem, "PauseEachLayer", Nothing)
                If staffsearch = 1 Then
                    pauseatendofeachlayer.Checked = True
                Else
                    pauseatendofeachlayer.Checked = False
                End If
                staffsearch = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" & ComboBox1.SelectedItem, "HomeOffset", Nothing)
                OffsetMM.Text = staffsearch
                staffsearch = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" & ComboBox1.SelectedItem, "AxisThreeOFFSET", Nothing)
                AxisThreeOFFSET.Text = staffsearch
                If pickup = 1 Then
                    ptype.Text = ComboBox1.SelectedItem
                End If

                ' Stores the chosen name as LastSelected directly on the basic key, beside the
                ' preset subkeys rather than inside one of them.
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "LastSelected", ComboBox1.SelectedItem)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads the pickup selected in ComboBox3 from its own key under Guitar Pickups. This only runs
    ''' when pickup is 2 and regcount2 is above 0.
    ''' </summary>
    Private Sub drop2()
        ' drop2 follows the same steps as drop1, and its key path is built once in pickupkey. It
        ' also reads BobbinWidth, BobbinLength and resistance, which drop1 leaves alone.
        If pickup = 2 Then
            If regcount2 > 0 Then
                Dim pickupkey As String = "HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" & ComboBox3.SelectedItem
                Dim staffsearch As String
                staffsearch = My.Computer.Registry.GetValue(pickupkey, "notes", Nothing)
                notes.Text = staffsearch
                staffsearch = My.Computer.Registry.GetValue(pickupkey, "ACWireSize", Nothing)
                Bwire.Text = staffsearch
                staffsearch = My.Computer.Registry.GetValue(pickupkey, "Winds", Nothing)
                GBTotalWinds.Text = staffsearch
                staffsearch = My.Computer.Registry.GetValue(pickupkey, "Bobbinheight", Nothing)
                GBBobbinHeight.Text = staffsearch
                staffsearch = My.Computer.Registry.GetValue(pickupkey, "BobbinWidth", Nothing)
                Pickupwidth1.Text = staffsearch
                staffsearch = My.Computer.Registry.GetValue(pickupkey, "BobbinLength", Nothing)
                Blength.Text = staffsearch
                ' Button33 writes Resistance and homeoffset; Mono's registry, unlike Windows', minds the case.
                staffsearch = My.Computer.Registry.GetValue(pickupkey, "resistance", My.Computer.Registry.GetValue(pickupkey, "Resistance", Nothing))
                Resistance.Text = staffsearch
                staffsearch = My.Computer.Registry.GetValue(pickupkey, "ramppause", Nothing)
                ramppause.Text = staffsearch
                staffsearch = My.Computer.Registry.GetValue(pickupkey, "steps", Nothing)
                increments.Text = staffsearch
                staffsearch = My.Computer.Registry.GetValue(pickupkey, "BobbinDirection", Nothing)
                If staffsearch = 0 Then
                    DIRCCW.Checked = True
                Else
                    DIRCW.Checked = True
                End If
                If AxisTHREE.Checked = True Then
                    staffsearch = My.Computer.Registry.GetValue(pickupkey, "CheckMoveWireGuide", Nothing)
                    ' Any stored value other than 0 checks the box; for example, 1 gives True and
                    ' 0 gives False.
                    CheckMoveWireGuide.Checked = (staffsearch <> 0)
                End If
                staffsearch = My.Computer.Registry.GetValue(pickupkey, "WireDirection", Nothing)
                If staffsearch = 1 Then
                    WireRight.Checked = True
                Else
                    RadioButton5.Checked = True
                End If
                staffsearch = My.Computer.Registry.GetValue(pickupkey, "Speed", Nothing)
                SpeedGB.Text = staffsearch
                staffsearch = My.Computer.Registry.GetValue(pickupkey, "RampEachLayer", Nothing)
                rampeachlayer.Checked = (staffsearch = 1)
                staffsearch = My.Computer.Registry.GetValue(pickupkey, "PauseEachLayer", Nothing)
                pauseatendofeachlayer.Checked = (staffsearch = 1)
                ' Mirrors the resistance lookup, preferring HomeOffset and falling back to
                ' homeoffset.
                staffsearch = My.Computer.Registry.GetValue(pickupkey, "HomeOffset", My.Computer.Registry.GetValue(pickupkey, "homeoffset", Nothing))
                OffsetMM.Text = staffsearch
                staffsearch = My.Computer.Registry.GetValue(pickupkey, "AxisThreeOFFSET", Nothing)
                AxisThreeOFFSET.Text = staffsearch
                ptype.Text = ComboBox3.SelectedItem

                ' The pickup just loaded is recorded under LastSelected in the Guitar Pickups key.
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups", "LastSelected", ComboBox3.SelectedItem)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sends one byte with bit 2 set and bit 0 chosen by ReverseFeeder. Unchecked gives bit0value
    ''' 1, and checked gives 0. goleft uses the opposite mapping, so ReverseFeeder swaps which value
    ''' each method sends.
    ''' </summary>
    Private Sub goright()
        If ReverseFeeder.Checked = True Then
            bit0value = 0
        Else
            bit0value = 1
        End If
        bit2value = 1
        datacalc.Text = bit7value + bit6value + bit5value + bit4value + bit3value + bit2value + bit1value + bit0value 'send
        ' The eight values are joined from bit 7 down to bit 0 into one digit string for BinToDec.
        ' With bits 7, 6, 5, 4, 3 and 1 at 0 and ReverseFeeder unchecked, the string is
        ' "00000101".
        databits = BinToDec(Val(bit7value) & Val(bit6value) & Val(bit5value) & Val(bit4value) & Val(bit3value) & Val(bit2value) & Val(bit1value) & Val(bit0value)) 'decimal
        TextBox1.Text = databits
        ' BufferOut(0) is set to 0 ahead of the data byte in BufferOut(1), and hidWriteEx is given
        ' BufferOut(0) as its start.
        BufferOut(0) = 0
        BufferOut(1) = databits
        HIDDLLInterface.hidWriteEx(VendorID, ProductID, BufferOut(0))
        ' bit2value is cleared after the write, so later bytes built from the shared bit fields do
        ' not carry bit 2 unless a method sets it again.
        bit2value = 0
    End Sub
    ''' <summary>
    ''' The same byte is built and sent as in goright, except that bit0value is 1 when ReverseFeeder
    ''' is checked and 0 when it is not.
    ''' </summary>
    Private Sub goleft()
        If ReverseFeeder.Checked = True Then
            bit0value = 1
        Else
            bit0value = 0
        End If
        bit2value = 1
        datacalc.Text = bit7value + bit6value + bit5value + bit4value + bit3value + bit2value + bit1value + bit0value 'send
        databits = BinToDec(Val(bit7value) & Val(bit6value) & Val(bit5value) & Val(bit4value) & Val(bit3value) & Val(bit2value) & Val(bit1value) & Val(bit0value)) 'decimal
        TextBox1.Text = databits
        BufferOut(0) = 0
        BufferOut(1) = databits
        HIDDLLInterface.hidWriteEx(VendorID, ProductID, BufferOut(0))
        bit2value = 0
    End Sub
    ''' <summary>
    ''' Starts a winding run. The checks run in order, and every failing check shows a message and
    ''' jumps to noconnectionmade. Controls are disabled only after all the checks pass.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        'start the program
        If allowtabbing.Checked = False Then
            TabControl1.SelectedTab = TabPage7
        End If
        Button19.Text = "Pause"
        Button19.BackColor = Drawing.Color.DeepSkyBlue
        RichTextBox2.Text = ""
        whattab = 1
        bobbininscriptrunning = 0
        ' The two calculations run before the checks so that windsperlayerori reflects the current
        ' wire and bobbin values.
        calcbobbinwire()
        calculateitnow1()

        ' If windsperlayerori shows the text Infinity, the wire size is treated as too small to
        ' give a usable number of winds per layer.
        If windsperlayerori.Text = "Infinity" Then
            MessageBox.Show("Wire size too small, please increase", "CNC Design Coil Winder Arm Controller Software")
            GoTo noconnectionmade
        End If
        ' The bobbin width limit depends on MotorConfig: 200 for the 200mm Coil Winder and 40 for
        ' the Mini Coil Winder. Any other configuration skips both checks.
        If MotorConfig.Text = "200mm Coil Winder" Then
            If Val(GBBobbinHeight.Text) > 200 Then
                MessageBox.Show("Sorry max Bobbin Width is 200mm", "CNC Design Coil Winder Arm Controller Software")
                GoTo noconnectionmade
            End If
        End If
        If MotorConfig.Text = "Mini Coil Winder" Then
            If Val(GBBobbinHeight.Text) > 40 Then
                MessageBox.Show("Sorry max Bobbin Width is 40mm on the Mini Coil Winder", "CNC Design Coil Winder Arm Controller Software")
                GoTo noconnectionmade
            End If
        End If

        homeoption = 0
        replytype = 1
        layerpausecheck = 0
        If TextBox40.Text = "Un-Plugged" Then
            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software")
            GoTo noconnectionmade
        End If

        'check the hood is down before starting
        checkhood()
        ' Events are pumped after checkhood, and hoodon is tested only afterwards. A hoodon of "1"
        ' stops the start.
        Application.DoEvents()

        If hoodon = "1" Then
            GoTo noconnectionmade
        End If

        ' Mid takes up to three characters starting at the 49th character of Label77, and Val
        ' reads the number at their start. If the label is shorter than 49 characters, Mid returns
        ' an empty string and Val gives 0.
        If Val(Mid(Label77.Text, 49, 3)) < firmwarecheck Then
            MessageBox.Show("Sorry you need to uprade your firmware to use this software. You should be running Ver  " & firmwarecheck, "CNC Design Coil Winder Arm Controller Software")
            GoTo noconnectionmade
        End If

        'check bobbin width is not set using the jog settings to something bigger than bobbin width
        If MotorConfig.Text = "200mm Coil Winder" Then
            ' This applies the same machine limits to the wire size in Bwire as were applied to
            ' the bobbin width.
            If Val(Bwire.Text) > 200 Then
                MessageBox.Show("Sorry max Bobbin Width is 200mm on the 200mm Coil Winder", "CNC Design Coil Winder Arm Controller Software")
                GoTo noconnectionmade
            End If
        End If
        If MotorConfig.Text = "Mini Coil Winder" Then
            If Val(Bwire.Text) > 40 Then
                MessageBox.Show("Sorry max Bobbin Width is 40mm on the Mini Coil Winder", "CNC Design Coil Winder Arm Controller Software")
                GoTo noconnectionmade
            End If
        End If

        ' The wire must fit within the bobbin width; for example, Bwire 0.5 with GBBobbinHeight 30
        ' passes.
        If Val(Bwire.Text) > Val(GBBobbinHeight.Text) Then
            MessageBox.Show("Sorry wire is bigger than Bobbin width, please change it and try again.", "CNC Design Coil Winder Arm Controller Software")
            GoTo noconnectionmade
        End If

        If tplmode = 1 Then
            If RichTextBox3.Text = String.Empty Then
                MessageBox.Show("Please add Something first", "CNC Design Coil Winder Arm Controller Software")
                GoTo noconnectionmade
            End If
        End If

        ' switchon4 is called only once every check has passed. The matching switchoff4 sits after
        ' noconnectionmade and also runs after an early exit whenever checkswitchon4 is checked.
        If checkswitchon4.Checked = True Then
            switchon4()
        End If


        RichTextBox1.Text = ""  ' write steps count if you want history

        ' If showmanual in the registry is 1, the Manualwinding form is skipped. Otherwise it is
        ' shown, and this handler keeps pumping events until mannotice, cleared just before the
        ' loop, becomes 1.
        If msover.Checked = True Then
            Dim manoens As Object
            manoens = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "showmanual", Nothing)
            If manoens = 1 Then
                Manualwinding.CheckBox1.Checked = True
            Else
                Manualwinding.CheckBox1.Checked = False
                Manualwinding.Show()
                mannotice = 0
                Do
                    Application.DoEvents()
                Loop Until mannotice = 1
            End If
        End If

        ' Controls are locked before winding begins; only some of them are turned back on after
        ' noconnectionmade.
        Button75.Enabled = False
        returntozero.Enabled = False
        AxisThreeOFFSET.Enabled = False
        Button12.Enabled = False
        Button24.Enabled = False
        Button25.Enabled = False
        Button21.Enabled = False
        LoadSaveBobbin.Enabled = False
        homeit.Enabled = False
        OffsetMM.Enabled = False

        reversebobbinjog.Enabled = False
        forwardbobbinjog.Enabled = False
        HomeAxisthree.Enabled = False
        Button22.Enabled = False
        Button23.Enabled = False
        AxisThreeTRAVEL.Enabled = False
        CheckMoveWireGuide.Enabled = False
        CheckBox3.Enabled = False
        TextBox39.Enabled = False
        bobbinjogrev.Enabled = False
        ' readone and okayish are reset to 0 before the run.
        readone = 0
        okayish = 0
        Button4.Enabled = False
        Button6.Enabled = False
        GroupBox3.Enabled = False

        'end of grayout
        msover.Enabled = False
        CheckBox3.Enabled = False
        Button18.Enabled = False
        DisengageMotors.Enabled = False

        TextBox39.Enabled = False
        bobbinjogrev.Enabled = False
        LayerWGb.Enabled = False

        Ytotalpulses.Text = 0
        ' Clearing both options makes the continuous branch below run whenever msover is checked.
        If msover.Checked = True Then
            rampeachlayer.Checked = False
            pauseatendofeachlayer.Checked = False
        End If
        PictureBox12.Visible = True
        ' With neither per-layer ramp nor per-layer pause, startcoilwinding is used; otherwise
        ' windsinglelayers is used. In tplmode 1, either routine runs once for each non-empty line
        ' of RichTextBox3.
        If pauseatendofeachlayer.Checked = False And rampeachlayer.Checked = False Then
            If tplmode = 1 Then
                Dim numberoflayers As Object
                numberoflayers = Val(RichTextBox3.Text)
                GBwindscomplete.Text = "00000.00"

                RichTextBox3.Focus()
                ' The line count is stored as a String and turned back into a number for the loop
                ' bound; with 3 lines, i runs 0, 1 and 2.
                Dim finalrow As String = RichTextBox3.Lines.Length
                Dim i As Object
                Dim lineoftext As Object
                For i = 0 To Val(finalrow - 1) ' Lines start with 0

                    lineoftext = RichTextBox3.Lines(i)
                    RichTextBox3.HideSelection = False
                    ' An empty line gets a zero-length selection and is skipped without winding.
                    If lineoftext = "" Then
                        RichTextBox3.Select(RichTextBox3.GetFirstCharIndexFromLine(i), Len(lineoftext))

                    Else
                        RichTextBox3.Select(RichTextBox3.GetFirstCharIndexFromLine(i), Len(lineoftext))
                        ' Each non-empty line is shown highlighted, put into TPLComboSelect, and
                        ' then wound. A stopit of 1 after any run ends the loop.
                        TPLComboSelect.SelectedItem = lineoftext
                        startcoilwinding()
                        If stopit = 1 Then
                            Exit For
                        End If

                    End If

                    ' itisrunning stays at 1 throughout the line loop and is cleared only after
                    ' the loop ends.
                    itisrunning = 1
                    Application.DoEvents()
                Next
                itisrunning = 0
            Else
                startcoilwinding()
            End If
        Else
            If tplmode = 1 Then
                If RichTextBox3.Text = String.Empty Then
                    MessageBox.Show("Please add Something first", "CNC Design Coil Winder Arm Controller Software")
                    GoTo noconnectionmade
                End If

                Dim numberoflayers As Object
                numberoflayers = Val(RichTextBox3.Text)

                RichTextBox3.Focus()
                Dim finalrow As String = RichTextBox3.Lines.Length
                Dim i As Object
                Dim lineoftext As Object
                For i = 0 To Val(finalrow - 1) ' Lines start with 0

                    lineoftext = RichTextBox3.Lines(i)
                    RichTextBox3.HideSelection = False
                    If lineoftext = "" Then
                        RichTextBox3.Select(RichTextBox3.GetFirstCharIndexFromLine(i), Len(lineoftext))

                    Else
                        RichTextBox3.Select(RichTextBox3.GetFirstCharIndexFromLine(i), Len(lineoftext))
                        TPLComboSelect.SelectedItem = lineoftext
                        windsinglelayers()
                        If stopit = 1 Then
                            Exit For
                        End If

                    End If
                    Application.DoEvents()
                Next
            Else
                windsinglelayers()
            End If

        End If

' This label is reached both after a run finishes and after any failed check, so its code must not
' assume a run took place.
noconnectionmade:

        ' PictureBox12, shown at the start of winding, is hidden here only when pauseit is 1.
        If pauseit = 1 Then
            PictureBox12.Visible = False

        End If
        returntozero.Enabled = True

        reversebobbinjog.Enabled = True
        forwardbobbinjog.Enabled = True
        msover.Enabled = True
        CheckBox3.Enabled = True
        Button18.Enabled = True

        TextBox39.Enabled = True
        bobbinjogrev.Enabled = True
        ' DisengageMotors follows the form's own Enabled state rather than being set to True
        ' unconditionally.
        DisengageMotors.Enabled = Me.Enabled
        Button21.Enabled = True
        ' The axis-three controls are re-enabled only when AxisTHREE is checked.
        If AxisTHREE.Checked = True Then
            HomeAxisthree.Enabled = True
            Button22.Enabled = True
            Button23.Enabled = True
            AxisThreeTRAVEL.Enabled = True
            AxisThreeOFFSET.Enabled = True
            CheckMoveWireGuide.Enabled = True
        End If
        CheckBox3.Enabled = True
        TextBox39.Enabled = True
        bobbinjogrev.Enabled = True
        Button75.Enabled = True
        LayerWGb.Enabled = True

        If checkswitchon4.Checked = True Then
            switchoff4()
        End If
    End Sub

End Class
End Namespace
