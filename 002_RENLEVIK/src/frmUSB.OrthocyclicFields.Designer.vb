Namespace RENLEVIK
Partial Class frmUSB
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label333 As System.Windows.Forms.Label
    Friend WithEvents CALCOrthWireSize As System.Windows.Forms.TextBox
    Friend WithEvents Label334 As System.Windows.Forms.Label
    Friend WithEvents Label331 As System.Windows.Forms.Label
    Friend WithEvents CALCOrthBobbinWidth As System.Windows.Forms.TextBox
    Friend WithEvents Label332 As System.Windows.Forms.Label
    Friend WithEvents Label335 As System.Windows.Forms.Label
    Friend WithEvents CALCOrthCrosooverStart As System.Windows.Forms.TextBox
    Friend WithEvents Label336 As System.Windows.Forms.Label
    Friend WithEvents CalculateOrtho As System.Windows.Forms.Button
    Friend WithEvents RichTextBox6 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label337 As System.Windows.Forms.Label
    Friend WithEvents CALCOrthTURN As System.Windows.Forms.TextBox
    Friend WithEvents Label338 As System.Windows.Forms.Label
    Friend WithEvents Label327 As System.Windows.Forms.Label
    Friend WithEvents degreeCALCOrthCrosooverStart As System.Windows.Forms.TextBox
    Friend WithEvents Label339 As System.Windows.Forms.Label
    Friend WithEvents Label340 As System.Windows.Forms.Label
    Friend WithEvents OrthSpeed As System.Windows.Forms.TextBox
    Friend WithEvents Label341 As System.Windows.Forms.Label
    Friend WithEvents Button80 As System.Windows.Forms.Button
    Friend WithEvents Label342 As System.Windows.Forms.Label
    Friend WithEvents Button81 As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label343 As System.Windows.Forms.Label
    Friend WithEvents Ssimulate As System.Windows.Forms.Button
    Friend WithEvents Asimulate As System.Windows.Forms.Button
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents LayerWGb As System.Windows.Forms.TextBox
    Friend WithEvents ExportPTPL As System.Windows.Forms.Button
    Friend WithEvents INCHSIMPLEADwiresize2 As System.Windows.Forms.TextBox
    Friend WithEvents Label347 As System.Windows.Forms.Label
    Friend WithEvents INCHASADwiresize2 As System.Windows.Forms.TextBox
    Friend WithEvents Label348 As System.Windows.Forms.Label
    Friend WithEvents INCHThirdAxisMovementMM As System.Windows.Forms.TextBox
    Friend WithEvents Label349 As System.Windows.Forms.Label
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents Label350 As System.Windows.Forms.Label
    Friend WithEvents HomewireGcheckSCRIPT As System.Windows.Forms.CheckBox
    Friend WithEvents HomewireGcheckAUTO As System.Windows.Forms.CheckBox
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents HOMEspeedRPMFREQ As System.Windows.Forms.TextBox
    Friend WithEvents Label351 As System.Windows.Forms.Label
    Friend WithEvents HOMEspeedRPM As System.Windows.Forms.TextBox
    Friend WithEvents Label352 As System.Windows.Forms.Label
    Friend WithEvents Enablekeymappings As System.Windows.Forms.Button
    Friend WithEvents doeachrun As System.Windows.Forms.CheckBox
    Friend WithEvents DisengageendOfScript As System.Windows.Forms.CheckBox
    Friend WithEvents InvertEnableLine As System.Windows.Forms.CheckBox
    Friend WithEvents Countofloop As System.Windows.Forms.TextBox
    Friend WithEvents Repeatloop As System.Windows.Forms.CheckBox
    Friend WithEvents Label353 As System.Windows.Forms.Label
    Friend WithEvents loopdonecount As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
End Class
End Namespace
