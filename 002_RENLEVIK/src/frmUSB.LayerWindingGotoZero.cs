/*
 * Runs a multi-layer coil-winding job, recalculates wire and layer figures when fields are edited,
 * and returns the wire feeder and the optional third axis to zero. For a job, windsinglelayers
 * splits the total winds into whole layers plus a remainder and fills form fields such as xpulses,
 * ypulses, basespeed and the bit0value–bit7value flags. It then calls calcit and sendit and spins
 * on Application.DoEvents until shared flags like commanddone, okayish or stopit change. Because
 * calcit and sendit read that shared state, it must be set before each call. The edit handlers
 * block in a DoEvents loop until editinginrpogress is cleared to 0, then call calcbobbinwire and
 * calculateitnow1.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Net.Mime;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using ExtensionMethods;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using RENLEVIK.My;

namespace RENLEVIK
{
	public partial class frmUSB
	{
		/// <summary>
		/// Winds all layers in sequence: one command per whole layer, flipping the feeder direction
		/// between layers, then one extra command for any leftover winds.
		/// </summary>
		private void windsinglelayers()
		{
			whattab = 1;
			fullrev = 1;
			object extra = 0;
			// Truncates the speed entry to a whole number, since Val reads only the leading
			// number: "12.7" becomes "12".
			SpeedGB.Text = Conversions.ToString(Conversion.Int(Conversion.Val(SpeedGB.Text)));
			manualmode = 0;
			counterGB = 0;
			stopit = 0;
			itisrunning = 1;
			countercalc = 0;
			pausetype = 0;
			object layersdone = 0;
			replytype = 1;
			bool stopped = false;
			// When the connection status reads exactly "Un-Plugged", nothing is sent, but the tail
			// after this if/else still runs.
			if (Operators.CompareString(TextBox40.Text, "Un-Plugged", false) == 0)
			{
				MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CyvaLor Coil Winder Arm Controller Software");
			}
			else
			{
				object fullwinds;
				object remainingwinds;
				// With less than one whole layer, the job is a single pass of all turns, and extra
				// = 1 marks it as the last. Example: 50 winds at 80 per layer gives 0.625, Int 0,
				// so remainingwinds = 50.
				if (Conversion.Int(Conversion.Val(calctotllayers.Text)) < 1.0)
				{
					fullwinds = 1;
					remainingwinds = Conversion.Val(GBTotalWinds.Text);
					extra = 1;
				}
				else
				{
					// Example: 250 winds at 80 per layer gives 3.125 layers, Int 3, so fullwinds =
					// 240 and remainingwinds = 10.
					fullwinds = Conversion.Int(Conversion.Val(calctotllayers.Text)) * Conversion.Val(windsperlayerori.Text);
					remainingwinds = Operators.SubtractObject(Conversion.Val(GBTotalWinds.Text), fullwinds);
				}
				object remainingvalue = RuntimeHelpers.GetObjectValue(remainingwinds);
				// Locks out controls that start other motion while winding; the block after the
				// job re-enables them.
				Button21.BackColor = Color.White;
				Button12.Enabled = true;
				Button24.Enabled = false;
				Button25.Enabled = false;
				Button21.Enabled = false;
				LoadSaveBobbin.Enabled = false;
				homeit.Enabled = false;
				OffsetMM.Enabled = false;
				readone = 0;
				Button4.Enabled = false;
				Button6.Enabled = false;
				GroupBox3.Enabled = false;
				Fpos.Text = "000.0000";
				// When tplmode equals 1, the winds-complete counter keeps its value instead of
				// being zeroed.
				if (!Operators.ConditionalCompareObjectEqual(tplmode, 1, false))
				{
					GBwindscomplete.Text = "000.0000";
				}
				// bit0value holds the feeder direction bit, and ReverseFeeder inverts it while
				// dirstatvalue keeps the label. Right gives 0 (1 if reversed), and Left gives 1 (0
				// if reversed).
				if (WireRight.Checked)
				{
					if (ReverseFeeder.Checked)
					{
						bit0value = Conversions.ToString(1);
						dirstatvalue = "Right";
					}
					else
					{
						bit0value = Conversions.ToString(0);
						dirstatvalue = "Right";
					}
				}
				else if (ReverseFeeder.Checked)
				{
					bit0value = Conversions.ToString(0);
					dirstatvalue = "Left";
				}
				else
				{
					bit0value = Conversions.ToString(1);
					dirstatvalue = "Left";
				}
				// bit1value holds the bobbin direction bit: CW gives 1 (0 if reversed), and the
				// other direction gives 0 (1 if reversed).
				if (DIRCW.Checked)
				{
					if (Reversebobbin.Checked)
					{
						bit1value = Conversions.ToString(0);
					}
					else
					{
						bit1value = Conversions.ToString(1);
					}
				}
				else if (Reversebobbin.Checked)
				{
					bit1value = Conversions.ToString(1);
				}
				else
				{
					bit1value = Conversions.ToString(0);
				}
				// Saved here and copied back into bit1value before every send, so every segment
				// uses the direction chosen above.
				object bobbindir = bit1value;
				bool lastlayer = false;
				bool nextlayer = true;
				// One pass per whole layer; nextlayer is set true only after a layer finishes and
				// more whole layers remain.
				while (nextlayer)
				{
					nextlayer = false;
					bit2value = Conversions.ToString(0);
					bit3value = Conversions.ToString(0);
					bit4value = Conversions.ToString(0);
					bit5value = Conversions.ToString(1);
					bit6value = Conversions.ToString(1);
					bit7value = Conversions.ToString(0);
					// x pulses per wind equal the wire width divided by mm per step, scaled by
					// this layer's winds. Example: 0.5 / 0.01 = "00050", and 50 × 80 winds = 4000.
					tempwirecalc = Conversion.Val(calculatedwiresize.Text);
					xpulses.Text = Strings.Format(Operators.DivideObject(tempwirecalc, Conversion.Val(stepmm.Text)), "00000");
					if (Conversion.Val(GBTotalWinds.Text) > 0.0)
					{
						if (Conversions.ToDouble(xpulses.Text) > 0.0)
						{
							if (Conversion.Val(GBTotalWinds.Text) < Conversion.Val(windsperlayerori.Text))
							{
								xpulses.Text = Conversions.ToString(Conversions.ToDouble(xpulses.Text) * Conversion.Val(GBTotalWinds.Text));
							}
							else
							{
								xpulses.Text = Conversions.ToString(Conversions.ToDouble(xpulses.Text) * Conversion.Val(windsperlayerori.Text));
							}
						}
						// y pulses equal the winds in this layer times steps per revolution, for
						// example 80 × 200 = 16000. A total below one layer uses the total
						// instead.
						if (Conversion.Val(GBTotalWinds.Text) < Conversion.Val(windsperlayerori.Text))
						{
							ypulses.Text = Conversions.ToString(Conversion.Val(GBTotalWinds.Text) * Conversion.Val(stepsrev.Text));
						}
						else
						{
							ypulses.Text = Conversions.ToString(Conversion.Val(windsperlayerori.Text) * Conversion.Val(stepsrev.Text));
						}
					}
					else
					{
						// With zero total winds the bobbin gets no pulses, and xpulses keeps its
						// per-wind value.
						ypulses.Text = "0";
					}
					countercalc = Conversion.Val(windsperlayerori.Text);
					// Example: speed 10 with multiplier 5 gives a base speed of 50.
					basespeed.Text = Conversions.ToString(Conversion.Val(SpeedGB.Text) * Conversion.Val(speedmultiplier.Text));
					// The first pass sends the current layer. A second pass happens only after the
					// last whole layer, to send the remainder.
					while (true)
					{
						// rampmanual is cleared when the counter is zero and set to 1 only when
						// the counter is above zero and msover is checked; otherwise it keeps its
						// previous value.
						if (Conversion.Val(GBwindscomplete.Text) > 0.0)
						{
							if (msover.Checked)
							{
								rampmanual = 1;
							}
						}
						else
						{
							rampmanual = 0;
						}
						// Optional fixed wait, set by CommandPause, before each command is sent.
						if (CheckPauseCommand.Checked)
						{
							Delay(checked((int)Math.Round(Conversion.Val(CommandPause.Text))));
						}
						bit1value = Conversions.ToString(bobbindir);
						calcit();
						Application.DoEvents();
						sendit();
						PictureBox12.Visible = true;
						tempyspeed = Conversion.Val(Y_speed.Text);
						// Polls messages so the handlers can set stopit or commanddone; whichever
						// comes first decides the exit.
						while (true)
						{
							Application.DoEvents();
							if (Operators.ConditionalCompareObjectEqual(stopit, 1, false))
							{
								stopped = true;
								break;
							}
							if (Operators.ConditionalCompareObjectEqual(commanddone, 1, false))
							{
								// Below a calculated speed of 100, waits an extra Delay(100)
								// before acting on completion.
								if (Conversion.Val(calculatedspeed.Text) < 100.0)
								{
									Delay(100);
								}
								// The end-of-layer pause is skipped for the extra pass. The loop
								// holds while pauseit is 1, and Button19 stays enabled until the
								// pause ends.
								if (Conversions.ToBoolean(Operators.AndObject(pauseatendofeachlayer.Checked, Operators.CompareObjectEqual(extra, 0, false))))
								{
									layerpausecheck = 1;
									pausethething2();
									while (true)
									{
										Application.DoEvents();
										if (!Operators.ConditionalCompareObjectEqual(pauseit, 1, false))
										{
											break;
										}
										Button19.Enabled = true;
									}
									Button19.Enabled = false;
									layerpausecheck = 0;
									if (Operators.ConditionalCompareObjectEqual(stopit, 1, false))
									{
										stopped = true;
										break;
									}
								}
								// The extra or single pass has finished, so the whole job is done.
								if (Operators.ConditionalCompareObjectEqual(extra, 1, false))
								{
									lastlayer = true;
									break;
								}
								// When the count reaches the whole-layer total, the loop exits
								// with no flag set and falls through to the remainder check.
								// Example: after layer 3 of 3.125, 10 winds are left.
								layersdone = Operators.AddObject(layersdone, 1);
								if (Operators.ConditionalCompareObjectEqual(layersdone, Conversion.Int(Conversion.Val(calctotllayers.Text)), false))
								{
									break;
								}
								// Toggles the feeder bit for the next layer, and the label follows
								// the toggled bit according to ReverseFeeder.
								if (!ReverseFeeder.Checked)
								{
									if (Conversions.ToDouble(bit0value) == 1.0)
									{
										counterGB = 0;
										bit0value = Conversions.ToString(0);
										dirstatvalue = "Right";
									}
									else if (Conversions.ToDouble(bit0value) == 0.0)
									{
										counterGB = 0;
										bit0value = Conversions.ToString(1);
										dirstatvalue = "Left";
									}
								}
								else if (Conversions.ToDouble(bit0value) == 0.0)
								{
									counterGB = 0;
									bit0value = Conversions.ToString(1);
									dirstatvalue = "Right";
								}
								else if (Conversions.ToDouble(bit0value) == 1.0)
								{
									counterGB = 0;
									bit0value = Conversions.ToString(0);
									dirstatvalue = "Left";
								}
								nextlayer = true;
								break;
							}
							Application.DoEvents();
						}
						if (stopped || lastlayer || nextlayer)
						{
							break;
						}
						// No leftover winds, so the job ends after the last whole layer.
						if (!Operators.ConditionalCompareObjectGreater(remainingwinds, 0, false))
						{
							break;
						}
						// Marks the next send as the final pass, so its completion sets lastlayer
						// and skips the layer pause.
						extra = 1;
						if (!ReverseFeeder.Checked)
						{
							if (Conversions.ToDouble(bit0value) == 1.0)
							{
								counterGB = 0;
								bit0value = Conversions.ToString(0);
								dirstatvalue = "Right";
							}
							else if (Conversions.ToDouble(bit0value) == 0.0)
							{
								counterGB = 0;
								bit0value = Conversions.ToString(1);
								dirstatvalue = "Left";
							}
						}
						else if (Conversions.ToDouble(bit0value) == 0.0)
						{
							counterGB = 0;
							bit0value = Conversions.ToString(1);
							dirstatvalue = "Right";
						}
						else if (Conversions.ToDouble(bit0value) == 1.0)
						{
							counterGB = 0;
							bit0value = Conversions.ToString(0);
							dirstatvalue = "Left";
						}
						// Remainder pulses use the same per-wind x value times the leftover winds:
						// 50 × 10 = 500 x pulses and 10 × 200 = 2000 y pulses. remainingwinds is
						// zeroed so this pass can run only once.
						xpulses.Text = Strings.Format(Operators.DivideObject(tempwirecalc, Conversion.Val(stepmm.Text)), "00000");
						xpulses.Text = Conversions.ToString(Operators.MultiplyObject(xpulses.Text, remainingwinds));
						ypulses.Text = Conversions.ToString(Operators.MultiplyObject(remainingwinds, Conversion.Val(stepsrev.Text)));
						remainingwinds = 0;
					}
				}
				if (!stopped && !lastlayer)
				{
					pausetype = 0;
				}
			}
			// Returns to zero only if the job was not stopped and the option is checked.
			if (!stopped && Operators.ConditionalCompareObjectEqual(stopit, 0, false) && returntozero.Checked)
			{
				jumptozero();
			}
			rampmanual = 0;
			itisrunning = 0;
			GBRPM.Text = "0000";
			Button21.BackColor = Color.LawnGreen;
			Button12.Enabled = false;
			Button19.Enabled = false;
			Button24.Enabled = true;
			Button25.Enabled = true;
			Button21.Enabled = true;
			LoadSaveBobbin.Enabled = true;
			Button4.Enabled = true;
			Button6.Enabled = true;
			GroupBox3.Enabled = true;
			// Homing and offset controls come back only when a limit switch is marked as
			// installed.
			if (limitinstalled.Checked)
			{
				homeit.Enabled = true;
				OffsetMM.Enabled = true;
			}
		}

		/// <summary>
		/// Unlocks the total-winds field, then waits inside the handler, with messages still
		/// pumped, until editing is cleared. After that it recomputes the layer figures and turns
		/// the field read-only again.
		/// </summary>
		private void GBTotalWinds_click(object sender, EventArgs e)
		{
			GBTotalWinds.ReadOnly = false;
			editinginrpogress = 1;
			editing.Visible = true;
			Button21.Enabled = false;
			while (!Operators.ConditionalCompareObjectEqual(editinginrpogress, 0, false))
			{
				Application.DoEvents();
			}

			editing.Visible = false;
			calcbobbinwire();
			calculateitnow1();
			GBTotalWinds.ReadOnly = true;
			Button21.Enabled = true;
		}

		/// <summary>
		/// Rounds the wire diameter to a whole number of feeder steps and derives winds per layer,
		/// bobbin width and layer count. Example: 0.253 / 0.01 rounds to 25, giving 0.25 mm; a
		/// height of 20 / 0.25 gives 80 winds; the width is 80 × 0.25 = 20; 250 winds gives 3.125
		/// layers.
		/// </summary>
		private void calcbobbinwire()
		{
			string value = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator;
			// Val always reads a dot as the decimal separator, so the user is warned when the
			// culture uses something else; the calculation still proceeds.
			if (Operators.CompareString(value, ".", false) == 0)
			{
			}
			else
			{
				MessageBox.Show("Please set your Decimal Separator to a DOT and not a Comma This can be set under Control Panel " + " Region Settings. You may get an error and application will close till this is corrected.", "CyvaLor Coil Winder Arm Controller Software");
			}
			int num = 0;
			// Skips the calculation when either value is zero, which avoids dividing by a zero
			// step size. When a rounded count is 0, the derived fields keep their old values.
			if (Conversion.Val(Bwire.Text) == 0.0 | Conversion.Val(stepmm.Text) == 0.0)
			{
			}
			else
			{
				num = checked((int)Math.Round(Conversion.Val(Bwire.Text) / Conversion.Val(stepmm.Text)));
			}
			if (num > 0)
			{
				calculatedwiresize.Text = Conversions.ToString((double)num * Conversion.Val(stepmm.Text));
				num = checked((int)Math.Round(Conversion.Val(GBBobbinHeight.Text) / Conversion.Val(calculatedwiresize.Text)));
				if (num > 0)
				{
					windsperlayerori.Text = Conversions.ToString(Conversion.Int(num));
					calculatebobbinwidth.Text = Conversions.ToString(Conversion.Val(windsperlayerori.Text) * Conversion.Val(calculatedwiresize.Text));
					calctotllayers.Text = Conversions.ToString(Conversion.Val(GBTotalWinds.Text) / Conversion.Val(windsperlayerori.Text));
				}
			}
		}

		/// <summary>
		/// Same edit-and-wait flow as the total-winds field, but for the wire diameter.
		/// </summary>
		private void Bwire_click(object sender, EventArgs e)
		{
			editinginrpogress = 1;
			editing.Visible = true;
			Bwire.ReadOnly = false;
			Button21.Enabled = false;
			while (!Operators.ConditionalCompareObjectEqual(editinginrpogress, 0, false))
			{
				Application.DoEvents();
			}
			editing.Visible = false;
			Bwire.ReadOnly = true;
			calcbobbinwire();
			calculateitnow1();
			Button21.Enabled = true;
		}

		private void windsperlayerori_TextChanged(object sender, EventArgs e)
		{
		}

		/// <summary>
		/// Zeroes the displayed positions and the winds counter without moving anything.
		/// </summary>
		private void Button4_Click(object sender, EventArgs e)
		{
			Fpos.Text = "000.0000";
			GBwindscomplete.Text = "00000.00";
			GPOS.Text = "00.0000";
		}

		/// <summary>
		/// After checking the connection and the hood state, compares the firmware number with
		/// firmwarecheck. It then either shows a message or locks the controls and runs jumptozero.
		/// The third-axis and limit controls are restored in every case.
		/// </summary>
		private void Button6_Click(object sender, EventArgs e)
		{
			homeoption = 0;
			if (Operators.CompareString(TextBox40.Text, "Un-Plugged", false) == 0)
			{
				MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CyvaLor Coil Winder Arm Controller Software");
			}
			else
			{
				checkhood();
				Application.DoEvents();
				// When hoodon equals "1", no move is made.
				if (Operators.ConditionalCompareObjectNotEqual(hoodon, "1", false))
				{
					// Takes the three characters starting at position 49 (Mid is 1-based) of the
					// label as the firmware number.
					if (Operators.ConditionalCompareObjectLess(Conversion.Val(Strings.Mid(Label77.Text, 49, 3)), firmwarecheck, false))
					{
						NewLateBinding.LateCall(null, typeof(MessageBox), "Show", new object[2]
						{
					Operators.ConcatenateObject("Sorry you need to uprade your firmware to use this software. You should be running Ver  ", firmwarecheck),
					"CyvaLor Coil Winder Arm Controller Software"
						}, null, null, null, true);
					}
					else
					{
						replytype = 1;
						Button21.Enabled = false;
						DisengageMotors.Enabled = false;
						HomeAxisthree.Enabled = false;
						Button22.Enabled = false;
						Button23.Enabled = false;
						AxisThreeTRAVEL.Enabled = false;
						Button12.Enabled = true;
						Button12.Focus();
						homeit.Enabled = false;
						OffsetMM.Enabled = false;
						CheckMoveWireGuide.Enabled = false;
						jumptozero();
						Button21.Enabled = true;
						Button12.Enabled = false;
						DisengageMotors.Enabled = true;
					}
				}
			}
			if (AxisTHREE.Checked)
			{
				HomeAxisthree.Enabled = true;
				Button22.Enabled = true;
				Button23.Enabled = true;
				AxisThreeTRAVEL.Enabled = true;
				CheckMoveWireGuide.Enabled = true;
			}
			if (limitinstalled.Checked)
			{
				homeit.Enabled = true;
				OffsetMM.Enabled = true;
			}
		}

		/// <summary>
		/// Moves the feeder back by the distance in Fpos. The sign picks the direction, and for a
		/// negative value Mid drops the leading minus. Example: 12.5 / 0.01 gives 1250 x pulses
		/// with 0 y pulses, so the bobbin does not turn. The move runs at jog speed.
		/// </summary>
		public void jumptozero()
		{
			jogit = 1;
			okayish = 0;
			stopit = 0;
			// The increments value is saved here and written back once the move completes.
			object currentvalue = Conversion.Val(increments.Text);
			itisrunning = 1;
			if (Conversion.Val(Fpos.Text) == 0.0)
			{
			}
			else
			{
				countup = 0;
				replytype = 1;
				if (Conversion.Val(Fpos.Text) > 0.0)
				{
					if (ReverseFeeder.Checked)
					{
						bit0value = Conversions.ToString(0);
					}
					else
					{
						bit0value = Conversions.ToString(1);
					}
					tempwirecalc = Conversion.Val(Fpos.Text);
				}
				else
				{
					if (ReverseFeeder.Checked)
					{
						bit0value = Conversions.ToString(1);
					}
					else
					{
						bit0value = Conversions.ToString(0);
					}
					tempwirecalc = Strings.Mid(Fpos.Text, 2, 7);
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
				bit5value = Conversions.ToString(1);
				bit6value = Conversions.ToString(1);
				bit7value = Conversions.ToString(0);
				ypulses.Text = "0";
				windings = 0;
				increments.Text = Conversions.ToString(10);
				xpulses.Text = Conversions.ToString(Operators.DivideObject(tempwirecalc, Conversion.Val(stepmm.Text)));
				basespeed.Text = Conversions.ToString(Conversion.Val(Jogs.Text));
				calcit();
				sendit();
				// Waits for okayish to become 1. If stopit becomes 1 first, the method returns at
				// once, leaving increments at 10 and Fpos unchanged.
				while (true)
				{
					if (Operators.ConditionalCompareObjectEqual(okayish, 1, false))
					{
						break;
					}
					Application.DoEvents();
					if (Operators.ConditionalCompareObjectEqual(stopit, 1, false))
					{
						itisrunning = 0;
						return;
					}
				}
				basespeed.Text = Conversions.ToString(10);
				increments.Text = Conversions.ToString(currentvalue);
				Fpos.Text = "000.0000";
				Ndelay(300L);
			}
			// For the third axis, a positive GPOS calls moveguideback and a negative one calls
			// moveguideforward. AxisThreeTRAVEL holds the distance only for that call and is then
			// restored.
			if (AxisTHREE.Checked)
			{
				if (Conversion.Val(GPOS.Text) != 0.0)
				{
					object text = AxisThreeTRAVEL.Text;
					if (Conversion.Val(GPOS.Text) > 0.0)
					{
						AxisThreeTRAVEL.Text = Conversions.ToString(Conversion.Val(GPOS.Text));
						jogit = 1;
						moveguideback();
						jogit = 0;
					}
					else
					{
						AxisThreeTRAVEL.Text = Strings.Mid(Conversions.ToString(Conversion.Val(GPOS.Text)), 2, 8);
						jogit = 1;
						moveguideforward();
						jogit = 0;
					}
					AxisThreeTRAVEL.Text = Conversions.ToString(text);
					GPOS.Text = "00.0000";
				}
			}
			itisrunning = 0;
		}

		/// <summary>
		/// Same return-to-zero procedure as jumptozero, but on the AD-prefixed fields. This version
		/// clears ADFpos on stop and at the end, and has no settle delay.
		/// </summary>
		public void ADjumptozero()
		{
			jogit = 1;
			tempstep = Conversion.Val(ADincrements.Text);
			stopit = 0;
			okayish = 0;
			itisrunning = 1;
			if (Conversion.Val(ADFpos.Text) == 0.0)
			{
			}
			else
			{
				countup = 0;
				replytype = 1;
				if (Conversion.Val(ADFpos.Text) > 0.0)
				{
					if (ReverseFeeder.Checked)
					{
						bit0value = Conversions.ToString(0);
					}
					else
					{
						bit0value = Conversions.ToString(1);
					}
					tempwirecalc = Conversion.Val(ADFpos.Text);
				}
				else
				{
					if (ReverseFeeder.Checked)
					{
						bit0value = Conversions.ToString(1);
					}
					else
					{
						bit0value = Conversions.ToString(0);
					}
					tempwirecalc = Strings.Mid(ADFpos.Text, 2, 7);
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
				bit5value = Conversions.ToString(1);
				bit6value = Conversions.ToString(1);
				bit7value = Conversions.ToString(0);
				ypulses.Text = "0";
				windings = 0;
				xpulses.Text = Conversions.ToString(Operators.DivideObject(tempwirecalc, Conversion.Val(stepmm.Text)));
				basespeed.Text = Conversions.ToString(Conversion.Val(Jogs.Text));
				ADincrements.Text = Conversions.ToString(10);
				calcit();
				sendit();
				while (true)
				{
					if (Operators.ConditionalCompareObjectEqual(okayish, 1, false))
					{
						break;
					}
					Application.DoEvents();
					if (Operators.ConditionalCompareObjectEqual(stopit, 1, false))
					{
						itisrunning = 0;
						ADFpos.Text = "000.0000";
						return;
					}
				}
				basespeed.Text = Conversions.ToString(10);
				ADincrements.Text = Conversions.ToString(tempstep);
				ADFpos.Text = "000.0000";
			}
			if (AxisTHREE.Checked)
			{
				if (Conversion.Val(ADGpos.Text) != 0.0)
				{
					object text = ADAxisThreeTRAVEL.Text;
					if (Conversion.Val(ADGpos.Text) > 0.0)
					{
						ADAxisThreeTRAVEL.Text = Conversions.ToString(Conversion.Val(ADGpos.Text));
						jogit = 1;
						moveguideback();
						jogit = 0;
					}
					else
					{
						ADAxisThreeTRAVEL.Text = Strings.Mid(Conversions.ToString(Conversion.Val(ADGpos.Text)), 2, 8);
						jogit = 1;
						moveguideforward();
						jogit = 0;
					}
					ADAxisThreeTRAVEL.Text = Conversions.ToString(text);
					ADGpos.Text = "00.0000";
				}
			}
			itisrunning = 0;
			ADFpos.Text = "000.0000";
		}

		/// <summary>
		/// Stores the checkbox state as 1 or 0 in the current user's registry under the value name
		/// returntozero.
		/// </summary>
		private void returntozero_CheckedChanged(object sender, EventArgs e)
		{
			if (returntozero.Checked)
			{
				MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic", "returntozero", 1);
			}
			else
			{
				MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic", "returntozero", 0);
			}
		}

		private void XssFreq_TextChanged(object sender, EventArgs e)
		{
		}

		private void CheckBox2_CheckedChanged(object sender, EventArgs e)
		{
		}
	}
}
