/*
 * Handles one form's events: it locks the tab control while a job runs, opens the PDF help form
 * from several buttons, saves settings and overlay positions to the current user's registry, and
 * runs a reverse bobbin jog. These handlers share state through form fields such as itisrunning,
 * whattab, okayish, stopit, pickup and the bitNvalue strings. The jog sets whattab and
 * itisrunning, so TabControl2_SelectedIndexChanged keeps the user on the jog's tab until the jog
 * ends. Numeric text is read with Conversion.Val, so text that is not a number becomes 0 and does
 * not throw. The jog fills in fields, calls calcit and then sendit, and keeps pumping the message
 * loop until okayish or stopit changes.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace RENLEVIK
{
    
    
    public partial class frmUSB : System.Windows.Forms.Form
    {
        /// <summary>
        /// When a job is running, this undoes the user's tab change by moving the selection back to
        /// the tab that whattab points to.
        /// </summary>
        private void TabControl2_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            // itisrunning and allowtabbing are compared as late-bound objects, so the lock only
            // applies while itisrunning equals 1 and the allowtabbing box is unchecked. Checking
            // that box lets the user move between tabs during a run.
            if (Conversions.ToBoolean(Operators.AndObject(Operators.CompareObjectEqual(itisrunning, 1, false), !(allowtabbing.Checked))))
            {
                // whattab values 1 and 7 both map to TabPage1, 2 maps to TabPage2 and 3 maps to
                // TabPage5. Any other value, such as 0, leaves the user's chosen tab in place. The
                // bobbin jog below sets whattab to 7 while it runs.
                if (Operators.ConditionalCompareObjectEqual(whattab, 1, false))
                {
                    TabControl2.SelectedTab = TabPage1;
                }
                if (Operators.ConditionalCompareObjectEqual(whattab, 7, false))
                {
                    TabControl2.SelectedTab = TabPage1;
                }
                if (Operators.ConditionalCompareObjectEqual(whattab, 2, false))
                {
                    TabControl2.SelectedTab = TabPage2;
                }
                if (Operators.ConditionalCompareObjectEqual(whattab, 3, false))
                {
                    TabControl2.SelectedTab = TabPage5;
                }
            }
        }
        
        /// <summary>
        /// Each of these seven help buttons does the same thing and calls showhelpfile.
        /// </summary>
        private void Button55_Click(object sender, System.EventArgs e)
        {
            showhelpfile();

        }
        
        private void Button61_Click(object sender, System.EventArgs e)
        {
            showhelpfile();

        }
        
        private void Button60_Click(object sender, System.EventArgs e)
        {
            showhelpfile();

        }
        
        private void Button59_Click(object sender, System.EventArgs e)
        {
            showhelpfile();

        }
        
        private void Button58_Click(object sender, System.EventArgs e)
        {
            showhelpfile();

        }
        
        private void Button57_Click(object sender, System.EventArgs e)
        {
            showhelpfile();

        }
        
        private void Button56_Click(object sender, System.EventArgs e)
        {
            showhelpfile();

        }
        
        /// <summary>
        /// Opens the help form only if a PDF reader appears to be installed. It checks for that
        /// reader's registry subkey under the current user, and if the key is missing it asks the
        /// user instead.
        /// </summary>
        private void showhelpfile()
        {
            bool a;
            a = false;
            // OpenSubKey returns null when the key does not exist, so a stays false. The using
            // block disposes the key handle as soon as the check is done.
            using (var readerKey = My.MyProject.Computer.Registry.CurrentUser.OpenSubKey("Software\\adobe\\Acrobat Reader"))
                a = readerKey != null;
            if (a)
            {
                // The form is shown first. Its WindowState is then set to Normal so a minimised
                // help window comes back, and BringToFront puts it above this form.
                My.MyProject.Forms.HelpPDF.Show();
                My.MyProject.Forms.HelpPDF.WindowState = System.Windows.Forms.FormWindowState.Normal;
                My.MyProject.Forms.HelpPDF.BringToFront();
            }
            else
            {
                System.Windows.Forms.DialogResult b;
                // The default button is Button2, which is No, so pressing Enter skips the help.
                // Only a Yes answer opens the form. No and Cancel both do nothing.
                b = System.Windows.Forms.MessageBox.Show("Is Adobe Reader Installed?", "Please check before answering", System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2);
                if ((b == System.Windows.Forms.DialogResult.Yes))
                {
                    My.MyProject.Forms.HelpPDF.Show();
                    My.MyProject.Forms.HelpPDF.WindowState = System.Windows.Forms.FormWindowState.Normal;
                    My.MyProject.Forms.HelpPDF.BringToFront();
                }
            }
        }
        
        private void MaxManualRPM_TextChanged(object sender, System.EventArgs e)
        {
            // Writes the value on every keystroke, not only when editing ends. Partial or
            // non-numeric text is stored as whatever Conversion.Val makes of it: "12a" is stored
            // as 12 and "abc" as 0.
            My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups", "MaxManualRPM", Conversion.Val(MaxManualRPM.Text));

        }
        
        /// <summary>
        /// Calls resetafteres and then puts the manual-run controls back in their idle state.
        /// Button39 is enabled and shown green, and Button38 is disabled and greyed out.
        /// </summary>
        private void Reset3_Click(object sender, System.EventArgs e)
        {
            resetafteres();
            Button39.Enabled = true;
            Button38.Enabled = false;
            GroupBox30.Enabled = true;
            ComboBox4.Enabled = true;
            ManualTargetWinds.Enabled = true;
            Button39.BackColor = System.Drawing.Color.LawnGreen;
            Button38.BackColor = System.Drawing.Color.DarkGray;
        }
        
        private void TextBox7_TextChanged(object sender, System.EventArgs e)
        {
        }
        
        /// <summary>
        /// Moves overlay controls to the X/Y values typed in the text boxes and saves those values.
        /// Which controls and which registry names are used depends on pickup: 1 covers three
        /// controls, 2 covers five, and any other value changes nothing.
        /// </summary>
        private void Button63_Click(object sender, System.EventArgs e)
        {
            if (Operators.ConditionalCompareObjectEqual(pickup, 1, false))
            {
                // Each coordinate goes through Conversion.Val, then Math.Round, then
                // Convert.ToInt32. Math.Round rounds halves to the even number, so "227.5" becomes
                // 228 but "226.5" becomes 226. Empty or non-numeric text becomes 0, which moves
                // the control to the left or top edge.
                GBBobbinHeight.Location = new System.Drawing.Point(System.Convert.ToInt32(System.Math.Round(Conversion.Val(BobbinWidthIBBobbinsX.Text))), System.Convert.ToInt32(System.Math.Round(Conversion.Val(BobbinWidthIBBobbinsY.Text))));
                // The registry gets the unrounded double from Conversion.Val, not the integer
                // actually used for Location. So "227.6" is stored as 227.6 while the control sits
                // at 228.
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "BobbinWidthIBBobbinsX", Conversion.Val(BobbinWidthIBBobbinsX.Text));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "BobbinWidthIBBobbinsY", Conversion.Val(BobbinWidthIBBobbinsY.Text));
                Bwire.Location = new System.Drawing.Point(System.Convert.ToInt32(System.Math.Round(Conversion.Val(WireSizeIBX.Text))), System.Convert.ToInt32(System.Math.Round(Conversion.Val(WireSizeIBY.Text))));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "WireSizeIBX", Conversion.Val(WireSizeIBX.Text));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "WireSizeIBY", Conversion.Val(WireSizeIBY.Text));
                GBTotalWinds.Location = new System.Drawing.Point(System.Convert.ToInt32(System.Math.Round(Conversion.Val(TotalWindingsIBX.Text))), System.Convert.ToInt32(System.Math.Round(Conversion.Val(TotalWindingsIBY.Text))));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "TotalWindingsIBX", Conversion.Val(TotalWindingsIBX.Text));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "TotalWindingsIBY", Conversion.Val(TotalWindingsIBY.Text));
            }
            if (Operators.ConditionalCompareObjectEqual(pickup, 2, false))
            {
                // pickup 2 has its own text boxes and registry names, so each pickup type keeps a
                // separate saved layout.
                GBBobbinHeight.Location = new System.Drawing.Point(System.Convert.ToInt32(System.Math.Round(Conversion.Val(PickupWidthIBBobbinsX.Text))), System.Convert.ToInt32(System.Math.Round(Conversion.Val(PickupWidthIBBobbinsY.Text))));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickupWidthIBBobbinsX", Conversion.Val(PickupWidthIBBobbinsX.Text));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickupWidthIBBobbinsY", Conversion.Val(PickupWidthIBBobbinsY.Text));
                Bwire.Location = new System.Drawing.Point(System.Convert.ToInt32(System.Math.Round(Conversion.Val(PickupWireSizeIBX.Text))), System.Convert.ToInt32(System.Math.Round(Conversion.Val(PickupWireSizeIBY.Text))));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickupWireSizeIBX", Conversion.Val(PickupWireSizeIBX.Text));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickupWireSizeIBY", Conversion.Val(PickupWireSizeIBY.Text));
                GBTotalWinds.Location = new System.Drawing.Point(System.Convert.ToInt32(System.Math.Round(Conversion.Val(PickupTotalWindingsIBX.Text))), System.Convert.ToInt32(System.Math.Round(Conversion.Val(PickupTotalWindingsIBY.Text))));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickupTotalWindingsIBX", Conversion.Val(PickupTotalWindingsIBX.Text));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickupTotalWindingsIBY", Conversion.Val(PickupTotalWindingsIBY.Text));
                Pickupwidth1.Location = new System.Drawing.Point(System.Convert.ToInt32(System.Math.Round(Conversion.Val(pickupwidrthINX.Text))), System.Convert.ToInt32(System.Math.Round(Conversion.Val(pickupwidrthINY.Text))));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "pickupwidrthINX", Conversion.Val(pickupwidrthINX.Text));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "pickupwidrthINY", Conversion.Val(pickupwidrthINY.Text));
                Blength.Location = new System.Drawing.Point(System.Convert.ToInt32(System.Math.Round(Conversion.Val(PickuplenINX.Text))), System.Convert.ToInt32(System.Math.Round(Conversion.Val(PickuplenINY.Text))));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickuplenINX", Conversion.Val(PickuplenINX.Text));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickuplenINY", Conversion.Val(PickuplenINY.Text));
            }

        }
        
        /// <summary>
        /// Puts the overlay controls for the current pickup type back at fixed default positions.
        /// It moves each control, writes the same numbers into its X/Y text boxes, and then saves
        /// them.
        /// </summary>
        private void Button64_Click(object sender, System.EventArgs e)
        {
            if (Operators.ConditionalCompareObjectEqual(pickup, 1, false))
            {
                GBBobbinHeight.Location = new System.Drawing.Point(227, 20);
                BobbinWidthIBBobbinsX.Text = "227";
                BobbinWidthIBBobbinsY.Text = "20";
                Bwire.Location = new System.Drawing.Point(207, 187);
                WireSizeIBX.Text = "207";
                WireSizeIBY.Text = "187";
                GBTotalWinds.Location = new System.Drawing.Point(402, 124);
                TotalWindingsIBX.Text = "402";
                TotalWindingsIBY.Text = "124";
                // The registry writes read back the text boxes that were just filled in. The
                // stored values therefore match the literals above, for example 227 and 20 for the
                // bobbin-height box.
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "BobbinWidthIBBobbinsX", Conversion.Val(BobbinWidthIBBobbinsX.Text));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "BobbinWidthIBBobbinsY", Conversion.Val(BobbinWidthIBBobbinsY.Text));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "WireSizeIBX", Conversion.Val(WireSizeIBX.Text));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "WireSizeIBY", Conversion.Val(WireSizeIBY.Text));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "TotalWindingsIBX", Conversion.Val(TotalWindingsIBX.Text));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "TotalWindingsIBY", Conversion.Val(TotalWindingsIBY.Text));
            }
            // pickup 2 resets five controls, including Pickupwidth1 and Blength, which pickup 1
            // does not touch.
            if (Operators.ConditionalCompareObjectEqual(pickup, 2, false))
            {
                GBBobbinHeight.Location = new System.Drawing.Point(348, 62);
                PickupWidthIBBobbinsX.Text = "348";
                PickupWidthIBBobbinsY.Text = "62";
                Bwire.Location = new System.Drawing.Point(348, 181);
                PickupWireSizeIBX.Text = "348";
                PickupWireSizeIBY.Text = "181";
                GBTotalWinds.Location = new System.Drawing.Point(348, 117);
                PickupTotalWindingsIBX.Text = "348";
                PickupTotalWindingsIBY.Text = "117";
                Pickupwidth1.Location = new System.Drawing.Point(265, 83);
                pickupwidrthINX.Text = "265";
                pickupwidrthINY.Text = "83";
                Blength.Location = new System.Drawing.Point(145, 88);
                PickuplenINX.Text = "145";
                PickuplenINY.Text = "88";
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickupWidthIBBobbinsX", Conversion.Val(PickupWidthIBBobbinsX.Text));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickupWidthIBBobbinsY", Conversion.Val(PickupWidthIBBobbinsY.Text));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickupWireSizeIBX", Conversion.Val(PickupWireSizeIBX.Text));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickupWireSizeIBY", Conversion.Val(PickupWireSizeIBY.Text));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickupTotalWindingsIBX", Conversion.Val(PickupTotalWindingsIBX.Text));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickupTotalWindingsIBY", Conversion.Val(PickupTotalWindingsIBY.Text));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "pickupwidrthINX", Conversion.Val(pickupwidrthINX.Text));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "pickupwidrthINY", Conversion.Val(pickupwidrthINY.Text));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickuplenINX", Conversion.Val(PickuplenINX.Text));
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickuplenINY", Conversion.Val(PickuplenINY.Text));
            }
        }
        
        /// <summary>
        /// Jogs the bobbin axis by the number of revolutions in ADbobbinjogrev. It disables the
        /// other controls, sends the move with calcit and sendit, waits for okayish or stopit, and
        /// then re-enables the controls at the end.
        /// </summary>
        private void ADBobbinjogR_Click(object sender, System.EventArgs e)
        {
            // a holds bit1value as it was before the bits are rebuilt, so a paused job can get its
            // previous direction bit back.
            object a;
            jogit = 1;
            replytype = 1;
            okayish = 0;
            stopit = 0;
            fullrev = 0;
            homeoption = 0;
            // Saves the current increments value so it can be restored after the jog, which
            // temporarily sets increments to "20".
            tempstep = Conversion.Val(increments.Text);
            okayish = 0;
            // whattab 7 together with itisrunning 1 makes TabControl2_SelectedIndexChanged hold
            // the selection on TabPage1 during the jog.
            whattab = 7;
            a = bit1value;
            // The exact text "Un-Plugged" in TextBox40 means the device is not connected. The
            // comparison is case-sensitive, so no jog is attempted and control goes straight to
            // the re-enable block at the end.
            if ((Operators.CompareString(TextBox40.Text, "Un-Plugged", false) == 0))
            {
                System.Windows.Forms.MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software");
            }
            else
            {
                // checkhood updates hoodon. DoEvents then lets pending UI work run before hoodon
                // is read. Any hoodon value other than "1" lets the jog go ahead.
                checkhood();
                System.Windows.Forms.Application.DoEvents();
                if (Operators.ConditionalCompareObjectNotEqual(hoodon, "1", false))
                {
                    jogit = 1;
                    replytype = 1;
                    okayish = 0;
                    stopit = 0;
                    fullrev = 0;
                    // Reads the three characters starting at position 49 of Label77.Text, which
                    // Strings.Mid counts from 1, as a number. If that number is below
                    // firmwarecheck, the jog is refused. Text shorter than 49 characters gives an
                    // empty string, Val returns 0, and the jog is refused whenever firmwarecheck
                    // is above 0.
                    if (Operators.ConditionalCompareObjectLess(Conversion.Val(Strings.Mid(Label77.Text, 49, 3)), firmwarecheck, false))
                    {
                        // This late-bound call just shows a message box whose text has the
                        // required firmwarecheck value added to the end.
                        Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateCall(null, typeof(System.Windows.Forms.MessageBox), "Show", new object[] {
                                    Operators.ConcatenateObject("Sorry you need to uprade your firmware to use this software. You should be running Ver  ", firmwarecheck),
                                    "CNC Design Coil Winder Arm Controller Software"}, null, null, null, true);
                    }
                    else
                    {
                        ADAxisThreeTRAVEL.Enabled = false;
                        ADButton25.Enabled = false;
                        ADButton24.Enabled = false;
                        Button74.Enabled = false;
                        Button73.Enabled = false;
                        ADHomeAxisthree.Enabled = false;
                        ADBobbinjogR.Enabled = false;
                        ADBobbinjogF.Enabled = false;
                        ADDisengageMotors.Enabled = false;
                        ADhomeit.Enabled = false;
                        ADButton18.Enabled = false;
                        Button8.Enabled = false;
                        ADhomeit.Enabled = false;
                        ADButton12.Enabled = true;
                        ADTextBox39.Enabled = false;
                        ADbobbinjogrev.Enabled = false;
                        GroupBox5.Enabled = false;
                        GroupBox9.Enabled = false;
                        GroupBox1.Enabled = false;
                        // itisrunning 1 switches on the tab lock. The ADButton12 control, enabled
                        // just above, stays usable while everything else is disabled.
                        itisrunning = 1;
                        countup = 0;
                        replytype = 1;
                        // The two boxes work in opposite senses. bit0value becomes "0" when
                        // ReverseFeeder is checked, but bit1value becomes "1" when Reversebobbin
                        // is checked.
                        if (ReverseFeeder.Checked)
                        {
                            bit0value = Conversions.ToString(0);
                        }
                        else
                        {
                            bit0value = Conversions.ToString(1);
                        }
                        if (Reversebobbin.Checked)
                        {
                            bit1value = Conversions.ToString(1);
                        }
                        else
                        {
                            bit1value = Conversions.ToString(0);
                        }
                        bit2value = Conversions.ToString(0);
                        // If the job is paused, bit3value is set and Button19 is disabled until
                        // the jog finishes.
                        if (Operators.ConditionalCompareObjectEqual(pauseit, 1, false))
                        {
                            Button19.Enabled = false;
                            bit3value = Conversions.ToString(1);
                        }
                        else
                        {
                            bit3value = Conversions.ToString(0);
                        }
                        bit4value = Conversions.ToString(0);
                        bit5value = Conversions.ToString(0);
                        bit6value = Conversions.ToString(0);
                        bit7value = Conversions.ToString(0);
                        // This basespeed value is replaced at the later basespeed line. Only
                        // BobJogSpeed times speedmultiplier is in place when calcit and sendit are
                        // called.
                        basespeed.Text = Conversions.ToString(Conversion.Val(SpeedGB.Text) * Conversion.Val(speedmultiplier.Text));
                        // ypulses is revolutions times steps per revolution, for example 2.5 × 200
                        // = 500. Setting xpulses to 0 keeps the feeder axis still, so only the
                        // bobbin turns.
                        ypulses.Text = Conversions.ToString(Conversion.Val(ADbobbinjogrev.Text) * Conversion.Val(stepsrev.Text));
                        windings = Conversion.Val(ADbobbinjogrev.Text);
                        tempwirecalc = Conversion.Val(TextBox39.Text);
                        xpulses.Text = Conversions.ToString(0);
                        tempstep = Conversion.Val(increments.Text);
                        // increments is forced to "20" for this move. The value saved in tempstep
                        // is put back both on a normal finish and in the closing block that always
                        // runs.
                        increments.Text = "20";
                        basespeed.Text = Conversions.ToString(Conversion.Val(BobJogSpeed.Text) * Conversion.Val(speedmultiplier.Text));
                        calcit();
                        sendit();
                        // basespeed is set to 10 only after sendit, so this value does not affect
                        // the move that was just sent.
                        basespeed.Text = Conversions.ToString(10);
                        bool finished;
                        finished = false;
                        // Spins the message loop until the move reports back. okayish and stopit
                        // were both set to 0 above, so only code that runs while DoEvents is
                        // processing can end the loop. okayish equal to 1 means finished. stopit
                        // equal to 1 leaves the loop with finished still false.
                        do
                        {
                            if ((Operators.ConditionalCompareObjectEqual(okayish, 1, false) == true))
                            {
                                finished = true;
                                break;
                            }
                            System.Windows.Forms.Application.DoEvents();
                        }
                        while (!(Operators.ConditionalCompareObjectEqual(stopit, 1, false) == true));
                        if (finished)
                        {
                            // While a job is paused, the jog hands control back to it: the
                            // direction bit saved in a is restored, and itisrunning stays 1 so the
                            // tab lock stays on.
                            if (Operators.ConditionalCompareObjectEqual(pauseit, 1, false))
                            {
                                Button19.Enabled = true;
                                bit1value = Conversions.ToString(a);
                                Button12.Enabled = true;
                                itisrunning = 1;
                            }
                            else
                            {
                                // When CheckBox4 is checked, the jogged revolutions are taken off
                                // the script's winding count. For example, 120 − 2.5 gives
                                // "00117.500" with the "00000.000" format.
                                if (CheckBox4.Checked)
                                {
                                    ADwindingsscript.Text = Strings.Format(Conversion.Val(ADwindingsscript.Text) - Conversion.Val(ADbobbinjogrev.Text), "00000.000");
                                }
                                itisrunning = 0;
                            }
                            increments.Text = Conversions.ToString(tempstep);
                            Button25.Enabled = true;
                            Button24.Enabled = true;
                            reversebobbinjog.Enabled = true;
                            forwardbobbinjog.Enabled = true;
                        }
                    }
                }
            }

            // This closing block runs on every path, including unplugged, hood on, firmware
            // refused and stopped. It sets whattab back to 2, clears jogit, restores increments
            // and re-enables the controls.
            whattab = 2;
            jogit = 0;
            Button12.Enabled = false;
            increments.Text = Conversions.ToString(tempstep);
            ADButton25.Enabled = true;
            ADButton24.Enabled = true;
            reversebobbinjog.Enabled = true;
            forwardbobbinjog.Enabled = true;
            Button21.Enabled = true;
            ADreturntozero.Enabled = true;
            Button8.Enabled = true;
            Button14.Enabled = true;
            Button20.Enabled = true;
            ADmsover.Enabled = true;
            GroupBox5.Enabled = true;
            GroupBox9.Enabled = true;
            GroupBox1.Enabled = true;
            ADButton7.Enabled = true;
            Button7.Enabled = true;
            // The homing button is only re-enabled when a limit switch is marked as installed.
            if (limitinstalled.Checked)
            {
                ADhomeit.Enabled = true;
            }
            ADGroupBox27.Enabled = true;
            ADGroupBox30.Enabled = true;
            ADGroupBox29.Enabled = true;
            ADGroupBox31.Enabled = true;
            ADGroupBox28.Enabled = true;
            ADGroupBox26.Enabled = true;
            ADGroupBox25.Enabled = true;
            ADGroupBox24.Enabled = true;
            GroupBox11.Enabled = true;
            GroupBox18.Enabled = true;
            GroupBox14.Enabled = true;
            GroupBox17.Enabled = true;
            GroupBox16.Enabled = true;
            GroupBox15.Enabled = true;
            GroupBox12.Enabled = true;
            GroupBox10.Enabled = true;
            ADButton12.Enabled = false;
            if (limitinstalled.Checked)
            {
                ADhomeit.Enabled = true;
            }
            ADButton18.Enabled = true;
            ADBobbinjogR.Enabled = true;
            ADBobbinjogF.Enabled = true;
            morecommands.Enabled = true;
            ADDisengageMotors.Enabled = true;
            // fullrev is left at 1 after any jog. At the start of the method it was set to 0.
            fullrev = 1;
            // The third-axis controls come back only when AxisTHREE is checked. Otherwise they
            // stay disabled after the jog.
            if (AxisTHREE.Checked)
            {
                Button74.Enabled = true;
                Button73.Enabled = true;
                ADHomeAxisthree.Enabled = true;
                ADAxisThreeTRAVEL.Enabled = true;
            }
            ADTextBox39.Enabled = true;
            ADbobbinjogrev.Enabled = true;
            GroupBox5.Enabled = true;
            GroupBox9.Enabled = true;
            GroupBox1.Enabled = true;
            Button8.Enabled = true;
        }
    }
}
