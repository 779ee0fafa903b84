/*
 * Switches the LVDT calculation screen between two parameter sets and moves between the LVDT panel
 * and the analysis panel. When RadioButton2 changes, either CheckedChanged handler clears the
 * earlier results, refills the winding text boxes from the Calc2 or Calc1 subkey of the LVDT
 * registry key under HKEY_CURRENT_USER, and uses fixed fallbacks where a handler supplies them.
 * Each handler then swaps which inputs are visible and writes LVDTCALC as 2 or 1 in the parent
 * LVDT key. The registry thus keeps one saved value set per method plus the current choice. The
 * two button handlers hide one panel and then either show the other or reset key state.
 */
using System;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using RENLEVIK.My;

namespace RENLEVIK
{
    public partial class frmUSB : Form
    {
        /// <summary>
        /// CheckedChanged fires on both checking and unchecking, so this runs whichever way
        /// RadioButton2 changes; the branch depends only on RadioButton2.Checked, not on which
        /// control is the sender.
        /// </summary>
        private void RadioButton2_CheckedChanged(object sender, EventArgs e)
        {
            
            // Grid rows and report text are cleared first, so nothing computed with the previous
            // parameter set stays on screen once the boxes are refilled.
            this.DataGridView1.Rows.Clear();
            this.LVDTRichTextBox1.Text = "";
            if (this.RadioButton2.Checked)
            {
                // Registry.GetValue returns the supplied default, null here, both when the value
                // name is absent and when the Calc2 subkey does not exist, so this test also
                // covers a first run. With no stored winding width this branch does nothing and
                // the box keeps its current text.
                if (MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTWindingWidth", null) == null)
                {
                   
                }
                else
                {
                    // A stored value may be a string or a DWORD; Conversions.ToString renders
                    // either as text, so a DWORD 18 becomes "18".
                    object RegValue = RuntimeHelpers.GetObjectValue(MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTWindingWidth", null));
                    this.LVDTWindingWidth.Text = Conversions.ToString(RegValue);
                }
                if (MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTSegments", null) == null)
                {
                    
                    // Used only when no Calc2 segment count has been saved; the fallback is
                    // written as text, the same as a loaded value.
                    this.LVDTSegments.Text = "18";
                }
                else
                {
                    object RegValue = RuntimeHelpers.GetObjectValue(MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTSegments", null));
                    this.LVDTSegments.Text = Conversions.ToString(RegValue);
                }
                // The slope is loaded even though this branch hides the slope box below, so its
                // text is ready if the box is shown again.
                if (MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTSlope", null) == null)
                {
                    this.LVDTSlope.Text = "5.34";
                }
                else
                {
                    object RegValue = RuntimeHelpers.GetObjectValue(MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTSlope", null));
                    this.LVDTSlope.Text = Conversions.ToString(RegValue);
                }
                if (MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTWireSize", null) == null)
                {
                    // Wire size is read only for the Calc2 set; the Calc1 branch never touches
                    // LVDTWireSize.
                    this.LVDTWireSize.Text = "0.004";
                }
                else
                {
                    object RegValue = RuntimeHelpers.GetObjectValue(MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTWireSize", null));
                    this.LVDTWireSize.Text = Conversions.ToString(RegValue);
                }
                if (MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTRPMout", null) == null)
                {
                    this.LVDTRPMout.Text = "300";
                }
                else
                {
                    object RegValue = RuntimeHelpers.GetObjectValue(MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTRPMout", null));
                    this.LVDTRPMout.Text = Conversions.ToString(RegValue);
                }
                // Only the inputs for this set stay visible: LVDTSlope, LVDTTurnPerInch, Label222
                // and Label213 are hidden, while LVDTWireSize, Label224 and Label225 are shown.
                // Hidden boxes keep their text.
                this.LVDTSlope.Visible = false;
                this.Label222.Visible = false;
                this.LVDTTurnPerInch.Visible = false;
                this.Label213.Visible = false;
                this.Label224.Visible = true;
                this.Label225.Visible = true;
                this.LVDTWireSize.Visible = true;
                // An int argument is stored as a DWORD. LVDTCALC sits in the parent LVDT key, not
                // in Calc2, so the active set persists between runs for this user.
                MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT", "LVDTCALC", 2);
            }
            else
            {
               
                // An unchecked RadioButton2 selects the first set. This branch uses the same
                // read-or-fallback pattern against the Calc1 subkey, which holds LVDTTurnPerInch
                // instead of LVDTWireSize.
                if (MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTWindingWidth", null) == null)
                {
                    // Unlike the Calc2 branch above, a missing Calc1 winding width falls back to
                    // 1.75, and the segment count falls back to 20 instead of 18.
                    this.LVDTWindingWidth.Text = "1.75";
                }
                else
                {
                    object RegValue = RuntimeHelpers.GetObjectValue(MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTWindingWidth", null));
                    this.LVDTWindingWidth.Text = Conversions.ToString(RegValue);
                }
                if (MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTSegments", null) == null)
                {
                    this.LVDTSegments.Text = "20";
                }
                else
                {
                    object RegValue = RuntimeHelpers.GetObjectValue(MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTSegments", null));
                    this.LVDTSegments.Text = Conversions.ToString(RegValue);
                }
                if (MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTSlope", null) == null)
                {
                    this.LVDTSlope.Text = "-76.3206";
                }
                else
                {
                    object RegValue = RuntimeHelpers.GetObjectValue(MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTSlope", null));
                    this.LVDTSlope.Text = Conversions.ToString(RegValue);
                }
                // Turns per inch is looked up only in Calc1; when it is missing, the box falls
                // back to 172.54.
                if (MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTTurnPerInch", null) == null)
                {
                    this.LVDTTurnPerInch.Text = "172.54";
                }
                else
                {
                    object RegValue = RuntimeHelpers.GetObjectValue(MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTTurnPerInch", null));
                    this.LVDTTurnPerInch.Text = Conversions.ToString(RegValue);
                }
                if (MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTRPMout", null) == null)
                {
                    this.LVDTRPMout.Text = "300";
                }
                else
                {
                    object RegValue = RuntimeHelpers.GetObjectValue(MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTRPMout", null));
                    this.LVDTRPMout.Text = Conversions.ToString(RegValue);
                }
                // This reverses the swap in the other branch: slope, turns per inch and their
                // labels reappear, and the wire size box with Label224 and Label225 is hidden.
                this.LVDTSlope.Visible = true;
                this.Label222.Visible = true;
                this.LVDTTurnPerInch.Visible = true;
                this.Label213.Visible = true;
                this.Label224.Visible = false;
                this.Label225.Visible = false;
                this.LVDTWireSize.Visible = false;
                // Records set 1 as active. The Calc1 values loaded above are not written back to
                // the registry here.
                MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT", "LVDTCALC", 1);
            }
        }

        /// <summary>
        /// Same structure as RadioButton2_CheckedChanged and also keyed on RadioButton2.Checked. If
        /// both handlers run on one switch, they read the same subkey and write the same LVDTCALC.
        /// They differ in which fallbacks exist and which controls they toggle, and the later
        /// handler's results are what remain on screen.
        /// </summary>
        private void MCcalc_CheckedChanged(object sender, EventArgs e)
        {
	        this.DataGridView1.Rows.Clear();
	        this.LVDTRichTextBox1.Text = "";
	        if (this.RadioButton2.Checked)
	        {
		        if (MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTWindingWidth", null) == null)
		        {
			        // Here a missing Calc2 winding width falls back to 1.8; the handler above
			        // leaves the box unchanged in that case.
			        this.LVDTWindingWidth.Text = "1.8";
		        }
		        else
		        {
			        object oo =RuntimeHelpers.GetObjectValue(MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTWindingWidth", null));
			        this.LVDTWindingWidth.Text = Conversions.ToString(oo);
		        }
		        // The remaining Calc2 fallbacks are 18 segments, slope 5.34, wire size 0.004 and
		        // RPM 300, which match the handler above.
		        if (MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTSegments", null) == null)
		        {
			        this.LVDTSegments.Text = "18";
		        }
		        else
		        {
			        object oo = RuntimeHelpers.GetObjectValue(MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTSegments", null));
			        this.LVDTSegments.Text = Conversions.ToString(oo);
		        }
		        if (MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTSlope", null) == null)
		        {
			        this.LVDTSlope.Text = "5.34";
		        }
		        else
		        {
			        object oo = RuntimeHelpers.GetObjectValue(MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTSlope", null));
			        this.LVDTSlope.Text = Conversions.ToString(oo);
		        }
		        if (MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTWireSize", null) == null)
		        {
			        this.LVDTWireSize.Text = "0.004";
		        }
		        else
		        {
			        object oo = RuntimeHelpers.GetObjectValue(MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTWireSize", null));
			        this.LVDTWireSize.Text = Conversions.ToString(oo);
		        }
		        if (MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTRPMout", null) == null)
		        {
			        this.LVDTRPMout.Text = "300";
		        }
		        else
		        {
			        object oo = RuntimeHelpers.GetObjectValue(MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTRPMout", null));
			        this.LVDTRPMout.Text = Conversions.ToString(oo);
		        }
		        // This handler changes only the turns-per-inch and wire-size controls; LVDTSlope
		        // and Label222 keep whatever visibility they already had.
		        this.LVDTTurnPerInch.Visible = false;
		        this.Label213.Visible = false;
		        this.Label224.Visible = true;
		        this.Label225.Visible = true;
		        this.LVDTWireSize.Visible = true;
		        // Written after all boxes are filled, so LVDTCALC is 2 even when every Calc2
		        // lookup used a fallback.
		        MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT", "LVDTCALC", 2);
	        }
	        else
	        {
		        // In this branch no Calc1 value has a fallback. Each missing value leaves its box
		        // unchanged, so a box can still show a value loaded earlier for the other set.
		        if (MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTWindingWidth", null) == null)
		        {
			        //REM NO VALUE SAVED
		        }
		        else
		        {
			        object oo = RuntimeHelpers.GetObjectValue(MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTWindingWidth", null));
			        this.LVDTWindingWidth.Text = Conversions.ToString(oo);
		        }
		        if (MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTSegments", null) == null)
		        {
			        //REM NO VALUE SAVED
		        }
		        else
		        {
			        object oo = RuntimeHelpers.GetObjectValue(MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTSegments", null));
			        this.LVDTSegments.Text = Conversions.ToString(oo);
		        }
		        if (MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTSlope", null) == null)
		        {
			        //REM NO VALUE SAVED
		        }
		        else
		        {
			        object oo = RuntimeHelpers.GetObjectValue(MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTSlope", null));
			        this.LVDTSlope.Text = Conversions.ToString(oo);
		        }
		        if (MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTTurnPerInch", null) == null)
		        {
			        //REM NO VALUE SAVED
		        }
		        else
		        {
			        object oo = RuntimeHelpers.GetObjectValue(MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTTurnPerInch", null));
			        this.LVDTTurnPerInch.Text = Conversions.ToString(oo);
		        }
		        if (MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTRPMout", null) == null)
		        {
			        //REM NO VALUE SAVED
		        }
		        else
		        {
			        object oo = RuntimeHelpers.GetObjectValue(MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTRPMout", null));
			        this.LVDTRPMout.Text = Conversions.ToString(oo);
		        }
		        // The visibility swap mirrors the Calc2 branch above, again without touching
		        // LVDTSlope or Label222.
		        this.LVDTTurnPerInch.Visible = true;
		        this.Label213.Visible = true;
		        this.Label224.Visible = false;
		        this.Label225.Visible = false;
		        this.LVDTWireSize.Visible = false;
		        // Writes LVDTCALC as 1 even when no Calc1 value was found and every box kept its
		        // previous text.
		        MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT", "LVDTCALC", 1);
	        }
        }
        
        
        /// <summary>
        /// Moves from the LVDT panel to the analysis panel. SendToBack and BringToFront set the
        /// z-order, so the newly shown panel is drawn above the other if they overlap.
        /// </summary>
        private void NEXTButton_Click(object sender, EventArgs e)
	    {
	        this.LVDTPanel.Visible = false;
	        this.LVDTPanel.SendToBack();
	        // The analysis grid and text box are emptied before the panel becomes visible, so
	        // results from an earlier pass are never shown with the new LVDT inputs.
	        this.ANADataGridView1.Rows.Clear();
	        this.ANARichTextBox2.Text = "";
	        this.Anapanel.Visible = true;
	        this.Anapanel.BringToFront();
	    }

        /// <summary>
        /// Closes the analysis panel without reshowing LVDTPanel; the caller is left on whatever is
        /// now in front.
        /// </summary>
        private void Button45_Click(object sender, EventArgs e)
        {
            this.Anapanel.Visible = false;
            this.Anapanel.SendToBack();
            // Resets disableALLKEYS to 0, then disables Button46. BackColor is set to grey
            // explicitly because disabling the button does not change its background colour.
            this.disableALLKEYS = 0;
            this.Button46.Enabled = false;
            this.Button46.BackColor = Color.Gray;
        }
    }
}
