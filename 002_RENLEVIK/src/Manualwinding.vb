Namespace RENLEVIK
''' <summary>
''' The notice shown before a wind with manual speed override. The wind waits until this window
''' is closed, which sets frmUSB.mannotice to 1.
''' </summary>
Public Class Manualwinding

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "showmanual", 1)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "showmanual", 0)
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Manualwinding_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        frmUSB.mannotice = 1
    End Sub
End Class
End Namespace
