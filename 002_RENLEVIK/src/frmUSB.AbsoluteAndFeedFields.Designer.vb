Namespace RENLEVIK
Partial Class frmUSB
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Ascriptplugged As System.Windows.Forms.TextBox
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents ABreply As System.Windows.Forms.Label
    Friend WithEvents Sinmrichtextbox4 As System.Windows.Forms.RichTextBox
    Friend WithEvents SinmLabel88 As System.Windows.Forms.Label
    Friend WithEvents Button41 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ABinfo As System.Windows.Forms.Label
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents Waitbuffering As System.Windows.Forms.Label
    Friend WithEvents CommandNumber As System.Windows.Forms.TextBox
    Friend WithEvents SpeedoverCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Speedover As System.Windows.Forms.TextBox
    Friend WithEvents ABWHEEL As System.Windows.Forms.PictureBox
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents ReplyFreq As System.Windows.Forms.TextBox
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents SinLabel95 As System.Windows.Forms.Label
    Friend WithEvents SinBETcompletedwindings As System.Windows.Forms.Label
    Friend WithEvents Button44 As System.Windows.Forms.Button
    Friend WithEvents comments As System.Windows.Forms.TextBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents SWitout As System.Windows.Forms.TextBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Framcount As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents FramSector As System.Windows.Forms.TextBox
    Friend WithEvents ResetEE As System.Windows.Forms.Button
    Friend WithEvents Absoscriptloaded As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents LoadSample As System.Windows.Forms.Button
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label199 As System.Windows.Forms.Label
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents HomeAuxMap As System.Windows.Forms.ComboBox
    Friend WithEvents PauseAuxMap As System.Windows.Forms.ComboBox
    Friend WithEvents StopAuxMap As System.Windows.Forms.ComboBox
    Friend WithEvents StartAuxMap As System.Windows.Forms.ComboBox
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents RPMtoFREQ As System.Windows.Forms.TextBox
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents BobbinJogFreq As System.Windows.Forms.TextBox
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents HSfinaloffset As System.Windows.Forms.TextBox
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents HomeAspeed As System.Windows.Forms.TextBox
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents SeekFspeed As System.Windows.Forms.TextBox
    Friend WithEvents constantvelocity As System.Windows.Forms.RadioButton
    Friend WithEvents ExactStop As System.Windows.Forms.RadioButton
    Friend WithEvents LVDTPanel As System.Windows.Forms.Panel
    Friend WithEvents LVDTclick As System.Windows.Forms.Button
    Friend WithEvents LVDTCalculate3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox27 As System.Windows.Forms.GroupBox
End Class
End Namespace
