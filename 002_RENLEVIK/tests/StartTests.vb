Namespace RENLEVIK.Tests
''' <summary>
''' Start must come up as machine 1, shown plugged in, with the private field loaded at 1 and no
''' message box shown.
''' </summary>
Public Class StartTests
    <Fact>
    Sub ProgramStartsAsMachineOne()
        Run(Sub()
                Dim form = Start()
                Assert.Equal("MACHINE 1", form.Machinelabel.Text)
                Assert.Equal(1, CInt(Field("loaded")))
                Assert.Equal("Plugged", form.TextBox40.Text)
                Assert.Empty(Boxes)
            End Sub)
    End Sub
End Class
End Namespace
