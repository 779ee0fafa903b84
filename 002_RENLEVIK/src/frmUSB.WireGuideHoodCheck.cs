/*
 * Handles a group of form events for the winder: adding bobbin and pickup commands to the script
 * editor, choosing a machine model, editing the third-axis travel and offset, and moving or homing
 * the wire guide from two tabs. Each wire-guide move handler first calls checkhood. It builds an
 * output report in BufferOut from form values, sends it over HID, and spins on DoEvents until
 * okayish or stopit becomes 1, then restores BufferOut. A handler moves only if hoodon is not "1"
 * afterwards. The handlers share whattab, homeoption, jogit and stopit with moveguideback,
 * moveguideforward and homeguide. Choosing a machine writes the model to the registry, runs that
 * model's detect routine, then recalculates.
 */
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace RENLEVIK
{
    public partial class frmUSB : global::System.Windows.Forms.Form
    {
        /// <summary>
        /// Inserts a bobbin command built from the bobbin combo box into the script at the caret,
        /// then runs checkthelinesman.
        /// </summary>
        private void Button51_Click(object sender, System.EventArgs e)
        {
            object A;

            // "Click for list" is the placeholder item; it is treated as an empty list and nothing
            // is inserted.
            if (Operators.ConditionalCompareObjectEqual(COMbobbinlist.SelectedItem, "Click for list", false) == true)
            {
                Interaction.MsgBox("There is nothing in the list to add", (Microsoft.VisualBasic.MsgBoxStyle)Constants.vbOKOnly, null);
            }
            else
            {
                // The index becomes three digits, so index 7 gives "007" and index 12 gives "012".
                // Values of 1000 or more print in full.
                A = Strings.Format(COMbobbinlist.SelectedIndex, "000");
                // The current selection is kept in front of the new text rather than replaced.
                // With index 7 and item "Spool A", an empty selection becomes "G3-Bobbin 007 Spool
                // A".
                ScriptWindow.SelectedText = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(ScriptWindow.SelectedText + "G3-Bobbin ", A), " "), COMbobbinlist.SelectedItem));
                // SelectedText is read again after the insert, and CR LF is appended to it. This
                // puts the line break after the inserted command, so the next command starts on
                // its own line.
                ScriptWindow.SelectedText = ScriptWindow.SelectedText + Constants.vbCrLf;
                this.ScriptWindow.Focus();
                checkthelinesman();
            }
        }

        /// <summary>
        /// Same as the bobbin button, but takes the pickup combo box and writes a "G4-Pickup"
        /// command.
        /// </summary>
        private void Button52_Click(object sender, System.EventArgs e)
        {
            object A;

            if (Operators.ConditionalCompareObjectEqual(COMpickuplist.SelectedItem, "Click for list", false) == true)
            {
                Interaction.MsgBox("There is nothing in the list to add", (Microsoft.VisualBasic.MsgBoxStyle)Constants.vbOKOnly, null);
            }
            else
            {
                A = Strings.Format(COMpickuplist.SelectedIndex, "000");
                ScriptWindow.SelectedText = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(ScriptWindow.SelectedText + "G4-Pickup ", A), " "), COMpickuplist.SelectedItem));
                ScriptWindow.SelectedText = ScriptWindow.SelectedText + Constants.vbCrLf;
                this.ScriptWindow.Focus();
                checkthelinesman();
            }
        }

        /// <summary>
        /// Clears firmwarecheck and only warns the user. The message box has a single OK button, so
        /// the override cannot be cancelled here.
        /// </summary>
        private void Button53_Click(object sender, System.EventArgs e)
        {
            firmwarecheck = 0;
            Interaction.MsgBox("Firmware Version Overidden, are you sure you should be doing this!", (Microsoft.VisualBasic.MsgBoxStyle)Constants.vbOKOnly, null);
        }

        /// <summary>
        /// Sends one wire-guide command report and blocks, pumping UI events, until okayish or
        /// stopit reaches 1. BufferOut elements 1 to 64 are saved first and restored at the end, so
        /// the caller's report content survives. Element 0 is not saved and is left at 0. The array
        /// must therefore have at least 65 elements.
        /// </summary>
        private void checkhood()
        {
            int j;
            double Currentticks1;
            double limitTravel;

            // Snapshot of the caller's report, copied back at the end of the method.
            for (j = 1; j <= 64; j++)
            {
                TEMPBufferOut[j] = BufferOut[j];
            }
            // okayish is cleared before the send, so the wait loop below cannot end early because
            // of a value left from an earlier reply.
            okayish = 0;
            oklabel.Text = "-";
            replyback.Text = "-";
            // Lets the "-" labels repaint before the blocking work starts.
            global::System.Windows.Forms.Application.DoEvents();
            replytype = 1;
            ypulses.Text = "0";

            limitTravel = Conversion.Val(LimitTriggerTravel.Text);
            // Step count shown to the user: travel divided by mm per step. For example, 5 mm /
            // 0.01 mm per step = 500, shown as "00500".
            xpulses.Text = Strings.Format(limitTravel / Conversion.Val(this.stepmm.Text), "00000");
            this.basespeed.Text = Conversions.ToString(Conversion.Val(Jogs.Text));
            jogit = 1;
            // ADincrements is set to 20 only while calcit runs, together with bit values 0, 1, 1,
            // 0. The user's value is kept in tempstep and put back straight after.
            tempstep = Conversion.Val(ADincrements.Text);
            ADincrements.Text = "20";
            bit4value = Conversions.ToString(0);
            bit5value = Conversions.ToString(1);
            bit6value = Conversions.ToString(1);
            bit7value = Conversions.ToString(0);
            calcit();
            ADincrements.Text = Conversions.ToString(tempstep);
            // The frequency bytes read after calcit go into report bytes 14-17, and the
            // ramp-frequency bytes go into 10-13.
            BufferOut[14] = XFreqByte1;
            BufferOut[15] = XFreqByte2;
            BufferOut[16] = XFreqByte3;
            BufferOut[17] = XFreqByte4;
            BufferOut[10] = XRampFreqByte1;
            BufferOut[11] = XRampFreqByte2;
            BufferOut[12] = XRampFreqByte3;
            BufferOut[13] = XRampFreqByte4;
            BufferOut[0] = 0;
            BufferOut[1] = 0;
            limitTravel = Conversion.Val(LimitTriggerTravel.Text);
            // Same figure as xpulses, formatted "00000" and then parsed back, so it is rounded to
            // a whole step count before being split into four bytes. For example, 5 / 0.03 =
            // 166.67 is sent as 167.
            object localString = Strings.Format((limitTravel) / Conversion.Val(this.stepmm.Text), "00000");
            LongToBytes(checked((long)System.Math.Round(Conversion.Val(localString))));
            XstepByte1 = btByte[0];
            XstepByte2 = btByte[1];
            XstepByte3 = btByte[2];
            XstepByte4 = btByte[3];
            // Bytes 2-5 carry the X step count, in btByte order.
            BufferOut[2] = XstepByte1;
            BufferOut[3] = XstepByte2;
            BufferOut[4] = XstepByte3;
            BufferOut[5] = XstepByte4;


            // Wire-guide ticks are wire size divided by motor resolution, rounded up so a partial
            // tick still moves. For example, 0.25 / 0.1 = 2.5 gives 3.
            Currentticks1 = Conversion.Val(calculatedwiresize.Text) / Conversion.Val(this.WireMotorResolution.Text);

            Currentticks1 = Math.Ceiling(Currentticks1);

            // With the wire-guide move unchecked, a zero Y count is sent, so only the X part of
            // the command moves.
            if (CheckMoveWireGuide.Checked == false)
            {
                Currentticks1 = 0;
            }
            LongToBytes(Conversions.ToLong(Currentticks1));
            YstepByte1 = btByte[0];
            YstepByte2 = btByte[1];
            YstepByte3 = btByte[2];
            YstepByte4 = btByte[3];

            // Bytes 6-9 carry the Y tick count, in btByte order.
            BufferOut[6] = YstepByte1;
            BufferOut[7] = YstepByte2;
            BufferOut[8] = YstepByte3;
            BufferOut[9] = YstepByte4;

            // Byte 37 reports whether a safety hood is fitted. With no hood, hoodon is forced to
            // "0", which lets every caller's hoodon test pass. With a hood fitted, hoodon is left
            // as it was.
            if (this.SafetyhoodINSTALLED.Checked == false)
            {
                hoodon = "0";
                BufferOut[37] = 0;
            }
            else
            {
                BufferOut[37] = 1;
            }
            // Byte 36 is 1 only when MotorConfig holds exactly the MK5 configuration text. Any
            // other text, including a near match, sends 0.
            if (MotorConfig.Text == "200mm Coil Winder MK5")
            {
                BufferOut[36] = 1;
            }
            else
            {
                BufferOut[36] = 0;
            }

            // Byte 63 is set to 1 for this send. It is cleared again when a reply is seen, and the
            // restore loop overwrites it in any case.
            BufferOut[63] = 1;


            // The first array element is passed by reference, so the report is read starting at
            // BufferOut[0].
            HIDDLLInterface.hidWriteEx(VendorID, ProductID, ref BufferOut[0]);

            okayish = 0;

            // Neither okayish nor stopit changes inside this loop, so it ends only when code run
            // through DoEvents sets one of them to 1. The test is do-while: if stopit is already
            // 1, the body still runs once, checking okayish before it gives up.
            do
            {
                if (Operators.ConditionalCompareObjectEqual(okayish, 1, false) == true)
                {
                    BufferOut[63] = 0;
                    break;
                }
                global::System.Windows.Forms.Application.DoEvents();
            }
            while (Operators.ConditionalCompareObjectEqual(stopit, 1, false) == false);
            okayish = 0;

            // jogit is cleared here. Callers that move afterwards set it to 1 again themselves.
            jogit = 0;
            for (j = 1; j <= 64; j++)
            {
                BufferOut[j] = TEMPBufferOut[j];
            }
        }

        /// <summary>
        /// Runs the hood check on its own, without any move after it.
        /// </summary>
        private void Button60_Click_1(object sender, System.EventArgs e)
        {
            checkhood();
        }

        /// <summary>
        /// Hides the hood-not-shut panel and sends it to the back.
        /// </summary>
        private void Button61_Click_1(object sender, System.EventArgs e)
        {
            hoodnotshut.Visible = false;
            hoodnotshut.SendToBack();
        }

        /// <summary>
        /// Hides the limits-triggered panel and sends it to the back.
        /// </summary>
        private void Button71_Click(object sender, System.EventArgs e)
        {
            Limitsgoneoff.Visible = false;
            Limitsgoneoff.SendToBack();
        }

        /// <summary>
        /// Shows the machine chooser panel over the other controls.
        /// </summary>
        private void Button26_Click(object sender, System.EventArgs e)
        {
            ChooseMachine.Visible = true;
            ChooseMachine.BringToFront();
        }

        /// <summary>
        /// Common end step for every machine choice. It saves whether the chooser should show
        /// again, hides the chooser, then recalculates. Each Choose handler runs its detect routine
        /// before this, so the recalculation and the pitch label use the values that routine left
        /// on the form.
        /// </summary>
        private void machinecheckingselect()
        {
            // MachineChoose is stored as 1 when the show checkbox is ticked, otherwise 0.
            if (ChooseMachineShow.Checked == true)
            {
                global::RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "MachineChoose", 1);
            }
            else
            {
                global::RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "MachineChoose", 0);
            }
            ChooseMachine.Visible = false;
            ChooseMachine.SendToBack();
            calcbobbinwire();
            calculateitnow1();
            // The pitch label shows the numeric part of stepmm. For example, "0.0125" shows as
            // "0.0125 mm", and text with no leading number shows "0 mm".
            this.PitchCalcW.Text = Conversions.ToString(Conversion.Val(this.stepmm.Text)) + " mm";
        }

        /// <summary>
        /// Stores "Mini" as MachineModel, applies the Mini settings through minidetected, then
        /// finishes through machinecheckingselect. The other Choose handlers follow the same three
        /// steps with their own model string and detect routine.
        /// </summary>
        private void ChooseMini_Click(object sender, System.EventArgs e)
        {
            global::RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "MachineModel", "Mini");

            minidetected();
            machinecheckingselect();
        }

        private void Choose200mmMK4_Click(object sender, System.EventArgs e)
        {
            global::RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "MachineModel", "200mmMK4");

            mmdetected();
            machinecheckingselect();
        }

        private void Choose200mmMK5_Click(object sender, System.EventArgs e)
        {
            global::RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "MachineModel", "200mmMK5");

            mmdetectedMK5();
            machinecheckingselect();
        }

        private void ChooseQUAD_Click(object sender, System.EventArgs e)
        {
            global::RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "MachineModel", "Quad");

            QuadDetect();
            machinecheckingselect();
        }

        private void ChooseCustom_Click(object sender, System.EventArgs e)
        {
            global::RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "MachineModel", "Custom");

            customdetected();
            machinecheckingselect();
        }

        /// <summary>
        /// Runs on every text change, so each keystroke rewrites the saved value. The numeric
        /// prefix is stored as a number: "12.5" stores 12.5, and text with no leading number stores
        /// 0.
        /// </summary>
        private void LimitTriggerTravel_TextChanged(object sender, System.EventArgs e)
        {
            global::RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "LimitTriggerTravel", Conversion.Val(this.LimitTriggerTravel.Text));
        }

        /// <summary>
        /// Moves the wire guide back on the main tab. It checks that a third axis is ticked and
        /// that the status box does not read "Un-Plugged", then disables the controls and calls
        /// checkhood. The guide moves only if hoodon is not "1" afterwards.
        /// </summary>
        private void Button23_Click(object sender, System.EventArgs e)
        {
            // stopit is cleared so that a stop left over from an earlier move does not end
            // checkhood's wait after a single pass.
            stopit = 0;
            if (this.AxisTHREE.Checked == false)
            {
                MessageBox.Show("There is no 3rd Axis installed", "CNC Design Coil Winder Arm Controller Software");
            }
            else if (Operators.CompareString(TextBox40.Text, "Un-Plugged", false) == 0)
            {
                MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software");
            }
            else
            {
                // Controls are disabled before checkhood here, so they stay disabled during the
                // hood wait as well as the move. The forward button disables them only after the
                // check.
                this.HomeAxisthree.Enabled = false;
                this.Button22.Enabled = false;
                this.Button23.Enabled = false;
                this.AxisThreeTRAVEL.Enabled = false;
                this.CheckMoveWireGuide.Enabled = false;
                this.Button12.Enabled = true;
                this.Button21.Enabled = false;
                this.DisengageMotors.Enabled = false;
                this.Button25.Enabled = false;
                this.Button24.Enabled = false;
                this.reversebobbinjog.Enabled = false;
                this.forwardbobbinjog.Enabled = false;
                this.CheckBox3.Enabled = false;
                this.TextBox39.Enabled = false;
                this.bobbinjogrev.Enabled = false;
                this.HomeAxisthree.Enabled = false;
                this.Button22.Enabled = false;
                this.Button23.Enabled = false;
                this.AxisThreeTRAVEL.Enabled = false;
                this.AxisThreeOFFSET.Enabled = false;
                this.homeit.Enabled = false;
                this.OffsetMM.Enabled = false;
                checkhood();
                global::System.Windows.Forms.Application.DoEvents();
                // A hood that is not installed always passes, because checkhood sets hoodon to
                // "0". An installed hood passes unless hoodon holds "1".
                if (Operators.ConditionalCompareObjectEqual(hoodon, "1", false) == false)
                {
                    // whattab 1 marks the main tab for the move routines, and homeoption 0 marks a
                    // plain move rather than homing. jogit is set again because checkhood cleared
                    // it.
                    whattab = 1;
                    homeoption = 0;
                    jogit = 1;
                    moveguideback();
                    jogit = 0;
                }
            }
            // This re-enable block runs on every path, including the two error-message branches
            // and a blocked hood. The axis and limit controls return only when their checkboxes
            // are ticked. Button12 is the one control left disabled afterwards.
            if (this.AxisTHREE.Checked == true)
            {
                this.HomeAxisthree.Enabled = true;
                this.Button22.Enabled = true;
                this.Button23.Enabled = true;
                this.AxisThreeTRAVEL.Enabled = true;
            }
            this.reversebobbinjog.Enabled = true;
            this.forwardbobbinjog.Enabled = true;
            if (this.limitinstalled.Checked == true)
            {
                this.homeit.Enabled = true;
                this.OffsetMM.Enabled = true;
            }
            this.returntozero.Enabled = true;
            this.Button12.Enabled = false;
            this.Button24.Enabled = true;
            this.Button25.Enabled = true;
            this.Button21.Enabled = true;
            this.LoadSaveBobbin.Enabled = true;
            if (this.limitinstalled.Checked == true)
            {
                this.homeit.Enabled = true;
                this.OffsetMM.Enabled = true;
            }
            readone = 0;
            if (this.AxisTHREE.Checked == true)
            {
                this.HomeAxisthree.Enabled = true;
                this.Button22.Enabled = true;
                this.Button23.Enabled = true;
                this.AxisThreeTRAVEL.Enabled = true;
                this.AxisThreeOFFSET.Enabled = true;
            }
            this.Button4.Enabled = true;
            this.Button6.Enabled = true;
            this.GroupBox3.Enabled = true;
            this.Button25.Enabled = true;
            this.Button24.Enabled = true;
            this.CheckMoveWireGuide.Enabled = true;
            this.CheckBox3.Enabled = true;
            this.TextBox39.Enabled = true;
            this.bobbinjogrev.Enabled = true;
            this.DisengageMotors.Enabled = true;
        }

        /// <summary>
        /// Moves the wire guide forward on the main tab, with the same axis, connection and hood
        /// checks as the back button. Here the controls are disabled only after the hood check
        /// passes.
        /// </summary>
        private void Button22_Click_1(object sender, System.EventArgs e)
        {
            stopit = 0;
            if (this.AxisTHREE.Checked == false)
            {
                MessageBox.Show("There is no 3rd Axis installed", "CNC Design Coil Winder Arm Controller Software");
            }
            else if (Operators.CompareString(TextBox40.Text, "Un-Plugged", false) == 0)
            {
                MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software");
            }
            else
            {
                checkhood();
                global::System.Windows.Forms.Application.DoEvents();
                if (Operators.ConditionalCompareObjectEqual(hoodon, "1", false) == false)
                {
                    this.homeit.Enabled = false;
                    this.OffsetMM.Enabled = false;
                    this.AxisThreeOFFSET.Enabled = false;
                    whattab = 1;
                    this.HomeAxisthree.Enabled = false;
                    this.Button22.Enabled = false;
                    this.Button23.Enabled = false;
                    this.AxisThreeTRAVEL.Enabled = false;
                    this.Button12.Enabled = true;
                    this.Button21.Enabled = false;
                    this.CheckMoveWireGuide.Enabled = false;
                    this.CheckBox3.Enabled = false;
                    this.TextBox39.Enabled = false;
                    this.bobbinjogrev.Enabled = false;
                    this.Button25.Enabled = false;
                    this.Button24.Enabled = false;
                    this.reversebobbinjog.Enabled = false;
                    this.forwardbobbinjog.Enabled = false;
                    this.HomeAxisthree.Enabled = false;
                    this.Button22.Enabled = false;
                    this.Button23.Enabled = false;
                    this.AxisThreeTRAVEL.Enabled = false;
                    this.DisengageMotors.Enabled = false;
                    jogit = 1;
                    moveguideforward();
                    jogit = 0;
                }
            }
            if (this.AxisTHREE.Checked == true)
            {
                this.HomeAxisthree.Enabled = true;
                this.Button22.Enabled = true;
                this.Button23.Enabled = true;
                this.AxisThreeTRAVEL.Enabled = true;
            }
            this.reversebobbinjog.Enabled = true;
            this.forwardbobbinjog.Enabled = true;
            if (this.limitinstalled.Checked == true)
            {
                this.homeit.Enabled = true;
                this.OffsetMM.Enabled = true;
            }
            this.returntozero.Enabled = true;
            this.Button12.Enabled = false;
            this.Button24.Enabled = true;
            this.Button25.Enabled = true;
            this.Button21.Enabled = true;
            this.LoadSaveBobbin.Enabled = true;
            if (this.limitinstalled.Checked == true)
            {
                this.homeit.Enabled = true;
                this.OffsetMM.Enabled = true;
            }
            readone = 0;
            if (this.AxisTHREE.Checked == true)
            {
                this.HomeAxisthree.Enabled = true;
                this.Button22.Enabled = true;
                this.Button23.Enabled = true;
                this.AxisThreeTRAVEL.Enabled = true;
                this.AxisThreeOFFSET.Enabled = true;
            }
            this.Button4.Enabled = true;
            this.Button6.Enabled = true;
            this.GroupBox3.Enabled = true;
            this.Button25.Enabled = true;
            this.Button24.Enabled = true;
            this.CheckMoveWireGuide.Enabled = true;
            this.CheckBox3.Enabled = true;
            this.TextBox39.Enabled = true;
            this.bobbinjogrev.Enabled = true;
            this.DisengageMotors.Enabled = true;
        }

        /// <summary>
        /// Homes the wire guide on the main tab through homeguide, after the axis, connection and
        /// hood checks. stopit is cleared only when both checks pass.
        /// </summary>
        private void HomeAxisthree_Click(object sender, System.EventArgs e)
        {
            if (this.AxisTHREE.Checked == false)
            {
                MessageBox.Show("There is no 3rd Axis installed", "CNC Design Coil Winder Arm Controller Software");
            }
            else if (Operators.CompareString(TextBox40.Text, "Un-Plugged", false) == 0)
            {
                MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software");
            }
            else
            {
                stopit = 0;
                checkhood();
                global::System.Windows.Forms.Application.DoEvents();
                if (Operators.ConditionalCompareObjectEqual(hoodon, "1", false) == false)
                {
                    this.HomeAxisthree.Enabled = false;
                    this.Button22.Enabled = false;
                    this.Button23.Enabled = false;
                    this.AxisThreeTRAVEL.Enabled = false;
                    this.homeit.Enabled = false;
                    this.OffsetMM.Enabled = false;
                    this.CheckMoveWireGuide.Enabled = false;
                    this.AxisThreeOFFSET.Enabled = false;
                    whattab = 1;
                    this.HomeAxisthree.Enabled = false;
                    this.Button22.Enabled = false;
                    this.Button23.Enabled = false;
                    this.AxisThreeTRAVEL.Enabled = false;
                    this.Button12.Enabled = true;
                    this.Button21.Enabled = false;
                    this.Button25.Enabled = false;
                    this.Button24.Enabled = false;
                    this.reversebobbinjog.Enabled = false;
                    this.forwardbobbinjog.Enabled = false;
                    this.CheckBox3.Enabled = false;
                    this.TextBox39.Enabled = false;
                    this.bobbinjogrev.Enabled = false;
                    this.HomeAxisthree.Enabled = false;
                    this.Button22.Enabled = false;
                    this.Button23.Enabled = false;
                    this.AxisThreeTRAVEL.Enabled = false;
                    this.DisengageMotors.Enabled = false;
                    // An empty offset box is filled with "10" before homing, so homeguide always
                    // has an offset value to put into the travel box.
                    if (Operators.CompareString(AxisThreeOFFSET.Text, "", false) == 0)
                    {
                        AxisThreeOFFSET.Text = "10";
                    }
                    homeguide();
                    if (this.AxisTHREE.Checked == true)
                    {
                        this.HomeAxisthree.Enabled = true;
                        this.Button22.Enabled = true;
                        this.Button23.Enabled = true;
                        this.AxisThreeTRAVEL.Enabled = true;
                    }
                    this.reversebobbinjog.Enabled = true;
                    this.forwardbobbinjog.Enabled = true;
                    if (this.limitinstalled.Checked == true)
                    {
                        this.homeit.Enabled = true;
                        this.OffsetMM.Enabled = true;
                    }
                    this.returntozero.Enabled = true;
                    this.Button12.Enabled = false;
                    this.Button24.Enabled = true;
                    this.Button25.Enabled = true;
                    this.Button21.Enabled = true;
                    this.LoadSaveBobbin.Enabled = true;
                    if (this.limitinstalled.Checked == true)
                    {
                        this.homeit.Enabled = true;
                        this.OffsetMM.Enabled = true;
                    }
                    readone = 0;
                    if (this.AxisTHREE.Checked == true)
                    {
                        this.HomeAxisthree.Enabled = true;
                        this.Button22.Enabled = true;
                        this.Button23.Enabled = true;
                        this.AxisThreeTRAVEL.Enabled = true;
                        this.AxisThreeOFFSET.Enabled = true;
                    }
                    this.Button4.Enabled = true;
                    this.Button6.Enabled = true;
                    this.GroupBox3.Enabled = true;
                    this.Button25.Enabled = true;
                    this.Button24.Enabled = true;
                }
            }
            // These axis controls and the checkboxes after them are re-enabled on every path,
            // including when a check failed or the hood blocked the move.
            if (this.AxisTHREE.Checked == true)
            {
                this.HomeAxisthree.Enabled = true;
                this.Button22.Enabled = true;
                this.Button23.Enabled = true;
                this.AxisThreeTRAVEL.Enabled = true;
            }
            this.CheckMoveWireGuide.Enabled = true;
            this.CheckBox3.Enabled = true;
            this.TextBox39.Enabled = true;
            this.bobbinjogrev.Enabled = true;
            this.DisengageMotors.Enabled = true;
        }

        /// <summary>
        /// Homes the wire guide in two steps: a back move with homeoption 1, then, unless stopped,
        /// a forward move with homeoption 1. While both moves run, the active tab's travel box
        /// holds that tab's offset text. The original travel text is put back afterwards, whether
        /// or not the homing was stopped. For example, travel "40" and offset "10" show "10" during
        /// homing and "40" after.
        /// </summary>
        private void homeguide()
        {
            stopit = 0;
            homeoption = 1;

            object Temph;

            // whattab 1 selects the main-tab boxes; any other value selects the AD tab boxes.
            if (Operators.ConditionalCompareObjectEqual(whattab, 1, false) == true)
            {
                Temph = AxisThreeTRAVEL.Text;
                AxisThreeTRAVEL.Text = AxisThreeOFFSET.Text;
            }
            else
            {
                Temph = this.ADAxisThreeTRAVEL.Text;
                ADAxisThreeTRAVEL.Text = ADAxisThreeOFFSET.Text;
            }
            moveguideback();

            // homeoption is cleared between the moves, so a stop during the back move leaves it at
            // 0.
            homeoption = 0;


            // The forward step runs only if the back move did not end with stopit set to 1.
            if (Operators.ConditionalCompareObjectEqual(stopit, 1, false) == false)
            {
                homeoption = 1;
                moveguideforward();

                homeoption = 0;
            }

            if (Operators.ConditionalCompareObjectEqual(whattab, 1, false) == true)
            {
                AxisThreeTRAVEL.Text = Conversions.ToString(Temph);
            }
            else
            {
                ADAxisThreeTRAVEL.Text = Conversions.ToString(Temph);
            }
            homeoption = 0;

            // Both position displays are zeroed only after a homing that was not stopped. A
            // stopped homing leaves them unchanged.
            if (Operators.ConditionalCompareObjectEqual(stopit, 1, false) == false)
            {
                GPOS.Text = "00.0000";
                ADGpos.Text = "00.0000";
            }
        }

        /// <summary>
        /// Makes the offset box editable and waits, pumping UI events, until editinginrpogress is
        /// set back to 0 from outside this loop. The box is then locked again and Button21
        /// re-enabled.
        /// </summary>
        private void AxisThreeOFFSET_click(object sender, System.EventArgs e)
        {
            AxisThreeOFFSET.ReadOnly = false;
            editinginrpogress = 1;
            editing.Visible = true;
            this.Button21.Enabled = false;
            while (true)
            {
                if (Operators.ConditionalCompareObjectEqual(editinginrpogress, 0, false) == true)
                {
                    break;
                }
                global::System.Windows.Forms.Application.DoEvents();
            }
            editing.Visible = false;
            AxisThreeOFFSET.ReadOnly = true;
            this.Button21.Enabled = true;
            // Offsets above 55 are capped, so "60" becomes "55". Smaller and negative values are
            // left as typed. Unlike the travel handler, nothing is written to the registry here.
            if (Conversion.Val(AxisThreeOFFSET.Text) > 55.0)
            {
                AxisThreeOFFSET.Text = Conversions.ToString(55);
            }
        }

        /// <summary>
        /// Same edit wait as the offset box. When editing ends, the numeric value of the travel box
        /// is saved under the "basic" subkey, with no upper cap.
        /// </summary>
        private void AxisThreeTRAVEL_click(object sender, System.EventArgs e)
        {
            AxisThreeTRAVEL.ReadOnly = false;
            editinginrpogress = 1;
            editing.Visible = true;
            this.Button21.Enabled = false;
            while (true)
            {
                if (Operators.ConditionalCompareObjectEqual(editinginrpogress, 0, false) == true)
                {
                    break;
                }
                global::System.Windows.Forms.Application.DoEvents();
            }
            editing.Visible = false;
            global::RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic", "AxisThreeTRAVEL", Conversion.Val(AxisThreeTRAVEL.Text));
            AxisThreeTRAVEL.ReadOnly = true;
            this.Button21.Enabled = true;
        }

        /// <summary>
        /// Switches the help area from the standard command list to the script information panel,
        /// and hides Panel2.
        /// </summary>
        private void Button62_Click(object sender, System.EventArgs e)
        {
            standcoms.Visible = false;
            standcoms.SendToBack();
            Scriptinfo.Visible = true;
            Scriptinfo.BringToFront();
            Panel2.Visible = false;
            Panel2.SendToBack();
        }

        /// <summary>
        /// Opens the extra script commands view. It shows Panel2 with Label53 moved to (30, 18),
        /// hides Label303, and shows the comment and pause-message inputs.
        /// </summary>
        private void Button72_Click(object sender, System.EventArgs e)
        {
            Scriptinfo.Visible = false;
            Scriptinfo.SendToBack();
            MoreScriptCommands.Visible = true;
            MoreScriptCommands.BringToFront();
            Panel2.Visible = true;
            Panel2.BringToFront();
            this.Label53.Visible = true;
            {
                var withBlock = this.Label53;
                withBlock.Location = new System.Drawing.Point(30, 18);
            }
            this.Label303.Visible = false;
            MoreAddcommand.Visible = true;
            AddCommentCheck.Visible = true;
            ADcomment.Visible = true;
            AddPauseMessageCheck.Visible = true;
            ADpauseMessage.Visible = true;
        }

        /// <summary>
        /// Moves the wire guide back from the AD tab. The checks and hood test match the main-tab
        /// back button, but whattab is set to 2 and the AD tab's controls are disabled.
        /// </summary>
        private void Button74_Click(object sender, System.EventArgs e)
        {
            stopit = 0;
            if (this.AxisTHREE.Checked == false)
            {
                MessageBox.Show("There is no 3rd Axis installed", "CNC Design Coil Winder Arm Controller Software");
            }
            else if (Operators.CompareString(TextBox40.Text, "Un-Plugged", false) == 0)
            {
                MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software");
            }
            else
            {
                checkhood();
                global::System.Windows.Forms.Application.DoEvents();
                if (Operators.ConditionalCompareObjectEqual(hoodon, "1", false) == false)
                {
                    whattab = 2;
                    this.Button74.Enabled = false;
                    this.Button73.Enabled = false;
                    this.ADButton25.Enabled = false;
                    this.ADButton24.Enabled = false;
                    this.Button74.Enabled = false;
                    this.Button73.Enabled = false;
                    this.ADAxisThreeTRAVEL.Enabled = false;
                    this.ADBobbinjogR.Enabled = false;
                    this.ADBobbinjogF.Enabled = false;
                    this.ADDisengageMotors.Enabled = false;
                    this.ADhomeit.Enabled = false;
                    this.ADButton18.Enabled = false;
                    this.ADhomeit.Enabled = false;
                    this.ADButton12.Enabled = true;
                    this.Button8.Enabled = false;
                    this.ADHomeAxisthree.Enabled = false;
                    homeoption = 0;
                    jogit = 1;
                    moveguideback();
                    jogit = 0;
                }
            }
            // The re-enable block runs on every path, including the error branches. ADhomeit
            // returns only when a limit switch is ticked, and the AD third-axis controls only when
            // the axis is ticked. ADButton12 is left disabled.
            this.Button74.Enabled = true;
            this.Button73.Enabled = true;
            if (this.limitinstalled.Checked == true)
            {
                this.ADhomeit.Enabled = true;
            }
            this.ADreturntozero.Enabled = true;
            this.Button8.Enabled = true;
            this.Button14.Enabled = true;
            this.Button7.Enabled = true;
            this.ADButton7.Enabled = true;
            this.Button20.Enabled = true;
            this.ADmsover.Enabled = true;
            this.GroupBox5.Enabled = true;
            this.GroupBox9.Enabled = true;
            this.GroupBox1.Enabled = true;
            this.Button7.Enabled = true;
            if (this.limitinstalled.Checked == true)
            {
                this.ADhomeit.Enabled = true;
            }
            this.ADGroupBox27.Enabled = true;
            this.ADGroupBox30.Enabled = true;
            this.ADGroupBox29.Enabled = true;
            this.ADGroupBox31.Enabled = true;
            this.ADGroupBox28.Enabled = true;
            this.ADGroupBox26.Enabled = true;
            this.ADGroupBox25.Enabled = true;
            this.ADGroupBox24.Enabled = true;
            this.GroupBox11.Enabled = true;
            this.GroupBox18.Enabled = true;
            this.GroupBox14.Enabled = true;
            this.GroupBox17.Enabled = true;
            this.GroupBox16.Enabled = true;
            this.GroupBox15.Enabled = true;
            this.GroupBox12.Enabled = true;
            this.GroupBox10.Enabled = true;
            this.ADButton12.Enabled = false;
            this.ADBobbinjogR.Enabled = true;
            this.ADBobbinjogF.Enabled = true;
            this.ADButton25.Enabled = true;
            this.ADButton24.Enabled = true;
            this.ADButton18.Enabled = true;
            this.ADDisengageMotors.Enabled = true;
            this.Button8.Enabled = true;
            if (this.AxisTHREE.Checked == true)
            {
                this.Button74.Enabled = true;
                this.Button73.Enabled = true;
                this.ADHomeAxisthree.Enabled = true;
                this.ADAxisThreeTRAVEL.Enabled = true;
            }
        }
    }
}
