/*
 * Drives the wire-guide axis over USB HID and handles the controls around it. The two move methods
 * turn a travel distance into a step count. They pack it, with a direction byte and a step delay,
 * into the shared BufferOut report and send it. They then pump the message loop until ok3jog
 * becomes 1 or stopit becomes 1, and afterwards put back the buffer bytes they overwrote. The two
 * click handlers that start a guide jog or a guide home check the axis checkbox, the connection
 * text and the hood flag, disable controls, run the move, then re-enable controls on every path.
 * The rest store settings in the registry, make a set of script-option checkboxes behave as one
 * choice, and insert a G5 guide command into the script editor.
 */
using System;
using System.ComponentModel;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using MyProject = RENLEVIK.My.MyProject;
namespace RENLEVIK
{
	public partial class frmUSB : Form
	{
		/// <summary>
		/// Sends a backward guide move. The step count is travel divided by WireMotorResolution, so
		/// a travel of 2 with a resolution of 0.005 gives 400 steps.
		/// </summary>
		private void moveguideback()
		{
			// Both travel fields are saved here and written back at the end, so the 80 forced
			// during homing never stays in the text boxes.
			object COUNTERCHECK = AxisThreeTRAVEL.Text;
			object ADCOUNTERCHECK = ADAxisThreeTRAVEL.Text;
			if (Operators.ConditionalCompareObjectEqual(homeoption, 1, false))
			{
                ADAxisThreeTRAVEL.Text = Conversions.ToString(80);
                AxisThreeTRAVEL.Text = Conversions.ToString(80);
			}
			object value;
			// whattab 2 selects the fields whose names start with AD, and any other value selects
			// the plain fields; the same choice is made again when the position display is
			// updated.
			if (Operators.ConditionalCompareObjectEqual(whattab, 2, false))
			{
                value = Conversion.Val(ADAxisThreeTRAVEL.Text) / Conversion.Val(WireMotorResolution.Text);
			}
			else
			{
                value = Conversion.Val(AxisThreeTRAVEL.Text) / Conversion.Val(WireMotorResolution.Text);
			}
			// Bytes 2 to 9 of BufferOut are shared with other reports, so their current values are
			// kept and restored after the move.
			var TEMPCOUNTER1 = BufferOut[2];
			var TEMPCOUNTER2 = BufferOut[3];
			var TEMPCOUNTER3 = BufferOut[4];
			var TEMPCOUNTER4 = BufferOut[5];
			var TEMPCOUNTER5 = BufferOut[6];
			var TEMPCOUNTER6 = BufferOut[7];
			var TEMPCOUNTER7 = BufferOut[8];
			var TEMPCOUNTER8 = BufferOut[9];
			// Conversions.ToLong rounds the fractional step count. LongToBytes fills btByte, and
			// its first four bytes become report bytes 2 to 5.
			LongToBytes(Conversions.ToLong(value));
			XstepByte1 = btByte[0];
			XstepByte2 = btByte[1];
			XstepByte3 = btByte[2];
			XstepByte4 = btByte[3];
			BufferOut[2] = XstepByte1;
			BufferOut[3] = XstepByte2;
			BufferOut[4] = XstepByte3;
			BufferOut[5] = XstepByte4;
			// Byte 6 is the direction: 0 here, 1 in moveguideforward.
			BufferOut[6] = 0;
            object stepDelay;
            // The speed text is divided by 60 and then turned into half of 1000 divided by that
            // rate. For example, 600 gives 10, then 100, then 50, so byte 7 is 50 and byte 8 is 0.
            // A speed of 60 gives 500, so byte 7 is 244 (500 mod 256) and byte 8 is 1. A delay of
            // 65536 or more does not fit in byte 8, and Conversions.ToByte throws.
            object guideSpeed = Conversion.Val(WIREGUIDEspeed.Text) / 60.0;
            stepDelay = Operators.DivideObject(1000, guideSpeed);
            stepDelay = Operators.DivideObject(stepDelay, 2);

            BufferOut[7] = Conversions.ToByte(Operators.ModObject(stepDelay, 256));
            BufferOut[8] = Conversions.ToByte(Operators.IntDivideObject(stepDelay, 256));
			// Byte 9 carries homeoption, so the report tells the device whether this move is part
			// of homing.
			BufferOut[9] = Conversions.ToByte(homeoption);
			// Byte 34 is set to 1 only for this one write and cleared right after, so later
			// reports built from the shared buffer do not repeat it. ok3jog is reset before the
			// write so the loop below waits for a new reply.
			BufferOut[0] = 0;
			BufferOut[34] = 1;
			ok3jog = 0;
			HIDDLLInterface.hidWriteEx(VendorID, ProductID, ref BufferOut[0]);
			BufferOut[34] = 0;
			bool stopped = false;
			// The loop has no timeout. It ends only when other code sets ok3jog to 1 or stopit to
			// 1. DoEvents keeps the form working while it waits, including the handler that sets
			// stopit.
			while (!Operators.ConditionalCompareObjectEqual(ok3jog, 1, false))
			{
				Application.DoEvents();
				if (Operators.ConditionalCompareObjectEqual(stopit, 1, false))
				{
					stopped = true;
					break;
				}
            }
			// The position display changes only after a finished move that is not part of homing,
			// and only if the tab's checkbox is ticked. Moving back subtracts the travel: a GPOS
			// of 5 with a travel of 2 becomes "03.0000".
			if (!stopped && Operators.ConditionalCompareObjectEqual(homeoption, 0, false))
			{
				if (Operators.ConditionalCompareObjectEqual(whattab, 2, false))
				{
					if (CheckBox4.Checked)
					{
                        ADGpos.Text = Conversions.ToString(Conversion.Val(ADGpos.Text) - Conversion.Val(ADAxisThreeTRAVEL.Text));
                        ADGpos.Text = Strings.Format(Conversion.Val(ADGpos.Text), "00.0000");
                    }
				}
				else if (CheckBox3.Checked)
				{
                    GPOS.Text = Conversions.ToString(Conversion.Val(GPOS.Text) - Conversion.Val(AxisThreeTRAVEL.Text));
                    GPOS.Text = Strings.Format(Conversion.Val(GPOS.Text), "00.0000");
                }
			}
			BufferOut[34] = 0;
			BufferOut[2] = Conversions.ToByte(TEMPCOUNTER1);
			BufferOut[3] = Conversions.ToByte(TEMPCOUNTER2);
			BufferOut[4] = Conversions.ToByte(TEMPCOUNTER3);
			BufferOut[5] = Conversions.ToByte(TEMPCOUNTER4);
			BufferOut[6] = Conversions.ToByte(TEMPCOUNTER5);
			BufferOut[7] = Conversions.ToByte(TEMPCOUNTER6);
			BufferOut[8] = Conversions.ToByte(TEMPCOUNTER7);
			BufferOut[9] = Conversions.ToByte(TEMPCOUNTER8);
			AxisThreeTRAVEL.Text = Conversions.ToString(COUNTERCHECK);
			ADAxisThreeTRAVEL.Text = Conversions.ToString(ADCOUNTERCHECK);
			return;
		}

		/// <summary>
		/// Same sequence as moveguideback, with these differences: direction byte 1, no forcing of
		/// the travel to 80, byte 9 left unchanged, and only bytes 2 to 8 saved and restored. The
		/// position is increased instead of decreased, and only when G5inscript is 0.
		/// </summary>
		private void moveguideforward()
		{
			object P;
			object Q;
			object R;
			object S;
			object T;
			object U;
			object V;
			object value;
			if (Operators.ConditionalCompareObjectEqual(whattab, 2, false))
			{
                value = Conversion.Val(ADAxisThreeTRAVEL.Text) / Conversion.Val(WireMotorResolution.Text);
			}
			else
			{
                value = Conversion.Val(AxisThreeTRAVEL.Text) / Conversion.Val(WireMotorResolution.Text);
			}
			BufferOut[0] = 0;
			P = BufferOut[2];
			Q = BufferOut[3];
			R = BufferOut[4];
			S = BufferOut[5];
			T = BufferOut[6];
			U = BufferOut[7];
			V = BufferOut[8];
			// Math.Round uses round-half-to-even, so 2.5 steps becomes 2. The checked cast throws
			// OverflowException if the step count does not fit in a long.
			LongToBytes(checked((long)Math.Round(Conversion.Val(RuntimeHelpers.GetObjectValue(value)))));
			XstepByte1 = btByte[0];
			XstepByte2 = btByte[1];
			XstepByte3 = btByte[2];
			XstepByte4 = btByte[3];
			BufferOut[2] = XstepByte1;
			BufferOut[3] = XstepByte2;
			BufferOut[4] = XstepByte3;
			BufferOut[5] = XstepByte4;
			BufferOut[6] = 1;
			BufferOut[34] = 1;
			object stepDelay;
			object guideSpeed = Conversion.Val(WIREGUIDEspeed.Text) / 60.0;
			stepDelay = Operators.DivideObject(1000, guideSpeed);
			stepDelay = Operators.DivideObject(stepDelay, 2);

			BufferOut[7] = Conversions.ToByte(Operators.ModObject(stepDelay, 256));
			BufferOut[8] = Conversions.ToByte(Operators.IntDivideObject(stepDelay, 256));
			ok3jog = 0;
			HIDDLLInterface.hidWriteEx(VendorID, ProductID, ref BufferOut[0]);
			BufferOut[34] = 0;
			bool stopped = false;
			while (!Operators.ConditionalCompareObjectEqual(ok3jog, 1, false))
			{
				Application.DoEvents();
				if (Operators.ConditionalCompareObjectEqual(stopit, 1, false))
				{
					stopped = true;
					break;
				}
            }
            if (!stopped && Operators.ConditionalCompareObjectEqual(homeoption, 0, false))
			{
				// With G5inscript not 0 the move still runs, but the position display is left
				// unchanged.
				if (Operators.ConditionalCompareObjectEqual(G5inscript, 0, false))
				{
					if (Operators.ConditionalCompareObjectEqual(whattab, 2, false))
					{
						if (CheckBox4.Checked)
						{
                            ADGpos.Text = Conversions.ToString(Conversion.Val(ADGpos.Text) + Conversion.Val(ADAxisThreeTRAVEL.Text));
                            ADGpos.Text = Strings.Format(Conversion.Val(ADGpos.Text), "00.0000");
                        }
					}
					else if (CheckBox3.Checked)
					{
                        GPOS.Text = Conversions.ToString(Conversion.Val(GPOS.Text) + Conversion.Val(AxisThreeTRAVEL.Text));
                        GPOS.Text = Strings.Format(Conversion.Val(GPOS.Text), "00.0000");
                    }
				}
			}
			BufferOut[34] = 0;
			BufferOut[2] = Conversions.ToByte(P);
			BufferOut[3] = Conversions.ToByte(Q);
			BufferOut[4] = Conversions.ToByte(R);
			BufferOut[5] = Conversions.ToByte(S);
			BufferOut[6] = Conversions.ToByte(T);
			BufferOut[7] = Conversions.ToByte(U);
			BufferOut[8] = Conversions.ToByte(V);
        }

		/// <summary>
		/// Jogs the guide forward by the AD travel. The checks run in order: is the axis installed,
		/// is the USB connection shown as "Un-Plugged", then the hood. The move runs only when
		/// hoodon is not "1". Whatever the outcome, the code after the checks re-enables the
		/// controls.
		/// </summary>
		private void Button73_Click(object sender, EventArgs e)
		{
			// stopit is cleared first, because a 1 left over from an earlier stop would end the
			// wait loop in moveguideforward at once.
			stopit = 0;
            if (!AxisTHREE.Checked)
			{
				MessageBox.Show("There is no 3rd Axis installed", "CyvaLor Coil Winder Arm Controller Software");
			}
            else if (Operators.CompareString(TextBox40.Text, "Un-Plugged", false) == 0)
			{
				MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CyvaLor Coil Winder Arm Controller Software");
			}
			else
			{
				checkhood();
				Application.DoEvents();
                if (!Operators.ConditionalCompareObjectEqual(hoodon, "1", false))
				{
					// While the move runs, ADButton12 is the only control here that is turned on.
					// It is turned off again once the move returns.
					Button74.Enabled = false;
					Button73.Enabled = false;
					ADAxisThreeTRAVEL.Enabled = false;
					ADButton25.Enabled = false;
					ADButton24.Enabled = false;
					Button74.Enabled = false;
					Button73.Enabled = false;
					ADHomeAxisthree.Enabled = false;
					ADBobbinjogR.Enabled = false;
					ADBobbinjogF.Enabled = false;
					ADhomeit.Enabled = false;
					ADButton18.Enabled = false;
					ADhomeit.Enabled = false;
					ADButton12.Enabled = true;
					Button8.Enabled = false;
					ADDisengageMotors.Enabled = false;
					// whattab 2 makes moveguideforward use ADAxisThreeTRAVEL and update ADGpos.
					// jogit is 1 only for the length of the call.
					whattab = 2;
					jogit = 1;
					moveguideforward();
					jogit = 0;
				}
			}
			// This and everything below also runs after either message box, so controls are
			// re-enabled even when no move took place.
			if (limitinstalled.Checked)
			{
				ADhomeit.Enabled = true;
			}
			ADreturntozero.Enabled = true;
			Button8.Enabled = true;
			Button14.Enabled = true;
			Button7.Enabled = true;
			ADButton7.Enabled = true;
			Button20.Enabled = true;
			ADmsover.Enabled = true;
			GroupBox5.Enabled = true;
			GroupBox9.Enabled = true;
			GroupBox1.Enabled = true;
			Button7.Enabled = true;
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
			Button74.Enabled = true;
			Button73.Enabled = true;
			ADBobbinjogR.Enabled = true;
			ADBobbinjogF.Enabled = true;
			ADButton25.Enabled = true;
			ADButton24.Enabled = true;
			ADButton18.Enabled = true;
			ADDisengageMotors.Enabled = true;
			Button8.Enabled = true;
			// ADHomeAxisthree and ADAxisThreeTRAVEL are enabled again only when the axis checkbox
			// is ticked.
			if (AxisTHREE.Checked)
			{
				Button74.Enabled = true;
				Button73.Enabled = true;
				ADHomeAxisthree.Enabled = true;
				ADAxisThreeTRAVEL.Enabled = true;
			}
		}

		/// <summary>
		/// Homes the guide through homeguide, using the same three checks as Button73_Click. Here
		/// stopit is reset only once those checks pass.
		/// </summary>
		private void ADHomeAxisthree_Click(object sender, EventArgs e)
		{
			if (!AxisTHREE.Checked)
			{
				MessageBox.Show("There is no 3rd Axis installed", "CyvaLor Coil Winder Arm Controller Software");
            }
            else if (Operators.CompareString(TextBox40.Text, "Un-Plugged", false) == 0)
			{
				MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CyvaLor Coil Winder Arm Controller Software");
			}
			else
			{
				stopit = 0;
				checkhood();
				Application.DoEvents();
                if (!Operators.ConditionalCompareObjectEqual(hoodon, "1", false))
				{
					whattab = 2;
					Button74.Enabled = false;
					Button73.Enabled = false;
					ADButton25.Enabled = false;
					ADButton24.Enabled = false;
					Button74.Enabled = false;
					Button73.Enabled = false;
					ADAxisThreeTRAVEL.Enabled = false;
					ADTextBox39.Enabled = false;
					ADbobbinjogrev.Enabled = false;
					ADBobbinjogR.Enabled = false;
					ADBobbinjogF.Enabled = false;
					ADDisengageMotors.Enabled = false;
					ADhomeit.Enabled = false;
					ADButton18.Enabled = false;
					ADhomeit.Enabled = false;
					GroupBox5.Enabled = false;
					GroupBox9.Enabled = false;
					GroupBox1.Enabled = false;
					ADButton12.Enabled = true;
					Button8.Enabled = false;
					ADHomeAxisthree.Enabled = false;
					// An empty offset is set to "10" before homing so homeguide does not get a
					// blank value.
					if (Operators.CompareString(ADAxisThreeOFFSET.Text, "", false) == 0)
					{
						ADAxisThreeOFFSET.Text = "10";
					}
					homeguide();
				}
			}
			if (limitinstalled.Checked)
			{
				ADhomeit.Enabled = true;
			}
			ADreturntozero.Enabled = true;
			Button8.Enabled = true;
			Button14.Enabled = true;
			Button7.Enabled = true;
			ADButton7.Enabled = true;
			Button20.Enabled = true;
			ADmsover.Enabled = true;
			GroupBox5.Enabled = true;
			GroupBox9.Enabled = true;
			GroupBox1.Enabled = true;
			Button7.Enabled = true;
			// The home button is re-enabled here only when a limit switch is marked as installed.
			if (limitinstalled.Checked)
			{
				ADhomeit.Enabled = true;
				ADHomeAxisthree.Enabled = true;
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
			Button74.Enabled = true;
			Button73.Enabled = true;
			ADBobbinjogR.Enabled = true;
			ADBobbinjogF.Enabled = true;
			ADButton25.Enabled = true;
			ADButton24.Enabled = true;
			ADButton18.Enabled = true;
			ADDisengageMotors.Enabled = true;
			Button8.Enabled = true;
			ADAxisThreeTRAVEL.Enabled = true;
			ADTextBox39.Enabled = true;
			ADbobbinjogrev.Enabled = true;
			GroupBox5.Enabled = true;
			GroupBox9.Enabled = true;
			GroupBox1.Enabled = true;
		}

		/// <summary>
		/// Unlocks the travel field and waits until other code sets editinginrpogress back to 0. It
		/// then locks the field again and saves its value in the registry as a number. Text that
		/// Val cannot read is stored as 0.
		/// </summary>
		private void ADAxisThreeTRAVEL_click(object sender, EventArgs e)
		{
			ADAxisThreeTRAVEL.ReadOnly = false;
			editinginrpogress = 1;
			editing2.Visible = true;
			ADButton18.Enabled = false;
			while (!Operators.ConditionalCompareObjectEqual(editinginrpogress, 0, false))
			{
				Application.DoEvents();
            }
            editing2.Visible = false;
			ADAxisThreeTRAVEL.ReadOnly = true;
			ADButton18.Enabled = true;
			MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings", "ADAxisThreeTRAVEL", Conversion.Val(ADAxisThreeTRAVEL.Text));
			return;
		}

		/// <summary>
		/// Uses the same edit-and-wait pattern for the offset. Values above 55 are cut to 55, while
		/// values below that, including negatives, are kept. The offset is not saved here.
		/// </summary>
		private void ADAxisThreeOFFSET_click(object sender, EventArgs e)
		{
			ADAxisThreeOFFSET.ReadOnly = false;
			editinginrpogress = 1;
			editing2.Visible = true;
			ADButton18.Enabled = false;
			while (!Operators.ConditionalCompareObjectEqual(editinginrpogress, 0, false))
			{
				Application.DoEvents();
			}
			editing2.Visible = false;
			ADAxisThreeOFFSET.ReadOnly = true;
			ADButton18.Enabled = true;
			if (Conversion.Val(ADAxisThreeOFFSET.Text) > 55.0)
			{
				ADAxisThreeOFFSET.Text = Conversions.ToString(55);
			}
			return;
		}

		/// <summary>
		/// These six handlers make eight checkboxes act as one choice. Each one ticks its own box
		/// and clears the other seven. The two loop boxes are cleared by these handlers but have no
		/// handler of their own here.
		/// </summary>
		private void AddCommentCheck_click(object sender, EventArgs e)
		{
			AddCommentCheck.Checked = true;
			AddPauseMessageCheck.Checked = false;
			ADDpausebetweencommands.Checked = false;
			addresetcountercommand.Checked = false;
			resetfeederpos.Checked = false;
			MoreAddloopCHECK.Checked = false;
			MoreADDSTOPloopCHECK.Checked = false;
			MoreADreturnzero.Checked = false;
		}

		private void AddPauseMessageCheck_click(object sender, EventArgs e)
		{
			AddCommentCheck.Checked = false;
			AddPauseMessageCheck.Checked = true;
			ADDpausebetweencommands.Checked = false;
			addresetcountercommand.Checked = false;
			resetfeederpos.Checked = false;
			MoreAddloopCHECK.Checked = false;
			MoreADDSTOPloopCHECK.Checked = false;
			MoreADreturnzero.Checked = false;
		}

		private void ADDpausebetweencommands_click(object sender, EventArgs e)
		{
			AddCommentCheck.Checked = false;
			AddPauseMessageCheck.Checked = false;
			ADDpausebetweencommands.Checked = true;
			addresetcountercommand.Checked = false;
			resetfeederpos.Checked = false;
			MoreAddloopCHECK.Checked = false;
			MoreADDSTOPloopCHECK.Checked = false;
			MoreADreturnzero.Checked = false;
		}

		private void addresetcountercommand_click(object sender, EventArgs e)
		{
			AddCommentCheck.Checked = false;
			AddPauseMessageCheck.Checked = false;
			ADDpausebetweencommands.Checked = false;
			addresetcountercommand.Checked = true;
			resetfeederpos.Checked = false;
			MoreAddloopCHECK.Checked = false;
			MoreADDSTOPloopCHECK.Checked = false;
			MoreADreturnzero.Checked = false;
		}

		private void resetfeederpos_click(object sender, EventArgs e)
		{
			AddCommentCheck.Checked = false;
			AddPauseMessageCheck.Checked = false;
			ADDpausebetweencommands.Checked = false;
			addresetcountercommand.Checked = false;
			resetfeederpos.Checked = true;
			MoreAddloopCHECK.Checked = false;
			MoreADDSTOPloopCHECK.Checked = false;
			MoreADreturnzero.Checked = false;
		}

		private void MoreADreturnzero_click(object sender, EventArgs e)
		{
			AddCommentCheck.Checked = false;
			AddPauseMessageCheck.Checked = false;
			ADDpausebetweencommands.Checked = false;
			addresetcountercommand.Checked = false;
			resetfeederpos.Checked = false;
			MoreAddloopCHECK.Checked = false;
			MoreADDSTOPloopCHECK.Checked = false;
			MoreADreturnzero.Checked = true;
		}

		/// <summary>
		/// Turns pulses per millimetre into millimetres per pulse: 200 gives 0.005. The move
		/// methods divide by this value.
		/// </summary>
		private void WireMotorPPmm_TextChanged(object sender, EventArgs e)
		{
			WireMotorResolution.Text = Conversions.ToString(1.0 / Conversion.Val(WireMotorPPmm.Text));
		}

		/// <summary>
		/// The picture boxes forward their clicks to the matching model buttons, so clicking a
		/// picture acts like clicking the button.
		/// </summary>
		private void PictureBox11_Click(object sender, EventArgs e)
		{
			ChooseMini.PerformClick();
			return;
		}

		private void PictureBox1_Click(object sender, EventArgs e)
		{
			Choose200mmMK4.PerformClick();
			return;
		}

		private void PictureBox16_Click(object sender, EventArgs e)
		{
			Choose200mmMK5.PerformClick();
			return;
		}

		private void PictureBox17_Click(object sender, EventArgs e)
		{
			ChooseQUAD.PerformClick();
			return;
		}

		/// <summary>
		/// Inserts a line such as G5-GM01.5000-GD0-PA0-SP0120 at the caret. After each assignment
		/// the selection is empty, so each step in effect adds its piece after the last one.
		/// </summary>
		private void AddGuideCommand_Click(object sender, EventArgs e)
		{
			ScriptWindow.SelectedText = ScriptWindow.SelectedText + "G5-";
			// The distance is reformatted, for example 1.5 becomes "01.5000". It is written back
			// to the box so the box matches the script.
			temp1 = Strings.Format(Conversion.Val(ThirdAxisMovementMM.Text), "00.0000");
			ThirdAxisMovementMM.Text = Conversions.ToString(temp1);
			ScriptWindow.SelectedText = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(ScriptWindow.SelectedText + "GM", temp1), "-"));
			// A ticked direction box writes GD0 and an unticked one writes GD1.
			if (ThirdAxisDIRECTION.Checked)
			{
				ScriptWindow.SelectedText += "GD0-";
			}
			else
			{
				ScriptWindow.SelectedText += "GD1-";
			}
			if (ThirdAxisPAUSE.Checked)
			{
				ScriptWindow.SelectedText += "PA1-";
			}
			else
			{
				ScriptWindow.SelectedText += "PA0-";
			}
			// The speed is capped at 9999 so it fits the four-digit format, and it is padded so
			// that 120 becomes "0120".
			if (Conversion.Val(ThirdAxisSPEED.Text) > 9999.0)
			{
				ThirdAxisSPEED.Text = "9999";
			}
            ThirdAxisSPEED.Text = Strings.Format(Conversion.Val(ThirdAxisSPEED.Text), "0000");
			ScriptWindow.SelectedText = ScriptWindow.SelectedText + "SP" + ThirdAxisSPEED.Text;
			ScriptWindow.SelectedText += "\r\n";
			ScriptWindow.Focus();
			// Moves the caret after the insert so the next command starts in the right place.
			checkthelinesman();
		}

		/// <summary>
		/// Spins without calling DoEvents until msdelay milliseconds have passed by timeGetTime, so
		/// the form does not respond during the wait.
		/// </summary>
		public void Ndelay(long msdelay)
		{
			lngStartTime = timeGetTime();
			while (checked(timeGetTime() - lngStartTime) <= msdelay)
			{
			}
		}

		/// <summary>
		/// The raw speed text is saved on every keystroke, and the move methods read it back
		/// through Val.
		/// </summary>
		private void WIREGUIDEspeed_TextChanged(object sender, EventArgs e)
		{
			MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "WIREGUIDEspeed", WIREGUIDEspeed.Text);
		}

        private void ESkitinstalled_CheckedChanged(object sender, EventArgs e)
        {
        }

        /// <summary>
        /// Saves the pause boundary as a number, so text that Val cannot read is stored as 0.
        /// </summary>
        private void pauseboundary_TextChanged(object sender, EventArgs e)
		{
			MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PauseBoundary", Conversion.Val(pauseboundary.Text));
		}

		/// <summary>
		/// The checkbox state is stored as 1 or 0. The move methods read CheckBox4 to decide
		/// whether ADGpos changes after a jog.
		/// </summary>
		private void CheckBox4_CheckedChanged(object sender, EventArgs e)
		{
			if (CheckBox4.Checked)
			{
				MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic", "ADincrementcounterjog", 1);
			}
			else
			{
				MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic", "ADincrementcounterjog", 0);
			}
		}

		private void Button75_Click(object sender, EventArgs e)
		{
			MessageBox.Show("This is in Beta/Test function if the machine has a 3rd Axis installed.\r\n\r\nWhen this option is checked then the wire guide\r\nwill move backwards at the start and end of each layer.\r\n\r\nThe distance travelled will be the wire diameter", "CyvaLor Coil Winder Arm Controller Software");
		}

		private void Button76_Click(object sender, EventArgs e)
		{
			MessageBox.Show("This is in Beta/Test function if the machine has a 3rd Axis installed.\r\n\r\nThis will insert a command into the script to move the wire guide backwards or forward.\r\n", "CyvaLor Coil Winder Arm Controller Software");
		}

		/// <summary>
		/// Moves the caret after an insert. k is the caret's line counted from 1. On the last line
		/// the caret goes to the end of the text; on any other line it goes to the start of that
		/// line.
		/// </summary>
		private void checkthelinesman()
		{
			int k = checked(ScriptWindow.GetLineFromCharIndex(ScriptWindow.SelectionStart) + 1);
			ScriptWindow.Focus();
            string lineCountString = ScriptWindow.Lines.Length.ToString();
            if (k == int.Parse(lineCountString))
            {
                ScriptWindow.Select(ScriptWindow.Text.Length, 0);
            }
            else
            {
                // HideSelection is turned off so the caret position stays visible even when the
                // box does not have focus.
                ScriptWindow.HideSelection = false;
                int startPosition = ScriptWindow.GetFirstCharIndexFromLine(checked(k - 1));
                ScriptWindow.Select(startPosition, 0);
            }
		}
	}
}
