Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared without a type, so it holds an Object; the handlers shown only ever reset it to 0.
    ''' </summary>
    Dim disableALLKEYS


    ''' <summary>
    ''' Fires when the button is checked and when it is unchecked, so this one handler loads the
    ''' inputs for whichever mode is now active.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        'If you check Pitch Layer then the
        'you do not need a slope or turns per inch
        DataGridView1.Rows.Clear()
        LVDTRichTextBox1.Text = ""
        Dim regKeyValue As Object

        If RadioButton2.Checked = True Then


            ' GetValue returns Nothing when the key or the value is absent, and that is what
            ' selects the default.
            If My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTWindingWidth", Nothing) Is Nothing Then

            Else
                regKeyValue = My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTWindingWidth", Nothing)
                ' The registry value is an Object and is converted implicitly to the box's text.
                LVDTWindingWidth.Text = regKeyValue
            End If
            If My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTSegments", Nothing) Is Nothing Then
                LVDTSegments.Text = "18"
            Else
                regKeyValue = My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTSegments", Nothing)
                LVDTSegments.Text = regKeyValue
            End If
            ' Slope is loaded in Calc2 even though the box is hidden below, so the saved value
            ' survives a switch back to Calc1.
            If My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTSlope", Nothing) Is Nothing Then
                LVDTSlope.Text = "5.34"
            Else
                regKeyValue = My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTSlope", Nothing)
                LVDTSlope.Text = regKeyValue
            End If


            If My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTWireSize", Nothing) Is Nothing Then
                LVDTWireSize.Text = "0.004"
            Else
                regKeyValue = My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTWireSize", Nothing)
                LVDTWireSize.Text = regKeyValue
            End If


            If My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTRPMout", Nothing) Is Nothing Then
                LVDTRPMout.Text = "300"
            Else
                regKeyValue = My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTRPMout", Nothing)
                LVDTRPMout.Text = regKeyValue
            End If


            ' Calc2 works from wire size, so the slope and turns-per-inch inputs and their labels
            ' are hidden and the wire-size input is shown.
            LVDTSlope.Visible = False
            Label222.Visible = False
            LVDTTurnPerInch.Visible = False
            Label213.Visible = False
            Label224.Visible = True
            Label225.Visible = True
            LVDTWireSize.Visible = True

            ' Records the chosen mode under the parent LVDT key: 2 means Calc2 and 1 means Calc1.
            ' Each mode keeps its own values under a Calc1 or Calc2 subkey.
            My.Computer.Registry.SetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "LVDTCALC", 2) '2 is for Calc2
        Else

            ' Calc1 defaults: width 1.75, 20 segments, slope -76.3206, 172.54 turns per inch and
            ' 300 RPM.
            If My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTWindingWidth", Nothing) Is Nothing Then
                LVDTWindingWidth.Text = "1.75"
            Else
                regKeyValue = My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTWindingWidth", Nothing)
                LVDTWindingWidth.Text = regKeyValue
            End If

            If My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTSegments", Nothing) Is Nothing Then
                LVDTSegments.Text = "20"
            Else
                regKeyValue = My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTSegments", Nothing)
                LVDTSegments.Text = regKeyValue
            End If


            If My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTSlope", Nothing) Is Nothing Then

                LVDTSlope.Text = "-76.3206"
            Else
                regKeyValue = My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTSlope", Nothing)
                LVDTSlope.Text = regKeyValue
            End If


            If My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTTurnPerInch", Nothing) Is Nothing Then
                LVDTTurnPerInch.Text = "172.54"
            Else
                regKeyValue = My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTTurnPerInch", Nothing)
                LVDTTurnPerInch.Text = regKeyValue
            End If

            If My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTRPMout", Nothing) Is Nothing Then
                LVDTRPMout.Text = "300"
            Else
                regKeyValue = My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTRPMout", Nothing)
                LVDTRPMout.Text = regKeyValue
            End If

            ' Calc1 needs slope and turns per inch but not wire size, the reverse of Calc2.
            LVDTSlope.Visible = True
            Label222.Visible = True
            LVDTTurnPerInch.Visible = True
            Label213.Visible = True
            Label224.Visible = False
            Label225.Visible = False
            LVDTWireSize.Visible = False
            My.Computer.Registry.SetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "LVDTCALC", 1) 'calc1
        End If

    End Sub

    ''' <summary>
    ''' The mode is chosen from RadioButton2's state, not from MCcalc's own, so both handlers
    ''' resolve to the same mode for the same button state.
    ''' </summary>
    Private Sub MCcalc_CheckedChanged(sender As Object, e As EventArgs) Handles MCcalc.CheckedChanged
        'If you check Pitch Layer then the
        'you do not need a slope or turns per inch
        DataGridView1.Rows.Clear()
        LVDTRichTextBox1.Text = ""
        Dim regKeyValue As Object

        If RadioButton2.Checked = True Then


            If My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTWindingWidth", Nothing) Is Nothing Then

                LVDTWindingWidth.Text = "1.8"
            Else
                regKeyValue = My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTWindingWidth", Nothing)
                LVDTWindingWidth.Text = regKeyValue
            End If
            If My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTSegments", Nothing) Is Nothing Then
                LVDTSegments.Text = "18"
            Else
                regKeyValue = My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTSegments", Nothing)
                LVDTSegments.Text = regKeyValue
            End If
            If My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTSlope", Nothing) Is Nothing Then
                LVDTSlope.Text = "5.34"
            Else
                regKeyValue = My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTSlope", Nothing)
                LVDTSlope.Text = regKeyValue
            End If


            If My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTWireSize", Nothing) Is Nothing Then
                LVDTWireSize.Text = "0.004"
            Else
                regKeyValue = My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTWireSize", Nothing)
                LVDTWireSize.Text = regKeyValue
            End If


            If My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTRPMout", Nothing) Is Nothing Then
                LVDTRPMout.Text = "300"
            Else
                regKeyValue = My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTRPMout", Nothing)
                LVDTRPMout.Text = regKeyValue
            End If


            ' Unlike the RadioButton2 handler, this branch leaves the slope box's visibility as it
            ' was.
            LVDTTurnPerInch.Visible = False
            Label213.Visible = False
            Label224.Visible = True
            Label225.Visible = True
            LVDTWireSize.Visible = True

            My.Computer.Registry.SetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "LVDTCALC", 2) '2 is for Calc2
        Else


            ' In this branch a missing registry value has no default, so the box keeps the text it
            ' already holds.
            If My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTWindingWidth", Nothing) Is Nothing Then
            Else
                regKeyValue = My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTWindingWidth", Nothing)
                LVDTWindingWidth.Text = regKeyValue
            End If

            If My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTSegments", Nothing) Is Nothing Then
            Else
                regKeyValue = My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTSegments", Nothing)
                LVDTSegments.Text = regKeyValue
            End If


            If My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTSlope", Nothing) Is Nothing Then
            Else
                regKeyValue = My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTSlope", Nothing)
                LVDTSlope.Text = regKeyValue
            End If


            If My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTTurnPerInch", Nothing) Is Nothing Then
            Else
                regKeyValue = My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTTurnPerInch", Nothing)
                LVDTTurnPerInch.Text = regKeyValue
            End If

            If My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTRPMout", Nothing) Is Nothing Then
            Else
                regKeyValue = My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc1", "LVDTRPMout", Nothing)
                LVDTRPMout.Text = regKeyValue
            End If

            LVDTTurnPerInch.Visible = True
            Label213.Visible = True
            Label224.Visible = False
            Label225.Visible = False
            LVDTWireSize.Visible = False
            My.Computer.Registry.SetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "LVDTCALC", 1) 'calc1
        End If

    End Sub

    Private Sub NEXTButton_Click(sender As Object, e As EventArgs) Handles NEXTButton.Click
        ' SendToBack and BringToFront set the order of the two overlapping panels, so only
        ' Anapanel is on top.
        LVDTPanel.Visible = False
        LVDTPanel.SendToBack()
        ' Clears the previous calculation's text so a fresh run does not show stale output.
        ANARichTextBox2.Text = ""
        Anapanel.Visible = True
        Anapanel.BringToFront()
    End Sub

    Private Sub Button45_Click(sender As Object, e As EventArgs) Handles Button45.Click
        Anapanel.Visible = False
        Anapanel.SendToBack()
        ' Leaving the panel always ends with Button46 disabled and grey. It becomes usable again
        ' only after a calculation has run.
        disableALLKEYS = 0
        Button46.Enabled = False
        Button46.BackColor = Drawing.Color.Gray
    End Sub
    Private Sub ANAButton1_Click(sender As Object, e As EventArgs) Handles ANAButton1.Click

        ' The arguments are bound by position at run time, so their order must match Run exactly.
        ' The numeric inputs are passed as raw text from the boxes.
        LVDTCalc.Run(ANARichTextBox1, firstconvert, ANARichTextBox2, FRRichTextBox5, finaloutput, layers.Text, ABSpauseeachlayer.Checked, ANASpindleMotorResolution.Text, ANATraversemotorresolution.Text, PleaseAddturns.Checked, AddTurnsatend.Text, ExtraTurnPitch.Text, AddTurnsLeft.Checked, rampturns.Text, rpmsteps.Text, startRPM.Text)
        ' The copy button is enabled only after Run returns. If Run throws, Button46 stays
        ' disabled and grey.
        Button46.Enabled = True
        Button46.BackColor = Drawing.Color.LawnGreen

    End Sub

    Private Sub Button46_Click(sender As Object, e As EventArgs) Handles Button46.Click
        ' The editor is emptied first, so it holds only the finished program after the copy.
        Sinmrichtextbox4.Text = ""
        Anapanel.Visible = False
        Anapanel.SendToBack()
        ' This resets the same state as closing the panel with Button45, so either exit leaves the
        ' copy button disabled.
        disableALLKEYS = 0
        Button46.Enabled = False
        ' Copies the finished program text from finaloutput into the main program editor.
        Sinmrichtextbox4.Text = finaloutput.Text
        Delay(500)
        Button46.BackColor = Drawing.Color.Gray
        ' Called only after the editor holds the new program text.
        Call enumerateit()
    End Sub
End Class
End Namespace
