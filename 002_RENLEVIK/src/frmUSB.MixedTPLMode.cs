using System;
using System.Data;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using RENLEVIK.My;
namespace RENLEVIK
{
	public partial class frmUSB : System.Windows.Forms.Form
	{
		private void drop3()
		{
			if (Operators.ConditionalCompareObjectEqual(pickup, 2, false))
			{
				if (Operators.ConditionalCompareObjectGreater(regcount5, 0, false))
				{
					string regvalue2 = null;
					regvalue2 = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLComboSelect.SelectedItem)), "notes", null));
					notes.Text = regvalue2;
					regvalue2 = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLComboSelect.SelectedItem)), "WireSize", null));
					Bwire.Text = regvalue2;
					regvalue2 = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLComboSelect.SelectedItem)), "ACWireSize", null));
					Bwire.Text = regvalue2;
					regvalue2 = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLComboSelect.SelectedItem)), "Winds", null));
					GBTotalWinds.Text = regvalue2;
					regvalue2 = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLComboSelect.SelectedItem)), "Bobbinheight", null));
					GBBobbinHeight.Text = regvalue2;
					regvalue2 = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLComboSelect.SelectedItem)), "BobbinWidth", null));
					Pickupwidth1.Text = regvalue2;
					regvalue2 = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLComboSelect.SelectedItem)), "BobbinLength", null));
					Blength.Text = regvalue2;
					regvalue2 = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLComboSelect.SelectedItem)), "resistance", null));
					Resistance.Text = regvalue2;
					regvalue2 = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLComboSelect.SelectedItem)), "ramppause", null));
					ramppause.Text = regvalue2;
					regvalue2 = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLComboSelect.SelectedItem)), "steps", null));
					increments.Text = regvalue2;
					regvalue2 = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLComboSelect.SelectedItem)), "BobbinDirection", null));
					if (Conversions.ToDouble(regvalue2) == 0)
					{
						DIRCCW.Checked = true;
					}
					else
					{
						DIRCW.Checked = true;
					}
					regvalue2 = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLComboSelect.SelectedItem)), "WireDirection", null));
					if (Conversions.ToDouble(regvalue2) == 1)
					{
						WireRight.Checked = true;
					}
					else
					{
						RadioButton5.Checked = true;
					}
					regvalue2 = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLComboSelect.SelectedItem)), "Speed", null));
					SpeedGB.Text = regvalue2;
					regvalue2 = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLComboSelect.SelectedItem)), "RampEachLayer", null));
					if (Conversions.ToDouble(regvalue2) == 1)
					{
						rampeachlayer.Checked = true;
					}
					else
					{
						rampeachlayer.Checked = false;
					}
					regvalue2 = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLComboSelect.SelectedItem)), "PauseEachLayer", null));
					if (Conversions.ToDouble(regvalue2) == 1)
					{
						pauseatendofeachlayer.Checked = true;
					}
					else
					{
						pauseatendofeachlayer.Checked = false;
					}
					regvalue2 = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLComboSelect.SelectedItem)), "HomeOffset", null));
					OffsetMM.Text = regvalue2;
					if (Operators.ConditionalCompareObjectEqual(pickup, 2, false))
					{
						ptype.Text = Conversions.ToString(TPLComboSelect.SelectedItem);
					}
				}
			}
		}

		private void drop4()
		{
			if (Operators.ConditionalCompareObjectEqual(pickup, 2, false))
			{
				if (Operators.ConditionalCompareObjectGreater(regcount5, 0, false))
				{
					string regvalue = null;
					regvalue = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLCombo.SelectedItem)), "notes", null));
					notes.Text = regvalue;
					regvalue = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLCombo.SelectedItem)), "WireSize", null));
					Bwire.Text = regvalue;
					regvalue = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLCombo.SelectedItem)), "ACWireSize", null));
					Bwire.Text = regvalue;
					regvalue = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLCombo.SelectedItem)), "Winds", null));
					GBTotalWinds.Text = regvalue;
					regvalue = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLCombo.SelectedItem)), "Bobbinheight", null));
					GBBobbinHeight.Text = regvalue;
					regvalue = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLCombo.SelectedItem)), "BobbinWidth", null));
					Pickupwidth1.Text = regvalue;
					regvalue = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLCombo.SelectedItem)), "BobbinLength", null));
					Blength.Text = regvalue;
					regvalue = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLCombo.SelectedItem)), "resistance", null));
					Resistance.Text = regvalue;
					regvalue = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLCombo.SelectedItem)), "ramppause", null));
					ramppause.Text = regvalue;
					regvalue = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLCombo.SelectedItem)), "steps", null));
					increments.Text = regvalue;
					regvalue = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLCombo.SelectedItem)), "BobbinDirection", null));
					if (Conversions.ToDouble(regvalue) == 0)
					{
						DIRCCW.Checked = true;
					}
					else
					{
						DIRCW.Checked = true;
					}
					regvalue = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLCombo.SelectedItem)), "WireDirection", null));
					if (Conversions.ToDouble(regvalue) == 1)
					{
						WireRight.Checked = true;
					}
					else
					{
						RadioButton5.Checked = true;
					}
					regvalue = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLCombo.SelectedItem)), "Speed", null));
					SpeedGB.Text = regvalue;
					regvalue = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLCombo.SelectedItem)), "RampEachLayer", null));
					if (Conversions.ToDouble(regvalue) == 1)
					{
						rampeachlayer.Checked = true;
					}
					else
					{
						rampeachlayer.Checked = false;
					}
					regvalue = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLCombo.SelectedItem)), "PauseEachLayer", null));
					if (Conversions.ToDouble(regvalue) == 1)
					{
						pauseatendofeachlayer.Checked = true;
					}
					else
					{
						pauseatendofeachlayer.Checked = false;
					}
					regvalue = Conversions.ToString(MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\mixedTPL\\", TPLCombo.SelectedItem)), "HomeOffset", null));
					OffsetMM.Text = regvalue;
					if (Operators.ConditionalCompareObjectEqual(pickup, 2, false))
					{
						ptype.Text = Conversions.ToString(TPLCombo.SelectedItem);
					}
				}
			}
		}

		private void MixedTPL_Click(object sender, System.EventArgs e)
		{
			tplmode = 1;
			SaveMixedTPLGroupbox.Visible = false;
			MixedTPLgroupbox.Visible = true;
			MixedTPLgroupbox.BringToFront();
			MixedTPLScript.Visible = true;
			MixedTPLScript.BringToFront();
			if (Operators.CompareString(TPLComboSelect.Text, "Nothing Saved Yet", false) == 0)
			{
			}
			else
			{
				drop3();
				calcbobbinwire();
				calculateitnow1();
				TPLHeight.Text = calculatebobbinwidth.Text;
				TPLPitch.Text = calculatedwiresize.Text;
				TPLWinds.Text = GBTotalWinds.Text;
				TPLwindsperlayer.Text = windsperlayerori.Text;
				TPLtotallayers.Text = calctotllayers.Text;
				TPLSpeedRPM.Text = calculatedspeed.Text;
				if (WireRight.Checked)
				{
					TPLfeederdirection.Text = "Right";
				}
				else
				{
					TPLfeederdirection.Text = "Left";
				}
				if (DIRCW.Checked)
				{
					TPLbobbindirection.Text = "Forward";
				}
				else
				{
					TPLbobbindirection.Text = "Reverse";
				}
				if (rampeachlayer.Checked)
				{
					TPLrampeachlayer.Text = "Yes";
				}
				else
				{
					TPLrampeachlayer.Text = "No";
				}
				if (pauseatendofeachlayer.Checked)
				{
					TPLpauseeachlayer.Text = "Yes";
				}
				else
				{
					TPLpauseeachlayer.Text = "No";
				}
			}
		}

		private void TPLComboSelect_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			if (Operators.CompareString(TPLComboSelect.Text, "Nothing Saved Yet", false) == 0)
			{
			}
			else
			{
				drop3();
				calcbobbinwire();
				calculateitnow1();
				TPLHeight.Text = calculatebobbinwidth.Text;
				TPLPitch.Text = calculatedwiresize.Text;
				TPLWinds.Text = GBTotalWinds.Text;
				TPLwindsperlayer.Text = windsperlayerori.Text;
				TPLtotallayers.Text = calctotllayers.Text;
				TPLSpeedRPM.Text = calculatedspeed.Text;
				if (WireRight.Checked)
				{
					TPLfeederdirection.Text = "Right";
				}
				else
				{
					TPLfeederdirection.Text = "Left";
				}
				if (DIRCW.Checked)
				{
					TPLbobbindirection.Text = "Forward";
				}
				else
				{
					TPLbobbindirection.Text = "Reverse";
				}
				if (rampeachlayer.Checked)
				{
					TPLrampeachlayer.Text = "Yes";
				}
				else
				{
					TPLrampeachlayer.Text = "No";
				}
				if (pauseatendofeachlayer.Checked)
				{
					TPLpauseeachlayer.Text = "Yes";
				}
				else
				{
					TPLpauseeachlayer.Text = "No";
				}
			}
		}

		private void backtopickups_Click(object sender, System.EventArgs e)
		{
			MixedTPLgroupbox.Visible = false;
			MixedTPLScript.Visible = false;
			tplmode = 0;
		}

		private void addtomixedtpllist_Click(object sender, System.EventArgs e)
		{
			RichTextBox3.Text = Conversions.ToString(Operators.ConcatenateObject(RichTextBox3.Text, TPLComboSelect.SelectedItem));
			RichTextBox3.Text = RichTextBox3.Text + "\r\n";
			TPLCombinationWinds.Text = Strings.Format(Conversion.Val(TPLCombinationWinds.Text) + Conversion.Val(TPLWinds.Text), "00000.00");
		}

		private void Button65_Click(object sender, System.EventArgs e)
		{
			RichTextBox3.Text = "";
			scriptloaded2.Text = "None";
			TPLCombinationWinds.Text = "00000.00";
		}

		private void Button54_Click_1(object sender, System.EventArgs e)
		{
			string file = null;
			OpenFileDialog objOpenFileDialog = new OpenFileDialog();
			System.IO.StreamReader sr = null;
			objOpenFileDialog.Filter = "Text files (*.cls)|*.cls|All files|*.*";
			// If File Name Opened
			if (objOpenFileDialog.ShowDialog() == DialogResult.OK)
			{
				file = objOpenFileDialog.FileName;
				sr = new System.IO.StreamReader(objOpenFileDialog.OpenFile());
				file = sr.ReadLine();
				if (Operators.ConditionalCompareObjectEqual(file, "Mixed TPL Configuration File", false))
				{
					RichTextBox3.Text = "";
					RichTextBox3.SelectionColor = Color.Black;
					RichTextBox3.Text = sr.ReadToEnd();
					scriptloaded2.Text = Path.GetFileName(objOpenFileDialog.FileName);
				}
				else
				{
					MessageBox.Show("Invalid File Type, Please load the correct type of Script File for the Coil Winder", "CNC Design Coil Winder Arm Controller Software");
				}
			}
			if (sr != null)
			{
				sr.Close();
			}
			if (Operators.CompareString(RichTextBox3.Text, string.Empty, false) == 0)
			{
			}
			else
			{
				TPLScriptcountit = RichTextBox3.Lines.Length;
			}
		}

		private void Button64_Click_1(object sender, System.EventArgs e)
		{
			string FILENAMESTR = "";
			SaveFileDialog objSaveFileDialog = new SaveFileDialog();
			System.IO.StreamWriter sr = null;
			objSaveFileDialog.FileName = FILENAMESTR;
			objSaveFileDialog.Filter = "Text files (*.cls)|*.cls|All files|*.*";
			// If File Saved
			if (objSaveFileDialog.ShowDialog() == DialogResult.OK)
			{
				FILENAMESTR = objSaveFileDialog.FileName;
				sr = new System.IO.StreamWriter(FILENAMESTR);
				sr.WriteLine("Mixed TPL Configuration File");
				sr.Write(RichTextBox3.Text);
				scriptloaded2.Text = Path.GetFileName(objSaveFileDialog.FileName);
			}
			objSaveFileDialog = null;
			if (sr != null)
			{
				sr.Close();
			}
		}

		private void Button66_Click(object sender, System.EventArgs e)
		{
			object lines;
			string linecount;
			object Mylinestosave;
			if (Operators.CompareString(RichTextBox3.Text, string.Empty, false) == 0)
			{
				MessageBox.Show("Please add Something first", "CNC Design Coil Winder Arm Controller Software");
			}
			else
			{
				TPLCombinationWinds.Text = "00000.00";
				lines = Conversion.Val(RichTextBox3.Text);
				RichTextBox3.Focus();
				linecount = Conversions.ToString(RichTextBox3.Lines.Length);
				int loopTo = Conversions.ToInteger(Conversion.Val(Conversions.ToDouble(linecount) - 1));
				for (int idx = 0; idx <= loopTo; idx++)
				{
					Mylinestosave = RichTextBox3.Lines[idx];
					RichTextBox3.HideSelection = false;
					if (Operators.ConditionalCompareObjectEqual(Mylinestosave, "", false))
					{
						RichTextBox3.Select(RichTextBox3.GetFirstCharIndexFromLine(idx), Strings.Len(RuntimeHelpers.GetObjectValue(Mylinestosave)));
					}
					else
					{
						RichTextBox3.Select(RichTextBox3.GetFirstCharIndexFromLine(idx), Strings.Len(RuntimeHelpers.GetObjectValue(Mylinestosave)));
						TPLComboSelect.SelectedItem = RuntimeHelpers.GetObjectValue(Mylinestosave);
						TPLCombinationWinds.Text = Strings.Format(Conversion.Val(TPLCombinationWinds.Text) + Conversion.Val(TPLWinds.Text), "00000.00");
					}
					Application.DoEvents();
				}
			}
		}

		private void Button70_Click(object sender, System.EventArgs e)
		{
			tensioncalc.Enabled = false;
			Button32.Enabled = false;
			TPLgroupBox.Visible = true;
			TPLgroupBox.BringToFront();
			SavetoMixedTPL.Enabled = false;
			MixedTPL.Enabled = false;
			TPLfeederCALC.Text = stepmm.Text;
			RequiredBobbinWidthCALC.Text = GBBobbinHeight.Text;
		}

		private void Button69_Click(object sender, System.EventArgs e)
		{
			if (Operators.ConditionalCompareObjectEqual(tempcountpopulate, 0, false))
			{
			}
			else
			{
				var message = MessageBox.Show("If you intend to save the reults to a Mixed TPL combination, then Click Populate first before closing. Click Yes to Close or No to go back", "***** Warning *****", MessageBoxButtons.YesNo);
				if (Operators.ConditionalCompareObjectEqual(message, DialogResult.No, false))
				{
					return;
				}
			}
			TPLgroupBox.Visible = false;
			TPLgroupBox.BringToFront();
			SavetoMixedTPL.Enabled = true;
			MixedTPL.Enabled = true;
			tensioncalc.Enabled = true;
			Button32.Enabled = true;
		}
	}
}
