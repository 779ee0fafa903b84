' Saves the current winding settings from the frmUSB form under a named subkey of the Guitar
' Pickups registry key. On load, the name box is prefilled with the pickup selected on frmUSB or
' with a prompt. On save, the name is checked, PrintKeys scans the existing subkeys and sets
' passit to 1 if the user declines to overwrite. Only when passit stays 0 are the values written,
' frmUSB.enreg3 reloads the list, the new name is selected and the form closes.
Imports Microsoft.Win32
Namespace RENLEVIK
Public Class SavePickup
    ''' <summary>
    ''' Flag shared between Button1_Click and PrintKeys: 0 means go ahead and write, 1 means the
    ''' user refused to overwrite an existing entry.
    ''' </summary>
    Dim passit
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Writing here makes sure the Guitar Pickups key exists before OpenSubKey reads it, since
        ' SetValue creates missing keys; otherwise OpenSubKey could return Nothing on a first run.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups", "created", 1)
        ' The prompt text and an empty box are both rejected, and the box is cleared so the user
        ' types a fresh name.
        If TextBox1.Text = "Please Enter new name. EG Pickup1" Or TextBox1.Text = "" Then
            TextBox1.Text = ""
            MsgBox(" Please Enter a Unique Name/Description in the Box")
            Exit Sub
        End If

        ' Reset on every click, so a "No" given on an earlier attempt does not block saving under
        ' a different name.
        passit = 0
        'read registry to see if parameters already exist
        Dim MyReg = Registry.CurrentUser.OpenSubKey("Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups")
        'exectution is redirected to the sub designed for this purpose ( passit is used as reference
        PrintKeys(MyReg)
        MyReg.Close()
        ' Skipped entirely when the user answered No, leaving the form open so another name can be
        ' tried.
        If passit = 0 Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups", "created", 1)
            ' The typed name becomes the subkey name, which SetValue creates if needed; when
            ' overwriting, each value below replaces the old one under the same name.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" + TextBox1.Text, "Created", 1)
            ' Val reads the leading number from the text and gives 0 for non-numeric text, so
            ' "0.5mm" is stored as 0.5 and "abc" as 0.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" + TextBox1.Text, "ACWireSize", Val(frmUSB.Bwire.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" + TextBox1.Text, "Winds", Val(frmUSB.GBTotalWinds.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" + TextBox1.Text, "Bobbinheight", Val(frmUSB.GBBobbinHeight.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" + TextBox1.Text, "BobbinWidth", Val(frmUSB.Pickupwidth1.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" + TextBox1.Text, "BobbinLength", Val(frmUSB.Blength.Text))
            ' Resistance, notes, ramp pause and steps are stored as the raw text without Val, so
            ' they keep exactly what was typed.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" + TextBox1.Text, "resistance", frmUSB.Resistance.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" + TextBox1.Text, "notes", frmUSB.notes.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" + TextBox1.Text, "ramppause", frmUSB.ramppause.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" + TextBox1.Text, "steps", frmUSB.increments.Text)
            ' Check and radio states are stored as the integers 1 or 0.
            If frmUSB.DIRCW.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" + TextBox1.Text, "BobbinDirection", 1)
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" + TextBox1.Text, "BobbinDirection", 0)
            End If
            If frmUSB.WireRight.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" + TextBox1.Text, "WireDirection", 1)
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" + TextBox1.Text, "WireDirection", 0)
            End If
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" + TextBox1.Text, "Speed", Val(frmUSB.SpeedGB.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" + TextBox1.Text, "HomeOffset", Val(frmUSB.OffsetMM.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" + TextBox1.Text, "AxisThreeOFFSET", Val(frmUSB.AxisThreeOFFSET.Text))
            If frmUSB.rampeachlayer.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" + TextBox1.Text, "RampEachLayer", 1)

            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" + TextBox1.Text, "RampEachLayer", 0)
            End If
            If frmUSB.pauseatendofeachlayer.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" + TextBox1.Text, "PauseEachLayer", 1)

            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" + TextBox1.Text, "PauseEachLayer", 0)
            End If
            If frmUSB.CheckMoveWireGuide.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" + TextBox1.Text, "CheckMoveWireGuide", 1)

            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\" + TextBox1.Text, "CheckMoveWireGuide", 0)
            End If
            'read back values to populate the pickups combobox
            frmUSB.enreg3()
            ' The selection is set after the list is reloaded, so the new name can be found in it,
            ' ignoring case as the registry may list it.
            frmUSB.ComboBox3.SelectedIndex = frmUSB.ComboBox3.FindStringExact(TextBox1.Text)
            ' Closes only after a successful save.
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Cancel closes without writing anything to the registry.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Close()
    End Sub

    Private Sub SaveBobbin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' "Nothing Saved Yet" stands for an empty list; the prompt shown instead is the text that
        ' the save handler rejects.
        If frmUSB.ComboBox3.SelectedItem = "Nothing Saved Yet" Then
            TextBox1.Text = "Please Enter new name. EG Pickup1"
        Else
            ' Prefilling an existing name means saving it unchanged leads to the overwrite
            ' question.
            TextBox1.Text = frmUSB.ComboBox3.SelectedItem

        End If
    End Sub
    ''' <summary>
    ''' Compares every subkey name of the Guitar Pickups key with the typed name, ignoring case as
    ''' the registry does, and asks before overwriting a match.
    ''' </summary>
    Private Sub PrintKeys(ByVal rkey As RegistryKey)
        ' Only the direct subkeys are listed, one for each saved pickup.
        Dim keynames() As String = rkey.GetSubKeyNames
        Dim keyname As String
        Dim userresponse
        For Each keyname In keynames
            ' Both names are lowercased before comparing, so "Pickup1" matches "PICKUP1".
            If LCase(keyname) = LCase(TextBox1.Text) Then
                userresponse = MessageBox.Show(TextBox1.Text + " already exists, do you want to overwrite?", "***** Warning *****", MessageBoxButtons.YesNo)
                ' Only No changes the flag; Yes leaves passit at 0 so the save goes ahead, and the
                ' loop keeps checking the remaining names.
                If userresponse = DialogResult.No Then
                    passit = 1
                ElseIf userresponse = DialogResult.Yes Then
                    'proceed with the overwrite
                End If
            End If
        Next
    End Sub
End Class
End Namespace
