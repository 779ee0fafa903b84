' Makes the form's layout scale with its size, and holds helpers for input checks, the results
' grid and the command text. At startup the original bounds, font, AutoSize and picture mode of
' every nested control are recorded, along with each container's client size. On each resize,
' every control is rebuilt from those originals: position and size follow the width and height
' ratios separately, and fonts follow the smaller ratio. The same partial class also validates
' numeric input, builds and formats the results table, and appends comma-separated command lines
' to a RichTextBox.
Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    Private _responsiveBaseClientSize As Size

    Private Sub InitializeResponsiveLayout()
        ' Runs once, so the Resize handler is never attached twice. The base size is whatever
        ' ClientSize is at call time, so it must be called after the designer layout is in place.
        If _responsiveReady Then
            Return
        End If

        _responsiveStates.Clear()
        _responsiveParentSizes.Clear()
        _responsiveBaseClientSize = ClientSize
        CaptureResponsiveState(Me)
        ConfigureResponsivePictures(Me)
        _responsiveReady = True

        AddHandler Me.Resize, AddressOf frmUSB_ResponsiveResize
    End Sub

    Private Sub CaptureResponsiveState(ByVal parent As Control)
        ' Each container's own client size is stored so that nested panels scale relative to
        ' themselves, not to the form.
        _responsiveParentSizes(parent) = parent.ClientSize

        For Each child As Control In parent.Controls
            _responsiveStates(child) = New ResponsiveControlState With {
                .Bounds = child.Bounds,
                .Font = child.Font,
                .AutoSize = child.AutoSize,
                .PictureSizeMode = If(TypeOf child Is PictureBox, CType(child, PictureBox).SizeMode, PictureBoxSizeMode.Normal)
            }

            CaptureResponsiveState(child)
        Next
    End Sub

    Private Sub ConfigureResponsivePictures(ByVal parent As Control)
        For Each child As Control In parent.Controls
            If TypeOf child Is PictureBox Then
                Dim pictureBox = CType(child, PictureBox)
                If pictureBox.Image IsNot Nothing Then
                    pictureBox.AutoSize = False
                    pictureBox.SizeMode = PictureBoxSizeMode.Zoom
                End If
            End If

            ConfigureResponsivePictures(child)
        Next
    End Sub

    Private Sub frmUSB_ResponsiveResize(ByVal sender As Object, ByVal e As EventArgs)
        ' The busy flag stops a nested Resize, raised while children are being moved, from
        ' starting a second scaling pass.
        If Not _responsiveReady OrElse _responsiveBusy Then
            Return
        End If

        ' A minimized form reports a zero client size; scaling to it would collapse every control,
        ' so that case is skipped.
        If ClientSize.Width <= 0 OrElse ClientSize.Height <= 0 Then
            Return
        End If

        _responsiveBusy = True

        Try
            SuspendLayout()
            ScaleResponsiveChildren(Me)
        Finally
            ResumeLayout(True)
            _responsiveBusy = False
        End Try
    End Sub

    Private Sub ScaleResponsiveChildren(ByVal parent As Control)
        ' Every container reached here was recorded by CaptureResponsiveState, because only
        ' recorded children are recursed into.
        Dim baseSize = _responsiveParentSizes(parent)
        If baseSize.Width <= 0 OrElse baseSize.Height <= 0 Then
            Return
        End If

        ' Example: base 400x300 now shown at 800x450 gives widthFactor 2 and heightFactor 1.5, so
        ' scaleFactor is 1.5. A child at (10,20,100,30) moves to (20,30,200,45), and an 8pt font
        ' becomes 12pt.
        Dim widthFactor = CSng(parent.ClientSize.Width) / CSng(baseSize.Width)
        Dim heightFactor = CSng(parent.ClientSize.Height) / CSng(baseSize.Height)
        Dim scaleFactor = Math.Min(widthFactor, heightFactor)

        For Each child As Control In parent.Controls
            Dim state As ResponsiveControlState = Nothing
            ' Controls added after startup have no saved state and are left alone.
            If Not _responsiveStates.TryGetValue(child, state) Then
                Continue For
            End If

            ' Bounds are always computed from the saved originals, never from current values, so
            ' repeated resizes do not build up rounding drift.
            Dim originalBounds = state.Bounds
            Dim newX = CInt(Math.Round(originalBounds.X * widthFactor))
            Dim newY = CInt(Math.Round(originalBounds.Y * heightFactor))
            ' The minimum of 1 stops a very small form from giving a control zero width or height.
            Dim newWidth = Math.Max(1, CInt(Math.Round(originalBounds.Width * widthFactor)))
            Dim newHeight = Math.Max(1, CInt(Math.Round(originalBounds.Height * heightFactor)))

            child.SetBounds(newX, newY, newWidth, newHeight)

            If state.Font IsNot Nothing AndAlso scaleFactor > 0F Then
                Dim scaledFontSize = Math.Max(1.0F, state.Font.Size * scaleFactor)
                ' The 0.05 tolerance avoids allocating a new Font on every resize event when the
                ' size has barely changed.
                If Math.Abs(child.Font.Size - scaledFontSize) > 0.05F Then
                    child.Font = New Font(state.Font.FontFamily, scaledFontSize, state.Font.Style, state.Font.Unit, state.Font.GdiCharSet, state.Font.GdiVerticalFont)
                End If
            End If

            If TypeOf child Is PictureBox Then
                Dim pictureBox = CType(child, PictureBox)
                ' Zoom is applied again here because an image may have been assigned after
                ' ConfigureResponsivePictures ran.
                If pictureBox.Image IsNot Nothing Then
                    pictureBox.AutoSize = False
                    pictureBox.SizeMode = PictureBoxSizeMode.Zoom
                End If
            End If

            If child.Controls.Count > 0 Then
                ScaleResponsiveChildren(child)
            End If
        Next
    End Sub

    Private Sub frmUSB_ResponsiveDispose(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Dropping the saved states releases the references to the form's controls and fonts once
        ' the form closes.
        _responsiveStates.Clear()
        _responsiveParentSizes.Clear()
    End Sub

    Private Function LV_Checkint(input As Object) As Integer
        ' Returns the whole-number part if it is positive, otherwise 1. For example "3.7" gives 3,
        ' while "0.5" floors to 0 and "-2" stays negative, so both become 1.
        If IsNumeric(input) Then
            LV_Checkint = Int(input)
            If Val(LV_Checkint) <= 0 Then
                LV_Checkint = 1
            End If
        Else
            LV_Checkint = 1
        End If
    End Function
    ''' <summary>
    ''' Result codes are 1 for non-numeric, 0 for zero or negative, 2 for positive, and 3 for
    ''' positive but fractional when isint is set. For example "2.5" with isint gives 3.
    ''' </summary>
    Private Function LV_Checkdec(input As String, Optional isint As Boolean = False) As Integer
        If IsNumeric(input) Then
            Dim number As Decimal = Convert.ToDecimal(input)
            If number <= 0 Then
                LV_Checkdec = 0
            Else
                LV_Checkdec = 2
                'If it tests int
                If isint Then
                    If number Mod 1 <> 0 Then
                        'If it failed to test int
                        LV_Checkdec = 3
                    End If
                End If
            End If
        Else
            LV_Checkdec = 1
        End If
    End Function

    Public Function LV_GetResultsTable() As DataTable
        'Creates DataTable
        LV_table = New DataTable
        Dim i = 0
        ' One string column per segment, named S1, S2 and so on. Val returns 0 for non-numeric
        ' text, which leaves no columns.
        While i < Val(LV_Segment_Gen.Text)
            LV_table.Columns.Add(New DataColumn("S" & (i + 1).ToString, GetType(String)))
            i = i + 1
        End While
        i = 0

        ' The two extra rows beyond the layer count are the segment-size row at the top and a
        ' final row that LV_gridview makes read-only.
        While i < Val(LV_Layer_Gen.Text) + 2
            LV_table.Rows.Add()
            i = i + 1
        End While
        LV_GetResultsTable = LV_table


    End Function
    Public Sub LV_gridview()
        With LV_LVDT_Table
            ''GRID VIEW FINE TUNING TO IMPROVE RESULTS READABILITY
            .EnableHeadersVisualStyles = False
            .RowHeadersVisible = True
            ' The row layout assumes the LV_GetResultsTable shape: row 0 holds segment sizes, rows
            ' 1 to RowCount-2 hold the layers, and the last row is read-only. At least one row
            ' must exist before this runs.
            .Rows(0).HeaderCell.Value = "Segment Size (mm)"
            .Rows(0).HeaderCell.Style.BackColor = Color.LightGray
            Dim i = 1
            While i < (.RowCount - 1)
                .Rows(i).HeaderCell.Value = "Winds: Layer " & i.ToString
                'Header cell format vertically is not possible in datagridview
                .Rows(i).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                i = i + 1
            End While


            .Rows(0).DefaultCellStyle.BackColor = Color.LightGray

            'Autofits datagridview elements
            .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            .AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders)
            .AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
            .Rows(.RowCount - 1).ReadOnly = True

            'Set all columns to nonsort mode, perform autofit for all columns
            Dim col As DataGridViewColumn
            For Each col In .Columns
                col.SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            ' The columns are refitted after the sort mode changes, because removing sorting
            ' changes how much room the headers need.
            .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            .AutoResizeRowHeadersWidth(DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders)
            .AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
        End With
        ''GRIDVIEW END
    End Sub

    ''' <summary>
    ''' Appends one line of the form winds,Fpos,speed,comment, with " Layer:n" added only when layer
    ''' is non-zero. Winds and speed are rounded to 3 places but Fpos is not. For example 12.34567,
    ''' 5, 1.5 gives "12.346,5,1.5,".
    ''' </summary>
    Public Sub LV_addABScommand(outputBox As RichTextBox, winds As Decimal, Fpos As Decimal, speed As Decimal, Optional comment As String = "", Optional layer As Integer = 0)
        Dim speedr As Decimal = Math.Round(speed, 3)
        Dim windsr As Decimal = Math.Round(winds, 3)
        If layer = 0 Then
            Dim s As String() = {outputBox.Text, windsr.ToString, ",", Fpos.ToString, ",", speedr.ToString, ",", comment}
            outputBox.Text = String.Concat(s)
        Else
            Dim s As String() = {outputBox.Text, windsr.ToString, ",", Fpos.ToString, ",", speedr.ToString, ",", comment, " Layer:", layer.ToString}
            outputBox.Text = String.Concat(s)
        End If

        outputBox.Text = outputBox.Text & vbCrLf
    End Sub
    Public Sub LV_addFeederMode(outputBox As RichTextBox)
        Dim feederMode As String
        feederMode = "6-Set Single Feeder"
        If LV_FedOption_Single.Checked = False Then
            feederMode = "7-Set Dual Feeders"
        End If
        ' Writes a line with three zero fields followed by G6 for single feeder or G7 for dual
        ' feeders.
        outputBox.Text = outputBox.Text & "0,0,0,G" & feederMode
        outputBox.Text = outputBox.Text & vbCrLf
    End Sub

    ''' <summary>
    ''' These are declared WithEvents so that Handles clauses can bind to their events.
    ''' </summary>
    Friend WithEvents HideManual As System.Windows.Forms.CheckBox
    Friend WithEvents MDPANEL As System.Windows.Forms.Panel
    Friend WithEvents MDL As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label390 As System.Windows.Forms.Label

End Class
End Namespace
