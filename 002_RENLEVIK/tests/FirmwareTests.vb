Namespace RENLEVIK.Tests
Public Class FirmwareTests
    <Fact>
    Sub UpdateFlashesTheChosenFile()
        Run(Sub()
                Dim form = Start()
                Dim file = Choose(form)
                Assert.Equal(IO.Path.GetFileName(file), form.DFUfileBox.Text)
                Assert.True(form.DFUupdateBut.Enabled)
                ' The tool is started by bare name, as the README's start finds it: from the program's folder.
                Environment.CurrentDirectory = IO.Path.GetDirectoryName(GetType(frmUSB).Assembly.Location)
                Answer(DialogResult.Yes)
                form.DFUupdateBut.PerformClick()
                Assert.True(Pump(Function() Boxes.Count = 2), "no success box")
                Assert.Equal("Firmware Update Successful", form.DFUstatusBox.Text)
                Assert.Equal(100, form.DFUprogressBar.Value)
                Assert.Contains("Erase Phase (100)", form.DFUlog.Text)
                Assert.Contains("Download Phase (100)", form.DFUlog.Text)
                Assert.StartsWith("Duration: ", form.DFUdurationBox.Text)
                Assert.StartsWith("Firmware Update Successful.", Boxes(1))
            End Sub)
    End Sub

    <Fact>
    Sub UpdateRunsNothingWhenDeclinedOrFileGone()
        Run(Sub()
                Dim form = Start()
                Dim file = Choose(form)
                Answer(DialogResult.No)
                form.DFUupdateBut.PerformClick()
                Assert.Equal("Firmware update cancelled.", Boxes(1))
                ' A file deleted after it was chosen is refused before the tool runs.
                IO.File.Delete(file)
                Answer(DialogResult.Yes)
                form.DFUupdateBut.PerformClick()
                Assert.Equal("Selected DFU file not found, reload file.", Boxes(3))
                Assert.Equal("", form.DFUfileBox.Text)
                Assert.False(form.DFUupdateBut.Enabled)
                Assert.Equal("", form.DFUlog.Text)
                ' A tool that can't be started is reported in the log.
                Choose(form)
                Dim folder = Environment.CurrentDirectory
                Environment.CurrentDirectory = IO.Path.GetTempPath()
                Answer(DialogResult.Yes)
                form.DFUupdateBut.PerformClick()
                Environment.CurrentDirectory = folder
                Assert.StartsWith("Error: ", form.DFUlog.Text)
                Assert.Equal(0, form.DFUprogressBar.Value)
            End Sub)
    End Sub

    ''' <summary>Makes a 10 KB .dfu file and chooses it with Load DFU File, as a user picks it in the open dialog.</summary>
    Private Function Choose(form As frmUSB) As String
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "firmware.dfu")
        IO.File.WriteAllBytes(file, New Byte(10239) {})
        form.TabControl2.SelectedTab = form.FirmwareUpdate
        AnswerFile(file)
        form.DFUloadBut.PerformClick()
        Return file
    End Function
End Class
End Namespace
