' Validates fixed-width G5, M8 and M9 script lines by their length and dash positions, builds the
' homing lines that the M8 and M9 checks expect, and turns the Orth input boxes into a layered
' winding point list. OrthCALCS rounds the inputs down to machine resolution whenever one of them
' changes. Generate_OrthoWinding reads those rounded boxes to fill the shared Commands list and
' RichTextBox6, and Button80 then copies that text into Sinmrichtextbox4. Validation messages
' accumulate in RichTextBox5, and any error sets the shared checkscript flag to 1. The form also
' opens and closes SerialPort1, polls it without blocking, and writes Sinmrichtextbox4 to a
' temporary CSV for an external simulator.
Imports System.IO

Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks a G5 line by its total length and by where its first five dashes fall: positions 3,
    ''' 13, 17, 21 and 34, counted 1-based as Mid counts. Dashes after the fifth are ignored.
    ''' linenum is a ByVal copy, so incrementing it changes only the number reported, which is one
    ''' above what the caller passed.
    ''' </summary>
    Private Sub Checkformatg5(ByVal datagetformat As String, ByVal linenum As Double)
        Dim Wi2 As Object
        Dim counting As Object
        linenum = linenum + 1
        Wi2 = 0
        ' A wrong length is logged, but the dash scan below still runs, so one line can log a
        ' length message and a field message.
        If Len(datagetformat) <> 27 Then
            showformaterror(linenum)
            RichTextBox5.Text += "  Command incorrect length"
            RichTextBox5.Text += Chr(13) & Chr(10)
            RichTextBox5.Text += "Checking Command formatting" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
            checkscript = 1
        End If
        ' Wi2 counts the dashes seen so far, so each branch checks only the position of the nth
        ' dash. Exit For after the first misplaced dash limits the log to one field message per
        ' line.
        For counting = 1 To Len(datagetformat) Step 1
            If Mid(datagetformat, counting, 1) = "-" Then
                Wi2 += 1
                If Wi2 = 1 Then
                    If counting <> 3 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  G5 format is incorrect" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                        checkscript = 1
                        Exit For
                    End If
                End If
                If Wi2 = 2 Then
                    If counting <> 13 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  GM format is incorrect, check the wire size format is 7 digits 00.0000" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                        checkscript = 1
                        Exit For
                    End If
                End If
                If Wi2 = 3 Then
                    If counting <> 17 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  GD format is incorrect" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                        checkscript = 1
                        Exit For
                    End If
                End If
                If Wi2 = 4 Then
                    If counting <> 21 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  PA format is incorrect " & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                        checkscript = 1
                        Exit For
                    End If
                End If
                If Wi2 = 5 Then
                    If counting <> 34 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  SP format is incorrect" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                        checkscript = 1
                        Exit For
                    End If
                End If
            End If
        Next counting
        ' Focusing the log and placing the caret one character before its end scrolls RichTextBox5
        ' to the newest message.
        RichTextBox5.Focus()
        RichTextBox5.Select(RichTextBox5.Text.Length - 1, 0)
    End Sub
    Private Sub Button77_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button77.Click
        RichTextBox5.Visible = False
        RichTextBox5.SendToBack()
        Label307.Visible = False
        Button77.Visible = False
        Label315.Visible = True
    End Sub

    Private Sub Button78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button78.Click
        HomingCommands.Visible = False
        HomingCommands.SendToBack()
    End Sub

    ''' <summary>
    ''' Shows the homing panel. Each insert button is enabled only when its hardware option is
    ''' ticked: feeder homing needs limitinstalled, and wire guide homing needs AxisTHREE.
    ''' </summary>
    Private Sub Button79_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button79.Click
        HomingCommands.Visible = True
        HomingCommands.BringToFront()
        If limitinstalled.Checked = True Then
            Addhomefeedercom.Enabled = True
        Else
            Addhomefeedercom.Enabled = False
        End If
        If AxisTHREE.Checked = True Then
            Addhomewirecom.Enabled = True
        Else
            Addhomewirecom.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Inserts an M9 wire guide homing line at the caret. An offset of 1.5 with CheckBox7 ticked
    ''' gives M9-HW01.5000-PA1-Home Wire Guide: 32 characters with dashes at 3, 13 and 17, exactly
    ''' what Checkformatm9 expects. An offset of 100 or more, or a negative one, formats wider than
    ''' 00.0000 and shifts those positions, so the check then fails.
    ''' </summary>
    Private Sub Addhomewirecom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Addhomewirecom.Click
        ' Each += reads the current selection and replaces it with itself plus the new piece.
        ' After a write the selection is empty at the end of the inserted text, so the pieces land
        ' in order at the caret.
        ScriptWindow.SelectedText += "M9-"
        temp1 = Format(Val(SCRWGHoffset.Text), "00.0000")
        ' Writing the formatted value back shows the exact number used in the line. A non-numeric
        ' entry becomes 00.0000 because Val returns 0.
        SCRWGHoffset.Text = temp1
        ScriptWindow.SelectedText += "HW" & temp1 & "-"
        If CheckBox7.Checked = True Then
            ScriptWindow.SelectedText += "PA1-Home Wire Guide"
        Else
            ScriptWindow.SelectedText += "PA0-Home Wire Guide"
        End If
        ScriptWindow.SelectedText += Chr(13) & Chr(10)
        ScriptWindow.Focus()
        checkthelinesman()
    End Sub

    ''' <summary>
    ''' Feeder counterpart of the wire guide button. An offset of 5 gives M8-HF005.0000000-PA0-Home
    ''' Feeder, 32 characters with dashes at 3, 17 and 21, the layout Checkformatm8 checks.
    ''' </summary>
    Private Sub Addhomefeedercom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Addhomefeedercom.Click
        ScriptWindow.SelectedText += "M8-"
        temp1 = Format(Val(SCRhoffset.Text), "000.0000000")
        SCRhoffset.Text = temp1
        ScriptWindow.SelectedText += "HF" & temp1 & "-"
        If CheckBox7.Checked = True Then
            ScriptWindow.SelectedText += "PA1-Home Feeder"
        Else
            ScriptWindow.SelectedText += "PA0-Home Feeder"
        End If
        ScriptWindow.SelectedText += Chr(13) & Chr(10)
        ScriptWindow.Focus()
        checkthelinesman()
    End Sub
    ''' <summary>
    ''' Same scheme as Checkformatg5, applied to M8 lines: 32 characters with dashes at 3, 17 and
    ''' 21. A wrong length also pops a message box before it is logged.
    ''' </summary>
    Private Sub Checkformatm8(ByVal datagetformat As String, ByVal linenum As Double)
        Dim Wi2 As Object
        Dim counting As Object
        linenum = linenum + 1
        Wi2 = 0
        If Len(datagetformat) <> 32 Then
            MsgBox("length format is incorrect")
            showformaterror(linenum)
            RichTextBox5.Text += "  Command incorrect length"
            RichTextBox5.Text += Chr(13) & Chr(10)
            RichTextBox5.Text += "Checking Command formatting" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
            checkscript = 1
        End If
        For counting = 1 To Len(datagetformat) Step 1
            If Mid(datagetformat, counting, 1) = "-" Then
                Wi2 += 1
                If Wi2 = 1 Then
                    If counting <> 3 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  M8 format is incorrect" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                        checkscript = 1
                        Exit For
                    End If
                End If
                If Wi2 = 2 Then
                    If counting <> 17 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  HF format is incorrect, check the wire size format is 11 digits 000.0000000" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                        checkscript = 1
                        Exit For
                    End If
                End If
                If Wi2 = 3 Then
                    If counting <> 21 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  PA format is incorrect" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                        checkscript = 1
                        Exit For
                    End If
                End If
            End If
        Next counting
        RichTextBox5.Focus()
        RichTextBox5.Select(RichTextBox5.Text.Length - 1, 0)
    End Sub
    ''' <summary>
    ''' M9 lines are also 32 characters long, but their shorter 00.0000 offset moves the second and
    ''' third dashes to 13 and 17.
    ''' </summary>
    Private Sub Checkformatm9(ByVal datagetformat As String, ByVal linenum As Double)
        Dim Wi2 As Object
        Dim counting As Object
        linenum = linenum + 1
        Wi2 = 0
        If Len(datagetformat) <> 32 Then
            MsgBox("length format is incorrect")
            showformaterror(linenum)
            RichTextBox5.Text += "  Command incorrect length"
            RichTextBox5.Text += Chr(13) & Chr(10)
            RichTextBox5.Text += "Checking Command formatting" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
            checkscript = 1
        End If
        For counting = 1 To Len(datagetformat) Step 1
            If Mid(datagetformat, counting, 1) = "-" Then
                Wi2 += 1
                If Wi2 = 1 Then
                    If counting <> 3 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  M9 format is incorrect" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                        checkscript = 1
                        Exit For
                    End If
                End If
                If Wi2 = 2 Then
                    If counting <> 13 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  HF format is incorrect, check the wire size format is 7 digits 00.0000" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                        checkscript = 1
                        Exit For
                    End If
                End If
                If Wi2 = 3 Then
                    If counting <> 17 Then
                        showformaterror(linenum)
                        RichTextBox5.Text += "  PA format is incorrect" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                        checkscript = 1
                        Exit For
                    End If
                End If
            End If
        Next counting
        RichTextBox5.Focus()
        RichTextBox5.Select(RichTextBox5.Text.Length - 1, 0)
    End Sub
    ''' <summary>
    ''' Edits to any of the four Orth inputs re-run OrthCALCS. Changes to bobbinresDEGREE or stepmm
    ''' do not trigger a recalculation from these handlers.
    ''' </summary>
    Private Sub OrthTotalWindings_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrthTotalWindings.TextChanged
        OrthCALCS()
    End Sub
    Private Sub OrthBobbinWidth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrthBobbinWidth.TextChanged
        OrthCALCS()
    End Sub
    Private Sub OrthWireSize_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrthWireSize.TextChanged
        OrthCALCS()
    End Sub
    Private Sub OrthCrosooverStart_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrthCrosooverStart.TextChanged
        OrthCALCS()
    End Sub
    ''' <summary>
    ''' Rounds each input down to a whole multiple of its resolution as Int(x / r) * r. A crossover
    ''' start of 100 with bobbinresDEGREE 0.9 gives 100 / 0.9 = 111.1, floored to 111 steps, which
    ''' is 99.9 degrees. Assigning the CALC boxes fires their own TextChanged handlers, which update
    ''' the turn displays as a side effect.
    ''' </summary>
    Private Sub OrthCALCS()
        Dim Orthotemp As Object
        Orthotemp = Val(OrthCrosooverStart.Text) / Val(bobbinresDEGREE.Text)
        CALCOrthCrosooverStart.Text = Int(Orthotemp) * Val(bobbinresDEGREE.Text)
        Orthotemp = Val(OrthWireSize.Text) / Val(stepmm.Text)
        CALCOrthWireSize.Text = Int(Orthotemp) * stepmm.Text
        ' With 0.25 wire and a bobbin width of 10, 10 / 0.25 = 40 whole turns fit a layer. The
        ' width becomes 40 * 0.25 = 10, and then half a wire is added, giving 10.125.
        Orthotemp = Val(OrthBobbinWidth.Text) / Val(CALCOrthWireSize.Text)
        CALCOrthBobbinWidth.Text = Int(Orthotemp) * Val(CALCOrthWireSize.Text)
        ' Orthotemp still holds the width-by-wire quotient here, so this line must come before
        ' Orthotemp is reused for the half-wire offset.
        CALCOrthWindsPL.Text = Int(Orthotemp)
        Orthotemp = Val(CALCOrthWireSize.Text) / 2
        CALCOrthBobbinWidth.Text = Val(CALCOrthBobbinWidth.Text) + Orthotemp
        ' The per-turn crossover decrease spreads 90 degrees over one layer and is then floored to
        ' the degree resolution: 90 / 40 = 2.25, 2.25 / 0.9 = 2.5, Int gives 2, so 1.8 degrees.
        Orthotemp = 90 / Val(CALCOrthWindsPL.Text)
        CALCOrthCrosooverDECREASE.Text = Orthotemp
        Orthotemp = Val(CALCOrthCrosooverDECREASE.Text) / Val(bobbinresDEGREE.Text)
        CALCOrthCrosooverDECREASE.Text = Int(Orthotemp) * Val(bobbinresDEGREE.Text)
    End Sub
    ''' <summary>
    ''' Adds one CSV row: wind position in turns, feeder position in mm, and speed, each
    ''' zero-padded. For example, 1.2725, 0.25 and 100 give 0001.272500,0000.2500000,0100, followed
    ''' by a newline. Negative values, or values wider than the integer part, produce wider fields.
    ''' </summary>
    Private Sub StoreCommand(Winds As Double, FeederPosition As Double, Speed As Double)
        Dim Temp As String
        Temp += Format(Winds, "0000.000000") & ","
        Temp += Format(FeederPosition, "0000.0000000") & ","
        Temp += Format(Speed, "0000") & "," & Environment.NewLine
        Commands.Add(Temp)
    End Sub
    ''' <summary>
    ''' Each turn adds two rows: one where the winding advances while the feeder stays put, and one
    ''' where the feeder moves one wire width as the turn completes. The result is 2 * TotalWindings
    ''' rows, or just the two opening rows when TotalWindings is 1 or less.
    ''' </summary>
    Private Sub Generate_OrthoWinding()
        Dim i As Object = 0
        Dim TotalWindings As Object
        Dim Speed As Object
        Dim WindsPerLayer As Object
        Dim WireSize As Object
        Dim SLayerPosition As Object
        Dim SLayerDeduct As Object
        Dim increase As Boolean = True
        Dim increaseA As Double
        Dim FPosmm As Double
        Dim WindPos As Double
        Dim Convertedtothewindings As Double = 1 / 360
        ' Commands is replaced on every run, so rows never accumulate across clicks.
        Commands = New List(Of String)
        TotalWindings = Val(OrthTotalWindings.Text)
        Speed = Val(OrthSpeed.Text)
        WindsPerLayer = Val(CALCOrthWindsPL.Text)
        WireSize = Val(CALCOrthWireSize.Text)
        SLayerPosition = Val(CALCOrthCrosooverStart.Text)
        SLayerDeduct = Val(CALCOrthCrosooverDECREASE.Text)

        ' With a 99.9 degree start, the first row sits at 0.2775 turns and increaseA is 0.7225.
        ' The second row therefore reaches exactly 1.0 turn at feeder position 0.25 mm.
        increaseA = 1 - (SLayerPosition * Convertedtothewindings)
        WindPos = SLayerPosition * Convertedtothewindings
        FPosmm = 0
        StoreCommand(WindPos, FPosmm, Speed)
        WindPos = WindPos + increaseA
        FPosmm = FPosmm + WireSize
        StoreCommand(WindPos, FPosmm, Speed)
        For i = 1 To TotalWindings - 1
            ' The crossover point moves back by i times the decrease over the whole run and is not
            ' reset at each layer. With 1.8 degree steps, i = 1 gives (99.9 - 1.8) / 360 + 1 =
            ' 1.2725 turns.
            WindPos = ((SLayerPosition - (i * SLayerDeduct)) * Convertedtothewindings) + i
            'Move down to next layer
            StoreCommand(WindPos, FPosmm, Speed)
            'Once one layer is full reverse the feeder direction
            If i Mod WindsPerLayer = 0 Then
                ' The direction flips before this turn's feeder move. With 40 turns per layer and
                ' 0.25 mm wire, the feeder reaches 10.0 mm at i = 39, and at i = 40 it steps back
                ' to 9.75.
                increase = IIf(increase, False, True)
            End If
            FPosmm = IIf(increase, FPosmm + WireSize, FPosmm - WireSize)
            WindPos = WindPos + increaseA
            StoreCommand(WindPos, FPosmm, Speed)
        Next

        ' The rows are joined into one block for display, which is the text Button80 later copies.
        Dim Commandlist As String = ""
        For Each command As String In Commands
            Commandlist += command
        Next
        RichTextBox6.Text = Commandlist
    End Sub
    Private Sub CalculateOrtho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculateOrtho.Click
        Generate_OrthoWinding()
    End Sub
    Private Sub CALCOrthCrosooverDECREASE_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CALCOrthCrosooverDECREASE.TextChanged
        ' 0.00277777777777778 is 1/360, so the decrease is also shown in turns: 1.8 degrees shows
        ' as 0.005.
        CALCOrthTURN.Text = Val((CDbl(CALCOrthCrosooverDECREASE.Text) * 0.00277777777777778))
    End Sub

    Private Sub CALCOrthCrosooverStart_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CALCOrthCrosooverStart.TextChanged
        ' Same degree-to-turn conversion: 99.9 degrees shows as 0.2775.
        degreeCALCOrthCrosooverStart.Text = Val(CDbl(CALCOrthCrosooverStart.Text) * 0.00277777777777778)
    End Sub

    Private Sub Button80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button80.Click
        ' Acts only when there is generated output. It then replaces Sinmrichtextbox4 entirely,
        ' runs enumerateit, and switches TabControl2 to its third tab.
        If RichTextBox6.Text = "" Then
        Else
            Sinmrichtextbox4.Text = ""
            Sinmrichtextbox4.Text = RichTextBox6.Text
            enumerateit()
            TabControl2.SelectedIndex = 2
        End If
    End Sub

    Private Sub Button81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button81.Click
        MessageBox.Show("If you are having issues with missing buffered commands then set the Buffer Delay to 20 or above." & vbCrLf & vbCrLf, _
                              "Orbitek Coil Winder Arm Controller Software")
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.coilhelp.example/index.php/ufaqs/how-do-i-get-a-tidy-and-even-layered-coil/")
    End Sub
    ''' <summary>
    ''' One-shot timer: it sets okayish to 1 on its first tick and stops itself.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        okayish = 1
        Timer1.Stop()
    End Sub
    Private Sub BtnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConnect.Click
        If CmbPort.Text = "" Then
            MessageBox.Show("Choose Comm Port from Drop Down List First, before clicking Connect.", _
                            "ARM Controller MKII Software")
        Else
            ' Configures 115200 baud, 8 data bits, no parity and one stop bit. A 100 ms
            ' ReadTimeout bounds any blocking read.
            SerialPort1.PortName = CmbPort.Text
            SerialPort1.BaudRate = 115200
            SerialPort1.Parity = IO.Ports.Parity.None
            SerialPort1.StopBits = IO.Ports.StopBits.One
            SerialPort1.DataBits = 8
            SerialPort1.Encoding = System.Text.Encoding.Default
            SerialPort1.ReadTimeout = 100
            Try
                SerialPort1.Open()
            Catch ex As Exception When TypeOf ex Is UnauthorizedAccessException OrElse TypeOf ex Is IOException
                MessageBox.Show("Could not open the selected Comm Port.", "ARM Controller MKII Software")
                Exit Sub
            End Try
            ' The connected flag, the button states and Timer2 change only after Open succeeds.
            serialconnected = 1
            BtnConnect.Enabled = False
            BtnDisconnect.Enabled = True
            Delay(200)
            Timer2.Start()
        End If
    End Sub
    ''' <summary>
    ''' Closing also stops Timer2 and clears firmwareout. It then restores the grey disconnect and
    ''' green connect button colours.
    ''' </summary>
    Private Sub BtnDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDisconnect.Click
        SerialPort1.Close()
        BtnConnect.Enabled = True
        BtnDisconnect.Enabled = False
        firmwareout.Text = ""
        Timer2.Stop()
        BtnDisconnect.BackColor = Color.LightGray
        BtnDisconnect.Enabled = False
        BtnConnect.BackColor = Color.LawnGreen
        BtnConnect.Enabled = True
        serialconnected = 0
    End Sub
    Private Sub CmbPort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPort.SelectedIndexChanged
        ' SerialPort refuses a PortName change while the port is open, so a new choice is applied
        ' only to a closed port.
        If SerialPort1.IsOpen = False Then
            SerialPort1.PortName = CmbPort.Text
        Else
            MsgBox("Valid only if port is Closed", MsgBoxStyle.Critical)
        End If
    End Sub
    Private Sub CmbPort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPort.Click
        ' The list is filled only while it is empty, so later clicks do not rebuild it. The items
        ' come from My.Computer.Ports.SerialPortNames.
        If CmbPort.Items.Count = 0 Then
            CmbPort.SelectedIndex = -1
            CmbPort.Text = ""
            CmbPort.Items.Clear()
            myPort = IO.Ports.SerialPort.GetPortNames()
            For Each sp As String In My.Computer.Ports.SerialPortNames
                CmbPort.Items.Add(sp)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Returns the buffered text, an empty string when nothing has arrived, or Nothing if
    ''' ReadExisting yields Nothing.
    ''' </summary>
    Public Function ReceiveSerialData() As String
        Dim Incoming As String
        Try
            ' ReadExisting returns whatever is buffered; with nothing buffered Mono's waits
            ' ReadTimeout and times out, so it is read only when bytes have arrived. On a timeout
            ' the error text is returned as if it were data.
            Incoming = If(SerialPort1.BytesToRead > 0, SerialPort1.ReadExisting(), "")
            If Incoming Is Nothing Then
                Return vbNullString
            Else
                Return Incoming
            End If
        Catch ex As TimeoutException
            Return "Error: Serial Port read timed out."
        End Try
    End Function

    'Hands the loaded commands to the external coil simulator
    Private Sub Asimulate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Asimulate.Click
        If Sinmrichtextbox4.Text = String.Empty Then
            MsgBox("Please load script or add command first")
            Exit Sub
        End If
        ' Reads ProductName from the registry and continues only when it begins with Windows 10. A
        ' missing value leaves Win7or8 as Nothing, and the comparison fails.
        Dim Win7or8 As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion", "ProductName", Nothing)
        If Mid(Win7or8, 1, 10) = "Windows 10" Then
        Else
            MessageBox.Show("Sorry the Simulator only runs in Windows 10",
                        "Orbitek Coil Winder Arm Controller Software")
            Exit Sub
        End If

        ' Coil.csv in the user's temp folder is overwritten each time. The simulator executable is
        ' started by a relative name, so it has to be found from the working directory or the
        ' search path.
        Dim Fileoutsync As String = Path.Combine(Path.GetTempPath(), "Coil.csv")
        Dim writer As New StreamWriter(Fileoutsync)
        writer.Write(Sinmrichtextbox4.Text)
        writer.Close()
        System.Diagnostics.Process.Start("CoilGenerator.exe")
    End Sub
    Private Sub Ssimulate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ssimulate.Click
        If ScriptWindow.Text = String.Empty Then
            MessageBox.Show("Please load script or add command first",
                "Orbitek Coil Winder Arm Controller Software")
        Else
            Dim Win7or8 As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion", "ProductName", Nothing)
            If Mid(Win7or8, 1, 10) = "Windows 10" Then
                ' simulate is set before PerformClick, which runs the analyse button's Click
                ' handler synchronously, so that handler sees simulate = 1. The CSV is written
                ' from Sinmrichtextbox4 after the handler returns, not from ScriptWindow.
                simulate = 1
                analyse.PerformClick()
                Dim Fileoutsync As String = Path.Combine(Path.GetTempPath(), "Coil.csv")
                Dim writer As New StreamWriter(Fileoutsync)
                writer.Write(Sinmrichtextbox4.Text)
                writer.Close()
                System.Diagnostics.Process.Start("CoilGenerator.exe")
            Else
                MessageBox.Show("Sorry the Simulator only runs in Windows 10",
                            "Orbitek Coil Winder Arm Controller Software")
            End If
        End If
        ' simulate returns to 0 on every path, including an empty script or a failed OS check.
        simulate = 0
    End Sub
End Class
End Namespace
