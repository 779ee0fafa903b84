' Saves settings, shows help and edits the winding script on the coil winder form. Two check boxes
' and a text box write their values to the current user's registry as they change, two buttons
' show help text, and one button builds a G5 wire-guide line at the caret. checkscriptformat walks
' the script one line at a time, highlights each line, and sends M8, M9, G1, G2 and G5 lines to
' their Checkformat routines. The G1 and G2 routines check the line length, where each dash falls,
' and whether sizes are whole multiples of the machine resolution. They report problems through
' showformaterror into RichTextBox5 and set the shared checkscript flag to 1, which ends the scan
' after that line.
Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    Private Sub pauseboundary_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pauseboundary.TextChanged

        ' Val reads only the leading number and gives 0 for text with none, so "12abc" stores 12.
        ' The value is rewritten on every keystroke.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "PauseBoundary", (Val(pauseboundary.Text)))

    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            ' Stored as the integer 1 or 0, so a ticked box and an unticked one give different
            ' values under the basic subkey.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "ADincrementcounterjog", 1)

        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "ADincrementcounterjog", 0)
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        ' The main-tab twin of CheckBox4: 1 when checked and 0 when not, read back by Form1_Load.
        If CheckBox3.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "incrementcounterjog", 1)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "incrementcounterjog", 0)
        End If
    End Sub

    Private Sub Button75_Click(sender As System.Object, e As System.EventArgs) Handles Button75.Click
        ' Help text only; it changes no setting.
        MessageBox.Show("This is for a machine that has a 3rd Axis installed." + vbNewLine + vbNewLine + "When this option is checked then the wire guide" + vbNewLine + "will move backwards at the start and end of each layer." + vbNewLine + vbNewLine + "The distance travelled can be set in mm", "CNC Design Coil Winder Arm Controller Software")
    End Sub

    Private Sub Button76_Click(sender As System.Object, e As System.EventArgs) Handles Button76.Click
        ' Help text for the Add Guide Command button below; it changes no setting.
        MessageBox.Show("This is for a machine that has a 3rd Axis installed." + vbNewLine + vbNewLine + "This will insert a command into the script to move the wire guide backwards or forward." + vbNewLine + "", "CNC Design Coil Winder Arm Controller Software")
    End Sub


    ''' <summary>
    ''' Adds one wire-guide line at the caret, for example "G5-GM02.5000-GD1-PA0-SP0150": the form
    ''' that Checkformatg5 checks and startroutine reads by column.
    ''' </summary>
    Private Sub AddGuideCommand_Click(sender As System.Object, e As System.EventArgs) Handles AddGuideCommand.Click
        ' Any text selected when the button is pressed stays in front of "G5-", because the piece
        ' is appended to it. After that the selection is empty, so each later assignment inserts
        ' its piece at the caret.
        ScriptWindow.SelectedText = ScriptWindow.SelectedText & "G5-"
        ' Pads the distance to two whole digits and four decimals, so "2.5" becomes "02.5000". A
        ' value of 100 or more gives a wider field.
        temp1 = Format(Val(ThirdAxisMovementMM.Text), "00.0000")
        ' Writing the padded value back shows the user exactly what went into the script.
        ThirdAxisMovementMM.Text = temp1
        ScriptWindow.SelectedText = ScriptWindow.SelectedText & "GM" & temp1 & "-"
        ' A ticked direction box writes GD0 (back), an unticked one GD1 (forward).
        If ThirdAxisDIRECTION.Checked Then
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "GD0-"
        Else
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "GD1-"
        End If
        If ThirdAxisPAUSE.Checked Then
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "PA1-"
        Else
            ScriptWindow.SelectedText = ScriptWindow.SelectedText & "PA0-"
        End If
        ' The speed is capped at 9999 so that it always fits the four digits.
        If Val(ThirdAxisSPEED.Text) > 9999 Then
            ThirdAxisSPEED.Text = "9999"
        End If
        ' Pads to four digits, so "150" becomes "0150" and the line keeps its fixed width.
        ThirdAxisSPEED.Text = Format(Val(ThirdAxisSPEED.Text), "0000")
        ScriptWindow.SelectedText = ScriptWindow.SelectedText & "SP" & ThirdAxisSPEED.Text
        ' Ending with a newline leaves the caret on the following line, which checkthelinesman
        ' then works from.
        ScriptWindow.SelectedText = ScriptWindow.SelectedText & vbNewLine
        ScriptWindow.Focus()
        ' Puts the caret in a known place after the insert.
        checkthelinesman()
    End Sub

    ''' <summary>
    ''' Moves the caret after an edit. It goes to the end of the text when it sits on the last line,
    ''' and otherwise to the start of its current line, with the selection kept visible.
    ''' </summary>
    Private Sub checkthelinesman()
        ' One-based line number of the caret, so it can be compared with the line count.
        Dim selectedline As Integer = ScriptWindow.GetLineFromCharIndex(ScriptWindow.SelectionStart) + 1
        Dim novalines As String
        ScriptWindow.Focus()
        novalines = (ScriptWindow.Lines.Length)

        Dim mytext As Object
        ' Equal values mean the caret is on the last line, so it is moved to the very end of the
        ' text.
        If selectedline = novalines Then
            ScriptWindow.Select(ScriptWindow.Text.Length, 0)
        Else
            ' Keeps the highlight visible even when focus leaves the script box.
            ScriptWindow.HideSelection = False
            ScriptWindow.Select(ScriptWindow.GetFirstCharIndexFromLine(selectedline - 1), Len(mytext))
        End If
    End Sub
    ''' <summary>
    ''' Checks the whole script top to bottom and clears the report box first. It stops at the first
    ''' line that leaves checkscript at 1, and that line stays selected in the script box.
    ''' </summary>
    Private Sub checkscriptformat()
        Dim line As Object
        Dim totallines As String
        Dim errorcheck As Object = 0
        ScriptWindow.Focus()
        totallines = (ScriptWindow.Lines.Length)
        RichTextBox5.Text = ""
        ' The report box starts with one newline. This also keeps the final Select in the
        ' Checkformat routines from getting an index of -1.
        RichTextBox5.Text += vbNewLine

        ' Line indexes run from 0. With no lines the upper bound is -1, so the loop does not run.
        For selectedline = 0 To Val(totallines - 1)

            line = ScriptWindow.Lines(selectedline)
            ScriptWindow.HideSelection = False
            If line = "" Then
                ' An empty line gets a zero-length selection at its start, which only moves the
                ' highlight.
                ScriptWindow.Select(ScriptWindow.GetFirstCharIndexFromLine(selectedline), Len(line))

            Else
                ' The line is selected before it is checked, so a failing line is still
                ' highlighted when the loop stops.
                ScriptWindow.Select(ScriptWindow.GetFirstCharIndexFromLine(selectedline), Len(line))


                ' Only the first two characters choose the check. M2 to M7, G3, G4 and any prefix
                ' not listed here are accepted without any format check.
                If Mid(line, 1, 2) = "M2" Then


                ElseIf Mid(line, 1, 2) = "M3" Then
                ElseIf Mid(line, 1, 2) = "M4" Then

                ElseIf Mid(line, 1, 2) = "M5" Then
                ElseIf Mid(line, 1, 2) = "M6" Then
                ElseIf Mid(line, 1, 2) = "M7" Then
                ElseIf Mid(line, 1, 2) = "M8" Then
                    Checkformatm8(line, selectedline)
                ElseIf Mid(line, 1, 2) = "M9" Then
                    Checkformatm9(line, selectedline)
                ElseIf Mid(line, 1, 2) = "G1" Then
                    Checkformatg1(line, selectedline)
                ElseIf Mid(line, 1, 2) = "G2" Then
                    Checkformatg2(line, selectedline)
                ElseIf Mid(line, 1, 2) = "G3" Then
                ElseIf Mid(line, 1, 2) = "G4" Then
                ElseIf Mid(line, 1, 2) = "G5" Then
                    Checkformatg5(line, selectedline)

                ElseIf Mid(line, 1, 2) = "M1" Then
                    ' An M1 pause cannot run with the manual speed override, so the override is
                    ' switched off and the user is told why.
                    If ADmsover.Checked = True Then
                        MessageBox.Show("You can not use the Manual Speed Override when using a M1 pause command in your script, this will be turned off", "CNC Design Coil Winder Arm Controller Software")
                        ADmsover.Checked = False
                    End If
                ElseIf Mid(line, 1, 2) = "M6" Then
                End If

            End If
            errorcheck += 1
            ' Lets the form repaint, so each highlighted line shows as it is checked, and lets
            ' other events run during a long scan.
            Application.DoEvents()


            ' A routine that found a fault set the flag to 1, so the scan ends on that line.
            If checkscript = 1 Then
                Exit For
            End If

        Next

    End Sub


    ''' <summary>
    ''' Checks a G1 line against a fixed 56-character layout with dashes at columns 3, 7, 21, 34,
    ''' 38, 42, 46 and 53. It then checks that the wire size and the windings are whole multiples of
    ''' stepmm and bobbinres. The caller passes a zero-based index, which is turned into a one-based
    ''' line number for the report.
    ''' </summary>
    Private Sub Checkformatg1(datagetformat As String, linenum As Double)
        Dim windings
        linenum += 1
        Dim counterp = 0
        ' A wrong length is reported but does not end the check. The dash scan and the
        ' divisibility tests still run and may add more messages.
        If Len(datagetformat) <> 56 Then
            showformaterror(linenum)
            RichTextBox5.Text += "  Command incorrect length"
            RichTextBox5.Text += vbNewLine
            RichTextBox5.Text += "Checking Command formatting"
            RichTextBox5.Text += vbNewLine
            RichTextBox5.Text += vbNewLine
            checkscript = 1
        End If

        ' Counts dashes from left to right. Each message names the field that ends at that dash,
        ' and the first misplaced dash skips every later test.
        For x = 1 To Len(datagetformat)


            ' Only dashes are looked at here. A line with fewer than eight dashes passes this loop
            ' as long as the dashes it has are in place.
            If Mid(datagetformat, x, 1) = "-" Then
                counterp += 1
                If counterp = 1 Then
                    If x <> 3 Then
                        ' format error
                        showformaterror(linenum)
                        RichTextBox5.Text += "  G1 format is incorrect"
                        RichTextBox5.Text += vbNewLine
                        RichTextBox5.Text += vbNewLine
                        checkscript = 1
                        GoTo finishcheck
                    End If
                End If

                If counterp = 2 Then
                    If x <> 7 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  SR format is incorrect"
                        RichTextBox5.Text += vbNewLine
                        RichTextBox5.Text += vbNewLine
                        checkscript = 1
                        GoTo finishcheck
                    End If
                End If
                If counterp = 3 Then
                    If x <> 21 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  WS format is incorrect, check the wire size format is 11 digits 000.0000000"
                        RichTextBox5.Text += vbNewLine
                        RichTextBox5.Text += vbNewLine
                        checkscript = 1
                        GoTo finishcheck
                    End If
                End If
                If counterp = 4 Then
                    If x <> 34 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  WI format is format is incorrect, check the windings format is 6 digits 000000"
                        RichTextBox5.Text += vbNewLine
                        RichTextBox5.Text += vbNewLine
                        checkscript = 1
                        GoTo finishcheck
                    End If
                End If
                If counterp = 5 Then
                    If x <> 38 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  BD format is incorrect"
                        RichTextBox5.Text += vbNewLine
                        RichTextBox5.Text += vbNewLine
                        checkscript = 1
                        GoTo finishcheck
                    End If
                End If
                If counterp = 6 Then
                    If x <> 42 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  WD format is incorrect"
                        RichTextBox5.Text += vbNewLine
                        RichTextBox5.Text += vbNewLine
                        checkscript = 1
                        GoTo finishcheck
                    End If
                End If


                If counterp = 7 Then
                    If x <> 46 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  PA format is incorrect"
                        RichTextBox5.Text += vbNewLine
                        RichTextBox5.Text += vbNewLine
                        checkscript = 1
                        GoTo finishcheck
                    End If
                End If
                If counterp = 8 Then
                    If x <> 53 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  SP format is incorrect"
                        RichTextBox5.Text += vbNewLine
                        RichTextBox5.Text += vbNewLine
                        checkscript = 1
                        GoTo finishcheck
                    End If
                End If
            End If


        Next

        ' Columns 10 to 20 hold the 11-character wire size. A whole quotient turns into text with
        ' no decimal point, so 0.5 / 0.125 = 4 passes, while 0.3 / 0.125 = 2.4 shows a "." and
        ' fails.
        windings = (Val(Mid(datagetformat, 10, 11))) / Val(stepmm.Text)
        Dim str As String = windings
        If str.Contains(".") Then
            showformaterror(linenum)
            RichTextBox5.Text += vbNewLine
            RichTextBox5.Text += vbNewLine
            RichTextBox5.Text += "Wire Size/Pitch is not divisable by resolution of the machine."
            RichTextBox5.Text += vbNewLine
            RichTextBox5.Text += "Using Add Command instead of manually editing will fix this for you."
            RichTextBox5.Text += vbNewLine
            RichTextBox5.Text += vbNewLine
            checkscript = 1
        End If


        ' Columns 24 to 33 hold the windings, which sit between the third and fourth dashes. They
        ' must divide evenly by the bobbin resolution in the same way.
        windings = (Val(Mid(datagetformat, 24, 10))) / Val(bobbinres.Text)
        str = windings
        If str.Contains(".") Then

            showformaterror(linenum)
            RichTextBox5.Text += vbNewLine
            RichTextBox5.Text += vbNewLine
            RichTextBox5.Text += "Windings is not divisable by resolution of the machine."
            RichTextBox5.Text += vbNewLine
            RichTextBox5.Text += "Using Add Command instead of manually editing will fix this for you."
            RichTextBox5.Text += vbNewLine
            RichTextBox5.Text += vbNewLine
            checkscript = 1
        End If

' Reached by the jump on a dash error, or after the divisibility tests. It puts the caret at the
' end of the report so the newest message is in view.
finishcheck:
        RichTextBox5.Focus()
        RichTextBox5.Select(RichTextBox5.Text.Length - 1, 0)
    End Sub

    ''' <summary>
    ''' Shows the report box and starts the message with the line number, for a wrong length, a
    ''' misplaced dash or a size the machine cannot step, found by the Checkformat routines.
    ''' </summary>
    Private Sub showformaterror(linenum As Double)
        RichTextBox5.Visible = True
        RichTextBox5.BringToFront()
        Label307.Visible = True
        Button77.Visible = True
        Label315.Visible = False
        RichTextBox5.Text += "Line number:" & Val(linenum)
    End Sub


    ''' <summary>
    ''' Checks a G2 line the same way as G1, but against 52 characters with dashes at columns 3, 7,
    ''' 21, 30, 34, 38, 42 and 49. Its windings field is shorter, and it is checked against the
    ''' degree resolution.
    ''' </summary>
    Private Sub Checkformatg2(datagetformat As String, linenum As Double)
        Dim windings
        linenum += 1
        Dim counterp = 0
        ' As in G1, a wrong length is reported while the dash and divisibility tests still go on.
        If Len(datagetformat) <> 52 Then
            showformaterror(linenum)
            RichTextBox5.Text += "  Command incorrect length"
            RichTextBox5.Text += vbNewLine
            RichTextBox5.Text += "Checking Command formatting"
            RichTextBox5.Text += vbNewLine
            RichTextBox5.Text += vbNewLine
            checkscript = 1
        End If

        For x = 1 To Len(datagetformat)


            If Mid(datagetformat, x, 1) = "-" Then
                counterp += 1
                If counterp = 1 Then
                    If x <> 3 Then
                        ' format error
                        showformaterror(linenum)
                        RichTextBox5.Text += "  G2 format is incorrect"
                        RichTextBox5.Text += vbNewLine
                        RichTextBox5.Text += vbNewLine
                        checkscript = 1
                        GoTo finishcheck
                    End If
                End If

                If counterp = 2 Then
                    If x <> 7 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  SR format is incorrect"
                        RichTextBox5.Text += vbNewLine
                        RichTextBox5.Text += vbNewLine
                        checkscript = 1
                        GoTo finishcheck
                    End If
                End If
                If counterp = 3 Then
                    If x <> 21 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  WS format is incorrect, check the wire size format is 11 digits 000.0000000"
                        RichTextBox5.Text += vbNewLine
                        RichTextBox5.Text += vbNewLine
                        checkscript = 1
                        GoTo finishcheck
                    End If
                End If
                If counterp = 4 Then
                    ' The fourth dash sits at 30, not 34 as in G1, because this field holds six
                    ' digits.
                    If x <> 30 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  WI format is incorrect, check the windings format is 6 digits 000000"
                        RichTextBox5.Text += vbNewLine
                        RichTextBox5.Text += vbNewLine
                        checkscript = 1
                        GoTo finishcheck
                    End If
                End If
                If counterp = 5 Then
                    If x <> 34 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  BD format is incorrect"
                        RichTextBox5.Text += vbNewLine
                        RichTextBox5.Text += vbNewLine
                        checkscript = 1
                        GoTo finishcheck
                    End If
                End If
                If counterp = 6 Then
                    If x <> 38 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  WD format is incorrect"
                        RichTextBox5.Text += vbNewLine
                        RichTextBox5.Text += vbNewLine
                        checkscript = 1
                        GoTo finishcheck
                    End If
                End If


                If counterp = 7 Then
                    If x <> 42 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  PA format is incorrect"
                        RichTextBox5.Text += vbNewLine
                        RichTextBox5.Text += vbNewLine
                        checkscript = 1
                        GoTo finishcheck
                    End If
                End If
                If counterp = 8 Then
                    If x <> 49 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  SP format is incorrect"
                        RichTextBox5.Text += vbNewLine
                        RichTextBox5.Text += vbNewLine
                        checkscript = 1
                        GoTo finishcheck
                    End If
                End If
            End If


        Next

        ' Columns 10 to 20 hold the wire size, tested against stepmm exactly as in Checkformatg1.
        windings = (Val(Mid(datagetformat, 10, 11))) / Val(stepmm.Text)
        Dim str As String = windings
        If str.Contains(".") Then
            showformaterror(linenum)
            RichTextBox5.Text += vbNewLine
            RichTextBox5.Text += vbNewLine
            RichTextBox5.Text += "Wire Size/Pitch is not divisable by resolution of the machine."
            RichTextBox5.Text += vbNewLine
            RichTextBox5.Text += "Using Add Command instead of manually editing will fix this for you."
            RichTextBox5.Text += vbNewLine
            RichTextBox5.Text += vbNewLine
            checkscript = 1
        End If


        ' Columns 24 to 29 hold the six-digit degree of turn, which must be a whole multiple of
        ' bobbinresDEGREE. For example, 90 / 1.5 = 60 passes, and 100 / 1.5 gives a decimal and
        ' fails.
        windings = (Val(Mid(datagetformat, 24, 6))) / Val(bobbinresDEGREE.Text)
        str = windings
        If str.Contains(".") Then

            showformaterror(linenum)
            RichTextBox5.Text += vbNewLine
            RichTextBox5.Text += vbNewLine
            RichTextBox5.Text += "Degree of turn is not divisable by resolution of the machine."
            RichTextBox5.Text += vbNewLine
            RichTextBox5.Text += "Using Add Command instead of manually editing will fix this for you."
            RichTextBox5.Text += vbNewLine
            RichTextBox5.Text += vbNewLine
            checkscript = 1
        End If

' Same ending as Checkformatg1: the caret goes to the end of the report.
finishcheck:
        RichTextBox5.Focus()
        RichTextBox5.Select(RichTextBox5.Text.Length - 1, 0)
    End Sub

End Class
End Namespace
