Imports System.IO

Namespace RENLEVIK.Tests
Public Class LvdtTests
    ''' <summary>
    ''' Presses key on the data table, raising its KeyDown as Windows does for Ctrl+C, Ctrl+V and
    ''' Delete (Mono's grid hands those keys to its cell editor instead).
    ''' </summary>
    Private Sub KeyOnTable(form As frmUSB, key As Keys)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.LV_LVDT_Table, New Object() {New KeyEventArgs(key)})
    End Sub

    ''' <summary>Selects the cells given as {row, column} pairs, the first one current.</summary>
    Private Sub SelectCells(form As frmUSB, ParamArray cells As Integer()())
        Dim table = form.LV_LVDT_Table
        table.ClearSelection()
        table.CurrentCell = table.Rows(cells(0)(0)).Cells(cells(0)(1))
        For Each cell In cells
            table.Rows(cell(0)).Cells(cell(1)).Selected = True
        Next
    End Sub

    ''' <summary>Winds of each layer row, blank cells as "".</summary>
    Private Function Layers(form As frmUSB) As String()
        Dim table = form.LV_LVDT_Table
        Return Enumerable.Range(1, 2).Select(Function(r) String.Join(",", Enumerable.Range(0, 3).Select(Function(c) Convert.ToString(table.Rows(r).Cells(c).Value)))).ToArray()
    End Function

    ''' <summary>
    ''' Starts on the LVDT tab with a generated table of 3 segments of 2 mm and 2 layers, layer 1
    ''' typed as 10 and 12 turns, copied with Ctrl+C and pasted one segment on in layer 2, where
    ''' the last cell is then deleted.
    ''' </summary>
    Private Function StartWithTable() As frmUSB
        Dim form = Start()
        form.TabControl2.SelectedIndex = 6
        form.LV_Segment_Gen.Text = "3" : form.LV_Layer_Gen.Text = "2" : form.LV_Seg_Width.Text = "2"
        form.LV_Gen_Table.PerformClick()
        form.LV_LVDT_Table.Rows(1).Cells(0).Value = "10"
        form.LV_LVDT_Table.Rows(1).Cells(1).Value = "12"
        SelectCells(form, {1, 0}, {1, 1})
        KeyOnTable(form, Keys.Control Or Keys.C)
        SelectCells(form, {2, 1})
        KeyOnTable(form, Keys.Control Or Keys.V)
        SelectCells(form, {2, 2})
        KeyOnTable(form, Keys.Delete)
        Return form
    End Function

    <Fact>
    Sub TableIsEditedAndScripted()
        Run(Sub()
                Dim form = StartWithTable()
                Assert.Equal({"10,12,", ",10,"}, Layers(form))
                Assert.Equal("6", form.LV_Total_Coil_Width.Text)
                form.LV_CreateCommands.PerformClick()
                Assert.Equal(1, form.LV_LVDT_Tab_Control.SelectedIndex)
                Assert.Equal("32", form.LV_Total_Winds.Text)
                Dim lines = form.LV_LVDT_RTB.Lines
                Assert.Equal("0.133,0.0265625,50,Segment: S1 Layer:1", lines(0))
                Assert.Contains("22,4,600,Segment: S2", lines)
                Assert.Contains("28,2.8000000,600,Segment: S2 Layer:2", lines)
                Assert.Equal("32,2,50,", lines(lines.Length - 2))
                Assert.Empty(Boxes)
                ' A spreadsheet's copy ends with a line break; the cell below the paste is kept.
                Clipboard.SetText("11" & Environment.NewLine)
                SelectCells(form, {1, 1})
                KeyOnTable(form, Keys.Control Or Keys.V)
                Assert.Equal({"10,11,", ",10,"}, Layers(form))
            End Sub)
    End Sub

    <Fact>
    Sub TableIsSavedLoadedAndCopiedToAbsoluteScripting()
        Run(Sub()
                Dim form = StartWithTable()
                form.LV_CreateCommands.PerformClick()
                Dim script = form.LV_LVDT_RTB.Text
                Dim file = TempFile(".dtf")
                AnswerFile(file)
                form.LV_Save_Table.PerformClick()
                form.LV_Gen_Table.PerformClick()
                form.LV_LVDT_RTB.Text = ""
                AnswerFile(file)
                form.LV_Load_Table.PerformClick()
                Assert.Equal({"10,12,", ",10,"}, Layers(form))
                Assert.Equal(script, form.LV_LVDT_RTB.Text)
                Assert.Equal({"3", "2"}, {form.LV_Segment_Gen.Text, form.LV_Layer_Gen.Text})
                form.LV_CopyCommands.PerformClick()
                Assert.Equal(2, form.TabControl2.SelectedIndex)
                ' The editor gets the script without its last line break (Mono keeps the CRs).
                Assert.Equal(script.Replace(vbCr, "").TrimEnd(vbLf(0)), form.Sinmrichtextbox4.Text.Replace(vbCr, ""))
                Assert.Equal(Format(form.Sinmrichtextbox4.Lines.Length, "0000000"), form.Sinlinesloaded.Text)
                ' A file that is not a saved table is refused; the table and its handlers stay.
                IO.File.WriteAllText(file, "10,1,300,")
                form.TabControl2.SelectedIndex = 6
                AnswerFile(file)
                form.LV_Load_Table.PerformClick()
                Assert.StartsWith("Invalid File Type", Boxes.Single())
                form.LV_LVDT_Table.Rows(0).Cells(0).Value = "3"
                Assert.Equal({"10,12,", ",10,", "7"}, Layers(form).Append(form.LV_Total_Coil_Width.Text))
                IO.File.Delete(file)
            End Sub)
    End Sub

    <Fact>
    Sub TableWithErrorsIsRefused()
        Run(Sub()
                Dim form = StartWithTable()
                form.LV_LVDT_Table.Rows(0).Cells(1).Value = "0"
                form.LV_LVDT_RTB.Text = ""
                form.LV_CreateCommands.PerformClick()
                Assert.Equal("Errors found in the table:" & Environment.NewLine & "Segment Size cannot be 0 in column 2.", Boxes.Single())
                Assert.Equal(0, form.LV_LVDT_Tab_Control.SelectedIndex)
                Assert.Equal("", form.LV_LVDT_RTB.Text)
                ' Layer 1 now ends at S2, and a value stands past that end.
                form.LV_LVDT_Table.Rows(0).Cells(1).Value = "2"
                form.LV_LVDT_Table.Rows(2).Cells(1).Value = ""
                form.LV_LVDT_Table.Rows(2).Cells(2).Value = "10"
                Boxes.Clear()
                form.LV_CreateCommands.PerformClick()
                Assert.Equal("Errors found in the table:" & Environment.NewLine & "Value outside of winding parameters: Segment: S3 Layer: 2.", Boxes.Single())
                Assert.Equal("", form.LV_LVDT_RTB.Text)
            End Sub)
    End Sub
End Class
End Namespace
