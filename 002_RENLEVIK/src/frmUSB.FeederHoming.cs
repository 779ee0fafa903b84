/*
 * Builds winder script lines from form fields and runs feeder homing and return-to-zero moves,
 * plus manual-mode toggles saved to the registry and degree nudge buttons. The homing handlers
 * check in turn that limit switches are fitted, that the connection label does not read
 * "Un-Plugged", that the firmware number in Label77 is at least firmwarecheck, and that hoodon is
 * not "1". They then disable most controls, call homeitnow and, unless stopit was set, Seekitnow,
 * and re-enable the controls afterwards. homeitnow sends two moves through calcit and sendit and
 * spins on Application.DoEvents until replyback, commanddone or stopit change, so the form stays
 * responsive while the call is still running.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Drawing;
using System.IO.Ports;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
namespace RENLEVIK
{
	public partial class frmUSB
	{
		/// <summary>
		/// Appends one dash-separated command line at the caret of ScriptWindow, e.g.
		/// G2-SR1-WS012.5000-WI045.00-BD1-WD0-PA0-SP0300-FR1 followed by CRLF, and writes the
		/// normalised values back into their text boxes.
		/// </summary>
		private void Button7_Click_1(object sender, EventArgs e)
		{
			//send to script
			temp2 = 0;
			// Setting SelectedText replaces the selection and leaves the caret after the inserted
			// text with nothing selected. So the first assignment keeps any selected text followed
			// by "G2-", and each later assignment just inserts its token after the previous one.
			ScriptWindow.SelectedText = ScriptWindow.SelectedText + "G2-";
			if (ASADstartrampT.Checked) {
				ScriptWindow.SelectedText = ScriptWindow.SelectedText + "SR1-";
			} else {
				ScriptWindow.SelectedText = ScriptWindow.SelectedText + "SR0-";
			}
			temp1 = Conversion.Val(ASADwiresize2.Text);
			temp2 = Strings.FormatNumber(temp1, 6, Constants.vbTrue, Constants.vbUseDefault, Constants.vbUseDefault);
			// temp1 now holds only the fractional part of the wire size, e.g. 12.5 gives 0.5,
			// while temptext gets the integer part "12".
			temp1 = Microsoft.VisualBasic.Conversion.Val(ASADwiresize2.Text) - Math.Truncate(Microsoft.VisualBasic.Conversion.Val(ASADwiresize2.Text));
			temptext.Text = Conversions.ToString(Math.Truncate(Microsoft.VisualBasic.Conversion.Val(ASADwiresize2.Text)));
			// Pads the integer part to three digits: "12" becomes "012" and "7" becomes "007". A
			// longer value keeps only its first three characters, so 1234 becomes "123".
			if (Strings.Len(temptext.Text) > 3) {
				ASADwiresize2.Text = Strings.Mid(temptext.Text, 1, 3);
			}
			if (Strings.Len(temptext.Text) == 3) {
				ASADwiresize2.Text = temptext.Text;
			}
			if (Strings.Len(temptext.Text) == 2) {
				ASADwiresize2.Text = "0" + temptext.Text;
			}
			if (Strings.Len(temptext.Text) == 1) {
				ASADwiresize2.Text = "00" + temptext.Text;
			}
			// Formats the fraction as "0.5000", and Mid from position 2 for 5 characters keeps
			// ".5000", giving a wire size field such as "012.5000".
			temptext.Text = Strings.Format(temp1, "0.0000");
			ASADwiresize2.Text = ASADwiresize2.Text + Strings.Mid(temptext.Text, 2, 5);
			ScriptWindow.SelectedText = ScriptWindow.SelectedText + "WS" + ASADwiresize2.Text + "-";
			// Clamps the bobbin degree into 0.9..360 before formatting, so 400 becomes 360 and 0.5
			// becomes 0.9.
			if (Conversion.Val(ASBobbindegree2.Text) > 360) {
				ASBobbindegree2.Text = "360.00";
			}
			if (Conversion.Val(ASBobbindegree2.Text) < 0.9) {
				ASBobbindegree2.Text = "0.9";
			}
			// Pads to three integer digits and two decimals, e.g. 45 becomes "045.00". temp1 then
			// holds a string, which is why the next concatenation goes through the VB object
			// operators.
			temp1 = Strings.Format(Microsoft.VisualBasic.Conversion.Val(ASBobbindegree2.Text), "000.00");
			ASBobbindegree2.Text = Conversions.ToString(temp1);
			ScriptWindow.SelectedText = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(ScriptWindow.SelectedText + "WI", temp1), "-"));
			if (ASADDIRCW.Checked) {
				ScriptWindow.SelectedText = ScriptWindow.SelectedText + "BD1-";
			} else {
				ScriptWindow.SelectedText = ScriptWindow.SelectedText + "BD0-";
			}
			if (ASADWireRight.Checked) {
				ScriptWindow.SelectedText = ScriptWindow.SelectedText + "WD1-";
			} else {
				ScriptWindow.SelectedText = ScriptWindow.SelectedText + "WD0-";
			}
			if (ASADPauseCo.Checked) {
				ScriptWindow.SelectedText = ScriptWindow.SelectedText + "PA1-";
			} else {
				ScriptWindow.SelectedText = ScriptWindow.SelectedText + "PA0-";
			}
			// Only an upper bound of 1200 is applied to the speed. The "0000" format pads it, e.g.
			// 300 becomes "0300".
			if (Microsoft.VisualBasic.Conversion.Val(ASADSpeedco.Text) > 1200) {
				ASADSpeedco.Text = "1200";
			}
			temp1 = Strings.Format(Microsoft.VisualBasic.Conversion.Val(ASADSpeedco.Text), "0000");
			ASADSpeedco.Text = Conversions.ToString(temp1);
			ScriptWindow.SelectedText = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(ScriptWindow.SelectedText + "SP", temp1), "-"));
			// The last token has no trailing dash; the line is closed with CRLF instead.
			if (ASADFinishRampT.Checked) {
				ScriptWindow.SelectedText = ScriptWindow.SelectedText + "FR1";
			} else {
				ScriptWindow.SelectedText = ScriptWindow.SelectedText + "FR0";
			}
			ScriptWindow.SelectedText = ScriptWindow.SelectedText + "\r\n";
			ScriptWindow.Focus();
			checkthelinesman();
		}
		/// <summary>
		/// Resets the three position fields to zero text, each with its own fixed digit layout.
		/// </summary>
		private void Button14_Click(object sender, EventArgs e)
		{
			//reset
			ADFpos.Text = "000.0000";
			ADwindingsscript.Text = "00000.000";
			ADGpos.Text = "00.0000";
		}
		/// <summary>
		/// Runs ADjumptozero with the buttons that could start other moves disabled, then enables
		/// them again. If hoodon is "1" nothing moves, and itisrunning is cleared at the end on
		/// every path except the firmware return, which clears it itself.
		/// </summary>
		private void Button8_Click_1(object sender, EventArgs e)
		{
			homeoption = 0;
			if (Operators.CompareString(TextBox40.Text, "Un-Plugged", false) == 0) {
				MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CyvaLor Coil Winder Arm Controller Software");
			} else {
				checkhood();
				// DoEvents processes queued window messages between checkhood and the read of
				// hoodon.
				Application.DoEvents();
				if (Operators.ConditionalCompareObjectEqual(hoodon, "1", false)) {
				} else {
					// Reads three characters from position 49 (1-based) of Label77. If that text
					// is not numeric or the label is too short, Val gives 0 and the firmware check
					// fails.
					object val = Conversion.Val(Strings.Mid(Label77.Text, 49, 3));
					if (Operators.ConditionalCompareObjectGreaterEqual(val, firmwarecheck, false)) {
					} else {
						MessageBox.Show("Sorry you need to uprade your firmware to use this software. You should be running Ver  " + Conversions.ToString(firmwarecheck), "CyvaLor Coil Winder Arm Controller Software");
						itisrunning = 0;
						return;
					}
					itisrunning = 1;
					replytype = 1;
					ADButton18.Enabled = false;
					ADButton12.Enabled = true;
					ADDisengageMotors.Enabled = false;
					ADhomeit.Enabled = false;
					ADBobbinjogR.Enabled = false;
					ADBobbinjogF.Enabled = false;
					ADAxisThreeTRAVEL.Enabled = false;
					ADButton24.Enabled = false;
					ADButton25.Enabled = false;
					ADHomeAxisthree.Enabled = false;
					Button74.Enabled = false;
					Button73.Enabled = false;
					ADButton12.Focus();
					// ADjumptozero runs synchronously, so the re-enabling below happens only after
					// it returns.
					ADjumptozero();
					ADButton18.Enabled = true;
					ADButton12.Enabled = false;
					ADDisengageMotors.Enabled = true;
					Button74.Enabled = true;
					Button73.Enabled = true;
					ADBobbinjogR.Enabled = true;
					ADBobbinjogF.Enabled = true;
					// The home button comes back only when limit switches are fitted, and the
					// axis-three controls only when AxisTHREE is checked.
					if (limitinstalled.Checked) {
						ADhomeit.Enabled = true;
					}
					ADButton24.Enabled = true;
					ADButton25.Enabled = true;
					if (AxisTHREE.Checked) {
						Button74.Enabled = true;
						Button73.Enabled = true;
						ADHomeAxisthree.Enabled = true;
						ADAxisThreeTRAVEL.Enabled = true;
					}
				}

			}
			itisrunning = 0;
		}
		/// <summary>
		/// While msover is checked, the pause option cannot stay on. Otherwise any change to the
		/// pause box forces rampeachlayer on.
		/// </summary>
		private void pauseatendofeachlayer_CheckedChanged(object sender, EventArgs e)
		{
			if (msover.Checked) {
				pauseatendofeachlayer.Checked = false;
			} else if (!rampeachlayer.Checked) {
				rampeachlayer.Checked = true;
			}
		}
		/// <summary>
		/// Saves manualmode as 1 or 0 under the StandardScriptSettings key and highlights the
		/// checkbox yellow while it is on. Unchecking restores the group box colours.
		/// </summary>
		private void ADmsover_CheckedChanged(object sender, EventArgs e)
		{
			if (ADmsover.Checked) {
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings", "manualmode", 1);
				ADmsover.BackColor = Color.Yellow;
				ADmsover.ForeColor = Color.Black;
			} else {
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings", "manualmode", 0);
				ADmsover.BackColor = ADGroupBox13.BackColor;
				ADmsover.ForeColor = ADGroupBox13.ForeColor;
			}
		}
		/// <summary>
		/// Turning msover on clears pause and ramp. Clearing pause re-enters its handler, which
		/// sees msover checked and leaves pause off.
		/// </summary>
		private void msover_CheckedChanged(object sender, EventArgs e)
		{
			if (msover.Checked) {
				pauseatendofeachlayer.Checked = false;
				rampeachlayer.Checked = false;
				msover.BackColor = Color.Yellow;
				msover.ForeColor = Color.Black;
			} else {
				msover.BackColor = GroupBox13.BackColor;
				msover.ForeColor = GroupBox13.ForeColor;
			}
			if (msover.Checked) {
				// Saves the same manualmode value as ADmsover, but under the basic key, so each
				// tab keeps its own setting.
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic", "manualmode", 1);
			} else {
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic", "manualmode", 0);
			}
		}
		/// <summary>
		/// Nudges the degree up by 0.9 with a ceiling of 360. The field is then made read-only, so
		/// once a nudge button is used further changes come from these buttons.
		/// </summary>
		private void Button16_Click(object sender, EventArgs e)
		{
			ASBobbindegree2.Text = Conversions.ToString(Conversion.Val(ASBobbindegree2.Text) + 0.9);
			if (Conversion.Val(ASBobbindegree2.Text) > 360) {
				ASBobbindegree2.Text = "360";
			}
			ASBobbindegree2.ReadOnly = true;
		}
		private void Button17_Click(object sender, EventArgs e)
		{
			// Nudges down by 0.9 with a floor of 0.9, e.g. 1.5 gives 0.6, which is replaced by
			// "0.9".
			ASBobbindegree2.Text = Conversions.ToString(Conversion.Val(ASBobbindegree2.Text) - 0.9);
			if (Conversion.Val(ASBobbindegree2.Text) < 0.9) {
				ASBobbindegree2.Text = "0.9";
			}
			ASBobbindegree2.ReadOnly = true;
		}
		private void GroupBox3_Enter(object sender, EventArgs e)
		{
		}
		private void Button18_Click(object sender, EventArgs e)
		{
			My.MyProject.Forms.Manualwinding.Show();
		}
		private void Button20_Click(object sender, EventArgs e)
		{
			My.MyProject.Forms.Manualwinding.Show();
		}
		/// <summary>
		/// Homing for the AD tab (whattab 2). The checks run in the order limits, connection,
		/// firmware, hood, and the first one that fails shows a message or silently does nothing
		/// when the hood is on.
		/// </summary>
		private void Button22_Click(object sender, EventArgs e)
		{
			if (!limitinstalled.Checked) {
				MessageBox.Show("Sorry there are no Limit switches installed so homing cannot be used.", "CyvaLor Coil Winder Arm Controller Software");
			} else {
				whattab = 2;
				if (Operators.CompareString(TextBox40.Text, "Un-Plugged", false) == 0) {
					MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CyvaLor Coil Winder Arm Controller Software");
				} else {
					object val = Conversion.Val(Strings.Mid(Label77.Text, 49, 3));
					if (Operators.ConditionalCompareObjectGreaterEqual(val, firmwarecheck, false)) {
					} else {
						MessageBox.Show("Sorry you need to uprade your firmware to use this software. You should be running Ver  " + Conversions.ToString(firmwarecheck), "CyvaLor Coil Winder Arm Controller Software");
						return;
					}
					stopit = 0;
					checkhood();
					Application.DoEvents();
					if (Operators.ConditionalCompareObjectEqual(hoodon, "1", false)) {
					} else {
						ADhomeit.Enabled = false;
						ADButton18.Enabled = false;
						ADDisengageMotors.Enabled = false;
						ADreturntozero.Enabled = false;
						ADAxisThreeTRAVEL.Enabled = false;
						ADTextBox39.Enabled = false;
						ADbobbinjogrev.Enabled = false;
						Button8.Enabled = false;
						Button14.Enabled = false;
						ADButton24.Enabled = false;
						ADButton25.Enabled = false;
						ADHomeAxisthree.Enabled = false;
						Button20.Enabled = false;
						ADmsover.Enabled = false;
						GroupBox5.Enabled = false;
						GroupBox9.Enabled = false;
						GroupBox1.Enabled = false;
						Button7.Enabled = false;
						ADGroupBox27.Enabled = false;
						ADGroupBox30.Enabled = false;
						ADGroupBox29.Enabled = false;
						ADGroupBox31.Enabled = false;
						ADGroupBox28.Enabled = false;
						ADGroupBox26.Enabled = false;
						ADGroupBox25.Enabled = false;
						ADGroupBox24.Enabled = false;
						GroupBox11.Enabled = false;
						GroupBox18.Enabled = false;
						GroupBox14.Enabled = false;
						GroupBox17.Enabled = false;
						GroupBox16.Enabled = false;
						GroupBox15.Enabled = false;
						GroupBox12.Enabled = false;
						GroupBox10.Enabled = false;
						ADhomeit.Enabled = false;
						// ADButton12 is the only control in this list that is enabled for the
						// duration of the homing.
						ADButton12.Enabled = true;
						Button74.Enabled = false;
						Button73.Enabled = false;
						ADHomeAxisthree.Enabled = false;
						ADBobbinjogR.Enabled = false;
						ADBobbinjogF.Enabled = false;
						readone = 0;
						itisrunning = 1;
						replytype = 1;
						stopit = 0;
						// homeitnow blocks until homing finishes or stopit is set. Seekitnow runs
						// only when homing was not stopped.
						homeitnow();
						// homing done
						if (Operators.ConditionalCompareObjectEqual(stopit, 1, false)) {
						} else {
							Seekitnow();
						}
						// ADFpos is zeroed even when homing was stopped, unlike the other tab,
						// which zeroes Fpos only after a completed seek.
						ADFpos.Text = "000.0000";
						ADreturntozero.Enabled = true;
						Button8.Enabled = true;
						Button14.Enabled = true;
						Button20.Enabled = true;
						ADmsover.Enabled = true;
						GroupBox5.Enabled = true;
						GroupBox9.Enabled = true;
						GroupBox1.Enabled = true;
						Button7.Enabled = true;
						if (limitinstalled.Checked) {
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
						if (limitinstalled.Checked) {
							ADhomeit.Enabled = true;
						}
						ADButton18.Enabled = true;
						ADButton24.Enabled = true;
						ADButton25.Enabled = true;
						ADDisengageMotors.Enabled = true;
						if (AxisTHREE.Checked) {
							Button74.Enabled = true;
							Button73.Enabled = true;
							ADHomeAxisthree.Enabled = true;
							ADAxisThreeTRAVEL.Enabled = true;
						}
						readone = 0;
						ADBobbinjogR.Enabled = true;
						ADBobbinjogF.Enabled = true;
						itisrunning = 0;
						ADTextBox39.Enabled = true;
						ADbobbinjogrev.Enabled = true;
					}
				}
			}
		}
		/// <summary>
		/// Homing for the other tab (whattab 1). It follows the same gate sequence as
		/// Button22_Click but toggles that tab's own controls.
		/// </summary>
		private void homeit_Click(object sender, EventArgs e)
		{
			if (!limitinstalled.Checked) {
				MessageBox.Show("Sorry there are no Limit switches installed so homing cannot be used.", "CyvaLor Coil Winder Arm Controller Software");
			} else {
				whattab = 1;
				if (Operators.CompareString(TextBox40.Text, "Un-Plugged", false) == 0) {
					MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CyvaLor Coil Winder Arm Controller Software");
				} else {
					object val = Conversion.Val(Strings.Mid(Label77.Text, 49, 3));
					if (Operators.ConditionalCompareObjectGreaterEqual(val, firmwarecheck, false)) {
					} else {
						MessageBox.Show("Sorry you need to uprade your firmware to use this software. You should be running Ver  " + Conversions.ToString(firmwarecheck), "CyvaLor Coil Winder Arm Controller Software");
						return;
					}
					stopit = 0;
					checkhood();
					Application.DoEvents();
					if (Operators.ConditionalCompareObjectEqual(hoodon, "1", false)) {
					} else {
						homeit.Enabled = false;
						OffsetMM.Enabled = false;
						returntozero.Enabled = false;
						DisengageMotors.Enabled = false;
						HomeAxisthree.Enabled = false;
						Button22.Enabled = false;
						Button23.Enabled = false;
						AxisThreeTRAVEL.Enabled = false;
						CheckMoveWireGuide.Enabled = false;
						CheckBox3.Enabled = false;
						TextBox39.Enabled = false;
						bobbinjogrev.Enabled = false;
						AxisThreeOFFSET.Enabled = false;
						Button24.Enabled = false;
						Button25.Enabled = false;
						Button21.Enabled = false;
						LoadSaveBobbin.Enabled = false;
						homeit.Enabled = false;
						OffsetMM.Enabled = false;
						Button12.Enabled = true;
						Button4.Enabled = false;
						Button6.Enabled = false;
						GroupBox3.Enabled = false;
						reversebobbinjog.Enabled = false;
						forwardbobbinjog.Enabled = false;
						readone = 0;
						itisrunning = 1;
						replytype = 1;
						stopit = 0;
						homeitnow();
						// homing done
						if (Operators.ConditionalCompareObjectEqual(stopit, 1, false)) {
						} else {
							Seekitnow();
							// Fpos is reset only on the path where Seekitnow ran.
							Fpos.Text = "000.0000";
						}
						if (limitinstalled.Checked) {
							homeit.Enabled = true;
							OffsetMM.Enabled = true;
						}
						returntozero.Enabled = true;
						Button12.Enabled = false;
						Button24.Enabled = true;
						Button25.Enabled = true;
						Button21.Enabled = true;
						LoadSaveBobbin.Enabled = true;
						if (limitinstalled.Checked) {
							homeit.Enabled = true;
							OffsetMM.Enabled = true;
						}
						readone = 0;
						Button4.Enabled = true;
						Button6.Enabled = true;
						GroupBox3.Enabled = true;
						reversebobbinjog.Enabled = true;
						forwardbobbinjog.Enabled = true;
						DisengageMotors.Enabled = true;
						itisrunning = 0;
						if (AxisTHREE.Checked) {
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

				}
			}
		}
		/// <summary>
		/// Homes in two phases. A long move runs until the reply "LH" arrives, then after a 600 ms
		/// pause a second move of HSfinaloffset millimetres goes in the opposite feeder direction
		/// and runs until commanddone. The increments fields are forced to 20 for the moves and
		/// restored from the saved values on both exit paths.
		/// </summary>
		void homeitnow()
		{
			okayish = 0;
			// homeit
			buffermode = 0;
			itisrunning = 1;
			// Saves the user's increment values so they can be put back after homing or on a stop.
			tempstep = Conversion.Val(increments.Text);
			adtempstep = Conversion.Val(ADincrements.Text);
			homeoption = 1;
			// set start options (AS)
			if (ReverseFeeder.Checked) {
				bit0value = Conversions.ToString(0);
			} else {
				bit0value = Conversions.ToString(1);
			}
			if (Reversebobbin.Checked) {
				bit1value = Conversions.ToString(1);
			} else {
				bit1value = Conversions.ToString(0);
			}
			bit2value = Conversions.ToString(0);
			// make sure no stopping option
			bit3value = Conversions.ToString(0);
			// always off
			basespeed.Text = Conversions.ToString(Conversion.Val(Jogs.Text));
			bit4value = Conversions.ToString(0);
			// always off
			bit5value = Conversions.ToString(1);
			bit6value = Conversions.ToString(1);
			// V2
			bit7value = Conversions.ToString(0);
			ypulses.Text = "0";
			windings = 0;
			// The distance is divided by stepmm to get the pulse count, e.g. 800000 / 400 = 2000,
			// formatted "02000". Values beyond five digits are printed with more digits.
			tempwirecalc = 800000;
			// normal value
			xpulses.Text = Strings.Format(Operators.DivideObject(tempwirecalc, Conversion.Val(stepmm.Text)), "00000");
			increments.Text = "20";
			ADincrements.Text = "20";
			calcit();
			sendit();
			// replyback is set to "--" after sending, so the loop below waits for a fresh "LH" and
			// not a value left from an earlier reply.
			replyback.Text = "--";
			while (Operators.CompareString(replyback.Text, "LH", false) != 0) {
				Application.DoEvents();
				// A stop during the first phase restores the increments and returns before the
				// second move is sent.
				if (Operators.ConditionalCompareObjectEqual(stopit, 1, false)) {
					itisrunning = 0;
					increments.Text = Conversions.ToString(tempstep);
					ADincrements.Text = Conversions.ToString(adtempstep);
					return;
				}
			}
			Application.DoEvents();
			// Waits 600 ms between hitting the limit and starting the second move.
			Delay(600);
			// NEW STATE
			homeoption = 1;
			// limitsenable is held at 0 while the second move is built and sent, then set to 1
			// once it is sent.
			limitsenable = 0;
			// set start options (AS)
			okayish = 0;
			if (ReverseFeeder.Checked) {
				bit0value = Conversions.ToString(1);
			} else {
				bit0value = Conversions.ToString(0);
			}
			if (Reversebobbin.Checked) {
				bit1value = Conversions.ToString(1);
			} else {
				bit1value = Conversions.ToString(0);
			}
			bit2value = Conversions.ToString(0);
			// make sure no stopping option
			bit3value = Conversions.ToString(0);
			// always off
			basespeed.Text = Conversions.ToString(Conversion.Val(Jogs.Text));
			bit4value = Conversions.ToString(0);
			// always off
			bit5value = Conversions.ToString(1);
			bit6value = Conversions.ToString(1);
			// V2
			bit7value = Conversions.ToString(0);
			ypulses.Text = "0";
			windings = 0;
			// The second move's distance comes from HSfinaloffset, converted to pulses with the
			// same stepmm division, e.g. 2 / 0.01 = 200, formatted "00200".
			tempwirecalc = Conversion.Val(HSfinaloffset.Text);
			xpulses.Text = Strings.Format(Operators.DivideObject(tempwirecalc, Conversion.Val(stepmm.Text)), "00000");
			increments.Text = "20";
			ADincrements.Text = "20";
			calcit();
			sendit();
			limitsenable = 1;
			// limits on
			commanddone = 0;
			// There is no timeout here. Only commanddone becoming 1 or stopit becoming 1 ends the
			// loop.
			while (true) {
				if (Operators.ConditionalCompareObjectEqual(commanddone, 1, false)) {
					break;
				}
				if (Operators.ConditionalCompareObjectEqual(stopit, 1, false)) {
					break;
				}
				Application.DoEvents();
			}
			// homeoption and itisrunning are cleared only after the second move ends or is
			// stopped.
			homeoption = 0;
			itisrunning = 0;
			increments.Text = Conversions.ToString(tempstep);
			ADincrements.Text = Conversions.ToString(adtempstep);
		}
	}
}
