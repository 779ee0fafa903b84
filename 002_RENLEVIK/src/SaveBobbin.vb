' Saves the winding settings shown on frmUSB as a named subkey under the "basic" key in the
' current user's registry. On load, the name box is filled with either a prompt or frmUSB's
' current combo selection. Saving first rejects an empty or prompt name, then PrintKeys scans the
' existing subkeys and sets the shared passit flag to 1 if the user declines an overwrite. Only
' while passit stays 0 are the values written, frmUSB.enreg refreshes the list, the new name is
' selected and the form closes.
Imports Microsoft.Win32


Namespace RENLEVIK
Public Class SaveBobbin


    ''' <summary>
    ''' Untyped flag shared with PrintKeys: 0 means go ahead and 1 means the user refused to
    ''' overwrite. It is reset before each scan.
    ''' </summary>
    Dim passit

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Writing a value here creates the basic key before anything else runs. OpenSubKey below
        ' then returns a key rather than Nothing, even on first use.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "created", 1)
        ' The prompt text counts as no name. Clearing the box makes the user type a fresh one.
        If TextBox1.Text = "Please Enter new name. EG Bobbin1" Or TextBox1.Text = "" Then
            TextBox1.Text = ""
            MsgBox(" Please Enter a Unique Name/Description in the Box")
            Exit Sub
        End If
        passit = 0
        ' Opened with the single-argument overload, so it is read-only. It is only used to list
        ' names, and the writes below go through SetValue.
        Dim filekey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\CyvaLor\CNC Coil Winder Arm\basic")
        PrintKeys(filekey)
        filekey.Close()
        ' After a refusal nothing is written and the form stays open, so another name can be
        ' tried.
        If passit = 0 Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "created", 1)
            ' SetValue creates the named subkey if it is absent. On an overwrite, values not
            ' written in this block stay as they were.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" + TextBox1.Text, "Created", 1)
            ' Val reads the leading number of the text, so "0.25mm" becomes 0.25 and text with no
            ' leading digits becomes 0.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" + TextBox1.Text, "ACWireSize", Val(frmUSB.Bwire.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" + TextBox1.Text, "Winds", Val(frmUSB.GBTotalWinds.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" + TextBox1.Text, "Bobbinheight", Val(frmUSB.GBBobbinHeight.Text))

            ' These three fields are stored as raw text, with no Val conversion.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" + TextBox1.Text, "notes", frmUSB.notes.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" + TextBox1.Text, "ramppause", frmUSB.ramppause.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" + TextBox1.Text, "steps", frmUSB.increments.Text)
            ' Each checked state is stored as 1 or 0.
            If frmUSB.DIRCW.Checked = True Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" + TextBox1.Text, "BobbinDirection", 1) Else My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" + TextBox1.Text, "BobbinDirection", 0)
            If frmUSB.WireRight.Checked = True Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" + TextBox1.Text, "WireDirection", 1) Else My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" + TextBox1.Text, "WireDirection", 0)

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" + TextBox1.Text, "Speed", Val(frmUSB.SpeedGB.Text))

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" + TextBox1.Text, "HomeOffset", Val(frmUSB.OffsetMM.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" + TextBox1.Text, "AxisThreeOFFSET", Val(frmUSB.AxisThreeOFFSET.Text))

            If frmUSB.rampeachlayer.Checked = True Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" + TextBox1.Text, "RampEachLayer", 1) Else My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" + TextBox1.Text, "RampEachLayer", 0)
            If frmUSB.pauseatendofeachlayer.Checked = True Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" + TextBox1.Text, "PauseEachLayer", 1) Else My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" + TextBox1.Text, "PauseEachLayer", 0)
            If frmUSB.CheckMoveWireGuide.Checked = True Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" + TextBox1.Text, "CheckMoveWireGuide", 1) Else My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic\" + TextBox1.Text, "CheckMoveWireGuide", 0)
            ' Refresh the list first; only a name already among the combo's items can be selected,
            ' found ignoring case as the registry may list it.
            frmUSB.enreg()
            ' FindStringExact returns -1 when the name is missing, and that clears the selection.
            frmUSB.ComboBox1.SelectedIndex = frmUSB.ComboBox1.FindStringExact(TextBox1.Text)

            Me.Close()
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub SaveBobbin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This placeholder item means nothing has been saved yet, so the prompt is shown instead
        ' of a real name.
        If frmUSB.ComboBox1.SelectedItem = "Nothing Saved Yet" Then
            TextBox1.Text = "Please Enter new name. EG Bobbin1"
        Else
            ' Prefilling with the current entry means that saving unchanged goes through the
            ' overwrite question.
            TextBox1.Text = frmUSB.ComboBox1.SelectedItem
        End If
    End Sub
    ''' <summary>
    ''' Matches subkey names against the typed name, ignoring case as the registry does; answering
    ''' Yes leaves passit as it was.
    ''' </summary>
    Sub PrintKeys(ByVal rkey As RegistryKey)
        ' Only the immediate subkeys are listed, which are the saved names.
        Dim skeynames() As String = rkey.GetSubKeyNames()
        Dim x As String
        For Each x In skeynames
            ' With its single Case, this Select works as a case-insensitive equality test:
            ' "bobbin1" matches "Bobbin1".
            Select Case LCase(x)
                Case LCase(TextBox1.Text)
                    Dim result As Object = MessageBox.Show(TextBox1.Text + " already exists, do you want to overwrite?", "***** Warning *****", MessageBoxButtons.YesNo)
                    ' A YesNo box returns only Yes or No, so only No changes the flag.
                    If result = DialogResult.No Then
                        passit = 1
                    ElseIf result = DialogResult.Yes Then
                    End If
            End Select
        Next
    End Sub
    
End Class
End Namespace
