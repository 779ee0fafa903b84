/*
 * Saves the winding settings currently shown on frmUSB as a named registry subkey under the basic
 * key, named after the text in TextBox1. On load, the box is prefilled with the bobbin selected in
 * frmUSB's combo box, or with a prompt text if nothing has been saved. Save rejects the prompt
 * text and empty text. It then resets passit and calls PrintKeys, which sets passit to 1 if the
 * name already exists and the user declines to overwrite it. Only while passit is still 0 are the
 * values written, frmUSB.enreg called, the new name selected and the dialog closed.
 */
using System;
using Microsoft.VisualBasic;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
using System.Runtime.CompilerServices;
using System.ComponentModel;
using Microsoft.Win32;

namespace RENLEVIK
{
	public partial class SaveBobbin : Form
	{
		private void Button1_Click(System.Object sender, System.EventArgs e)
		{
            // SetValue creates the basic key if it is missing, so the OpenSubKey call below finds
            // a key even on the first save.
            My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "created", 1);
			// Both comparisons are case-sensitive and always both run. The prompt text placed by
			// SaveBobbin_Load counts as no name given.
			if (Operators.CompareString(TextBox1.Text, "Please Enter new name. EG Bobbin1", false) == 0 | Operators.CompareString(TextBox1.Text, "", false) == 0) {
				TextBox1.Text = "";
				Interaction.MsgBox(" Please Enter a Unique Name/Description in the Box", MsgBoxStyle.OkOnly, null);
			} else {
				// Reset on every click, so a "No" answered on an earlier attempt does not block
				// saving under a new name.
				passit = 0;
                RegistryKey rkey = Registry.CurrentUser.OpenSubKey(@"Software\CyvaLor\CNC Coil Winder Arm\basic");
				// PrintKeys only reads subkey names and may set passit, so the key can be closed
				// straight after.
				PrintKeys(rkey);
				rkey.Close();
				// passit stays 0 when there is no clash or the user chose to overwrite.
				if (Operators.ConditionalCompareObjectEqual(passit, 0, false)) {
                    My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\basic", "created", 1);

                    // The description becomes a subkey of basic, which is what PrintKeys lists on
                    // the next save.
                    My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm" + "\\basic\\" + TextBox1.Text, "Created", 1);
                    // Val reads the leading number, so "0.25 mm" is stored as 0.25, and text with
                    // no leading number is stored as 0.
                    My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm" + "\\basic\\" + TextBox1.Text, "ACWireSize", Conversion.Val(My.MyProject.Forms.frmUSB.Bwire.Text));
                    My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm" + "\\basic\\" + TextBox1.Text, "Winds", Conversion.Val(My.MyProject.Forms.frmUSB.GBTotalWinds.Text));
                    My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm" + "\\basic\\" + TextBox1.Text, "Bobbinheight", Conversion.Val(My.MyProject.Forms.frmUSB.GBBobbinHeight.Text));
                    // notes, ramppause and steps are stored as raw text without numeric parsing.
                    My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm" + "\\basic\\" + TextBox1.Text, "notes", My.MyProject.Forms.frmUSB.notes.Text);
                    My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm" + "\\basic\\" + TextBox1.Text, "ramppause", My.MyProject.Forms.frmUSB.ramppause.Text);
                    My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm" + "\\basic\\" + TextBox1.Text, "steps", My.MyProject.Forms.frmUSB.increments.Text);
					// Each check box or radio state is stored as 1 when checked and 0 otherwise.
					if (My.MyProject.Forms.frmUSB.DIRCW.Checked) {
                        My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm" + "\\basic\\" + TextBox1.Text, "BobbinDirection", 1);
					} else {
                        My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm" + "\\basic\\" + TextBox1.Text, "BobbinDirection", 0);
					}
					if (My.MyProject.Forms.frmUSB.WireRight.Checked) {
                        My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm" + "\\basic\\" + TextBox1.Text, "WireDirection", 1);
					} else {
                        My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm" + "\\basic\\" + TextBox1.Text, "WireDirection", 0);
					}
                    My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm" + "\\basic\\" + TextBox1.Text, "Speed", Conversion.Val(My.MyProject.Forms.frmUSB.SpeedGB.Text));
                    My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm" + "\\basic\\" + TextBox1.Text, "HomeOffset", Conversion.Val(My.MyProject.Forms.frmUSB.OffsetMM.Text));
                    My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm" + "\\basic\\" + TextBox1.Text, "AxisThreeOFFSET", Conversion.Val(My.MyProject.Forms.frmUSB.AxisThreeOFFSET.Text));

					if (My.MyProject.Forms.frmUSB.rampeachlayer.Checked) {
                        My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm" + "\\basic\\" + TextBox1.Text, "RampEachLayer", 1);
					} else {
                        My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm" + "\\basic\\" + TextBox1.Text, "RampEachLayer", 0);
					}
					if (My.MyProject.Forms.frmUSB.pauseatendofeachlayer.Checked) {
                        My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm" + "\\basic\\" + TextBox1.Text, "PauseEachLayer", 1);
					} else {
                        My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm" + "\\basic\\" + TextBox1.Text, "PauseEachLayer", 0);
					}
					if (My.MyProject.Forms.frmUSB.CheckMoveWireGuide.Checked) {
                        My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm" + "\\basic\\" + TextBox1.Text, "CheckMoveWireGuide", 1);
					} else {
                        My.MyProject.Computer.Registry.SetValue(@"HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm" + "\\basic\\" + TextBox1.Text, "CheckMoveWireGuide", 0);
					}
					// Called only after every value for this bobbin has been written.
					My.MyProject.Forms.frmUSB.enreg();
					// Selecting the new name makes SaveBobbin_Load prefill it the next time this
					// dialog opens.
					My.MyProject.Forms.frmUSB.ComboBox1.SelectedItem = TextBox1.Text;
					// Reached only on a successful save. After a rejected name or a declined
					// overwrite the dialog stays open so the name can be changed.
					Close();
				}
			}
		}

		private void Button2_Click(System.Object sender, System.EventArgs e)
		{
			Close();
		}

		public SaveBobbin()
		{
			// Load is subscribed before the controls are built. The handler runs later, when the
			// form is shown.
			Load += SaveBobbin_Load;
			InitializeComponent();
		}

		private void SaveBobbin_Load(System.Object sender, System.EventArgs e)
		{
			// "Nothing Saved Yet" in frmUSB's combo box means no bobbin exists yet, so the prompt
			// text is shown instead. Button1_Click rejects that prompt text.
			if (Operators.ConditionalCompareObjectEqual(My.MyProject.Forms.frmUSB.ComboBox1.SelectedItem, "Nothing Saved Yet", false)) {
				TextBox1.Text = "Please Enter new name. EG Bobbin1";
			} else {
				TextBox1.Text = Conversions.ToString(My.MyProject.Forms.frmUSB.ComboBox1.SelectedItem);
			}
		}
		/// <summary>
		/// Shared flag between Button1_Click and PrintKeys: 0 means go ahead, 1 means the user
		/// refused to overwrite.
		/// </summary>
		private object passit;

		private void PrintKeys(RegistryKey rkey)
		{
			string[] subKeyNames = rkey.GetSubKeyNames();
			// Every subkey name is compared, not just the first, and the match ignores case,
			// as registry key names do, so "bobbin1" and "Bobbin1" count as the same name here.
			foreach (string sKey in subKeyNames) {
				if (Operators.CompareString(sKey, TextBox1.Text, true) == 0) {
					// Each matching name asks once. Answering Yes leaves passit unchanged, so the
					// save goes on.
					object result = MessageBox.Show(TextBox1.Text + " already exists, do you want to overwrite?", "***** Warning *****", MessageBoxButtons.YesNo);
					if (Operators.ConditionalCompareObjectEqual(result, DialogResult.No, false)) {
						passit = 1;
					}
				}
			}
		}
	}
}
