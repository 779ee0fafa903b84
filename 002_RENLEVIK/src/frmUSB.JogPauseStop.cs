/*
 * Handles the jog, pause/resume and stop buttons of the winder form, plus a test button that
 * flashes the board LEDs. The board is driven by setting the shared string fields bit0value to
 * bit7value, folding them through calcit into databits, and writing a USB HID report whose byte 1
 * carries that value. Some handlers pass the report to sendit; others fill BufferOut themselves
 * and call HIDDLLInterface.hidWriteEx. Jogging and pausing then spin on Application.DoEvents until
 * okayish or stopit becomes 1, so only code that runs while events are pumped can end them;
 * stopbutton is the one here that sets stopit. The pauseit, itisrunning and whattab fields carry
 * run state between handlers and choose which tab's buttons change.
 */
using System;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace RENLEVIK
{
    public partial class frmUSB : Form
    {
        /// <summary>
        /// Jogs the feeder by the distance in TextBox39, both from idle and during a pause. The jog
        /// starts only if the USB status box is not "Un-Plugged" and hoodon is not "1". While
        /// paused, checkhood is skipped, so hoodon keeps its earlier value. Settings the jog
        /// overwrites are saved first and put back at the end, and that end block also runs when
        /// the jog was refused.
        /// </summary>
        private void Button24_Click(System.Object sender, EventArgs e)
        {
            // These stay null unless the hood check passed, so the restore steps at the end use
            // null to tell whether anything was saved; Conversion.Val returns a boxed double, so
            // savedSpeed and savedPulselay are non-null once taken.
            object savedPulselay = null, savedBit0 = null, savedSpeed = null;
            // Set only after the firmware check passes and the command is sent, so the position
            // update at the end applies only when a jog actually ran.
            bool jogRan = false;
            if (Operators.CompareString(TextBox40.Text, "Un-Plugged", false) == 0)
            {
                MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software");
            }
            else
            {
                if (Operators.ConditionalCompareObjectEqual(pauseit, 1, false))
                {
                }
                else
                {
                    checkhood();
                }
                Application.DoEvents();
                if (!Operators.ConditionalCompareObjectEqual(hoodon, "1", false))
                {
                    // Speed, pulse setting, step size and bit0value are captured before the jog
                    // changes them; increments and basespeed are overwritten with 10 further down.
                    savedSpeed = Conversion.Val(calculatedspeed.Text);
                    jogit = 1;
                    replytype = 1;
                    homeoption = 0;
                    stopit = 0;
                    savedPulselay = Conversion.Val(Pulselay.Text);
                    tempstep = Conversion.Val(increments.Text);
                    okayish = 0;
                    whattab = 1;
                    savedBit0 = bit0value;
                    jogit = 1;
                    replytype = 1;
                    okayish = 0;
                    stopit = 0;
                    fullrev = 0;
                    // Characters 49 to 51 of Label77 are read as the firmware version. Val takes
                    // only the leading numeric part. If the label is shorter than 49 characters,
                    // Mid returns an empty string and Val gives 0, so the check then fails unless
                    // firmwarecheck is 0 or less.
                    if (Operators.ConditionalCompareObjectGreaterEqual(Conversion.Val(Strings.Mid(Label77.Text, 49, 3)), firmwarecheck, false))
                    {
                        // Everything that could start another motion or change settings is
                        // disabled for the jog, except Button12, which stays enabled because its
                        // handler stops the run.
                        homeit.Enabled = false;
                        OffsetMM.Enabled = false;
                        Button12.Enabled = true;
                        Button21.Enabled = false;
                        CheckMoveWireGuide.Enabled = false;
                        AxisThreeOFFSET.Enabled = false;
                        Button25.Enabled = false;

                        Button24.Enabled = false;
                        reversebobbinjog.Enabled = false;
                        forwardbobbinjog.Enabled = false;
                        HomeAxisthree.Enabled = false;

                        Button22.Enabled = false;
                        Button23.Enabled = false;
                        AxisThreeTRAVEL.Enabled = false;

                        CheckBox3.Enabled = false;
                        TextBox39.Enabled = false;
                        bobbinjogrev.Enabled = false;
                        DisengageMotors.Enabled = false;


                        itisrunning = 1;
                        jogRan = true;
                        readone = 0;
                        countup = 0;
                        replytype = 1;
                        // Here bit0 is the opposite of the ReverseFeeder box, whereas stopbutton
                        // and turnbufferoff copy the box directly; with ReverseFeeder unchecked
                        // the jog sends bit0 = 1.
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
                        // While a run is paused, bit3 stays 1 in the jog command as in the pause
                        // packet, and Button19 is held off so pause cannot be toggled during the
                        // jog.
                        if (Operators.ConditionalCompareObjectEqual(pauseit, 1, false))
                        {
                            Button19.Enabled = false;
                            // Added 1.5.8.1 to implement resume at point.
                            bit3value = Conversions.ToString(1);
                            basespeed.Text = Conversions.ToString(Conversion.Val(Jogs.Text));
                        }
                        else
                        {
                            bit3value = Conversions.ToString(0);
                            basespeed.Text = Conversions.ToString(Conversion.Val(Jogs.Text));
                        }
                        // With neither direction box checked and no pause, the bits from bit7 down
                        // to bit0 read 0,1,1,0,0,0,0,1.
                        bit4value = Conversions.ToString(0);
                        bit5value = Conversions.ToString(1);
                        bit6value = Conversions.ToString(1);
                        bit7value = Conversions.ToString(0);
                        ypulses.Text = "0";
                        windings = 0;
                        // The pulse count is the jog distance divided by stepmm, zero-padded to
                        // five digits; for example TextBox39 = 12.5 and stepmm = 0.5 give 25,
                        // shown as "00025".
                        tempwirecalc = Conversion.Val(TextBox39.Text);
                        xpulses.Text = Strings.Format(Operators.DivideObject(tempwirecalc, Conversion.Val(stepmm.Text)), "00000");
                        tempstep = Conversion.Val(increments.Text);
                        // increments is forced to 10 for the command calcit builds; the value
                        // saved in tempstep is written back at the end.
                        increments.Text = Conversions.ToString(10);
                        // Create Data Bits for sending to the board
                        calcit();
                        // Calculated Bits now Sent to the board;
                        sendit();
                        // The Jogs speed sits in basespeed only while calcit and sendit run;
                        // afterwards basespeed is left at 10.
                        basespeed.Text = Conversions.ToString(10);
                        // Blocks until okayish becomes 1 or stopit becomes 1, pumping events so a
                        // Stop click can set stopit. The body runs at least once, and the loop has
                        // no time limit of its own.
                        do
                        {
                            if (Operators.ConditionalCompareObjectEqual(okayish, 1, false))
                            {
                                break;
                            }
                            Application.DoEvents();
                        } while (Operators.ConditionalCompareObjectEqual(stopit, 1, false) == false);
                    }
                    else
                    {
                        // Reached when the version read from Label77 is below firmwarecheck; the
                        // text is built as an object, so the message box is called through late
                        // binding.
                        NewLateBinding.LateCall(null, typeof(MessageBox), "Show", new object[] { Operators.ConcatenateObject("Sorry you need to uprade your firmware to use this software. You should be running Ver  ", firmwarecheck), "CNC Design Coil Winder Arm Controller Software" }, null, null, null, true);
                    }
                }
            }

            // This block runs on every path, including the unplugged and hood cases. During a
            // pause the run's state is kept: Button19 and Button12 come back and itisrunning stays
            // 1, so the run can still be resumed or stopped.
            if (Operators.ConditionalCompareObjectEqual(pauseit, 1, false))
            {
                Button19.Enabled = true;
                // savedBit0 is still null if the jog branch never ran, so bit0value is then left
                // as it is.
                if (savedBit0 != null)
                {
                    bit0value = Conversions.ToString(savedBit0);
                }
                Button12.Enabled = true;
                itisrunning = 1;
            }
            else
            {
                if (CheckBox3.Checked && jogRan)
                {
                    // When CheckBox3 is ticked, the shown position is reduced by the jog distance;
                    // Fpos 10 and TextBox39 2.5 give "007.5000".
                    Fpos.Text = Strings.Format(Conversion.Val(Fpos.Text) - Conversion.Val(TextBox39.Text), "000.0000");
                }
                // Idle jog: controls are unlocked again, homing only if a limit switch is
                // installed and the third-axis controls only if that axis is enabled.
                itisrunning = 0;

                reversebobbinjog.Enabled = true;
                forwardbobbinjog.Enabled = true;
                if (limitinstalled.Checked)
                {
                    homeit.Enabled = true;
                    OffsetMM.Enabled = true;
                }
                returntozero.Enabled = true;

                Button12.Enabled = false;
                Button24.Enabled = true;
                Button25.Enabled = true;
                Button21.Enabled = true;
                LoadSaveBobbin.Enabled = true;
                if (limitinstalled.Checked)
                {
                    homeit.Enabled = true;
                    OffsetMM.Enabled = true;
                }
                readone = 0;
                Button4.Enabled = true;
                Button6.Enabled = true;
                GroupBox3.Enabled = true;
                itisrunning = 0;
                if (AxisTHREE.Checked)
                {
                    HomeAxisthree.Enabled = true;
                    Button22.Enabled = true;
                    Button23.Enabled = true;
                    AxisThreeTRAVEL.Enabled = true;
                    AxisThreeOFFSET.Enabled = true;
                    CheckMoveWireGuide.Enabled = true;
                }
                CheckBox3.Enabled = true;
                TextBox39.Enabled = true;
                bobbinjogrev.Enabled = true;
                DisengageMotors.Enabled = true;
            }
            // tempstep is restored into increments only when this call read it from increments.
            if (savedSpeed != null)
            {
                // Writes back the step size saved in tempstep, undoing the 10 set for the jog.
                increments.Text = Conversions.ToString(tempstep);
            }
            Button25.Enabled = true;
            Button24.Enabled = true;
            // jogit is cleared and the two jog buttons re-enabled on every path.
            jogit = 0;
            if (savedPulselay != null)
            {
                Pulselay.Text = Conversions.ToString(savedPulselay);
            }
            if (savedSpeed != null)
            {
                calculatedspeed.Text = Conversions.ToString(savedSpeed);
            }

        }

        /// <summary>
        /// Pause/Resume button. After the same connection and firmware checks as the jog, it
        /// toggles pause through pausethething when layerpausecheck is 0. That path also sends the
        /// pause bit to the board. Otherwise it uses pausethething2, which only switches buttons.
        /// homeoption is cleared first on every path.
        /// </summary>
        private void Button19_Click(System.Object sender, EventArgs e)
        {
            homeoption = 0;
            if (Operators.CompareString(TextBox40.Text, "Un-Plugged", false) == 0)
            {
                MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software");
            }
            else
            {
                if (Operators.ConditionalCompareObjectGreaterEqual(Conversion.Val(Strings.Mid(Label77.Text, 49, 3)), firmwarecheck, false))
                {
                    if (Operators.ConditionalCompareObjectEqual(layerpausecheck, 0, false))
                    {
                        pausethething();
                    }
                    else
                    {
                        pausethething2();
                    }
                }
                else
                {
                    NewLateBinding.LateCall(null, typeof(MessageBox), "Show", new object[] { Operators.ConcatenateObject("Sorry you need to uprade your firmware to use this software. You should be running Ver  ", firmwarecheck), "CNC Design Coil Winder Arm Controller Software" }, null, null, null, true);
                }
            }
        }

        /// <summary>
        /// Toggles pause on the board. Pausing sets bit3, sends the current bits and keeps hood in
        /// tempyspeed. Resuming clears bit3, resends, and restores hood and the saved wind count
        /// and position. whattab 1 selects the main tab's buttons; any other value selects the AD
        /// tab's.
        /// </summary>
        private void pausethething()
        {
            okayish = 0;
            if (Operators.ConditionalCompareObjectEqual(pauseit, 0, false))
            {
                pauseit = 1;
                // hood is restored from this copy on resume, so any change to hood during the
                // pause is undone.
                tempyspeed = RuntimeHelpers.GetObjectValue(hood);
                if (Operators.ConditionalCompareObjectEqual(whattab, 1, false))
                {
                    // The Pause button stays disabled until the board acknowledges, so it cannot
                    // be clicked twice.
                    Button19.Enabled = false;
                }
                else
                {
                    ADButton19.Enabled = false;
                }



                // Only bit3 changes; the other bits keep the values of the last command built, so
                // the board gets that command again with the pause flag set.
                bit3value = Conversions.ToString(1);
                // Bytes 2 to 5 are cleared and byte 0 set to 0; byte 1 carries the command bits,
                // and the remaining bytes go out as earlier writes left them.
                BufferOut[2] = 0;
                BufferOut[3] = 0;
                BufferOut[4] = 0;
                BufferOut[5] = 0;
                // datacalc shows the bits with bit7value leftmost. For example, bits
                // 0,1,1,0,1,0,0,1 show as "01101001". The same order, each bit passed through Val,
                // goes to BinToDec, and the result must fit in a byte for ToByte.
                datacalc.Text = bit7value + bit6value + bit5value + bit4value + bit3value + bit2value + bit1value + bit0value;
                databits = BinToDec(Conversions.ToString(Conversion.Val(bit7value)) + Conversions.ToString(Conversion.Val(bit6value)) + Conversions.ToString(Conversion.Val(bit5value)) + Conversions.ToString(Conversion.Val(bit4value)) + Conversions.ToString(Conversion.Val(bit3value)) + Conversions.ToString(Conversion.Val(bit2value)) + Conversions.ToString(Conversion.Val(bit1value)) + Conversions.ToString(Conversion.Val(bit0value)));
                TextBox1.Text = Conversions.ToString(databits);
                BufferOut[0] = 0;
                BufferOut[1] = Conversions.ToByte(databits);
                okayish = 0;
                // hidWriteEx gets the first element by reference, so the HID library reads the
                // report from the start of BufferOut.
                HIDDLLInterface.hidWriteEx(VendorID, ProductID, ref BufferOut[0]);
                bool acknowledged = false;
                // If stopit ends this wait instead of okayish, acknowledged stays false, the pause
                // buttons remain disabled and pauseit stays 1.
                do
                {
                    if (Operators.ConditionalCompareObjectEqual(okayish, 1, false))
                    {
                        acknowledged = true;
                        break;
                    }
                    Application.DoEvents();
                } while (Operators.ConditionalCompareObjectEqual(stopit, 1, false) == false);
                if (acknowledged)
                {
                    if (Operators.ConditionalCompareObjectEqual(whattab, 1, false))
                    {
                        Button19.Enabled = true;
                        Button24.Enabled = true;
                        Button25.Enabled = true;
                        Button19.Text = "Resume";
                        Button19.BackColor = Color.LawnGreen;
                    }
                    else
                    {
                        ADButton19.Enabled = true;
                        ADButton19.Text = "Resume";
                        ADButton19.BackColor = Color.LawnGreen;
                        ADButton24.Enabled = true;
                        ADButton25.Enabled = true;

                    }
                    // The RPM readouts on both tabs show zero while paused.
                    GBRPM.Text = "0000";
                    ADRPMBOX.Text = "0000";
                }
            }
            else
            {
                // Resume sends the packet without waiting for a reply and marks the run as
                // running. The Pause button is switched back but left disabled.
                pauseit = 0;
                itisrunning = 1;
                okayish = 0;
                hood = RuntimeHelpers.GetObjectValue(tempyspeed);

                bit3value = Conversions.ToString(0);

                BufferOut[2] = 0;
                BufferOut[3] = 0;
                BufferOut[4] = 0;
                BufferOut[5] = 0;
                datacalc.Text = bit7value + bit6value + bit5value + bit4value + bit3value + bit2value + bit1value + bit0value;
                databits = BinToDec(Conversions.ToString(Conversion.Val(bit7value)) + Conversions.ToString(Conversion.Val(bit6value)) + Conversions.ToString(Conversion.Val(bit5value)) + Conversions.ToString(Conversion.Val(bit4value)) + Conversions.ToString(Conversion.Val(bit3value)) + Conversions.ToString(Conversion.Val(bit2value)) + Conversions.ToString(Conversion.Val(bit1value)) + Conversions.ToString(Conversion.Val(bit0value)));
                TextBox1.Text = Conversions.ToString(databits);
                BufferOut[0] = 0;
                BufferOut[1] = Conversions.ToByte(databits);
                HIDDLLInterface.hidWriteEx(VendorID, ProductID, ref BufferOut[0]);
                if (Operators.ConditionalCompareObjectEqual(whattab, 1, false))
                {
                    Button12.Enabled = true;
                    Button24.Enabled = false;
                    Button25.Enabled = false;
                    Button19.Enabled = false;
                    // The wind count and position held in tempwindpause and temppospause are put
                    // back into the display.
                    GBwindscomplete.Text = Conversions.ToString(tempwindpause);
                    Fpos.Text = Conversions.ToString(temppospause);
                    Button19.Text = "Pause";
                    Button19.BackColor = Color.DeepSkyBlue;
                    Button19.Enabled = false;
                    pauseit = 0;
                }
                else
                {
                    // On the AD tab fullrev is set to 1 on resume; the main tab leaves it
                    // unchanged.
                    fullrev = 1;
                    ADwindingsscript.Text = Conversions.ToString(tempwindpause);
                    ADFpos.Text = Conversions.ToString(temppospause);
                    ADButton12.Enabled = true;
                    ADButton24.Enabled = false;
                    ADButton25.Enabled = false;
                    ADButton19.Enabled = false;
                    pauseit = 0;
                    ADButton19.Text = "Pause";
                    ADButton19.BackColor = Color.DeepSkyBlue;

                }
            }
        }

        /// <summary>
        /// Pause toggle used when layerpausecheck is not 0. It only flips pauseit and the button
        /// text and colour, sending nothing to the board. whattab 1, 2 and 4 each select one tab's
        /// button; any other value changes only pauseit and, when pausing, the RPM readouts.
        /// </summary>
        private void pausethething2()
        {
            if (Operators.ConditionalCompareObjectEqual(pauseit, 0, false))
            {
                pauseit = 1;

                if (Operators.ConditionalCompareObjectEqual(whattab, 1, false))
                {
                    Button19.Text = "Resume";
                    Button19.BackColor = Color.LawnGreen;
                }
                if (Operators.ConditionalCompareObjectEqual(whattab, 2, false))
                {
                    ADButton19.Text = "Resume";
                    ADButton19.BackColor = Color.LawnGreen;
                }
                if (Operators.ConditionalCompareObjectEqual(whattab, 4, false))
                {
                    SinmButton15.BackColor = Color.LawnGreen;
                    SinmButton15.Text = "Resume";
                }

                GBRPM.Text = "0000";
                ADRPMBOX.Text = "0000";
            }

            else
            {
                // Resuming enables the tab's Stop button and disables jogging and Pause on tabs 1
                // and 2; tab 4 only gets its button relabelled.
                pauseit = 0;
                if (Operators.ConditionalCompareObjectEqual(whattab, 1, false))
                {
                    Button12.Enabled = true;
                    Button24.Enabled = false;
                    Button25.Enabled = false;
                    Button19.Enabled = false;
                    Button19.Text = "Pause";
                    Button19.BackColor = Color.DeepSkyBlue;
                }
                if (Operators.ConditionalCompareObjectEqual(whattab, 2, false))
                {
                    ADButton12.Enabled = true;
                    ADButton24.Enabled = false;
                    ADButton25.Enabled = false;
                    ADButton19.Enabled = false;
                    pauseit = 0;
                    ADButton19.Text = "Pause";
                    ADButton19.BackColor = Color.DeepSkyBlue;
                }

                if (Operators.ConditionalCompareObjectEqual(whattab, 4, false))
                {
                    SinmButton15.BackColor = Color.DeepSkyBlue;
                    SinmButton15.Text = "Pause";
                }

            }

        }


        /// <summary>
        /// Sends an idle command with zero pulses and every control bit 0 except the two direction
        /// bits, which copy ReverseFeeder and Reversebobbin. stopit is cleared, so a wait loop
        /// started afterwards runs until okayish is set.
        /// </summary>
        private void turnbufferoff()
        {
            xpulses.Text = Conversions.ToString(0);
            ypulses.Text = Conversions.ToString(0);
            stopit = 0;
            if (ReverseFeeder.Checked)
            {
                bit0value = Conversions.ToString(1);
            }
            else
            {
                bit0value = Conversions.ToString(0);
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
            bit3value = Conversions.ToString(0);
            bit4value = Conversions.ToString(0);
            bit5value = Conversions.ToString(0);
            bit6value = Conversions.ToString(0);
            bit7value = Conversions.ToString(0);
            // controlbits is zeroed before calcit builds the command.
            controlbits = 0;
            calcit();
            sendit();
        }

        /// <summary>
        /// Stop button. When homeoption is 1, it restores the step sizes saved for homing. It
        /// clears homeoption, so the stop packet carries 0 in byte 46, and sends the stop through
        /// stopbutton. Then it re-enables homing and the third-axis controls according to the
        /// limit-switch and AxisTHREE boxes.
        /// </summary>
        private void Button12_Click(System.Object sender, EventArgs e)
        {

            if (Operators.ConditionalCompareObjectEqual(homeoption, 1, false))
            {
                // Reset back to original speed for a run.
                increments.Text = Conversions.ToString(tempstep);
                ADincrements.Text = Conversions.ToString(adtempstep);
            }
            homeoption = 0;
            // The third-axis controls are disabled first and enabled again only if AxisTHREE is
            // checked.
            HomeAxisthree.Enabled = false;
            Button22.Enabled = false;
            Button23.Enabled = false;
            AxisThreeTRAVEL.Enabled = false;
            stopbutton();
            if (limitinstalled.Checked)
            {
                homeit.Enabled = true;
                OffsetMM.Enabled = true;
                ADhomeit.Enabled = true;
            }
            if (AxisTHREE.Checked)
            {
                HomeAxisthree.Enabled = true;
                Button22.Enabled = true;
                Button23.Enabled = true;
                AxisThreeTRAVEL.Enabled = true;
                AxisThreeOFFSET.Enabled = true;
                CheckMoveWireGuide.Enabled = true;
            }
            CheckBox3.Enabled = true;
            TextBox39.Enabled = true;
            bobbinjogrev.Enabled = true;
        }

        // Event procedure to stop the run
        private void stopbutton()
        {
            // Stops the run. It leaves pause if active and sets stopit to 1, which ends the wait
            // loops in the jog and pause handlers at their next check. The report sets bits 5, 6
            // and 7 and is built here rather than through sendit.
            if (Operators.ConditionalCompareObjectEqual(pauseit, 1, false))
            {
                PictureBox12.Visible = false;
                pauseit = 0;
                Button12.Enabled = false;
                Button24.Enabled = false;
                Button25.Enabled = false;
                ADButton18.Enabled = true;
                Button21.Enabled = true;
                pauseit = 0;
                Button19.Text = "Pause";
                Button19.BackColor = Color.DeepSkyBlue;

                ADButton12.Enabled = false;
                pauseit = 0;
                ADButton19.BackColor = Color.DeepSkyBlue;
                ADButton19.Text = "Pause";
            }

            Button19.Enabled = false;
            ADButton19.Enabled = false;

            // Send the Stop command here
            replytype = 1;
            xpulses.Text = Conversions.ToString(0);
            ypulses.Text = Conversions.ToString(0);

            // Set before the packet is written, so a wait loop still spinning sees it on its next
            // pass.
            stopit = 1;
            if (ReverseFeeder.Checked)
            {
                bit0value = Conversions.ToString(1);
            }
            else
            {
                bit0value = Conversions.ToString(0);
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
            bit3value = Conversions.ToString(0);
            bit4value = Conversions.ToString(0);
            // The stop command is bits 5 to 7 plus the two direction bits; with neither box
            // checked, bit7 down to bit0 read 1,1,1,0,0,0,0,0.
            bit5value = Conversions.ToString(1);
            bit6value = Conversions.ToString(1);
            bit7value = Conversions.ToString(1);
            // Create Data Bits for sending to the board
            calcit();

            BufferOut[0] = 0;
            BufferOut[1] = Conversions.ToByte(databits);
            // Bytes 46 and 47 carry homeoption and limitsenable, and bytes 55 and 60 to 62 are
            // cleared; homeoption and limitsenable must fit in a byte for ToByte.
            BufferOut[46] = Conversions.ToByte(homeoption);
            BufferOut[47] = Conversions.ToByte(limitsenable);
            BufferOut[55] = 0;

            BufferOut[60] = 0;
            BufferOut[61] = 0;
            BufferOut[62] = 0;
            HIDDLLInterface.hidWriteEx(VendorID, ProductID, ref BufferOut[0]);
            TextBox1.Text = Conversions.ToString(databits);
            // Returned to 0 right after the write, so commands built later from the bit fields no
            // longer carry the stop bit.
            bit7value = Conversions.ToString(0);

            Button19.Enabled = false;
            ADButton19.Enabled = false;
            Button12.Enabled = false;
            ADButton12.Enabled = false;
            Button24.Enabled = true;
            Button25.Enabled = true;
            LoadSaveBobbin.Enabled = true;
            Button4.Enabled = true;
            Button6.Enabled = true;
            GroupBox3.Enabled = true;
            if (limitinstalled.Checked)
            {
                homeit.Enabled = true;
                OffsetMM.Enabled = true;
            }
            if (limitinstalled.Checked)
            {
                ADhomeit.Enabled = true;
            }
            GBRPM.Text = "0000";
            ADRPMBOX.Text = "0000";
            // itisrunning and tplmode are cleared, marking the machine idle.
            itisrunning = 0;
            bit7value = Conversions.ToString(0);
            tplmode = 0;
        }

        /// <summary>
        /// Test button: sends every control bit high, then after Delay(500) a stop command with
        /// only bit7 and the direction bits. The connection check is skipped when CheckBox6 is
        /// ticked. itisrunning is 1 during the sequence and cleared at the end on every path.
        /// </summary>
        private void Button3_Click(System.Object sender, EventArgs e)
        {
            // Check USB Connection 
            if (Operators.CompareString(TextBox40.Text, "Un-Plugged", false) == 0 && !CheckBox6.Checked)
            {
                MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software");
            }
            else
            {
                replytype = 3;
                xpulses.Text = Conversions.ToString(0);
                ypulses.Text = Conversions.ToString(0);
                // Flash Red LED by setting all 12 to high apart from start control LED
                itisrunning = 1;
                // In this first packet both direction bits are the inverse of their boxes; the
                // stop packet below copies them directly.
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
                    bit1value = Conversions.ToString(0);
                }
                else
                {
                    bit1value = Conversions.ToString(1);
                }
                bit2value = Conversions.ToString(1);
                bit3value = Conversions.ToString(1);
                bit4value = Conversions.ToString(1);
                bit5value = Conversions.ToString(1);
                bit6value = Conversions.ToString(1);
                bit7value = Conversions.ToString(1);
                // Create Data Bits for sending to the board
                calcit();
                // Calculated Bits now Sent to the board;
                TextBox1.Text = Conversions.ToString(databits);

                // Get Ready to Send pulses to the card
                BufferOut[0] = 0;
                // Only bytes 0 and 1 are set; the rest of BufferOut goes out with what earlier
                // writes left in it.
                BufferOut[1] = Conversions.ToByte(databits);
                HIDDLLInterface.hidWriteEx(VendorID, ProductID, ref BufferOut[0]);
                // The second command follows only after Delay(500) returns.
                Delay(500);
                replytype = 1;
                xpulses.Text = Conversions.ToString(0);
                ypulses.Text = Conversions.ToString(0);


                // stopit is left at 1 when this handler ends.
                stopit = 1;
                if (ReverseFeeder.Checked)
                {
                    bit0value = Conversions.ToString(1);
                }
                else
                {
                    bit0value = Conversions.ToString(0);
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
                bit3value = Conversions.ToString(0);
                bit4value = Conversions.ToString(0);
                bit5value = Conversions.ToString(0);
                bit6value = Conversions.ToString(0);
                bit7value = Conversions.ToString(1);
                // Create Data Bits for sending to the board
                calcit();
                // Calculated Bits now Sent to the board;
                sendit();
                TextBox1.Text = Conversions.ToString(databits);
                // Cleared after sending so later commands built from the bit fields do not repeat
                // the stop bit.
                bit7value = Conversions.ToString(0);

            }
            itisrunning = 0;
        }
    }
}
