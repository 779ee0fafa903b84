' Saves the winding settings shown on the main frmUSB form as a named entry under the
' StandardScriptSettings key of the current user's registry. The load handler pre-fills the name
' box from the entry selected on the main form. The save button checks the name, then calls
' PrintKeys to compare it with the existing subkey names and ask before overwriting; the shared
' passit field carries a refusal back to the save button. It then writes every value into a subkey
' named after the box text, refreshes the main form's list and selects the new entry.
Imports Microsoft.Win32

Namespace RENLEVIK
Public Class SaveAD
    ''' <summary>
    ''' Save flag shared by Button1_Click and PrintKeys: 0 lets the save go ahead and 1 means the
    ''' user refused to overwrite an existing entry. It is declared without a type, so it holds an
    ''' Object.
    ''' </summary>
    Dim passit
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Writing a value creates the parent key if it is absent, so the OpenSubKey call below can
        ' find it. On a first run without this line, OpenSubKey would return Nothing and PrintKeys
        ' would fail. This line runs even when the name is then rejected.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "created", 1)
        ' The placeholder text set by SaveAD_Load and an empty box are both refused. The box is
        ' cleared so the user types a fresh name, and the form stays open.
        If TextBox1.Text = "Please Enter new name. EG Setting1" Or TextBox1.Text = "" Then
            TextBox1.Text = ""
            MsgBox(" Please Enter a Unique Name/Description in the Box")
            Exit Sub
        End If
        ' Reset on each click, since a No answer from an earlier attempt would otherwise block
        ' every later save.
        passit = 0
        ' Opened read-only, which is enough because only the subkey names are read. It is closed
        ' right after the check.
        Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\")
        PrintKeys(key)
        key.Close()
        ' A Yes answer in PrintKeys leaves passit at 0, so an existing entry is overwritten value
        ' by value. Values not written here stay as they were in that subkey. On No, nothing is
        ' written and the form stays open so another name can be entered.
        If passit = 0 Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "created", 1)
            ' SetValue creates the named subkey if needed. The name is the raw box text, so a
            ' backslash in it would produce nested subkeys.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "Created", 1)
            ' These two values are stored as the box text unchanged, while the numeric fields
            ' below go through Val.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "ramppause", frmUSB.ADramppause.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "steps", frmUSB.ADincrements.Text)
            ' Val keeps only the leading number, so "0.35mm" saves 0.35, and an empty or
            ' non-numeric box saves 0.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "ADwiresize", Val(frmUSB.ADwiresize2.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "ADWinds2", Val(frmUSB.ADWinds2.Text))
            ' Check boxes and radio buttons are saved as 1 when checked and as 0 otherwise.
            If frmUSB.ADDIRCW.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "BobbinDirection", 1)
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "BobbinDirection", 0)
            End If
            If frmUSB.ADWireRight.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "WireDirection", 1)
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "WireDirection", 0)
            End If
            If frmUSB.ADPauseCo.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "Pauselayer", 1)
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "Pauselayer", 0)
            End If
            If frmUSB.ADstartrampT.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "startramp", 1)
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "startramp", 0)
            End If
            If frmUSB.ADFinishRampT.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "finishramp", 1)
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "finishramp", 0)
            End If
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "ADSpeed", Val(frmUSB.ADSpeedco.Text))
            ' The AS-prefixed values repeat the same set of fields for the second group of
            ' controls on frmUSB.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "ASADwiresize", Val(frmUSB.ASADwiresize2.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "ASBobbindegree2", Val(frmUSB.ASBobbindegree2.Text))
            If frmUSB.ASADDIRCW.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "ASBobbinDirection", 1)
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "ASBobbinDirection", 0)
            End If
            If frmUSB.ASADWireRight.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "ASWireDirection", 1)
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "ASWireDirection", 0)
            End If
            If frmUSB.ASADPauseCo.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "ASPauselayer", 1)
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "ASPauselayer", 0)
            End If
            If frmUSB.ASADstartrampT.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "ASstartramp", 1)
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "ASstartramp", 0)
            End If
            If frmUSB.ASADFinishRampT.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "ASfinishramp", 1)
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "ASfinishramp", 0)
            End If
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "ASADSpeed", Val(frmUSB.ASADSpeedco.Text))
            ' The value name differs from the control it is read from (ADOffsetMM), so code that
            ' reads entries back has to use the value name.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "HomeOffset", Val(frmUSB.ADOffsetMM.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "ADAxisThreeOFFSET", Val(frmUSB.ADAxisThreeOFFSET.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "ThirdAxisMovementMM", Val(frmUSB.ThirdAxisMovementMM.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "ThirdAxisSPEED", Val(frmUSB.ThirdAxisSPEED.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "SCRWGHoffset", Val(frmUSB.SCRWGHoffset.Text))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\" & TextBox1.Text, "SCRhoffset", Val(frmUSB.SCRhoffset.Text))
            ' This has to run before the selection below. A name that is not yet in the list could
            ' not be selected; it is found ignoring case, as the registry may list it.
            frmUSB.enreg2()
            ' If no item matches, FindStringExact returns -1, which leaves the combo box with no
            ' selection.
            frmUSB.ADComboBox1.SelectedIndex = frmUSB.ADComboBox1.FindStringExact(TextBox1.Text)
            Me.Close()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Closes without writing an entry, although an earlier Save click may already have created the
    ''' parent key.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Goes through the existing setup names and prompts once for each match with the box text,
    ''' ignoring case as the registry does.
    ''' </summary>
    Private Sub PrintKeys(ByVal rkey As RegistryKey)
        ' rkey must not be Nothing. A No answer sets passit to 1, while a Yes answer changes
        ' nothing and the save goes on.
        Dim keyNames() As String
        keyNames = rkey.GetSubKeyNames()
        For Each subKey As String In keyNames
            ' LCase is applied to both sides, so "setting1" typed in the box matches an existing
            ' "Setting1".
            If LCase(subKey) = LCase(TextBox1.Text) Then
                Dim res
                res = MessageBox.Show(TextBox1.Text & " already exists, do you want to overwrite?", "***** Warning *****", MessageBoxButtons.YesNo)
                If res = Windows.Forms.DialogResult.No Then
                    passit = 1
                ElseIf res = Windows.Forms.DialogResult.Yes Then
                End If
            End If
        Next
    End Sub

   
    ''' <summary>
    ''' Pre-fills the name with the entry selected on the main form, so saving again without editing
    ''' goes through the overwrite prompt for that entry.
    ''' </summary>
    Private Sub SaveAD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' "Nothing Saved Yet" is the list text when no entry exists. The placeholder put in its
        ' place is refused by Button1_Click.
        If frmUSB.ADComboBox1.SelectedItem = "Nothing Saved Yet" Then
            TextBox1.Text = "Please Enter new name. EG Setting1"
        Else
            TextBox1.Text = frmUSB.ADComboBox1.SelectedItem
        End If
    End Sub
End Class
End Namespace
