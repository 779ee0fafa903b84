using System;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace RENLEVIK
{
    public partial class frmUSB : System.Windows.Forms.Form
    {
        private void switchthem()
        {
            pickup = Microsoft.VisualBasic.CompilerServices.Operators.AddObject(pickup, 1);
            if (Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectEqual(pickup, 3, false))
            {
                pickup = 1;
            }

            if (Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectEqual(pickup, 1, false))
            {
                drop1();
                ComboBox1.Visible = true;
                ComboBox3.Visible = false;
                ptype.Text = Conversions.ToString(ComboBox1.SelectedItem);
                MixedTPL.Visible = false;
                SavetoMixedTPL.Visible = false;
                SaveMixedTPLGroupbox.Visible = false;
                Button32.Text = "Switch to Pickups";
                LoadSaveBobbin.Text = "Load/Save Bobbin";
                callab.Text = "Calculated Bobbin Width";
                object value;
                value = RENLEVIK.My.MyProject.Computer.Registry.GetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "LastSelected", null);
                ComboBox1.SelectedItem = RuntimeHelpers.GetObjectValue(value);
                Button33.Visible = false;
                reslabel.Visible = false;
                Resistance.Visible = false;
                Pickupwidth1.Visible = false;
                Blength.Visible = false;
                PictureBox4.Visible = true;
                PictureBox9.Visible = false;
                EnterBobbinWidthLabel.Location = new System.Drawing.Point(62, 29);
                EnterBobbinWidthLabel.Text = "(1) Enter Bobbin Width";
                GBBobbinHeight.Location = new System.Drawing.Point(227, 20);
                Label41.Location = new System.Drawing.Point(290, 26);
                EnterWireSizeLabel.Location = new System.Drawing.Point(62, 193);
                Bwire.Location = new System.Drawing.Point(207, 187);
                Label40.Location = new System.Drawing.Point(279, 193);
                EnterTotalWindsLabel.Location = new System.Drawing.Point(353, 105);
                GBTotalWinds.Location = new System.Drawing.Point(402, 124);
                GBBobbinHeight.Location = new System.Drawing.Point(checked((int)Math.Round(Conversion.Val(BobbinWidthIBBobbinsX.Text))), checked((int)Math.Round(Conversion.Val(BobbinWidthIBBobbinsY.Text))));
                Bwire.Location = new System.Drawing.Point(checked((int)Math.Round(Conversion.Val(WireSizeIBX.Text))), checked((int)Math.Round(Conversion.Val(WireSizeIBY.Text))));
                GBTotalWinds.Location = new System.Drawing.Point(checked((int)Math.Round(Conversion.Val(TotalWindingsIBX.Text))), checked((int)Math.Round(Conversion.Val(TotalWindingsIBY.Text))));
                Button70.Location = new System.Drawing.Point(460, 168);
            }

            if (Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectEqual(pickup, 2, false))
            {
                Button70.Location = new System.Drawing.Point(460, 143);
                drop2();
                ComboBox1.Visible = false;
                ComboBox3.Visible = true;
                reslabel.Visible = true;
                Resistance.Visible = true;
                Pickupwidth1.Visible = true;
                Blength.Visible = true;
                MixedTPL.Visible = true;
                SavetoMixedTPL.Visible = true;
                ptype.Text = Conversions.ToString(ComboBox3.SelectedItem);
                Button32.Text = "Switch to Bobbins";
                LoadSaveBobbin.Text = "Load/Save Pickup";
                Button33.Visible = true;
                PictureBox4.Visible = false;
                PictureBox9.Visible = true;
                EnterBobbinWidthLabel.Location = new System.Drawing.Point(324, 43);
                EnterBobbinWidthLabel.Text = "(1) Enter Pickup Height";
                callab.Text = "Calculated Pickup Height";
                GBBobbinHeight.Location = new System.Drawing.Point(348, 62);
                Label41.Location = new System.Drawing.Point(403, 69);
                EnterWireSizeLabel.Location = new System.Drawing.Point(324, 160);
                Bwire.Location = new System.Drawing.Point(348, 181);
                Label40.Location = new System.Drawing.Point(420, 183);
                EnterTotalWindsLabel.Location = new System.Drawing.Point(324, 98);
                GBTotalWinds.Location = new System.Drawing.Point(348, 117);
                GBBobbinHeight.Location = new System.Drawing.Point(checked((int)Math.Round(Conversion.Val(PickupWidthIBBobbinsX.Text))), checked((int)Math.Round(Conversion.Val(PickupWidthIBBobbinsY.Text))));
                Bwire.Location = new System.Drawing.Point(checked((int)Math.Round(Conversion.Val(PickupWireSizeIBX.Text))), checked((int)Math.Round(Conversion.Val(PickupWireSizeIBY.Text))));
                GBTotalWinds.Location = new System.Drawing.Point(checked((int)Math.Round(Conversion.Val(PickupTotalWindingsIBX.Text))), checked((int)Math.Round(Conversion.Val(PickupTotalWindingsIBY.Text))));
                Pickupwidth1.Location = new System.Drawing.Point(checked((int)Math.Round(Conversion.Val(pickupwidrthINX.Text))), checked((int)Math.Round(Conversion.Val(pickupwidrthINY.Text))));
                Blength.Location = new System.Drawing.Point(checked((int)Math.Round(Conversion.Val(PickuplenINX.Text))), checked((int)Math.Round(Conversion.Val(PickuplenINY.Text))));
            }
        }
    }
}
