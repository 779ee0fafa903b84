' Backs one tab of the winder form with several tools. A turns-per-layer calculator snaps the wire
' size to whole feeder steps and copies its results into the main bobbin fields. A wire-tension
' converter turns a diameter into grams, kilograms, ounces and pounds. Timing settings are saved
' to the registry, and a CSV command script is loaded, cleaned, saved and copied line by line into
' bigstorestring. Every jog sets bit0value to bit7value, xpulses, ypulses and basespeed, calls
' calcit then sendit, and pumps Application.DoEvents until okayish becomes 1, with increments
' forced to 20 for the move and then restored.
Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    Dim windowclicked
    ''' <summary>
    ''' Set to 1 by each Timer3 tick; nothing in this file sets it back.
    ''' </summary>
    Dim timeoutcdtrigerred
  
    ''' <summary>
    ''' Set to 1 once Button67_Click has calculated and back to 0 when Button68_Click copies the
    ''' results out.
    ''' </summary>
    Dim tempcountpopulate
    ''' <summary>
    ''' Zeroed together with the position displays by SinBETreset_Click.
    ''' </summary>
    Dim windsdoneforpitch
    Dim change As Integer

    Private Sub Button67_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button67.Click


        ' Val returns a Double, so a zero or empty TPL gives Infinity or NaN here instead of an
        ' exception.
        TPLWireSizeResult.Text = Val(RequiredBobbinWidthCALC.Text) / Val(RequiredTPLCALC.Text)
        ' The feeder check runs after the first result is written, so a zero feeder leaves the
        ' unsnapped size on screen.
        If Val(TPLfeederCALC.Text) = 0 Then
            MsgBox("Sorry you cannot have the feeder set to zero, please change your settings.")
            Exit Sub
        End If

        ' Assigning to an Integer rounds the quotient, so the wire size snaps to a whole multiple
        ' of the feeder increment. For example, 20 / 100 = 0.2 with feeder 0.03 gives 6.67, which
        ' rounds to 7, so the size becomes 0.21.
        Dim wiresizingtemp As Integer = Val(TPLWireSizeResult.Text) / Val(TPLfeederCALC.Text)
        ' The bobbin width is rebuilt from the snapped size, so it can differ from the one asked
        ' for: 100 turns of 0.21 gives 21, not 20.
        TPLWireSizeResult.Text = wiresizingtemp * Val(TPLfeederCALC.Text)
        TPLBobbinWidthResult.Text = Val(RequiredTPLCALC.Text) * Val(TPLWireSizeResult.Text)
        ' Total windings are turns per layer times layers, for example 100 × 10 = 1000.
        TPLWindingsRESULTS.Text = Val(RequiredTPLCALC.Text) * Val(TPITotalLayersCalc.Text)
        tempcountpopulate = 1




    End Sub

    Private Sub Button68_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button68.Click

        ' The three results are copied before they are checked, so zero values still reach the
        ' main fields; only the recalculation is held back.
        GBBobbinHeight.Text = TPLBobbinWidthResult.Text
        Bwire.Text = TPLWireSizeResult.Text
        GBTotalWinds.Text = Val(TPLWindingsRESULTS.Text)


        If Val(TPLBobbinWidthResult.Text) = 0 Then
            MsgBox("Sorrry you cannot have the Windings set to zero, please click calculate first or change your settings.")
        ElseIf Val(TPLWireSizeResult.Text) = 0 Then
            MsgBox("Sorrry you cannot have the wiresize set to zero, please click calculate first or change your settings.")
        ElseIf Val(TPLWindingsRESULTS.Text) = 0 Then
            MsgBox("Sorrry you cannot have the TPL set to zero, please click calculate first or change your settings.")
        Else
            ' calcbobbinwire runs before calculateitnow1, the same order Button37_Click uses.
            calcbobbinwire()
            calculateitnow1()
        End If


        tempcountpopulate = 0


    End Sub

    Private Sub dotencalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dotencalc.Click
        Dim tempdiam = Val(tensionwirediam.Text)
        ' The diameter is raised to the power first and then scaled; a diameter of 0.5 gives
        ' roughly 1.376, shown as about 1376.36 g.
        Dim createaval = 4.6818 * tempdiam ^ 1.7661
        createaval = createaval * 1000

        Dim round
        ' Values are rounded to two decimals by scaling by 100, rounding and dividing back.
        createaval = Math.Round(createaval * 100) / 100
        ' The rounded gram value is kept so ounces and pounds come from it and not from the
        ' already rounded kilograms.
        round = createaval
        tengramresult.Text = createaval

        ' For the 0.5 example, 1376.36 g becomes 1.38 kg.
        createaval = createaval / 1000
        createaval = Math.Round(createaval * 100) / 100
        tenkgresult.Text = createaval

        ' Grams × 2.20462262185 / 1000 gives pounds; the ounce line multiplies by 16 first, so the
        ' example gives about 48.55 oz and 3.03 lb.
        createaval = round * 2.20462262185
        createaval = createaval * 16
        createaval = createaval / 1000

        createaval = Math.Round(createaval * 100) / 100
        tenounceresult.Text = createaval

        createaval = round * 2.20462262185
        createaval = createaval / 1000

        createaval = Math.Round(createaval * 100) / 100
        tenlbsresult.Text = createaval


    End Sub

    Private Sub Button48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)



    End Sub
    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click

        ' drop4 runs first, then the same two recalculations that Button68_Click makes after its
        ' checks pass.
        drop4()
        calcbobbinwire()
        calculateitnow1()

    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        timeoutcdtrigerred = 1


    End Sub

    Private Sub CDtimeout_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDtimeout.TextChanged
        ' Saved on every keystroke, so each partial edit is stored; text that does not start with
        ' a number is stored as 0 by Val.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "CDtimeout", Val(CDtimeout.Text))
    End Sub

    Private Sub CommandPause_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandPause.TextChanged
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "CommandPause", Val(CommandPause.Text))
    End Sub
    Private Sub SinmClearCSVWindow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SinmClearCSVWindow.Click
        ' Clears the display and counters only; the lines already held in bigstorestring are kept.
        Sinmrichtextbox4.Text = ""
        Sinlinesloaded.Text = "0000000"
        Sinlinesdone.Text = "0000000"
        SinProgressBar1.Value = 0
        SinProgressBar1.Refresh()
        Absoscriptloaded.Text = ""

    End Sub

    Private Sub SinmLoadCSVScript_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SinmLoadCSVScript.Click

        ' Each load resets bufferloaded, and the jog boxes stay disabled until the load ends.
        bufferloaded = 0
        SinBETjogdgreebobbin.Enabled = False
        SinBETjogpitchfeeder.Enabled = False
        Sinmrichtextbox4.Text = ""
        Dim i = 0

        Dim Script As New OpenFileDialog()

        Dim tester As Object
        Dim sr As IO.StreamReader

        With Script
            .Filter = "Text files (*.csv)|*.csv|All files|*.*"
            If .ShowDialog() = DialogResult.OK Then
                Dim sFileName As String = .FileName
                sr = New IO.StreamReader(.OpenFile())

                While sr.Peek <> -1
                    ' The text box was emptied above and is filled only after this loop, so each
                    ' entry holds just the raw line, and CommandNumber ends at the line count.
                    bigstorestring(i) = Sinmrichtextbox4.Text & sr.ReadLine
                    i = i + 1
                    CommandNumber.Text = i
                End While

                ' OpenFile returns a new stream from the start of the file, so the whole file is
                ' read a second time into the text box.
                sr = New IO.StreamReader(.OpenFile())
                Sinmrichtextbox4.Text = sr.ReadToEnd

            End If
        End With
        Absoscriptloaded.Text = IO.Path.GetFileName(Script.FileName)
        If sr IsNot Nothing Then sr.Close()

        Dim wheresend As Object
        ' An empty box, for example after Cancel, skips all the cleaning, which would otherwise
        ' index Lines(-1); the controls below are re-enabled either way.
        If Sinmrichtextbox4.Text = String.Empty Then
        Else

            wheresend = 0
            Sinmrichtextbox4.Focus()
            PictureBox15.Image = My.Resources.anigif1
            Dim maxlines As Object = Sinmrichtextbox4.Lines.Length
            Dim trouble As Object = Sinmrichtextbox4.Lines(maxlines - 1)
            ' Only a blank last line triggers this first trim.
            If trouble = "" Then

                ' Splitting on CR and LF with RemoveEmptyEntries removes every blank line, not only
                ' the trailing one.
                Sinmrichtextbox4.Lines = Sinmrichtextbox4.Text.Split(vbCrLf.ToCharArray(), StringSplitOptions.RemoveEmptyEntries)

            End If

            ' With the option on, each line whose first character falls outside "-" to "9" is
            ' cleared; an empty line counts too, because Mid gives an empty string that sorts
            ' below "-".
            If checkinvalidchrs.Checked = True Then
                SinProgressBar1.Maximum = Format(maxlines - 1, "0000000")
                SinProgressBar1.Value = 0
                SinProgressBar1.Refresh()
                GroupBox29.Enabled = False
                SinBETWINDPITCH.Enabled = False
                SinGroupBox30.Enabled = False

                maxlines = Sinmrichtextbox4.Lines.Length


                Dim swap As Object
                swap = 0
                Dim k As Object
                For k = 0 To Val(maxlines - 1)

                    SinProgressBar1.Value = k
                    trouble = Sinmrichtextbox4.Lines(k)

                    If Mid(trouble, 1, 1) < "-" Or Mid(trouble, 1, 1) > "9" Then
                        ' The question is asked once: No stops the pass and leaves the remaining
                        ' lines as they are, and Yes clears this line and every later invalid line
                        ' without asking again.
                        If swap = 0 Then
                            tester = MessageBox.Show("There are invalid characters detected in the script, do you wish to remove them?", "***** Warning *****", MessageBoxButtons.YesNo)
                            If tester = System.Windows.Forms.DialogResult.No Then
                                Exit For

                            ElseIf tester = System.Windows.Forms.DialogResult.Yes Then
                                swap = 1

                            End If
                        End If
                        Sinmrichtextbox4.HideSelection = False
                        ' Replacing the selected text with "" empties the line but keeps its line
                        ' break, so line k and all later indexes stay valid for the rest of the
                        ' loop.
                        Sinmrichtextbox4.Select(Sinmrichtextbox4.GetFirstCharIndexFromLine(k), Len(trouble))
                        Sinmrichtextbox4.SelectedText = ""
                    End If

                Next

            End If


            maxlines = Sinmrichtextbox4.Lines.Length
            If checkinvalidchrs.Checked = True Then SinProgressBar1.Value = maxlines - 1

            ' Lines emptied by the invalid-character pass are removed here by the same split,
            ' which runs after that pass even when the last line is not blank.
            trouble = Sinmrichtextbox4.Lines(maxlines - 1)

            If trouble = "" Or checkinvalidchrs.Checked Then

                Sinmrichtextbox4.Lines = Sinmrichtextbox4.Text.Split(vbCrLf.ToCharArray(), StringSplitOptions.RemoveEmptyEntries)

            End If
            maxlines = Sinmrichtextbox4.Lines.Length

            ' The count is written as seven digits, such as 0000042.
            Sinlinesloaded.Text = Format(maxlines, "0000000")
            Sinlinesdone.Text = "0000000"


            SinProgressBar1.Minimum = 0
            SinProgressBar1.Maximum = maxlines - 1
            Delay(500)
            SinProgressBar1.Value = 0
            SinProgressBar1.Refresh()
        End If

        Delay(500)
        GroupBox29.Enabled = True
        SinBETWINDPITCH.Enabled = True
        SinGroupBox30.Enabled = True

        PictureBox15.Image = My.Resources.anistatic
        SinBETjogdgreebobbin.Enabled = True
        SinBETjogpitchfeeder.Enabled = True
        windowclicked = 0


    End Sub

    Private Sub SinmSaveCSVScript_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SinmSaveCSVScript.Click

        ' Saving writes the box text exactly as shown; after Cancel the writer stays Nothing and
        ' the Close below is skipped.
        Dim filePath = ""

        Dim Script As New SaveFileDialog()

        Dim sr2 As IO.StreamWriter

        With Script
            .FileName = filePath
            .Filter = "Text files (*.csv)|*.csv|All files|*.*"

            If .ShowDialog() = DialogResult.OK Then
                filePath = .FileName

                sr2 = New IO.StreamWriter(filePath)
                sr2.Write(Sinmrichtextbox4.Text)

            End If
        End With

        If sr2 IsNot Nothing Then sr2.Close()


    End Sub

    Private Sub SinButton32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SinButton32.Click

        enumerateit()


    End Sub

    Private Sub enumerateit()
        ' ABWHEEL is shown for the copy and hidden again at the end, whether or not there was a
        ' script.
        ABWHEEL.Visible = True
        bufferloaded = 0
        If Sinmrichtextbox4.Text = String.Empty Then

            MsgBox("Please load script or add command first")
        Else

            SinmButton2.Enabled = False
            SinmButton1.Enabled = False
            SinmADSTART.Enabled = False
            SinButton34.Enabled = False
            SinButton35.Enabled = False
            SinBETreset.Enabled = False
            SinBEThome.Enabled = False
            SinBETjogdgreebobbin.Enabled = False
            SinBETjogpitchfeeder.Enabled = False
            Button44.Enabled = False

            Sinmrichtextbox4.Focus()
            Dim maxlines As Object = Sinmrichtextbox4.Lines.Length
            Dim trouble As Object = Sinmrichtextbox4.Lines(maxlines - 1)
            If trouble = "" Then

                ' This split is on line feeds only; with RemoveEmptyEntries it drops every blank
                ' line.
                Sinmrichtextbox4.Lines = Sinmrichtextbox4.Text.Split(vbLf.ToCharArray(), StringSplitOptions.RemoveEmptyEntries)

            End If

            SinProgressBar1.Maximum = Format(maxlines - 1, "0000000")

            Sinlinesloaded.Text = Format(maxlines, "0000000")
            Sinlinesdone.Text = "0000000"


            maxlines = Sinmrichtextbox4.Lines.Length


            Dim k
            For k = 0 To maxlines - 1

                ' Entry k of bigstorestring receives line k of the box, so the store follows the
                ' cleaned text.
                bigstorestring(k) = Sinmrichtextbox4.Lines(k)
                SinProgressBar1.Value = k
            Next
            Delay(10)
            System.Windows.Forms.Application.DoEvents()
            SinProgressBar1.Refresh()

            windowclicked = 0

            SinProgressBar1.Value = 0
            maxlines = Sinmrichtextbox4.Lines.Length
            Sinlinesloaded.Text = Format(maxlines, "0000000")
        End If

        ' The re-enable runs on both paths, so the empty-script message leaves the controls
        ' usable.
        SinmButton2.Enabled = True
        SinmButton1.Enabled = True
        SinmADSTART.Enabled = True
        SinButton34.Enabled = True
        SinButton35.Enabled = True
        SinBETreset.Enabled = True
        SinBEThome.Enabled = True
        SinBETjogdgreebobbin.Enabled = True
        SinBETjogpitchfeeder.Enabled = True
        Button44.Enabled = True
        ABWHEEL.Visible = False
    End Sub

    ''' <summary>
    ''' Tidies each line in place before storing it. The spaces on both sides of the first three
    ''' commas are removed, and any later comma is left as it was.
    ''' </summary>
    Private Sub enumerateit2()
        Dim templinesdone As Integer
        ABWHEEL.Visible = True


        Sinmrichtextbox4.Focus()
        Dim maxlines As Object = Sinmrichtextbox4.Lines.Length
        Dim trouble As Object = Sinmrichtextbox4.Lines(maxlines - 1)
        If trouble = "" Then

            Sinmrichtextbox4.Lines = Sinmrichtextbox4.Text.Split(vbLf.ToCharArray(), StringSplitOptions.RemoveEmptyEntries)

        End If


        templinesdone = 0
        SinProgressBar1.Maximum = Format(maxlines - 1, "0000000")

        Sinlinesloaded.Text = Format(maxlines, "0000000")
        Sinlinesdone.Text = "0000000"


        maxlines = Sinmrichtextbox4.Lines.Length
        Dim k
        Dim newtrouble As String
        Dim comma As Integer
        Dim cmacount As Integer

        For k = 0 To maxlines - 1

            Sinmrichtextbox4.HideSelection = False
            newtrouble = Sinmrichtextbox4.Lines(k)
            Sinmrichtextbox4.Select(Sinmrichtextbox4.GetFirstCharIndexFromLine(k), Len(newtrouble))


            comma = 0
            cmacount = 1

            Do


                ' The search resumes one past the comma's position before trimming. For example,
                ' "10 , 20 ,30, 40, 50" becomes "10,20,30,40, 50", and the fourth comma is left
                ' alone.
                comma = newtrouble.IndexOf(","c, comma)

                If comma < 0 Then Exit Do

                newtrouble = newtrouble.Substring(0, comma).TrimEnd() & "," & newtrouble.Substring(comma + 1).TrimStart()

                comma = comma + 1

                cmacount = cmacount + 1
                If cmacount > 3 Then Exit Do
            Loop

            Sinmrichtextbox4.SelectedText = newtrouble
            bigstorestring(k) = Sinmrichtextbox4.Lines(k)
            SinProgressBar1.Value = k

            ' A Stop jumps past the closing refresh, so the counters and progress bar stay where
            ' the loop stopped.
            If stopit = 1 Then

                GoTo stopauto
            End If


            ' Other handlers only run here, between lines, and that is the only way stopit can
            ' change during this loop.
            System.Windows.Forms.Application.DoEvents()

        Next


        Delay(10)
        System.Windows.Forms.Application.DoEvents()
        SinProgressBar1.Refresh()

        windowclicked = 0

        SinProgressBar1.Value = 0
        maxlines = Sinmrichtextbox4.Lines.Length
        Sinlinesloaded.Text = Format(maxlines, "0000000")
stopauto:


    End Sub
    Private Sub SinBETreset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SinBETreset.Click
        ' The zeros use the same formats the jog handlers write, four and seven integer digits.
        SinSinBETfeederpos.Text = "0000.0000000"
        BETbobbinpos.Text = "0000000.000000"
        windsdoneforpitch = 0

    End Sub
    Private Sub SinButton35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SinButton35.Click

        'Verify software limits enforced
        itisrunning = 1
        fullrev = 0
        homeoption = 0
        limitsenable = 1
        ' whattab 4 is the same tab value that Sinready sets before a move.
        whattab = 4
        okayish = 0

        Dim tempchgamountincrement = bit1value


        tempstep = Val(increments.Text)

        ' This handler checks manconststatus, whereas Sinready checks Ascriptplugged.
        If manconststatus.Text = "Un-Plugged" Then
            MsgBox("The Coil Winder does not seem to be connected to the USB Port") : GoTo Botherwise
        Else
        End If

        checkhood()
        Application.DoEvents()

        ' With the hood flagged the move is skipped, but the jump still passes through the
        ' re-enable block below.
        If hoodon = "1" Then
            GoTo Botherwise
        End If


        SinmButton2.Enabled = False
        SinmButton1.Enabled = False
        SinmADSTART.Enabled = False
        Button42.Enabled = False
        SinButton34.Enabled = False
        SinButton35.Enabled = False
        SinBETreset.Enabled = False
        SinBEThome.Enabled = False
        SinBETjogdgreebobbin.Enabled = False
        SinBETjogpitchfeeder.Enabled = False
        Button44.Enabled = False

        If ReverseFeeder.Checked = True Then
            bit0value = 0
        Else
            bit0value = 1
        End If

        If Reversebobbin.Checked = True Then
            bit1value = 1
        Else
            bit1value = 0
        End If
        bit2value = "0"

        ' A paused run also sets bit3 and disables SinmButton10; the base speed is 1000 either
        ' way.
        If pauseit = 1 Then
            bit3value = "1"
            SinmButton10.Enabled = False
            basespeed.Text = "1000"
        Else
            bit3value = "0"
            basespeed.Text = "1000"
        End If


        bit4value = "0"
        bit5value = "0"
        bit6value = "0"
        bit7value = "0"

        xpulses.Text = "0"
        tempwirecalc = Val(SinBETjogpitchfeeder.Text)
        windings = 0

        Dim tempjoggedietobobbin As Object
        tempjoggedietobobbin = Val(SinBETjogdgreebobbin.Text)

        ' The pulses are turns times steps per turn, for example 2.5 × 200 = 500; zero or a
        ' negative entry sends no bobbin pulses.
        If tempjoggedietobobbin > 0 Then


            ypulses.Text = tempjoggedietobobbin * Val(stepsrev.Text)
        Else
            ypulses.Text = "0"
        End If
        ' increments is held at 20 only for calcit and sendit and is put back from tempstep after
        ' the wait.
        increments.Text = "20"
        calcit()
        sendit()
        basespeed.Text = 10
        ' Unlike Sinjog, this wait ends only when okayish is 1; stopit does not end it.
        Do Until okayish = 1

            Application.DoEvents()

        Loop


        ' The typed turns are taken off the bobbin position, in the same format SinBETreset_Click
        ' writes.
        BETbobbinpos.Text = Format(Val(BETbobbinpos.Text) - Val(SinBETjogdgreebobbin.Text), "0000000.000000")

        increments.Text = tempstep


' Reached after a failed check and after a finished move. fullrev goes back to 1 here, while
' itisrunning is left at 1, which Sinjog resets.
Botherwise:

        fullrev = 1
        Button44.Enabled = True
        SinmButton2.Enabled = True
        SinmButton1.Enabled = True
        SinmADSTART.Enabled = True
        Button42.Enabled = True
        SinButton34.Enabled = True
        SinButton35.Enabled = True
        SinBETreset.Enabled = True
        SinBEThome.Enabled = True
        SinBETjogdgreebobbin.Enabled = True
        SinBETjogpitchfeeder.Enabled = True


        SinButton35.Focus()

    End Sub

    ''' <summary>
    ''' Down arrow: the bobbin forward by SinBETjogdgreebobbin turns, the twin of SinButton35.
    ''' </summary>
    Private Sub SinButton34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SinButton34.Click
        ' A feeder distance of 0 makes this a bobbin-only jog, so it runs at the fixed speed of
        ' 1000.
        Sinjog(0, Val(SinBETjogdgreebobbin.Text))
    End Sub

    ''' <summary>
    ''' Left and right arrows: the feeder by SinBETjogpitchfeeder mm.
    ''' </summary>
    Private Sub SinmButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SinmButton1.Click
        ' The negative distance sets bit0 for a move to the left, unless ReverseFeeder is ticked.
        Sinjog(-Val(SinBETjogpitchfeeder.Text), 0)
    End Sub

    Private Sub SinmButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SinmButton2.Click
        Sinjog(Val(SinBETjogpitchfeeder.Text), 0)
    End Sub

    ''' <summary>
    ''' The checks before a move of the absolute tab: plugged in (Ascriptplugged) and the hood
    ''' shut. When they pass, the tab is locked for the move (whattab 4) and True comes back.
    ''' </summary>
    Private Function Sinready() As Boolean
        If Ascriptplugged.Text = "Un-Plugged" Then
            MsgBox("The Coil Winder does not seem to be connected to the USB Port")
            Return False
        End If
        ' whattab is set only once the plug check has passed.
        whattab = 4
        checkhood()
        Application.DoEvents()
        If hoodon = "1" Then Return False
        ' The controls disabled here are turned back on by Sinenable(True) at the end of Sinjog; a
        ' failed check returns before this point, so nothing is left disabled.
        Sinenable(False)
        Return True
    End Function

    ''' <summary>
    ''' One jog on the absolute tab, built as SinButton35_Click builds its own: feedermm moves the
    ''' feeder (below 0 to the left, as Button24) and bobbinturns the bobbin (above 0 forwards).
    ''' The position boxes follow the move; Stop ends the wait and leaves them.
    ''' </summary>
    Private Sub Sinjog(ByVal feedermm As Double, ByVal bobbinturns As Double)
        If Not Sinready() Then Exit Sub
        homeoption = 0
        limitsenable = 1
        itisrunning = 1
        fullrev = 0
        stopit = 0
        okayish = 0

        ' Left and forward set their bit; the Reverse boxes turn the motor round.
        If (feedermm < 0) Xor ReverseFeeder.Checked Then bit0value = 1 Else bit0value = 0
        If (bobbinturns > 0) Xor Reversebobbin.Checked Then bit1value = 1 Else bit1value = 0
        bit2value = "0"
        bit3value = "0"
        bit4value = "0"
        bit5value = "0"
        bit6value = "0"
        bit7value = "0"
        ' The distance is divided by mm per step and formatted to five digits, so 1.5 mm at 0.01
        ' gives 00150, and any fraction of a step is rounded away.
        xpulses.Text = Format(Math.Abs(feedermm) / Val(stepmm.Text), "00000")
        ' Half a turn at 200 steps per turn gives 100 pulses.
        ypulses.Text = Math.Abs(bobbinturns) * Val(stepsrev.Text)
        ' The feeder goes at the jog speed, the bobbin at SinButton35's 1000.
        If bobbinturns = 0 Then basespeed.Text = Val(Jogs.Text) Else basespeed.Text = "1000"
        tempstep = Val(increments.Text)
        increments.Text = "20"
        calcit()
        sendit()
        basespeed.Text = 10
        ' Either the move finishing or Stop ends the wait; both leave increments restored on the
        ' next line.
        Do Until okayish = 1 Or stopit = 1
            Application.DoEvents()
        Loop
        increments.Text = tempstep

        ' After a Stop the displayed positions are left unchanged, because how far the move got is
        ' not known here.
        If stopit = 0 Then
            SinSinBETfeederpos.Text = Format(Val(SinSinBETfeederpos.Text) + feedermm, "0000.0000000")
            BETbobbinpos.Text = Format(Val(BETbobbinpos.Text) + bobbinturns, "0000000.000000")
        End If
        fullrev = 1
        itisrunning = 0
        Sinenable(True)
    End Sub
End Class
End Namespace
