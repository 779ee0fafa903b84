' Returns the feeder and optional third axis to zero with a one-off jog move, and drives the
' script editor: it builds G1 winding lines from the form fields, loads and saves .cws scripts
' behind a fixed header line, and launches a script run. Moves are sent by filling the shared
' pulse, speed and direction-bit fields, calling calcit and then sendit, and pumping the message
' loop until okayish or stopit is set elsewhere. A script run first checks format, connection,
' hood and firmware, then disables most of the form around startroutine and re-enables it
' afterwards. State is shared through form-level variables such as jogit, itisrunning, replytype
' and the bitNvalue flags.
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.IO
Imports System.IO.Ports
Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the feeder back from the offset shown in Fpos, then moves the guide back from GPOS
    ''' when the third axis is enabled. itisrunning stays 1 for the whole call and is cleared at the
    ''' single exit label. A stop during the feeder move skips the guide move.
    ''' </summary>
    Sub jumptozero()
        Dim Result5 As Object
        jogit = 1
        okayish = 0
        stopit = 0

        ' The user's increment setting is kept here because the move below overwrites
        ' increments.Text with 10. It is restored only after the feeder move is confirmed.
        Result5 = Val(increments.Text)
        itisrunning = 1

        ' There is nothing to undo on the feeder, so control goes straight to the guide axis with
        ' jogit cleared.
        If Val(Fpos.Text) = 0 Then
            jogit = 0
            GoTo pzero
        End If
        countup = 0
        replytype = 1

        ' bit0 picks the feeder direction from the sign of Fpos, and ReverseFeeder inverts it: a
        ' positive offset gives 1 normally and 0 when reversed.
        If Val(Fpos.Text) > 0 Then
            If ReverseFeeder.Checked = True Then
                bit0value = 0
            Else
                bit0value = 1

            End If
            tempwirecalc = Val(Fpos.Text)
        Else
            If ReverseFeeder.Checked = True Then
                bit0value = 1
            Else
                bit0value = 0
            End If

            'Removes minus sign from front of the number
            tempwirecalc = Mid(Fpos.Text, 2, 7)
        End If

        ' bit1 only follows the bobbin reversal setting; the bobbin does not turn because ypulses
        ' and windings are zeroed below. Every zero-return sets bits 5 and 6 and clears 2, 3, 4
        ' and 7.
        If Reversebobbin.Checked = True Then
            bit1value = 1
        Else
            bit1value = 0
        End If
        bit2value = 0
        bit3value = 0
        bit4value = 0
        bit5value = 1
        bit6value = 1
        bit7value = 0

        ypulses.Text = 0
        windings = 0

        increments.Text = 10
        ' Distance is turned into steps by dividing by stepmm: an offset of 12.5 with stepmm 0.025
        ' gives 500 X pulses. The jog speed from Jogs becomes the base speed.
        xpulses.Text = (tempwirecalc / (Val(stepmm.Text)))
        basespeed.Text = Val(Jogs.Text)

        ' calcit works from the fields just set and sendit transmits the move. The loop then pumps
        ' events until a reply sets okayish; stopit ends the wait and jumps past everything else,
        ' including the guide move.
        calcit()
        sendit()
        Do
            If okayish = 1 Then GoTo okayreached
            Application.DoEvents()
        Loop Until stopit = 1
        GoTo allllzero
okayreached:
        ' After the move the base speed goes back to 10, the saved increments return and Fpos
        ' shows zero. The 300 delay comes before any guide move is sent.
        basespeed.Text = 10
        increments.Text = Result5
        Fpos.Text = "000.0000000"
        ' Tell the pic to treat returns to zero as two axis's
        Ndelay(300)
pzero:

        ' The guide is moved only when the third axis is on and GPOS is nonzero. Its travel box is
        ' borrowed to carry the distance and restored afterwards, so the user's travel setting
        ' survives.
        If AxisTHREE.Checked = True Then
            If Val(GPOS.Text) = 0 Then GoTo allllzero
            Dim temptempp As Object
            temptempp = AxisThreeTRAVEL.Text
            ' A positive GPOS moves the guide back and a negative one forward. For negatives, Val
            ' gives a number whose text starts with the minus sign, so Mid from position 2 drops
            ' it: -3.5 becomes 3.5.
            If Val(GPOS.Text) > 0 Then
                AxisThreeTRAVEL.Text = Val(GPOS.Text)

                ' jogit is raised only for the duration of the guide call and cleared after it.
                jogit = 1
                moveguideback()
                jogit = 0
            Else
                AxisThreeTRAVEL.Text = Mid(Val(GPOS.Text), 2, 8)

                jogit = 1
                moveguideforward()
                jogit = 0
            End If

            AxisThreeTRAVEL.Text = temptempp
            ' Otherwise G jog box will stay in reverse mode
            GPOS.Text = "00.0000"
        Else
            jogit = 0
        End If
allllzero:
        itisrunning = 0
    End Sub


    ''' <summary>
    ''' Runs the same return-to-zero sequence as jumptozero, using ADFpos, ADincrements, ADGpos and
    ''' ADAxisThreeTRAVEL. It has no delay between the two moves. jogit is cleared only after a
    ''' guide move, and ADFpos is zeroed at the exit even after a stop.
    ''' </summary>
    Sub ADjumptozero()
        jogit = 1

        ' Saved because ADincrements is forced to 10 for the move and is put back once the reply
        ' arrives.
        tempstep = Val(ADincrements.Text)
        stopit = 0
        okayish = 0

        itisrunning = 1
        If Val(ADFpos.Text) = 0 Then GoTo ADpzero
        countup = 0
        replytype = 1

        ' The direction bit follows the same sign and ReverseFeeder rule as jumptozero.
        If Val(ADFpos.Text) > 0 Then
            If ReverseFeeder.Checked = True Then
                bit0value = 0
            Else
                bit0value = 1
            End If

            tempwirecalc = Val(ADFpos.Text)
        Else

            If ReverseFeeder.Checked = True Then
                bit0value = 1

            Else
                bit0value = 0
            End If
            'Removes minus sign from front of the number
            tempwirecalc = Mid(ADFpos.Text, 2, 7)
        End If

        If Reversebobbin.Checked = True Then
            bit1value = 1
        Else
            bit1value = 0
        End If
        bit2value = 0
        bit3value = 0
        bit4value = 0
        bit5value = 1
        bit6value = 1
        bit7value = 0
        ypulses.Text = 0
        windings = 0
        ' The offset divided by stepmm gives the X pulse count, as in jumptozero.
        xpulses.Text = (tempwirecalc / (Val(stepmm.Text)))
        basespeed.Text = Val(Jogs.Text)

        ADincrements.Text = 10
        ' Waits for okayish from the reply handling; stopit abandons the wait and goes straight to
        ' the exit, skipping the guide move.
        calcit()
        sendit()
        Do
            If okayish = 1 Then GoTo ADokayreached
            Application.DoEvents()
        Loop Until stopit = 1
        GoTo ADallllzero

ADokayreached:
        basespeed.Text = 10
        ' Tell the pic to treat returns to zero as two axis's
        ADincrements.Text = tempstep
        ADFpos.Text = "000.0000000"
ADpzero:
        If AxisTHREE.Checked = True Then
            If Val(ADGpos.Text) = 0 Then GoTo ADallllzero
            Dim temptempp As Object
            temptempp = ADAxisThreeTRAVEL.Text
            ' A positive ADGpos moves the guide back and a negative one forward, with Mid removing
            ' the leading minus from the numeric text.
            If Val(ADGpos.Text) > 0 Then
                ADAxisThreeTRAVEL.Text = Val(ADGpos.Text)

                jogit = 1
                moveguideback()
                jogit = 0
            Else
                ADAxisThreeTRAVEL.Text = Mid(Val(ADGpos.Text), 2, 8)

                jogit = 1
                moveguideforward()
                jogit = 0
            End If
            ADAxisThreeTRAVEL.Text = temptempp
            ' Otherwise G jog box will stay in reverse mode
            ADGpos.Text = "00.0000"
        End If
' Zeroing ADFpos here means even a stopped move leaves the position box at zero.
ADallllzero:
        itisrunning = 0
        ADFpos.Text = "000.0000000"
    End Sub


    ''' <summary>
    ''' Each change stores the checkbox as 1 or 0 under this application's key in the current user's
    ''' registry hive.
    ''' </summary>
    Private Sub returntozero_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles returntozero.CheckedChanged
        If returntozero.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "returntozero", 1)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "returntozero", 0)
        End If
    End Sub

    Private Sub XssFreq_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XssFreq.TextChanged

    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Builds one G1 winding line from the AD fields and inserts it at the script window's caret.
    ''' The tokens are joined by dashes: G1, SR start ramp, WS wire size, WI winds, BD, WD, PA
    ''' pause, SP speed and FR finish ramp, e.g.
    ''' G1-SR1-WS000.2500000-WI000010.000-BD1-WD0-PA0-SP0500-FR0.
    ''' </summary>
    Private Sub ADButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADButton7.Click
        Dim tempcheck4 As Object, tempchecka As String
        Dim ADtemporaryX As Object


        ' The total traverse is wire size times winds. The configuration named in MotorConfig caps
        ' it at 200 or 40; other configurations are not checked.
        tempcheck4 = Val(ADwiresize2.Text) * (Val(ADWinds2.Text))
        If MotorConfig.Text = "200mm Coil Winder" Then
            If tempcheck4 > 200 Then
                MessageBox.Show("Sorry max Bobbin Width is 200mm", "CNC Design Coil Winder Arm Controller Software")
                Exit Sub
            End If
        ElseIf MotorConfig.Text = "Mini Coil Winder" Then
            If tempcheck4 > 40 Then
                MessageBox.Show("Sorry max Bobbin Width is 40mm", "CNC Design Coil Winder Arm Controller Software")
                Exit Sub
            End If
        End If

        temp2 = 0

        ' Assigning SelectedText replaces the selection, so any selected text is kept and the new
        ' piece goes after it. The selection then collapses to the caret past the insertion, so
        ' each later piece follows in order.
        ScriptWindow.SelectedText = ScriptWindow.SelectedText & "G1" & "-"


        If ADstartrampT.Checked = True Then

            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "SR1" & "-"
        Else
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "SR0" & "-"
        End If


        ' Wire size is snapped down to a whole number of steps when the ratio's text shows a
        ' decimal point: 0.26 with stepmm 0.025 is 10.4 steps, so it becomes 10 × 0.025 = 0.25.
        ADtemporaryX = Val(ADwiresize2.Text) / Val(stepmm.Text)
        tempchecka = ADtemporaryX
        If tempchecka.Contains(".") = True Then
            ADwiresize2.Text = Int(ADtemporaryX) * Val(stepmm.Text)
        End If

        ADwiresize2.Text = Format(Val(ADwiresize2.Text), "000.0000000")
        ScriptWindow.SelectedText = ScriptWindow.SelectedText & "WS" & ADwiresize2.Text & "-"

        ' Negative winds are replaced by 1; zero is let through.
        If Val(ADWinds2.Text) < 0 Then
            ADWinds2.Text = "1"
        End If


' Winds are lowered by 0.001 until wire size × winds / stepmm is a whole number, so the traverse
' ends on a step. With wire size 1 and stepmm 0.5 each wind is 2 steps, so 2.3 winds (4.6 steps)
' drops to 2.000 (4 steps).
Reselectit:
        temp1 = Format(Val(ADWinds2.Text), "000000.000")
        ADtemporaryX = ((Val(ADwiresize2.Text) * temp1) / (Val(stepmm.Text)))
        tempchecka = ADtemporaryX
        If tempchecka.Contains(".") = True Then
            ADWinds2.Text = (temp1 - 0.001)
            temp1 = Format(Val(ADWinds2.Text), "000000.000")
            GoTo Reselectit

        End If


        ' The settled winds value is written back so the form shows what went into the line.
        ADWinds2.Text = temp1

        ScriptWindow.SelectedText = ScriptWindow.SelectedText & "WI" & temp1 & "-"

        If ADDIRCW.Checked = True Then

            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "BD1" & "-"
        Else
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "BD0" & "-"
        End If
        If ADWireRight.Checked = True Then

            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "WD1" & "-"
        Else

            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "WD0" & "-"
        End If


        If ADPauseCo.Checked = True Then

            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "PA1" & "-"
        Else
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "PA0" & "-"
        End If

        ' Speed is rendered as four digits, e.g. 500 becomes 0500, and is shown back in ADSpeedco.
        temp1 = Format(Val(ADSpeedco.Text), "0000")
        ADSpeedco.Text = temp1
        ScriptWindow.SelectedText = ScriptWindow.SelectedText & "SP" & temp1 & "-"
        ' FR is the last token, so it has no trailing dash; the newline then ends the command
        ' line.
        If ADFinishRampT.Checked = True Then

            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "FR1"

        Else
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "FR0"
        End If

        ScriptWindow.SelectedText = ScriptWindow.SelectedText & vbNewLine
        ScriptWindow.Focus()
        ' checkthelinesman runs once the line is in place and the script window has focus.
        checkthelinesman()
        ' The inch display uses 0.03937 inches per millimetre: 0.25 shows as 000.0098425.
        If Val(ADwiresize2.Text) > 0 Then

            INCHSIMPLEADwiresize2.Text = Val(ADwiresize2.Text * 0.03937)
            INCHSIMPLEADwiresize2.Text = Format(Val(INCHSIMPLEADwiresize2.Text), "000.0000000")

        End If


    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Clears the script and resets the loaded-file label to None.
    ''' </summary>
    Private Sub ADclearwindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADclearwindow.Click
        ScriptWindow.Text = ""
        scriptloaded.Text = "None"
    End Sub

    ''' <summary>
    ''' Loads a .cws script whose first line must match the header written by ADSaveScript. Only the
    ''' lines after that header reach the editor. A mismatched header leaves the window untouched.
    ''' </summary>
    Private Sub ADLoadScript_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADLoadScript.Click

        Dim lngIndex As String
        Dim filename As String
        Dim reader As StreamReader
        Dim input3 As Object
        Dim ofd As System.Windows.Forms.OpenFileDialog = New OpenFileDialog()

        With ofd
            .Filter = "Text files (*.cws)|*.cws|All files|*.*"
            If .ShowDialog = Windows.Forms.DialogResult.OK Then


                filename = .FileName
                ' reader stays Nothing when the dialog is cancelled, which the close below checks.
                reader = New StreamReader(.OpenFile())


                input3 = reader.ReadLine
                If input3 = "CNC 200mm Coil Winder Script Configuration File" Then
                    ScriptWindow.Text = ""
                    ScriptWindow.SelectionColor = Color.Black

                    ' ReadToEnd takes everything after the header line, so the header never
                    ' appears in the editor.
                    ScriptWindow.Text = reader.ReadToEnd

                    scriptloaded.Text = System.IO.Path.GetFileName(ofd.FileName)
                Else
                    MessageBox.Show("Invalid File Type, Please load the correct type of Script File for the Coil Winder", "CNC Design Coil Winder Arm Controller Software")

                End If
            End If
        End With

        If Not reader Is Nothing Then reader.Close()

        If ScriptWindow.Text = String.Empty Then Exit Sub
        lngIndex = ScriptWindow.Lines.Length


    End Sub

    ''' <summary>
    ''' Writes the header line and then the script text, giving the format ADLoadScript accepts. The
    ''' label then shows the saved file name.
    ''' </summary>
    Private Sub ADSaveScript_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADSaveScript.Click

        Dim filename As String = ""
        Dim savedialog As New SaveFileDialog()
        Dim writer As StreamWriter
        With savedialog
            .FileName = filename
            .Filter = "Text files (*.cws)|*.cws|All files|*.*"
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                filename = .FileName
                writer = New StreamWriter(filename)
                writer.WriteLine("CNC 200mm Coil Winder Script Configuration File")
                writer.Write(ScriptWindow.Text)
                scriptloaded.Text = System.IO.Path.GetFileName(savedialog.FileName)

            End If
        End With

        ' writer is Nothing if the dialog was cancelled; closing it flushes the text to the file.
        If Not writer Is Nothing Then writer.Close()
    End Sub

    Private Sub ADButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADButton9.Click

        SaveAD.Show()
    End Sub


    ''' <summary>
    ''' Runs the script in the window. Checks run in a fixed order: script format (checkscriptformat
    ''' sets checkscript to 1 on failure), USB connection, hood state and firmware version. Any
    ''' failure leaves before a control is disabled.
    ''' </summary>
    Private Sub ADButton18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADButton18.Click


        HomingCommands.Visible = False
        HomingCommands.SendToBack()
        checkscript = 0
        checkscriptformat()
        If checkscript = 1 Then Exit Sub
        ADButton19.Text = "Pause"
        ADButton19.BackColor = Color.DeepSkyBlue
        bobbininscriptrunning = 0

        ' An unplugged port ends the run here: the hood check below would wait for an answer that
        ' cannot come.
        If TextBox40.Text = "Un-Plugged" Then
            MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software")
            GoTo nogointextarea
        End If
        ' checkhood sets hoodon, and a value of "1" stops the run.
        checkhood()
        Application.DoEvents()
        If hoodon = "1" Then
            GoTo nogointextarea

        End If
        ' The firmware version is read as three characters from position 49 of Label77's text and
        ' compared numerically with firmwarecheck.
        If Val(Mid(Label77.Text, 49, 3)) < firmwarecheck Then
            MessageBox.Show("Sorry you need to uprade your firmware to use this software. You should be running Ver " & firmwarecheck, "CNC Design Coil Winder Arm Controller Software")
            GoTo nogointextarea
        End If
        replytype = 1

        homeoption = 0
        analyseit.Close()
        layerpausecheck = 0

        ' With ADmsover checked, the manual-winding notice is shown unless the showmanual registry
        ' value is 1. While the notice is open, the loop pumps events until mannotice becomes 1.
        If ADmsover.Checked = True Then
            Dim popupfromreg As Object
            popupfromreg = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "showmanual", Nothing)
            If popupfromreg = 1 Then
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
        RichTextBox1.Text = ""


        ' An empty script only shows a message, but the re-enabling block after this If still
        ' runs.
        If ScriptWindow.Text = String.Empty Then
            MessageBox.Show("Please load script or add command first", "CNC Design Coil Winder Arm Controller Software")
        Else

            ' The controls are disabled while startroutine runs the script. The block after the If
            ' turns them back on once it returns.
            DisengageendOfScript.Enabled = False
            DisengageendOfScript.Enabled = False
            HomewireGcheckSCRIPT.Enabled = False
            CheckBox4.Enabled = False
            CheckBox1.Enabled = False
            ADhomeit.Enabled = False
            ADreturntozero.Enabled = False
            ADAxisThreeTRAVEL.Enabled = False
            Button74.Enabled = False
            Button73.Enabled = False
            Button8.Enabled = False
            Button14.Enabled = False
            Button20.Enabled = False
            ADmsover.Enabled = False
            GroupBox5.Enabled = False
            GroupBox9.Enabled = False
            ADDisengageMotors.Enabled = False
            ADHomeAxisthree.Enabled = False
            GroupBox1.Enabled = False
            ADBobbinjogR.Enabled = False
            ADBobbinjogF.Enabled = False
            ADButton18.Enabled = False
            Button7.Enabled = False

            ADGroupBox27.Enabled = False
            ADGroupBox30.Enabled = False
            ADGroupBox29.Enabled = False
            ADGroupBox31.Enabled = False
            ADGroupBox28.Enabled = False
            ADGroupBox26.Enabled = False
            ADGroupBox25.Enabled = False
            ADGroupBox24.Enabled = False
            GroupBox11.Enabled = False
            GroupBox18.Enabled = False
            GroupBox14.Enabled = False
            GroupBox17.Enabled = False
            GroupBox16.Enabled = False
            GroupBox15.Enabled = False
            GroupBox12.Enabled = False
            GroupBox10.Enabled = False


            ADButton25.Enabled = False
            ADButton24.Enabled = False

            ADTextBox39.Enabled = False
            ScriptWindow.Enabled = False
            Button56.Enabled = False

            Ytotalpulses.Text = 0
            tempADFPOS.Text = 0
            MoreScriptCommands.Visible = False

            MoreAddcommand.Visible = False

            AddCommentCheck.Visible = False
            ADcomment.Visible = False
            AddPauseMessageCheck.Visible = False
            ADpauseMessage.Visible = False


            morecommands.Enabled = False
            ADbobbinjogrev.Enabled = False
            donotupdateondegree = 1
            donotupdateondegree = 0


            tempADFPOS.Text = 0

            Scriptinfo.Enabled = False
            Ssimulate.Enabled = False
            startroutine()
        End If

        ' Some controls come back only under conditions: ADhomeit only when limitinstalled is
        ' checked, and the axis-three jog, home and travel controls only when AxisTHREE is
        ' checked. ADButton12 is left disabled after every run.
        Scriptinfo.Enabled = True
        Ssimulate.Enabled = True
        ADreturntozero.Enabled = True
        Button8.Enabled = True
        Button14.Enabled = True
        Button20.Enabled = True

        ADmsover.Enabled = True
        GroupBox5.Enabled = True
        GroupBox9.Enabled = True
        GroupBox1.Enabled = True
        Button7.Enabled = True
        If limitinstalled.Checked = True Then
            ADhomeit.Enabled = True
        End If
        ADGroupBox27.Enabled = True
        ADGroupBox30.Enabled = True
        ADGroupBox29.Enabled = True
        ADGroupBox31.Enabled = True
        ADGroupBox28.Enabled = True
        ADGroupBox26.Enabled = True
        ADGroupBox25.Enabled = True
        ADGroupBox24.Enabled = True
        GroupBox11.Enabled = True
        GroupBox18.Enabled = True
        GroupBox14.Enabled = True
        GroupBox17.Enabled = True
        GroupBox16.Enabled = True
        GroupBox15.Enabled = True
        GroupBox12.Enabled = True
        GroupBox10.Enabled = True


        ADButton12.Enabled = False



        ADButton18.Enabled = True
        ADTextBox39.Enabled = True
        ScriptWindow.Enabled = True
        Button56.Enabled = True
        ADBobbinjogR.Enabled = True
        ADBobbinjogF.Enabled = True
        morecommands.Enabled = True
        ADDisengageMotors.Enabled = True
        ADbobbinjogrev.Enabled = True
        If AxisTHREE.Checked = True Then
            Button74.Enabled = True
            Button73.Enabled = True
            ADHomeAxisthree.Enabled = True
            ADAxisThreeTRAVEL.Enabled = True
        End If
        ' With DisengageendOfScript checked, the Button54 click handler is invoked directly after
        ' the run with a new empty EventArgs.
        If DisengageendOfScript.Checked = True Then
            Call Button54_Click(sender, New System.EventArgs)

        End If
        DisengageendOfScript.Enabled = True
        HomewireGcheckSCRIPT.Enabled = True
        CheckBox4.Enabled = True
        CheckBox1.Enabled = True

' Target for the early exits above, which leave every control as it was because nothing had been
' disabled yet.
nogointextarea:
    End Sub

End Class
End Namespace
