' Switches the form between a bobbin view and a pickup view on each call, changing which combo
' box, buttons, pictures and fields are visible and relabelling captions to match. The shared
' pickup field holds the current view: 1 for bobbins, 2 for pickups.
Imports System.IO.Ports
Imports System.Math
Imports Microsoft.Win32

Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    Private Sub switchthem()
        ' Counts up and wraps 3 back to 1, so the views alternate: 1 becomes 2, 2 becomes 1, and a
        ' starting 0 becomes 1.
        pickup += 1
        If pickup = 3 Then pickup = 1
        If pickup = 1 Then
            drop1()
            ComboBox1.Visible = True
            ComboBox3.Visible = False
            ptype.Text = ComboBox1.SelectedItem
            Button32.Text = "Switch to Pickups"
            LoadSaveBobbin.Text = "Load/Save Bobbin"
            callab.Text = "Calculated Bobbin Width"
            ' Reads the stored LastSelected value and passes it to SelectStored with ComboBox1;
            ' the pickup branch restores no stored choice.
            Dim selected As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "LastSelected", Nothing)
            SelectStored(ComboBox1, selected)
            Button33.Visible = False
            Button55.Visible = True
            reslabel.Visible = False
            Resistance.Visible = False
            Pickupwidth1.Visible = False
            Blength.Visible = False
            PictureBox4.Visible = True
            PictureBox9.Visible = False
            EnterBobbinWidthLabel.Text = "(1) Enter Bobbin Width"
        End If
        If pickup = 2 Then
            drop2()
            ComboBox1.Visible = False
            ComboBox3.Visible = True
            reslabel.Visible = True
            Resistance.Visible = True
            Pickupwidth1.Visible = True
            Blength.Visible = True
            ptype.Text = ComboBox3.SelectedItem
            Button32.Text = "Switch to Bobbins"
            LoadSaveBobbin.Text = "Load/Save Pickup"
            Button33.Visible = True
            ' Help shares its place beside Remove with Populate Default Pickups, so it shows for
            ' bobbins only.
            Button55.Visible = False
            PictureBox4.Visible = False
            PictureBox9.Visible = True
            ' The same step-one field and result label are reused for pickups, relabelled to
            ' height.
            EnterBobbinWidthLabel.Text = "(1) Enter Pickup Height"
            callab.Text = "Calculated Pickup Height"
        End If
    End Sub
End Class
End Namespace
