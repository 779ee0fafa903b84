' Converts feeder pulse counts into millimetre position text for the form's position boxes, and
' adds helpers for binary strings, byte packing and timed waits. Dopulseupdate reads the pulse
' count, pulses per layer, step size and bobbin width from text boxes and works out where the
' feeder sits in the current layer. It writes a seven-decimal result to Fpos, and copies it to
' ADFpos while the script flag is 1. It expects whattab and dirstatvalue to be set by other code
' first, and it keeps its working values in the shared untyped fields.
Imports System.Text
Imports System.Runtime.InteropServices
Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields are untyped Object values, so comparisons with 1, "Left" or "Right" and the
    ''' arithmetic on them rely on late binding.
    ''' </summary>
    Dim bobbininscriptrunning
    Dim temp
    Dim temp1
    Dim temp2
    Dim dirstatvalue
    Dim modtemp
    Dim whattab
    Private Declare Function GetTickCount Lib "kernel32" () As UInteger
    ''' <summary>
    ''' Gives the feeder position in millimetres; the text is prefixed with "-" when wiring runs in
    ''' the non-WireRight direction.
    ''' </summary>
    Private Sub Dopulseupdate()
        If whattab = 1 Then
            If Val(TextBox10.Text) > Val(Pulselay.Text) And rampeachlayer.Checked <> True Then
                If WireRight.Checked Then
                    ' These three steps take the pulse count modulo pulses per layer: with
                    ' TextBox10 = 250 and Pulselay = 100, temp becomes 2, temp1 200 and the
                    ' remainder 50.
                    temp = Int(Val(TextBox10.Text) / Val(Pulselay.Text))
                    temp1 = temp * Val(Pulselay.Text)
                    temp = Val(TextBox10.Text) - temp1
                    If dirstatvalue = "Left" Then
                        ' A remainder below 1 means the count sits exactly on a layer boundary, so
                        ' the position is reset to zero and the method returns early.
                        If temp >= 1 Then
                        Else
                            Fpos.Text = Format(0, "000.0000000")
                            If bobbininscriptrunning = 1 Then
                                ADFpos.Text = Fpos.Text
                            End If
                            Exit Sub
                        End If
                        ' Travel into the layer is remainder times step size; going Left it is
                        ' measured back from the bobbin width. The formatted string converts back
                        ' to a number in the subtraction.
                        temp1 = Format(temp * Val(stepmm.Text), "000.0000000")
                        Fpos.Text = Format(Val(calculatebobbinwidth.Text) - temp1, "000.0000000")
                        If bobbininscriptrunning = 1 Then
                            ADFpos.Text = Fpos.Text
                        End If
                    Else
                        ' A remainder of 0 or 1 is treated as a full layer, giving Pulselay ×
                        ' stepmm instead of a near-zero position.
                        If temp <= 1 Then
                            Fpos.Text = Format(Val(Pulselay.Text) * Val(stepmm.Text), "000.0000000")
                            If bobbininscriptrunning = 1 Then
                                ADFpos.Text = Fpos.Text
                            End If
                        Else
                            Fpos.Text = Format(temp * Val(stepmm.Text), "000.0000000")
                            If bobbininscriptrunning = 1 Then
                                ADFpos.Text = Fpos.Text
                            End If
                        End If
                    End If

                Else
                    ' Mirrors the WireRight branch with the direction test reversed and a "-" sign
                    ' prefixed to each result.
                    temp = Int(Val(TextBox10.Text) / Val(Pulselay.Text))
                    temp1 = temp * Val(Pulselay.Text)
                    temp = Val(TextBox10.Text) - temp1
                    If dirstatvalue = "Right" Then
                        If temp <= 1 Then
                            Fpos.Text = Format(0, "000.0000000")
                            If bobbininscriptrunning = 1 Then
                                ADFpos.Text = Fpos.Text
                            End If
                            Exit Sub
                        End If
                        temp1 = Format(temp * Val(stepmm.Text), "000.0000000")
                        Fpos.Text = "-" & Format(Val(calculatebobbinwidth.Text) - temp1, "000.0000000")
                        If bobbininscriptrunning = 1 Then
                            ADFpos.Text = Fpos.Text
                        End If
                    Else
                        If temp <= 1 Then
                            Fpos.Text = "-" & Format(Val(Pulselay.Text) * Val(stepmm.Text), "000.0000000")
                            If bobbininscriptrunning = 1 Then
                                ADFpos.Text = Fpos.Text
                            End If
                            Exit Sub
                        End If

                        Fpos.Text = "-" & Format(temp * Val(stepmm.Text), "000.0000000")

                        If bobbininscriptrunning = 1 Then
                            ADFpos.Text = Fpos.Text
                        End If
                    End If

                End If


            Else
                'calculate bottom of bobbin
                If dirstatvalue = "Right" Then
                    ' The previous Fpos sign picks the formula. Non-negative uses count × step;
                    ' negative uses width minus travel, keeping the "-" prefix.
                    If Val(Fpos.Text) >= 0 Then
                        Fpos.Text = Format(Val(TextBox10.Text) * Val(stepmm.Text), "000.0000000")
                        If bobbininscriptrunning = 1 Then
                            ADFpos.Text = Fpos.Text
                        End If
                    Else
                        modtemp = (Format(Val(TextBox10.Text) * Val(stepmm.Text), "000.0000000"))
                        Fpos.Text = "-" & Format(Val(calculatebobbinwidth.Text) - modtemp, "000.0000000")
                        If bobbininscriptrunning = 1 Then
                            ADFpos.Text = Fpos.Text
                        End If
                    End If

                Else
                    If Val(Fpos.Text) >= 0 Then
                        temp1 = Format(Val(TextBox10.Text) * Val(stepmm.Text), "000.0000000")
                        Fpos.Text = Format(Val(calculatebobbinwidth.Text) - temp1, "000.0000000")
                        If bobbininscriptrunning = 1 Then
                            ADFpos.Text = Fpos.Text
                        End If
                    Else
                        modtemp = (Format(Val(TextBox10.Text) * Val(stepmm.Text), "000.0000000"))
                        Fpos.Text = "-" & Format(Val(modtemp), "000.0000000")
                        If bobbininscriptrunning = 1 Then
                            ADFpos.Text = Fpos.Text
                        End If
                    End If

                End If

            End If

        Else

            ' Outside tab 1, ADFpos is (tempADFPOS ± count) × stepmm. Right adds and any other
            ' direction subtracts: tempADFPOS 10, count 5, step 0.1 gives 1.5 going Right.
            If dirstatvalue = "Right" Then
                temp1 = Val(tempADFPOS.Text) + Val(TextBox10.Text)
                temp2 = temp1 * Val(stepmm.Text)
                ADFpos.Text = Format(Val(temp2), "000.0000000")
            Else
                temp1 = Val(tempADFPOS.Text) - Val(TextBox10.Text)
                temp2 = temp1 * Val(stepmm.Text)
                ADFpos.Text = Format(Val(temp2), "000.0000000")
            End If
        End If
    End Sub
    Function BinToDec(ByVal value As String) As Long
        ' Parses a string of 0s and 1s as base 2, so "101" returns 5; other characters raise
        ' FormatException.
        Return Convert.ToInt64(value, 2)
    End Function

    ''' <summary>
    ''' Tests bits 30 down to 0 after a leading "0", then cuts everything before the first "1". "5"
    ''' gives "101", and zero gives "0".
    ''' </summary>
    Function DecToBin(ByVal D As String) As String
        Dim tmp As String
        Dim i, p As Long
        tmp = 0
        For i = 31 To 1 Step -1
            tmp = tmp & IIf((D And 2 ^ (i - 1)) <> 0, "1", "0")
        Next i
        p = InStr(1, tmp, "1")
        DecToBin = Mid(tmp, IIf(p > 0, p, Len(tmp)))
    End Function
    ''' <summary>
    ''' Busy-waits on the tick count while calling DoEvents, so other form events can run, and
    ''' re-enter this code, during the wait.
    ''' </summary>
    Private Sub Delay(ByVal Milliseconds As Integer)
        Dim Tempt As Long = GetTickCount
        Do Until GetTickCount - Tempt >= Milliseconds
            Application.DoEvents()
        Loop
    End Sub
    ''' <summary>
    ''' Waits msdelay milliseconds by the clock without pumping messages.
    ''' </summary>
    Public Sub Ndelay(ByVal msdelay As Long)
        ' Unlike Delay, no events run here; the loop spins the CPU and the window cannot repaint
        ' until at least msdelay has passed.
        Dim started As Stopwatch = Stopwatch.StartNew()
        Do While started.ElapsedMilliseconds <= msdelay
        Loop
    End Sub
    Private Sub Fillplots_CheckedChanged(sender As Object, e As EventArgs)


    End Sub

    Private Function UnicodeStringToBytes(str As String) As Byte()
        ' UTF-16 little-endian without a byte order mark, so two bytes per character: "AB" gives 4
        ' bytes.
        Dim bytes() As Byte = System.Text.Encoding.Unicode.GetBytes(str)
        Return bytes
    End Function
    Public Function LongToBytes(LongWord As Long) As Long   '// IN Long
        ' Stores all eight bytes in btByte but returns only the first; on a little-endian machine
        ' that is the low byte, so 300 returns 44.
        btByte = BitConverter.GetBytes(LongWord)
        Return btByte(0)
    End Function
    Public Function BytesToLong(Byte1 As Byte, Byte2 As Byte, Byte3 As Byte, Byte4 As Byte) As Long
        Dim LongWord As Long
        ' Joins four bytes least significant first, computed in Double and stored as Long: bytes
        ' 1, 2, 0, 0 give 513, and the maximum is 4294967295.
        LongWord = Byte1 + Byte2 * 256.0R + Byte3 * 65536.0R + Byte4 * 16777216.0R
        Return LongWord
    End Function
End Class
End Namespace
