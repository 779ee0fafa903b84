Namespace RENLEVIK
''' <summary>
''' The calculation behind the "BETA Insert Ramping" panel (Anapanel). It reads an absolute script,
''' one "bobbin turns,feeder mm,rpm,comment" line per move, and fills the panel's columns in turn:
''' the script snapped to the machine resolution, one layer with its speed ramped at both ends,
''' the extra turns, and the finished script with all layers and pauses.
''' </summary>
Public Class LVDTCalcualtions

    ''' <summary>
    ''' Numbers are written plain, e.g. 12.5 and -2.54, with as many decimals as the resolution
    ''' needs. Padded forms such as 0002.5400 would cut a feeder resolution like 0.003125 short.
    ''' </summary>
    Private Const NumFormat As String = "0.###############"

    ''' <summary>
    ''' The arguments come by position from ANAButton1_Click, late bound, so their order must not
    ''' change. All are ByVal, so nothing is copied back into the panel's controls.
    ''' </summary>
    Public Sub Run(ByVal original As RichTextBox, ByVal firstconvert As RichTextBox, ByVal ramped As RichTextBox,
                   ByVal extraturns As RichTextBox, ByVal finaloutput As RichTextBox, ByVal layers As String,
                   ByVal pauseeachlayer As Boolean, ByVal spindleres As String, ByVal traverseres As String,
                   ByVal addturns As Boolean, ByVal turnsatend As String, ByVal extrapitch As String,
                   ByVal turnsleft As Boolean, ByVal rampturns As String, ByVal rpmsteps As String,
                   ByVal startrpm As String)

        ' Decimal keeps the snapping exact: 0.3 / 0.1 is 3 here, where Double gives 2.999... and
        ' Int would drop a whole step.
        Dim spres As Decimal = CDec(Val(spindleres))   ' turns per spindle step, 1 / stepsrev
        Dim trres As Decimal = CDec(Val(traverseres))  ' mm per traverse step, stepmm
        Dim srpm As Decimal = CDec(Val(startrpm))

        ' Columns 1.) and 2.): read the script and snap it into firstconvert. Point 0 is the origin (0 turns, 0 mm) the runner
        ' starts every script from; points 1 to n are the script lines. pr holds the rpm of the move
        ' that ends at the point, and pp the pause lines that follow it.
        Dim pt As New List(Of Decimal) From {0}
        Dim pf As New List(Of Decimal) From {0}
        Dim pr As New List(Of Decimal) From {0}
        Dim pc As New List(Of String) From {""}
        Dim pp As New List(Of String) From {""}
        Dim conv As New System.Text.StringBuilder
        For Each s As String In original.Lines
            ' Empty and "*" lines are skipped, as the runner skips them.
            If Trim(s) = "" Or Trim(s) = "*" Then Continue For
            ' Fields as adorig3 splits them: bobbin, feeder, rpm, then the comment up to a fourth
            ' comma. The padding commas make the missing fields empty.
            Dim part() As String = Split(s & ",,,", ",")
            If Val(part(2)) = 0 Then
                ' A zero-speed line is a pause: the runner moves nothing and waits for Resume, so
                ' its positions mean nothing. It stays with the point it follows.
                pp(pp.Count - 1) &= "0,0,0," & part(3) & vbCrLf
                conv.Append("0,0,0," & part(3) & vbCrLf)
            Else
                ' Snapped down to whole steps, as the runner refuses positions that are not
                ' multiples of the resolution. With 0.005 turns per step 10.7013 becomes 10.7.
                pt.Add(Int(CDec(Val(part(0))) / spres) * spres)
                pf.Add(Int(CDec(Val(part(1))) / trres) * trres)
                pr.Add(CDec(Val(part(2))))
                pc.Add(part(3))
                pp.Add("")
                conv.Append(ScriptLine(pt(pt.Count - 1), pf(pf.Count - 1), pr(pr.Count - 1), part(3)))
            End If
        Next
        firstconvert.Text = conv.ToString()

        Dim n As Integer = pt.Count - 1
        Dim ltot As Decimal = pt(n)   ' turns in one layer

        ' Column 3.): ramp one layer into ANARichTextBox2. The first and last rampturns turns are cut into rpmsteps steps, the
        ' cuts snapped to spindle steps. For 2 ramp turns in 4 steps the cuts fall at 0.5, 1, 1.5
        ' and 2 turns from each end of the layer.
        Dim rt As Decimal = Int(CDec(Val(rampturns)) / spres) * spres
        Dim steps As Integer = CInt(Int(Val(rpmsteps)))
        Dim cuts As New List(Of Decimal)
        For j As Integer = 1 To steps
            cuts.Add(Int(j * rt / steps / spres) * spres)
            cuts.Add(ltot - Int(j * rt / steps / spres) * spres)
        Next
        cuts.Sort()

        ' The ramped layer, in the same form as the points above. Point 0 keeps the origin and the
        ' pauses that come before the first move.
        Dim qt As New List(Of Decimal) From {0}
        Dim qf As New List(Of Decimal) From {pf(0)}
        Dim qr As New List(Of Decimal) From {0}
        Dim qc As New List(Of String) From {""}
        Dim qp As New List(Of String) From {pp(0)}
        For i As Integer = 1 To n
            ' Every cut inside this move splits it; the move's own end comes last.
            Dim ends As New List(Of Decimal)
            For Each c As Decimal In cuts
                If c > pt(i - 1) And c < pt(i) And Not ends.Contains(c) Then ends.Add(c)
            Next
            ends.Add(pt(i))
            Dim a As Decimal = pt(i - 1)
            For Each b As Decimal In ends
                ' Step number of this piece, counted from the nearer end of the layer. Step 1 runs
                ' at startRPM and each further step adds an equal share of the way to the line's
                ' rpm, which is reached after the last step. Fractions are dropped, as in the
                ' SCAT ramp, and the ramp never runs faster than the line asks.
                Dim rpm As Decimal = pr(i)
                If rt > 0 Then
                    Dim stepno As Decimal = Int(Math.Min((a + b) / 2, ltot - (a + b) / 2) * steps / rt) + 1
                    If stepno <= steps Then rpm = Math.Min(pr(i), Int(srpm + (pr(i) - srpm) * (stepno - 1) / steps))
                End If
                qt.Add(b)
                qr.Add(rpm)
                If b = pt(i) Then
                    ' The script's own point, with its comment and pauses.
                    qf.Add(pf(i))
                    qc.Add(pc(i))
                    qp.Add(pp(i))
                Else
                    ' A cut: the feeder position on the straight line between the two points,
                    ' snapped down to a traverse step.
                    qf.Add(Int((pf(i - 1) + (pf(i) - pf(i - 1)) * (b - pt(i - 1)) / (pt(i) - pt(i - 1))) / trres) * trres)
                    qc.Add("")
                    qp.Add("")
                End If
                a = b
            Next
        Next
        Dim m As Integer = qt.Count - 1
        Dim onelayer As New System.Text.StringBuilder(qp(0))
        For i As Integer = 1 To m
            onelayer.Append(ScriptLine(qt(i), qf(i), qr(i), qc(i)) & qp(i))
        Next
        ramped.Text = onelayer.ToString()

        ' Column 5.): lay the layers into finaloutput. Odd layers run the ramped layer forwards and even layers run it back
        ' over the same feeder path, so a 2 layer coil ends where it started. The turns keep
        ' adding up. Pauses that end the script (those after the last point, such as an
        ' "End Of Script" line) are held back for the very end.
        Dim nl As Integer = CInt(Int(Val(layers)))
        Dim final As New System.Text.StringBuilder(qp(0))
        For k As Integer = 1 To nl
            Dim t0 As Decimal = (k - 1) * ltot
            If k Mod 2 = 1 Then
                For i As Integer = 1 To m
                    final.Append(ScriptLine(t0 + qt(i), qf(i), qr(i), qc(i)))
                    If i < m Then final.Append(qp(i))
                Next
            Else
                ' Going back, the move into point i is the forward move out of it, so it takes
                ' the rpm of point i + 1. The comments describe the forward moves and are left
                ' out.
                For i As Integer = m - 1 To 0 Step -1
                    final.Append(ScriptLine(t0 + ltot - qt(i), qf(i), qr(i + 1), ""))
                    final.Append(qp(i))
                Next
            End If
            ' The pause form the runner knows, as the script generator writes it: a zero-speed
            ' line stops the machine until Resume.
            If pauseeachlayer And k < nl Then final.Append("0,0,0, Pause end of layer " & k & vbCrLf)
        Next

        ' Column 4.): the extra turns after the last layer, one line from where it ended, at
        ' ExtraTurnPitch mm a turn. Left takes the feeder position down and right takes it up, as
        ' in the script generator. They run at the startRPM the ramp ended on, so 50 turns at 0.1 mm
        ' move the feeder 5 mm slowly.
        Dim extra As String = ""
        If addturns Then
            Dim et As Decimal = Int(CDec(Val(turnsatend)) / spres) * spres
            Dim ed As Decimal = Int(et * CDec(Val(extrapitch)) / trres) * trres
            If turnsleft Then ed = -ed
            extra = ScriptLine(nl * ltot + et, If(nl Mod 2 = 1, qf(m), qf(0)) + ed, srpm, " Extra turns")
        End If
        extraturns.Text = extra

        finaloutput.Text = final.ToString() & extra & qp(m)
    End Sub

    ''' <summary>
    ''' One absolute script line, "turns,feeder,rpm,comment", ending in CR LF.
    ''' </summary>
    Private Function ScriptLine(ByVal turns As Decimal, ByVal feeder As Decimal, ByVal rpm As Decimal, ByVal comment As String) As String
        Return Format(turns, NumFormat) & "," & Format(feeder, NumFormat) & "," & Format(rpm, NumFormat) & "," & comment & vbCrLf
    End Function

End Class
End Namespace
