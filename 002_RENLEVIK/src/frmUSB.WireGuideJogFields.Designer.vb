Namespace RENLEVIK
Partial Class frmUSB
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label267 As System.Windows.Forms.Label
    Friend WithEvents Directiondelay As System.Windows.Forms.CheckBox
    Friend WithEvents Exactinfo As System.Windows.Forms.Button
    Friend WithEvents ExactINFO2 As System.Windows.Forms.GroupBox
    Friend WithEvents closeextraoptions As System.Windows.Forms.Button
    Friend WithEvents Label273 As System.Windows.Forms.Label
    Friend WithEvents Label274 As System.Windows.Forms.Label
    Friend WithEvents Label271 As System.Windows.Forms.Label
    Friend WithEvents Label272 As System.Windows.Forms.Label
    Friend WithEvents Label270 As System.Windows.Forms.Label
    Friend WithEvents Label269 As System.Windows.Forms.Label
    Friend WithEvents MoreScriptCommands As System.Windows.Forms.GroupBox
    Friend WithEvents Button51 As System.Windows.Forms.Button
    Friend WithEvents CloseBobbinscript As System.Windows.Forms.Button
    Friend WithEvents Label278 As System.Windows.Forms.Label
    Friend WithEvents Label277 As System.Windows.Forms.Label
    Friend WithEvents COMpickuplist As System.Windows.Forms.ComboBox
    Friend WithEvents COMbobbinlist As System.Windows.Forms.ComboBox
    Friend WithEvents Button52 As System.Windows.Forms.Button
    Friend WithEvents Label276 As System.Windows.Forms.Label
    Friend WithEvents MoreADreturnzero As System.Windows.Forms.CheckBox
    Friend WithEvents LimitTriggerTravel As System.Windows.Forms.TextBox
    Friend WithEvents Label279 As System.Windows.Forms.Label
    Friend WithEvents Label280 As System.Windows.Forms.Label
    Friend WithEvents SafetyhoodINSTALLED As System.Windows.Forms.CheckBox
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Label285 As System.Windows.Forms.Label
    Friend WithEvents AxisThreeTRAVEL As System.Windows.Forms.TextBox
    Friend WithEvents Label287 As System.Windows.Forms.Label
    Friend WithEvents Label288 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Label289 As System.Windows.Forms.Label
    Friend WithEvents AxisThreeOFFSET As System.Windows.Forms.TextBox
    Friend WithEvents Label290 As System.Windows.Forms.Label
    Friend WithEvents HomeAxisthree As System.Windows.Forms.Button
    Friend WithEvents AxisTHREE As System.Windows.Forms.CheckBox
    Friend WithEvents standcoms As System.Windows.Forms.GroupBox
    Friend WithEvents Scriptinfo As System.Windows.Forms.GroupBox
    Friend WithEvents Button62 As System.Windows.Forms.Button
    Friend WithEvents Button72 As System.Windows.Forms.Button
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents ADAxisThreeOFFSET As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents ADHomeAxisthree As System.Windows.Forms.Button
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents ADAxisThreeTRAVEL As System.Windows.Forms.TextBox
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label275 As System.Windows.Forms.Label
    Friend WithEvents Button73 As System.Windows.Forms.Button
End Class
End Namespace
