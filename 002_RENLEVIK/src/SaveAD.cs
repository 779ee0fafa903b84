/*
 * Saves the script settings currently shown on frmUSB as a named setup, stored as a subkey of
 * StandardScriptSettings under HKEY_CURRENT_USER. On load the name box is filled from frmUSB's
 * ADComboBox1. Save rejects the placeholder or an empty name, then has PrintKeys look for an
 * existing subkey of that name; PrintKeys reports the user's answer through the shared passit
 * field. Only when that field is still 0 are the values written, frmUSB.enreg2 called, the new
 * name selected in the combo box and the form closed. Cancel closes the form without writing
 * anything.
 */
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
namespace RENLEVIK
{
    public partial class SaveAD : System.Windows.Forms.Form
    {
        /// <summary>
        /// Boxed integer flag shared by Button1_Click and PrintKeys: 0 means go ahead and save, 1
        /// means the user refused to overwrite. Both methods read and set it through late-bound
        /// Operators calls, so it must stay numeric.
        /// </summary>
        private object passit;

        private void Button1_Click(object sender, System.EventArgs e)
        {
            // Writing a value creates the StandardScriptSettings key if it is not there yet, so
            // the OpenSubKey call below can find it even on the first save.
            My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings", "created", 1);
            // The check is case-sensitive and exact, so it rejects only the placeholder text that
            // SaveAD_Load puts in the box, or an empty box. Whitespace or any other text passes to
            // the duplicate check.
            if ((Operators.CompareString(TextBox1.Text, "Please Enter new name. EG Setting1", false) == 0) | (Operators.CompareString(TextBox1.Text, "", false) == 0))
            {
                // Clears the placeholder so the user can type over an empty box after closing the
                // message.
                TextBox1.Text = "";
                Interaction.MsgBox(" Please Enter a Unique Name/Description in the Box", MsgBoxStyle.OkOnly, null);
            }
            else
            {
                // Must be reset before PrintKeys runs, because a 1 left over from an earlier click
                // where the user answered No would otherwise block this save.
                passit = 0;
                Microsoft.Win32.RegistryKey rkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\");
                // Can prompt the user, and sets passit to 1 if the user declines to overwrite an
                // existing setup of the same name.
                PrintKeys(rkey);
                rkey.Close();
                // True when no subkey had this name, or when the user answered Yes. Registry key
                // names are unique ignoring case, so at most one prompt can appear.
                if (Operators.ConditionalCompareObjectEqual(passit, 0, false) )
                {

                    My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings", "created", 1);

                    // The subkey is created by this first write if it does not exist; a setup with
                    // an existing name keeps any values that this method does not overwrite.
                    My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "Created", 1);
                    // These two fields are stored as the raw text of the controls, while the
                    // fields below go through Conversion.Val.
                    My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "ramppause", My.MyProject.Forms.frmUSB.ADramppause.Text);
                    My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "steps", My.MyProject.Forms.frmUSB.ADincrements.Text);
                    // Val reads only the leading number, so "0.25mm" is stored as 0.25 and "" or
                    // "abc" as 0; the resulting Double is stored as a string value.
                    My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "ADwiresize", Conversion.Val(My.MyProject.Forms.frmUSB.ADwiresize2.Text));
                    My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "ADWinds2", Conversion.Val(My.MyProject.Forms.frmUSB.ADWinds2.Text));

                    // Each check box is stored as an integer, 1 when checked and 0 when not, so
                    // the saved setup has every flag whether or not it is set.
                    if (My.MyProject.Forms.frmUSB.ADDIRCW.Checked == true)
                    {
                        My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "BobbinDirection", 1);
                    }
                    else
                    {
                        My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "BobbinDirection", 0);
                    }

                    if (My.MyProject.Forms.frmUSB.ADWireRight.Checked == true)
                    {
                        My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "WireDirection", 1);
                    }
                    else
                    {
                        My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "WireDirection", 0);
                    }

                    
                    if (My.MyProject.Forms.frmUSB.ADPauseCo.Checked == true)
                    {
                        My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "Pauselayer", 1);
                    }
                    else
                    {
                        My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "Pauselayer", 0);
                    }

                    if (My.MyProject.Forms.frmUSB.ADstartrampT.Checked == true)
                    {
                        My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "startramp", 1);
                    }
                    else
                    {
                        My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "startramp", 0);
                    }

                    if (My.MyProject.Forms.frmUSB.ADFinishRampT.Checked == true)
                    {
                        My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "finishramp", 1);
                    }
                    else
                    {
                        My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "finishramp", 0);
                    }
                    // Values from here on mirror the AD group above, taken from the matching
                    // AS-prefixed controls of frmUSB under AS-prefixed value names.
                    My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "ADSpeed", Conversion.Val(My.MyProject.Forms.frmUSB.ADSpeedco.Text));
                    My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "ASADwiresize", Conversion.Val(My.MyProject.Forms.frmUSB.ASADwiresize2.Text));
                    My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "ASBobbindegree2", Conversion.Val(My.MyProject.Forms.frmUSB.ASBobbindegree2.Text));

                    if (My.MyProject.Forms.frmUSB.ASADDIRCW.Checked == true)
                    {
                        My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "ASBobbinDirection", 1);
                    }
                    else
                    {
                        My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "ASBobbinDirection", 0);
                    }

                    if (My.MyProject.Forms.frmUSB.ASADWireRight.Checked == true)
                    {
                        My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "ASWireDirection", 1);
                    }
                    else
                    {
                        My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "ASWireDirection", 0);
                    }


                    if (My.MyProject.Forms.frmUSB.ASADPauseCo.Checked == true)
                    {
                        My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "ASPauselayer", 1);
                    }
                    else
                    {
                        My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "ASPauselayer", 0);
                    }

                    if (My.MyProject.Forms.frmUSB.ASADstartrampT.Checked == true)
                    {
                        My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "ASstartramp", 1);
                    }
                    else
                    {
                        My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "ASstartramp", 0);
                    }

                    if (My.MyProject.Forms.frmUSB.ASADFinishRampT.Checked == true)
                    {
                        My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "ASfinishramp", 1);
                    }
                    else
                    {
                        My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "ASfinishramp", 0);
                    }
                    My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "ASADSpeed", Conversion.Val(My.MyProject.Forms.frmUSB.ASADSpeedco.Text));
                    // The HomeOffset value name is taken from the ADOffsetMM control, so anything
                    // that reads this setup back must use HomeOffset, not the control's name.
                    My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "HomeOffset", Conversion.Val(My.MyProject.Forms.frmUSB.ADOffsetMM.Text));
                    My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings\\" + TextBox1.Text, "ADAxisThreeOFFSET", Conversion.Val(My.MyProject.Forms.frmUSB.ADAxisThreeOFFSET.Text));

                    // Called only once every value of the new setup has been written.
                    My.MyProject.Forms.frmUSB.enreg2();

                    // Selecting the saved name means that SaveAD_Load fills the box with this name
                    // the next time the form opens.
                    My.MyProject.Forms.frmUSB.ADComboBox1.SelectedItem = this.TextBox1.Text;
                    // The form closes only after a save; when the user refuses to overwrite it
                    // stays open so another name can be entered.
                    Close();
                }
            }
        }


        private void Button2_Click(object sender, System.EventArgs e)
        {
            // Closes without writing anything; a Save attempt made earlier may still have written
            // the "created" value on the parent key.
            Close();
        }

        /// <summary>
        /// Asks about overwriting once for each subkey whose name equals the text box, ignoring
        /// case as registry key names do. Only a "No" answer sets passit to 1, and nothing here
        /// sets it back, so Button1_Click must reset it to 0 before each call.
        /// </summary>
        private void PrintKeys(Microsoft.Win32.RegistryKey rkey)
        {
            // Only the direct children of StandardScriptSettings are listed, which are the saved
            // setup names.
            string[] names = rkey.GetSubKeyNames();
            foreach (string s in names)
            {
                // The last argument true makes this a text comparison, so "setup1" matches an
                // existing "Setup1".
                if (Operators.CompareString(s, this.TextBox1.Text, true) == 0)
                {
                    // The DialogResult is boxed into an object, which is why a late-bound equality
                    // check is used to test it.
                    object result = MessageBox.Show(this.TextBox1.Text + " already exists, do you want to overwrite?", "***** Warning *****", MessageBoxButtons.YesNo);
                    if (Operators.ConditionalCompareObjectEqual(result, DialogResult.No, false))
                    {
                        // A Yes answer leaves passit at 0, so the existing setup is overwritten.
                        passit = 1;
                    }
                }
            }
        }

        private void SaveAD_Load(object sender, System.EventArgs e)
        { 
            // "Nothing Saved Yet" in frmUSB's combo box marks that no setup exists, so no real
            // name can be offered.
            if (Operators.ConditionalCompareObjectEqual(My.MyProject.Forms.frmUSB.ADComboBox1.SelectedItem, "Nothing Saved Yet", false))
            {
                // Must match the text rejected in Button1_Click exactly, or the placeholder could
                // be saved as a setup name.
                this.TextBox1.Text = "Please Enter new name. EG Setting1";
            }
            else
            {
                // Prefilling the selected name means pressing Save straight away targets that
                // setup and brings up the overwrite prompt.
                this.TextBox1.Text = Conversions.ToString(My.MyProject.Forms.frmUSB.ADComboBox1.SelectedItem);
            }
        }
    }
}
