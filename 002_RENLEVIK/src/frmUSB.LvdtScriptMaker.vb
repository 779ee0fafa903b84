' Turns a grid of segment widths and per-layer wind counts into an absolute winding script for a
' coil winder, and manages that grid on the form. Row 0 of LV_table holds each segment's width and
' the rows below hold the winds per segment for each layer. LV_CreateCommands_Routine checks the
' grid, then LV_scriptmaker walks it in a serpentine order and writes commands into LV_LVDT_RTB,
' calling LV_Rampup and LV_Rampdown when the ramp option is set. Save and load keep the table as
' XML with one extra last row carrying the settings string from LV_GetParams, which LV_SetParams
' reads back. LV_TableGen is held True while the grid is rebuilt or loaded, so the cell-change
' handlers do not recolour cells or recompute the total width partway through.
Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form


#Region "Layered Variable pitch Winds"

    ''' <summary>
    ''' Visits cells left to right on odd rows and right to left on even rows, without resetting the
    ''' column between rows, so each layer starts where the previous one ended. Each numeric cell
    ''' yields an absolute command: the cumulative wind count so far and the carriage position at
    ''' the segment edge reached. Example with widths 1, 1, 1, feed resolution 1 and every cell
    ''' filled: row 1 emits positions 1, 2, 3, and row 2 starts at column 2 and emits 2, 1, 0. Stops
    ''' after the first cell judged to be the last one wound.
    ''' </summary>
    Public Sub LV_scriptmaker()
        ' Starts from an empty script, so a repeated run replaces the previous script rather than
        ' appending to it.
        LV_LVDT_RTB.Text = ""

        Dim Test As Object = 3
        Dim value As String
        Dim directionstart As Integer
        Dim layerstartboolean As Boolean
        Dim positioncounter As Decimal
        Dim counterboolean As Boolean
        Dim LV_Offset As Decimal
        Dim LV_OffsetInc As Decimal
        Dim LV_FedBefore As Decimal
        Dim LV_PrimSpeed As Decimal
        Dim rampStartBoolean As Boolean
        Dim LV_Winds As Decimal
        Dim directioncounter As Integer
        Dim fedmode As Integer
        Dim rampfedbefore As Decimal
        Dim findoffset As Decimal
        Dim LV_fed As Object = Val(LV_FedRes.Text)
        Dim LV_WireSizeValue As Decimal
        ' Shows the wire size rounded to the nearest whole multiple of the feed resolution, e.g.
        ' size 1.3 with resolution 0.5 gives 2.6, rounded to 3, shown as 1.5.
        LV_CalcWireSize.Text = (Math.Round(Val(LV_WireSize.Text) / LV_fed) * LV_fed).ToString
        LV_Offset = 0
        LV_Winds = 0
        counterboolean = False
        findoffset = 0
        positioncounter = 0
        layerstartboolean = False
        LV_OffsetInc = 0
        LV_PrimSpeed = 0
        rampfedbefore = 0
        LV_WireSizeValue = 0
        LV_FedBefore = 0
        ' fedmode is the last argument of each command: 1 until the first segment command, the new
        ' row number after each change of row, and reset to 0 once a command has used it.
        fedmode = 1
        directionstart = 0
        directioncounter = 0
        value = ""
        rampStartBoolean = False

        Dim row As Integer = 1
        Dim column As Integer = 0

        column = 0
        ' With the dual feeder enabled, the script opens with the block written by
        ' LV_addFeederMode.
        If LV_DualFeeder Then
            LV_addFeederMode(LV_LVDT_RTB)
        End If

        ' Row 0 holds widths, so winding starts at row 1; the inner loop keeps the column left
        ' over from the previous row.
        While row < LV_table.Rows.Count
            While column < LV_table.Columns.Count AndAlso row <= (LV_table.Rows.Count - 1)
                value = LV_table.Rows(row)(column).ToString
                ' Odd rows give 1 (travel to the right, position grows) and even rows give 0
                ' (travel to the left, position shrinks).
                directionstart = row Mod 2
                LV_Offset = LV_table.Rows(0)(column)
                ' Segment width floored to a whole multiple of the feed resolution, e.g. width
                ' 1.25 with resolution 0.5 gives floor(2.5) = 2 steps, so 1.0.
                LV_OffsetInc = Math.Floor(LV_Offset / LV_fed) * LV_fed
                LV_PrimSpeed = Val(LV_PrimarySpeed.Text)

                ' Position moves by the segment's width for every visited cell, numeric or not, so
                ' an empty cell still carries the carriage across its segment.
                If directionstart = 1 Then
                    positioncounter = positioncounter + LV_OffsetInc
                Else
                    positioncounter = positioncounter - LV_OffsetInc
                End If

                ' findoffset is the running total of winds, sent as the absolute wind count of
                ' each command and shown as the total at the end.
                If IsNumeric(value) Then
                    LV_Winds = CDec(LV_table.Rows(row)(column))
                    LV_FedBefore = LV_OffsetInc / LV_Winds
                    findoffset = findoffset + LV_Winds
                End If

                ' Only a number in row 1 starts the script; if row 1 holds no number, no segment
                ' command is ever written.
                If rampStartBoolean = False AndAlso row = 1 AndAlso IsNumeric(value) Then
                    rampStartBoolean = True
                    ' When the first wound segment is not the leftmost, the carriage first moves
                    ' with zero winds to that segment's left edge.
                    If column <> 0 Then
                        LV_addABScommand(LV_LVDT_RTB, 0, positioncounter - LV_OffsetInc, LV_PrimSpeed, "Movement Command", 0)
                    End If
                    ' The ramp-up covers the start of this segment and already carries the segment
                    ' label and feed mode 1, so counterboolean blanks the next command's label and
                    ' fedmode is cleared.
                    If LV_RampOption.Checked Then
                        LV_Rampup(LV_OffsetInc, LV_Winds, LV_PrimSpeed, CDec(LV_fed), LV_LVDT_Table.Columns(column).HeaderText, positioncounter - LV_OffsetInc)
                        counterboolean = True
                        fedmode = 0
                    End If
                End If

                ' A cell is the last of the winding when the next cell along the travel direction
                ' is not a number (or the row ends there) and the cell below it is not a number
                ' (or it is in the last row).
                If rampStartBoolean = True AndAlso IsNumeric(value) Then
                    If directionstart = 1 Then
                        If column = (LV_table.Columns.Count - 1) Then
                            If row = (LV_table.Rows.Count - 1) Then
                                layerstartboolean = True
                            Else
                                If IsNumeric(LV_table.Rows(row + 1)(column).ToString) = False Then
                                    layerstartboolean = True
                                End If
                            End If
                        Else
                            If IsNumeric(LV_table.Rows(row)(column + 1).ToString) = False Then
                                If IsNumeric(LV_table.Rows(row + 1)(column).ToString) = False Then
                                    layerstartboolean = True
                                End If
                            End If
                        End If

                    Else
                        If column = 0 Then
                            If row = (LV_table.Rows.Count - 1) Then
                                layerstartboolean = True
                            Else
                                If IsNumeric(LV_table.Rows(row + 1)(column).ToString) = False Then
                                    layerstartboolean = True
                                End If
                            End If
                        Else
                            If IsNumeric(LV_table.Rows(row)(column - 1).ToString) = False AndAlso IsNumeric(LV_table.Rows(row + 1)(column).ToString) = False Then
                                layerstartboolean = True
                            End If
                        End If
                    End If

                    ' With the ramp option the final segment is handed to LV_Rampdown, which
                    ' writes every command for the end of that segment.
                    If layerstartboolean Then
                        If LV_RampOption.Checked Then
                            'add ramp down 
                            LV_Rampdown(LV_OffsetInc, LV_Winds, LV_PrimSpeed, CDec(LV_fed), positioncounter, findoffset, directionstart, LV_LVDT_Table.Columns(column).HeaderText, fedmode)
                        Else
                            LV_addABScommand(LV_LVDT_RTB, findoffset, positioncounter, LV_PrimSpeed, "Segment: " & LV_LVDT_Table.Columns(column).HeaderText, fedmode)
                            fedmode = 0

                        End If
                    Else

                        ' The first command after a ramp-up completes the ramped segment, so it
                        ' gets no label of its own.
                        If counterboolean Then
                            LV_addABScommand(LV_LVDT_RTB, findoffset, positioncounter, LV_PrimSpeed, "", fedmode)
                            counterboolean = False
                        Else
                            LV_addABScommand(LV_LVDT_RTB, findoffset, positioncounter, LV_PrimSpeed, "Segment: " & LV_LVDT_Table.Columns(column).HeaderText, fedmode)
                        End If

                        fedmode = 0
                    End If
                End If


                ' At the end of a row the row advances but the column stays, reversing travel for
                ' the next layer; fedmode takes the new row number so the next command marks the
                ' layer change.
                If directionstart = 1 Then
                    If column = (LV_table.Columns.Count - 1) Then
                        row = row + 1
                        fedmode = row

                    Else
                        column = column + 1

                    End If
                Else
                    If column = 0 Then
                        row = row + 1
                        fedmode = row
                    Else
                        column = column - 1
                    End If
                End If
                ' Leaves both loops at once after the last wound cell has been written.
                If layerstartboolean Then
                    Exit While
                End If
            End While
            If layerstartboolean Then
                Exit While
            End If
        End While

        LV_Total_Winds.Text = findoffset.ToString
    End Sub

    ''' <summary>
    ''' Splits the first ramp-winds turns of a segment into LV_RampStep equal steps of rising speed;
    ''' segmentsplit is the distance those turns cover at the segment's pitch. Example: 4 steps, 8
    ''' ramp winds, width 2, 16 winds, start speed 20, speed 100, resolution 0.1 give segmentsplit
    ''' 1, and the steps go to 2, 4, 6, 8 winds at offsets 0.2, 0.5, 0.7, 1.0 and speeds 20, 40, 60,
    ''' 80.
    ''' </summary>
    Sub LV_Rampup(ByVal seg As Decimal, ByVal winds As Decimal, ByVal speed As Decimal, ByVal res As Decimal, Optional ByVal comment As String = "", Optional ByVal offset As Decimal = 0)
        Dim segmentsplit As Decimal
        Dim offsetfeed As Integer
        Dim currentsegment As Decimal
        Dim currentwinds As Decimal
        Dim incsize As Decimal
        Dim currentfeed As Decimal
        Dim LV_RampSegment As Integer = Int(LV_RampStep.Text)
        Dim LV_Wind As Decimal = CDec(Val(LV_RampWinds.Text))
        Dim LV_speed As Decimal = CDec(Val(LV_RampStartSpeed.Text))

        'work out the incremental size of each step
        incsize = (100 / LV_RampSegment) / 100


        segmentsplit = (seg * (LV_Wind / winds))
        currentsegment = 0
        ' Wind counts start at zero and each offset is added to the start position, matching the
        ' first layer's rightward travel.
        For offsetfeed = 1 To LV_RampSegment

            'find the percentage to add to each line
            currentsegment = offsetfeed * incsize

            currentwinds = LV_Wind * currentsegment

            'find the incremental length to add to each command
            'check feed
            currentfeed = segmentsplit * currentsegment

            'work out what the speed is for each command

            Dim speedincrement As Decimal
            ' Using offsetfeed - 1 makes the first step run at the start speed and the last stop
            ' one increment short of full speed, which the following command supplies.
            speedincrement = (((speed - LV_speed) / LV_RampSegment) * (offsetfeed - 1)) + (LV_speed)


            'Check the length increment against the fed resolution
            currentfeed = Math.Floor(currentfeed / res) * res


            ' Only the first step carries the segment label and feed mode 1.
            If offsetfeed = 1 Then
                LV_addABScommand(LV_LVDT_RTB, currentwinds, offset + currentfeed, speedincrement, "Segment: " & comment, 1)
            Else
                LV_addABScommand(LV_LVDT_RTB, currentwinds, offset + currentfeed, speedincrement, "", 0)
            End If
        Next

    End Sub


    ''' <summary>
    ''' Ends the winding by slowing over the last ramp-winds turns; Totalseg and Totalwinds are the
    ''' end position and total winds, and the ramp length segmentsplit is measured back from the end
    ''' against the travel direction. Example: 4 steps, segmentsplit 1, end 10, total 100, ramp
    ''' winds 8, rightward, resolution 0.1, speeds 100 and 20: commands go to 92 winds at 9.0 (speed
    ''' 100), 94 at 9.2 (80), 96 at 9.5 (60), 98 at 9.7 (40), then 100 at 10 (20).
    ''' </summary>
    Sub LV_Rampdown(ByVal seg As Decimal, ByVal winds As Decimal, ByVal speed As Decimal, ByVal res As Decimal, ByVal Totalseg As Decimal, ByVal Totalwinds As Decimal, ByVal LVDirection As Integer, Optional ByVal comment As String = "", Optional ByVal layer As Integer = 0)
        Dim segmentsplit As Decimal
        Dim offsetfeed As Object
        Dim currentsegment As Decimal
        Dim currentwinds As Decimal
        Dim incsize As Decimal
        Dim currentfeed As Decimal
        Dim speedincrement As Decimal
        Dim LV_RampSegment As Integer = Int(LV_RampStep.Text)
        Dim LV_Wind As Decimal = CDec(Val(LV_RampWinds.Text))
        Dim LV_speed As Decimal = CDec(Val(LV_RampStartSpeed.Text))

        'work out the incremental size of each step
        incsize = (100 / LV_RampSegment) / 100


        segmentsplit = (seg * (LV_Wind / winds))

        If LVDirection = 1 Then
            ' Flooring rounds the position down whichever way the carriage travels.
            currentfeed = Math.Floor((Totalseg - segmentsplit) / res) * res
        Else
            currentfeed = Math.Floor((Totalseg + segmentsplit) / res) * res
        End If


        ' Runs the rest of the final segment at full speed up to where the ramp begins, carrying
        ' the layer number passed in from fedmode.
        LV_addABScommand(LV_LVDT_RTB, Totalwinds - LV_Wind, currentfeed, speed, "Segment: " & comment, layer)

        ' Counting down makes wind counts rise and speeds fall toward the end.
        For offsetfeed = (LV_RampSegment - 1) To 1 Step -1
            'find the percentage to add to each line
            currentsegment = offsetfeed * incsize

            currentwinds = LV_Wind * currentsegment

            'find the incremental length to add to each command
            'check feed
            currentfeed = segmentsplit * currentsegment

            'work out what the speed is for each command

            speedincrement = (((speed - LV_speed) / LV_RampSegment) * (offsetfeed)) + (LV_speed)

            'work out the winds to add based on the current ratio
            currentwinds = Totalwinds - currentwinds

            'Check the length increment against the fed resolution
            If LVDirection = 1 Then
                currentfeed = Math.Floor((Totalseg - currentfeed) / res) * res
            Else
                currentfeed = Math.Floor((Totalseg + currentfeed) / res) * res

            End If

            LV_addABScommand(LV_LVDT_RTB, currentwinds, currentfeed, speedincrement, "", 0)

        Next



        'add the final end goal 
        LV_addABScommand(LV_LVDT_RTB, Totalwinds, Totalseg, LV_speed, "", 0)

    End Sub


    'use this to set the page var/fed tab information with relevant default
    Public Function LV_GetParams() As String
        ' Each setting is a two-character tag followed by its value, joined with '|'; check boxes
        ' become True or False, which LV_SetParams reads back with Convert.ToBoolean, and the
        ' script text goes last under the ** tag.
        Dim paramstring As String = ""


        'use the RTB to store all other information
        'add/alter as necessary
        paramstring = "FR" & LV_FedRes.Text &
        "|" & "FS" & LV_FedOption_Single.Checked &
        "|" & "SW" & LV_Seg_Width.Text &
        "|" & "PS" & LV_PrimarySpeed.Text &
        "|" & "WS" & LV_WireSize.Text &
        "|" & "CW" & LV_CalcWireSize.Text &
        "|" & "RO" & LV_RampOption.Checked &
        "|" & "RI" & LV_RampStep.Text &
        "|" & "RW" & LV_RampWinds.Text &
        "|" & "RS" & LV_RampStartSpeed.Text &
        "|" & "BW" & LV_Total_Coil_Width.Text &
        "|" & "TW" & LV_Total_Winds.Text &
        "|" & "**" & LV_LVDT_RTB.Text

        Return paramstring
    End Function

    ''' <summary>
    ''' Reads the string built by LV_GetParams: each '|' piece is matched on its first two
    ''' characters and the rest becomes the value; unknown tags are ignored and absent tags leave
    ''' their controls as they were.
    ''' </summary>
    Public Sub LV_SetParams(ByVal input As String)
        Dim original As String = input
        Dim words As String()
        Dim word As [String]

        ' Split string based on the | separator
        words = original.Split("|"c)
        For Each word In words
            Select Case word.Substring(0, 2)
                Case "FR"
                    LV_FedRes.Text = word.Substring(2)
                Case "FS"
                    LV_FedOption_Single.Checked = Convert.ToBoolean(word.Substring(2))
                    ' The two feeder options are set as a pair so exactly one is checked.
                    LV_FedOption_Dual.Checked = Not LV_FedOption_Single.Checked
                Case "SW"
                    LV_Seg_Width.Text = word.Substring(2)
                Case "PS"
                    LV_PrimarySpeed.Text = word.Substring(2)
                Case "WS"
                    LV_WireSize.Text = word.Substring(2)
                Case "CW"
                    LV_CalcWireSize.Text = word.Substring(2)
                Case "RO"
                    LV_RampOption.Checked = Convert.ToBoolean(word.Substring(2))
                Case "RI"
                    LV_RampStep.Text = word.Substring(2)
                Case "RW"
                    LV_RampWinds.Text = word.Substring(2)
                Case "RS"
                    LV_RampStartSpeed.Text = word.Substring(2)
                Case "BW"
                    LV_Total_Coil_Width.Text = word.Substring(2)
                Case "TW"
                    LV_Total_Winds.Text = word.Substring(2)
                Case "**"
                    LV_LVDT_RTB.Text = word.Substring(2)
            End Select

        Next


    End Sub


#End Region

#Region "Layered Winding"


    ''' <summary>
    ''' Builds a new table and fills in sample winds, each 6*(column+1)+12, so column 0 gets 18 and
    ''' column 1 gets 24. Row 1 is filled across every column, row 4 only from column 10 on, and
    ''' every other layer row from column 7 on; then a script is built from it.
    ''' </summary>
    Public Sub LV_Gen_Default_Table()
        LV_Gen_Table_Routine()
        Dim i As Integer
        Dim x As Integer
        ' Stops at Rows.Count-2, leaving the last row empty; LV_Load_Table_Click likewise counts
        ' layers as two rows fewer than the table once the settings row is gone.
        For i = 1 To LV_table.Rows.Count - 2
            For x = 0 To LV_table.Columns.Count - 1
                If i = 1 Then
                    LV_table.Rows(i)(x) = 6.0 * (x + 1) + 12
                ElseIf i = 4 Then
                    If x > 9 Then
                        LV_table.Rows(i)(x) = 6.0 * (x + 1) + 12
                    End If
                ElseIf i <> 4 Then
                    If x > 6 Then
                        LV_table.Rows(i)(x) = 6.0 * (x + 1) + 12
                    End If
                End If
            Next
        Next


        LV_CreateCommands_Routine()

        ' LV_CreateCommands_Routine switches to the script tab on success; this brings the table
        ' tab back.
        LV_LVDT_Tab_Control.SelectedIndex = 0


    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the generator fields, with LV_TableGen set so the cell handlers stay
    ''' idle while cells are written.
    ''' </summary>
    Public Sub LV_Gen_Table_Routine()

        LV_Total_Coil_Width.Text = "0"
        LV_TableGen = True
        LV_error = False

        LV_Segment_Gen.Text = LV_Checkint(LV_Segment_Gen.Text).ToString
        LV_Layer_Gen.Text = LV_Checkint(LV_Layer_Gen.Text).ToString
        ' Any result from LV_Checkdec other than 2 resets the segment width to 1.
        If LV_Checkdec(LV_Seg_Width.Text, False) <> 2 Then
            LV_Seg_Width.Text = "1"
        End If
        LV_LVDT_Tab_Control.SelectedIndex = 0

        LV_LVDT_Table.DataSource = LV_GetResultsTable()


        Dim columnnum As Integer

        ' Every segment starts with the same width; row 0 can be edited afterwards.
        For columnnum = 0 To LV_table.Columns.Count - 1

            LV_table.Rows(0)(columnnum) = LV_Seg_Width.Text

        Next


        LV_gridview()
        LV_Total_Coil_Width.Text = LV_GetSegmentSize()

        LV_TableGen = False

    End Sub

    Private Sub LV_Gen_Table_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV_Gen_Table.Click
        LV_Gen_Table_Routine()
    End Sub

    ''' <summary>
    ''' Clears the cell colouring, checks the table, and only when LV_errorchecker leaves LV_error
    ''' False builds the script and enables saving.
    ''' </summary>
    Public Sub LV_CreateCommands_Routine()

        Dim i As Integer
        Dim x As Integer

        ''reset all the grid coloring
        For i = 0 To (LV_LVDT_Table.RowCount - 1)
            For x = 0 To (LV_LVDT_Table.ColumnCount - 1)
                ' Row 0 (widths) is grey and the other rows white; a colour is assigned only where
                ' it differs.
                If i = 0 Then
                    If LV_LVDT_Table.Rows(i).Cells(x).Style.BackColor <> Color.LightGray Then
                        LV_LVDT_Table.Rows(i).Cells(x).Style.BackColor = Color.LightGray
                    End If

                Else
                    If LV_LVDT_Table.Rows(i).Cells(x).Style.BackColor <> Color.White Then
                        LV_LVDT_Table.Rows(i).Cells(x).Style.BackColor = Color.White
                    End If
                End If
            Next
        Next

        LV_errorchecker()

        If LV_error = False Then
            'update Total Cable width
            LV_Total_Coil_Width.Text = LV_GetSegmentSize()

            LV_LVDT_Tab_Control.SelectedIndex = 1


            LV_scriptmaker()

            ' The save button is switched on only here, after an error-free build.
            LV_Save_Table.Enabled = True

        End If


    End Sub

    Private Sub LV_CreateCommands_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV_CreateCommands.Click
        LV_CreateCommands_Routine()
    End Sub

    Private Sub LV_LVDT_Table_KeyDown(ByVal sender As Object, _
                                       ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV_LVDT_Table.KeyDown


        ' Clipboard and delete keys act only while at least one cell is selected.
        If LV_LVDT_Table.GetCellCount(DataGridViewElementStates.Selected) > 0 Then

            If e.Control Then
                Select Case e.KeyCode
                    Case Keys.C
                        ' Copies the selection as text in the grid's own clipboard layout.
                        Clipboard.SetText(LV_LVDT_Table.GetClipboardContent().GetText())

                    Case Keys.V
                        ' Clipboard text is split into rows on line breaks and into cells on tabs,
                        ' the layout spreadsheets copy. Pasting starts at the current cell, values
                        ' past the grid edge are dropped, and read-only cells are kept. The empty
                        ' piece after a closing line break is no row: the cell below keeps its value.
                        Dim rowText() As String = Clipboard.GetText.Split(New String() {Environment.NewLine}, StringSplitOptions.None)
                        Dim i As Integer, j As Integer
                        Dim colText() As String
                        Dim firstCell As Object = LV_LVDT_Table.CurrentCell

                        For i = 0 To rowText.Length - 1
                            If rowText.Length > 0 AndAlso (i < rowText.Length - 1 OrElse rowText(i) <> "") Then

                                colText = rowText(i).Split(vbTab)
                                If firstCell.RowIndex + i < LV_LVDT_Table.RowCount Then

                                    For j = 0 To colText.Length - 1
                                        If firstCell.ColumnIndex + j < LV_LVDT_Table.ColumnCount Then

                                            ' Moving CurrentCell to each target lets the value be
                                            ' set through the grid; the starting cell is restored
                                            ' after the paste.
                                            LV_LVDT_Table.CurrentCell = LV_LVDT_Table.Rows((firstCell.RowIndex + i)).Cells.Item(firstCell.ColumnIndex + j) ' firstCell.ColumnIndex for the current cell you'r on

                                            If (LV_LVDT_Table.CurrentCell.ReadOnly = False) Then
                                                Me.LV_LVDT_Table.CurrentCell.Value = colText(j)

                                            End If
                                        End If
                                    Next

                                End If
                            End If

                        Next
                        LV_LVDT_Table.CurrentCell = firstCell
                End Select

            End If

            ' Delete and Backspace blank every selected cell, with or without Ctrl.
            If e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back Then
                For Each cell As DataGridViewCell In LV_LVDT_Table.SelectedCells
                    cell.Value = String.Empty
                Next
            End If
        End If


    End Sub


    Private Sub LV_Save_Table_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV_Save_Table.Click

        Dim result As Object

        ' Saving goes ahead only when LV_errorchecker leaves LV_error False.
        LV_errorchecker()

        If LV_error = False Then

            Dim save = New SaveFileDialog()
            save.Filter = "DTF Files (*.dtf)|*.dtf|All Files (*.*)|*.*"
            result = save.ShowDialog()

            If (result = System.Windows.Forms.DialogResult.OK) Then

                Dim filenameS As String = save.FileName

                ' DataTable.WriteXml needs a table name, so one is set before writing.
                LV_table.TableName = "test_name"

                'Add the parameter row
                LV_table.Rows.Add()
                ' The settings string, script included, goes in column 0 of an extra last row,
                ' which loading reads from the last row and then removes.
                LV_table.Rows(LV_table.Rows.Count - 1)(0) = LV_GetParams()


                ' The schema is written so ReadXml can rebuild the columns and their types.
                LV_table.WriteXml(filenameS, XmlWriteMode.WriteSchema)

                'delete the extra row used for the script information
                LV_table.Rows.RemoveAt(LV_table.Rows.Count - 1)

            End If
        End If
    End Sub

    Private Sub LV_Load_Table_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV_Load_Table.Click

        ' LV_TableGen stays set across the whole load, cancel included, so the cell handlers stay
        ' idle.
        LV_TableGen = True

        Dim open = New OpenFileDialog()
        open.Filter = "DTF Files (*.dtf)|*.dtf|All Files (*.*)|*.*"
        Dim result As Object = open.ShowDialog

        If result = System.Windows.Forms.DialogResult.OK Then
            Dim filenameload As String = open.FileName

            ' The shown table is kept so a failed read can put it back.
            Dim shown As DataTable = LV_table
            LV_table = New DataTable

            Try
                LV_table.ReadXml(filenameload)

                'reload the Params
                LV_SetParams(CStr(LV_table.Rows(LV_table.Rows.Count - 1)(0)))
            Catch ex As Exception
                ' A file that is not a saved table leaves the shown table in place.
                LV_table = shown
                MessageBox.Show("Invalid File Type, Please load the correct type of Table File for the Coil Winder", "CyvaLor Coil Winder Arm Controller Software")
                LV_TableGen = False
                Exit Sub
            End Try

            'get the number of segments 
            LV_Segment_Gen.Text = (LV_table.Columns.Count).ToString()
            'get the number of layers
            LV_Layer_Gen.Text = (LV_table.Rows.Count - 3).ToString()

            'delete the extra row used for script information
            LV_table.Rows.RemoveAt(LV_table.Rows.Count - 1)

            ' The settings row has been removed, so the grid shows only the width row and the
            ' layer rows.
            LV_LVDT_Table.DataSource = LV_table

            LV_gridview()
            LV_Total_Coil_Width.Text = LV_GetSegmentSize()
        End If


        LV_TableGen = False
    End Sub

    ''' <summary>
    ''' Sums the row 0 widths, skipping non-numeric cells; with none it returns "0".
    ''' </summary>
    Public Function LV_GetSegmentSize() As String
        Dim i As Object
        Dim total As Decimal = 0.0
        For i = 0 To LV_table.Columns.Count - 1
            If IsNumeric(LV_table.Rows(0)(i)) Then
                total = total + Val(LV_table.Rows(0)(i))
            End If

        Next

        Return total.ToString
    End Function

    ''' <summary>
    ''' Ignored during generation and loading. A numeric value resets its cell to the normal colour
    ''' for its row and refreshes the total width; a non-numeric value keeps whatever colour it has.
    ''' </summary>
    Private Sub LV_LVDT_Table_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles LV_LVDT_Table.CellValueChanged
        If LV_TableGen = False Then
            If IsNumeric(LV_table.Rows(e.RowIndex)(e.ColumnIndex)) Then

                Dim TableCellColor As Object = Color.White
                If e.RowIndex = 0 Then
                    TableCellColor = Color.LightGray
                End If

                LV_LVDT_Table.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor = CType(TableCellColor, Color)
                LV_Total_Coil_Width.Text = LV_GetSegmentSize()

            End If

        End If
    End Sub

    Private Sub LV_LVDT_Table_CellStateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellStateChangedEventArgs) Handles LV_LVDT_Table.CellStateChanged

        ' Same recolouring on cell state changes, but here the total width is refreshed for any
        ' cell.
        If LV_TableGen = False Then

            If (IsNumeric(e.Cell.Value)) Then
                Dim TableCellColor As Object = Color.White
                If e.Cell.RowIndex = 0 Then
                    TableCellColor = Color.LightGray
                End If

                LV_LVDT_Table.Rows(e.Cell.RowIndex).Cells(e.Cell.ColumnIndex).Style.BackColor = CType(TableCellColor, Color)

            End If

            LV_Total_Coil_Width.Text = LV_GetSegmentSize()

        End If

    End Sub

    Private Sub LV_help_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV_help.Click

        Dim helptext As Object
        helptext = "This tool will create a variable pitch winding from the Generated Table." & Environment.NewLine & Environment.NewLine & "The user can specify a set segment width in the generator but these can be altered in the table afterwards. Then input the winds for each segment you wish to use and across the different layers." & Environment.NewLine & Environment.NewLine & "The winding pattern will alternate from left to right when moving onto a new layer, layer 1 will always start from the left." & Environment.NewLine & Environment.NewLine & "You can add a Ramp up & down to the script by enabling the ramp option. Once the segments have been set click the Create Script button to generate the Absolute winding script." & Environment.NewLine & Environment.NewLine & "You can Save/Load tables & scripts using the buttons at the bottom."

        MessageBox.Show(CStr(helptext), "Help", MessageBoxButtons.OK, MessageBoxIcon.Information)


    End Sub

    ''' <summary>
    ''' Stores the dual-feeder flag read by LV_scriptmaker and shows the feed option controls only
    ''' when it is set.
    ''' </summary>
    Public Sub LV_EnableDualFeeder(ByVal input As Boolean)
        LV_DualFeeder = input
        If LV_DualFeeder Then
            LV_FedOption_Dual.Visible = True
            LV_FedOption_Single.Visible = True
            LV_FedOption_Label.Visible = True
        Else
            LV_FedOption_Dual.Visible = False
            LV_FedOption_Single.Visible = False
            LV_FedOption_Label.Visible = False

        End If


    End Sub

    ''' <summary>
    ''' Hands the built script to Sinmrichtextbox4, runs enumerateit and switches TabControl2 to its
    ''' third tab; does nothing while no script exists.
    ''' </summary>
    Private Sub LV_CopyCommands_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV_CopyCommands.Click

        If LV_LVDT_RTB.Text = "" Then
            Exit Sub
        End If

        Sinmrichtextbox4.Text = ""


        Sinmrichtextbox4.Text = LV_LVDT_RTB.Text



        enumerateit()
        TabControl2.SelectedIndex = 2

    End Sub

#End Region


End Class
End Namespace
