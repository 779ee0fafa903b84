/*
 * Event handlers of the frmUSB form for its wire calculators, its CSV script editor and a bobbin
 * jog. The TPL calculator in Button67_Click derives wire size, bobbin width and windings from text
 * boxes, and Button68_Click copies those results into the main fields before running
 * calcbobbinwire and then calculateitnow1. Scripts are read from a file into Sinmrichtextbox4 and
 * the bigstorestring array; enumerateit and enumerateit2 copy the box's lines into bigstorestring
 * again, and adorig3 in frmUSB.AbsoluteScriptingRun.cs reads that array. Loading or enumerating
 * with enumerateit sets bufferloaded to 0, so the next adorig3 run uploads the script again.
 * Numbers are read with Val, so blank or non-numeric text counts as 0 instead of raising an error.
 */
#pragma warning disable 1591

namespace RENLEVIK
{
	public partial class frmUSB : System.Windows.Forms.Form
	{
		/// <summary>
		/// Computes wire size as required bobbin width over required TPL, then snaps it to a whole
		/// multiple of the feeder step. Example: width 21 and TPL 40 give 0.525; with feeder 0.25
		/// that is 2.1 steps, rounded to 2, so wire size 0.5, bobbin width 40 × 0.5 = 20, and with
		/// 10 total layers 40 × 10 = 400 windings.
		/// </summary>
		private void Button67_Click(object sender, global::System.EventArgs e)
		{
			TPLWireSizeResult.Text = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(Microsoft.VisualBasic.Conversion.Val(RequiredBobbinWidthCALC.Text) / Microsoft.VisualBasic.Conversion.Val(RequiredTPLCALC.Text));
			// The feeder check comes after the first division, so on a zero feeder the wire-size
			// box keeps the raw quotient and the width and windings results keep their previous
			// text.
			if (Microsoft.VisualBasic.Conversion.Val(TPLfeederCALC.Text) == 0)
			{
				Microsoft.VisualBasic.Interaction.MsgBox("Sorry you cannot have the feeder set to zero, please change your settings.");
				return;
			}
			// Math.Round sends a quotient ending in .5 to the even integer, and the checked cast
			// throws OverflowException when the quotient is outside the int range, for example
			// with a feeder value very close to zero.
			int optr1 = checked((int)System.Math.Round(Microsoft.VisualBasic.Conversion.Val(TPLWireSizeResult.Text) / Microsoft.VisualBasic.Conversion.Val(TPLfeederCALC.Text)));
			TPLWireSizeResult.Text = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(optr1 * Microsoft.VisualBasic.Conversion.Val(TPLfeederCALC.Text));
			// Bobbin width is recomputed from the snapped wire size, so it can differ from the
			// width that was entered.
			TPLBobbinWidthResult.Text = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(Microsoft.VisualBasic.Conversion.Val(RequiredTPLCALC.Text) * Microsoft.VisualBasic.Conversion.Val(TPLWireSizeResult.Text));
			TPLWindingsRESULTS.Text = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(Microsoft.VisualBasic.Conversion.Val(RequiredTPLCALC.Text) * Microsoft.VisualBasic.Conversion.Val(TPITotalLayersCalc.Text));
			// tempcountpopulate is set to 1 here and put back to 0 by Button68_Click.
			tempcountpopulate = 1;
		}

		/// <summary>
		/// Copies the calculator results into the bobbin-height, wire and total-winds fields before
		/// checking them, so zero values are copied too; only when the width, wire-size and
		/// windings results are all nonzero does it recalculate through calcbobbinwire and then
		/// calculateitnow1.
		/// </summary>
		private void Button68_Click(object sender, global::System.EventArgs e)
		{
			GBBobbinHeight.Text = TPLBobbinWidthResult.Text;
			Bwire.Text = TPLWireSizeResult.Text;
			// Passing the windings through Val and back to a string normalises the text, so a
			// blank result box becomes "0".
			GBTotalWinds.Text = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(Microsoft.VisualBasic.Conversion.Val(TPLWindingsRESULTS.Text));
			if (Microsoft.VisualBasic.Conversion.Val(TPLBobbinWidthResult.Text) == 0)
			{
				Microsoft.VisualBasic.Interaction.MsgBox("Sorrry you cannot have the Windings set to zero, please click calculate first or change your settings.");
			}
			else if (Microsoft.VisualBasic.Conversion.Val(TPLWireSizeResult.Text) == 0)
			{
				Microsoft.VisualBasic.Interaction.MsgBox("Sorrry you cannot have the wiresize set to zero, please click calculate first or change your settings.");
			}
			else if (Microsoft.VisualBasic.Conversion.Val(TPLWindingsRESULTS.Text) == 0)
			{
				Microsoft.VisualBasic.Interaction.MsgBox("Sorrry you cannot have the TPL set to zero, please click calculate first or change your settings.");
			}
			else
			{
				calcbobbinwire();
				calculateitnow1();
			}
			// Runs on every path, including failed checks.
			tempcountpopulate = 0;
		}

		/// <summary>
		/// Toggles the tension calculator group; while it is shown, Button70, SavetoMixedTPL and
		/// MixedTPL are disabled, and hiding it re-enables them, the same state
		/// closewiretensioncalc_Click restores.
		/// </summary>
		private void tensioncalc_Click(object sender, global::System.EventArgs e)
		{
			if (tencalcgroup.Visible == true)
			{
				tencalcgroup.Visible = false;
				Button70.Enabled = true;
				SavetoMixedTPL.Enabled = true;
				MixedTPL.Enabled = true;
			}
			else
			{
				tencalcgroup.Visible = true;
				// BringToFront raises the group above sibling controls that share its area, so it
				// is not drawn underneath them.
				tencalcgroup.BringToFront();
				Button70.Enabled = false;
				SavetoMixedTPL.Enabled = false;
				MixedTPL.Enabled = false;
			}
		}

		private void closewiretensioncalc_Click(object sender, global::System.EventArgs e)
		{
			tencalcgroup.Visible = false;
			Button70.Enabled = true;
			SavetoMixedTPL.Enabled = true;
			MixedTPL.Enabled = true;
		}

		/// <summary>
		/// Computes 4.6818 × diameter^1.7661 × 1000 and shows it rounded to two decimals in four
		/// boxes: the value itself, value ÷ 1000, value × 2.20462262185 × 16 ÷ 1000, and value ×
		/// 2.20462262185 ÷ 1000. Example: diameter 1 gives 4681.8, then 4.68, 165.15 and 10.32.
		/// </summary>
		private void dotencalc_Click(object sender, global::System.EventArgs e)
		{
			object wiresize = Microsoft.VisualBasic.Conversion.Val(tensionwirediam.Text);
			// ExponentObject raises the Val result to the power 1.7661; a blank or zero diameter
			// gives 0 in every box.
			object asdf = 4.6818 * Microsoft.VisualBasic.CompilerServices.Conversions.ToDouble(Microsoft.VisualBasic.CompilerServices.Operators.ExponentObject(wiresize, 1.7661));
			asdf = Microsoft.VisualBasic.CompilerServices.Operators.MultiplyObject(asdf, 1000);
			// Each displayed figure uses the same rounding pattern: multiply by 100, Math.Round
			// with ties to even, divide by 100.
			object optr1 = (object)System.Math.Round(Microsoft.VisualBasic.CompilerServices.Conversions.ToDouble(Microsoft.VisualBasic.CompilerServices.Operators.MultiplyObject(asdf, 100)));
			object result = Microsoft.VisualBasic.CompilerServices.Operators.DivideObject(optr1, 100);
			// MG2 keeps the first two-decimal result, so the third and fourth figures start from
			// it rather than from the rounded value shown in tenkgresult.
			object MG2 = result;
			tengramresult.Text = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(result);
			asdf = Microsoft.VisualBasic.CompilerServices.Operators.DivideObject(result, 1000);
			object optr2 = (object)System.Math.Round(Microsoft.VisualBasic.CompilerServices.Conversions.ToDouble(Microsoft.VisualBasic.CompilerServices.Operators.MultiplyObject(asdf, 100)));
			result = Microsoft.VisualBasic.CompilerServices.Operators.DivideObject(optr2, 100);
			tenkgresult.Text = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(result);
			asdf = Microsoft.VisualBasic.CompilerServices.Operators.MultiplyObject(MG2, 2.20462262185);
			asdf = Microsoft.VisualBasic.CompilerServices.Operators.MultiplyObject(asdf, 16);
			asdf = Microsoft.VisualBasic.CompilerServices.Operators.DivideObject(asdf, 1000);
			object optr3 = (object)System.Math.Round(Microsoft.VisualBasic.CompilerServices.Conversions.ToDouble(Microsoft.VisualBasic.CompilerServices.Operators.MultiplyObject(asdf, 100)));
			result = Microsoft.VisualBasic.CompilerServices.Operators.DivideObject(optr3, 100);
			tenounceresult.Text = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(result);
			asdf = Microsoft.VisualBasic.CompilerServices.Operators.MultiplyObject(MG2, 2.20462262185);
			asdf = Microsoft.VisualBasic.CompilerServices.Operators.DivideObject(asdf, 1000);
			object optr4 = (object)System.Math.Round(Microsoft.VisualBasic.CompilerServices.Conversions.ToDouble(Microsoft.VisualBasic.CompilerServices.Operators.MultiplyObject(asdf, 100)));
			result = Microsoft.VisualBasic.CompilerServices.Operators.DivideObject(optr4, 100);
			tenlbsresult.Text = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(result);
		}

		private void Button48_Click(object sender, global::System.EventArgs e)
		{
		}

		private void Button37_Click(object sender, global::System.EventArgs e)
		{
			// Runs drop4, calcbobbinwire and calculateitnow1 in this order.
			drop4();
			calcbobbinwire();
			calculateitnow1();
		}

		private void Timer3_Tick(object sender, global::System.EventArgs e)
		{
			// Only raises the timeoutcdtrigerred flag; nothing in this handler stops Timer3 or
			// clears the flag.
			timeoutcdtrigerred = 1;
		}

		private void CDtimeout_TextChanged(object sender, global::System.EventArgs e)
		{
			// Writes the box's value under a fixed HKEY_CURRENT_USER key on every text change, so
			// each keystroke causes a write; Val stores a leading number or 0, so "12a" is saved
			// as 12.
			global::RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "CDtimeout", Microsoft.VisualBasic.Conversion.Val(CDtimeout.Text));
		}

		private void CommandPause_TextChanged(object sender, global::System.EventArgs e)
		{
			// Same per-keystroke registry write as CDtimeout, under the value name CommandPause.
			global::RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "CommandPause", Microsoft.VisualBasic.Conversion.Val(CommandPause.Text));
		}

		private void SinmClearCSVWindow_Click(object sender, global::System.EventArgs e)
		{
			// Resets the editor, its line counters and the progress bar; bigstorestring and
			// bufferloaded are left as they are.
			Sinmrichtextbox4.Text = "";
			Sinlinesloaded.Text = "0000000";
			Sinlinesdone.Text = "0000000";
			SinProgressBar1.Value = 0;
			SinProgressBar1.Refresh();
			Absoscriptloaded.Text = "";
		}

		/// <summary>
		/// Lets the user pick a file and stores each line in bigstorestring from index 0 while
		/// CommandNumber shows the running count. It then reopens the file to put the whole text
		/// into Sinmrichtextbox4. If the dialog is cancelled, the box stays empty, the script-name
		/// label becomes empty, and the remaining code only re-enables controls.
		/// </summary>
		private void SinmLoadCSVScript_Click(object sender, global::System.EventArgs e)
		{
			bufferloaded = 0;
			SinBETjogdgreebobbin.Enabled = false;
			SinBETjogpitchfeeder.Enabled = false;
			Sinmrichtextbox4.Text = "";
			object counter = 0;
			object i =default(object);
			object x =default(object);
			global::System.Windows.Forms.OpenFileDialog openFileDialog1 = new global::System.Windows.Forms.OpenFileDialog();
			global::System.IO.StreamReader helper = null;
			string getfilename = null;
			{
				var withBlock = openFileDialog1;
				withBlock.Filter = "Text files (*.csv)|*.csv|All files|*.*";
				if (withBlock.ShowDialog() == global::System.Windows.Forms.DialogResult.OK)
				{
					getfilename = withBlock.FileName;
					helper = new global::System.IO.StreamReader(withBlock.OpenFile());
					while (helper.Peek() != -1)
					{
						// Sinmrichtextbox4 was cleared above, so the concatenation stores just the
						// line that was read.
						bigstorestring[Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(counter)] = Sinmrichtextbox4.Text + helper.ReadLine();
						counter = Microsoft.VisualBasic.CompilerServices.Operators.AddObject(counter, 1);
						CommandNumber.Text = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(counter);
					}
					// A second stream from OpenFile starts again at the beginning of the file, so
					// ReadToEnd gets the whole text.
					helper = new global::System.IO.StreamReader(withBlock.OpenFile());
					Sinmrichtextbox4.Text = helper.ReadToEnd();
				}
			}
			Absoscriptloaded.Text = global::System.IO.Path.GetFileName(openFileDialog1.FileName);
			if (helper != null)
			{
				helper.Close();
			}
			if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(Sinmrichtextbox4.Text, string.Empty, false) != 0)
			{
				counter = 0;
				Sinmrichtextbox4.Focus();
				PictureBox15.Image = RENLEVIK.My.Resources.Resources.anigif1;
				// When the last line is empty because the text ends with a newline, splitting on
				// '\n' with RemoveEmptyEntries rebuilds Lines without any blank lines, inner ones
				// included.
				object mlength = Sinmrichtextbox4.Lines.Length;
				object death = Sinmrichtextbox4.Lines[Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(Microsoft.VisualBasic.CompilerServices.Operators.SubtractObject(mlength, 1))];
				if (Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectEqual(death, "", false))
				{
					Sinmrichtextbox4.Lines = Sinmrichtextbox4.Text.Split(new char[] {'\n'}, global::System.StringSplitOptions.RemoveEmptyEntries);
				}
				object result;
				// Keeps a line only if its first character lies between "-" and "9" in ordinal
				// order, which admits '-', '.', '/' and the digits; any other line, and an empty
				// line, whose first character is "", is blanked. The first such line asks once: No
				// stops the scan, and Yes sets x to 1 so later lines are blanked without asking.
				if (checkinvalidchrs.Checked == true)
				{
					// Formatting as 0000000 and converting back leaves the number unchanged, so
					// the maximum is the last line index.
					SinProgressBar1.Maximum = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(Microsoft.VisualBasic.Strings.Format(Microsoft.VisualBasic.CompilerServices.Operators.SubtractObject(mlength, 1), "0000000"));
					SinProgressBar1.Value = 0;
					SinProgressBar1.Refresh();
					GroupBox29.Enabled = false;
					SinBETWINDPITCH.Enabled = false;
					SinGroupBox30.Enabled = false;
					mlength = Sinmrichtextbox4.Lines.Length;
					x = 0;
					object ForEndi = Microsoft.VisualBasic.Conversion.Val(Microsoft.VisualBasic.CompilerServices.Operators.SubtractObject(mlength, 1));
					object ForStepi = 1;
					// The loop bound is fixed before the edits; blanking selects only a line's
					// characters and replaces them with "", so the line break stays and later line
					// indices do not shift.
					for(i = 0; Microsoft.VisualBasic.CompilerServices.Conversions.ToDouble(i) <= Microsoft.VisualBasic.CompilerServices.Conversions.ToDouble(ForEndi); i = Microsoft.VisualBasic.CompilerServices.Operators.AddObject(i, ForStepi))
					{
						SinProgressBar1.Value = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(i);
						death = Sinmrichtextbox4.Lines[Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(i)];
						if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(Microsoft.VisualBasic.Strings.Mid(Microsoft.VisualBasic.CompilerServices.Conversions.ToString(death), 1, 1), "-", false) >= 0 & Microsoft.VisualBasic.CompilerServices.Operators.CompareString(Microsoft.VisualBasic.Strings.Mid(Microsoft.VisualBasic.CompilerServices.Conversions.ToString(death), 1, 1), "9", false) <= 0)
						{
						}
						else
						{
							if (Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectEqual(x, 0, false))
							{
								result = global::System.Windows.Forms.MessageBox.Show("There are invalid characters detected in the script, do you wish to remove them?", "***** Warning *****", global::System.Windows.Forms.MessageBoxButtons.YesNo);
								if (Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectEqual(result, global::System.Windows.Forms.DialogResult.No, false))
								{
									break;
								}
								if (Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectEqual(result, global::System.Windows.Forms.DialogResult.Yes, false))
								{
									x = 1;
								}
							}
							// HideSelection false keeps the selection visible even though focus
							// may move to the message box.
							Sinmrichtextbox4.HideSelection = false;
							Sinmrichtextbox4.Select(Sinmrichtextbox4.GetFirstCharIndexFromLine(Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(i)), Microsoft.VisualBasic.Strings.Len(death));
							Sinmrichtextbox4.SelectedText = "";
						}
					}
				}
				mlength = Sinmrichtextbox4.Lines.Length;
				if (checkinvalidchrs.Checked == true)
				{
					SinProgressBar1.Value = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(Microsoft.VisualBasic.CompilerServices.Operators.SubtractObject(mlength, 1));
				}
				// After blanking, the last line can be empty, which triggers the same split and
				// drops every empty line, including the blanked ones.
				death = Sinmrichtextbox4.Lines[Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(Microsoft.VisualBasic.CompilerServices.Operators.SubtractObject(mlength, 1))];
				if (Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectEqual(death, "", false))
				{
					Sinmrichtextbox4.Lines = Sinmrichtextbox4.Text.Split(new char[] {'\n'}, global::System.StringSplitOptions.RemoveEmptyEntries);
				}
				mlength = Sinmrichtextbox4.Lines.Length;
				// Sinlinesloaded and the progress bar are set from the final line count after
				// cleaning.
				Sinlinesloaded.Text = Microsoft.VisualBasic.Strings.Format(mlength, "0000000");
				Sinlinesdone.Text = "0000000";
				SinProgressBar1.Minimum = 0;
				SinProgressBar1.Maximum = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(Microsoft.VisualBasic.CompilerServices.Operators.SubtractObject(mlength, 1));
				Delay(500);
				SinProgressBar1.Value = 0;
				SinProgressBar1.Refresh();
			}
			Delay(500);
			GroupBox29.Enabled = true;
			SinBETWINDPITCH.Enabled = true;
			SinGroupBox30.Enabled = true;
			PictureBox15.Image = RENLEVIK.My.Resources.Resources.anistatic;
			SinBETjogdgreebobbin.Enabled = true;
			SinBETjogpitchfeeder.Enabled = true;
			// windowclicked is also cleared by enumerateit and enumerateit2.
			windowclicked = 0;
		}

		/// <summary>
		/// Writes the box's text unchanged to the chosen file; the dialog opens with an empty file
		/// name, and cancelling writes nothing.
		/// </summary>
		private void SinmSaveCSVScript_Click(object sender, global::System.EventArgs e)
		{
			string getfilename = "";
			global::System.Windows.Forms.SaveFileDialog SaveFileDialog1 = new global::System.Windows.Forms.SaveFileDialog();
			global::System.IO.StreamWriter helper =default(global::System.IO.StreamWriter);
			{
				var withBlock = SaveFileDialog1;
				withBlock.FileName = getfilename;
				withBlock.Filter = "Text files (*.csv)|*.csv|All files|*.*";
				if (withBlock.ShowDialog() == global::System.Windows.Forms.DialogResult.OK)
				{
					getfilename =  withBlock.FileName;
					helper = new global::System.IO.StreamWriter(getfilename);
					helper.Write(Sinmrichtextbox4.Text);
				}
			}
			if (helper != null)
			{
				helper.Close();
			}
		}

		private void SinButton32_Click(object sender, global::System.EventArgs e)
		{
			enumerateit();
		}

		/// <summary>
		/// Copies every line of Sinmrichtextbox4 into bigstorestring at the same index, after first
		/// dropping blank lines when the last line is empty. The run and jog buttons are disabled
		/// during the copy and re-enabled afterwards, also when the box is empty and only the
		/// message is shown. bufferloaded is set to 0 in both cases.
		/// </summary>
		private void enumerateit()
		{
			ABWHEEL.Visible = true;
			bufferloaded = 0;
			object i;
			if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(Sinmrichtextbox4.Text, string.Empty, false) == 0)
			{
				Microsoft.VisualBasic.Interaction.MsgBox("Please load script or add command first", global::Microsoft.VisualBasic.MsgBoxStyle.OkOnly, null);
			}
			else
			{
				SinmButton2.Enabled = false;
				SinmButton1.Enabled = false;
				SinmADSTART.Enabled = false;
				SinButton34.Enabled = false;
				SinButton35.Enabled = false;
				SinBETreset.Enabled = false;
				SinBEThome.Enabled = false;
				SinBETjogdgreebobbin.Enabled = false;
				SinBETjogpitchfeeder.Enabled = false;
				Button44.Enabled = false;

				Sinmrichtextbox4.Focus();
				object mlength = Sinmrichtextbox4.Lines.Length;
				object death = Sinmrichtextbox4.Lines[Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(Microsoft.VisualBasic.CompilerServices.Operators.SubtractObject(mlength, 1))];
				if (Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectEqual(death, "", false))
				{
					Sinmrichtextbox4.Lines = Sinmrichtextbox4.Text.Split(new char[] {'\n'}, global::System.StringSplitOptions.RemoveEmptyEntries);
				}
				// The maximum and the first Sinlinesloaded value come from the count read before
				// the split; Sinlinesloaded is rewritten with the final count after the copy.
				SinProgressBar1.Maximum = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(Microsoft.VisualBasic.Strings.Format(Microsoft.VisualBasic.CompilerServices.Operators.SubtractObject(mlength, 1), "0000000"));

				Sinlinesloaded.Text = Microsoft.VisualBasic.Strings.Format(mlength, "0000000");
				Sinlinesdone.Text = "0000000";
				mlength = Sinmrichtextbox4.Lines.Length;
				object ForEndi = Microsoft.VisualBasic.CompilerServices.Operators.SubtractObject(mlength, 1);
				object ForStepi = 1;
				for(i = 0; Microsoft.VisualBasic.CompilerServices.Conversions.ToDouble(i) <= Microsoft.VisualBasic.CompilerServices.Conversions.ToDouble(ForEndi); i = Microsoft.VisualBasic.CompilerServices.Operators.AddObject(i, ForStepi))
				{
					bigstorestring[Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(i)] = Sinmrichtextbox4.Lines[Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(i)];
					SinProgressBar1.Value = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(i);
				}
				Delay(10);
				SinProgressBar1.Refresh();
				windowclicked = 0;
				SinProgressBar1.Value = 0;
				mlength = Sinmrichtextbox4.Lines.Length;
				Sinlinesloaded.Text = Microsoft.VisualBasic.Strings.Format(mlength, "0000000");
			}
			SinmButton2.Enabled = true;
			SinmButton1.Enabled = true;
			SinmADSTART.Enabled = true;
			SinButton34.Enabled = true;
			SinButton35.Enabled = true;
			SinBETreset.Enabled = true;
			SinBEThome.Enabled = true;
			SinBETjogdgreebobbin.Enabled = true;
			SinBETjogpitchfeeder.Enabled = true;
			Button44.Enabled = true;
			ABWHEEL.Visible = false;
		}

		/// <summary>
		/// Same copy as enumerateit, but without the empty-box check, the button toggling or the
		/// bufferloaded reset; the last-line lookup needs at least one line, so callers check that
		/// the box has text first, as adorig3 does.
		/// </summary>
		private void enumerateit2()
		{
			ABWHEEL.Visible = true;

			Sinmrichtextbox4.Focus();
			object mlength = Sinmrichtextbox4.Lines.Length;
			object death = Sinmrichtextbox4.Lines[Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(Microsoft.VisualBasic.CompilerServices.Operators.SubtractObject(mlength, 1))];
			if (Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectEqual(death, "", false))
			{
				Sinmrichtextbox4.Lines = Sinmrichtextbox4.Text.Split(new char[] {'\n'}, global::System.StringSplitOptions.RemoveEmptyEntries);
			}
			SinProgressBar1.Maximum = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(Microsoft.VisualBasic.Strings.Format(Microsoft.VisualBasic.CompilerServices.Operators.SubtractObject(mlength, 1), "0000000"));

			Sinlinesloaded.Text = Microsoft.VisualBasic.Strings.Format(mlength, "0000000");
			Sinlinesdone.Text = "0000000";
			mlength = Sinmrichtextbox4.Lines.Length;
			object i;
			object ForEndi = Microsoft.VisualBasic.CompilerServices.Operators.SubtractObject(mlength, 1);
			object ForStepi = 1;
			for(i = 0; Microsoft.VisualBasic.CompilerServices.Conversions.ToDouble(i) <= Microsoft.VisualBasic.CompilerServices.Conversions.ToDouble(ForEndi); i = Microsoft.VisualBasic.CompilerServices.Operators.AddObject(i, ForStepi))
			{
				bigstorestring[Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(i)] = Sinmrichtextbox4.Lines[Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(i)];
				SinProgressBar1.Value = Microsoft.VisualBasic.CompilerServices.Conversions.ToInteger(i);
			}
			Delay(10);
			SinProgressBar1.Refresh();
			windowclicked = 0;
			SinProgressBar1.Value = 0;
			mlength = Sinmrichtextbox4.Lines.Length;
			Sinlinesloaded.Text = Microsoft.VisualBasic.Strings.Format(mlength, "0000000");
		}

		/// <summary>
		/// Zeroes the displayed feeder and bobbin positions and windsdoneforpitch; nothing is sent
		/// to the winder.
		/// </summary>
		private void SinBETreset_Click(object sender, global::System.EventArgs e)
		{
			SinSinBETfeederpos.Text = "0000.00000";
			BETbobbinpos.Text = "0000000.0000";
			windsdoneforpitch = 0;
		}

		/// <summary>
		/// Jogs the bobbin by the amount in SinBETjogdgreebobbin: pulses = amount × stepsrev, e.g.
		/// 2.5 × 400 = 1000, while the feeder gets 0 pulses. One command goes out through calcit
		/// and sendit with increments set to 20; after okayish becomes 1, the amount is subtracted
		/// from the displayed bobbin position and increments is restored. Nothing is sent when the
		/// winder shows Un-Plugged or hoodon is "1".
		/// </summary>
		private void SinButton35_Click(object sender, global::System.EventArgs e)
		{
			itisrunning = 1;
			fullrev = 0;
			homeoption = 0;
			limitsenable = 1;
			whattab = 4;
			okayish = 0;
			object x;
			object virtualstop = bit1value;
			tempstep = Microsoft.VisualBasic.Conversion.Val(increments.Text);
			if (Microsoft.VisualBasic.CompilerServices.Operators.CompareString(manconststatus.Text, "Un-Plugged", false) == 0)
			{
				Microsoft.VisualBasic.Interaction.MsgBox("The Coil Winder does not seem to be connected to the USB Port");
			}
			else
			{
				checkhood();
				global::System.Windows.Forms.Application.DoEvents();
				// hoodon is read after checkhood and one DoEvents pass.
				if (!Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectEqual(hoodon, "1", false))
				{
					SinmButton2.Enabled = false;
					SinmButton1.Enabled = false;
					SinmADSTART.Enabled = false;
					Button42.Enabled = false;
					SinButton34.Enabled = false;
					SinButton35.Enabled = false;
					SinBETreset.Enabled = false;
					SinBEThome.Enabled = false;
					SinBETjogdgreebobbin.Enabled = false;
					SinBETjogpitchfeeder.Enabled = false;
					Button44.Enabled = false;
					// The two reverse boxes map the other way round: ReverseFeeder checked gives
					// bit0 "0", while Reversebobbin checked gives bit1 "1".
					if (ReverseFeeder.Checked == true)
					{
						bit0value = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(0);
					}
					else
					{
						bit0value = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(1);
					}
					if (Reversebobbin.Checked == true)
					{
						bit1value = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(1);
					}
					else
					{
						bit1value = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(0);
					}
					bit2value = "0";
					// pauseit 1 sets bit3 to "1" and disables SinmButton10; the base speed is 1000
					// for the send in both cases and is set to 10 afterwards.
					if (Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectEqual(pauseit, 1, false))
					{
						bit3value = "1";
						SinmButton10.Enabled = false;
						basespeed.Text = "1000";
					}
					else
					{
						bit3value = "0";
						basespeed.Text = "1000";
					}
					bit4value = "0";
					bit5value = "0";
					bit6value = "0";
					bit7value = "0";
					xpulses.Text = "0";
					tempwirecalc = Microsoft.VisualBasic.Conversion.Val(SinBETjogpitchfeeder.Text);
					windings = 0;
					x = Microsoft.VisualBasic.Conversion.Val(SinBETjogdgreebobbin.Text);
					// A zero or negative amount sends 0 bobbin pulses, but the displayed position
					// below is still reduced by that amount.
					if (Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectGreater(x, 0, false))
					{
						ypulses.Text = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(Microsoft.VisualBasic.CompilerServices.Operators.MultiplyObject(x, Microsoft.VisualBasic.Conversion.Val(stepsrev.Text)));
					}
					else
					{
						ypulses.Text = "0";
					}
					increments.Text = "20";
					calcit();
					sendit();
					basespeed.Text = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(10);
					// Busy-waits with DoEvents until okayish is set to 1 elsewhere; it was cleared
					// at the start so that a value left over from an earlier command cannot end
					// the wait.
					while (true)
					{
						if (Microsoft.VisualBasic.CompilerServices.Operators.ConditionalCompareObjectEqual(okayish, 1, false))
						{
							break;
						}
						global::System.Windows.Forms.Application.DoEvents();
					}
					BETbobbinpos.Text = Microsoft.VisualBasic.Strings.Format((object)(Microsoft.VisualBasic.Conversion.Val(BETbobbinpos.Text) - Microsoft.VisualBasic.Conversion.Val(SinBETjogdgreebobbin.Text)), "0000000.0000");
					increments.Text = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(tempstep);
				}
			}

			// fullrev 1 and the re-enabled controls are applied on every path, including the
			// Un-Plugged and hood cases.
			fullrev = 1;
			Button44.Enabled = true;
			SinmButton2.Enabled = true;
			SinmButton1.Enabled = true;
			SinmADSTART.Enabled = true;
			Button42.Enabled = true;
			SinButton34.Enabled = true;
			SinButton35.Enabled = true;
			SinBETreset.Enabled = true;
			SinBEThome.Enabled = true;
			SinBETjogdgreebobbin.Enabled = true;
			SinBETjogpitchfeeder.Enabled = true;
			SinButton35.Focus();
		}
	}
}
