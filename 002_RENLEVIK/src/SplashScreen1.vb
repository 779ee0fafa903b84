' Splash form that closes either when its button is pressed or after its timer has ticked 1000
' times; both paths set frmUSB.splashcount to 1 first.
Namespace RENLEVIK
Public NotInheritable Class SplashScreen1
    ''' <summary>
    ''' Untyped tick counter, reset to 0 on each load and advanced only by Timer1_Tick.
    ''' </summary>
    Dim timmerout
    Private Sub SplashScreen1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        timmerout = 0
        Timer1.Enabled = True
    End Sub

    Private Sub DoNotSHOWSPLAH_CheckedChanged(sender As Object, e As EventArgs) Handles DoNotSHOWSPLAH.CheckedChanged
        If DoNotSHOWSPLAH.Checked = True Then
            ' Checking writes 1 and unchecking writes 0, saving the choice for the current user at
            ' each toggle.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "showsplash", 1)
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", "showsplash", 0)
        End If
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Timer1.Enabled = False
        ' Matches the timeout path, so frmUSB sees the same value however the splash ends.
        frmUSB.splashcount.Text = 1
        Me.Close()
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        timmerout = timmerout + 1
        If timmerout = 1000 Then
            ' The timer stops before closing, so no further ticks arrive on a closed form.
            Timer1.Enabled = False
            frmUSB.splashcount.Text = 1
            Me.Close()
        End If

    End Sub
End Class
End Namespace
