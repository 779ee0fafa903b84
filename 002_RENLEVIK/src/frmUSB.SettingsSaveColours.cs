/*
 * Serves the settings, colour and reset buttons of frmUSB. checkF and checkF2 drive the device
 * over HID. When the shared itisrunning flag is 0 they set it to 1, set all eight bit flags to
 * "1", call calcit, send databits in byte 1 of BufferOut through hidWriteEx, wait, and then clear
 * bit7value and itisrunning. Button27_Click writes every machine setting to one HKEY_CURRENT_USER
 * key, and changB, changF, changBo and Button3_Click_1 recolour fixed lists of controls and store
 * each colour as a signed ARGB integer string under background, foreground and border. The reset
 * handlers re-enable control groups before calling stopbutton.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using RENLEVIK.My;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace RENLEVIK
{
    [DesignerGenerated()]
    public partial class frmUSB : System.Windows.Forms.Form
    {
    #region  Event Handlers 

        /// <summary>
        /// Runs the guarded device write in checkF, then sets bit3value to "0". After a successful
        /// send, bit3value and bit7value therefore read "0" while bit0value to bit2value and
        /// bit4value to bit6value stay "1".
        /// </summary>
        private void Button28_Click(System.Object sender, System.EventArgs e)
        {
          
            checkF();
            // Runs after checkF returns on every path, including when the device is unplugged or
            // busy and nothing was sent.
            bit3value = Conversions.ToString(0);
        }

        private void checkF()
        {
            // CompareString with false is a case-sensitive binary comparison, so only the exact
            // text "Un-Plugged" in TextBox40 blocks the write; any other text, including
            // "un-plugged", lets it go ahead.
            if (Operators.CompareString(TextBox40.Text, "Un-Plugged", false) == 0)
            {
                 
                System.Windows.Forms.MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software");
            }
            else
            {
                // These four resets come before the itisrunning check, so they take effect even
                // when the machine is running and nothing is sent.
                buffermode = 0;
                startbufferrunning = 0;
                BufferOut[57] = 0;
                processorid = 0;
                // itisrunning is compared as an object with late binding. The send path runs only
                // when it equals 0, and the flag is held at 1 until the write and the delay
                // finish.
                if (Operators.ConditionalCompareObjectEqual(itisrunning, 0, false))
                {
                    // replytype is 3 while the write is in progress; the last lines of the method
                    // set it back to 1 on every path.
                    Label77.Text = "------------------------------------------";
                    replytype = 3;
                    xpulses.Text = Conversions.ToString(0);
                    ypulses.Text = Conversions.ToString(0);
                    itisrunning = 1;
                    buffermode = 0;
                    startbufferrunning = 0;
                    // The flags are all set to the string "1" before calcit is called, and
                    // databits is read only after calcit returns.
                    bit0value = Conversions.ToString(1);
                    bit1value = Conversions.ToString(1);
                    bit2value = Conversions.ToString(1);
                    bit3value = Conversions.ToString(1);
                    bit4value = Conversions.ToString(1);
                    bit5value = Conversions.ToString(1);
                    bit6value = Conversions.ToString(1);
                    bit7value = Conversions.ToString(1);
                    calcit();
                    // databits is shown in TextBox1 and then placed in byte 1 of the report;
                    // Conversions.ToByte throws OverflowException if the value lies outside 0 to
                    // 255.
                    TextBox1.Text = Conversions.ToString(databits);
                    // Byte 0 of BufferOut is set to 0 and byte 1 carries databits. hidWriteEx
                    // receives the VendorID and ProductID pair and a reference to element 0, so
                    // the write starts at the first element of the array.
                    BufferOut[0] = 0;
                    BufferOut[1] = Conversions.ToByte(databits);
                     
                    HIDDLLInterface.hidWriteEx(VendorID, ProductID, ref BufferOut[0]);
                    // Delay(500) runs before bit7value and itisrunning are cleared, so the machine
                    // counts as running until the delay returns.
                    Delay(500);
                    bit7value = Conversions.ToString(0);
                    itisrunning = 0;
                }
                else if (!Operators.ConditionalCompareObjectEqual(whattab, 2, false))
                {
                    
                    // The message appears only when the machine is running and whattab is not 2.
                    // When whattab equals 2, the call returns silently after resetting bit7value
                    // and replytype.
                    System.Windows.Forms.MessageBox.Show("Sorry Machine is Running. Try after it has stopped", "CNC Design Coil Winder Arm Controller Software");
                }
            }
            // Runs on every path, including the unplugged and busy cases, so bit7value always ends
            // as "0" and replytype as 1.
            bit7value = Conversions.ToString(0);
            replytype = 1;
        }

        /// <summary>
        /// Runs the same send sequence as checkF but without the TextBox40 "Un-Plugged" test, so
        /// hidWriteEx is attempted whatever that box shows. When the machine is busy, bit7value is
        /// left as it was.
        /// </summary>
        private void checkF2()
        {
            buffermode = 0;
            startbufferrunning = 0;
            BufferOut[57] = 0;
            processorid = 0;
            // Same guard as checkF: the send runs only when itisrunning equals 0, and the four
            // resets above apply either way.
            if (Operators.ConditionalCompareObjectEqual(itisrunning, 0, false))
            {
                Label77.Text = "------------------------------------------";
                replytype = 3;
                xpulses.Text = Conversions.ToString(0);
                ypulses.Text = Conversions.ToString(0);
                itisrunning = 1;
                bit0value = Conversions.ToString(1);
                bit1value = Conversions.ToString(1);
                bit2value = Conversions.ToString(1);
                bit3value = Conversions.ToString(1);
                bit4value = Conversions.ToString(1);
                bit5value = Conversions.ToString(1);
                bit6value = Conversions.ToString(1);
                bit7value = Conversions.ToString(1);
                calcit();
                TextBox1.Text = Conversions.ToString(databits);
                BufferOut[0] = 0;
                BufferOut[1] = Conversions.ToByte(databits);
                 
                HIDDLLInterface.hidWriteEx(VendorID, ProductID, ref BufferOut[0]);
                Delay(500);
                // bit7value goes back to "0" and itisrunning to 0 only after the delay, and only
                // on the send path.
                bit7value = Conversions.ToString(0);
                itisrunning = 0;
                replytype = 1;
            }
            else if (!Operators.ConditionalCompareObjectEqual(whattab, 2, false))
            {
              
                // As in checkF, the busy message is skipped when whattab equals 2.
                System.Windows.Forms.MessageBox.Show("Sorry Machine is Running. Try after it has stopped", "CNC Design Coil Winder Arm Controller Software");
            }
            // replytype returns to 1 on both the sent and the busy paths.
            replytype = 1;
        }

        /// <summary>
        /// Writes each setting to the same HKEY_CURRENT_USER key; Registry.SetValue creates the key
        /// when it does not exist yet. Numeric boxes pass through Conversion.Val, which reads the
        /// leading number and returns 0 for text that does not start with one, so "200 steps"
        /// stores 200 and "abc" stores 0.
        /// </summary>
        private void Button27_Click(System.Object sender, System.EventArgs e)
        {
            My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"SPBR", Conversion.Val(this.stepsrev.Text));
            My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"SPFR3", Conversion.Val(this.FeederStepsPerRev.Text));
            My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"BSP", Conversion.Val(this.ballscrewpitch.Text));
            My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"JOGS", Conversion.Val(this.Jogs.Text));
            My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"PauseBoundary", Conversion.Val(this.pauseboundary.Text));
            // MotorConfig and WIREGUIDEspeed are stored as their raw text rather than through Val,
            // so whatever the box holds is saved unchanged.
            My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"Motorconfig", this.MotorConfig.Text);
            My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"WIREGUIDEspeed", this.WIREGUIDEspeed.Text);
            // Each check box is stored as the integer 1 when checked and 0 otherwise.
            if (this.limitinstalled.Checked == true)
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"limitsinstalled", 1);
            else
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"limitsinstalled", 0);
            if (this.enabletimeout.Checked == true)
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"enabletimeout", 1);
            else
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"enabletimeout", 0);
            My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"CDtimeout", Conversion.Val(this.CDtimeout.Text));
            if (this.CheckPauseCommand.Checked == true)
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"CheckPauseCommand", 1);
            else
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"CheckPauseCommand", 0);
            My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"CommandPause", Conversion.Val(this.CommandPause.Text));
            if (this.esinstalled.Checked == true)
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"esinstalled", 1);
            else
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"esinstalled", 0);
            if (this.SafetyhoodINSTALLED.Checked == true)
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"SafetyHoodinstalled", 1);
            else
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"SafetyHoodinstalled", 0);
            if (this.Reversebobbin.Checked == true)
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"Reversebobbin", 1);
            else
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"Reversebobbin", 0);
            if (this.ReverseFeeder.Checked == true)
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"Reversefeeder", 1);
            else
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"Reversefeeder", 0);
            if (this.keepalive.Checked == true)
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"Keepalive", 1);
            else
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"Keepalive", 0);
            // Indices 0 and 1 write both tab and defaultbobbintype with the same number. Indices 2
            // to 4 write only tab, leaving any earlier defaultbobbintype in place. With no
            // selection (SelectedIndex -1), neither value is written.
            if (this.ComboBox2.SelectedIndex == 0)
            {
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"tab", 0);
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"defaultbobbintype", 0);
            }

            if (this.ComboBox2.SelectedIndex == 1)
            {
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"tab", 1);
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"defaultbobbintype", 1);
            }

            if (this.ComboBox2.SelectedIndex == 2)
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"tab", 2);
            if (this.ComboBox2.SelectedIndex == 3)
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"tab", 3);

            if (this.ComboBox2.SelectedIndex == 4)
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"tab", 4);
            // Shown after all values are written, whichever options were changed.
            System.Windows.Forms.MessageBox.Show("Settings Saved. If you have just enabled limit switches. Then please close application and also remove USB lead to reset machine. Then restart.", "CNC Design Coil Winder Arm Controller Software");
        }

        /// <summary>
        /// Hands a fixed web address to Process.Start, which opens it with the shell's default
        /// handler; PictureBox8_Click does the same.
        /// </summary>
        private void LinkLabel2_LinkClicked(System.Object sender, System.Windows.Forms.LinkLabelLinkClickedEventArgs e)
        {
            Process.Start("http://www.machine-vendor.example");
        }

        private void PictureBox8_Click(System.Object sender, System.EventArgs e)
        {
            Process.Start("http://www.machine-vendor.example");
        }

        /// <summary>
        /// Empty handler: toggling this box does nothing at the moment it changes.
        /// </summary>
        private void ADzerowindingsonstart_CheckedChanged(System.Object sender, System.EventArgs e)
        {

        }

        private void ADzerofeederonstart_CheckedChanged(System.Object sender, System.EventArgs e)
        {

        }

        private void ADreturntozero_CheckedChanged(System.Object sender, System.EventArgs e)
        {

        }
        /// <summary>
        /// Reset1 only runs the shared reset; unlike Reset2, it leaves DOOREMERGENCY as it is.
        /// </summary>
        private void Reset1_Click(System.Object sender, System.EventArgs e)
        {
            resetafteres();
        }

        /// <summary>
        /// Re-enables GroupBox13, GroupBox4, ADGroupBox13 and ADGroupBox17 and hides Reset2, and
        /// only then calls stopbutton, so those controls are back in use before the stop routine
        /// runs.
        /// </summary>
        private void resetafteres()
        {
            GroupBox13.Enabled = true;
            GroupBox4.Enabled = true;
            ADGroupBox13.Enabled = true;
            ADGroupBox17.Enabled = true;
            Reset2.Visible = false;
            stopbutton();
        }

        private void Reset2_Click(System.Object sender, System.EventArgs e)
        {
            // DOOREMERGENCY is hidden and sent behind the other controls before the shared reset
            // runs.
            DOOREMERGENCY.Visible = false;
            DOOREMERGENCY.SendToBack();
            resetafteres();
        }

        /// <summary>
        /// Opens a colour dialog that starts from GroupBox3's current background. On OK, the chosen
        /// colour goes to a fixed list of group boxes, labels, picture boxes and a check box;
        /// Cancel leaves every control and the stored value unchanged.
        /// </summary>
        private void changB()
        {
            var MyDialog = new System.Windows.Forms.ColorDialog();

            // AllowFullOpen lets the custom-colour section be expanded, so any RGB value can be
            // picked.
            MyDialog.AllowFullOpen = true;
            // Allows the user to get help. (The default is false.)
            MyDialog.ShowHelp = true;
            MyDialog.Color = GroupBox3.BackColor;

            // Everything below, including the registry write, happens only when the dialog returns
            // OK.
            if (MyDialog.ShowDialog() == System.Windows.Forms.DialogResult.OK)
            {
                GroupBox3.BackColor = MyDialog.Color;

                GroupBox19.BackColor = MyDialog.Color;
                GroupBox13.BackColor = MyDialog.Color;
                LoadSaveBobbin.BackColor = MyDialog.Color;
                GroupBox4.BackColor = MyDialog.Color;
                GroupBox28.BackColor = MyDialog.Color;
                GroupBox31.BackColor = MyDialog.Color;
                GroupBox7.BackColor = MyDialog.Color;
                GroupBox6.BackColor = MyDialog.Color;
                GroupBox4.BackColor = MyDialog.Color;
                PictureBox5.BackColor = MyDialog.Color;
                ADGroupBox17.BackColor = MyDialog.Color;
                ADGroupBox13.BackColor = MyDialog.Color;
                GroupBox5.BackColor = MyDialog.Color;
                GroupBox9.BackColor = MyDialog.Color;
                GroupBox1.BackColor = MyDialog.Color;
                GroupBox10.BackColor = MyDialog.Color;
                GroupBox12.BackColor = MyDialog.Color;
                GroupBox15.BackColor = MyDialog.Color;
                GroupBox16.BackColor = MyDialog.Color;
                GroupBox17.BackColor = MyDialog.Color;
                GroupBox14.BackColor = MyDialog.Color;
                GroupBox18.BackColor = MyDialog.Color;
                GroupBox11.BackColor = MyDialog.Color;
                ADGroupBox24.BackColor = MyDialog.Color;
                ADGroupBox25.BackColor = MyDialog.Color;
                ADGroupBox26.BackColor = MyDialog.Color;
                ADGroupBox28.BackColor = MyDialog.Color;
                ADGroupBox27.BackColor = MyDialog.Color;
                ADGroupBox29.BackColor = MyDialog.Color;
                ADGroupBox30.BackColor = MyDialog.Color;
                ADGroupBox31.BackColor = MyDialog.Color;
                ADGroupBox13.BackColor = MyDialog.Color;
                PictureBox2.BackColor = MyDialog.Color;
                standcoms.BackColor = MyDialog.Color;
                Label44.BackColor = MyDialog.Color;
                Label46.BackColor = MyDialog.Color;
                replyback.BackColor = MyDialog.Color;
                Label123.BackColor = MyDialog.Color;
                Label63.BackColor = MyDialog.Color;
                CheckBox1.BackColor = MyDialog.Color;
                GroupBox20.BackColor = MyDialog.Color;
                GroupBox21.BackColor = MyDialog.Color;
                GroupBox23.BackColor = MyDialog.Color;
                GroupBox24.BackColor = MyDialog.Color;
                GroupBox25.BackColor = MyDialog.Color;



                // The colour is saved as the decimal string of its signed ARGB integer; opaque
                // white, for example, is 0xFFFFFFFF and is stored as "-1".
                temp = MyDialog.Color.ToArgb().ToString();
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"background", RuntimeHelpers.GetObjectValue(temp));

                // These three boxes are recoloured after the save. The stored value is the same
                // colour, so this order does not change what is saved.
                GroupBox26.BackColor = MyDialog.Color;
                GroupBox29.BackColor = MyDialog.Color;
                GroupBox30.BackColor = MyDialog.Color;






            }
        }

        /// <summary>
        /// Opens the background colour picker.
        /// </summary>
        private void Button30_Click(System.Object sender, System.EventArgs e)
        {
            changB();
        }

        /// <summary>
        /// Restores the default colours without showing any dialog; the ColorDialog only carries
        /// each colour value. It sets the background list to white, the foreground list to black,
        /// and the tab pages plus Settings to black, saving background, foreground and border in
        /// that order.
        /// </summary>
        private void Button3_Click_1(System.Object sender, System.EventArgs e)
        {
            var MyDialog = new System.Windows.Forms.ColorDialog();
            MyDialog.Color = System.Drawing.Color.White;

            // White gives ToArgb() = -1, so "background" is stored as "-1".
            temp = MyDialog.Color.ToArgb().ToString();

            GroupBox3.BackColor = MyDialog.Color;
            GroupBox19.BackColor = MyDialog.Color;
            GroupBox13.BackColor = MyDialog.Color;
            LoadSaveBobbin.BackColor = MyDialog.Color;
            GroupBox4.BackColor = MyDialog.Color;
            GroupBox28.BackColor = MyDialog.Color;
            GroupBox31.BackColor = MyDialog.Color;
            GroupBox7.BackColor = MyDialog.Color;
            GroupBox6.BackColor = MyDialog.Color;
            GroupBox4.BackColor = MyDialog.Color;
            PictureBox5.BackColor = MyDialog.Color;
            ADGroupBox17.BackColor = MyDialog.Color;
            ADGroupBox13.BackColor = MyDialog.Color;
            GroupBox5.BackColor = MyDialog.Color;
            GroupBox9.BackColor = MyDialog.Color;
            GroupBox1.BackColor = MyDialog.Color;
            GroupBox10.BackColor = MyDialog.Color;
            GroupBox12.BackColor = MyDialog.Color;
            GroupBox15.BackColor = MyDialog.Color;
            GroupBox16.BackColor = MyDialog.Color;
            GroupBox17.BackColor = MyDialog.Color;
            GroupBox14.BackColor = MyDialog.Color;
            GroupBox18.BackColor = MyDialog.Color;
            GroupBox11.BackColor = MyDialog.Color;
            ADGroupBox24.BackColor = MyDialog.Color;
            ADGroupBox25.BackColor = MyDialog.Color;
            ADGroupBox26.BackColor = MyDialog.Color;
            ADGroupBox28.BackColor = MyDialog.Color;
            ADGroupBox27.BackColor = MyDialog.Color;
            ADGroupBox29.BackColor = MyDialog.Color;
            ADGroupBox30.BackColor = MyDialog.Color;
            ADGroupBox31.BackColor = MyDialog.Color;
            ADGroupBox13.BackColor = MyDialog.Color;
            PictureBox2.BackColor = MyDialog.Color;
            standcoms.BackColor = MyDialog.Color;
            Label44.BackColor = MyDialog.Color;
            Label46.BackColor = MyDialog.Color;
            replyback.BackColor = MyDialog.Color;
            Label123.BackColor = MyDialog.Color;
            Label63.BackColor = MyDialog.Color;
            CheckBox1.BackColor = MyDialog.Color;
            GroupBox20.BackColor = MyDialog.Color;
            GroupBox21.BackColor = MyDialog.Color;
            GroupBox23.BackColor = MyDialog.Color;
            GroupBox24.BackColor = MyDialog.Color;
            GroupBox25.BackColor = MyDialog.Color;
            GroupBox26.BackColor = MyDialog.Color;
            GroupBox29.BackColor = MyDialog.Color;
            GroupBox30.BackColor = MyDialog.Color;
            GroupBox6.BackColor = MyDialog.Color;



            My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"background", RuntimeHelpers.GetObjectValue(temp));
            // Black is 0xFF000000, which ToArgb() returns as -16777216; that string is saved for
            // both foreground and border below.
            MyDialog.Color = System.Drawing.Color.Black;

            temp = MyDialog.Color.ToArgb().ToString();

            // This foreground list is not the same as the background list above: it adds Label118,
            // Label114, Label117, Label107, Label100 and Label106, and leaves out CheckBox1,
            // Label63, Label123 and GroupBox29.
            GroupBox3.ForeColor = MyDialog.Color;
            GroupBox19.ForeColor = MyDialog.Color;
            GroupBox13.ForeColor = MyDialog.Color;
            LoadSaveBobbin.ForeColor = MyDialog.Color;
            GroupBox4.ForeColor = MyDialog.Color;
            GroupBox28.ForeColor = MyDialog.Color;
            GroupBox31.ForeColor = MyDialog.Color;
            GroupBox7.ForeColor = MyDialog.Color;
            GroupBox6.ForeColor = MyDialog.Color;
            GroupBox4.ForeColor = MyDialog.Color;
            PictureBox5.ForeColor = MyDialog.Color;
            ADGroupBox17.ForeColor = MyDialog.Color;
            ADGroupBox13.ForeColor = MyDialog.Color;
            GroupBox5.ForeColor = MyDialog.Color;
            GroupBox9.ForeColor = MyDialog.Color;
            GroupBox1.ForeColor = MyDialog.Color;
            GroupBox10.ForeColor = MyDialog.Color;
            GroupBox12.ForeColor = MyDialog.Color;
            GroupBox15.ForeColor = MyDialog.Color;
            GroupBox16.ForeColor = MyDialog.Color;
            GroupBox17.ForeColor = MyDialog.Color;
            GroupBox14.ForeColor = MyDialog.Color;
            GroupBox18.ForeColor = MyDialog.Color;
            GroupBox11.ForeColor = MyDialog.Color;
            ADGroupBox24.ForeColor = MyDialog.Color;
            ADGroupBox25.ForeColor = MyDialog.Color;
            ADGroupBox26.ForeColor = MyDialog.Color;
            ADGroupBox28.ForeColor = MyDialog.Color;
            ADGroupBox27.ForeColor = MyDialog.Color;
            ADGroupBox29.ForeColor = MyDialog.Color;
            ADGroupBox30.ForeColor = MyDialog.Color;
            ADGroupBox31.ForeColor = MyDialog.Color;
            ADGroupBox13.ForeColor = MyDialog.Color;
            PictureBox2.ForeColor = MyDialog.Color;
            standcoms.ForeColor = MyDialog.Color;
            Label44.ForeColor = MyDialog.Color;
            Label46.ForeColor = MyDialog.Color;
            replyback.ForeColor = MyDialog.Color;
            GroupBox20.ForeColor = MyDialog.Color;
            GroupBox21.ForeColor = MyDialog.Color;
            GroupBox23.ForeColor = MyDialog.Color;
            GroupBox24.ForeColor = MyDialog.Color;
            GroupBox25.ForeColor = MyDialog.Color;
            GroupBox26.ForeColor = MyDialog.Color;
            GroupBox30.ForeColor = MyDialog.Color;
            Label118.ForeColor = MyDialog.Color;
            Label114.ForeColor = MyDialog.Color;
            Label117.ForeColor = MyDialog.Color;
            Label107.ForeColor = MyDialog.Color;
            Label100.ForeColor = MyDialog.Color;
            Label106.ForeColor = MyDialog.Color;


            temp = MyDialog.Color.ToArgb().ToString();
            My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"foreground", RuntimeHelpers.GetObjectValue(temp));
            MyDialog.Color = System.Drawing.Color.Black;

            temp = MyDialog.Color.ToArgb().ToString();

            // The tab pages and Settings take the border colour, the same set of controls that
            // changBo recolours.
            this.TabPage1.BackColor = MyDialog.Color;
            this.TabPage2.BackColor = MyDialog.Color;
            this.TabPage3.BackColor = MyDialog.Color;
            this.TabPage5.BackColor = MyDialog.Color;
            this.TabPage6.BackColor = MyDialog.Color;
            this.Settings.BackColor = MyDialog.Color;


            temp = MyDialog.Color.ToArgb().ToString();
            My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"border", RuntimeHelpers.GetObjectValue(temp));
        }

        /// <summary>
        /// Opens the foreground colour picker.
        /// </summary>
        private void Button29_Click(System.Object sender, System.EventArgs e)
        {
            changF();
        }

        /// <summary>
        /// Follows the same pattern as changB but for ForeColor, starting from GroupBox3's current
        /// text colour; nothing changes or is saved unless OK is chosen.
        /// </summary>
        private void changF()
        {
            var MyDialog = new System.Windows.Forms.ColorDialog();

            MyDialog.AllowFullOpen = true;
            // Allows the user to get help. (The default is false.)
            MyDialog.ShowHelp = true;
            // Sets the initial color select to the current text color.
            MyDialog.Color = GroupBox3.ForeColor;

            if (MyDialog.ShowDialog() == System.Windows.Forms.DialogResult.OK)
            {
                GroupBox3.ForeColor = MyDialog.Color;
                GroupBox19.ForeColor = MyDialog.Color;
                GroupBox13.ForeColor = MyDialog.Color;
                LoadSaveBobbin.ForeColor = MyDialog.Color;
                GroupBox4.ForeColor = MyDialog.Color;
                GroupBox28.ForeColor = MyDialog.Color;
                GroupBox31.ForeColor = MyDialog.Color;
                GroupBox7.ForeColor = MyDialog.Color;
                GroupBox6.ForeColor = MyDialog.Color;
                GroupBox4.ForeColor = MyDialog.Color;
                PictureBox5.ForeColor = MyDialog.Color;
                ADGroupBox17.ForeColor = MyDialog.Color;
                ADGroupBox13.ForeColor = MyDialog.Color;
                GroupBox5.ForeColor = MyDialog.Color;
                GroupBox9.ForeColor = MyDialog.Color;
                GroupBox1.ForeColor = MyDialog.Color;
                GroupBox10.ForeColor = MyDialog.Color;
                GroupBox12.ForeColor = MyDialog.Color;
                GroupBox15.ForeColor = MyDialog.Color;
                GroupBox16.ForeColor = MyDialog.Color;
                GroupBox17.ForeColor = MyDialog.Color;
                GroupBox14.ForeColor = MyDialog.Color;
                GroupBox18.ForeColor = MyDialog.Color;
                GroupBox11.ForeColor = MyDialog.Color;
                ADGroupBox24.ForeColor = MyDialog.Color;
                ADGroupBox25.ForeColor = MyDialog.Color;
                ADGroupBox26.ForeColor = MyDialog.Color;
                ADGroupBox28.ForeColor = MyDialog.Color;
                ADGroupBox27.ForeColor = MyDialog.Color;
                ADGroupBox29.ForeColor = MyDialog.Color;
                ADGroupBox30.ForeColor = MyDialog.Color;
                ADGroupBox31.ForeColor = MyDialog.Color;
                ADGroupBox13.ForeColor = MyDialog.Color;
                PictureBox2.ForeColor = MyDialog.Color;
                standcoms.ForeColor = MyDialog.Color;
                Label123.ForeColor = MyDialog.Color;
                Label44.ForeColor = MyDialog.Color;
                Label46.ForeColor = MyDialog.Color;
                replyback.ForeColor = MyDialog.Color;
                GroupBox20.ForeColor = MyDialog.Color;
                GroupBox21.ForeColor = MyDialog.Color;
                GroupBox23.ForeColor = MyDialog.Color;
                GroupBox24.ForeColor = MyDialog.Color;
                GroupBox25.ForeColor = MyDialog.Color;
                GroupBox26.ForeColor = MyDialog.Color;
                GroupBox29.ForeColor = MyDialog.Color;
                Label118.ForeColor = MyDialog.Color;
                Label114.ForeColor = MyDialog.Color;
                Label117.ForeColor = MyDialog.Color;
                Label107.ForeColor = MyDialog.Color;
                Label100.ForeColor = MyDialog.Color;
                Label106.ForeColor = MyDialog.Color;

                // Saved under "foreground" as a signed ARGB string, the same form the defaults
                // button writes.
                temp = MyDialog.Color.ToArgb().ToString();
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"foreground", RuntimeHelpers.GetObjectValue(temp));
            }

        }

        /// <summary>
        /// Picks the colour for TabPage1, TabPage2, TabPage3, TabPage5, TabPage6 and Settings,
        /// starting from TabPage1's current background, and saves it under "border" only on OK.
        /// </summary>
        private void changBo()
        {
            var MyDialog = new System.Windows.Forms.ColorDialog();

            MyDialog.AllowFullOpen = true;
            // Allows the user to get help. (The default is false.)
            MyDialog.ShowHelp = true;
            MyDialog.Color = TabPage1.BackColor;

            if (MyDialog.ShowDialog() == System.Windows.Forms.DialogResult.OK)
            {
                TabPage1.BackColor = MyDialog.Color;
                TabPage2.BackColor = MyDialog.Color;
                TabPage3.BackColor = MyDialog.Color;
                TabPage5.BackColor = MyDialog.Color;
                TabPage6.BackColor = MyDialog.Color;
                Settings.BackColor = MyDialog.Color;

                temp = MyDialog.Color.ToArgb().ToString();
                My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"border", RuntimeHelpers.GetObjectValue(temp));
            }

        }

        private void Button31_Click(System.Object sender, System.EventArgs e)
        {
            changBo();
        }

        /// <summary>
        /// Runs on every edit of Jogs and writes "jogspeedn" at once, apart from the "JOGS" value
        /// that Button27 saves. Val of an empty or non-numeric box is 0, so clearing the box stores
        /// 0.
        /// </summary>
        private void Jogs_TextChanged(System.Object sender, System.EventArgs e)
        {
            My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm", @"jogspeedn", Conversions.ToDouble(Conversion.Val(Jogs.Text)));
        }
        #endregion

        /// <summary>
        /// Calls switchthem and then calcbobbinwire, and only afterwards fills an empty
        /// AxisThreeOFFSET with "10"; both calls therefore run before that default is applied on
        /// this click.
        /// </summary>
        private void Button32_Click(object sender, EventArgs e)
        {
            switchthem();
            calcbobbinwire();
            // Only an exactly empty string counts here; a box holding spaces is left as it is.
            if (string.Compare(AxisThreeOFFSET.Text, "", false) == 0)
            {
                AxisThreeOFFSET.Text = "10";
            }
        }
    }

}
