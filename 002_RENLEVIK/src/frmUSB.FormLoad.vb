' Restores the winder's main window at startup. It takes a machine number from the last
' command-line argument, and for 1, 2 or 3 it sets the USB product and vendor IDs before
' connecting through HIDDLLInterface; it then clears a large set of shared state fields. It reads
' saved settings from the current user's registry key and its subkeys (absolute, LVDT, LVDT\Calc1
' or Calc2, basic, StandardScriptSettings, Guitar Pickups), writing many absent values back as
' defaults so later starts take the stored path. Colors, list selections and key mappings are
' applied after the text fields, and the derived speeds are computed last from the restored RPM
' boxes. SelectStored restores saved combo items by value, and the loaded flag turns 1 only when
' all of this has finished.
Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once, when the form is first loaded and before it is shown; everything it restores
    ''' comes from the command line, fixed defaults and the current user's registry.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Child controls that leave Font unset inherit this 8.25-point generic sans-serif font,
        ' which is why it is assigned before InitializeResponsiveLayout and before any control
        ' below is touched.
        Me.Font = New Font(FontFamily.GenericSansSerif, 8.25)
        InitializeResponsiveLayout()
        debugform.Visible = False
        ' loaded stays 0 for the whole of this method and becomes 1 only as its last step, so code
        ' that checks it can tell a finished load from one still in progress.
        loaded = 0



        ' GetCommandLineArgs returns the program path first and any arguments after it; the loop
        ' overwrites the label each time, so the last item wins. Started with no arguments, the
        ' label holds the program path and none of the three machine branches below matches.
        For Each AppArgument As String In System.Environment.GetCommandLineArgs()
            Machinelabel.Text = (AppArgument)
        Next
        ' Processes queued window messages once, so the label change can be painted before the HID
        ' connection attempt below.
        Application.DoEvents()
        ' A machine number of 1, 2 or 3 renames the label, staggers the window at (100,0),
        ' (200,100) or (300,200), and sets a ProductID for that number together with the shared
        ' VendorID. Both fields must be assigned before ConnectToHID(Me), which receives the form
        ' rather than the numbers. Any other argument leaves the label as passed and makes no
        ' connection here.
        If Machinelabel.Text = "1" Then


            Machinelabel.Text = "MACHINE 1"
            Me.Location = New System.Drawing.Point(100, 0)

            ProductID = 2186
            VendorID = 6017
            HIDDLLInterface.ConnectToHID(Me)
        End If
        ' Each test reads the label after the previous branch has run; a matched branch renames it
        ' to MACHINE n, so a later branch cannot also match and connect a second time.
        If Machinelabel.Text = "2" Then


            Machinelabel.Text = "MACHINE 2"
            Me.Location = New System.Drawing.Point(200, 100)

            ProductID = 2202
            VendorID = 6017
            HIDDLLInterface.ConnectToHID(Me)
        End If
        If Machinelabel.Text = "3" Then


            Machinelabel.Text = "MACHINE 3"
            Me.Location = New System.Drawing.Point(300, 200)

            ProductID = 2314
            VendorID = 6017
            HIDDLLInterface.ConnectToHID(Me)
        End If
        ' These runtime flags and counters are cleared before Timer4 starts just below, so its
        ' handler finds them at zero.
        bobbininscriptrunning = 0
        countflasher = 0
        disableALLKEYS = 0
        Astarttrig = 0
        Astoptrig = 0
        Apausetrig = 0
        Ahometrig = 0
        processorid = 0

        Timer4.Start()

        ' The progress bar spans 0 to 10, so a Value of 5 shows it half full.
        SinProgressBar1.Minimum = 0
        SinProgressBar1.Maximum = 10

        readfram = 0
        reseteeprom = 0
        ' The eight switch-bit fields all start at 1 to agree with switchbits = 255, which is
        ' binary 11111111, bits 0 through 7 all set.
        SWbit7value = 1
        SWbit6value = 1
        SWbit5value = 1
        SWbit4value = 1
        SWbit3value = 1
        SWbit2value = 1
        SWbit1value = 1
        SWbit0value = 1
        switchbits = 255



        bufferloaded = 0
        buffermode = 0
        startbufferrunning = 0
        initbuffercommand = 0
        donotupdateondegree = 0
        tplmode = 0
        motorenables = 0
        tempcountpopulate = 0
        timeoutcdtrigerred = 0
        firmwarecheck = 2.9
        BufferOut(55) = 1
        helpopen = 0

        ' Application identity values are rewritten under the main settings key on each start; the
        ' version string comes from the running assembly's version information.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "ApplicationCompany", "Example Winding Ltd")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "ApplicationName", "CNC Coil Winder for ARM Controller")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "ApplicationVersion", My.Application.Info.Version.ToString)
        machinecheck = 0
        machinetype = 0
        diags = 0

        ' splashcount starts at 0; the splash wait below keeps looping until its text turns to 1.
        splashcount.Text = 0

        ' MyDialog is never displayed in this method; it only carries a Color from each stored
        ' integer to the control assignments in the color blocks further down.
        Dim MyDialog As New ColorDialog
        editinginrpogress = 0
        ' The thread culture is set to en-GB, so later number-to-text conversions in this method
        ' use a dot for decimals. A Double of 1.5 assigned to a Text property shows as 1.5, not as
        ' 1,5 under a comma-decimal locale. Val ignores culture and always reads a dot, so it
        ' agrees with text written this way.
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-GB")
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("en-GB")
        replytype = 1
        controlbits = 0
        hood = 0
        pauseit = 0
        motorconfigval = 0
        setkeypress = 0
        fullrev = 1
        rampmanual = 0
        mannotice = 0
        layerpausecheck = 0
        layerpauserunning = 0
        homeoption = 0
        limitsenable = 1
        timmerout = 0


        LV_Gen_Default_Table()


        dirstatvalue = "Right"

        ' With a default of Nothing, GetValue returns Nothing both when the value name is absent
        ' and when the key itself does not exist, which is why the blocks below test Is Nothing to
        ' detect a first start.
        Dim regresult As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "showsplash", Nothing)
        regresult = 1
        If regresult = 0 Then
            SplashScreen1.Show()
            ' Spins on DoEvents until splashcount's text becomes 1. The late-bound comparison
            ' converts the text to a number, so both "1" and "1.0" end the loop.
            While splashcount.Text <> 1
                System.Windows.Forms.Application.DoEvents()
            End While
            SplashScreen1.Close()
        End If

        ' The item order fixes indexes 0 to 4, and the saved tab value is mapped onto those
        ' indexes just below, so adding or reordering items shifts that mapping.
        ComboBox2.Items.Add("Automated Coil Winding Standard Bobbins")
        ComboBox2.Items.Add("Automated Coil Winding Guitar Pickups")
        ComboBox2.Items.Add("Standard Script Engine")
        ComboBox2.Items.Add("Absolute Script Engine")
        ComboBox2.Items.Add("Manual Winding Mode")

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "defaultbobbintype", Nothing)
        ' pickup takes the raw stored value, which is Nothing when absent; in the late-bound
        ' comparisons that follow, Nothing compares equal to 0.
        pickup = regresult
        Dim checkedbasictab As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "tab", Nothing)
        ' With no saved tab value, the first tab page and the first mode item are chosen.
        If (checkedbasictab Is Nothing) Then
            TabControl2.SelectedIndex = 0
            ComboBox2.SelectedIndex = 0
        Else

            ' Both reads spell "tab" as Button27 writes it: the registry under Mono matches value names
            ' by case.
            checkedbasictab = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "tab", Nothing)
            ' Tab values 0 and 1 both select tab page 0 and differ only in the mode item, and each
            ' also needs pickup to match. Tab 1 with pickup 0 meets neither condition, so neither
            ' control is set here and both keep their prior state. Values 2, 3 and 4 ignore pickup
            ' and select tab pages 1, 2 and 3 with mode items 2, 3 and 4.
            If (checkedbasictab = 0 And pickup = 0) Then
                TabControl2.SelectedIndex = 0
                ComboBox2.SelectedIndex = 0
            End If
            If (checkedbasictab = 1 And pickup = 1) Then
                TabControl2.SelectedIndex = 0
                ComboBox2.SelectedIndex = 1
            End If
            If checkedbasictab = 2 Then
                TabControl2.SelectedIndex = 1
                ComboBox2.SelectedIndex = 2
            End If
            If checkedbasictab = 3 Then
                TabControl2.SelectedIndex = 2
                ComboBox2.SelectedIndex = 3
            End If
            If checkedbasictab = 4 Then
                TabControl2.SelectedIndex = 3
                ComboBox2.SelectedIndex = 4
            End If

        End If


        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "MachineChoose", Nothing)
        ' A missing MachineChoose value, or 0, clears ChooseMachineShow and brings the machine
        ' chooser to the front. Any other value checks ChooseMachineShow, hides the chooser, sends
        ' it back and sets Pastmachinechosen to 1.
        If (regresult Is Nothing) Then
            ChooseMachineShow.Checked = False
            ChooseMachine.Visible = True
            ChooseMachine.BringToFront()
        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "MachineChoose", Nothing)

            If regresult = 0 Then
                ChooseMachineShow.Checked = False
                ChooseMachine.Visible = True
                ChooseMachine.BringToFront()
            Else

                ChooseMachineShow.Checked = True
                ChooseMachine.Visible = False
                ChooseMachine.SendToBack()
                Pastmachinechosen = 1
            End If

        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "200ESkit", Nothing)
        ' The three kit values are read in turn, and each writes limitinstalled and esinstalled,
        ' so the last one read decides those two boxes. With 200ESkit 1 and MiniESkit 0, the
        ' MiniESkit Else clears both boxes again. MiniExternalBox's Else clears only esinstalled
        ' and leaves limitinstalled as the earlier blocks set it.
        If regresult = 1 Then
            ESkitinstalled.Checked = True
            limitinstalled.Checked = True
            esinstalled.Checked = True
        Else
            ESkitinstalled.Checked = False
            limitinstalled.Checked = False
            esinstalled.Checked = False
        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "MiniESkit", Nothing)
        If regresult = 1 Then
            MiniESkitinstalled.Checked = True
            limitinstalled.Checked = True
            esinstalled.Checked = True
        Else
            MiniESkitinstalled.Checked = False
            limitinstalled.Checked = False
            esinstalled.Checked = False
        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "MiniExternalBox", Nothing)
        ' A MiniExternalBox value of 1 also checks ESkitinstalled, the box that the 200ESkit value
        ' controls.
        If regresult = 1 Then
            ESkitinstalled.Checked = True
            MiniExternalBox.Checked = True
            limitinstalled.Checked = True
            esinstalled.Checked = True
        Else
            MiniExternalBox.Checked = False
            esinstalled.Checked = False
        End If


        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "MachineModel", Nothing)
        ' A missing model brings up the machine chooser in the same way a missing MachineChoose
        ' does. A stored model is compared against seven names, and a name outside those seven
        ' calls no detection routine.
        If (regresult Is Nothing) Then
            ChooseMachineShow.Checked = False
            ChooseMachine.Visible = True
            ChooseMachine.BringToFront()
        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "MachineModel", Nothing)

            If (regresult = "Mini") Then
                minidetected()
            End If
            If (regresult = "Mini2") Then
                miniMK6detected()
            End If
            If (regresult = "200mmMK4") Then
                mmdetected()
            End If
            If (regresult = "200mmMK5") Then
                mmdetectedMK5()
            End If
            If (regresult = "Quad") Then
                QuadDetect()
            End If
            If (regresult = "Quad2") Then
                QuadDetect2()
            End If
            If (regresult = "Custom") Then
                customdetected()
            End If


        End If
        ' Many settings from here on follow one pattern: read the value; if it is absent, put a
        ' default in the box and write it back so the next start finds it; otherwise show the
        ' stored value. The write passes Val of the text, so DegreePitch is stored as the number 1
        ' from Val("1").
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "DegreePitch", Nothing)

        If (regresult Is Nothing) Then
            SinBETjogdgreebobbin.Text = "1"
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "DegreePitch", Val(SinBETjogdgreebobbin.Text))
        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "DegreePitch", Nothing)
            SinBETjogdgreebobbin.Text = regresult
        End If


        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "FeederPitch", Nothing)

        If (regresult Is Nothing) Then
            SinBETjogpitchfeeder.Text = "1"
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "FeederPitch", Val(SinBETjogpitchfeeder.Text))
        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "FeederPitch", Nothing)
            SinBETjogpitchfeeder.Text = regresult
        End If
        '*** LVDT
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "startRPM", Nothing)

        If (regresult Is Nothing) Then
            startRPM.Text = "50"
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "startRPM", Val(startRPM.Text))
        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "startRPM", Nothing)
            startRPM.Text = regresult
        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "Disablebuttons", Nothing)

        ' When Disablebuttons is 1, all twelve key-map lists are set to their first item,
        ' Enablekeymappings is enabled and DISablekeymappings is disabled. Near the end of this
        ' method, eight of these lists (Start through Right) are read again from the main key and
        ' take those stored indexes instead, while the four Aux lists keep index 0.
        If (regresult Is Nothing) Then
            ' A missing value is written as 0 and no control changes, so both mapping buttons keep
            ' their current enabled state on a first start.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "Disablebuttons", 0)
        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "Disablebuttons", Nothing)
            If regresult = 1 Then
                StartKeyMap.SelectedIndex = 0
                StopKeyMap.SelectedIndex = 0
                PauseKeyMap.SelectedIndex = 0
                HomeKeyMap.SelectedIndex = 0
                ReverseKeyMap.SelectedIndex = 0
                ForwardKeyMap.SelectedIndex = 0
                LeftKeyMap.SelectedIndex = 0
                RightKeyMap.SelectedIndex = 0
                StartAuxMap.SelectedIndex = 0
                StopAuxMap.SelectedIndex = 0
                PauseAuxMap.SelectedIndex = 0
                HomeAuxMap.SelectedIndex = 0
                Enablekeymappings.Enabled = True
                DISablekeymappings.Enabled = False


            Else
                ' Any stored value other than 1 enables DISablekeymappings and disables
                ' Enablekeymappings, the reverse of the 1 case.
                Enablekeymappings.Enabled = False
                DISablekeymappings.Enabled = True

            End If
        End If


        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "rampturns", Nothing)

        If (regresult Is Nothing) Then
            rampturns.Text = "5"
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "rampturns", Val(rampturns.Text))
        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "rampturns", Nothing)
            rampturns.Text = regresult
        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "rpmsteps", Nothing)

        If (regresult Is Nothing) Then
            rpmsteps.Text = "50"
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "rpmsteps", Val(rpmsteps.Text))
        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "rpmsteps", Nothing)
            rpmsteps.Text = regresult
        End If
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "layers", Nothing)

        If (regresult Is Nothing) Then
            layers.Text = "1"
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "layers", Val(layers.Text))
        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "layers", Nothing)
            layers.Text = regresult
        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "AddTurnsatend", Nothing)

        If (regresult Is Nothing) Then
            AddTurnsatend.Text = "50"
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "AddTurnsatend", Val(AddTurnsatend.Text))
        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "AddTurnsatend", Nothing)
            AddTurnsatend.Text = regresult
        End If


        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "ExtraTurnPitch", Nothing)

        If (regresult Is Nothing) Then
            ExtraTurnPitch.Text = "0.1"
            ' ExtraTurnPitch is written as Val("0.1") = 0.1, a Double that the registry keeps as
            ' text. With the en-GB culture already set, that text is 0.1 and is returned as a
            ' string on later starts.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "ExtraTurnPitch", Val(ExtraTurnPitch.Text))
        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "ExtraTurnPitch", Nothing)
            ExtraTurnPitch.Text = regresult
        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "ABSpauseeachlayer", Nothing)

        ' Check-box settings store 1 for checked; any other value, including the 0 seeded on a
        ' first start, leaves the box unchecked.
        If (regresult Is Nothing) Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "ABSpauseeachlayer", 0)
            ABSpauseeachlayer.Checked = False
        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "ABSpauseeachlayer", Nothing)
            If regresult = 1 Then
                ABSpauseeachlayer.Checked = True
            Else
                ABSpauseeachlayer.Checked = False
            End If
        End If


        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "PleaseAddturns", Nothing)

        If (regresult Is Nothing) Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "PleaseAddturns", 0)
            PleaseAddturns.Checked = False
        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "PleaseAddturns", Nothing)
            If regresult = 1 Then
                PleaseAddturns.Checked = True
            Else
                PleaseAddturns.Checked = False
            End If
        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "AddTurnsLeft", Nothing)

        ' Each branch sets AddTurnsLeft and RadioButton4 to opposite states, so after this block
        ' exactly one of them is checked. A first start stores 0 and picks RadioButton4.
        If (regresult Is Nothing) Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "AddTurnsLeft", 0)
            AddTurnsLeft.Checked = False
            RadioButton4.Checked = True
        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "AddTurnsLeft", Nothing)
            If regresult = 1 Then
                RadioButton4.Checked = False
                AddTurnsLeft.Checked = True
            Else
                AddTurnsLeft.Checked = False
                RadioButton4.Checked = True
            End If
        End If


        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "LVDTCALC", Nothing)

        ' A first start stores LVDTCALC = 1 and checks MCcalc, and a stored 1 does the same. Any
        ' other value checks RadioButton2 instead, which switches the loading below to the Calc2
        ' subkey.
        If (regresult Is Nothing) Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "LVDTCALC", 1)
            MCcalc.Checked = True
        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "LVDTCALC", Nothing)
            If regresult = 1 Then
                MCcalc.Checked = True
            Else
                RadioButton2.Checked = True

            End If
        End If

        ' The calculation choice decides which subkey fills the shared LVDT boxes: Calc2 (defaults
        ' 1.8, 18, 5.34, wire 0.004, 300 RPM) or Calc1 (1.75, 20, -76.3206, 172.54 turns per inch,
        ' 300 RPM). LVDTWireSize is read only for Calc2 and LVDTTurnPerInch only for Calc1, and
        ' the set that was not chosen stays unread here.
        If RadioButton2.Checked = True Then

            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTWindingWidth", Nothing)

            If (regresult Is Nothing) Then
                LVDTWindingWidth.Text = "1.8"
                ' The Calc defaults are written as the box text itself rather than through Val, so
                ' the stored value is the string 1.8 exactly as typed.
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTWindingWidth", LVDTWindingWidth.Text)
            Else
                regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTWindingWidth", Nothing)
                LVDTWindingWidth.Text = regresult
            End If

            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTSegments", Nothing)

            If (regresult Is Nothing) Then
                LVDTSegments.Text = "18"
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTSegments", LVDTSegments.Text)
            Else
                regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTSegments", Nothing)
                LVDTSegments.Text = regresult
            End If

            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTSlope", Nothing)

            If (regresult Is Nothing) Then
                LVDTSlope.Text = "5.34"
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTSlope", LVDTSlope.Text)
            Else
                regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTSlope", Nothing)
                LVDTSlope.Text = regresult
            End If
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTWireSize", Nothing)

            If (regresult Is Nothing) Then
                LVDTWireSize.Text = "0.004"
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTWireSize", LVDTWireSize.Text)
            Else
                regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTWireSize", Nothing)
                LVDTWireSize.Text = regresult
            End If

            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTRPMout", Nothing)
            If (regresult Is Nothing) Then
                LVDTRPMout.Text = "300"
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTRPMout", LVDTRPMout.Text)
            Else
                regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTRPMout", Nothing)
                LVDTRPMout.Text = regresult
            End If


        Else


            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTWindingWidth", Nothing)

            If (regresult Is Nothing) Then
                LVDTWindingWidth.Text = "1.75"
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTWindingWidth", LVDTWindingWidth.Text)
            Else
                regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTWindingWidth", Nothing)
                LVDTWindingWidth.Text = regresult
            End If

            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTSegments", Nothing)

            If (regresult Is Nothing) Then
                LVDTSegments.Text = "20"
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTSegments", LVDTSegments.Text)
            Else
                regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTSegments", Nothing)
                LVDTSegments.Text = regresult
            End If

            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTSlope", Nothing)

            If (regresult Is Nothing) Then
                LVDTSlope.Text = "-76.3206"
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTSlope", LVDTSlope.Text)
            Else
                regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTSlope", Nothing)
                LVDTSlope.Text = regresult
            End If

            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTTurnPerInch", Nothing)

            If (regresult Is Nothing) Then
                LVDTTurnPerInch.Text = "172.54"
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTTurnPerInch", LVDTTurnPerInch.Text)
            Else
                regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTTurnPerInch", Nothing)
                LVDTTurnPerInch.Text = regresult
            End If

            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTRPMout", Nothing)

            If (regresult Is Nothing) Then
                LVDTRPMout.Text = "300"
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTRPMout", LVDTRPMout.Text)
            Else
                regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTRPMout", Nothing)
                LVDTRPMout.Text = regresult
            End If

        End If





        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "ExactStop", Nothing)
        ' Every branch sets ExactStop and constantvelocity as opposites; a missing value selects
        ' constant velocity.
        If (regresult Is Nothing) Then
            ExactStop.Checked = False
            constantvelocity.Checked = True
        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "ExactStop", Nothing)
            If regresult = 1 Then
                ExactStop.Checked = True
                constantvelocity.Checked = False
            Else
                ExactStop.Checked = False
                constantvelocity.Checked = True
            End If
        End If


        ' Assigning Nothing to Text leaves the box empty, and the check that follows puts 1.00 in
        ' when the value is absent; WIREGUIDEspeed uses the same order with 1000.
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "LayerWGb", Nothing)
        LayerWGb.Text = regresult
        If (regresult Is Nothing) Then
            LayerWGb.Text = "1.00"
        End If
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "WIREGUIDEspeed", Nothing)
        WIREGUIDEspeed.Text = regresult
        If (regresult Is Nothing) Then
            WIREGUIDEspeed.Text = "1000"
        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "Directiondelay", Nothing)

        If (regresult Is Nothing) Then
            ' Directiondelay is unchecked both when the value is absent and when it holds anything
            ' other than 1.
            Directiondelay.Checked = False
        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "Directiondelay", Nothing)
            If regresult = 1 Then
                Directiondelay.Checked = True
            Else
                Directiondelay.Checked = False
            End If

        End If

        ' These values get a default in their box only and nothing is written back, so they stay
        ' absent from the registry after this method.
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "HSfinaloffset", Nothing)

        If (regresult Is Nothing) Then
            HSfinaloffset.Text = "5"

        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "HSfinaloffset", Nothing)
            HSfinaloffset.Text = regresult
        End If
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "LimitTriggerTravel", Nothing)

        If (regresult Is Nothing) Then
            LimitTriggerTravel.Text = "5"

        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "LimitTriggerTravel", Nothing)
            LimitTriggerTravel.Text = regresult
        End If
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "SinBethomingoffset", Nothing)

        If (regresult Is Nothing) Then
            SinBethomingoffset.Text = "10"

        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "SinBethomingoffset", Nothing)
            SinBethomingoffset.Text = regresult
        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "ReplyFreq", Nothing)

        If (regresult Is Nothing) Then
            ReplyFreq.Text = "1"

        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "ReplyFreq", Nothing)
            ReplyFreq.Text = regresult
        End If


        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "Countofloop", Nothing)

        If (regresult Is Nothing) Then
            Countofloop.Text = "1"

        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "Countofloop", Nothing)
            Countofloop.Text = regresult
        End If


        ' The value name read is BufDelay2, not the control's name; when it is absent, BufDelay
        ' shows 20.
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "BufDelay2", Nothing)

        If (regresult Is Nothing) Then
            BufDelay.Text = "20"
        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "BufDelay2", Nothing)
            BufDelay.Text = regresult
        End If


        ' HomeSeek fills HomeAspeed, which later feeds the SeekFspeed calculation near the end of
        ' this method.
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "HomeSeek", Nothing)

        If (regresult Is Nothing) Then
            HomeAspeed.Text = "50"
        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "HomeSeek", Nothing)
            HomeAspeed.Text = regresult
        End If

        ' showmanual drives CheckBox1 on Manualwinding. With no Is Nothing test here, an absent
        ' value compares as 0 and takes the Else.
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "showmanual", Nothing)
        If regresult = 1 Then
            Manualwinding.CheckBox1.Checked = True
        Else
            Manualwinding.CheckBox1.Checked = False

        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "limitsinstalled", Nothing)
        If (regresult Is Nothing) Then

        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "limitsinstalled", Nothing)
            If regresult = 1 Then

            End If
        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "esinstalled", Nothing)
        If (regresult Is Nothing) Then

        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "esinstalled", Nothing)
            If regresult = 1 Then

            End If
        End If


        ' Both reads spell "Keepalive" as Button27 writes it: the registry under Mono matches value
        ' names by case.
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "Keepalive", Nothing)
        If (regresult Is Nothing) Then
            keepalive.Checked = False
        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "Keepalive", Nothing)
            If regresult = 1 Then
                keepalive.Checked = True
            Else
                keepalive.Checked = False
            End If
        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "enabletimeout", Nothing)
        If (regresult Is Nothing) Then
            enabletimeout.Checked = False
        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "enabletimeout", Nothing)
            If regresult = 1 Then
                enabletimeout.Checked = True
            Else
                enabletimeout.Checked = False
            End If
        End If


        ' Unlike most check boxes restored here, CheckPauseCommand is checked when its value is
        ' absent.
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "CheckPauseCommand", Nothing)
        If (regresult Is Nothing) Then
            CheckPauseCommand.Checked = True
        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "CheckPauseCommand", Nothing)
            If regresult = 1 Then
                CheckPauseCommand.Checked = True
            Else
                CheckPauseCommand.Checked = False
            End If
        End If

        ' CDtimeout defaults to 30 and CommandPause to 50; neither default is written to the
        ' registry.
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "CDtimeout", Nothing)

        If (regresult Is Nothing) Then
            CDtimeout.Text = "30"
        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "CDtimeout", Nothing)
            CDtimeout.Text = regresult
        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "CommandPause", Nothing)

        If (regresult Is Nothing) Then
            CommandPause.Text = "50"
        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "CommandPause", Nothing)
            CommandPause.Text = regresult
        End If


        ' The bobbin and pickup size boxes are filled only when a value is stored; when it is
        ' absent they keep their current text.
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "BobbinWidthIBBobbinsX", Nothing)
        If (regresult Is Nothing) Then

        Else

            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "BobbinWidthIBBobbinsX", Nothing)
            BobbinWidthIBBobbinsX.Text = regresult

        End If
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "BobbinWidthIBBobbinsY", Nothing)
        If (regresult Is Nothing) Then

        Else

            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "BobbinWidthIBBobbinsY", Nothing)
            BobbinWidthIBBobbinsY.Text = regresult

        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "WireSizeIBX", Nothing)
        If (regresult Is Nothing) Then

        Else

            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "WireSizeIBX", Nothing)
            WireSizeIBX.Text = regresult

        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "WireSizeIBY", Nothing)
        If (regresult Is Nothing) Then

        Else

            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "WireSizeIBY", Nothing)
            WireSizeIBY.Text = regresult

        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "TotalWindingsIBX", Nothing)
        If (regresult Is Nothing) Then

        Else

            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "TotalWindingsIBX", Nothing)
            TotalWindingsIBX.Text = regresult

        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "TotalWindingsIBY", Nothing)
        If (regresult Is Nothing) Then

        Else

            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "TotalWindingsIBY", Nothing)
            TotalWindingsIBY.Text = regresult

        End If


        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickupWidthIBBobbinsX", Nothing)
        If (regresult Is Nothing) Then

        Else

            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickupWidthIBBobbinsX", Nothing)
            PickupWidthIBBobbinsX.Text = regresult

        End If
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickupWidthIBBobbinsY", Nothing)
        If (regresult Is Nothing) Then

        Else

            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickupWidthIBBobbinsY", Nothing)
            PickupWidthIBBobbinsY.Text = regresult

        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickupWireSizeIBX", Nothing)
        If (regresult Is Nothing) Then

        Else

            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickupWireSizeIBX", Nothing)
            PickupWireSizeIBX.Text = regresult

        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickupWireSizeIBY", Nothing)
        If (regresult Is Nothing) Then

        Else

            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickupWireSizeIBY", Nothing)
            PickupWireSizeIBY.Text = regresult

        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickupTotalWindingsIBX", Nothing)
        If (regresult Is Nothing) Then

        Else

            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickupTotalWindingsIBX", Nothing)
            PickupTotalWindingsIBX.Text = regresult

        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickupTotalWindingsIBY", Nothing)
        If (regresult Is Nothing) Then

        Else

            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickupTotalWindingsIBY", Nothing)
            PickupTotalWindingsIBY.Text = regresult

        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "pickupwidrthINX", Nothing)
        If (regresult Is Nothing) Then

        Else

            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "pickupwidrthINX", Nothing)
            pickupwidrthINX.Text = regresult

        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "pickupwidrthINY", Nothing)
        If (regresult Is Nothing) Then

        Else

            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "pickupwidrthINY", Nothing)
            pickupwidrthINY.Text = regresult

        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickuplenINX", Nothing)
        If (regresult Is Nothing) Then

        Else

            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickuplenINX", Nothing)
            PickuplenINX.Text = regresult
        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickuplenINY", Nothing)
        If (regresult Is Nothing) Then

        Else

            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PickuplenINY", Nothing)
            PickuplenINY.Text = regresult
        End If


        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "background", Nothing)
        If (regresult Is Nothing) Then

        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "background", Nothing)
            ' Colors are stored as the decimal text of a 32-bit ARGB integer. Integer.Parse turns
            ' the text back into that integer, and FromArgb unpacks alpha, red, green and blue, so
            ' -16777216 (0xFF000000) gives opaque black. Text that is not an integer makes
            ' Integer.Parse throw a FormatException.
            temp = Color.FromArgb(Integer.Parse(regresult))
            MyDialog.Color = temp
            ' The background color is applied only to the controls listed here; a control not in
            ' the list keeps its current color.
            GroupBox3.BackColor = MyDialog.Color
            GroupBox19.BackColor = MyDialog.Color
            GroupBox13.BackColor = MyDialog.Color
            LoadSaveBobbin.BackColor = MyDialog.Color
            GroupBox4.BackColor = MyDialog.Color
            GroupBox28.BackColor = MyDialog.Color
            GroupBox31.BackColor = MyDialog.Color
            GroupBox7.BackColor = MyDialog.Color
            GroupBox6.BackColor = MyDialog.Color
            GroupBox4.BackColor = MyDialog.Color
            PictureBox5.BackColor = MyDialog.Color
            ADGroupBox17.BackColor = MyDialog.Color
            ADGroupBox13.BackColor = MyDialog.Color
            GroupBox5.BackColor = MyDialog.Color
            GroupBox9.BackColor = MyDialog.Color
            GroupBox1.BackColor = MyDialog.Color
            GroupBox10.BackColor = MyDialog.Color
            GroupBox12.BackColor = MyDialog.Color
            GroupBox15.BackColor = MyDialog.Color
            GroupBox16.BackColor = MyDialog.Color
            GroupBox17.BackColor = MyDialog.Color
            GroupBox14.BackColor = MyDialog.Color
            GroupBox18.BackColor = MyDialog.Color
            GroupBox11.BackColor = MyDialog.Color
            ADGroupBox24.BackColor = MyDialog.Color
            ADGroupBox25.BackColor = MyDialog.Color
            ADGroupBox26.BackColor = MyDialog.Color
            ADGroupBox28.BackColor = MyDialog.Color
            ADGroupBox27.BackColor = MyDialog.Color
            ADGroupBox29.BackColor = MyDialog.Color
            ADGroupBox30.BackColor = MyDialog.Color
            ADGroupBox31.BackColor = MyDialog.Color
            ADGroupBox13.BackColor = MyDialog.Color
            PictureBox2.BackColor = MyDialog.Color
            standcoms.BackColor = MyDialog.Color
            Label44.BackColor = MyDialog.Color
            Label46.BackColor = MyDialog.Color
            replyback.BackColor = MyDialog.Color
            Label123.BackColor = MyDialog.Color
            CheckBox1.BackColor = MyDialog.Color
            GroupBox20.BackColor = MyDialog.Color
            GroupBox21.BackColor = MyDialog.Color
            GroupBox23.BackColor = MyDialog.Color
            GroupBox24.BackColor = MyDialog.Color
            GroupBox25.BackColor = MyDialog.Color
            GroupBox26.BackColor = MyDialog.Color
            GroupBox29.BackColor = MyDialog.Color
            GroupBox30.BackColor = MyDialog.Color
        End If
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "foreground", Nothing)
        If (regresult Is Nothing) Then

        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "foreground", Nothing)
            temp = Color.FromArgb(Integer.Parse(regresult))
            MyDialog.Color = temp
            ' The foreground list differs from the background one: it leaves out CheckBox1 and
            ' GroupBox29 and adds six labels, so a control can receive one stored color and not
            ' the other.
            GroupBox3.ForeColor = MyDialog.Color
            GroupBox19.ForeColor = MyDialog.Color
            GroupBox13.ForeColor = MyDialog.Color
            LoadSaveBobbin.ForeColor = MyDialog.Color
            GroupBox4.ForeColor = MyDialog.Color
            GroupBox28.ForeColor = MyDialog.Color
            GroupBox31.ForeColor = MyDialog.Color
            GroupBox7.ForeColor = MyDialog.Color
            GroupBox6.ForeColor = MyDialog.Color
            GroupBox4.ForeColor = MyDialog.Color
            PictureBox5.ForeColor = MyDialog.Color
            ADGroupBox17.ForeColor = MyDialog.Color
            ADGroupBox13.ForeColor = MyDialog.Color
            GroupBox5.ForeColor = MyDialog.Color
            GroupBox9.ForeColor = MyDialog.Color
            GroupBox1.ForeColor = MyDialog.Color
            GroupBox10.ForeColor = MyDialog.Color
            GroupBox12.ForeColor = MyDialog.Color
            GroupBox15.ForeColor = MyDialog.Color
            GroupBox16.ForeColor = MyDialog.Color
            GroupBox17.ForeColor = MyDialog.Color
            GroupBox14.ForeColor = MyDialog.Color
            GroupBox18.ForeColor = MyDialog.Color
            GroupBox11.ForeColor = MyDialog.Color
            ADGroupBox24.ForeColor = MyDialog.Color
            ADGroupBox25.ForeColor = MyDialog.Color
            ADGroupBox26.ForeColor = MyDialog.Color
            ADGroupBox28.ForeColor = MyDialog.Color
            ADGroupBox27.ForeColor = MyDialog.Color
            ADGroupBox29.ForeColor = MyDialog.Color
            ADGroupBox30.ForeColor = MyDialog.Color
            ADGroupBox31.ForeColor = MyDialog.Color
            ADGroupBox13.ForeColor = MyDialog.Color
            PictureBox2.ForeColor = MyDialog.Color
            standcoms.ForeColor = MyDialog.Color
            Label44.ForeColor = MyDialog.Color
            Label46.ForeColor = MyDialog.Color
            replyback.ForeColor = MyDialog.Color
            Label123.ForeColor = MyDialog.Color
            GroupBox20.ForeColor = MyDialog.Color
            GroupBox21.ForeColor = MyDialog.Color
            GroupBox23.ForeColor = MyDialog.Color
            GroupBox24.ForeColor = MyDialog.Color
            GroupBox25.ForeColor = MyDialog.Color
            GroupBox26.ForeColor = MyDialog.Color
            GroupBox30.ForeColor = MyDialog.Color
            Label118.ForeColor = MyDialog.Color
            Label114.ForeColor = MyDialog.Color
            Label117.ForeColor = MyDialog.Color
            Label107.ForeColor = MyDialog.Color
            Label100.ForeColor = MyDialog.Color
            Label106.ForeColor = MyDialog.Color

        End If
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "border", Nothing)
        If (regresult Is Nothing) Then

        Else
            regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "border", Nothing)
            temp = Color.FromArgb(Integer.Parse(regresult))
            MyDialog.Color = temp
            ' The border color fills the tab pages and the Settings background.
            TabPage1.BackColor = MyDialog.Color
            TabPage2.BackColor = MyDialog.Color
            TabPage3.BackColor = MyDialog.Color
            TabPage5.BackColor = MyDialog.Color
            TabPage6.BackColor = MyDialog.Color
            Settings.BackColor = MyDialog.Color
        End If

        If (My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "jogspeedn", Nothing)) Is Nothing Then
            Jogs.Text = "5000"
        End If
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "jogspeedn", Nothing)
        Jogs.Text = regresult

        ' An absent JOGRPM is stored as the string 200 and then read back into RPMtoFREQ, which
        ' feeds the Jogs calculation at the end of this method.
        If (My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "JOGRPM", Nothing)) Is Nothing Then
            RPMtoFREQ.Text = "200"
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "JOGRPM", "200")
        End If
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "JOGRPM", Nothing)
        RPMtoFREQ.Text = regresult

        If (My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "HOMEspeedRPM", Nothing)) Is Nothing Then
            HOMEspeedRPM.Text = "200"
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "HOMEspeedRPM", "200")
        End If
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\absolute", "HOMEspeedRPM", Nothing)
        HOMEspeedRPM.Text = regresult

        ' Val("1.0") is 1, so a first start stores 1, and the read-back puts 1 rather than 1.0
        ' into pauseboundary.
        If (My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PauseBoundary", Nothing)) Is Nothing Then
            pauseboundary.Text = "1.0"
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PauseBoundary", Val(pauseboundary.Text))
        End If
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PauseBoundary", Nothing)
        pauseboundary.Text = regresult


        If (My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "bobbinjogspeed", Nothing)) Is Nothing Then
            BobJogSpeed.Text = "80"
        End If
        If (My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups", "MaxManualRPM", Nothing)) Is Nothing Then
            MaxManualRPM.Text = "1000"
        End If
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups", "MaxManualRPM", Nothing)
        MaxManualRPM.Text = regresult
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "bobbinjogspeed", Nothing)
        BobJogSpeed.Text = regresult

        ' travelclick and the similar values below assign the stored text first, which is empty
        ' when absent, and then replace it with the default. The AD-prefixed boxes read the
        ' StandardScriptSettings key, while their unprefixed counterparts read basic.
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "travelclick", Nothing)
        TextBox39.Text = regresult
        If (My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "travelclick", Nothing)) Is Nothing Then
            TextBox39.Text = "1.0"
        End If
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "AxisThreeTRAVEL", Nothing)
        AxisThreeTRAVEL.Text = regresult
        If (My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "AxisThreeTRAVEL", Nothing)) Is Nothing Then
            AxisThreeTRAVEL.Text = "1.0"
        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "ADAxisThreeTRAVEL", Nothing)
        ADAxisThreeTRAVEL.Text = regresult
        If (My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "ADAxisThreeTRAVEL", Nothing)) Is Nothing Then
            ADAxisThreeTRAVEL.Text = "1.0"
        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "bobbinrev", Nothing)
        bobbinjogrev.Text = regresult
        If (My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "bobbinrev", Nothing)) Is Nothing Then
            bobbinjogrev.Text = "1"
        End If


        ' bobbinrev exists under both basic and StandardScriptSettings; the two values fill
        ' bobbinjogrev and ADbobbinjogrev independently, each defaulting to 1.
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "bobbinrev", Nothing)
        ADbobbinjogrev.Text = regresult
        If (My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "bobbinrev", Nothing)) Is Nothing Then
            ADbobbinjogrev.Text = "1"
        End If


        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "travelclick", Nothing)
        ADTextBox39.Text = regresult
        If (My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "travelclick", Nothing)) Is Nothing Then
            ADTextBox39.Text = "1.0"
        End If

        ' A tips value of 1 checks the box and switches that tool-tip set off; any other value,
        ' including an absent one, leaves the tips active. ToolTip1 follows the
        ' StandardScriptSettings value and ToolTip2 the basic value.
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "tips", Nothing)
        If regresult = 1 Then
            CheckBox1.Checked = True
            ToolTip1.Active = False
        Else
            CheckBox1.Checked = False
            ToolTip1.Active = True
        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "tips", Nothing)
        If regresult = 1 Then
            CheckBox2.Checked = True
            ToolTip2.Active = False
        Else
            CheckBox2.Checked = False
            ToolTip2.Active = True
        End If

        ' An absent value is first written as 1, so the unconditional read that follows finds it
        ' and checks the box again; the seed and the read agree on a first start.
        If (My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "HomewireGcheckSCRIPT", Nothing)) Is Nothing Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "HomewireGcheckSCRIPT", 1)
            HomewireGcheckSCRIPT.Checked = True
        End If


        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "HomewireGcheckSCRIPT", Nothing)
        If regresult = 1 Then
            HomewireGcheckSCRIPT.Checked = True
        Else
            HomewireGcheckSCRIPT.Checked = False
        End If


        If (My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "HideManual", Nothing)) Is Nothing Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "HideManual", 0)
            HideManual.Checked = False
        End If
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "HideManual", Nothing)
        ' HideManual 1 shows MDL and MDPANEL, hides GroupBox29, Button18, Button20 and both
        ' manual-override boxes, and unchecks those boxes. The manualmode reads further down run
        ' later and can check msover and ADmsover again while they stay hidden.
        If regresult = 1 Then
            HideManual.Checked = True
            MDL.Visible = True
            MDPANEL.Visible = True
            GroupBox29.Visible = False
            msover.Visible = False
            msover.Checked = False
            Button18.Visible = False
            ADmsover.Visible = False
            ADmsover.Checked = False
            Button20.Visible = False
        Else
            HideManual.Checked = False
            MDL.Visible = False
            MDPANEL.Visible = False
            GroupBox29.Visible = True
            msover.Visible = True
            ADmsover.Visible = True
            Button20.Visible = True

        End If

        ' checkswitchon4, ABcheckswitchon4 and doeachrun use the same pattern of seeding and then
        ' reading, with seeds of 0, 0 and 1.
        If (My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "checkswitchon4", Nothing)) Is Nothing Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "checkswitchon4", 0)
            checkswitchon4.Checked = False
        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "checkswitchon4", Nothing)
        If regresult = 1 Then
            checkswitchon4.Checked = True
        Else
            checkswitchon4.Checked = False
        End If


        If (My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "ABcheckswitchon4", Nothing)) Is Nothing Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "ABcheckswitchon4", 0)
            ABcheckswitchon4.Checked = False
        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "ABcheckswitchon4", Nothing)
        If regresult = 1 Then
            ABcheckswitchon4.Checked = True
        Else
            ABcheckswitchon4.Checked = False
        End If


        If (My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "doeachrun", Nothing)) Is Nothing Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "doeachrun", 1)
            doeachrun.Checked = True
        End If


        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "doeachrun", Nothing)
        If regresult = 1 Then
            doeachrun.Checked = True
        Else
            doeachrun.Checked = False
        End If

        If (My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "HomewireGcheckAUTO", Nothing)) Is Nothing Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "HomewireGcheckAUTO", 1)
            HomewireGcheckAUTO.Checked = True
        End If


        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "HomewireGcheckAUTO", Nothing)
        If regresult = 1 Then
            HomewireGcheckAUTO.Checked = True
        Else
            HomewireGcheckAUTO.Checked = False
        End If

        ' returntozero and the two counter-jog values are read without seeding, so an absent value
        ' reads as 0 and unchecks the box. CheckBox3 follows incrementcounterjog and CheckBox4
        ' follows ADincrementcounterjog, both under basic.
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "returntozero", Nothing)
        If regresult = 1 Then
            returntozero.Checked = True
        Else
            returntozero.Checked = False
        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "incrementcounterjog", Nothing)
        If regresult = 1 Then
            CheckBox3.Checked = True

        Else
            CheckBox3.Checked = False
        End If


        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "ADincrementcounterjog", Nothing)
        If regresult = 1 Then
            CheckBox4.Checked = True

        Else
            CheckBox4.Checked = False
        End If

        ' msover takes manualmode from basic, and ADmsover takes manualmode from
        ' StandardScriptSettings.
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "manualmode", Nothing)
        If regresult = 1 Then
            msover.Checked = True
        Else
            msover.Checked = False
        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "manualmode", Nothing)
        If regresult = 1 Then
            ADmsover.Checked = True
        Else
            ADmsover.Checked = False
        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "DisengageendOfScript", Nothing)
        If regresult = 1 Then
            DisengageendOfScript.Checked = True
        Else
            DisengageendOfScript.Checked = False
        End If

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "Repeatloop", Nothing)
        If regresult = 1 Then
            Repeatloop.Checked = True
        Else
            Repeatloop.Checked = False
        End If

        enreg()
        enreg2()
        enreg3()
        enreg4()
        ' Setting SelectedIndex to 0 needs each list to hold at least one item by this point;
        ' otherwise it throws ArgumentOutOfRangeException.
        TPLCombo.SelectedIndex = 0
        TPLComboSelect.SelectedIndex = 0
        ' When the first template entry is the placeholder text, the mix name box starts at MTPL1.
        If TPLComboSelect.Text = "Nothing Saved Yet" Then
            mixtplname.Text = "MTPL1"
        End If
        ' The same stored LastSelected under basic drives both ComboBox1 and COMbobbinlist, so the
        ' two lists restore to the same item.
        If (My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "LastSelected", Nothing)) Is Nothing Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "LastSelected", 0)
            SelectStored(ComboBox1, 0)
            SelectStored(COMbobbinlist, 0)
        End If
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "LastSelected", Nothing)
        SelectStored(ComboBox1, regresult)
        SelectStored(COMbobbinlist, regresult)
        ' The script list reads its own LastSelected under StandardScriptSettings with no seed;
        ' when the value is absent, SelectStored receives Nothing and clears ADComboBox1's
        ' selection.
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings", "LastSelected", Nothing)
        SelectStored(ADComboBox1, regresult)

        ' Guitar Pickups keeps its own LastSelected for ComboBox3 and COMpickuplist and a separate
        ' LastSelected2 for ComboBox4.
        If (My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups", "LastSelected", Nothing)) Is Nothing Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups", "LastSelected", 0)
            SelectStored(ComboBox3, 0)
            SelectStored(COMpickuplist, 0)
        End If
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups", "LastSelected", Nothing)
        SelectStored(ComboBox3, regresult)
        SelectStored(COMpickuplist, regresult)
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups", "LastSelected2", Nothing)
        SelectStored(ComboBox4, regresult)

        switchthem()
        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "startkeymapping", Nothing)
        ' Key mappings are stored as indexes, not items. The late-bound assignment converts the
        ' stored value: an absent value becomes 0 and picks the first entry, -1 clears the list,
        ' and a number past the last item throws ArgumentOutOfRangeException. These eight
        ' assignments replace any index 0 set by the Disablebuttons block.
        StartKeyMap.SelectedIndex = regresult

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "stopkeymapping", Nothing)
        StopKeyMap.SelectedIndex = regresult

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "pausekeymapping", Nothing)
        PauseKeyMap.SelectedIndex = regresult

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "homekeymapping", Nothing)
        HomeKeyMap.SelectedIndex = regresult

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "reversekeymapping", Nothing)
        ReverseKeyMap.SelectedIndex = regresult

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "forwardkeymapping", Nothing)
        ForwardKeyMap.SelectedIndex = regresult

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "leftkeymapping", Nothing)
        LeftKeyMap.SelectedIndex = regresult

        regresult = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "rightkeymapping", Nothing)
        RightKeyMap.SelectedIndex = regresult

        ' The calculation routines are called only after every input box above has been filled, so
        ' they see the restored values.
        calcbobbinwire()

        calculateitnow1()
        ' Each derived frequency is a speed times a multiplier: RPMtoFREQ 200 with
        ' FEEDERspeedmultiplier 10 gives Jogs 2000, replacing the jogspeedn text loaded earlier.
        ' Val returns 0 for empty or non-numeric text, so a blank box gives 0 rather than an
        ' error, and the en-GB culture formats the Double result with a dot.
        Jogs.Text = Val(RPMtoFREQ.Text) * Val(FEEDERspeedmultiplier.Text)
        BobbinJogFreq.Text = Val(BobJogSpeed.Text) * Val(speedmultiplier.Text)
        SeekFspeed.Text = Val(HomeAspeed.Text) * Val(FEEDERspeedmultiplier.Text)
        HOMEspeedRPMFREQ.Text = Val(HOMEspeedRPM.Text) * Val(FEEDERspeedmultiplier.Text)
        OrthCALCS()
        ' Set last, so loaded = 1 means every setting, selection and derived value is in place.
        loaded = 1

    End Sub

    ''' <summary>
    ''' Chooses a stored value in a list as SelectedItem does on Windows: a value the list does not
    ''' hold (a name since deleted, or the 0 written on a first start) leaves the selection as it
    ''' was, where Mono would clear it.
    ''' </summary>
    Private Sub SelectStored(ByVal list As ComboBox, ByVal value As Object)
        ' Contains compares with Equals, so a stored string matches only an item equal to it as a
        ' string, and an Integer 0 never equals a string item. A Nothing value skips the test and
        ' is assigned, which clears the selection.
        If value Is Nothing OrElse list.Items.Contains(value) Then list.SelectedItem = value
    End Sub

End Class
End Namespace
