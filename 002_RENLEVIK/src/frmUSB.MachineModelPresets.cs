/*
 * Sets the form up for each supported machine and keeps its derived speeds current. Each preset
 * method fills in the motor step counts, ball screw pitch and accessory checkboxes, and enables or
 * disables the homing and third-axis controls. It then writes the configuration name under the
 * current user's registry key and recomputes the jog, bobbin jog and seek frequencies from the
 * speed multipliers. The TextChanged handlers repeat that frequency math whenever steps per
 * revolution or pitch change, so stepmm and the multipliers follow the inputs. Seekitnow runs a
 * two-move homing sequence through calcit and sendit, pumping messages until a reply or completion
 * flag arrives, then restores the user's increment settings.
 */
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace RENLEVIK
{
    public partial class frmUSB : System.Windows.Forms.Form
    {
        /// <summary>
        /// Homes the feeder in two moves: a long seek toward the homing switch at SeekFspeed, then
        /// a move back by the offset for the current tab at the Jogs frequency. Each move is built
        /// by setting the shared bit, pulse and speed fields and then calling calcit before sendit.
        /// The method blocks its caller while it pumps messages, until each move is reported.
        /// </summary>
        private void Seekitnow()
        {
            okayish = 0;
            buffermode = 0;
            // itisrunning stays 1 for the whole sequence and is cleared only at the end.
            itisrunning = 1;
            // The user's increment entries are saved here, because both boxes are overwritten with
            // 20 for the homing moves and put back at the end.
            tempstep = Conversion.Val(increments.Text);
            adtempstep = Conversion.Val(ADincrements.Text);
            homeoption = 1;
            // Feeder direction for the seek: with ReverseFeeder checked bit0 is 0, otherwise 1.
            // The back-off move below uses the opposite value, so the second move runs the other
            // way.
            if (ReverseFeeder.Checked)
            {
                bit0value = Conversions.ToString(0);
            }
            else
            {
                bit0value = Conversions.ToString(1);
            }
            // The bobbin bit gets the same value on both moves.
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
            // Seek speed is the HomeAspeed entry times the feeder multiplier, e.g. 50 × 13.33 ≈
            // 667, and it is copied into basespeed for this move.
            SeekFspeed.Text = Conversions.ToString(Conversion.Val(HomeAspeed.Text) * Conversion.Val(FEEDERspeedmultiplier.Text));
            basespeed.Text = Conversions.ToString(Conversion.Val(SeekFspeed.Text));
            bit4value = Conversions.ToString(0);
            bit5value = Conversions.ToString(1);
            bit6value = Conversions.ToString(1);
            bit7value = Conversions.ToString(0);
            ypulses.Text = "0";
            windings = 0;

            // The seek distance, in the same units as the pitch; it is divided by stepmm below to
            // get a feeder pulse count.
            tempwirecalc = 8000;

            // Distance over distance-per-step gives pulses, and the "00000" format pads to at
            // least five digits: 8000 / 0.5 = 16000 stays 16000, while 120 / 0.5 = 240 becomes
            // 00240.
            xpulses.Text = Strings.Format(Operators.DivideObject(tempwirecalc, Conversion.Val(stepmm.Text)), "00000");
            increments.Text = "20";
            ADincrements.Text = "20";
            // Every field above is set before calcit and sendit run; the second move repeats the
            // same pair after its own fields are set.
            calcit();
            sendit();
            // Clearing the reply box first keeps an earlier LH reply from ending the wait below at
            // once.
            replyback.Text = "--";
            // Application.DoEvents keeps the form's events running so replyback can change; the
            // loop has no timeout and spins for as long as the text differs from LH.
            do
                Application.DoEvents();
            while (!(replyback.Text == "LH")); // we know that the homing switch will always get detected before the other one :)
            Application.DoEvents();
            // Delay(600) sits between the stop at the switch and the start of the reverse move.
            Delay(600);  // give it a little time before going back
            homeoption = 1;
            // limitsenable is held at 0 while the back-off move is prepared and sent, and set back
            // to 1 once sendit returns.
            limitsenable = 0;
            okayish = 0;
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
            // Speed should be set here
            basespeed.Text = Conversions.ToString(Conversion.Val(Jogs.Text));

            bit4value = Conversions.ToString(0);
            bit5value = Conversions.ToString(1);
            bit6value = Conversions.ToString(1);
            bit7value = Conversions.ToString(0);
            ypulses.Text = "0";
            windings = 0;
            // The back-off distance depends on whattab: 1 uses OffsetMM, 2 ADOffsetMM and 4
            // SinBethomingoffset. For any other value tempwirecalc keeps the 8000 set for the
            // seek.
            if (Operators.ConditionalCompareObjectEqual(whattab, 1, false))
                tempwirecalc = Conversion.Val(OffsetMM.Text);
            if (Operators.ConditionalCompareObjectEqual(whattab, 2, false))
                tempwirecalc = Conversion.Val(ADOffsetMM.Text);
            if (Operators.ConditionalCompareObjectEqual(whattab, 4, false))
                tempwirecalc = Conversion.Val(SinBethomingoffset.Text);
            xpulses.Text = Strings.Format(Operators.DivideObject(tempwirecalc, Conversion.Val(stepmm.Text)), "00000");
            increments.Text = "20";
            ADincrements.Text = "20";
            calcit();
            sendit();
            limitsenable = 1;
            // commanddone is cleared here and the loop below has no timeout, so the method returns
            // only after commanddone becomes 1.
            commanddone = 0;
            while (true)
            {
                if (Operators.ConditionalCompareObjectEqual(commanddone, 1, false))
                    break;
                Application.DoEvents();
            }
            // Now reset back to where we were :)
            homeoption = 0;
            // The increments come back as Val results, not the original text, so an entry such as
            // 12abc is restored as 12.
            itisrunning = 0;
            increments.Text = Conversions.ToString(tempstep);
            ADincrements.Text = Conversions.ToString(adtempstep);
        }
        private void jogspeed_TextChanged(object sender, EventArgs e)
        {
        }

        private void Timer2_Tick(object sender, EventArgs e)
        {
            // timmerout counts Timer2 ticks; it is typed as object, so the addition is late bound
            // through Operators.AddObject.
            timmerout = Operators.AddObject(timmerout, 1);
        }

        private void stepsrev_TextChanged(object sender, EventArgs e)
        {
            // Multiplying steps per revolution by about one sixtieth turns a per-minute rate into
            // a per-second one: 800 × 0.01666 ≈ 13.33, so a BobJogSpeed of 60 gives a
            // BobbinJogFreq of about 800.
            speedmultiplier.Text = Conversions.ToString(Conversion.Val(stepsrev.Text) * 0.01666666666); // new as of version 3.1
            FEEDERspeedmultiplier.Text = Conversions.ToString(Conversion.Val(FeederStepsPerRev.Text) * 0.01666666666); // new as of version 3.1
            // The multipliers are written first because the three derived speeds here read them
            // back from their text boxes.
            Jogs.Text = Conversions.ToString(Conversion.Val(RPMtoFREQ.Text) * Conversion.Val(FEEDERspeedmultiplier.Text));
            BobbinJogFreq.Text = Conversions.ToString(Conversion.Val(BobJogSpeed.Text) * Conversion.Val(speedmultiplier.Text));
            SeekFspeed.Text = Conversions.ToString(Conversion.Val(HomeAspeed.Text) * Conversion.Val(FEEDERspeedmultiplier.Text));
        }

        private void ballscrewpitch_TextChanged(object sender, EventArgs e)
        {
            // stepmm is pitch divided by feeder steps per revolution, so a pitch of 4 over 1600
            // steps gives 0.0025 per step; Seekitnow divides distances by it to get pulse counts.
            stepmm.Text = Conversions.ToString(Conversion.Val(ballscrewpitch.Text) / Conversion.Val(FeederStepsPerRev.Text));
            FEEDERspeedmultiplier.Text = Conversions.ToString(Conversion.Val(FeederStepsPerRev.Text) * 0.01666666666); // new as of version 3.1
            Jogs.Text = Conversions.ToString(Conversion.Val(RPMtoFREQ.Text) * Conversion.Val(FEEDERspeedmultiplier.Text));
            BobbinJogFreq.Text = Conversions.ToString(Conversion.Val(BobJogSpeed.Text) * Conversion.Val(speedmultiplier.Text));
            SeekFspeed.Text = Conversions.ToString(Conversion.Val(HomeAspeed.Text) * Conversion.Val(FEEDERspeedmultiplier.Text));
        }
        /// <summary>
        /// Repeats the pitch handler's recalculation, since stepmm and the feeder multiplier both
        /// depend on FeederStepsPerRev.
        /// </summary>
        private void FeederStepsPerRev_TextChanged(object sender, EventArgs e)
        {
            stepmm.Text = Conversions.ToString(Conversion.Val(ballscrewpitch.Text) / Conversion.Val(FeederStepsPerRev.Text));
            FEEDERspeedmultiplier.Text = Conversions.ToString(Conversion.Val(FeederStepsPerRev.Text) * 0.01666666666); // new as of version 3.1
            Jogs.Text = Conversions.ToString(Conversion.Val(RPMtoFREQ.Text) * Conversion.Val(FEEDERspeedmultiplier.Text));
            BobbinJogFreq.Text = Conversions.ToString(Conversion.Val(BobJogSpeed.Text) * Conversion.Val(speedmultiplier.Text));
            SeekFspeed.Text = Conversions.ToString(Conversion.Val(HomeAspeed.Text) * Conversion.Val(FEEDERspeedmultiplier.Text));
        }
        /// <summary>
        /// Preset with 800 bobbin steps, 80 feeder steps, pitch 1 and the feeder reversed, for
        /// which the stepmm formula gives 1/80 = 0.0125. Limit switches, e-stop and homing follow
        /// the MiniESkit checkbox, whose state is also saved to the registry as 1 or 0.
        /// </summary>
        private void minidetected()
        {
            stepsrev.Text = "800";
            FeederStepsPerRev.Text = "80";
            MotorConfig.Text = "Mini Coil Winder";
            ballscrewpitch.Text = "1";
            ReverseFeeder.Checked = true;
            limitinstalled.Checked = false;
            SafetyhoodINSTALLED.Checked = false;
            esinstalled.Checked = false;
            RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "Motorconfig", MotorConfig.Text);
            // Without the kit the homing buttons and the offset box are disabled, so homing cannot
            // be started from them.
            if (MiniESkitinstalled.Checked)
            {
                limitinstalled.Checked = true;
                esinstalled.Checked = true;
                homeit.Enabled = true;
                OffsetMM.Enabled = true;
                ADhomeit.Enabled = true;
                RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "MiniESkit", 1);
            }
            else
            {
                limitinstalled.Checked = false;
                esinstalled.Checked = false;
                homeit.Enabled = false;
                OffsetMM.Enabled = false;
                ADhomeit.Enabled = false;
                RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "MiniESkit", 0);
            }
            // This preset has no third axis: the third-axis controls are disabled, and the aux
            // mappings are reset to index 0 but left editable.
            SinBEThome.Enabled = false;
            HomeAxisthree.Enabled = false;
            StartAuxMap.SelectedIndex = 0;
            StartAuxMap.Enabled = true;
            StopAuxMap.SelectedIndex = 0;
            StopAuxMap.Enabled = true;
            PauseAuxMap.SelectedIndex = 0;
            PauseAuxMap.Enabled = true;
            HomeAuxMap.SelectedIndex = 0;
            HomeAuxMap.Enabled = true;
            AxisTHREE.Checked = false;
            Button22.Enabled = false;
            Button23.Enabled = false;
            AxisThreeTRAVEL.Enabled = false;
            AxisThreeOFFSET.Enabled = false;
            Button73.Enabled = false;
            Button74.Enabled = false;
            ADAxisThreeTRAVEL.Enabled = false;
            ADAxisThreeOFFSET.Enabled = false;
            ADHomeAxisthree.Enabled = false;
            CheckMoveWireGuide.Enabled = false;
            CheckMoveWireGuide.Checked = false;
            // The derived speeds are recomputed last so they use whatever multipliers are in the
            // boxes after the new step counts were entered.
            Jogs.Text = Conversions.ToString(Conversion.Val(RPMtoFREQ.Text) * Conversion.Val(FEEDERspeedmultiplier.Text));
            BobbinJogFreq.Text = Conversions.ToString(Conversion.Val(BobJogSpeed.Text) * Conversion.Val(speedmultiplier.Text));
            SeekFspeed.Text = Conversions.ToString(Conversion.Val(HomeAspeed.Text) * Conversion.Val(FEEDERspeedmultiplier.Text));
            thirdaxisadd.Enabled = false;
        }
        /// <summary>
        /// Restores a user-defined setup from the registry. Each option falls back to unchecked or
        /// a fixed default when its value is missing, and the third axis is disabled whatever is
        /// stored.
        /// </summary>
        private void customdetected()
        {
            MotorConfig.Text = "Custom";
            RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "Motorconfig", MotorConfig.Text);
            object regkey;
            // A stored value must equal 1 to check the box; a missing value or any other number
            // leaves it unchecked. The same pattern repeats for the e-stop, hood, bobbin and
            // feeder flags.
            if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "limitsinstalled", null) == null)
            {
                limitinstalled.Checked = false;
            }
            else
            {
                regkey = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "limitsinstalled", null);
                if (Operators.ConditionalCompareObjectEqual(regkey, 1, false))
                {
                    limitinstalled.Checked = true;
                }
                else
                {
                    limitinstalled.Checked = false;
                }
            }
            if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "esinstalled", null) == null)
            {
                esinstalled.Checked = false;
            }
            else
            {
                regkey = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "esinstalled", null);
                if (Operators.ConditionalCompareObjectEqual(regkey, 1, false))
                {
                    esinstalled.Checked = true;
                }
                else
                {
                    esinstalled.Checked = false;
                }
            }
            if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "SafetyHoodinstalled", null) == null)
            {
                SafetyhoodINSTALLED.Checked = false;
            }
            else
            {
                regkey = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "SafetyHoodinstalled", null);
                if (Operators.ConditionalCompareObjectEqual(regkey, 1, false))
                {
                    SafetyhoodINSTALLED.Checked = true;
                }
                else
                {
                    SafetyhoodINSTALLED.Checked = false;
                }
            }
            if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "Reversebobbin", null) == null)
            {
                Reversebobbin.Checked = false;
            }
            else
            {
                regkey = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "Reversebobbin", null);
                if (Operators.ConditionalCompareObjectEqual(regkey, 1, false))
                {
                    Reversebobbin.Checked = true;
                }
                else
                {
                    Reversebobbin.Checked = false;
                }
            }
            if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "Reversefeeder", null) == null)
            {
                ReverseFeeder.Checked = false;
            }
            else
            {
                regkey = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "Reversefeeder", null);
                if (Operators.ConditionalCompareObjectEqual(regkey, 1, false))
                {
                    ReverseFeeder.Checked = true;
                }
                else
                {
                    ReverseFeeder.Checked = false;
                }
            }
            // The box is filled from the stored value first and overwritten with a default if that
            // value is absent: 1000 for the wire guide speed, 2000 for both step counts and 5 for
            // the pitch.
            regkey = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "WIREGUIDEspeed", null);
            WIREGUIDEspeed.Text = Conversions.ToString(regkey);
            if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "WIREGUIDEspeed", null) == null)
            {
                WIREGUIDEspeed.Text = "1000";
            }
            regkey = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "SPBR", null);
            stepsrev.Text = Conversions.ToString(regkey);
            if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "SPBR", null) == null)
            {
                stepsrev.Text = "2000";
            }
            regkey = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "SPFR3", null);
            FeederStepsPerRev.Text = Conversions.ToString(regkey);
            if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "SPFR3", null) == null)
            {
                FeederStepsPerRev.Text = "2000";
            }
            regkey = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "BSP", null);
            ballscrewpitch.Text = Conversions.ToString(regkey);
            if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "BSP", null) == null)
            {
                ballscrewpitch.Text = "5";
            }
            // The aux mappings have no fallback, and each stored number is used directly as the
            // combo box index.
            regkey = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "startauxmapping", null);
            StartAuxMap.SelectedIndex = Conversions.ToInteger(regkey);
            regkey = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "stopauxmapping", null);
            StopAuxMap.SelectedIndex = Conversions.ToInteger(regkey);
            regkey = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "pauseauxmapping", null);
            PauseAuxMap.SelectedIndex = Conversions.ToInteger(regkey);
            regkey = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "homeauxmapping", null);
            HomeAuxMap.SelectedIndex = Conversions.ToInteger(regkey);
            AxisTHREE.Checked = false;
            HomeAxisthree.Enabled = false;
            Button22.Enabled = false;
            Button23.Enabled = false;
            AxisThreeTRAVEL.Enabled = false;
            AxisThreeOFFSET.Enabled = false;
            Button73.Enabled = false;
            Button74.Enabled = false;
            ADAxisThreeTRAVEL.Enabled = false;
            ADAxisThreeOFFSET.Enabled = false;
            ADHomeAxisthree.Enabled = false;
            thirdaxisadd.Enabled = false;
            Jogs.Text = Conversions.ToString(Conversion.Val(RPMtoFREQ.Text) * Conversion.Val(FEEDERspeedmultiplier.Text));
            BobbinJogFreq.Text = Conversions.ToString(Conversion.Val(BobJogSpeed.Text) * Conversion.Val(speedmultiplier.Text));
            SeekFspeed.Text = Conversions.ToString(Conversion.Val(HomeAspeed.Text) * Conversion.Val(FEEDERspeedmultiplier.Text));
        }
        /// <summary>
        /// Preset with 1600 steps on both motors and pitch 4, for which the stepmm formula gives
        /// 0.0025. The ES kit checkbox decides limits, e-stop and homing, and its state is saved as
        /// the 200ESkit value.
        /// </summary>
        private void mmdetected()
        {
            stepsrev.Text = "1600";
            FeederStepsPerRev.Text = "1600";
            MotorConfig.Text = "200mm Coil Winder";
            ballscrewpitch.Text = "4";
            ReverseFeeder.Checked = false;
            SafetyhoodINSTALLED.Checked = false;
            StartAuxMap.SelectedIndex = 0;
            StartAuxMap.Enabled = true;
            StopAuxMap.SelectedIndex = 0;
            StopAuxMap.Enabled = true;
            PauseAuxMap.SelectedIndex = 0;
            PauseAuxMap.Enabled = true;
            HomeAuxMap.SelectedIndex = 0;
            HomeAuxMap.Enabled = true;
            AxisTHREE.Checked = false;
            HomeAxisthree.Enabled = false;
            Button22.Enabled = false;
            Button23.Enabled = false;
            AxisThreeTRAVEL.Enabled = false;
            AxisThreeOFFSET.Enabled = false;
            Button73.Enabled = false;
            Button74.Enabled = false;
            ADAxisThreeTRAVEL.Enabled = false;
            ADAxisThreeOFFSET.Enabled = false;
            ADHomeAxisthree.Enabled = false;
            thirdaxisadd.Enabled = false;
            CheckMoveWireGuide.Enabled = false;
            CheckMoveWireGuide.Checked = false;
            RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "Motorconfig", MotorConfig.Text);
            if (ESkitinstalled.Checked)
            {
                limitinstalled.Checked = true;
                esinstalled.Checked = true;
                homeit.Enabled = true;
                OffsetMM.Enabled = true;
                ADhomeit.Enabled = true;
                RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "200ESkit", 1);
            }
            else
            {
                limitinstalled.Checked = false;
                esinstalled.Checked = false;
                homeit.Enabled = false;
                OffsetMM.Enabled = false;
                ADhomeit.Enabled = false;
                RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "200ESkit", 0);
            }
            Jogs.Text = Conversions.ToString(Conversion.Val(RPMtoFREQ.Text) * Conversion.Val(FEEDERspeedmultiplier.Text));
            BobbinJogFreq.Text = Conversions.ToString(Conversion.Val(BobJogSpeed.Text) * Conversion.Val(speedmultiplier.Text));
            SeekFspeed.Text = Conversions.ToString(Conversion.Val(HomeAspeed.Text) * Conversion.Val(FEEDERspeedmultiplier.Text));
        }
        /// <summary>
        /// Preset with 1000 bobbin steps, 12800 feeder steps and pitch 4. It turns on the hood,
        /// limits, e-stop and homing, checks AxisTHREE and enables the third-axis controls.
        /// </summary>
        private void mmdetectedMK5()
        {
            stepsrev.Text = "1000";
            FeederStepsPerRev.Text = "12800";
            MotorConfig.Text = "200mm Coil Winder MK5";
            ballscrewpitch.Text = "4";
            ReverseFeeder.Checked = false;
            SafetyhoodINSTALLED.Checked = true;
            limitinstalled.Checked = true;
            SafetyhoodINSTALLED.Checked = true;
            esinstalled.Checked = true;
            homeit.Enabled = true;
            OffsetMM.Enabled = true;
            ADhomeit.Enabled = true;
            SinBEThome.Enabled = true;
            // The aux mappings are fixed at indexes 1, 3, 4 and 5 and disabled, so the user cannot
            // change them for this machine.
            StartAuxMap.SelectedIndex = 1;
            StartAuxMap.Enabled = false;
            StopAuxMap.SelectedIndex = 3;
            StopAuxMap.Enabled = false;
            PauseAuxMap.SelectedIndex = 4;
            PauseAuxMap.Enabled = false;
            HomeAuxMap.SelectedIndex = 5;
            HomeAuxMap.Enabled = false;
            AxisTHREE.Checked = true;
            HomeAxisthree.Enabled = true;
            Button22.Enabled = true;
            Button23.Enabled = true;
            AxisThreeTRAVEL.Enabled = true;
            AxisThreeOFFSET.Enabled = true;
            CheckMoveWireGuide.Enabled = true;
            Button73.Enabled = true;
            Button74.Enabled = true;
            ADAxisThreeTRAVEL.Enabled = true;
            ADAxisThreeOFFSET.Enabled = true;
            ADHomeAxisthree.Enabled = true;
            thirdaxisadd.Enabled = true;
            RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "Motorconfig", MotorConfig.Text);
            Jogs.Text = Conversions.ToString(Conversion.Val(RPMtoFREQ.Text) * Conversion.Val(FEEDERspeedmultiplier.Text));
            BobbinJogFreq.Text = Conversions.ToString(Conversion.Val(BobJogSpeed.Text) * Conversion.Val(speedmultiplier.Text));
            SeekFspeed.Text = Conversions.ToString(Conversion.Val(HomeAspeed.Text) * Conversion.Val(FEEDERspeedmultiplier.Text));
        }
        /// <summary>
        /// Uses the same fixed aux mappings and safety options as mmdetectedMK5, but with 10000
        /// feeder steps, pitch 5, both direction flags cleared and the third axis disabled.
        /// </summary>
        private void QuadDetect()
        {
            stepsrev.Text = "1000";
            FeederStepsPerRev.Text = "10000";
            MotorConfig.Text = "Quad Winder MK1";
            ballscrewpitch.Text = "5";
            ReverseFeeder.Checked = false;
            SafetyhoodINSTALLED.Checked = true;
            limitinstalled.Checked = true;
            SafetyhoodINSTALLED.Checked = true;
            esinstalled.Checked = true;
            homeit.Enabled = true;
            OffsetMM.Enabled = true;
            ADhomeit.Enabled = true;
            SinBEThome.Enabled = true;
            Reversebobbin.Checked = false;
            ReverseFeeder.Checked = false;
            AxisTHREE.Checked = false;
            HomeAxisthree.Enabled = false;
            CheckMoveWireGuide.Enabled = false;
            CheckMoveWireGuide.Checked = false;
            Button22.Enabled = false;
            Button23.Enabled = false;
            AxisThreeTRAVEL.Enabled = false;
            AxisThreeOFFSET.Enabled = false;
            Button73.Enabled = false;
            Button74.Enabled = false;
            ADAxisThreeTRAVEL.Enabled = false;
            ADAxisThreeOFFSET.Enabled = false;
            ADHomeAxisthree.Enabled = false;
            thirdaxisadd.Enabled = false;
            // Only the configuration name is written to the registry here; the fixed flags and
            // mappings are set on the form alone.
            RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "Motorconfig", MotorConfig.Text);
            StartAuxMap.SelectedIndex = 1;
            StartAuxMap.Enabled = false;
            StopAuxMap.SelectedIndex = 3;
            StopAuxMap.Enabled = false;
            PauseAuxMap.SelectedIndex = 4;
            PauseAuxMap.Enabled = false;
            HomeAuxMap.SelectedIndex = 5;
            HomeAuxMap.Enabled = false;
            Jogs.Text = Conversions.ToString(Conversion.Val(RPMtoFREQ.Text) * Conversion.Val(FEEDERspeedmultiplier.Text));
            BobbinJogFreq.Text = Conversions.ToString(Conversion.Val(BobJogSpeed.Text) * Conversion.Val(speedmultiplier.Text));
            SeekFspeed.Text = Conversions.ToString(Conversion.Val(HomeAspeed.Text) * Conversion.Val(FEEDERspeedmultiplier.Text));
        }
    }
}
