' Drives the LVDT winding calculator on frmUSB. Two mode radio buttons load each mode's saved or
' default inputs from the current user's registry and show the fields that mode uses. Calculate
' turns width, segment count and either turns per inch with a slope or a wire size into a
' per-segment table and comma-separated lines. Those lines go to the LVDT text box and also to
' ANARichTextBox1, which the ramping panel later passes to LVDTCalc.Run. The panels open in order:
' LVDTclick shows the calculator, NEXT swaps to the ramping panel, ANAButton1 runs the conversion
' and enables Button46, and Button46 copies finaloutput out and calls enumerateit.
Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared without a type, so it holds an Object. LVDTclick sets it to 1 while the LVDT panel
    ''' is open, and the panels' exits set it back to 0.
    ''' </summary>
    Dim disableALLKEYS


    ''' <summary>
    ''' Reloads the inputs for the mode RadioButton2 now selects. When it is checked, values come
    ''' from the Calc2 subkey and the form uses wire size; otherwise they come from Calc1 with slope
    ''' and turns per inch. Each value is read once to test for Nothing (a missing key or value) and
    ''' again to use it, and a missing value falls back to the literal in that branch. The old table
    ''' and text are cleared first because they no longer match the mode.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        'If you check Pitch Layer then the
        'you do not need a slope or turns per inch
        DataGridView1.Rows.Clear()
        LVDTRichTextBox1.Text = ""
        Dim regKeyValue As Object

        If RadioButton2.Checked = True Then


            ' Unlike the other Calc2 values, a missing width has no default here and leaves
            ' whatever the box already holds.
            If My.Computer.Registry.GetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT\Calc2", "LVDTWindingWidth", Nothing) Is Nothing Then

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


            ' Calc2 hides slope and turns per inch and shows wire size, matching the inputs the
            ' non-MCcalc branch of LVDTCalculate3 reads.
            LVDTSlope.Visible = False
            Label222.Visible = False
            LVDTTurnPerInch.Visible = False
            Label213.Visible = False
            Label224.Visible = True
            Label225.Visible = True
            LVDTWireSize.Visible = True

            ' The chosen mode is stored as 1 or 2 under LVDTCALC in the parent LVDT key, beside
            ' the Calc1 and Calc2 subkeys.
            My.Computer.Registry.SetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "LVDTCALC", 2) '2 is for Calc2
        Else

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
    ''' Does the same reload when MCcalc changes, but it still branches on RadioButton2.Checked, not
    ''' on MCcalc. Its Calc2 branch supplies a 1.8 width default and never hides the slope box. Its
    ''' Calc1 branch has no defaults, so any missing Calc1 value keeps the text already in the box.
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


            ' Only turns per inch is hidden here; LVDTSlope and Label222 keep whatever visibility
            ' they already had.
            LVDTTurnPerInch.Visible = False
            Label213.Visible = False
            Label224.Visible = True
            Label225.Visible = True
            LVDTWireSize.Visible = True

            My.Computer.Registry.SetValue(
"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\LVDT", "LVDTCALC", 2) '2 is for Calc2
        Else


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

    ''' <summary>
    ''' Opens the LVDT calculator over the absolute tab, with the machine resolutions copied in and
    ''' the last results cleared. NEXT is grey until Calculate has filled the table.
    ''' </summary>
    Private Sub LVDTclick_Click(sender As Object, e As EventArgs) Handles LVDTclick.Click
        LVDTPanel.Visible = True
        GroupBox38.Visible = True
        Label226.Visible = True
        GroupBox37.Visible = True
        abramp = 0
        LVDTPanel.BringToFront()

        ' Both panels get the traverse resolution straight from stepmm, and the spindle resolution
        ' as the reciprocal of steps per revolution. For example, 200 steps gives 0.005. A blank
        ' or zero stepsrev makes Val return 0, so the division yields an infinite value rather
        ' than an error.
        LVDTTraversemotorresolution.Text = stepmm.Text
        ANATraversemotorresolution.Text = stepmm.Text
        LVDTSpindleMotorResolution.Text = 1 / Val(stepsrev.Text)
        ANASpindleMotorResolution.Text = 1 / Val(stepsrev.Text)
        DataGridView1.Rows.Clear()
        LVDTRichTextBox1.Text = ""
        FRRichTextBox5.Text = ""
        finaloutput.Text = ""
        firstconvert.Text = ""
        LVDTcalcit()
        disableALLKEYS = 1
        Button46.Enabled = False
        Button46.BackColor = Color.Gray
        ' NEXT is left clickable even while painted grey.
        NEXTButton.Enabled = True
        NEXTButton.BackColor = Color.Gray
    End Sub

    ''' <summary>
    ''' Calculate: one table row and one "distance,position,rpm," line per segment, in the LVDT
    ''' text and in the ramping panel's input (ANARichTextBox1). MCcalc works from turns per inch
    ''' and the slope; the other mode from the wire size, the density rising along the width.
    ''' </summary>
    Private Sub LVDTCalculate3_Click(sender As Object, e As EventArgs) Handles LVDTCalculate3.Click
        ' ANARichTextBox1 is cleared with the table because LVDTline appends to it; without this,
        ' each click would stack its lines after the previous run's.
        DataGridView1.Rows.Clear()
        LVDTRichTextBox1.Text = ""
        ANARichTextBox1.Text = ""

        ' Most locals are late-bound Objects, and several hold the strings Format returns. VB
        ' converts those strings back to numbers when they meet arithmetic, so each formatted step
        ' also rounds the value to the format's decimals.
        Dim newpos11 As Object
        Dim newpos12 As Decimal
        Dim newpos13 As Double = 0
        Dim density As Double
        Dim feedangle, angforce, difference, distance, passed, angphi As Object
        Dim anglevelocity, angledist, anglestepsrev, startdensity, newout, angfeedmmpersec As Object
        Dim turner As Object = Val(LVDTTurnPerInch.Text)
        Dim segment As Object
        If MCcalc.Checked Then
            ' passed is one segment's width and angphi the width already covered, so each
            ' segment's turns per inch follows the linear law turner + slope × position.
            distance = 0
            passed = Val(LVDTWindingWidth.Text) / Val(LVDTSegments.Text)
            angphi = 0
            angledist = turner
            For segment = 1 To Val(LVDTSegments.Text)
                ' Each segment winds at the pitch the slope gives at its start.
                feedangle = Format(1 / angledist, "0000.000000")
                angforce = Format(feedangle * 25.4, "0000.0000")
                ' With the Calc1 defaults (width 1.75, 20 segments, 172.54 turns per inch, slope
                ' -76.3206), segment 1 is 0.0875 wide with a pitch of 0.005796, so it holds about
                ' 15.097 turns. Segment 2 then uses 172.54 - 76.3206 × 0.0875 ≈ 165.86 turns per
                ' inch.
                difference = Format(passed / feedangle, "0000.000")
                ' distance counts turns, not length. It starts as the Integer 0, and late-bound
                ' addition with the formatted string gives a Double, so the value LVDTline writes
                ' in this mode has no leading zeros.
                distance = distance + difference
                ' Position is rebuilt from turns × pitch rather than from passed, so it carries
                ' the rounding of both formatted values. Assigning the Format string to the Double
                ' parses it back at four decimals.
                newpos13 = Format(newpos13 + difference * feedangle, "0000.0000")
                ' Columns: segment, turns in the segment, cumulative turns, pitch in inches, pitch
                ' in mm, position in inches, position in mm, rpm. The mm position is also the
                ' second field LVDTline writes.
                DataGridView1.Rows.Add(CStr(segment), CStr(difference), CStr(distance), CStr(feedangle), CStr(angforce), CStr(newpos13), CStr(newpos13 * 25.4), CStr(Val(LVDTRPMout.Text)))
                LVDTline(distance, newpos13 * 25.4)
                ' The density is updated after the row is added, so segment n uses the density at
                ' its start, and segment 1 always uses turner unchanged.
                angphi = angphi + passed
                angledist = turner + Val(LVDTSlope.Text) * angphi
            Next
        Else
            ' RichTextBox1 is cleared only in this mode. LVDTSlope is not read here; the slope is
            ' derived from the wire size and shown in slopeout instead.
            RichTextBox1.Text = ""
            angledist = Val(LVDTWindingWidth.Text)
            difference = Val(LVDTWireSize.Text)
            anglestepsrev = Val(LVDTSegments.Text)
            anglevelocity = angledist / anglestepsrev
            newpos12 = 0
            ' Turns per unit width run from 1 / wire size at the start to 4 at the end.
            startdensity = 1 / difference
            ' The slope takes the density from its start value to 4 across the width. For example,
            ' wire size 0.004 gives a start of 250, and with width 1.8 the slope is (4 - 250) /
            ' 1.8 ≈ -136.67.
            newpos11 = (4 - startdensity) / angledist
            slopeout.Text = Val(newpos11)
            For segment = 1 To anglestepsrev
                ' Unlike the MCcalc branch, the density is taken at the segment's end position, so
                ' the last segment lands exactly on 4. With 18 segments of 0.1, segment 1 sits at
                ' 0.1 with density 250 - 13.67 ≈ 236.33, giving about 23.633 turns.
                newpos13 = segment * anglevelocity
                density = startdensity + newpos11 * newpos13
                newout = density * anglevelocity
                newpos12 = newpos12 + newout
                angforce = Format(newout, "0000.000")
                ' distance stays the Format string here, so the first field of each line keeps
                ' leading zeros such as 0023.633, while the position passed is the unformatted
                ' Double.
                distance = Format(newpos12, "0000.000")
                feedangle = Format(1 / density, "0000.000000")
                angfeedmmpersec = Format(25.4 / density, "0000.0000")
                DataGridView1.Rows.Add(CStr(segment), CStr(angforce), CStr(distance), CStr(feedangle), CStr(angfeedmmpersec), CStr(newpos13), CStr(newpos13 * 25.4), CStr(Val(LVDTRPMout.Text)))
                LVDTline(distance, newpos13 * 25.4)
            Next
        End If
        ' NEXT turns green even when a zero or blank segment count made the loop add no rows.
        NEXTButton.Enabled = True
        NEXTButton.BackColor = Color.LawnGreen
    End Sub

    ''' <summary>
    ''' One "turns,position mm,rpm," line, to the LVDT text and to the ramping panel's input
    ''' alike. LVRighttoLEFT writes the position negative.
    ''' </summary>
    Private Sub LVDTline(ByVal distance As Object, ByVal positionmm As Double)
        Dim sign As String = ""
        If LVRighttoLEFT.Checked Then sign = "-"
        ' Every line ends with a comma and CRLF. rpm is re-read from LVDTRPMout on each call, so
        ' it is the same on every line unless the box changes mid-run.
        Dim line As String = distance & "," & sign & positionmm & "," & Val(LVDTRPMout.Text) & "," & vbCrLf
        LVDTRichTextBox1.Text = LVDTRichTextBox1.Text & line
        ANARichTextBox1.Text = ANARichTextBox1.Text & line
    End Sub

    ''' <summary>
    ''' Cancel on the LVDT panel.
    ''' </summary>
    Private Sub Button40_Click(sender As Object, e As EventArgs) Handles Button40.Click
        ' Cancel leaves the table and ANARichTextBox1 as they are. The LVDT text is cleared when
        ' LVDTclick reopens the panel, and ANARichTextBox1 is cleared on the next Calculate.
        LVDTPanel.Visible = False
        LVDTPanel.SendToBack()
        disableALLKEYS = 0
        NEXTButton.Enabled = False
    End Sub

    ''' <summary>
    ''' Moves to the ramping panel without resetting disableALLKEYS, since the chain is still open.
    ''' ANARichTextBox1 already holds the lines from Calculate; only ANARichTextBox2 is emptied.
    ''' </summary>
    Private Sub NEXTButton_Click(sender As Object, e As EventArgs) Handles NEXTButton.Click
        LVDTPanel.Visible = False
        LVDTPanel.SendToBack()
        ANARichTextBox2.Text = ""
        Anapanel.Visible = True
        Anapanel.BringToFront()
    End Sub

    ''' <summary>
    ''' Closing the ramping panel ends the chain. The flag is reset and Button46 is greyed and
    ''' disabled, so an earlier run's result cannot be copied out after reopening.
    ''' </summary>
    Private Sub Button45_Click(sender As Object, e As EventArgs) Handles Button45.Click
        Anapanel.Visible = False
        Anapanel.SendToBack()
        disableALLKEYS = 0
        Button46.Enabled = False
        Button46.BackColor = Drawing.Color.Gray
    End Sub
    ''' <summary>
    ''' Passes the calculator lines in ANARichTextBox1, the ramping settings and the output boxes to
    ''' LVDTCalc.Run. Button46 is enabled only here in this file, so its copy step always follows a
    ''' run.
    ''' </summary>
    Private Sub ANAButton1_Click(sender As Object, e As EventArgs) Handles ANAButton1.Click

        LVDTCalc.Run(ANARichTextBox1, firstconvert, ANARichTextBox2, FRRichTextBox5, finaloutput, layers.Text, ABSpauseeachlayer.Checked, ANASpindleMotorResolution.Text, ANATraversemotorresolution.Text, PleaseAddturns.Checked, AddTurnsatend.Text, ExtraTurnPitch.Text, AddTurnsLeft.Checked, rampturns.Text, rpmsteps.Text, startRPM.Text)
        Button46.Enabled = True
        Button46.BackColor = Drawing.Color.LawnGreen

    End Sub

    ''' <summary>
    ''' Closes the chain and copies finaloutput into Sinmrichtextbox4, then calls Delay(500) before
    ''' greying the button and calling enumerateit.
    ''' </summary>
    Private Sub Button46_Click(sender As Object, e As EventArgs) Handles Button46.Click
        Sinmrichtextbox4.Text = ""
        Anapanel.Visible = False
        Anapanel.SendToBack()
        disableALLKEYS = 0
        Button46.Enabled = False
        Sinmrichtextbox4.Text = finaloutput.Text
        Delay(500)
        Button46.BackColor = Drawing.Color.Gray
        Call enumerateit()
    End Sub
End Class
End Namespace
