Imports Microsoft.Win32

Namespace RENLEVIK.Tests
Public Class KeyTests
    <Fact>
    Sub ReturnEndsAnEditWhichRecalculates()
        Run(Sub()
                Dim form = Start()
                Later(100, Sub()
                               form.GBBobbinHeight.Text = "30"
                               Press(Keys.Return)
                           End Sub)
                Click(form.GBBobbinHeight)
                Assert.True(form.GBBobbinHeight.ReadOnly)
                Assert.Equal("30", form.GBBobbinHeight.Text)
                Assert.Equal(CInt(30 / Val(form.calculatedwiresize.Text)).ToString(), form.windsperlayerori.Text)
                Assert.True(form.Button21.Enabled)
                Assert.False(form.editing.Visible)
            End Sub)
    End Sub
End Class
End Namespace
