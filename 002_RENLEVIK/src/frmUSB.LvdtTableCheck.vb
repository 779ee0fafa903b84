Option Explicit On


Imports System
Imports System.IO.Ports
Imports System.Drawing
Imports System.Collections.Generic
Imports System.Windows.Forms

Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits Form

    Sub LV_errorchecker()
        '*************************************************************************
        'LVDT table error check
        '*************************************************************************
        Dim layercheck = 0
        Dim j = 0
        Dim counter3 = 0
        Dim endchecker2 = False
        Dim LVDT_Val As String = ""
        Dim LV_Error_list As New List(Of String)
        Dim Firstlayercheck = True
        ' Both arrays hold a {row, column} pair.
        Dim errorpostion As Integer() = New Integer() {0, 0}
        Dim lastgood As Integer() = New Integer() {0, 0}
        ' The flag is reset on every run so a previous result does not carry over.
        LV_error = False

        '//error checking values
        '//1. Wiresize/ feed resolution
        '//2. Pitch
        '//3. RPM
        '//4. Layer and windings
        '******************Pitch error check**********************************
        '// check for decimal numbers in the parameters
        Dim parameters = New TextBox() {LV_FedRes, LV_PrimarySpeed, LV_WireSize, LV_RampStep, LV_RampWinds, LV_RampStartSpeed}
        Dim name = New String() {"Feeder Resolution", "Bobbin RPM", "Wire Size", "Ramp Increments", "Ramp Winds", "Ramp Start RPM"}
        Dim result = 2
        Dim i = 0
        For Each input As TextBox In parameters
            '// if text name = Ramp step we don't check for decimal numbers
            Dim isRampStep = (input.Name = LV_RampStep.Name)
            ' The second argument is True only for the ramp step field.
            result = LV_Checkdec(input.Text, isRampStep)

            ' Any result other than 0, 1 or 3 counts as a pass, which is why result starts at 2.
            If result = 0 Then
                LV_error = True
                LV_Error_list.Add(name(i) & " cannot be 0.")
            ElseIf result = 1 Then
                LV_error = True
                LV_Error_list.Add(name(i) & " is not numeric.")
            ElseIf result = 3 Then
                LV_error = True
                LV_Error_list.Add(name(i) & " must be rounded it cannot be a decimal number.")
            End If
            i = i + 1
        Next

        '***********************End of decimal check****************************************************************************
        If LV_error = False Then
            Dim result2
            ' Reaching here means no parameter was reported as zero or non-numeric, so the divisor
            ' is usable.
            result2 = Val(LV_FedRes.Text)

            ' The wire size is rounded to the nearest whole multiple of the feeder resolution. For
            ' example, wire 7 and resolution 2 gives 3.5, which rounds to 4, so the result is 8.
            ' Math.Round rounds halves to even, so wire 5 and resolution 2 gives 2.5, which rounds
            ' to 2, so the result is 4.
            Dim Pitch = Math.Round(Val(LV_WireSize.Text) / result2) * result2
            LV_CalcWireSize.Text = Pitch.ToString

            ' Visible rows times visible columns is the number of visible cells. Mono leaves Visible
            ' out of a cell's State, so GetCellCount(Visible) would always give 0 there.
            Dim visiblecolumns = 0
            For Each column As DataGridViewColumn In LV_LVDT_Table.Columns
                If column.Visible Then visiblecolumns += 1
            Next
            If LV_LVDT_Table.Rows.GetRowCount(DataGridViewElementStates.Visible) * visiblecolumns < 1 Then
                LV_error = True
                LV_Error_list.Add("Table is empty.")
                ' LV_error is already True, so this skips the path checks and the pitch check and
                ' goes straight to the message.
                GoTo 1
            End If
            While (j < LV_table.Columns.Count)

                ' Row 0 holds one segment size per column, and each must be numeric and non-zero.
                LVDT_Val = LV_table.Rows(0).Item(j).ToString
                If Not (IsNumeric(LVDT_Val)) Then
                    LV_Error_list.Add("Segment Size missing in column " & (j + 1).ToString & ".")
                    LV_error = True
                    LV_LVDT_Table.Rows(0).Cells(j).Style.BackColor = Color.LightSalmon
                Else
                    If Val(LVDT_Val) = 0 Then
                        LV_Error_list.Add("Segment Size cannot be 0 in column " & (j + 1).ToString & ".")
                        LV_error = True
                        LV_LVDT_Table.Rows(0).Cells(j).Style.BackColor = Color.LightSalmon
                    End If
                End If
                j = j + 1
            End While

            '************************Windings Error check********************************
            '//*****************************check first layer is filled**********************************
            '//check if first layer is filled.................
            j = 0

            While (j < LV_table.Columns.Count)
                ' The first layer is row 1, and it passes if any one of its cells is numeric.
                LVDT_Val = LV_table.Rows(1).Item(j).ToString
                If (IsNumeric(LVDT_Val)) Then
                    Firstlayercheck = False
                End If
                j = j + 1
            End While

            If Firstlayercheck = True Then
                LV_error = True
                '//we still have more layers to check. just not the first one.
                For col As Integer = 0 To LV_LVDT_Table.ColumnCount - 1
                    ' The whole of row 1 is highlighted because no single cell is at fault.
                    LV_LVDT_Table.Rows.Item(1).Cells(col).Style.BackColor = Color.LightSalmon
                Next
                LV_Error_list.Add("First Layer is missing.")
            Else


                '*************************************************************************
                '//error check if the value is smaller than winds
                '//start at the top left row

                j = 0
                layercheck = 1
                Dim endchecker As Boolean = False
                While (layercheck < LV_table.Rows.Count)
                    While (j < LV_table.Columns.Count)


                        ' Layer parity sets the direction. Odd layers run left to right and even
                        ' layers run right to left, so the path snakes up the table starting at
                        ' row 1, column 0.
                        counter3 = layercheck Mod 2


                        LVDT_Val = LV_table.Rows(layercheck).Item(j).ToString
                        errorpostion = New Integer() {layercheck, j}
                        If Not (IsNumeric(LVDT_Val)) Then
                            ' Non-numeric cells are written back as empty strings in the table
                            ' itself.
                            LV_table.Rows(layercheck).Item(j) = ""
                        End If

                        Dim firstvalue = False

                        ' The first numeric cell met on the path is where winding starts, and
                        ' lastgood points at it.
                        If endchecker = False AndAlso IsNumeric(LVDT_Val) Then
                            firstvalue = True
                            endchecker = True
                            lastgood = New Integer() {layercheck, j}
                        End If

                        '//First we need to check if the value in the next row is numeric then we don't do this error check
                        If endchecker = True AndAlso IsNumeric(LVDT_Val) Then


                            If firstvalue = False Then
                                ' Every numeric cell after the first must sit exactly at lastgood,
                                ' the next cell expected on the winding path. A gap, or a value
                                ' off the path, is flagged here.
                                If endchecker2 = True OrElse Not (errorpostion(0) = lastgood(0)) Or Not (errorpostion(1) = lastgood(1)) Then
                                    LV_error = True
                                    ' Highlighting uses grid cells at the same indices as
                                    ' LV_table, so the grid must show the table's rows and columns
                                    ' in the same order.
                                    LV_LVDT_Table.Rows(layercheck).Cells(j).Style.BackColor = Color.LightSalmon
                                    LV_Error_list.Add("Value outside of winding parameters: Segment: " & LV_LVDT_Table.Columns.Item(j).HeaderText & " Layer: " & layercheck.ToString & ".")
                                End If
                            End If

                            ' This works out the next expected cell. On odd layers it is the cell
                            ' to the right, or the cell above if the right one is empty or this is
                            ' the last column. If the expected cell is not numeric, endchecker2
                            ' marks this cell as the final wind.
                            If counter3 = 1 Then
                                If (j = LV_table.Columns.Count - 1) Then
                                    '//now we are at the end and counter 3 = 1.
                                    If (layercheck = LV_table.Rows.Count - 1) Then
                                        '//at end of tablw

                                        endchecker2 = True
                                    Else
                                        '//not at top yet, check numeric 
                                        If Not (IsNumeric(LV_table.Rows(layercheck + 1).Item(j).ToString)) Then
                                            '//next value is not numeric and we are at the end now
                                            endchecker2 = True
                                        Else
                                            lastgood = New Integer() {layercheck + 1, j}
                                        End If


                                    End If
                                Else
                                    'not at the end of table check next column
                                    If Not (IsNumeric(LV_table.Rows(layercheck).Item(j + 1).ToString)) Then
                                        'check next column if not numeric we check next row (which means we are at the end)
                                        If Not (IsNumeric(LV_table.Rows(layercheck + 1).Item(j).ToString)) Then
                                            endchecker2 = True
                                        Else
                                            lastgood = New Integer() {layercheck + 1, j}
                                        End If


                                    Else
                                        lastgood = New Integer() {layercheck, j + 1}
                                    End If


                                End If
                            Else

                                '//now we are at the start and the counter3 = 0.
                                If (j = 0) Then
                                    '//we are at the start
                                    If (layercheck = LV_table.Rows.Count - 1) Then
                                        '//at end of tablw

                                        endchecker2 = True
                                    Else
                                        '//not at top yet, check numeric 
                                        If Not (IsNumeric(LV_table.Rows(layercheck + 1).Item(j).ToString)) Then
                                            '//next value is not numeric and we are at the end now
                                            endchecker2 = True
                                        Else
                                            lastgood = New Integer() {layercheck + 1, j}
                                        End If
                                    End If
                                Else
                                    'not at the start of table check prev column
                                    If Not (IsNumeric(LV_table.Rows(layercheck).Item(j - 1).ToString)) Then
                                        'check previous column if not numeric we check next row (which means we are at the start)
                                        If Not (IsNumeric(LV_table.Rows(layercheck + 1).Item(j).ToString)) Then
                                            endchecker2 = True
                                        Else
                                            lastgood = New Integer() {layercheck + 1, j}
                                        End If
                                    Else
                                        lastgood = New Integer() {layercheck, j - 1}
                                    End If

                                End If

                            End If


                            ' A single-cell winding holds both the ramp up and the ramp down, so
                            ' it must exceed twice the ramp winds. For example, with ramp winds 50
                            ' it needs more than 100.
                            If (firstvalue = True And endchecker2 = True) Then

                                If LV_RampOption.Checked Then
                                    If Val(LVDT_Val) <= Val(LV_RampWinds.Text) * 2 Then
                                        LV_error = True
                                        LV_Error_list.Add("Value is less than or equal to ramp winds: Segment: " & LV_LVDT_Table.Columns.Item(j).HeaderText & " Layer: " & layercheck.ToString & ".")
                                        LV_LVDT_Table.Rows(layercheck).Cells(j).Style.BackColor = Color.LightSalmon
                                    End If
                                End If
                            Else

                                ' The first cell on the path holds the ramp up, so it must exceed
                                ' the ramp winds.
                                If firstvalue = True Then
                                    If LV_RampOption.Checked Then
                                        If Val(LVDT_Val) <= Val(LV_RampWinds.Text) Then
                                            LV_error = True
                                            LV_Error_list.Add("Value is less than or equal to ramp winds: Segment: " & LV_LVDT_Table.Columns.Item(j).HeaderText & " Layer: " & layercheck.ToString & ".")
                                            LV_LVDT_Table.Rows(layercheck).Cells(j).Style.BackColor = Color.LightSalmon
                                        End If
                                    End If
                                End If

                                ' The last cell on the path holds the ramp down, so it has the
                                ' same lower limit.
                                If endchecker2 = True Then
                                    'we are at the end now we check
                                    If LV_RampOption.Checked Then
                                        If Val(LVDT_Val) <= Val(LV_RampWinds.Text) Then
                                            LV_error = True
                                            LV_Error_list.Add("Value is less than or equal to ramp winds: Segment: " & LV_LVDT_Table.Columns.Item(j).HeaderText & " Layer: " & layercheck.ToString & ".")
                                            LV_LVDT_Table.Rows(layercheck).Cells(j).Style.BackColor = Color.LightSalmon
                                        End If
                                    End If
                                End If

                            End If
                        ElseIf IsNumeric(LVDT_Val) Then
                            LV_error = True
                            LV_LVDT_Table.Rows(layercheck).Cells(j).Style.BackColor = Color.LightSalmon
                            LV_Error_list.Add("Value outside of winding parameters: Segment: " & LV_LVDT_Table.Columns.Item(j).HeaderText & " Layer: " & layercheck.ToString & ".")

                        End If


                        '//**************************************************************
                        '***************************************************************
                        If counter3 = 1 Then
                            ' At the end of a row the path goes up one layer in the same column,
                            ' then the next layer runs back the other way.
                            If (j = LV_table.Columns.Count - 1) Then
                                layercheck = layercheck + 1
                            Else
                                j = j + 1

                            End If
                        Else
                            If (j = 0) Then
                                ' we are at the end go up a layer and don't move across.
                                layercheck = layercheck + 1
                            Else
                                j = j - 1
                            End If
                        End If
                        ' This leaves the inner loop once the last row is reached. The outer loop
                        ' re-enters it with j unchanged, so the last row is walked one cell per
                        ' pass until the path steps above it.
                        If layercheck >= LV_table.Rows.Count - 1 Then
                            Exit While
                        End If
                    End While
                End While
            End If
        End If
1:

        '************************Layer error check loop**********************************

        If LV_error = False Then

            'first do width error check. if the width is less than the width of the pitch.
            layercheck = 1
            j = 0
            While (layercheck < LV_table.Rows.Count)
                While (j < LV_table.Columns.Count)
                    LVDT_Val = LV_table.Rows(layercheck).Item(j).ToString
                    If (IsNumeric(LVDT_Val)) Then
                        Dim check
                        ' Pitch per wind is segment size divided by winds. For example, segment 10
                        ' with 40 winds gives 0.25, which fails for a calculated wire size of 0.3.
                        ' Row 0 has already been confirmed numeric and non-zero in every column
                        ' before this runs.
                        check = LV_table.Rows(0).Item(j) / Val(LVDT_Val)
                        If (check < Val(LV_CalcWireSize.Text)) Then
                            'the wiresize is larger than the pitch.
                            'we need to throw an error
                            LV_error = True
                            LV_LVDT_Table.Rows(layercheck).Cells(j).Style.BackColor = Color.LightSalmon
                            LV_Error_list.Add("The Pitch " + check.ToString + " is less than the wiresize " + LV_CalcWireSize.Text + "." + Environment.NewLine + "Adjust the winds to suit. " + "Segment: " & LV_LVDT_Table.Columns.Item(j).HeaderText & " Layer: " & layercheck.ToString & ".")
                        End If
                    End If
                    j = j + 1
                End While
                layercheck = layercheck + 1
                j = 0
            End While
        End If


        If LV_error = True Then
            ' All errors collected in this run are shown together in one box.
            Dim s As String = String.Join(Environment.NewLine, LV_Error_list)

            LV_LVDT_Tab_Control.SelectedIndex = 0
            MessageBox.Show("Errors found in the table:" & Environment.NewLine & s, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub

End Class
End Namespace
