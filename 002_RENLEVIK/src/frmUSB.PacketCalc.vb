' Turns the entered X and Y pulse counts and base speed into whole pulse counts, per-axis speeds
' and ramp frequencies, then scales these to integers and splits each into four bytes held in
' public fields. calcit also builds two eight-digit binary strings from the per-bit string fields,
' with switch bits 4 to 7 forced to 1, and shows their BinToDec results. Each LongToBytes call is
' followed at once by reading btByte(0) to btByte(3), so those reads must stay next to their call.
' Intermediate results go back into text boxes, and later steps read them back with Val.
Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    Private switchbits
    Private jogit
    Private databits
    Private bit7value As String
    Private bit6value As String
    Private bit5value As String
    Private bit4value As String
    Private bit3value As String
    Private bit2value As String
    Private bit1value As String
    Private bit0value As String
    Private SWbit7value As String
    Private SWbit6value As String
    Private SWbit5value As String
    Private SWbit4value As String
    Private SWbit3value As String
    Private SWbit2value As String
    Private SWbit1value As String
    Private SWbit0value As String
    Private speedcheck
    ''' <summary>
    ''' Four bytes of the whole X pulse count, copied from btByte(0) to btByte(3) right after
    ''' LongToBytes in calcit.
    ''' </summary>
    Public XstepByte1 As Byte
    Public XstepByte2 As Byte
    Public XstepByte3 As Byte
    Public XstepByte4 As Byte
    Public YstepByte1 As Byte
    Public YstepByte2 As Byte
    Public YstepByte3 As Byte
    Public YstepByte4 As Byte
    Private checksteps
    ''' <summary>
    ''' Four bytes of the scaled X speed taken from xddscalc, in the same btByte order; the Y and
    ''' ramp groups below follow the same pattern.
    ''' </summary>
    Public XFreqByte1 As Byte
    Public XFreqByte2 As Byte
    Public XFreqByte3 As Byte
    Public XFreqByte4 As Byte
    Public YFreqByte1 As Byte
    Public YFreqByte2 As Byte
    Public YFreqByte3 As Byte
    Public YFreqByte4 As Byte
    Public XRampFreqByte1 As Byte
    Public XRampFreqByte2 As Byte
    Public XRampFreqByte3 As Byte
    Public XRampFreqByte4 As Byte
    Public YRampFreqByte1 As Byte
    Public YRampFreqByte2 As Byte
    Public YRampFreqByte3 As Byte
    Public YRampFreqByte4 As Byte

    Private Sub calcit()
        Dim divider
        Dim resultis
        Dim PulseTemp

        Dim xchar
        Dim bitnum = 0

        datacalc.Text = bit7value & bit6value & bit5value & bit4value & bit3value & bit2value & bit1value & bit0value
        ' Val turns an empty bit string into 0, so an unset bit becomes "0" here, while datacalc
        ' above shows it as nothing.
        databits = BinToDec(Val(bit7value) & Val(bit6value) & Val(bit5value) & Val(bit4value) & Val(bit3value) & Val(bit2value) & Val(bit1value) & Val(bit0value))

        TextBox1.Text = databits

        ' Integer 1 becomes the string "1", so the upper four switch digits are always 1 and only
        ' bits 0 to 3 change switchbits.
        SWbit4value = 1
        SWbit5value = 1
        SWbit6value = 1
        SWbit7value = 1

        switchbits = BinToDec(Val(SWbit7value) & Val(SWbit6value) & Val(SWbit5value) & Val(SWbit4value) & Val(SWbit3value) & Val(SWbit2value) & Val(SWbit1value) & Val(SWbit0value))

        SWitout.Text = switchbits

        ' Text that is negative, zero or not numeric falls to the Else branch and is replaced by
        ' "0".
        If Val(xpulses.Text) > 0 Then

            resultis = ""
            PulseTemp = ""
            bitnum = 1

            ' Characters before the first "." build the whole part and every character after it
            ' builds PulseTemp; for example "3.25" gives "3" and "25", and .25 is below one half,
            ' so the count stays 3.
            For xchar = 1 To Len(xpulses.Text)
                temp = Mid$(xpulses.Text, xchar, 1)
                If bitnum = 1 Then
                    If temp = "." Then
                        bitnum = 2
                        ' Skipping here keeps the "." itself out of PulseTemp, because bitnum is
                        ' already 2 and the next If would append it.
                        GoTo skipit
                    Else
                        resultis = resultis & temp
                    End If
                End If
                If bitnum = 2 Then
                    PulseTemp = PulseTemp & temp
                End If
skipit:
            Next xchar

            If PulseTemp = "" Then
            Else
                ' The fraction digits are read as a decimal fraction, so "12.7" rounds to 13 while
                ' "12.4" stays 12.
                If Val("." & PulseTemp) >= 0.5 Then
                    resultis = Val(resultis) + 1
                End If
            End If

            ' Val of the whole digits plus 1 yields a number, and Val keeps only the
            ' whole-number count.
            xpulses.Text = Val(resultis)

        Else
            xpulses.Text = "0"
        End If

        ' xpulses now holds the rounded whole count, so the bytes describe the same number the box
        ' shows.
        LongToBytes(Val(xpulses.Text))
        XstepByte1 = btByte(0)
        XstepByte2 = btByte(1)
        XstepByte3 = btByte(2)
        XstepByte4 = btByte(3)

        If Val(ypulses.Text) > 0 Then

            resultis = ""
            PulseTemp = ""
            bitnum = 1

            For xchar = 1 To Len(ypulses.Text)
                temp = Mid$(ypulses.Text, xchar, 1)
                If bitnum = 1 Then
                    If temp = "." Then
                        bitnum = 2
                        GoTo skipit1
                    Else
                        resultis = resultis & temp
                    End If
                End If
                If bitnum = 2 Then
                    PulseTemp = PulseTemp & temp
                End If
skipit1:
            Next xchar

            If PulseTemp = "" Then
            Else
                ' The fraction digits are read as a decimal fraction. Y rounds up only above one
                ' half, so "12.5" stays 12 here but would become 13 on the X axis.
                If Val("." & PulseTemp) > 0.5 Then
                    resultis = Val(resultis) + 1
                End If
            End If

            ypulses.Text = Val(resultis)

        Else
            ypulses.Text = "0"
        End If

        LongToBytes(Val(ypulses.Text))
        YstepByte1 = btByte(0)
        YstepByte2 = btByte(1)
        YstepByte3 = btByte(2)
        YstepByte4 = btByte(3)

        ' Nonpositive increment counts are reset to 20 so the frequency divisions below never
        ' divide by zero or a negative.
        If Val(increments.Text) <= 0 Then
            increments.Text = 20
        End If
        If Val(ADincrements.Text) <= 0 Then
            ADincrements.Text = 20
        End If
        ' Example: X 300, Y 100, base 50 gives divider 3, then Y_speed 50 and X_Speed 150; with
        ' whattab 1 and increments 20, XssFreq is 7.5 and YssFreq 2.5.
        If Val(xpulses.Text) > Val(ypulses.Text) Then

            If jogit = 1 Then
            End If

            checksteps = 0
            X_Speed.Text = Val(basespeed.Text)
            ' When Y is 0 this Double division gives infinity, so Y_speed becomes 0 on the next
            ' line and the block below is skipped.
            divider = Val(xpulses.Text) / Val(ypulses.Text)

            Y_speed.Text = Val(X_Speed.Text) / divider

            If Val(ypulses.Text) > 0 Then
                ' With a nonzero Y count this replaces the value just computed: the axis with
                ' fewer pulses gets the base speed and X is scaled up by the ratio.
                Y_speed.Text = basespeed.Text
                X_Speed.Text = Y_speed.Text * divider
            End If

            ' For a whattab value outside 1 to 4, XssFreq and YssFreq keep whatever they held
            ' before.
            If whattab = 1 Then
                XssFreq.Text = Val(X_Speed.Text) / Val(increments.Text)
                YssFreq.Text = Val(Y_speed.Text) / Val(increments.Text)
            End If
            If whattab = 2 Or whattab = 3 Or whattab = 4 Then
                XssFreq.Text = Val(X_Speed.Text) / Val(ADincrements.Text)
                YssFreq.Text = Val(Y_speed.Text) / Val(ADincrements.Text)
            End If

        ElseIf Val(ypulses.Text) > Val(xpulses.Text) Then

            checksteps = 0
            Y_speed.Text = Val(basespeed.Text)
            ' Here Y, the axis with more pulses, keeps the base speed and X is scaled down; for
            ' example Y 200, X 50, base 40 gives divider 4 and X_Speed 10.
            divider = Val(ypulses.Text) / Val(xpulses.Text)


            X_Speed.Text = Val(Y_speed.Text) / divider

            If whattab = 1 Then
                XssFreq.Text = Val(X_Speed.Text) / Val(increments.Text)
                YssFreq.Text = Val(Y_speed.Text) / Val(increments.Text)
            End If
            If whattab = 2 Or whattab = 3 Or whattab = 4 Then
                XssFreq.Text = Val(X_Speed.Text) / Val(ADincrements.Text)
                YssFreq.Text = Val(Y_speed.Text) / Val(ADincrements.Text)
            End If

        End If

        ' Equal counts, both zero included, skip both branches above and give both axes the base
        ' speed.
        If Val(ypulses.Text) = Val(xpulses.Text) Then

            X_Speed.Text = Val(basespeed.Text)
            Y_speed.Text = Val(basespeed.Text)

            If whattab = 1 Then
                XssFreq.Text = Val(X_Speed.Text) / Val(increments.Text)
                YssFreq.Text = Val(Y_speed.Text) / Val(increments.Text)
            End If
            If whattab = 2 Or whattab = 3 Or whattab = 4 Then
                XssFreq.Text = Val(X_Speed.Text) / Val(ADincrements.Text)
                YssFreq.Text = Val(Y_speed.Text) / Val(ADincrements.Text)
            End If

        End If

        ' A zero count forces that axis speed to 0, which also covers the equal-zero case set just
        ' above.
        If xpulses.Text = 0 Then X_Speed.Text = 0
        If ypulses.Text = 0 Then Y_speed.Text = 0

        ' Raw mode scales speeds and ramp frequencies by 268.435456, the other mode by 100; both
        ' speed values are cut to whole numbers with Int.
        If RawDDS.Checked Then
            XssFreqRAW.Text = Val(XssFreq.Text) * 268.435456
            YssFreqRAW.Text = Val(YssFreq.Text) * 268.435456

            xddscalc.Text = Val(X_Speed.Text) * 268.435456
            yddscalc.Text = Val(Y_speed.Text) * 268.435456

            yddscalc.Text = Int(Val(yddscalc.Text))
            xddscalc.Text = Int(Val(xddscalc.Text))
        Else
            XssFreqRAW.Text = Val(XssFreq.Text) * 100
            XssFreqRAW.Text = Int(Val(XssFreqRAW.Text))
            YssFreqRAW.Text = Val(YssFreq.Text) * 100
            YssFreqRAW.Text = Int(Val(YssFreqRAW.Text))

            xddscalc.Text = Val(X_Speed.Text) * 100
            xddscalc.Text = Int(xddscalc.Text)
            yddscalc.Text = Val(Y_speed.Text) * 100
            yddscalc.Text = Int(yddscalc.Text)
        End If


        ' Continuing the example in non-raw mode, the X and Y speed values become 15000 and 5000
        ' and the ramp values 750 and 250 before they are split into bytes.
        LongToBytes(Val(xddscalc.Text))
        XFreqByte1 = btByte(0)
        XFreqByte2 = btByte(1)
        XFreqByte3 = btByte(2)
        XFreqByte4 = btByte(3)

        LongToBytes(Val(yddscalc.Text))
        YFreqByte1 = btByte(0)
        YFreqByte2 = btByte(1)
        YFreqByte3 = btByte(2)
        YFreqByte4 = btByte(3)

        LongToBytes(Val(XssFreqRAW.Text))
        XRampFreqByte1 = btByte(0)
        XRampFreqByte2 = btByte(1)
        XRampFreqByte3 = btByte(2)
        XRampFreqByte4 = btByte(3)

        LongToBytes(Val(YssFreqRAW.Text))
        YRampFreqByte1 = btByte(0)
        YRampFreqByte2 = btByte(1)
        YRampFreqByte3 = btByte(2)
        YRampFreqByte4 = btByte(3)

        ' Only the Y speed feeds this readout, and whattab chooses which tab's box shows it; other
        ' whattab values update neither box.
        speedcheck = Val(Y_speed.Text) / Val(speedmultiplier.Text)
        If whattab = 1 Then
            calculatedspeed.Text = speedcheck
        End If
        If whattab = 2 Or whattab = 3 Or whattab = 4 Then
            ADcalculatedspeed.Text = speedcheck
        End If

    End Sub

End Class
End Namespace
