' Handles the settings, key-mapping and firmware tabs of the main form, and keeps their values in
' the current user's registry. A number box is edited by clicking it. The click unlocks the box
' and loops on Application.DoEvents until frmUSB_KeyDown sees Return and clears editinginrpogress;
' the handler then converts, relocks and stores the value. The same KeyDown handler fills a
' key-mapping list after a key picture has set setkeypress, and otherwise presses the mapped
' button on the current tab. A firmware update runs an external command through CommandExecutor,
' whose output lines are marshalled to the form's thread and parsed into log, status and progress
' while FirmUpdate is True.
Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.Math
Imports System.IO.Ports
Imports System.IO

Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

#Region "COMMAND EXECUTOR"
    ''' <summary>
    ''' PictureSizeMode only means something for a PictureBox; for any other control it can stay at
    ''' its default.
    ''' </summary>
    Private Class ResponsiveControlState
        ' class to store the original state of each control
        Public Bounds As Rectangle
        Public Font As Font
        Public AutoSize As Boolean
        Public PictureSizeMode As PictureBoxSizeMode
    End Class

Partial Public Class CommandExecutor
    Implements IDisposable

    ' all output from our command and it's sub processes
    Public Event OutputRead As OutputReadEventHandler

    ' keep the command line interface running
    Private WithEvents _process As Process

    Private disposedValue As Boolean = False ' To detect redundant calls

    ''' <summary>
    ''' Each handler receives one line from the command's output or error stream without its line
    ''' ending, or one error text when the command could not start.
    ''' </summary>
    Public Delegate Sub OutputReadEventHandler(ByVal output As String)

    ' Starts the command with its output redirected and returns at once; each line arrives
    ' through OutputRead on a worker thread.
    Public Sub Execute(ByVal command As String, ByVal arguments As String)
        ' Assigning _process moves the Handles wiring of _process_DataReceived to this new
        ' process, so output from a process started by an earlier call is no longer reported.
        _process = New Process()
        _process.StartInfo = New ProcessStartInfo(command, arguments)
        ' Redirecting the streams requires UseShellExecute to be off; CreateNoWindow stops a
        ' console from opening for the command.
        _process.StartInfo.UseShellExecute = False
        _process.StartInfo.RedirectStandardOutput = True
        _process.StartInfo.RedirectStandardError = True
        _process.StartInfo.CreateNoWindow = True
        _process.EnableRaisingEvents = True
        Try
            ' If Start throws, for example because the command path does not exist, the error text
            ' goes out through OutputRead on the calling thread and no reading begins.
            _process.Start()
        Catch ex As Exception
            RaiseEvent OutputRead("Error: " & ex.Message)
            Exit Sub
        End Try
        ' Asynchronous reading can only begin after Start. From here each completed line of either
        ' stream raises _process_DataReceived on a worker thread, so the two streams interleave in
        ' the order their lines arrive.
        _process.BeginOutputReadLine()
        _process.BeginErrorReadLine()
    End Sub

    Private Sub _process_DataReceived(ByVal sender As Object, ByVal e As DataReceivedEventArgs) Handles _process.OutputDataReceived, _process.ErrorDataReceived
        ' A Nothing Data marks the end of that stream and is not passed on.
        If e.Data IsNot Nothing Then RaiseEvent OutputRead(e.Data)
    End Sub

    ''' <summary>
    ''' When disposing, a command that is still running is killed first. HasExited throws
    ''' InvalidOperationException when no process ever started, as after a failed Start; catching it
    ''' lets Dispose still release the Process object. After the first call, disposedValue makes any
    ''' later call do nothing.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not disposedValue Then
            If disposing AndAlso _process IsNot Nothing Then
                Try
                    If Not _process.HasExited Then _process.Kill()
                Catch ex As InvalidOperationException
                End Try
                _process.Dispose()
            End If
        End If
        disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Tells the garbage collector that no finalizer run is needed for this object once its
        ' process has been released.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
End Class

    ''' <summary>
    ''' Has the same shape as processCommandOutput, so _commandExecutor_OutputRead can hand it to
    ''' Invoke and run it on the form's thread.
    ''' </summary>
    Delegate Sub processCommandOutputDelegate(ByVal output As String)
#End Region

    ''' <summary>
    ''' Unlocks the layer width box, shows the editing hint and disables Button21, then keeps
    ''' pumping window messages until frmUSB_KeyDown sees Return and sets editinginrpogress back to
    ''' 0. Only after that is the value snapped, relocked and stored.
    ''' </summary>
    Private Sub LayerWGb_click(sender As Object, e As System.EventArgs) Handles LayerWGb.Click
        editinginrpogress = 1
        editing.Visible = True
        LayerWGb.ReadOnly = False
        Button21.Enabled = False

        While editinginrpogress <> 0
            Application.DoEvents()
        End While

        editing.Visible = False
        LayerWGb.ReadOnly = True

        Dim WinNumTemp
        ' Snaps the entry down to a whole number of wire-motor steps. With 0.35 typed and a
        ' resolution of 0.1, Int(3.5) gives 3 and the box becomes 0.3. Int rounds toward negative
        ' infinity, so a negative entry moves further from zero.
        WinNumTemp = Int(Val(LayerWGb.Text) / WireMotorResolution.Text)
        LayerWGb.Text = (WinNumTemp * Val(WireMotorResolution.Text))

        ' Val returns a Double, which the registry stores as text rather than as a DWORD.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "LayerWGb", Val(LayerWGb.Text))
        Button21.Enabled = True
    End Sub


    ''' <summary>
    ''' Stores Custom as the model, then calls customdetected and machinecheckingselect in that
    ''' order, the same sequence every machine choice in this file follows.
    ''' </summary>
    Private Sub PictureBox7_Click(sender As Object, e As System.EventArgs) Handles PictureBox7.Click
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "MachineModel", "Custom")
        customdetected()
        machinecheckingselect()

    End Sub

    ''' <summary>
    ''' Exports the Mixed TPL registry key to a .reg file by running regedit with /E. Cancelling the
    ''' dialog jumps to LetsExit, so nothing runs.
    ''' </summary>
    Private Sub ExportPTPL_Click(sender As Object, e As System.EventArgs) Handles ExportPTPL.Click

        Dim exportThis As String
        Dim myProc As New Process()
        Dim myStartInfo As New ProcessStartInfo()
        ' default file name
        exportThis = "Mixed TPL Backup"


        Dim dialog As New SaveFileDialog
        With dialog
            ' set extension
            .Filter = "Registry files (*.reg)|*.reg|All files|*.*"
            ' set the filename text
            .FileName = exportThis
            ' if the user said ok
            If dialog.ShowDialog = DialogResult.OK Then
                ' assign the selected file
                exportThis = .FileName
            Else ' if the user said no
                ' exit this sub totally
                GoTo Letsexit
            End If
        End With


        myStartInfo.FileName = "regedit.exe"
        ' Both the file path and the key path are wrapped in Chr(34) double quotes so that spaces
        ' stay inside one argument each, giving /E "C:\Backups\Mixed TPL Backup.reg"
        ' "HKEY_CURRENT_USER\...\mixedTPL".
        myStartInfo.Arguments = "/E " & Chr(34) & exportThis & Chr(34) & " " & Chr(34) & "HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL" + Chr(34)
        myProc.StartInfo = myStartInfo

        myProc.Start()

        ' Shown without waiting for regedit, so it reports that the export started, not its
        ' result.
        MessageBox.Show("Mixed TPL Pickups Backed Up.", "CNC Design Coil Winder Arm Controller Software")

' Labels ignore case, so GoTo Letsexit lands here.
LetsExit:
    End Sub

    ''' <summary>
    ''' Backs up the whole settings key to a .reg file, the same way ExportPTPL_Click backs up the
    ''' Mixed TPL key. Cancelling the dialog exports nothing.
    ''' </summary>
    Private Sub Button34_Click(sender As Object, e As System.EventArgs) Handles Button34.Click
        Dim dialog As New SaveFileDialog
        dialog.Filter = "Registry files (*.reg)|*.reg|All files|*.*"
        dialog.FileName = "Coil Winder Settings Backup"
        If dialog.ShowDialog <> DialogResult.OK Then Exit Sub
        ' Start does not wait for regedit, as in ExportPTPL_Click.
        Process.Start("regedit.exe", "/E " & Chr(34) & dialog.FileName & Chr(34) & " " & Chr(34) & "HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm" & Chr(34))
        MessageBox.Show("Settings Backed Up.", "CNC Design Coil Winder Arm Controller Software")
    End Sub


    ''' <summary>
    ''' Inch entry for the second wire size. Both the inch box and the mm box unlock while the
    ''' handler waits for Return, as in LayerWGb_click.
    ''' </summary>
    Private Sub INCHSIMPLEADwiresize2_CLICK(sender As Object, e As System.EventArgs) Handles INCHSIMPLEADwiresize2.Click

        INCHSIMPLEADwiresize2.ReadOnly = False
        ADwiresize2.ReadOnly = False

        editinginrpogress = 1
        editing2.Visible = True
        ADButton18.Enabled = False

        While editinginrpogress <> 0
            Application.DoEvents()
        End While

        editing2.Visible = False


        ' A positive inch value becomes millimetres by dividing by 0.03937 inches per mm: 0.02 in
        ' gives 0.508001..., shown as 000.5080010. A zero, negative or non-numeric entry leaves
        ' the mm box as it was.
        If Val(INCHSIMPLEADwiresize2.Text) > 0 Then
            Dim valuer
            valuer = (Val(INCHSIMPLEADwiresize2.Text) / 0.03937)
            ADwiresize2.Text = (valuer)
            ADwiresize2.Text = Format(Val(ADwiresize2.Text), "000.0000000")
        End If


        ' The inch box is always rebuilt from the mm box. A rejected entry is therefore replaced
        ' by the stored mm value converted back, and an accepted one is rounded through the mm
        ' figure: 000.5080010 × 0.03937 gives 000.02000000.
        INCHSIMPLEADwiresize2.Text = Val(ADwiresize2.Text * 0.03937)
        INCHSIMPLEADwiresize2.Text = Format(Val(INCHSIMPLEADwiresize2.Text), "000.00000000")

        INCHSIMPLEADwiresize2.ReadOnly = True
        ADwiresize2.ReadOnly = True
        ADButton18.Enabled = True
    End Sub


    ''' <summary>
    ''' Unlocks the mm value of the second wire size. calculateitnow2 is called once as the edit
    ''' starts, and after Return the inch box is refreshed from the new mm value.
    ''' </summary>
    Private Sub ASADwiresize2_click(sender As Object, e As System.EventArgs) Handles ASADwiresize2.Click

        ASADwiresize2.ReadOnly = False
        editinginrpogress = 1
        editing2.Visible = True
        ADButton18.Enabled = False

        calculateitnow2()

        While editinginrpogress <> 0
            Application.DoEvents()
        End While

        editing2.Visible = False
        ASADwiresize2.ReadOnly = True
        ADButton18.Enabled = True

        If Val(ASADwiresize2.Text) > 0 Then
            ' Converts mm to inches: 0.5 mm × 0.03937 = 0.019685, formatted to eight decimals as
            ' 000.01968500. A zero or non-numeric entry leaves the inch box unchanged.
            INCHASADwiresize2.Text = Val(ASADwiresize2.Text * 0.03937)
            INCHASADwiresize2.Text = Format(Val(INCHASADwiresize2.Text), "000.00000000")
        End If


    End Sub

    ''' <summary>
    ''' Inch entry for ASADwiresize2, working like INCHSIMPLEADwiresize2_CLICK: a positive inch
    ''' value rewrites the mm box, and the inch box is then recomputed from it.
    ''' </summary>
    Private Sub INCHASADwiresize2_click(sender As Object, e As System.EventArgs) Handles INCHASADwiresize2.Click

        INCHASADwiresize2.ReadOnly = False
        ASADwiresize2.ReadOnly = False

        editinginrpogress = 1
        editing2.Visible = True
        ADButton18.Enabled = False

        While editinginrpogress <> 0
            Application.DoEvents()
        End While

        editing2.Visible = False

        If Val(INCHASADwiresize2.Text) > 0 Then
            Dim valuer
            valuer = (Val(INCHASADwiresize2.Text) / 0.03937)


            ASADwiresize2.Text = (valuer)
            ASADwiresize2.Text = Format(Val(ASADwiresize2.Text), "000.0000000")
        End If


        ' Runs even when the entry was rejected, restoring the inch box from the unchanged mm
        ' value.
        INCHASADwiresize2.Text = Val(ASADwiresize2.Text * 0.03937)
        INCHASADwiresize2.Text = Format(Val(INCHASADwiresize2.Text), "000.00000000")

        INCHASADwiresize2.ReadOnly = True
        ASADwiresize2.ReadOnly = True
        ADButton18.Enabled = True

    End Sub

    ''' <summary>
    ''' Millimetre entry for the third-axis movement. As in ASADwiresize2_click, only a positive mm
    ''' value updates the matching inch box.
    ''' </summary>
    Private Sub ThirdAxisMovementMM_click(sender As Object, e As System.EventArgs) Handles ThirdAxisMovementMM.Click

        ThirdAxisMovementMM.ReadOnly = False
        editinginrpogress = 1
        editing2.Visible = True
        ADButton18.Enabled = False

        calculateitnow2()

        While editinginrpogress <> 0
            Application.DoEvents()
        End While

        editing2.Visible = False
        ThirdAxisMovementMM.ReadOnly = True
        ADButton18.Enabled = True


        If Val(ThirdAxisMovementMM.Text) > 0 Then
            INCHThirdAxisMovementMM.Text = Val(ThirdAxisMovementMM.Text * 0.03937)
            INCHThirdAxisMovementMM.Text = Format(Val(INCHThirdAxisMovementMM.Text), "000.00000000")
        End If

    End Sub

    ''' <summary>
    ''' Inch entry for the third-axis movement. Here only the inch box unlocks, and the value is
    ''' converted to mm as in the wire-size handlers.
    ''' </summary>
    Private Sub INCHThirdAxisMovementMM_click(sender As Object, e As System.EventArgs) Handles INCHThirdAxisMovementMM.Click

        INCHThirdAxisMovementMM.ReadOnly = False

        editinginrpogress = 1
        editing2.Visible = True
        ADButton18.Enabled = False

        While editinginrpogress <> 0
            Application.DoEvents()
        End While

        editing2.Visible = False

        If Val(INCHThirdAxisMovementMM.Text) > 0 Then
            Dim valuer
            valuer = (Val(INCHThirdAxisMovementMM.Text) / 0.03937)


            ThirdAxisMovementMM.Text = (valuer)
            ThirdAxisMovementMM.Text = Format(Val(ThirdAxisMovementMM.Text), "000.0000000")
        End If


        ' Recomputed from ThirdAxisMovementMM in every case. An entry of 1 inch becomes
        ' 025.4000508 mm and reads back as 001.00000000 in.
        INCHThirdAxisMovementMM.Text = Val(ThirdAxisMovementMM.Text * 0.03937)
        INCHThirdAxisMovementMM.Text = Format(Val(INCHThirdAxisMovementMM.Text), "000.00000000")

        INCHThirdAxisMovementMM.ReadOnly = True
        ADButton18.Enabled = True

    End Sub

    ''' <summary>
    ''' Stored as 1 or 0 under the basic key, but only once loaded is 1, so a change made to the box
    ''' before then is not written back.
    ''' </summary>
    Private Sub HomewireGcheckAUTO_CheckedChanged(sender As Object, e As System.EventArgs) Handles HomewireGcheckAUTO.CheckedChanged
        If loaded = 1 Then

            If HomewireGcheckAUTO.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "HomewireGcheckAUTO", 1)
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "HomewireGcheckAUTO", 0)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Uses the same loaded guard and the same 1 or 0 storage as HomewireGcheckAUTO.
    ''' </summary>
    Private Sub HomewireGcheckSCRIPT_CheckedChanged(sender As Object, e As System.EventArgs) Handles HomewireGcheckSCRIPT.CheckedChanged
        If loaded = 1 Then
            If HomewireGcheckSCRIPT.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "HomewireGcheckSCRIPT", 1)
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "HomewireGcheckSCRIPT", 0)
            End If
        End If


    End Sub


    ''' <summary>
    ''' Recomputes the home speed frequency on every keystroke: 60 rpm with a multiplier of 10 gives
    ''' 600. Val reads the leading number and gives 0 for empty or non-numeric text, so partial
    ''' input such as "6" is stored as well.
    ''' </summary>
    Private Sub HOMEspeedRPM_TextChanged(sender As Object, e As System.EventArgs) Handles HOMEspeedRPM.TextChanged

        HOMEspeedRPMFREQ.Text = Val(HOMEspeedRPM.Text) * Val(FEEDERspeedmultiplier.Text)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "HOMEspeedRPM", Val(HOMEspeedRPM.Text))

    End Sub


    ''' <summary>
    ''' Stores the model name 200mmMK5 and applies it through mmdetectedMK5, then calls
    ''' machinecheckingselect.
    ''' </summary>
    Private Sub Choose200mmMK6_Click(sender As Object, e As System.EventArgs) Handles Choose200mmMK6.Click


        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "MachineModel", "200mmMK5")
        mmdetectedMK5()
        machinecheckingselect()
    End Sub


    ''' <summary>
    ''' Stores Disablebuttons as 0, swaps which of the two buttons is available and re-enables the
    ''' four aux lists. The keyboard lists are not touched here.
    ''' </summary>
    Private Sub Enablekeymappings_Click(sender As Object, e As System.EventArgs) Handles Enablekeymappings.Click
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "Disablebuttons", 0)
        Enablekeymappings.Enabled = False
        DISablekeymappings.Enabled = True
        StartAuxMap.Enabled = True
        StopAuxMap.Enabled = True
        PauseAuxMap.Enabled = True
        HomeAuxMap.Enabled = True
    End Sub

    Private Sub DISablekeymappings_Click(sender As Object, e As System.EventArgs) Handles DISablekeymappings.Click
        ' A Disablebuttons value of 1 turns remote key mapping off; every mapping goes back to
        ' "Not Used", as Form1_Load does when it reads the 1.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "Disablebuttons", 1)
        ' Each reset to index 0 raises KeyMap_SelectedIndexChanged, so every keyboard mapping is
        ' also written back to the registry as 0.
        For Each map In keymaps()
            map.SelectedIndex = 0
        Next
        ' These aux resets reach the registry only on a Custom machine, through
        ' AuxMap_SelectedIndexChanged.
        StartAuxMap.SelectedIndex = 0
        StopAuxMap.SelectedIndex = 0
        PauseAuxMap.SelectedIndex = 0
        HomeAuxMap.SelectedIndex = 0
        Enablekeymappings.Enabled = True
        DISablekeymappings.Enabled = False
        StartAuxMap.Enabled = False
        StopAuxMap.Enabled = False
        PauseAuxMap.Enabled = False
        HomeAuxMap.Enabled = False
    End Sub

    ''' <summary>
    ''' The eight key-mapping lists in setkeypress order: start, stop, pause, home, reverse,
    ''' forward, left, right. Each item index is the key code it maps.
    ''' </summary>
    Private Function keymaps() As ComboBox()
        Return {StartKeyMap, StopKeyMap, PauseKeyMap, HomeKeyMap, ReverseKeyMap, ForwardKeyMap, LeftKeyMap, RightKeyMap}
    End Function

    ' A key mapping is stored under the name Form1_Load reads it back from (StartKeyMap as
    ' startkeymapping), in the main key.
    Private Sub KeyMap_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles StartKeyMap.SelectedIndexChanged, StopKeyMap.SelectedIndexChanged, PauseKeyMap.SelectedIndexChanged, HomeKeyMap.SelectedIndexChanged, ReverseKeyMap.SelectedIndexChanged, ForwardKeyMap.SelectedIndexChanged, LeftKeyMap.SelectedIndexChanged, RightKeyMap.SelectedIndexChanged
        ' sender is typed Object, so Name and SelectedIndex are resolved at run time. Every change
        ' is written at once, including resets made in code.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", LCase(sender.Name) & "ping", sender.SelectedIndex)
    End Sub

    ' The aux input mappings are stored only on a Custom machine, the one customdetected reads
    ' them back for (StartAuxMap as startauxmapping); other machines have them fixed.
    Private Sub AuxMap_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles StartAuxMap.SelectedIndexChanged, StopAuxMap.SelectedIndexChanged, PauseAuxMap.SelectedIndexChanged, HomeAuxMap.SelectedIndexChanged
        If MotorConfig.Text = "Custom" Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", LCase(sender.Name) & "ping", sender.SelectedIndex)
        End If
    End Sub

    ' A click on a key picture shows "PRESS A KEY NOW TO SET"; frmUSB_KeyDown puts the next key
    ' into the picture's list.
    Private Sub keypic_Click(sender As Object, e As System.EventArgs) Handles startpic.Click, stoppic.Click, pausepic.Click, homepic.Click, reversepic.Click, forwardpic.Click, leftpic.Click, rightpic.Click
        ' Array.IndexOf gives the picture's zero-based place, in the same order as keymaps(), and
        ' adding 1 keeps 0 free to mean that no key is being set. Clicking homepic gives 3 + 1 =
        ' 4, so the next key goes into HomeKeyMap.
        setkeypress = Array.IndexOf(New Object() {startpic, stoppic, pausepic, homepic, reversepic, forwardpic, leftpic, rightpic}, sender) + 1
        presskeytoset.Visible = True
        presskeytoset.BringToFront()
    End Sub

    ''' <summary>
    ''' Sees every key first (KeyPreview). Return ends the click-to-edit in progress, so its wait
    ''' loop goes on to relock and store the box. After a key picture was clicked, the key goes
    ''' into that picture's list. Otherwise a mapped key presses its button on the Automated
    ''' Winding, Standard Scripting or Absolute Scripting tab, as the aux inputs do through
    ''' Timer4_Tick; a disabled button ignores it.
    ''' </summary>
    Private Sub frmUSB_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Return AndAlso editinginrpogress = 1 Then
            ' Ends whichever click-to-edit wait loop is running. Suppressing the key keeps Return
            ' from reaching the box itself.
            editinginrpogress = 0
            e.SuppressKeyPress = True
            Exit Sub
        End If
        Dim maps = keymaps()
        If setkeypress <> 0 Then
            ' A key past the end of the list has no item and cannot be mapped.
            If e.KeyCode < maps(setkeypress - 1).Items.Count Then maps(setkeypress - 1).SelectedIndex = e.KeyCode
            ' The prompt closes and setkeypress returns to 0 even when the key could not be
            ' mapped.
            presskeytoset.Visible = False
            setkeypress = 0
            e.SuppressKeyPress = True
            Exit Sub
        End If
        ' Mapped keys rest while mappings are disabled, while the LVDT panel holds the keys and
        ' while a box is being typed into.
        If disableALLKEYS = 1 OrElse DISablekeymappings.Enabled = False OrElse editinginrpogress = 1 Then Exit Sub
        ' An editable text box keeps its keys, so typing a letter that is also mapped does not
        ' press a button.
        If TypeOf ActiveControl Is TextBoxBase AndAlso Not CType(ActiveControl, TextBoxBase).ReadOnly Then Exit Sub
        ' Only the first three tabs have buttons in the table below, and the tab's index picks the
        ' column.
        If TabControl2.SelectedIndex > 2 Then Exit Sub
        ' One row per list in keymaps(), one column per tab.
        Dim buttons = {{Button21, ADButton18, SinmADSTART}, {Button12, ADButton12, SinmButton10}, {Button19, ADButton19, SinmButton15}, {homeit, ADhomeit, SinBEThome}, {reversebobbinjog, ADBobbinjogR, SinButton35}, {forwardbobbinjog, ADBobbinjogF, SinButton34}, {Button24, ADButton24, SinmButton1}, {Button25, ADButton25, SinmButton2}}
        ' The first list holding this key whose button is enabled acts, so one key can both start
        ' and stop.
        For i = 0 To 7
            ' Rows are tried in keymaps() order. With TabControl2 on index 2, a key mapped in
            ' PauseKeyMap (row 2) clicks SinmButton15, unless an earlier row holding the same key
            ' has an enabled button.
            If maps(i).SelectedIndex = e.KeyCode AndAlso buttons(i, TabControl2.SelectedIndex).Enabled Then
                e.SuppressKeyPress = True
                buttons(i, TabControl2.SelectedIndex).PerformClick()
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Stores Quad2 as the model, applies it with QuadDetect2, then calls machinecheckingselect.
    ''' </summary>
    Private Sub ChooseQuadmk2_Click(sender As Object, e As System.EventArgs) Handles ChooseQuadmk2.Click
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "MachineModel", "Quad2")
        QuadDetect2()

        machinecheckingselect()


    End Sub

    ''' <summary>
    ''' Forwards to ChooseQuadmk2, so the picture and the button run the same selection.
    ''' </summary>
    Private Sub PictureBox19_Click(sender As Object, e As System.EventArgs) Handles PictureBox19.Click
        ChooseQuadmk2.PerformClick()
    End Sub


    ''' <summary>
    ''' Stores Mini2 as the model, applies it with miniMK6detected, then calls
    ''' machinecheckingselect.
    ''' </summary>
    Private Sub MiniMK6Select_Click(sender As Object, e As System.EventArgs) Handles MiniMK6Select.Click
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "MachineModel", "Mini2")
        miniMK6detected()


        machinecheckingselect()
    End Sub

    ''' <summary>
    ''' Uses the same loaded guard and the same 1 or 0 storage as the other basic-key check boxes.
    ''' </summary>
    Private Sub doeachrun_CheckedChanged(sender As Object, e As System.EventArgs) Handles doeachrun.CheckedChanged
        If loaded = 1 Then
            If doeachrun.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "doeachrun", 1)
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "doeachrun", 0)

            End If
        End If
    End Sub

    Private Sub PictureBox20_Click(sender As Object, e As System.EventArgs) Handles PictureBox20.Click
        MiniMK6Select.PerformClick()
    End Sub

    ' The other machine pictures forward to their buttons in the same way.
    Private Sub PictureBox1_Click(sender As Object, e As System.EventArgs) Handles PictureBox1.Click
        Choose200mmMK4.PerformClick()
    End Sub

    Private Sub PictureBox11_Click(sender As Object, e As System.EventArgs) Handles PictureBox11.Click
        ChooseMini.PerformClick()
    End Sub

    Private Sub PictureBox16_Click(sender As Object, e As System.EventArgs) Handles PictureBox16.Click
        Choose200mmMK5.PerformClick()
    End Sub

    Private Sub PictureBox17_Click(sender As Object, e As System.EventArgs) Handles PictureBox17.Click
        ChooseQUAD.PerformClick()
    End Sub


    Private Sub AxisTHREE_CheckedChanged(sender As Object, e As System.EventArgs) Handles AxisTHREE.CheckedChanged

    End Sub


    ''' <summary>
    ''' Asks for confirmation only when the box becomes checked after loading; unchecking is stored
    ''' without a question.
    ''' </summary>
    Private Sub DisengageendOfScript_CheckedChanged(sender As Object, e As System.EventArgs) Handles DisengageendOfScript.CheckedChanged
        If loaded = 1 Then
            If DisengageendOfScript.Checked = True Then
                Dim ans
                ans = MessageBox.Show("Be aware if you are disabling your motors and if you have a tensioner attached, then it could spring back. Do you want to continue?", "***** Warning *****", MessageBoxButtons.YesNo)

                If ans = DialogResult.No Then
                    ' Unchecking here raises CheckedChanged again before this line returns. That
                    ' inner call finds the box unchecked, stores 0 and restores the colours, and
                    ' the GoTo then skips the rest of this outer call.
                    DisengageendOfScript.Checked = False
                    DisengageendOfScript.BackColor = ADGroupBox13.BackColor
                    DisengageendOfScript.ForeColor = ADGroupBox13.ForeColor
                    GoTo 31213
                ElseIf ans = DialogResult.Yes Then

                End If
            End If

            ' A checked box is stored as 1 and highlighted in yellow; an unchecked one is stored
            ' as 0 and takes the group box colours back.
            If DisengageendOfScript.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "DisengageendOfScript", 1)
                DisengageendOfScript.BackColor = Color.Yellow
                DisengageendOfScript.ForeColor = Color.Black
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "DisengageendOfScript", 0)
                DisengageendOfScript.BackColor = ADGroupBox13.BackColor
                DisengageendOfScript.ForeColor = ADGroupBox13.ForeColor
            End If
        End If
31213:
    End Sub

    Private Sub CheckMoveWireGuide_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckMoveWireGuide.CheckedChanged

    End Sub

    Private Sub InvertEnableLine_CheckedChanged(sender As Object, e As System.EventArgs) Handles InvertEnableLine.CheckedChanged

    End Sub


    ''' <summary>
    ''' Unlike the boxes guarded by loaded, this one stores its state on every change, and it shows
    ''' a checked state in yellow in the same way as DisengageendOfScript.
    ''' </summary>
    Private Sub Repeatloop_CheckedChanged(sender As Object, e As System.EventArgs) Handles Repeatloop.CheckedChanged


        If Repeatloop.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "Repeatloop", 1)
            Repeatloop.BackColor = Color.Yellow
            Repeatloop.ForeColor = Color.Black
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "Repeatloop", 0)
            Repeatloop.BackColor = ADGroupBox13.BackColor
            Repeatloop.ForeColor = ADGroupBox13.ForeColor
        End If
    End Sub


    ''' <summary>
    ''' Stored on each keystroke. Val keeps the leading number, so "12a" stores 12 and an empty box
    ''' stores 0; ReplyFreq and SinBethomingoffset below behave the same way.
    ''' </summary>
    Private Sub Countofloop_TextChanged(sender As Object, e As System.EventArgs) Handles Countofloop.TextChanged
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "Countofloop", Val(Countofloop.Text))
    End Sub

    Private Sub ReplyFreq_TextChanged(sender As Object, e As System.EventArgs) Handles ReplyFreq.TextChanged
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "ReplyFreq", Val(ReplyFreq.Text))
    End Sub

    Private Sub SinBethomingoffset_TextChanged(sender As Object, e As System.EventArgs) Handles SinBethomingoffset.TextChanged
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "SinBethomingoffset", Val(SinBethomingoffset.Text))
    End Sub



    ''' <summary>
    ''' When a tab in TabControl1 opens, its fields are refreshed from the main winding fields.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedTab Is TabPage9 Then
            ' The calculator tab starts from the current feeder step size and bobbin height.
            TPLfeederCALC.Text = stepmm.Text
            RequiredBobbinWidthCALC.Text = GBBobbinHeight.Text
        End If


        If TabControl1.SelectedTab Is TabPage10 Then

        End If

        If TabControl1.SelectedTab Is TabPage11 Then
            ' Opening the Mixed TPL tab hides the whole of TabControl1, sets tplmode to 1 and
            ' brings the Mixed TPL panels to the front.
            TabControl1.Visible = False
            mixmes()
            tplmode = 1
            MixedTPLgroupbox.Visible = True
            MixedTPLgroupbox.BringToFront()
            MixedTPLScript.Visible = True
            MixedTPLScript.BringToFront()
            ' Selects the first saved entry. When the list holds only the "Nothing Saved Yet"
            ' placeholder, the jump to 5465 skips the loading and all the copies below.
            TPLComboSelect.SelectedIndex = 0
            If TPLComboSelect.Text = "Nothing Saved Yet" Then GoTo 5465
            ' The copies below run after drop3, calcbobbinwire and calculateitnow1, so they read
            ' the fields as those calls leave them.
            drop3()
            calcbobbinwire()
            calculateitnow1()

            TPLHeight.Text = calculatebobbinwidth.Text
            TPLPitch.Text = calculatedwiresize.Text
            TPLWinds.Text = GBTotalWinds.Text
            TPLwindsperlayer.Text = windsperlayerori.Text
            TPLtotallayers.Text = calctotllayers.Text
            TPLSpeedRPM.Text = calculatedspeed.Text

            ' The radio and check states are turned into text: Right or Left, Forward or Reverse,
            ' and Yes or No.
            If WireRight.Checked = True Then
                TPLfeederdirection.Text = "Right"
            Else
                TPLfeederdirection.Text = "Left"
            End If

            If DIRCW.Checked = True Then
                TPLbobbindirection.Text = "Forward"
            Else
                TPLbobbindirection.Text = "Reverse"
            End If

            If rampeachlayer.Checked = True Then
                TPLrampeachlayer.Text = "Yes"
            Else
                TPLrampeachlayer.Text = "No"
            End If

            If pauseatendofeachlayer.Checked = True Then
                TPLpauseeachlayer.Text = "Yes"
            Else
                TPLpauseeachlayer.Text = "No"
            End If

        End If
5465:

    End Sub

    ''' <summary>
    ''' Fixes the four aux inputs to items 1, 3, 4 and 5 and locks the lists. Each change passes
    ''' through AuxMap_SelectedIndexChanged, which stores it only on a Custom machine.
    ''' </summary>
    Private Sub Button13_Click(sender As System.Object, e As System.EventArgs) Handles Button13.Click
        StartAuxMap.SelectedIndex = 1
        StartAuxMap.Enabled = False
        StopAuxMap.SelectedIndex = 3
        StopAuxMap.Enabled = False
        PauseAuxMap.SelectedIndex = 4
        PauseAuxMap.Enabled = False
        HomeAuxMap.SelectedIndex = 5
        HomeAuxMap.Enabled = False
    End Sub

    ''' <summary>
    ''' Opens the remote-control help page through the shell, which hands the address to the default
    ''' browser.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Process.Start("https://www.winder-help.example/remote-control-feature-of-software/")
    End Sub

    ''' <summary>
    ''' Turns the dual feeder off before rebuilding the default LVDT table, then takes the feeder
    ''' resolution from stepmm.
    ''' </summary>
    Private Sub LV_reloadsample_Click(sender As System.Object, e As System.EventArgs) Handles LV_reloadsample.Click
        LV_EnableDualFeeder(False)
        LV_Gen_Default_Table()
        LV_FedRes.Text = stepmm.Text
    End Sub


    Private Sub SinBETjogpitchfeeder_TextChanged(sender As System.Object, e As System.EventArgs) Handles SinBETjogpitchfeeder.TextChanged

    End Sub

    ' The absolute tab's jog amounts unlock on a click; the Enter key relocks and stores them.
    Private Sub SinBETjog_Click(sender As Object, e As System.EventArgs) Handles SinBETjogdgreebobbin.Click, SinBETjogpitchfeeder.Click
        sender.ReadOnly = False
        SinLabel82.Visible = True
        sender.Focus()
    End Sub

    ' Stored as DegreePitch (bobbin degrees) or FeederPitch (feeder mm), which Form1_Load reads.
    Private Sub SinBETjog_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles SinBETjogdgreebobbin.KeyDown, SinBETjogpitchfeeder.KeyDown
        If e.KeyCode = Keys.Enter Then
            sender.ReadOnly = True
            SinLabel82.Visible = False
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", If(sender Is SinBETjogdgreebobbin, "DegreePitch", "FeederPitch"), Val(sender.Text))
            e.SuppressKeyPress = True
        End If
    End Sub


    ''' <summary>
    ''' Opens the LVDT script generator help page in the default browser.
    ''' </summary>
    Private Sub LinkLabel4_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Process.Start("https://www.winder-help.example/lvdt-script-generator/")
    End Sub

    Private Sub LinkLabel5_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Process.Start("https://www.winder-help.example/absolute-scripting/")
    End Sub

    ''' <summary>
    ''' Sends a HID report to the device matching VendorID and ProductID, with bytes 0 and 1 zeroed
    ''' and command code 2 in byte 49.
    ''' </summary>
    Private Sub switchon4()

        BufferOut(0) = 0

        BufferOut(1) = 0
        BufferOut(49) = 2 'Use this to say what you up to.

        HIDDLLInterface.hidWriteEx(VendorID, ProductID, BufferOut(0))
        ' Cleared after sending because BufferOut is shared, and the next report written from it
        ' would otherwise carry this code too.
        BufferOut(49) = 0
    End Sub

    ''' <summary>
    ''' Sends the same report as switchon4, but with code 3 in byte 49, and clears that byte again
    ''' afterwards.
    ''' </summary>
    Private Sub switchoff4()

        BufferOut(0) = 0
        BufferOut(1) = 0
        BufferOut(49) = 3 'Use this to say what you up to.

        HIDDLLInterface.hidWriteEx(VendorID, ProductID, BufferOut(0))
        BufferOut(49) = 0

    End Sub

    ''' <summary>
    ''' Uses the same loaded guard and the same 1 or 0 storage under the basic key as the other
    ''' check boxes.
    ''' </summary>
    Private Sub checkswitchon4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles checkswitchon4.CheckedChanged
        If loaded = 1 Then
            If checkswitchon4.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "checkswitchon4", 1)
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "checkswitchon4", 0)
            End If
        End If
    End Sub

    Private Sub ABcheckswitchon4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ABcheckswitchon4.CheckedChanged
        If loaded = 1 Then
            If ABcheckswitchon4.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "ABcheckswitchon4", 1)
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "ABcheckswitchon4", 0)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Picks a firmware file, starting in the Firmware folder beside the program.
    ''' </summary>
    Private Sub DFUloadBut_Click(sender As System.Object, e As System.EventArgs) Handles DFUloadBut.Click
        Dim FileOpenDlg As New OpenFileDialog()
        Dim openResult
        FileOpenDlg.InitialDirectory = Application.StartupPath & "\Firmware"
        FileOpenDlg.Filter = "DFU Files (*.dfu)|*.dfu|All Files (*.*)|*.*"

        openResult = FileOpenDlg.ShowDialog()

        If openResult = Windows.Forms.DialogResult.OK Then
            ' DFUfile keeps the full path for the update command, while the box shows just the
            ' file name.
            DFUfile = FileOpenDlg.FileName
            DFUfileBox.Text = FileOpenDlg.SafeFileName
            DFUupdateBut.Enabled = True
        Else
            ' Cancelling keeps the earlier choice only if that file still exists; otherwise the
            ' choice is cleared and updating is disabled.
            If Not System.IO.File.Exists(DFUfile) Then
                MsgBox("Currently selected DFU file not found.", vbCritical, "Error")
                DFUfile = ""
                DFUfileBox.Clear()
                DFUupdateBut.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation, checks the file again because it may have moved since it was chosen,
    ''' then starts the update command and returns while the command runs.
    ''' </summary>
    Private Sub DFUupdateBut_Click(sender As System.Object, e As System.EventArgs) Handles DFUupdateBut.Click
        Dim result
        result = MsgBox("Warning!" & Environment.NewLine & Environment.NewLine & "This process will overwrite your existing firmware. Ensure that you are connected to the correct device and that the Controller Switch is set to Firmware Mode." & Environment.NewLine & Environment.NewLine & "Do you wish to continue with the firmware update?", vbYesNo, "Update Firmware")

        If result = vbYes Then

            If Not System.IO.File.Exists(DFUfile) Then
                MsgBox("Selected DFU file not found, reload file.", vbCritical, "Error")
                DFUfile = ""
                DFUfileBox.Clear()
                DFUupdateBut.Enabled = False

                Exit Sub
            End If


            ' FirmUpdate lets processCommandOutput act on the command's lines. It stays True until
            ' the success line or the unexpected-error line arrives.
            FirmUpdate = True
            DFUlog.Clear()
            ' The doubled quotes in the format string put the path in quotes, so a path such as
            ' C:\fw\my file.dfu stays one argument and ends the line as --fn "C:\fw\my file.dfu".
            _commandExecutor.Execute(DfuSeCommand, String.Format("-c --de 0 --al 0 -d --v --fn ""{0}""", DFUfile))
        Else
            MsgBox("Firmware update cancelled.", vbInformation, "Information")
        End If
    End Sub

    ''' <summary>
    ''' Lines arrive on a worker thread. Invoke runs processCommandOutput on the form's thread,
    ''' where the log and the progress bar may be changed, and waits for it to finish.
    ''' </summary>
    Private Sub _commandExecutor_OutputRead(ByVal output As String) Handles _commandExecutor.OutputRead

        Me.Invoke(New processCommandOutputDelegate(AddressOf processCommandOutput), output)
    End Sub

    ''' <summary>
    ''' Turns each output line into log text, status and progress. Lines that arrive while
    ''' FirmUpdate is False are dropped, including any after the success or unexpected-error lines.
    ''' </summary>
    Private Sub processCommandOutput(ByVal output As String)
        If FirmUpdate = True Then
            Dim progress As String
            Dim strLine As String
            strLine = output

            DFUlog.AppendText(strLine & Environment.NewLine)

            If strLine.Contains("Target 00: Error Code: Unexpected error") Then
                FirmUpdate = False
                MsgBox("Error: Unexpected error. Please check the USB connection and that the Controller Switch is set to Firmware Mode and try again.", vbCritical, "Error")
                DFUprogressBar.Value = 0
            End If

            If strLine.Contains("0 Device(s) found") Then
                ' This message leaves FirmUpdate set, so later lines still reach the log.
                MsgBox("No device found. Please check the USB connection and that the Controller Switch is set to Firmware Mode and try again.", vbCritical, "Error")
            End If

            If strLine.Contains("Duration") Then
                Dim strDuration As String
                ' Keeps the text from "Duration: " to the end of the line, so "... Duration:
                ' 00:00:12" shows as "Duration: 00:00:12".
                strDuration = strLine.Substring(strLine.IndexOf("Duration: "))
                DFUdurationBox.Text = strDuration
            End If

            If strLine.Contains("Upgrading") Then
                If strLine.Contains("Target 00: Upgrading - Erase Phase (") Then
                    DFUstatusBox.Text = "Erasing..."
                    ' Takes the number between the first "(" and the first ")". "Target 00:
                    ' Upgrading - Erase Phase (45)" gives "45", and the bar moves to 45; the
                    ' download phase then drives the same bar with its own percentages.
                    progress = strLine.Substring(strLine.IndexOf("(") + 1, strLine.IndexOf(")") - strLine.IndexOf("(") - 1)
                    DFUprogressBar.Value = Convert.ToInt32(progress)
                End If

                If strLine.Contains("Target 00: Upgrading - Download Phase (") Then
                    DFUstatusBox.Text = "Downloading..."
                    progress = strLine.Substring(strLine.IndexOf("(") + 1, strLine.IndexOf(")") - strLine.IndexOf("(") - 1)
                    DFUprogressBar.Value = Convert.ToInt32(progress)
                End If
            End If


            If strLine.Contains("Upgrade successful") Then
                ' Clearing FirmUpdate stops any later lines from this command from reaching the
                ' log or the status.
                FirmUpdate = False
                DFUstatusBox.Text = "Firmware Update Successful"
                MsgBox("Firmware Update Successful." & Environment.NewLine & "Change the Controller Switch to Data Mode and replug the USB device.", vbInformation, "Information")
            End If
        End If
    End Sub

    Private Sub DFUlink1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles DFUlink1.LinkClicked
        ' Opens the firmware download page in the default browser.
        Process.Start("https://www.winder-help.example/download/200-6-firmware-2/")

    End Sub

    Private Sub DFUdriversBut_Click(sender As System.Object, e As System.EventArgs) Handles DFUdriversBut.Click
        ' Opens a file window on the Dfuse-Drivers folder, passing the folder name in quotes.
        Process.Start("explorer.exe", """Dfuse-Drivers""")

    End Sub


    Private Sub allowtabbing_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles allowtabbing.CheckedChanged

    End Sub


    ''' <summary>
    ''' Uses the same loaded guard and the same 1 or 0 storage under the basic key as the other
    ''' check boxes.
    ''' </summary>
    Private Sub HideManual_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles HideManual.CheckedChanged
        If loaded = 1 Then
            If HideManual.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "HideManual", 1)
            Else
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "HideManual", 0)
            End If
        End If
    End Sub


End Class
End Namespace
