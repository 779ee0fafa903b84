' Manages mixed TPL pickup combinations on the coil winder form. Saved TPL pickups are subkeys
' under HKCU Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL, and drop3 and drop4
' copy their named values into the winding controls when the shared fields pickup equals 2 and
' regcount5 is above zero. Choosing a pickup in TPLComboSelect loads it, runs the calculation
' routines and mirrors the results into the TPL summary boxes. RichTextBox3 holds a combination as
' one pickup name per line. The list can be built from the current selection, saved to or loaded
' from a .cls file that starts with a fixed header, and re-totalled by Button66, which reselects
' each name so the selection handler refreshes TPLWinds before it is summed.
Imports System.IO.Ports
Imports System.Math
Imports System.IO
Imports Microsoft.Win32

Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Deletes the registry subkey named by the TPLCombo entry after a Yes/No confirmation; the
    ''' "Nothing Saved Yet" placeholder is refused before anything is opened.
    ''' </summary>
    Private Sub RemoveMixTPLfromlist_Click(sender As Object, e As EventArgs) Handles RemoveMixTPLfromlist.Click

        Dim regrkey As Microsoft.Win32.RegistryKey
        Dim reply As Object

        If TPLCombo.SelectedItem = "Nothing Saved Yet" Then

            MessageBox.Show("There are no saved items to remove", "CyvaLor Coil Winder Arm Controller Software")

            Exit Sub

        End If

        ' reply holds the DialogResult boxed as Object; only Yes proceeds, and any other result
        ' does nothing.
        reply = MessageBox.Show(("Are you sure you want to delete " & TPLCombo.SelectedItem & " from the list?"), "***** Warning *****", MessageBoxButtons.YesNo)
        If reply = System.Windows.Forms.DialogResult.No Then
            ' nothing to do
        ElseIf reply = System.Windows.Forms.DialogResult.Yes Then

            ' Opened writable (second argument True) because DeleteSubKey needs write access on
            ' the parent key.
            regrkey = Registry.CurrentUser.OpenSubKey("Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL", True)

            ' With throwOnMissingSubKey set to True, DeleteSubKey raises an ArgumentException if
            ' the name no longer exists, and it also raises if the entry has child subkeys of its
            ' own.
            regrkey.DeleteSubKey(TPLCombo.SelectedItem, True)

            regrkey.Close()

            enreg4()

            ' Changing SelectedIndex raises TPLCombo_SelectedIndexChanged when the index actually
            ' changes, which copies the first item into mixtplname.
            TPLCombo.SelectedIndex = 0

            If TPLComboSelect.Text = "Nothing Saved Yet" Then

                mixtplname.Text = "MTPL1"

            End If


        End If

    End Sub


    ''' <summary>
    ''' Keeps mixtplname equal to the chosen entry name, including when the index is changed from
    ''' code as in the remove handler.
    ''' </summary>
    Private Sub TPLCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TPLCombo.SelectedIndexChanged

        mixtplname.Text = TPLCombo.SelectedItem

    End Sub

    ''' <summary>
    ''' Loads the mixedTPL entry named by TPLComboSelect into the winding controls, but does nothing
    ''' unless pickup is 2 and regcount5 is above zero. Each value is read by its full key path, so
    ''' a missing value or a missing entry yields Nothing and the box ends up empty.
    ''' </summary>
    Private Sub drop3()


        Dim regwinds As String

        If pickup = 2 Then

            If regcount5 > 0 Then

                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLComboSelect.SelectedItem), "notes", Nothing)
                notes.Text = regwinds
                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLComboSelect.SelectedItem), "WireSize", Nothing)
                Bwire.Text = regwinds
                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLComboSelect.SelectedItem), "ACWireSize", Nothing)
                Bwire.Text = regwinds
                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLComboSelect.SelectedItem), "Winds", Nothing)
                GBTotalWinds.Text = regwinds
                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLComboSelect.SelectedItem), "Bobbinheight", Nothing)
                GBBobbinHeight.Text = regwinds
                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLComboSelect.SelectedItem), "BobbinWidth", Nothing)
                Pickupwidth1.Text = regwinds

                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLComboSelect.SelectedItem), "BobbinLength", Nothing)
                Blength.Text = regwinds
                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLComboSelect.SelectedItem), "resistance", Nothing)
                Resistance.Text = regwinds
                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLComboSelect.SelectedItem), "ramppause", Nothing)
                ramppause.Text = regwinds
                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLComboSelect.SelectedItem), "steps", Nothing)
                increments.Text = regwinds
                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLComboSelect.SelectedItem), "BobbinDirection", Nothing)
                ' Direction flags are compared as numbers: a stored 0 checks DIRCCW, and any other
                ' value checks DIRCW.
                If regwinds = 0 Then
                    DIRCCW.Checked = True
                Else
                    DIRCW.Checked = True
                End If

                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLComboSelect.SelectedItem), "WireDirection", Nothing)
                ' The test here runs the other way from bobbin direction: only 1 checks WireRight,
                ' and every other value checks RadioButton5.
                If regwinds = 1 Then
                    WireRight.Checked = True
                Else
                    RadioButton5.Checked = True
                End If

                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLComboSelect.SelectedItem), "Speed", Nothing)
                SpeedGB.Text = regwinds
                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLComboSelect.SelectedItem), "RampEachLayer", Nothing)

                ' Both layer flags are set explicitly to True or False, so a previously loaded
                ' pickup cannot leave a box ticked.
                If regwinds = 1 Then
                    rampeachlayer.Checked = True
                Else
                    rampeachlayer.Checked = False
                End If

                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLComboSelect.SelectedItem), "PauseEachLayer", Nothing)
                If regwinds = 1 Then
                    pauseatendofeachlayer.Checked = True
                Else
                    pauseatendofeachlayer.Checked = False
                End If

                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLComboSelect.SelectedItem), "HomeOffset", Nothing)
                OffsetMM.Text = regwinds

                If pickup = 2 Then
                    ' ptype shows the entry name the fields were loaded from.
                    ptype.Text = TPLComboSelect.SelectedItem
                End If

            End If

        End If


    End Sub
    ''' <summary>
    ''' Performs the same load as drop3 but keys it from TPLCombo instead of TPLComboSelect, with
    ''' the same pickup and regcount5 guard and the same mapping of values to controls.
    ''' </summary>
    Private Sub drop4()


        Dim regwinds As String

        If pickup = 2 Then

            If regcount5 > 0 Then

                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLCombo.SelectedItem), "notes", Nothing)
                notes.Text = regwinds
                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLCombo.SelectedItem), "WireSize", Nothing)
                Bwire.Text = regwinds
                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLCombo.SelectedItem), "ACWireSize", Nothing)
                Bwire.Text = regwinds
                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLCombo.SelectedItem), "Winds", Nothing)
                GBTotalWinds.Text = regwinds
                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLCombo.SelectedItem), "Bobbinheight", Nothing)
                GBBobbinHeight.Text = regwinds
                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLCombo.SelectedItem), "BobbinWidth", Nothing)
                Pickupwidth1.Text = regwinds

                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLCombo.SelectedItem), "BobbinLength", Nothing)
                Blength.Text = regwinds
                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLCombo.SelectedItem), "resistance", Nothing)
                Resistance.Text = regwinds
                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLCombo.SelectedItem), "ramppause", Nothing)
                ramppause.Text = regwinds
                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLCombo.SelectedItem), "steps", Nothing)
                increments.Text = regwinds

                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLCombo.SelectedItem), "BobbinDirection", Nothing)
                If regwinds = 0 Then
                    DIRCCW.Checked = True
                Else
                    DIRCW.Checked = True
                End If
                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLCombo.SelectedItem), "WireDirection", Nothing)
                If regwinds = 1 Then
                    WireRight.Checked = True
                Else
                    RadioButton5.Checked = True
                End If
                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLCombo.SelectedItem), "Speed", Nothing)
                SpeedGB.Text = regwinds
                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLCombo.SelectedItem), "RampEachLayer", Nothing)

                If regwinds = 1 Then
                    rampeachlayer.Checked = True
                Else
                    rampeachlayer.Checked = False
                End If

                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLCombo.SelectedItem), "PauseEachLayer", Nothing)

                If regwinds = 1 Then
                    pauseatendofeachlayer.Checked = True
                Else
                    pauseatendofeachlayer.Checked = False
                End If

                regwinds = My.Computer.Registry.GetValue(("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\" & TPLCombo.SelectedItem), "HomeOffset", Nothing)
                OffsetMM.Text = regwinds

                If pickup = 2 Then
                    ptype.Text = TPLCombo.SelectedItem
                End If

            End If

        End If


    End Sub

    ''' <summary>
    ''' Shows a fixed notice that points users to the Standard Scripting tab for mixed combinations;
    ''' it changes no state.
    ''' </summary>
    Private Sub mixmes()

        MessageBox.Show("We now reccomend to use the Standard Scripting Tab to execute" + vbCrLf + "different Mixed TPL combinations as it will give you more control." + vbCrLf + vbCrLf + "So simply save your different TPL pickups in the normal pickup" + vbCrLf + "database and load them into the Script Engine under Extra " + vbCrLf + "Scripting Commands." + vbCrLf + vbCrLf + "Also your saved pickups do not have to be even layers" + vbCrLf + "As you can add a MOVE TO ZERO command after each pickup.", "CyvaLor Coil Winder Arm Controller Software")

    End Sub

    ''' <summary>
    ''' Runs whenever TPLComboSelect changes, including when Button66 sets SelectedItem from code;
    ''' the placeholder text is skipped, so an empty list triggers no load or calculation.
    ''' </summary>
    Private Sub TPLComboSelect_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TPLComboSelect.SelectedIndexChanged

        If TPLComboSelect.Text = "Nothing Saved Yet" Then


            Exit Sub


        End If

        ' Order matters: drop3 fills the input fields, the two calculation routines run next, and
        ' only afterwards are the calculated boxes copied into the TPL summary fields.
        drop3()

        calcbobbinwire()

        calculateitnow1()

        ' The height summary takes calculatebobbinwidth and the pitch summary takes
        ' calculatedwiresize.
        TPLHeight.Text = calculatebobbinwidth.Text
        TPLPitch.Text = calculatedwiresize.Text
        TPLWinds.Text = GBTotalWinds.Text
        TPLwindsperlayer.Text = windsperlayerori.Text
        TPLtotallayers.Text = calctotllayers.Text
        TPLSpeedRPM.Text = calculatedspeed.Text

        ' Summary text comes from the radio buttons that drop3 just set: WireRight gives Right and
        ' DIRCW gives Forward, otherwise the text reads Left or Reverse.
        If WireRight.Checked Then

            TPLfeederdirection.Text = "Right"

        Else

            TPLfeederdirection.Text = "Left"

        End If

        If DIRCW.Checked Then

            TPLbobbindirection.Text = "Forward"

        Else

            TPLbobbindirection.Text = "Reverse"

        End If

        If rampeachlayer.Checked Then

            TPLrampeachlayer.Text = "Yes"

        Else


            TPLrampeachlayer.Text = "No"

        End If


        If pauseatendofeachlayer.Checked Then

            TPLpauseeachlayer.Text = "Yes"

        Else

            TPLpauseeachlayer.Text = "No"

        End If

    End Sub

    ''' <summary>
    ''' Leaves mixed TPL mode: hides both mixed TPL panels, clears tplmode and returns to TabPage7
    ''' of the main tab control.
    ''' </summary>
    Private Sub backtopickups_Click(sender As Object, e As EventArgs) Handles backtopickups.Click

        MixedTPLgroupbox.Visible = False

        MixedTPLScript.Visible = False

        tplmode = 0

        TabControl1.Visible = True


        TabControl1.SelectedTab = TabPage7


    End Sub

    ''' <summary>
    ''' Appends the current selection as a new line and adds its winds to the running total.
    ''' </summary>
    Private Sub addtomixedtpllist_Click(sender As Object, e As EventArgs) Handles addtomixedtpllist.Click


        ' If nothing is selected, only the line break is added, which leaves an empty line that
        ' Button66 later skips.
        RichTextBox3.Text = RichTextBox3.Text & TPLComboSelect.SelectedItem

        RichTextBox3.Text = RichTextBox3.Text + vbCrLf

        ' Val reads the leading number of each box, and an empty box counts as 0. Example: a total
        ' of 00120.00 plus TPLWinds 5000 gives 5120, shown as 05120.00; totals above 99999 simply
        ' show more digits.
        TPLCombinationWinds.Text = Format(Val(TPLCombinationWinds.Text) + Val(TPLWinds.Text), "00000.00")

    End Sub

    ''' <summary>
    ''' Clears the combination list, the loaded file name and the total together so the three stay
    ''' consistent.
    ''' </summary>
    Private Sub Button65_Click(sender As Object, e As EventArgs) Handles Button65.Click

        RichTextBox3.Text = ""

        scriptloaded2.Text = "None"

        TPLCombinationWinds.Text = "00000.00"

    End Sub

    ''' <summary>
    ''' Loads a combination from a .cls file. The first line must match exactly the header that
    ''' Button64 writes, and the rest of the file becomes the list text without that header.
    ''' </summary>
    Private Sub Button54_Click_1(sender As Object, e As EventArgs) Handles Button54.Click

        Dim nam As String
        Dim lne


        Dim openFileDialog1 As New OpenFileDialog()
        Dim f As System.IO.StreamReader

        With openFileDialog1
            .Filter = "Text files (*.cls)|*.cls|All files|*.*"

            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                nam = .FileName

                ' OpenFile opens the chosen file read-only; f stays Nothing if the dialog is
                ' cancelled, and the close check below relies on that.
                f = New System.IO.StreamReader(.OpenFile)

                lne = f.ReadLine

                ' When the header does not match, the message is shown and RichTextBox3 keeps its
                ' previous contents.
                If lne = "Mixed TPL Configuration File" Then

                    RichTextBox3.Text = ""

                    RichTextBox3.SelectionColor = Color.Black

                    RichTextBox3.Text = f.ReadToEnd

                    scriptloaded2.Text = System.IO.Path.GetFileName(openFileDialog1.FileName)

                Else


                    MessageBox.Show("Invalid File Type, Please load the correct type of Script File for the Coil Winder", "CyvaLor Coil Winder Arm Controller Software")

                End If

            End If

        End With
        If Not (f Is Nothing) Then f.Close()


        ' Runs after every outcome of the dialog, so a cancelled or rejected load still re-totals
        ' whatever list is already shown. TPLScriptcountit records the line count, including a
        ' trailing empty line when the text ends with a line break.
        If RichTextBox3.Text = String.Empty Then
        Else

            TPLScriptcountit = RichTextBox3.Lines.Length

            ' PerformClick reuses Button66 to rebuild TPLCombinationWinds from the loaded names.
            Button66.PerformClick()

        End If

    End Sub

    ''' <summary>
    ''' Saves the list as a .cls file: the header line first, then the list text unchanged.
    ''' </summary>
    Private Sub Button64_Click_1(sender As Object, e As EventArgs) Handles Button64.Click

        Dim nam As String = ""

        Dim saveFileDialog1 As New SaveFileDialog()
        Dim f As System.IO.StreamWriter

        With saveFileDialog1
            .FileName = nam

            .Filter = "Text files (*.cls)|*.cls|All files|*.*"

            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                nam = .FileName
                f = New System.IO.StreamWriter(nam)

                ' WriteLine ends the header with a line break that ReadLine in Button54 consumes,
                ' so a save followed by a load returns the same list text.
                f.WriteLine("Mixed TPL Configuration File")

                f.Write(RichTextBox3.Text)

                scriptloaded2.Text = System.IO.Path.GetFileName(saveFileDialog1.FileName)

            End If

        End With

        ' f is Nothing when the dialog is cancelled, so nothing is closed in that case; closing
        ' flushes the written text to disk.
        If Not (f Is Nothing) Then f.Close()

    End Sub

    ''' <summary>
    ''' Recomputes TPLCombinationWinds from zero by walking RichTextBox3 line by line.
    ''' </summary>
    Private Sub Button66_Click(sender As Object, e As EventArgs) Handles Button66.Click

        If RichTextBox3.Text = String.Empty Then

            MessageBox.Show("Please add Something first", "CyvaLor Coil Winder Arm Controller Software")

            Exit Sub

        End If

        TPLCombinationWinds.Text = "00000.00"

        Dim win


        win = Val(RichTextBox3.Text)


        Dim itm As String
        Dim itm2
        ' Focus, together with HideSelection set to False, keeps each line's highlight visible
        ' while the loop runs.
        RichTextBox3.Focus()
        itm = (RichTextBox3.Lines.Length)
        Dim i
        ' The loop covers indexes 0 to Lines.Length minus 1. Empty lines, such as the trailing one
        ' after a final line break, only move the highlight and add nothing.
        For i = 0 To Val(CDbl(itm) - 1)
            itm2 = RichTextBox3.Lines(i)
            RichTextBox3.HideSelection = False
            If itm2 = "" Then
                RichTextBox3.Select(RichTextBox3.GetFirstCharIndexFromLine(i), Len(itm2))
            Else
                RichTextBox3.Select(RichTextBox3.GetFirstCharIndexFromLine(i), Len(itm2))
                ' Assigning SelectedItem raises TPLComboSelect_SelectedIndexChanged synchronously
                ' when the selection changes, which reloads the pickup and refreshes TPLWinds
                ' before this line adds it. A name equal to the current selection raises no event,
                ' but TPLWinds already holds that pickup's winds.
                TPLComboSelect.SelectedItem = itm2

                ' Example: lines A, A, B with 5000, 5000 and 6000 winds give running totals of
                ' 5000, 10000 and 16000, shown as 16000.00.
                TPLCombinationWinds.Text = Format(Val(TPLCombinationWinds.Text) + Val(TPLWinds.Text), "00000.00")

            End If
            ' DoEvents lets the form repaint the highlight and summary boxes between lines.
            Application.DoEvents()
        Next

    End Sub


End Class
End Namespace
