/*
 * Collects a name for the current winding settings and saves them as a named subkey under the
 * Guitar Pickups registry key of the current user. On load, the name box is filled from frmUSB's
 * ComboBox3 selection, or with a prompt sentence when that selection is "Nothing Saved Yet". Save
 * rejects the prompt sentence or an empty box. PrintKeys then scans the existing subkeys and sets
 * the shared passit field to 1 if the user declines to overwrite a matching name. Only while
 * passit is still 0 are values read from frmUSB's controls and written, after which frmUSB.enreg3
 * is called, the name is selected in ComboBox3 and the dialog closes.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Data.OleDb;
using Microsoft.Win32;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Runtime.CompilerServices;
using RENLEVIK.My;

namespace RENLEVIK
{
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public class SavePickup : System.Windows.Forms.Form
    {
        /// <summary>
        /// Load is subscribed before InitializeComponent, but its handler only runs when the form
        /// is shown, by which time TextBox1 and the other controls exist.
        /// </summary>
        public SavePickup() : base()
        {
            this.Load += new System.EventHandler(this.SaveBobbin_Load);

            //This call is required by the designer.
            InitializeComponent();
        }
        //Form overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // The finally makes sure the base form is disposed even if disposing the component
            // container throws.
            try
            {
                if (disposing && components != null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }
        //Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;
        /// <summary>
        /// Overwrite flag shared between Button1_Click and PrintKeys. It is reset to 0 before each
        /// scan and set to 1 when the user answers No to an overwrite prompt. Because it is held as
        /// an object, it is compared through the VisualBasic operator helper.
        /// </summary>
        private object passit;

        //NOTE: The following procedure is required by the Windows Form Designer
        //It can be modified using the Windows Form Designer.  
        //Do not modify it using the code editor.
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(SavePickup));
            this.GroupBox1 = new System.Windows.Forms.GroupBox();
            this.Button2 = new System.Windows.Forms.Button();
            this.Button1 = new System.Windows.Forms.Button();
            this.TextBox1 = new System.Windows.Forms.TextBox();
            this.Label1 = new System.Windows.Forms.Label();
            this.GroupBox1.SuspendLayout();
            this.SuspendLayout();
            // 
            // GroupBox1
            // 
            this.GroupBox1.BackColor = System.Drawing.Color.White;
            this.GroupBox1.Controls.Add(this.Button2);
            this.GroupBox1.Controls.Add(this.Button1);
            this.GroupBox1.Controls.Add(this.TextBox1);
            this.GroupBox1.Controls.Add(this.Label1);
            this.GroupBox1.Location = new System.Drawing.Point(12, 12);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new System.Drawing.Size(420, 171);
            this.GroupBox1.TabIndex = 0;
            this.GroupBox1.TabStop = false;
            this.GroupBox1.Text = "Pickup Details To Be Saved";
            // 
            // Button2
            // 
            this.Button2.BackColor = System.Drawing.SystemColors.ControlLight;
            this.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.Button2.Location = new System.Drawing.Point(207, 110);
            this.Button2.Name = "Button2";
            this.Button2.Size = new System.Drawing.Size(110, 34);
            this.Button2.TabIndex = 3;
            this.Button2.Text = "Cancel";
            this.Button2.UseVisualStyleBackColor = false;
            // 
            // Button1
            // 
            this.Button1.BackColor = System.Drawing.SystemColors.ControlLight;
            this.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.Button1.Location = new System.Drawing.Point(88, 110);
            this.Button1.Name = "Button1";
            this.Button1.Size = new System.Drawing.Size(110, 34);
            this.Button1.TabIndex = 2;
            this.Button1.Text = "Save";
            this.Button1.UseVisualStyleBackColor = false;
            // 
            // TextBox1
            // 
            this.TextBox1.Font = new System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.TextBox1.Location = new System.Drawing.Point(16, 70);
            this.TextBox1.Name = "TextBox1";
            this.TextBox1.Size = new System.Drawing.Size(383, 26);
            this.TextBox1.TabIndex = 1;
            this.TextBox1.Text = "Pickup1";
            // 
            // Label1
            // 
            this.Label1.AutoSize = true;
            this.Label1.Font = new System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.Label1.Location = new System.Drawing.Point(55, 47);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(300, 20);
            this.Label1.TabIndex = 0;
            this.Label1.Text = "Please Enter a Description for this Pickup";
            // 
            // SaveBobbin
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.DimGray;
            this.ClientSize = new System.Drawing.Size(444, 197);
            this.Controls.Add(this.GroupBox1);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D;
            this.Icon = (System.Drawing.Icon)resources.GetObject("$this.Icon");
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "SaveBobbin";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Save Pickup Details";
            this.GroupBox1.ResumeLayout(false);
            this.GroupBox1.PerformLayout();
            this.ResumeLayout(false);
        }
        /// <summary>
        /// A plain wrapper around its backing field; unlike Button1 and Button2, no event handler
        /// is attached when it is assigned.
        /// </summary>
        internal virtual System.Windows.Forms.GroupBox GroupBox1
        {
            get
            {
                return withEventsField_GroupBox1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_GroupBox1 = value;
            }
        }
        private System.Windows.Forms.GroupBox withEventsField_GroupBox1;
        internal virtual System.Windows.Forms.Label Label1
        {
            get
            {
                return withEventsField_Label1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_Label1 = value;
            }
        }
        private System.Windows.Forms.Label withEventsField_Label1;

        /// <summary>
        /// Assigning a button unhooks Button1_Click from the previous instance and hooks it to the
        /// new one. InitializeComponent's assignment therefore wires the Save handler, and a later
        /// reassignment never leaves two handlers on one button.
        /// </summary>
        internal virtual System.Windows.Forms.Button Button1
        {
            get
            {
                return withEventsField_Button1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (withEventsField_Button1 != null)
                {
                    withEventsField_Button1.Click -= Button1_Click;
                }

                withEventsField_Button1 = value;
                if (withEventsField_Button1 != null)
                {
                    withEventsField_Button1.Click += Button1_Click;
                }
            }
        }
        private System.Windows.Forms.Button withEventsField_Button1;
        internal virtual System.Windows.Forms.TextBox TextBox1
        {
            get
            {
                return withEventsField_TextBox1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                withEventsField_TextBox1 = value;
            }
        }
        private System.Windows.Forms.TextBox withEventsField_TextBox1;
        /// <summary>
        /// Same pattern as Button1, wiring the Cancel button to Button2_Click.
        /// </summary>
        internal virtual System.Windows.Forms.Button Button2
        {
            get
            {
                return withEventsField_Button2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (withEventsField_Button2 != null)
                {
                    withEventsField_Button2.Click -= Button2_Click;
                }

                withEventsField_Button2 = value;
                if (withEventsField_Button2 != null)
                {
                    withEventsField_Button2.Click += Button2_Click;
                }
            }
        }
        private System.Windows.Forms.Button withEventsField_Button2;

        /// <summary>
        /// Save handler: it validates the name, asks about overwriting an existing key, then writes
        /// one value per setting under Guitar Pickups\&lt;name&gt;.
        /// </summary>
        private void Button1_Click(object sender, EventArgs e)
        {
            // Writing here creates the Guitar Pickups key when it is missing, so the OpenSubKey
            // call below returns a key rather than null even on the first save. It runs before
            // validation, so a rejected name still creates that key.
            Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups", "created", 1);

           // The prompt sentence is what the Load handler puts in the box when nothing has been
           // saved, so pressing Save without typing a name lands here. Both sides of the
           // non-short-circuit | are evaluated, which makes no difference for two string compares.
           if (TextBox1.Text == "Please Enter new name. EG Pickup1" | TextBox1.Text == "")
            {
                // Clearing the box lets the user type a name straight away; the form stays open.
                TextBox1.Text = "";
                Interaction.MsgBox(" Please Enter a Unique Name/Description in the Box", MsgBoxStyle.OkOnly);
            }

            else
            {
                // Reset before the scan so that a No answer from an earlier click does not block
                // this one.
                passit = 0;
                // Retrieve all the subkey names.
                var rkey = Registry.CurrentUser.OpenSubKey("Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups");
               
                // May show the overwrite prompt once for each subkey whose name matches, ignoring case.
                PrintKeys(rkey);
                rkey.Close();

                // Still 0 means no subkey matched, or every prompt was answered Yes. After a No,
                // nothing is written and the form stays open with the name ready for editing.
                if (Operators.ConditionalCompareObjectEqual(passit, 0, false))
                {
                    Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups", "created", 1);

                    // The name is appended to the path, so each pickup gets its own subkey.
                    // SetValue creates that subkey when needed and overwrites values in an
                    // existing one.
                    Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\" + TextBox1.Text, "Created", 1);
                    // Val keeps only the leading number of the text, so "0.2 mm" gives 0.2 and
                    // text with no leading number gives 0. The Double result is stored as a string
                    // value, while the 1 and 0 flags below are stored as DWORD values.
                    Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\" + TextBox1.Text, "ACWireSize", Conversion.Val(My.MyProject.Forms.frmUSB.Bwire.Text));
                    var winds = Conversion.Val(My.MyProject.Forms.frmUSB.GBTotalWinds.Text);
                    Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\" + TextBox1.Text, "Winds", winds);
                    Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\" + TextBox1.Text, "Bobbinheight", Conversion.Val(My.MyProject.Forms.frmUSB.GBBobbinHeight.Text));
                    Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\" + TextBox1.Text, "BobbinWidth", Conversion.Val(My.MyProject.Forms.frmUSB.Pickupwidth1.Text));
                    Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\" + TextBox1.Text, "BobbinLength", Conversion.Val(My.MyProject.Forms.frmUSB.Blength.Text));
                    // These four settings are stored as the raw text of their boxes, without
                    // passing through Val.
                    Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\" + TextBox1.Text, "resistance", My.MyProject.Forms.frmUSB.Resistance.Text);
                    Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\" + TextBox1.Text, "notes", My.MyProject.Forms.frmUSB.notes.Text);
                    Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\" + TextBox1.Text, "ramppause", My.MyProject.Forms.frmUSB.ramppause.Text);
                    Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\" + TextBox1.Text, "steps", My.MyProject.Forms.frmUSB.increments.Text);
                    // Each check box or radio choice that follows is saved as 1 when checked and 0
                    // otherwise.
                    if (My.MyProject.Forms.frmUSB.DIRCW.Checked)
                    {
                        Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\" + TextBox1.Text, "BobbinDirection", 1);
                    }
                    else
                    {
                        Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\" + TextBox1.Text, "BobbinDirection", 0);
                    }

                    if (My.MyProject.Forms.frmUSB.WireRight.Checked)
                    {
                        Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\" + TextBox1.Text, "WireDirection", 1);
                    }
                    else
                    {
                        Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\" + TextBox1.Text, "WireDirection", 0);
                    }

                    Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\" + TextBox1.Text, "Speed", Conversion.Val(My.MyProject.Forms.frmUSB.SpeedGB.Text));
                    Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\" + TextBox1.Text, "HomeOffset", Conversion.Val(My.MyProject.Forms.frmUSB.OffsetMM.Text));
                    Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\" + TextBox1.Text, "AxisThreeOFFSET", Conversion.Val(My.MyProject.Forms.frmUSB.AxisThreeOFFSET.Text));
                    if (My.MyProject.Forms.frmUSB.rampeachlayer.Checked)
                    {
                        Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\" + TextBox1.Text, "RampEachLayer", 1);
                    }
                    else
                    {
                        Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\" + TextBox1.Text, "RampEachLayer", 0);
                    }

                    if (My.MyProject.Forms.frmUSB.pauseatendofeachlayer.Checked)
                    {
                        Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\" + TextBox1.Text, "PauseEachLayer", 1);
                    }
                    else
                    {
                        Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\" + TextBox1.Text, "PauseEachLayer", 0);
                    }

                    if (My.MyProject.Forms.frmUSB.CheckMoveWireGuide.Checked)
                    {
                        Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\" + TextBox1.Text, "CheckMoveWireGuide", 1);
                    }
                    else
                    {
                        Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups\\" + TextBox1.Text, "CheckMoveWireGuide", 0);
                    }


                    // Called only after every value for this pickup has been written.
                    My.MyProject.Forms.frmUSB.enreg3();

                    // If the name is already an item of ComboBox3, it becomes the selection, which
                    // the Load handler reads the next time this dialog opens.
                    My.MyProject.Forms.frmUSB.ComboBox3.SelectedItem = TextBox1.Text;
                    // Closing happens only on this path; the validation and declined-overwrite
                    // paths keep the dialog open.
                    Close();
                }

            }
        }

        /// <summary>
        /// Cancel closes the dialog without writing anything to the registry.
        /// </summary>
        private void Button2_Click(object sender, EventArgs e)
        {
            Close();
        }

        /// <summary>
        /// Fills the name box from frmUSB's current ComboBox3 selection, so re-saving a loaded
        /// pickup offers its existing name, and pressing Save then brings up the overwrite prompt.
        /// </summary>
        private void SaveBobbin_Load(object sender, EventArgs e)
        {
            // "Nothing Saved Yet" gets the prompt sentence instead, which Button1_Click rejects as
            // a name.
            if (Operators.ConditionalCompareObjectEqual(My.MyProject.Forms.frmUSB.ComboBox3.SelectedItem, "Nothing Saved Yet", false))
            {
                TextBox1.Text = "Please Enter new name. EG Pickup1";
            }
            else
            {
                TextBox1.Text = Conversions.ToString(My.MyProject.Forms.frmUSB.ComboBox3.SelectedItem);
            }
        }
        // Give pickup name save warning
        private void PrintKeys(RegistryKey rkey)
        {
            // Retrieve all the subkey names.
            var subKeyNames = rkey.GetSubKeyNames();
            // Every subkey is checked. A Yes answer leaves passit unchanged, so saving goes ahead.
            foreach (string subKeyName in subKeyNames)
            {

                // The comparison ignores case, as registry key names do, so any spelling
                // that names the same key triggers the prompt.
                if (string.Equals(subKeyName, TextBox1.Text, StringComparison.OrdinalIgnoreCase))
                {
                    // The message box is modal, so the loop waits for the user's answer before
                    // checking the next subkey.
                    var answer = MessageBox.Show(TextBox1.Text + " already exists, do you want to overwrite?", "***** Warning *****", MessageBoxButtons.YesNo);
                
                    
                    if (Operators.ConditionalCompareObjectEqual(answer, DialogResult.No, false))
                    {
                        // Once set, passit stays 1 for the rest of this click, whatever any later
                        // prompt returns.
                        passit = 1;
                    }
                }
            }
        }
    }
}
