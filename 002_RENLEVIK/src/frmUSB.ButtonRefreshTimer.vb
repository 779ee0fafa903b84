' Part of the main form that keeps the jog and motion buttons in step with their enabled state on
' every Timer4 tick, turns pending start, stop, pause and home requests held in shared integer
' flags into button clicks, and handles the setup fields of the LVDT, analysis and SCAT panels.
' Each trigger flag holds 1, 2 or 3 to pick one of three button sets, and the tick clears the flag
' before acting, so each request is used once. Most setup fields save their numeric value to a
' per-user registry key as soon as their text or check state changes. Code that assigns those
' controls, such as the preset and reset buttons, therefore also rewrites the registry through
' those handlers. Changes to winding width and segment count also recompute the step-aligned
' widths in LVDTcalcit.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Math
Imports VB = Microsoft.VisualBasic


Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each tick does three jobs in order: set the arrow images from each button's Enabled state,
    ''' act on any pending trigger flag, then recolour the motion buttons. A home trigger that
    ''' clicks its button returns at once, so the colour refresh is skipped for that tick and
    ''' catches up on the next.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick

        ' Each jog arrow shows either its normal image or its "_dis" image, chosen only from
        ' Enabled. Code elsewhere can enable or disable a jog button without touching images, and
        ' the change shows within one tick.
        If reversebobbinjog.Enabled Then
            reversebobbinjog.BackgroundImage = My.Resources.uparrow
        Else
            reversebobbinjog.BackgroundImage = My.Resources.uparrow_dis
        End If
        If forwardbobbinjog.Enabled Then
            forwardbobbinjog.BackgroundImage = My.Resources.downarrow
        Else
            forwardbobbinjog.BackgroundImage = My.Resources.downarrow_dis
        End If
        If Button24.Enabled Then
            Button24.BackgroundImage = My.Resources.leftarrow
        Else
            Button24.BackgroundImage = My.Resources.leftarrow_dis
        End If
        If Button25.Enabled Then
            Button25.BackgroundImage = My.Resources.rightarrow
        Else
            Button25.BackgroundImage = My.Resources.rightarrow_dis
        End If

        If Button23.Enabled Then
            Button23.BackgroundImage = My.Resources.uparrow
        Else
            Button23.BackgroundImage = My.Resources.uparrow_dis
        End If
        If Button22.Enabled Then
            Button22.BackgroundImage = My.Resources.downarrow
        Else
            Button22.BackgroundImage = My.Resources.downarrow_dis
        End If

        If ADBobbinjogR.Enabled Then
            ADBobbinjogR.BackgroundImage = My.Resources.uparrow
        Else
            ADBobbinjogR.BackgroundImage = My.Resources.uparrow_dis
        End If
        If ADBobbinjogF.Enabled Then
            ADBobbinjogF.BackgroundImage = My.Resources.downarrow
        Else
            ADBobbinjogF.BackgroundImage = My.Resources.downarrow_dis
        End If
        If ADButton24.Enabled Then
            ADButton24.BackgroundImage = My.Resources.leftarrow
        Else
            ADButton24.BackgroundImage = My.Resources.leftarrow_dis
        End If
        If ADButton25.Enabled Then
            ADButton25.BackgroundImage = My.Resources.rightarrow
        Else
            ADButton25.BackgroundImage = My.Resources.rightarrow_dis
        End If

        If Button74.Enabled Then
            Button74.BackgroundImage = My.Resources.uparrow
        Else
            Button74.BackgroundImage = My.Resources.uparrow_dis
        End If
        If Button73.Enabled Then
            Button73.BackgroundImage = My.Resources.downarrow
        Else
            Button73.BackgroundImage = My.Resources.downarrow_dis
        End If

        If SinButton35.Enabled Then
            SinButton35.BackgroundImage = My.Resources.uparrow
        Else
            SinButton35.BackgroundImage = My.Resources.uparrow_dis
        End If
        If SinButton34.Enabled Then
            SinButton34.BackgroundImage = My.Resources.downarrow
        Else
            SinButton34.BackgroundImage = My.Resources.downarrow_dis
        End If
        If SinmButton1.Enabled Then
            SinmButton1.BackgroundImage = My.Resources.leftarrow
        Else
            SinmButton1.BackgroundImage = My.Resources.leftarrow_dis
        End If
        If SinmButton2.Enabled Then
            SinmButton2.BackgroundImage = My.Resources.rightarrow
        Else
            SinmButton2.BackgroundImage = My.Resources.rightarrow_dis
        End If

        ' countflasher cycles through 0 to 9, so it is 0 on one tick in ten. The pause buttons
        ' below use that tick to flash.
        countflasher = countflasher + 1
        If countflasher = 10 Then countflasher = 0


        ' The flag value picks the button set: 1 for the plain buttons, 2 for the AD buttons, 3
        ' for the Sin buttons. The flag is cleared before the click, so the request is used up
        ' even when the target button is disabled and nothing is clicked. A flag holding any other
        ' value is never cleared here.
        If Astarttrig = 1 Then
            Astarttrig = 0
            If Button21.Enabled Then Button21.PerformClick()
        End If
        If Astarttrig = 2 Then
            Astarttrig = 0
            If ADButton18.Enabled Then ADButton18.PerformClick()
        End If
        If Astarttrig = 3 Then
            Astarttrig = 0
            If SinmADSTART.Enabled Then SinmADSTART.PerformClick()
        End If
        If Astoptrig = 1 Then
            Astoptrig = 0
            If Button12.Enabled Then Button12.PerformClick()
        End If
        If Astoptrig = 2 Then
            Astoptrig = 0
            If ADButton12.Enabled Then ADButton12.PerformClick()
        End If
        If Astoptrig = 3 Then
            Astoptrig = 0
            If SinmButton10.Enabled Then SinmButton10.PerformClick()
        End If
        If Apausetrig = 1 Then
            Apausetrig = 0
            If Button19.Enabled Then Button19.PerformClick()
        End If
        If Apausetrig = 2 Then
            Apausetrig = 0
            If ADButton19.Enabled Then ADButton19.PerformClick()
        End If
        If Apausetrig = 3 Then
            Apausetrig = 0
            If SinmButton15.Enabled Then SinmButton15.PerformClick()
        End If

        ' A home request calls Ndelay(500) before checking the button, and it waits even if the
        ' button turns out to be disabled. After a click the tick returns at once, so any later
        ' home flag and the colour refresh wait for the next tick.
        If Ahometrig = 1 Then
            Ahometrig = 0
            Ndelay(500)
            If homeit.Enabled Then
                homeit.PerformClick()
                Exit Sub
            End If
        End If
        If Ahometrig = 2 Then
            Ahometrig = 0
            Ndelay(500)
            If ADhomeit.Enabled Then
                ADhomeit.PerformClick()
                Exit Sub
            End If
        End If
        If Ahometrig = 3 Then
            Ahometrig = 0
            Ndelay(500)
            If SinBEThome.Enabled Then
                SinBEThome.PerformClick()
                Exit Sub
            End If
        End If

        ' Enabled buttons get their role colour and disabled ones get LightGray, so colour alone
        ' shows which actions are currently allowed.
        If homeit.Enabled Then
            homeit.BackColor = Color.Yellow
        Else
            homeit.BackColor = Color.LightGray
        End If
        ' While pauseit is 1, the pause button is Red on the tick where countflasher is 0 and
        ' LawnGreen on the other nine, which gives a short blink. When not paused it stays
        ' DeepSkyBlue.
        If Button19.Enabled Then
            If pauseit = 1 Then

                If countflasher = 0 Then Button19.BackColor = Color.Red Else Button19.BackColor = Color.LawnGreen

            Else
                Button19.BackColor = Color.DeepSkyBlue
            End If
        Else
            Button19.BackColor = Color.LightGray
        End If
        If Button12.Enabled Then
            Button12.BackColor = Color.OrangeRed
        Else
            Button12.BackColor = Color.LightGray
        End If
        If Button21.Enabled Then
            Button21.BackColor = Color.LawnGreen
        Else
            Button21.BackColor = Color.LightGray
        End If





        If HomeAxisthree.Enabled Then
            HomeAxisthree.BackColor = Color.LightGreen
        Else
            HomeAxisthree.BackColor = Color.LightGray
        End If



        If ADhomeit.Enabled Then
            ADhomeit.BackColor = Color.Yellow
        Else
            ADhomeit.BackColor = Color.LightGray
        End If

        If ADHomeAxisthree.Enabled Then
            ADHomeAxisthree.BackColor = Color.LightGreen
        Else
            ADHomeAxisthree.BackColor = Color.LightGray
        End If
        If ADButton19.Enabled Then
            ' The AD pause button also blinks when ScriptPaused is 1. The plain and Sin pause
            ' buttons follow pauseit alone.
            If pauseit = 1 Or ScriptPaused = 1 Then
                If countflasher = 0 Then ADButton19.BackColor = Color.Red Else ADButton19.BackColor = Color.LawnGreen
            Else
                ADButton19.BackColor = Color.DeepSkyBlue
            End If
        Else
            ADButton19.BackColor = Color.LightGray
        End If
        If ADButton12.Enabled Then
            ADButton12.BackColor = Color.OrangeRed
        Else
            ADButton12.BackColor = Color.LightGray
        End If
        If ADButton18.Enabled Then
            ADButton18.BackColor = Color.LawnGreen
        Else
            ADButton18.BackColor = Color.LightGray
        End If

        ' sine stuff

        If SinBEThome.Enabled Then
            SinBEThome.BackColor = Color.Yellow
        Else
            SinBEThome.BackColor = Color.LightGray
        End If
        If SinmButton15.Enabled Then
            If pauseit = 1 Then
                If countflasher = 0 Then SinmButton15.BackColor = Color.Red Else SinmButton15.BackColor = Color.LawnGreen
            Else
                SinmButton15.BackColor = Color.DeepSkyBlue
            End If
        Else
            SinmButton15.BackColor = Color.LightGray
        End If
        If SinmButton10.Enabled Then
            SinmButton10.BackColor = Color.OrangeRed
        Else
            SinmButton10.BackColor = Color.LightGray
        End If
        If SinmADSTART.Enabled Then
            SinmADSTART.BackColor = Color.LawnGreen
        Else
            SinmADSTART.BackColor = Color.LightGray
        End If

        ' Checked option boxes turn yellow so an active mode stands out, and they go back to white
        ' when unchecked.
        If CheckMoveWireGuide.Checked = True Then
            CheckMoveWireGuide.BackColor = Color.Yellow
        Else
            CheckMoveWireGuide.BackColor = Color.White
        End If
        If returntozero.Checked = True Then
            returntozero.BackColor = Color.Yellow
        Else
            returntozero.BackColor = Color.White
        End If
        If ADreturntozero.Checked = True Then
            ADreturntozero.BackColor = Color.Yellow
        Else
            ADreturntozero.BackColor = Color.White
        End If

        ' The disengage and simulate buttons use the same rule as above: a role colour when
        ' enabled, LightGray when disabled.
        If DisengageMotors.Enabled Then
            DisengageMotors.BackColor = Color.LightCoral
        Else
            DisengageMotors.BackColor = Color.LightGray
        End If
        If Ssimulate.Enabled Then
            Ssimulate.BackColor = Color.Chartreuse
        Else
            Ssimulate.BackColor = Color.LightGray
        End If
        If Asimulate.Enabled Then
            Asimulate.BackColor = Color.Chartreuse
        Else
            Asimulate.BackColor = Color.LightGray
        End If

        If ADDisengageMotors.Enabled Then
            ADDisengageMotors.BackColor = Color.LightCoral
        Else
            ADDisengageMotors.BackColor = Color.LightGray
        End If
        If Button42.Enabled Then
            Button42.BackColor = Color.LightCoral
        Else
            Button42.BackColor = Color.LightGray
        End If


    End Sub


    ''' <summary>
    ''' Sends one HID report with byte 57 set to 1 and bytes 0, 1, 46, 47, 55 and 62 cleared. This
    ''' method writes no other BufferOut entries, so they keep whatever values they already held.
    ''' replytype is left at 1 after the call, while processorid is 1 only around the write and is
    ''' reset to 0 afterwards.
    ''' </summary>
    Private Sub ProID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProID.Click
        replytype = 1
        processorid = 1
        BufferOut(57) = 1

        BufferOut(0) = 0

        BufferOut(1) = 0
        BufferOut(55) = 0
        BufferOut(47) = 0
        BufferOut(46) = 0
        BufferOut(62) = 0
        ' The report goes to the device matched by VendorID and ProductID, and the buffer is
        ' passed by its first element.
        HIDDLLInterface.hidWriteEx(VendorID, ProductID, BufferOut(0))
        processorid = 0
    End Sub

    ''' <summary>
    ''' Restores the preset for the selected calculation: RadioButton2 picks the Calc2 set,
    ''' otherwise the Calc1 set is used. It first clears the result grid and text, and it ends by
    ''' disabling NEXTButton and turning it gray.
    ''' </summary>
    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click
        DataGridView1.Rows.Clear()
        LVDTRichTextBox1.Text = ""
        If RadioButton2.Checked = True Then
            LVDTWindingWidth.Text = "1.8"
            ' Each value is saved here explicitly. Assigning Text also raises that field's
            ' TextChanged handler, which saves the same value again to the same subkey when the
            ' text actually changes.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTWindingWidth", Val(LVDTWindingWidth.Text))
            ' LVDTWindingWidth is set before LVDTSegments, so its handler first runs LVDTcalcit
            ' with the old segment count. Assigning the segments then runs it again, so the final
            ' segment width comes from the new pair.
            LVDTSegments.Text = "18"
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTSegments", Val(LVDTSegments.Text))

            LVDTSlope.Text = "5.34"
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTSlope", Val(LVDTSlope.Text))
            LVDTWireSize.Text = "0.004"

            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTWireSize", Val(LVDTWireSize.Text))
            LVDTRPMout.Text = "300"
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTRPMout", Val(LVDTRPMout.Text))

            ' Calc2 uses wire size and not turns per inch, so this branch shows the wire size
            ' field with its labels and hides turns per inch. The Calc1 branch does the opposite
            ' and leaves LVDTWireSize's text unchanged.
            LVDTTurnPerInch.Visible = False
            Label213.Visible = False
            Label224.Visible = True
            Label225.Visible = True
            LVDTWireSize.Visible = True


        Else
            LVDTWindingWidth.Text = "1.75"
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTWindingWidth", Val(LVDTWindingWidth.Text))
            LVDTSegments.Text = "20"
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTSegments", Val(LVDTSegments.Text))
            LVDTSlope.Text = "-76.3206"
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTSlope", Val(LVDTSlope.Text))

            LVDTRPMout.Text = "300"
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTRPMout", Val(LVDTRPMout.Text))

            LVDTTurnPerInch.Text = "172.54"
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTTurnPerInch", Val(LVDTTurnPerInch.Text))

            LVDTTurnPerInch.Visible = True
            Label213.Visible = True
            Label224.Visible = False
            Label225.Visible = False
            LVDTWireSize.Visible = False
        End If


        NEXTButton.Enabled = False
        NEXTButton.BackColor = Color.Gray
    End Sub

    ''' <summary>
    ''' Moves from the Sin script editor to the analysis panel. It refuses to run with an empty
    ''' script, resets the layer options, copies the motor resolutions from the machine settings,
    ''' swaps the panels and copies the script text into ANARichTextBox1.
    ''' </summary>
    Private Sub Button48_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button48.Click
        If Sinmrichtextbox4.Text = String.Empty Then
            MsgBox("Please load script or add command first")
            Exit Sub
        End If
        ' Unchecking PleaseAddturns and ABSpauseeachlayer and setting layers also saves these
        ' values through their change handlers further down.
        PleaseAddturns.Checked = False

        layers.Text = 1
        ABSpauseeachlayer.Checked = False
        LVDTTraversemotorresolution.Text = stepmm.Text
        ANATraversemotorresolution.Text = stepmm.Text

        ' The spindle resolution is the reciprocal of stepsrev; for example, 200 gives 0.005. Val
        ' returns a Double, so an empty or zero stepsrev divides by zero as a Double and gives
        ' Infinity rather than an exception.
        LVDTSpindleMotorResolution.Text = 1 / Val(stepsrev.Text)
        ANASpindleMotorResolution.Text = 1 / Val(stepsrev.Text)


        GroupBox38.Visible = False
        LVDTPanel.Visible = False
        LVDTPanel.SendToBack()
        ANARichTextBox2.Text = ""
        finaloutput.Text = ""
        FRRichTextBox5.Text = ""
        ANARichTextBox2.Text = ""
        firstconvert.Text = ""
        abramp = 1
        layers.Text = "1"
        GroupBox37.Visible = False
        Anapanel.Visible = True
        Anapanel.BringToFront()
        Label226.Visible = False
        ANARichTextBox1.Text = Sinmrichtextbox4.Text

    End Sub

    ''' <summary>
    ''' The value is saved on every text change, and RadioButton2 decides whether it goes under
    ''' Calc2 or Calc1, so each preset keeps its own stored copy. Val reads only the leading number:
    ''' "300rpm" stores 300, and text with no leading number stores 0.
    ''' </summary>
    Private Sub LVDTRPMout_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LVDTRPMout.TextChanged
        If RadioButton2.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTRPMout", Val(LVDTRPMout.Text))
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTRPMout", Val(LVDTRPMout.Text))
        End If
    End Sub

    Private Sub LVDTSlope_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LVDTSlope.TextChanged
        If RadioButton2.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTSlope", Val(LVDTSlope.Text))

        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTSlope", Val(LVDTSlope.Text))
        End If
    End Sub

    ''' <summary>
    ''' The step-aligned widths are recomputed before saving, so the shown segment width follows
    ''' every edit.
    ''' </summary>
    Private Sub LVDTSegments_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LVDTSegments.TextChanged
        LVDTcalcit()
        If RadioButton2.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTSegments", Val(LVDTSegments.Text))
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTSegments", Val(LVDTSegments.Text))
        End If
    End Sub

    Private Sub LVDTWindingWidth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LVDTWindingWidth.TextChanged
        LVDTcalcit()
        If RadioButton2.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTWindingWidth", Val(LVDTWindingWidth.Text))
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTWindingWidth", Val(LVDTWindingWidth.Text))
        End If
    End Sub

    ''' <summary>
    ''' The winding width and the segment width, each cut down to whole traverse steps.
    ''' </summary>
    Private Sub LVDTcalcit()
        ' Worked example with width 1.8, resolution 0.007 and 18 segments: 1.8 / 0.007 = 257.14,
        ' Int keeps 257 whole steps, and the calculated width is 257 × 0.007 = 1.799. Int rounds
        ' down, so a negative ratio moves further from zero.
        Dim number3 As Object = Int(Val(LVDTWindingWidth.Text) / Val(LVDTTraversemotorresolution.Text))
        LVDTwindingwidthcalculated.Text = number3 * Val(LVDTTraversemotorresolution.Text)
        ' 1.799 / 18 = 0.099944, and the four-decimal format rounds this to 0000.0999. That
        ' rounded text is what the next line reads back.
        LVDTSegmentWidth.Text = Format(Val(LVDTwindingwidthcalculated.Text) / Val(LVDTSegments.Text), "0000.0000")
        ' 0.0999 / 0.007 = 14.27, which truncates to 14 steps, so the segment width becomes 0.098.
        ' Segments times segment width can fall short of the calculated width: 18 × 0.098 = 1.764
        ' against 1.799.
        number3 = Int(Val(LVDTSegmentWidth.Text) / Val(LVDTTraversemotorresolution.Text))
        LVDTSegmentWidth.Text = number3 * Val(LVDTTraversemotorresolution.Text)
    End Sub

    Private Sub LVDTWireSize_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LVDTWireSize.TextChanged
        If RadioButton2.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTWireSize", Val(LVDTWireSize.Text))

        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTWireSize", Val(LVDTWireSize.Text))
        End If
    End Sub

    Private Sub LVDTTurnPerInch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LVDTTurnPerInch.TextChanged
        If RadioButton2.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTTurnPerInch", Val(LVDTTurnPerInch.Text))
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTTurnPerInch", Val(LVDTTurnPerInch.Text))
        End If
    End Sub


    ''' <summary>
    ''' These settings are saved under the shared LVDT key whatever RadioButton2 says, so both
    ''' presets use the same start RPM, ramp, layer and extra-turn values.
    ''' </summary>
    Private Sub startRPM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles startRPM.TextChanged
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "startRPM", Val(startRPM.Text))
    End Sub

    Private Sub rampturns_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rampturns.TextChanged
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "rampturns", Val(rampturns.Text))
    End Sub

    Private Sub rpmsteps_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rpmsteps.TextChanged
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "rpmsteps", Val(rpmsteps.Text))
    End Sub

    Private Sub layers_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles layers.TextChanged
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "layers", Val(layers.Text))
    End Sub

    Private Sub AddTurnsatend_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddTurnsatend.TextChanged
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "AddTurnsatend", Val(AddTurnsatend.Text))
    End Sub

    Private Sub ExtraTurnPitch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtraTurnPitch.TextChanged
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "ExtraTurnPitch", Val(ExtraTurnPitch.Text))
    End Sub

    ''' <summary>
    ''' Check boxes save an integer 1 or 0 rather than a number read from text.
    ''' </summary>
    Private Sub ABSpauseeachlayer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABSpauseeachlayer.CheckedChanged
        If ABSpauseeachlayer.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "ABSpauseeachlayer", 1)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "ABSpauseeachlayer", 0)
        End If
    End Sub

    Private Sub PleaseAddturns_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PleaseAddturns.CheckedChanged
        If PleaseAddturns.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "PleaseAddturns", 1)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "PleaseAddturns", 0)
        End If
    End Sub

    Private Sub AddTurnsLeft_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddTurnsLeft.CheckedChanged
        If AddTurnsLeft.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "AddTurnsLeft", 1)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "AddTurnsLeft", 0)
        End If

    End Sub

    ''' <summary>
    ''' This handler reads AddTurnsLeft, not RadioButton4, so a change to either control saves
    ''' AddTurnsLeft's current state under the same value name.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If AddTurnsLeft.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "AddTurnsLeft", 1)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "AddTurnsLeft", 0)
        End If

    End Sub

    ''' <summary>
    ''' Restores the defaults by assigning the controls, so each change is saved through the
    ''' handlers above. A check box that is already in its default state raises no CheckedChanged
    ''' and is not rewritten.
    ''' </summary>
    Private Sub Resetlvr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Resetlvr.Click

        startRPM.Text = "50"
        rampturns.Text = "5"
        rpmsteps.Text = "50"
        layers.Text = "1"
        AddTurnsatend.Text = "50"
        ExtraTurnPitch.Text = "0.1"
        ABSpauseeachlayer.Checked = False
        PleaseAddturns.Checked = False
        AddTurnsLeft.Checked = True
    End Sub


    ''' <summary>
    ''' Steps the wire size down by 0.0125 while it is above 0.025, then recomputes turns per layer,
    ''' the height they fill and the layer count. Starting from 0.05, presses give 0.0375 and then
    ''' 0.0250; after that, 0.025 is not greater than 0.025, so further presses do nothing.
    ''' </summary>
    Private Sub SCATButton52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SCATButton52.Click

        If Val(SCATwiresize.Text) > 0.025 Then
            ' Formatting to four decimals and reading the text back on the next press stops
            ' repeated subtraction from adding floating-point drift.
            SCATwiresize.Text = Format(Val(SCATwiresize.Text) - 0.0125, "0.0000")
            ' Example: pickup height 1.0 and wire 0.0375 give 26.67, truncated to 26 turns per
            ' layer. The calculated height is 26 × 0.0375 = 0.975, and 100 windings give 100 / 26
            ' = 3.846, shown as 3.85 layers.
            SCATwindsperlayer.Text = Val(SCATpickupheight.Text) / Val(SCATwiresize.Text)
            SCATwindsperlayer.Text = Int(Val(SCATwindsperlayer.Text))
            SCATcalculatedheight.Text = Int(Val(SCATwindsperlayer.Text)) * Val(SCATwiresize.Text)
            SCATcalculatedlayers.Text = Format(Val(SCATwindings.Text) / Val(SCATwindsperlayer.Text), "0.00")
        End If
    End Sub


End Class
End Namespace
