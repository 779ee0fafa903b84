/*
 * Drives a USB coil winder from a Windows form: a forward bobbin jog, insertion of script
 * commands, a raw HID report, and saving, listing and deleting named mixed settings under the
 * current user's registry. The jog handler checks connection text, a hood flag and a firmware
 * number. It then puts direction bits, pulse counts and speed into shared form fields, calls
 * calcit then sendit, and spins on DoEvents until okayish or stopit is set to 1 elsewhere. Saving
 * validates the layer count and the name, lets PrintKeysmtpl veto an overwrite through the shared
 * passit flag, and writes one subkey of values per name. enreg4 and PrintKeysTPLONE then rebuild
 * both combo boxes from the subkey names.
 */
using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace RENLEVIK
{
	public partial class frmUSB : global::System.Windows.Forms.Form
	{
		/// <summary>
		/// Jogs the bobbin forward by the revolutions in ADbobbinjogrev while the feeder stays
		/// still, then waits for the move to finish. Every path falls through to the re-enable
		/// block at the end, including the not-connected, hood and firmware refusals, so controls
		/// come back on and increments gets back the value saved in tempstep.
		/// </summary>
		private void ADBobbinjogF_Click(object sender, global::System.EventArgs e)
		{
			jogit = 1;
			replytype = 1;
			okayish = 0;
			stopit = 0;
			fullrev = 0;
			homeoption = 0;
			// tempstep is captured before any early exit, so the restore at the end writes back
			// the user's step value even when nothing was sent.
			tempstep = Conversion.Val(increments.Text);
			okayish = 0;
			whattab = 7;
			// Keeps the current bobbin direction bit so a paused jog can put it back after the bit
			// is rewritten below.
			object obj = bit1value;
			// The connection state is read from the text shown in TextBox40, not queried from the
			// device.
			if (Operators.CompareString(TextBox40.Text, "Un-Plugged", false) == 0)
			{
				global::System.Windows.Forms.MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software", global::System.Windows.Forms.MessageBoxButtons.OK);
			}
			else
			{
				// checkhood updates hoodon, and DoEvents lets pending UI work run before hoodon is
				// read. If hoodon equals "1", the jog is skipped without a message.
				checkhood();
				global::System.Windows.Forms.Application.DoEvents();
				if (!Operators.ConditionalCompareObjectEqual(hoodon, "1", false))
				{
					jogit = 1;
					replytype = 1;
					okayish = 0;
					stopit = 0;
					fullrev = 0;
					// Mid is 1-based, so this takes three characters starting at the 49th of
					// Label77, and Val parses their leading number. For example "2.5" gives 2.5,
					// which must be at least firmwarecheck; non-numeric text gives 0 and fails.
					bool flag = Operators.ConditionalCompareObjectGreaterEqual(Conversion.Val(Strings.Mid(Label77.Text, 49, 3)), firmwarecheck, false);
					if (!flag)
					{
						NewLateBinding.LateCall(null, typeof(global::System.Windows.Forms.MessageBox), "Show", new object[2]
						{
							Operators.ConcatenateObject("Sorry you need to uprade your firmware to use this software. You should be running Ver  ", firmwarecheck),
							"CNC Design Coil Winder Arm Controller Software"
						}, null, null, null, true);
					}
					else
					{
						// Locks out the other motion controls for the length of the jog;
						// ADButton12 is the only control switched on here.
						itisrunning = 1;
						ADTextBox39.Enabled = false;
						ADbobbinjogrev.Enabled = false;
						GroupBox5.Enabled = false;
						GroupBox9.Enabled = false;
						GroupBox1.Enabled = false;
						ADButton25.Enabled = false;
						ADButton24.Enabled = false;
						ADAxisThreeTRAVEL.Enabled = false;
						ADHomeAxisthree.Enabled = false;
						ADBobbinjogR.Enabled = false;
						ADBobbinjogF.Enabled = false;
						ADDisengageMotors.Enabled = false;
						Button8.Enabled = false;
						ADhomeit.Enabled = false;
						ADButton18.Enabled = false;
						ADhomeit.Enabled = false;
						ADButton12.Enabled = true;
						Button74.Enabled = false;
						Button73.Enabled = false;
						countup = 0;
						replytype = 1;
						// Direction bits are stored as the strings "0" or "1": a ticked reverse
						// box gives "0" and an unticked one gives "1".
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
						bit2value = Conversions.ToString(0);
						// When pauseit is 1, the pause bit is set and Button19 stays off until the
						// move reports back.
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
						basespeed.Text = Conversions.ToString(Conversion.Val(SpeedGB.Text) * Conversion.Val(speedmultiplier.Text));
						// Bobbin pulses are revolutions times steps per revolution, so 10
						// revolutions × 200 steps gives 2000. xpulses is set to 0, so the feeder
						// axis gets no pulses.
						ypulses.Text = Conversions.ToString(Conversion.Val(ADbobbinjogrev.Text) * Conversion.Val(stepsrev.Text));
						windings = Conversion.Val(ADbobbinjogrev.Text);
						tempwirecalc = Conversion.Val(TextBox39.Text);
						xpulses.Text = Conversions.ToString(0);
						tempstep = Conversion.Val(increments.Text);
						// The step field is forced to 20 for this move; the user's value stays in
						// tempstep and is written back after the loop.
						increments.Text = "20";
						// This speed replaces the one set above: jog speed × multiplier, for
						// example 5 × 10 gives 50. calcit and then sendit run on these field
						// values, and basespeed is reset to 10 once the command has gone.
						basespeed.Text = Conversions.ToString(Conversion.Val(BobJogSpeed.Text) * Conversion.Val(speedmultiplier.Text));
						calcit();
						sendit();
						basespeed.Text = Conversions.ToString(10);
						bool stopped = false;
						// Busy-waits for okayish to become 1. DoEvents keeps the form responsive
						// so other handlers can set okayish or stopit, and a stop leaves without
						// touching the counters.
						while (!Operators.ConditionalCompareObjectEqual(okayish, 1, false))
						{
							global::System.Windows.Forms.Application.DoEvents();
							if (Operators.ConditionalCompareObjectEqual(stopit, 1, false))
							{
								stopped = true;
								break;
							}
						}
						if (!stopped)
						{
							// On pause, the saved direction bit is restored and the run stays
							// flagged as active. Otherwise, when CheckBox4 is ticked, the jogged
							// revolutions are added to the script winding total: 12.5 + 10 with
							// format "00000.000" gives "00022.500".
							if (Operators.ConditionalCompareObjectEqual(pauseit, 1, false))
							{
								Button19.Enabled = true;
								bit1value = Conversions.ToString(obj);
								Button12.Enabled = true;
								itisrunning = 1;
							}
							else
							{
								if (CheckBox4.Checked)
								{
									ADwindingsscript.Text = Strings.Format(Conversion.Val(ADwindingsscript.Text) + Conversion.Val(ADbobbinjogrev.Text), "00000.000");
								}
								itisrunning = 0;
							}
						}
					}
				}
			}
			// This reset runs on every path: jog mode is cleared and increments gets tempstep
			// back.
			whattab = 2;
			jogit = 0;
			increments.Text = Conversions.ToString(tempstep);
			ADButton25.Enabled = true;
			ADButton24.Enabled = true;
			reversebobbinjog.Enabled = true;
			forwardbobbinjog.Enabled = true;
			Button12.Enabled = false;
			Button21.Enabled = true;
			ADreturntozero.Enabled = true;
			Button8.Enabled = true;
			Button14.Enabled = true;
			Button20.Enabled = true;
			ADmsover.Enabled = true;
			GroupBox5.Enabled = true;
			GroupBox9.Enabled = true;
			GroupBox1.Enabled = true;
			Button7.Enabled = true;
			ADButton7.Enabled = true;
			// Homing is offered only when a limit switch is marked installed, and the third-axis
			// controls only when AxisTHREE is ticked.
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
			fullrev = 1;
			Button8.Enabled = false;
		}

		/// <summary>
		/// Brings the standard commands panel and Panel2 in front of the script info panel. Val
		/// drops trailing non-numeric text from stepmm, so "0.5" and "0.5mm" both show as "0.5 mm".
		/// </summary>
		private void morecommands_Click(object sender, global::System.EventArgs e)
		{
			standcoms.Visible = true;
			standcoms.BringToFront();
			Scriptinfo.Visible = false;
			Scriptinfo.SendToBack();
			Panel2.Visible = true;
			Panel2.BringToFront();
			Label53.Visible = false;
			Label303.Visible = true;
			PitchCalcW.Text = Conversions.ToString(Conversion.Val(stepmm.Text)) + " mm";
		}

		/// <summary>
		/// Inserts one script line for each ticked option at the ScriptWindow caret, in a fixed
		/// order: M6 pause, "*" comment, M1 message, M2 loop start, M3 loop end, M4, M5, then M7.
		/// Assigning SelectedText replaces the selection and leaves the caret after the new text,
		/// so each line follows the one before. Concatenating onto SelectedText keeps any text that
		/// was selected.
		/// </summary>
		private void MoreAddcommand_Click(object sender, global::System.EventArgs e)
		{
			if (ADDpausebetweencommands.Checked)
			{
				// Each value is appended directly after its command: a pause of 500 gives
				// "M6-Pause500", and a loop count of 3 gives "M2-Start Loop3".
				ScriptWindow.SelectedText = ScriptWindow.SelectedText + "M6-Pause" + pausebetweencommands.Text;
				ScriptWindow.SelectedText += "\r\n";
			}
			if (AddCommentCheck.Checked)
			{
				ScriptWindow.SelectedText = ScriptWindow.SelectedText + "*" + ADcomment.Text;
				ScriptWindow.SelectedText += "\r\n";
			}
			if (AddPauseMessageCheck.Checked)
			{
				ScriptWindow.SelectedText = ScriptWindow.SelectedText + "M1-" + ADpauseMessage.Text;
				ScriptWindow.SelectedText += "\r\n";
			}
			if (MoreAddloopCHECK.Checked)
			{
				ScriptWindow.SelectedText = ScriptWindow.SelectedText + "M2-Start Loop" + MoreLoopCount.Text;
				ScriptWindow.SelectedText += "\r\n";
			}
			if (MoreADDSTOPloopCHECK.Checked)
			{
				ScriptWindow.SelectedText += "M3-End Loop";
				ScriptWindow.SelectedText += "\r\n";
			}
			if (addresetcountercommand.Checked)
			{
				ScriptWindow.SelectedText += "M4-Zero Windings Counter";
				ScriptWindow.SelectedText += "\r\n";
			}
			if (resetfeederpos.Checked)
			{
				ScriptWindow.SelectedText += "M5-Zero Feeder Position";
				ScriptWindow.SelectedText += "\r\n";
			}
			if (MoreADreturnzero.Checked)
			{
				ScriptWindow.SelectedText += "M7-Move Feeder To Zero";
				ScriptWindow.SelectedText += "\r\n";
			}
			// Focus returns to the script so the caret stays visible, then checkthelinesman runs
			// on the updated script.
			ScriptWindow.Focus();
			checkthelinesman();
		}

		private void UseHoming_CheckedChanged(object sender, global::System.EventArgs e)
		{
		}

		/// <summary>
		/// After the same connection and firmware checks as the jog, sends one HID report with byte
		/// 55 set to 1 and bytes 0, 1, 46, 47 and 62 cleared. Byte 55 is cleared right after the
		/// write so later reports built from BufferOut do not carry it.
		/// </summary>
		private void Button54_Click(object sender, global::System.EventArgs e)
		{
			bool flag = Operators.CompareString(TextBox40.Text, "Un-Plugged", false) == 0;
			if (flag)
			{
				global::System.Windows.Forms.MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software", global::System.Windows.Forms.MessageBoxButtons.OK);
			}
			else
			{
				flag = Operators.ConditionalCompareObjectGreaterEqual(Conversion.Val(Strings.Mid(Label77.Text, 49, 3)), firmwarecheck, false);
				if (!flag)
				{
					NewLateBinding.LateCall(null, typeof(global::System.Windows.Forms.MessageBox), "Show", new object[2]
					{
						Operators.ConcatenateObject("Sorry you need to uprade your firmware to use this software. You should be running Ver  ", firmwarecheck),
						"CNC Design Coil Winder Arm Controller Software"
					}, null, null, null, true);
				}
				else
				{
					BufferOut[0] = 0;
					BufferOut[1] = 0;
					BufferOut[55] = 1;
					BufferOut[47] = 0;
					BufferOut[46] = 0;
					BufferOut[62] = 0;
					// The buffer is passed by reference to its first element, so the write reads
					// from the whole BufferOut array.
					HIDDLLInterface.hidWriteEx(VendorID, ProductID, ref BufferOut[0]);
					BufferOut[55] = 0;
				}
			}
		}

		/// <summary>
		/// Builds and sends the same report as Button54_Click, after the same checks.
		/// </summary>
		private void ADDisengageMotors_Click(object sender, global::System.EventArgs e)
		{
			bool flag = Operators.CompareString(TextBox40.Text, "Un-Plugged", false) == 0;
			if (flag)
			{
				global::System.Windows.Forms.MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CNC Design Coil Winder Arm Controller Software", global::System.Windows.Forms.MessageBoxButtons.OK);
			}
			else
			{
				flag = Operators.ConditionalCompareObjectGreaterEqual(Conversion.Val(Strings.Mid(Label77.Text, 49, 3)), firmwarecheck, false);
				if (!flag)
				{
					NewLateBinding.LateCall(null, typeof(global::System.Windows.Forms.MessageBox), "Show", new object[2]
					{
						Operators.ConcatenateObject("Sorry you need to uprade your firmware to use this software. You should be running Ver  ", firmwarecheck),
						"CNC Design Coil Winder Arm Controller Software"
					}, null, null, null, true);
				}
				else
				{
					BufferOut[0] = 0;
					BufferOut[1] = 0;
					BufferOut[55] = 1;
					BufferOut[47] = 0;
					BufferOut[46] = 0;
					BufferOut[62] = 0;
					HIDDLLInterface.hidWriteEx(VendorID, ProductID, ref BufferOut[0]);
					BufferOut[55] = 0;
				}
			}
		}

		/// <summary>
		/// Makes the loop-start option exclusive by clearing every other command tick box, so the
		/// next insertion adds only the M2 line.
		/// </summary>
		private void MoreAddloopCHECK_Click(object sender, global::System.EventArgs e)
		{
			AddCommentCheck.Checked = false;
			AddPauseMessageCheck.Checked = false;
			ADDpausebetweencommands.Checked = false;
			addresetcountercommand.Checked = false;
			resetfeederpos.Checked = false;
			MoreAddloopCHECK.Checked = true;
			MoreADDSTOPloopCHECK.Checked = false;
			MoreADreturnzero.Checked = false;
		}

		/// <summary>
		/// Gives the loop-end option the same exclusivity, so only the M3 line is inserted.
		/// </summary>
		private void MoreADDSTOPloopCHECK_ClickChanged(object sender, global::System.EventArgs e)
		{
			AddCommentCheck.Checked = false;
			AddPauseMessageCheck.Checked = false;
			ADDpausebetweencommands.Checked = false;
			addresetcountercommand.Checked = false;
			resetfeederpos.Checked = false;
			MoreAddloopCHECK.Checked = false;
			MoreADDSTOPloopCHECK.Checked = true;
			MoreADreturnzero.Checked = false;
		}

		/// <summary>
		/// Saves the current winding settings under a subkey named by mixtplname. The checks run in
		/// order: at least 2 layers, no decimal point, then even. For example "3" rounds to 3 and 3
		/// &amp; 1 is 1, so it is refused, while "4" passes; empty text parses as 0 and fails the
		/// first check.
		/// </summary>
		private void SaveMixTPLtolist_Click(object sender, global::System.EventArgs e)
		{
			bool flag = Conversion.Val(calctotllayers.Text) < 2.0;
			if (flag)
			{
				Interaction.MsgBox(" Layers must be 2 or more", MsgBoxStyle.OkOnly, null);
			}
			else
			{
				flag = calctotllayers.Text.Contains(".");
				if (flag)
				{
					Interaction.MsgBox("Layers must be an whole number such as 2 , 4 , 10 etc no part layers, for example 1.5 layers is not allowed", MsgBoxStyle.OkOnly, null);
				}
				else
				{
					flag = (checked((long)Math.Round(Conversion.Val(calctotllayers.Text))) & 1L) == 1L;
					if (flag)
					{
						Interaction.MsgBox(" Layers must be an even number such as 2 , 4 , 10 etc", MsgBoxStyle.OkOnly, null);
					}
					else
					{
						// Writing the "created" value creates the parent key if needed, so the
						// OpenSubKey call below finds it.
						My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL", "created", 1);
						// Both the prompt text and an empty box count as no name.
						flag = (Operators.CompareString(mixtplname.Text, "Please Enter new name. EG MixedTPL1", false) == 0) | (Operators.CompareString(mixtplname.Text, "", false) == 0);
						if (flag)
						{
							mixtplname.Text = "";
							Interaction.MsgBox(" Please Enter a Unique Name/Description in the Box", MsgBoxStyle.OkOnly, null);
						}
						else
						{
							// passit is reset here, and PrintKeysmtpl sets it to 1 only when the
							// user declines to overwrite an existing name. Any other outcome
							// writes the values.
							passit = 0;
							global::Microsoft.Win32.RegistryKey rkey = global::Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL");
							PrintKeysmtpl(rkey);
							rkey.Close();
							if (Operators.ConditionalCompareObjectEqual(passit, 0, false))
							{
								My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL", "created", 1);
								My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\" + mixtplname.Text, "Created", 1);
								// Numeric fields are stored as the parsed Val result, while
								// resistance, notes, ramppause and steps are stored as raw text.
								My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\" + mixtplname.Text, "ACWireSize", Conversion.Val(Bwire.Text));
								My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\" + mixtplname.Text, "Winds", Conversion.Val(GBTotalWinds.Text));
								My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\" + mixtplname.Text, "Bobbinheight", Conversion.Val(GBBobbinHeight.Text));
								My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\" + mixtplname.Text, "BobbinWidth", Conversion.Val(Pickupwidth1.Text));
								My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\" + mixtplname.Text, "BobbinLength", Conversion.Val(Blength.Text));
								My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\" + mixtplname.Text, "resistance", Resistance.Text);
								My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\" + mixtplname.Text, "notes", notes.Text);
								My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\" + mixtplname.Text, "ramppause", ramppause.Text);
								My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\" + mixtplname.Text, "steps", increments.Text);
								// Tick boxes are stored as 1 or 0.
								if (DIRCW.Checked)
								{
									My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\" + mixtplname.Text, "BobbinDirection", 1);
								}
								else
								{
									My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\" + mixtplname.Text, "BobbinDirection", 0);
								}
								if (WireRight.Checked)
								{
									My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\" + mixtplname.Text, "WireDirection", 1);
								}
								else
								{
									My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\" + mixtplname.Text, "WireDirection", 0);
								}
								My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\" + mixtplname.Text, "Speed", Conversion.Val(SpeedGB.Text));
								My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\" + mixtplname.Text, "HomeOffset", Conversion.Val(OffsetMM.Text));
								if (rampeachlayer.Checked)
								{
									My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\" + mixtplname.Text, "RampEachLayer", 1);
								}
								else
								{
									My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\" + mixtplname.Text, "RampEachLayer", 0);
								}
								if (pauseatendofeachlayer.Checked)
								{
									My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\" + mixtplname.Text, "PauseEachLayer", 1);
								}
								else
								{
									My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\" + mixtplname.Text, "PauseEachLayer", 0);
								}
								// The lists are rebuilt first so that the new name is present when
								// it is selected in both combo boxes.
								enreg4();
								TPLCombo.SelectedItem = mixtplname.Text;
								TPLComboSelect.SelectedItem = mixtplname.Text;
							}
							Interaction.MsgBox(" Combination Saved", MsgBoxStyle.OkOnly, null);
						}
					}
				}
			}
		}

		/// <summary>
		/// Scans the subkey names for one equal to mixtplname, ignoring case because the compare
		/// passes true for text comparison. On a match it asks whether to overwrite and sets passit
		/// to 1 on No. It never resets passit, so the caller must zero it first.
		/// </summary>
		private void PrintKeysmtpl(global::Microsoft.Win32.RegistryKey rkey)
		{
			string[] subKeyNames = rkey.GetSubKeyNames();
			int i = 0;
			string[] array = subKeyNames;
			checked
			{
				while (i < array.Length)
				{
					string strA = array[i];
					bool flag = Operators.CompareString(strA, mixtplname.Text, true) == 0;
					if (flag)
					{
						object obj = global::System.Windows.Forms.MessageBox.Show(mixtplname.Text + " already exists, do you want to overwrite?", "***** Warning *****", global::System.Windows.Forms.MessageBoxButtons.YesNo);
						bool flag2 = Operators.ConditionalCompareObjectEqual(obj, global::System.Windows.Forms.DialogResult.No, false);
						if (flag2)
						{
							passit = 1;
						}
					}
					i++;
				}
			}
		}

		/// <summary>
		/// Refills both combo boxes. With no "created" value under the parent key, each box gets a
		/// single "Nothing Saved Yet" entry and the name box is seeded with "MTPL1"; otherwise the
		/// subkey names are listed.
		/// </summary>
		public void enreg4()
		{
			TPLCombo.Items.Clear();
			TPLComboSelect.Items.Clear();
			bool flag = My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL", "created", null) == null;
			if (flag)
			{
				TPLCombo.Items.Add("Nothing Saved Yet");
				TPLCombo.SelectedIndex = 0;
				TPLComboSelect.Items.Add("Nothing Saved Yet");
				TPLComboSelect.SelectedIndex = 0;
				flag = Operators.CompareString(TPLComboSelect.Text, "Nothing Saved Yet", false) == 0;
				if (flag)
				{
					mixtplname.Text = "MTPL1";
				}
			}
			else
			{
				global::Microsoft.Win32.RegistryKey rkey = global::Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL");
				PrintKeysTPLONE(rkey);
				rkey.Close();
			}
		}

		/// <summary>
		/// Adds each subkey name to both combo boxes and counts them in regcount5, using late-bound
		/// addition because regcount5 is an object. With no subkeys, for example after every entry
		/// has been deleted, both boxes get the "Nothing Saved Yet" placeholder selected.
		/// </summary>
		private void PrintKeysTPLONE(global::Microsoft.Win32.RegistryKey rkey)
		{
			regcount5 = 0;
			string[] subKeyNames = rkey.GetSubKeyNames();
			int i = 0;
			string[] array = subKeyNames;
			checked
			{
				while (i < array.Length)
				{
					string text = array[i];
					regcount5 = Operators.AddObject(regcount5, 1);
					TPLCombo.Items.Add(text);
					TPLComboSelect.Items.Add(text);
					i++;
				}
				bool flag = Operators.ConditionalCompareObjectEqual(regcount5, 0, false);
				if (flag)
				{
					TPLCombo.Items.Add("Nothing Saved Yet");
					TPLComboSelect.Items.Add("Nothing Saved Yet");
					TPLCombo.SelectedIndex = 0;
					TPLComboSelect.SelectedIndex = 0;
				}
			}
		}

		/// <summary>
		/// Hides the save panel and re-enables the buttons that SavetoMixedTPL_Click turned off.
		/// </summary>
		private void CloseMixedTPL_Click(object sender, global::System.EventArgs e)
		{
			SaveMixedTPLGroupbox.Visible = false;
			Button70.Enabled = true;
			MixedTPL.Enabled = true;
			Button32.Enabled = true;
		}

		/// <summary>
		/// Opens the save panel unless the TPL calculator panel is showing. MixedTPL and Button32
		/// are disabled in both cases and are turned back on by CloseMixedTPL_Click.
		/// </summary>
		private void SavetoMixedTPL_Click(object sender, global::System.EventArgs e)
		{
			MixedTPL.Enabled = false;
			Button32.Enabled = false;
			bool visible = TPLgroupBox.Visible;
			if (visible)
			{
				global::System.Windows.Forms.MessageBox.Show("Please Close the TPL Calculator First", "***** Warning *****", global::System.Windows.Forms.MessageBoxButtons.OK);
			}
			else
			{
				Button70.Enabled = false;
				SaveMixedTPLGroupbox.Visible = true;
				SaveMixedTPLGroupbox.BringToFront();
			}
		}

		/// <summary>
		/// After a Yes answer, deletes the subkey named by the selected combo entry, rebuilds the
		/// lists and selects the first item. The placeholder entry is refused up front, so it never
		/// reaches DeleteSubKey, which is told to throw if the name is missing.
		/// </summary>
		private void RemoveMixTPLfromlist_Click(object sender, global::System.EventArgs e)
		{
			bool flag = Operators.ConditionalCompareObjectEqual(TPLCombo.SelectedItem, "Nothing Saved Yet", false);
			if (flag)
			{
				global::System.Windows.Forms.MessageBox.Show("There are no saved items to remove", "CNC Design Coil Winder Arm Controller Software", global::System.Windows.Forms.MessageBoxButtons.OK);
			}
			else
			{
				object obj = global::System.Windows.Forms.MessageBox.Show(Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject("Are you sure you want to delete ", TPLCombo.SelectedItem), " from the list?")), "***** Warning *****", global::System.Windows.Forms.MessageBoxButtons.YesNo);
				bool flag2 = Operators.ConditionalCompareObjectEqual(obj, global::System.Windows.Forms.DialogResult.No, false);
				if (!flag2)
				{
					flag2 = Operators.ConditionalCompareObjectEqual(obj, global::System.Windows.Forms.DialogResult.Yes, false);
					if (flag2)
					{
						// The key is opened writable because DeleteSubKey needs write access to
						// the parent key.
						global::Microsoft.Win32.RegistryKey registryKey = global::Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL", true);
						registryKey.DeleteSubKey(Conversions.ToString(TPLCombo.SelectedItem), true);
						registryKey.Close();
						enreg4();
						TPLCombo.SelectedIndex = 0;
						// When no entries remain, the name box is seeded with "MTPL1".
						flag2 = Operators.CompareString(TPLComboSelect.Text, "Nothing Saved Yet", false) == 0;
						if (flag2)
						{
							mixtplname.Text = "MTPL1";
						}
					}
				}
			}
		}

		/// <summary>
		/// Copies the chosen entry into the name box, so saving again targets that name and brings
		/// up the overwrite prompt.
		/// </summary>
		private void TPLCombo_SelectedIndexChanged(object sender, global::System.EventArgs e)
		{
			mixtplname.Text = Conversions.ToString(TPLCombo.SelectedItem);
		}
	}
}
