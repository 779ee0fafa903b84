/*
 * Builds a coil-winding script as text lines of the form "position,feeder,rpm," in
 * SCATRichTextBox2, one line per turn read from a feeder-position grid, with extra interpolated
 * lines during the first and last ramp turns. Other handlers set form-wide flags such as
 * replytype, readflash and ReadFF, then call calcit and either sendit or a direct hidWriteEx of
 * BufferOut, so the flags must be set before those calls. Settings edits are saved to a registry
 * key under HKEY_CURRENT_USER and clear bufferloaded. The remaining handlers only show, hide or
 * reorder panels.
 */
using System;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using AxAcroPDFLib;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace RENLEVIK
{
    public partial class frmUSB : Form
    {
        /// <summary>
        /// Reads every setting with Conversion.Val, so a blank or non-numeric box counts as 0.
        /// Walks layers and turns, and for each turn appends either a plain turn line or a block of
        /// ramp lines followed by the turn line. It stops when the running turn count reaches
        /// SCATwindings.
        /// </summary>
        private void Scatcreate_Click(object sender, EventArgs e)
        {
            // The run's buttons stay disabled until the end, because Application.DoEvents runs
            // between layers and would otherwise let a second click start another pass over the
            // same text box.
            SCATRichTextBox2.Text = "";
            ScatPictureBox1.Visible = true;
            SCATButton50.Enabled = false;
            SCATallowduplicates.Enabled = false;
            Scatcreate.Enabled = false;
            ScatCancel.Enabled = false;
            ScatFinished.Enabled = false;

            // Counts whole turns over the whole run and is not reset per layer. It picks the
            // ramp-up, normal or ramp-down branch and ends the run when it equals SCATwindings.
            object scriptlinecountnumber = 0;
            SCATscriptlinecount.Text = "0";
            // Per-step RPM increment, for example SCATRPM 1000 over SCATrpmsteps 100 gives 10.
            // entryxorigin keeps that step while entryx accumulates.
            object entryx = Conversion.Val(SCATRPM.Text) / Conversion.Val(SCATrpmsteps.Text);
            object entryxorigin = RuntimeHelpers.GetObjectValue(entryx);
            object ramppulseconstant = Conversion.Val(SCATrampturns.Text) / Conversion.Val(SCATrpmsteps.Text);
            // The ratio computed above is replaced by 1, so intconstant starts at 1 and advances
            // by 1 each time rampcounter catches up with it.
            ramppulseconstant = 1;
            object intconstant = RuntimeHelpers.GetObjectValue(ramppulseconstant);
            object rampcounter = 0;
            // Turns after this count ramp down. For example 1000 windings with 10 ramp turns gives
            // 990, so turns 991 to 1000 take the ramp-down branch.
            object remainderwinds = Conversion.Val(SCATwindings.Text) - Conversion.Val(SCATrampturns.Text);
            object runRPM = Conversion.Val(SCATRPM.Text);
            object lastramprpm = 0;
            object z = 0;
            object nextRPM;

            object SCATnextposition;

            object Xnextpulseo;
            object z_incline_result;
            object FinalZpulseconvert;
            string uporla;
            object z_quotient;
            object Result;
            // Keeps the last ramp RPM so that the whole-turn line written after a ramp block
            // repeats it. Normal turns write runRPM instead.
            object Yresult = null;
            object Xresult;
            bool windingsdone = false;
            // Direction flag: "less" makes the ramp lines subtract the z step, and any other value
            // makes them add it.
            uporla = "greater";

            // Runs from 0 to the integer part of the layer count inclusive, so 3 layers give 4
            // passes. The windingsdone break can end it earlier.
            long loopTo = (long)Conversion.Int(Conversion.Val(SCATcalculatedlayers.Text));
            for (int zz = 0, loopTo1 = (int)loopTo; zz <= loopTo1; zz++)
            {
                // Randomize Layers start
                if (SCATRadioButton4.Checked)
                {
                    // Called before each layer's turns when SCATRadioButton4 is checked, so it
                    // runs before this layer's grid rows are read.
                    createrandomlayercalc();
                }

                // Randomize Layers end

                var loopTo2 = Conversion.Val(SCATwindsperlayer.Text) - 1d;
                int i;
                // i is also the grid row index, so the selected grid needs at least
                // SCATwindsperlayer rows, and an index past its rows throws. i restarts at 0 on
                // each layer, so every layer reads the same rows.
                for (i = 0; i <= loopTo2; i++)
                {
                    scriptlinecountnumber = Operators.AddObject(scriptlinecountnumber, 1);
                    SCATscriptlinecount.Text = Conversions.ToString(scriptlinecountnumber);
                    // From the second row on, the step is the distance from the previous row and
                    // its sign sets the direction. For example 2.5 then 2.0 gives "less" and 0.5;
                    // equal values give "less" and 0.
                    if (Operators.ConditionalCompareObjectGreaterEqual(i, 1, false))
                    {
                        decimal currentvalue = default, lastvalue = default;
                        // SCATRadioButton2 picks SCATDataGridView1, otherwise SCATDataGridView2.
                        // The same choice is repeated at every grid read below.
                        if (SCATRadioButton2.Checked)
                        {
                            currentvalue = new decimal(Conversion.Val(SCATDataGridView1.Rows[Conversions.ToInteger(i)].Cells["Feeder Position"].Value));
                            lastvalue = new decimal(Conversion.Val(SCATDataGridView1.Rows[Conversions.ToInteger(Operators.SubtractObject(i, 1))].Cells["Feeder Position"].Value));
                        }
                        else
                        {
                            currentvalue = new decimal(Conversion.Val(SCATDataGridView2.Rows[Conversions.ToInteger(i)].Cells["Feeder Position"].Value));
                            lastvalue = new decimal(Conversion.Val(SCATDataGridView2.Rows[Conversions.ToInteger(Operators.SubtractObject(i, 1))].Cells["Feeder Position"].Value));
                        }

                        if (Conversion.Val(currentvalue) > Conversion.Val(lastvalue))
                        {
                            uporla = "greater";
                            SCATnextposition = Conversion.Val(currentvalue) - Conversion.Val(lastvalue);
                        }
                        else
                        {
                            uporla = "less";
                            SCATnextposition = Conversion.Val(lastvalue) - Conversion.Val(currentvalue);
                        }
                    }
                    else
                    {
                        // On the first row of a layer, the row's own position is used as the step
                        // and the direction is always upward.
                        uporla = "greater";
                        if (SCATRadioButton2.Checked)
                        {
                            SCATnextposition = Conversion.Val(SCATDataGridView1.Rows[Conversions.ToInteger(i)].Cells["Feeder Position"].Value);
                        }
                        else
                        {
                            SCATnextposition = Conversion.Val(SCATDataGridView2.Rows[Conversions.ToInteger(i)].Cells["Feeder Position"].Value);
                        }
                    }

                    SCATscriptlinecount.Text = Conversions.ToString(scriptlinecountnumber);
                    // Ramp-up branch for the first SCATrampturns turns of the whole run, counted
                    // by scriptlinecountnumber.
                    if (Operators.ConditionalCompareObjectLessEqual(scriptlinecountnumber, Conversion.Val(SCATrampturns.Text), false))
                    {
                        // Number of sub-steps per ramp turn. For example 100 RPM steps over 10
                        // ramp turns gives 9, and the loop below writes 9 - 1 = 8 lines. A
                        // fractional value runs the loop up to the floor of interp - 1.
                        object interp = Conversion.Val(SCATrpmsteps.Text) / Conversion.Val(SCATrampturns.Text) - 1d;
                        nextRPM = Operators.DivideObject(1, interp);
                        FinalZpulseconvert = Strings.Format(Operators.DivideObject(SCATnextposition, interp), "0000.0000000");
                        Result = Operators.DivideObject(nextRPM, Conversion.Val(SCATANASpindleMotorResolution.Text));
                        // Snaps the first-column step 1/interp down to a multiple of the spindle
                        // resolution. For example 1/9 = 0.1111 with resolution 0.01 gives
                        // Int(11.11) = 11, so the step is 0.11.
                        nextRPM = Operators.MultiplyObject(Conversion.Int(RuntimeHelpers.GetObjectValue(Result)), Conversion.Val(SCATANASpindleMotorResolution.Text));
                        z_quotient = Operators.DivideObject(FinalZpulseconvert, Conversion.Val(SCATANATraversemotorresolution.Text));
                        // Snaps the z step down in the same way. For example 0.5/9 = 0.0555556
                        // with traverse resolution 0.001 gives 0.055.
                        FinalZpulseconvert = Operators.MultiplyObject(Conversion.Int(RuntimeHelpers.GetObjectValue(z_quotient)), Conversion.Val(SCATANATraversemotorresolution.Text));

                        var loopTo3 = Operators.SubtractObject(interp, 1);
                        int ramploop;
                        for (ramploop = 1; ramploop <= Conversions.ToDouble(loopTo3); ramploop++)
                        {
                            // rampcounter starts at 0 and intconstant at 1, so the first ramp line
                            // adds nothing. After that both advance together and entryx grows by
                            // entryxorigin on every line: 10, then 20, then 30.
                            if (Operators.ConditionalCompareObjectEqual(rampcounter, intconstant, false))
                            {
                                entryx = Operators.AddObject(entryx, entryxorigin);
                                intconstant = Operators.AddObject(intconstant, ramppulseconstant);
                            }

                            // The RPM column is floored at SCATstartRPM until entryx reaches it,
                            // then uses the integer part of entryx.
                            if (Operators.ConditionalCompareObjectLess(entryx, Conversion.Val(SCATstartRPM.Text), false))
                            {
                                Yresult = Conversion.Val(SCATstartRPM.Text);
                            }
                            else
                            {
                                Yresult = Conversions.ToString(Conversion.Int(RuntimeHelpers.GetObjectValue(entryx)));
                            }

                            rampcounter = Operators.AddObject(rampcounter, 1);
                            // lastramprpm holds the previous whole-turn count, so adding the step
                            // gives fractional positions such as 1.11, 1.22 and so on during turn
                            // 2. The value is formatted to a string and read back with Val when
                            // written.
                            lastramprpm = Strings.Format(Operators.AddObject(lastramprpm, nextRPM), "0000.000000");

                            if (Operators.CompareString(uporla, "less", false) == 0)
                            {
                                // z starts from the grid value written on the previous turn line
                                // and moves one snapped step per ramp line.
                                z = Operators.SubtractObject(z, FinalZpulseconvert);
                                z_incline_result = Strings.Format(Conversion.Val(RuntimeHelpers.GetObjectValue(z)), "0000.0000");
                            }
                            else
                            {
                                z = Operators.AddObject(z, FinalZpulseconvert);
                                z_incline_result = Strings.Format(Conversion.Val(RuntimeHelpers.GetObjectValue(z)), "0000.0000");
                            }

                            // Ramp line: fractional turn position, accumulated z, ramp RPM, a
                            // trailing comma, then CR LF.
                            SCATRichTextBox2.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(SCATRichTextBox2.Text + Conversions.ToString(Conversion.Val(RuntimeHelpers.GetObjectValue(lastramprpm))) + "," + Conversions.ToString(Conversion.Val(RuntimeHelpers.GetObjectValue(z_incline_result))) + ",", Yresult), ","), '\r'), '\n'));
                        }

                        // After the ramp block, the turn line carries the whole count and the raw
                        // grid cell. z is reset to that cell, so the next ramp starts from the
                        // exact position rather than from the accumulated sum.
                        lastramprpm = RuntimeHelpers.GetObjectValue(scriptlinecountnumber);
                        if (SCATRadioButton2.Checked)
                        {
                            z = RuntimeHelpers.GetObjectValue(SCATDataGridView1.Rows[Conversions.ToInteger(i)].Cells["Feeder Position"].Value);
                            SCATRichTextBox2.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(SCATRichTextBox2.Text + Conversions.ToString(Conversion.Val(RuntimeHelpers.GetObjectValue(lastramprpm))) + ",", SCATDataGridView1.Rows[Conversions.ToInteger(i)].Cells["Feeder Position"].Value), ","), Yresult), ","), '\r'), '\n'));
                        }
                        else
                        {
                            z = RuntimeHelpers.GetObjectValue(SCATDataGridView2.Rows[Conversions.ToInteger(i)].Cells["Feeder Position"].Value);
                            SCATRichTextBox2.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(SCATRichTextBox2.Text + Conversions.ToString(Conversion.Val(RuntimeHelpers.GetObjectValue(lastramprpm))) + ",", SCATDataGridView2.Rows[Conversions.ToInteger(i)].Cells["Feeder Position"].Value), ","), Yresult), ","), '\r'), '\n'));
                        }
                    }
                    else if (Operators.ConditionalCompareObjectGreaterEqual(scriptlinecountnumber, Operators.AddObject(remainderwinds, 1), false))
                    {
                        // ramp down

                        object interp = Conversion.Val(SCATrpmsteps.Text) / Conversion.Val(SCATrampturns.Text) - 1d;
                        // Same snapping as in the ramp-up branch, but Result holds the
                        // first-column step and Xnextpulseo holds the z step.
                        Result = Operators.DivideObject(1, interp);
                        Xnextpulseo = Strings.Format(Operators.DivideObject(SCATnextposition, interp), "0000.0000000");
                        nextRPM = Operators.DivideObject(Result, Conversion.Val(SCATANASpindleMotorResolution.Text));
                        Result = Operators.MultiplyObject(Conversion.Int(RuntimeHelpers.GetObjectValue(nextRPM)), Conversion.Val(SCATANASpindleMotorResolution.Text));
                        Xresult = Operators.DivideObject(Xnextpulseo, Conversion.Val(SCATANATraversemotorresolution.Text));
                        Xnextpulseo = Operators.MultiplyObject(Conversion.Int(RuntimeHelpers.GetObjectValue(Xresult)), Conversion.Val(SCATANATraversemotorresolution.Text));
                        // Lowered once before the loop and raised once per line. Whenever it
                        // equals intconstant, entryx drops by one entryxorigin.
                        rampcounter = Operators.SubtractObject(rampcounter, 1);
                        var currentramploop = Operators.SubtractObject(interp, 1);
                        int ramploop;
                        for (ramploop = 1; ramploop <= Conversions.ToDouble(currentramploop); ramploop++)
                        {
                            if (Operators.ConditionalCompareObjectEqual(rampcounter, intconstant, false))
                            {
                                entryx = Operators.SubtractObject(entryx, entryxorigin);
                                intconstant = Operators.AddObject(intconstant, ramppulseconstant);
                            }

                            // Keeps entryx at or above one step, so the RPM column never falls
                            // below entryxorigin, or below SCATstartRPM when that is higher.
                            if (Operators.ConditionalCompareObjectLessEqual(entryx, entryxorigin, false))
                            {
                                entryx = RuntimeHelpers.GetObjectValue(entryxorigin);
                            }

                            if (Operators.ConditionalCompareObjectLess(entryx, Conversion.Val(SCATstartRPM.Text), false))
                            {
                                Yresult = Conversion.Val(SCATstartRPM.Text);
                            }
                            else
                            {
                                Yresult = Conversions.ToString(Conversion.Int(RuntimeHelpers.GetObjectValue(entryx)));
                            }

                            rampcounter = Operators.AddObject(rampcounter, 1);
                            lastramprpm = Strings.Format(Operators.AddObject(lastramprpm, Result), "0000.000000");

                            if (Operators.CompareString(uporla, "less", false) == 0)
                            {
                                z = Operators.SubtractObject(z, Xnextpulseo);
                                z_incline_result = Strings.Format(Conversion.Val(RuntimeHelpers.GetObjectValue(z)), "0000.0000");
                            }
                            else
                            {
                                z = Operators.AddObject(z, Xnextpulseo);
                                z_incline_result = Strings.Format(Conversion.Val(RuntimeHelpers.GetObjectValue(z)), "0000.0000");
                            }

                            SCATRichTextBox2.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(SCATRichTextBox2.Text + Conversions.ToString(Conversion.Val(RuntimeHelpers.GetObjectValue(lastramprpm))) + "," + Conversions.ToString(Conversion.Val(RuntimeHelpers.GetObjectValue(z_incline_result))) + ",", Yresult), ","), '\r'), '\n'));
                        }

                        // Whole-turn line after the ramp-down block, built the same way as after
                        // the ramp-up block.
                        lastramprpm = RuntimeHelpers.GetObjectValue(scriptlinecountnumber);
                        if (SCATRadioButton2.Checked)
                        {
                            z = RuntimeHelpers.GetObjectValue(SCATDataGridView1.Rows[Conversions.ToInteger(i)].Cells["Feeder Position"].Value);
                            SCATRichTextBox2.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(SCATRichTextBox2.Text + Conversions.ToString(Conversion.Val(RuntimeHelpers.GetObjectValue(lastramprpm))) + ",", SCATDataGridView1.Rows[Conversions.ToInteger(i)].Cells["Feeder Position"].Value), ","), Yresult), ","), '\r'), '\n'));
                        }
                        else
                        {
                            z = RuntimeHelpers.GetObjectValue(SCATDataGridView2.Rows[Conversions.ToInteger(i)].Cells["Feeder Position"].Value);
                            SCATRichTextBox2.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(SCATRichTextBox2.Text + Conversions.ToString(Conversion.Val(RuntimeHelpers.GetObjectValue(lastramprpm))) + ",", SCATDataGridView2.Rows[Conversions.ToInteger(i)].Cells["Feeder Position"].Value), ","), Yresult), ","), '\r'), '\n'));
                        }
                    }
                    else
                    {
                        // normal winds
                        lastramprpm = RuntimeHelpers.GetObjectValue(scriptlinecountnumber);
                        // Normal turn: no ramp lines. The line carries the count, the raw grid
                        // cell and the full SCATRPM value.
                        if (SCATRadioButton2.Checked)
                        {
                            z = RuntimeHelpers.GetObjectValue(SCATDataGridView1.Rows[Conversions.ToInteger(i)].Cells["Feeder Position"].Value);
                            SCATRichTextBox2.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(SCATRichTextBox2.Text + Conversions.ToString(Conversion.Val(RuntimeHelpers.GetObjectValue(lastramprpm))) + ",", SCATDataGridView1.Rows[Conversions.ToInteger(i)].Cells["Feeder Position"].Value), ","), runRPM), ","), '\r'), '\n'));
                        }
                        else
                        {
                            z = RuntimeHelpers.GetObjectValue(SCATDataGridView2.Rows[Conversions.ToInteger(i)].Cells["Feeder Position"].Value);
                            SCATRichTextBox2.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(SCATRichTextBox2.Text + Conversions.ToString(Conversion.Val(RuntimeHelpers.GetObjectValue(lastramprpm))) + ",", SCATDataGridView2.Rows[Conversions.ToInteger(i)].Cells["Feeder Position"].Value), ","), runRPM), ","), '\r'), '\n'));
                        }
                    }

                    // Ends the run once the count reaches SCATwindings. A non-integer windings
                    // value never matches, and the run then ends only when both loops finish.
                    if (Operators.ConditionalCompareObjectEqual(scriptlinecountnumber, Conversion.Val(SCATwindings.Text), false))
                    {
                        windingsdone = true;
                        break;
                    }
                }

                // Leaves the layer loop as well, which skips the DoEvents for that pass.
                if (windingsdone)
                {
                    break;
                }

                // The only place the message queue is pumped during the run: once per layer, not
                // per turn.
                Application.DoEvents();
            }

            // Restores the controls disabled at the start and turns ScatFinished green once the
            // text is complete.
            SCATButton50.Enabled = true;
            SCATallowduplicates.Enabled = true;
            ScatFinished.Enabled = true;
            Scatcreate.Enabled = true;
            ScatCancel.Enabled = true;
            ScatFinished.Enabled = true;
            ScatPictureBox1.Visible = false;
            ScatFinished.BackColor = Color.LawnGreen;
        }

        private void rampinsert()
        {
        }

        /// <summary>
        /// Sends five flash-read reports, for sectors startsec, +64, +128, +192 and +256, each
        /// followed by a 100 ms delay.
        /// </summary>
        private void Button49_Click(object sender, EventArgs e)
        {
            RichTextBox4.Text = "";

            double th;
            var loopTo = Conversion.Val(startsec.Text) + 256d;
            for (th = Conversion.Val(startsec.Text); th <= loopTo; th += 64d)
            {
                // Flag set with readflash 1 and ReadFF 0, the reverse of the pair in
                // Button50_Click. It is rewritten on every pass before calcit is called.
                replytype = 1;
                buffermode = 0;
                ReadFF = 0;
                readflash = 1;
                bit4value = "0";
                bit5value = "0";
                bit6value = "0";
                bit7value = "0";
                calcit();
                // The sector number passes through the sectorvalue text box and back through Val
                // and rounding, so the value sent is what that box holds, for example 128.
                sectorvalue.Text = Conversions.ToString(th);
                Application.DoEvents();
                LongToBytes((long)Math.Round(Math.Round(Conversion.Val(sectorvalue.Text))));
                // The first four bytes filled by LongToBytes go into BufferOut 40 to 43, and
                // readflash goes into byte 39.
                XRampFreqByte1 = btByte[0];
                XRampFreqByte2 = btByte[1];
                XRampFreqByte3 = btByte[2];
                XRampFreqByte4 = btByte[3];
                BufferOut[39] = Conversions.ToByte(readflash);
                BufferOut[40] = XRampFreqByte1;
                BufferOut[41] = XRampFreqByte2;
                BufferOut[42] = XRampFreqByte3;
                BufferOut[43] = XRampFreqByte4;
                // The reply labels are reset to dashes before each send, so a reply shown
                // afterwards belongs to this report.
                replyback.Text = "----";
                oklabel.Text = "--";
                // Sends BufferOut, passed by reference from element 0, to the device matched by
                // VendorID and ProductID.
                HIDDLLInterface.hidWriteEx(VendorID, ProductID, ref BufferOut[0]);
                Delay(100);
                Application.DoEvents();
            }
        }

        private void YTresult_TextChanged(object sender, EventArgs e)
        {
        }

        private void XpulsebackbufferPrev_TextChanged(object sender, EventArgs e)
        {
        }

        private void Xpulsebackbuffer_TextChanged(object sender, EventArgs e)
        {
        }

        private void Ypulsebackbuffer_TextChanged(object sender, EventArgs e)
        {
        }

        private void XTresult_TextChanged(object sender, EventArgs e)
        {
        }

        private void YpulsebackbufferPrev_TextChanged(object sender, EventArgs e)
        {
        }

        private void Button50_Click(object sender, EventArgs e)
        {
            // readflash 0 and ReadFF 1 are set before calcit, then sendit sends the report.
            replytype = 1;
            buffermode = 0;
            ReadFF = 1;
            readflash = 0;
            bit4value = "0";
            bit5value = "0";
            bit6value = "0";
            bit7value = "0";
            calcit();
            sendit();
        }

        private void RichTextBox2_TextChanged(object sender, EventArgs e)
        {
        }

        private void RichTextBox4_TextChanged(object sender, EventArgs e)
        {
        }

        private void sectorvalue_TextChanged(object sender, EventArgs e)
        {
        }

        private void startsec_TextChanged(object sender, EventArgs e)
        {
        }

        private void BufDelay_TextChanged(object sender, EventArgs e)
        {
            // Runs on every keystroke, clearing bufferloaded and storing Val of the text, which is
            // 0 for non-numeric text, as BufDelay.
            bufferloaded = 0;
            My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\absolute", "BufDelay", Conversion.Val(BufDelay.Text));
        }

        private void Directiondelay_CheckedChanged(object sender, EventArgs e)
        {
            // The checkbox is stored as an integer 1 or 0 in the same registry key, and
            // bufferloaded is cleared as in BufDelay_TextChanged.
            if (Directiondelay.Checked)
            {
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\absolute", "Directiondelay", 1);
            }
            else
            {
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\absolute", "Directiondelay", 0);
            }

            bufferloaded = 0;
        }

        private void Exactinfo_Click(object sender, EventArgs e)
        {
            // Shows the ExactINFO2 panel above the other controls; closeextraoptions_Click hides
            // it again.
            ExactINFO2.Visible = true;
            ExactINFO2.BringToFront();
        }

        private void closeextraoptions_Click(object sender, EventArgs e)
        {
            ExactINFO2.Visible = false;
            ExactINFO2.SendToBack();
        }

        private void Machinelabel_TextChanged(object sender, EventArgs e)
        {
        }

        private void Machinelabel_Click(object sender, EventArgs e)
        {
        }

        private void MemberList_Shown(object sender, EventArgs e)
        {
            // Records in frmShown that the Shown event has fired.
            frmShown = true;
        }

        //  *********************    Bobbin and Script Logic *********************
        private void CloseBobbinscript_Click(object sender, EventArgs e)
        {
            // Returns from the extra script command panel to Scriptinfo and also hides Panel2 and
            // Label53.
            MoreScriptCommands.Visible = false;
            MoreScriptCommands.SendToBack();
            Scriptinfo.Visible = true;
            Scriptinfo.BringToFront();
            Panel2.Visible = false;
            Panel2.SendToBack();
            Label53.Visible = false;
        }

        private void AddbobbinScript_Click(object sender, EventArgs e)
        {
            // Opens the extra command panel with the comment and pause-message inputs hidden.
            MoreScriptCommands.Visible = true;
            MoreScriptCommands.BringToFront();
            AddCommentCheck.Visible = false;
            ADcomment.Visible = false;
            AddPauseMessageCheck.Visible = false;
            ADpauseMessage.Visible = false;
            // Sets the pickup list's selected item to the boxed integer 0.
            COMpickuplist.SelectedItem = (object)0;
        }

        private void COMbobbinlist_SelectedIndexChanged(object sender, EventArgs e)
        {
        }

        private void COMpickuplist_SelectedIndexChanged(object sender, EventArgs e)
        {
        }
    }
}
