' Clicking Label3 replaces its text with incount's current text.
Namespace RENLEVIK
Public Class debugform

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        Label3.Text = incount.Text

    End Sub
End Class
End Namespace
