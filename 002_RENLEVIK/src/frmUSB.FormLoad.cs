/*
 * Prepares the frmUSB window for use, taking most of its state from the application's settings key
 * under HKEY_CURRENT_USER. It first reads the last command-line argument as a machine number. For
 * 1, 2 or 3 it renames the label, moves the window, sets the product and vendor IDs and connects
 * to the HID device. It then resets the shared status fields, records the application's name and
 * version, switches the thread to en-GB and may wait on a splash screen. Next it restores tabs,
 * machine model, kit options, LVDT and absolute-mode values, colours, jog speeds, key mappings and
 * last selections, using built-in defaults when a value is missing and writing some of those
 * defaults back. It ends by running the helper calculations and deriving the jog and seek
 * frequencies from the restored speeds and multipliers.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using System.Threading;

namespace RENLEVIK
{
    [DesignerGenerated()]
    public partial class frmUSB : Form
    {

		/// <summary>
		/// The method runs top to bottom with no early exit, so each later block sees the fields
		/// and controls set by earlier ones. The attribute stops the JIT from inlining or
		/// optimising it.
		/// </summary>
		[MethodImpl(MethodImplOptions.NoInlining | MethodImplOptions.NoOptimization)]
		private void Form1_Load(System.Object sender, EventArgs e)
		{

			{
				// Environment.GetCommandLineArgs puts the executable path in element 0, so the
				// array is never empty and user arguments start at index 1.
				string[] arguments = Environment.GetCommandLineArgs();
				int i = 0;
                int UpperBound = arguments.GetUpperBound(0);
				i = 0;
				// Every argument overwrites the label in turn, so only the last one survives. Run
				// with "2" it ends as "2". Run with no arguments it ends as the executable path,
				// and none of the machine branches below match.
				while (i <= UpperBound)
				{
					Machinelabel.Text = Conversions.ToString(arguments[i]);
					// The checked addition throws OverflowException instead of wrapping, which an
					// argument count can never reach.
					i = Convert.ToInt32(checked(i + 1));
				}

			}
			// Lets pending window messages, such as the label repaint, be processed before the
			// machine branches start the HID connection.
			Application.DoEvents();

			// The three branches are separate ifs, but each replaces the label text with "MACHINE
			// n", so at most one can match. For example, "1" becomes "MACHINE 1" and no longer
			// equals "2" or "3".
			if (Operators.CompareString(Machinelabel.Text, "1", false) == 0)
			{
				Machinelabel.Text = "MACHINE 1";
				// Each machine number gets its own screen offset, so several instances started
				// with different arguments open at different places.
				this.Location = new Point(100, 0);
				// ProductID and VendorID are assigned before ConnectToHID in every branch. Only
				// ProductID differs between the three machines.
				ProductID = 2186;
				VendorID = 6017;

                {
                    // C# does not allow `this` to be passed by ref inside a class, so the form is
                    // copied into a local that ConnectToHID can take by reference.
                    Form m_Form1 = this;
                    HIDDLLInterface.ConnectToHID(ref m_Form1);
                }

			}
		

			// Same steps as machine 1, with a different window offset and product ID.
			if (Operators.CompareString(Machinelabel.Text, "2", false) == 0)
			{
				Machinelabel.Text = "MACHINE 2";
				this.Location = new Point(200, 100);
				ProductID = 2202;
				VendorID = 6017;

                {
                    Form m_Form1 = this;
                    HIDDLLInterface.ConnectToHID(ref m_Form1);
                }

			}
			// Same steps again for machine 3. An argument other than "1", "2" or "3" skips all
			// three branches, so ConnectToHID is never called from this method.
			if (Operators.CompareString(Machinelabel.Text, "3", false) == 0)
			{
				Machinelabel.Text = "MACHINE 3";
				this.Location = new Point(300, 200);
				ProductID = 2314; //0x09da
				VendorID = 6017;

                {
                    Form m_Form1 = this;
                    HIDDLLInterface.ConnectToHID(ref m_Form1);
                }

			}

			// Brings the form's shared flags and counters to known start values. These are fields,
			// so any other handler that reads them after load starts from these values.
			bobbininscriptrunning = 0;
			countflasher = 0;
			disableALLKEYS = 0;
			Astarttrig = 0;
			Astoptrig = 0;
			Apausetrig = 0;
			Ahometrig = 0;
			processorid = 0;
			// Timer4 is started partway through the resets and before the splash wait, so any of
			// its ticks processed by the later DoEvents calls may run before the remaining fields
			// are set.
			Timer4.Start();
			// The progress bar covers 0 to 10, so values set elsewhere must stay in that range or
			// the control throws.
			SinProgressBar1.Minimum = 0;
			SinProgressBar1.Maximum = 10;
			readfram = 0;
			reseteeprom = 0;
			// All eight switch bits start as "1", which agrees with switchbits = 255 below (binary
			// 11111111).
			SWbit7value = Conversions.ToString(1);
			SWbit6value = Conversions.ToString(1);
			SWbit5value = Conversions.ToString(1);
			SWbit4value = Conversions.ToString(1);
			SWbit3value = Conversions.ToString(1);
			SWbit2value = Conversions.ToString(1);
			SWbit1value = Conversions.ToString(1);
			SWbit0value = Conversions.ToString(1);
			// Holds the same state as the eight SWbit strings packed into one byte, with every bit
			// set.
			switchbits = 255;
			bufferloaded = 0;
			buffermode = 0;
			startbufferrunning = 0;
			initbuffercommand = 0;
			donotupdateondegree = 0;
			tplmode = 0;
			motorenables = 0;
			tempcountpopulate = 0;
			timeoutcdtrigerred = 0;
			firmwarecheck = 2.0;
			// Sets a single element of the output buffer, so BufferOut must already hold at least
			// 56 entries.
			BufferOut[55] = 1;
			helpopen = 0;
            // These three values are written on every load, so the stored name and version always
            // reflect the running assembly. SetValue creates the key if it does not exist yet.
            RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "ApplicationCompany", "CyvaLor Limited");
            RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "ApplicationName", "CNC Coil Winder for ARM Controller");
            RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "ApplicationVersion", RENLEVIK.My.MyProject.Application.Info.Version.ToString());
			machinecheck = 0;
			machinetype = 0;
			diags = 0;
			// The splash wait below ends when this text becomes 1, so it must start at 0 before
			// the splash is shown.
			splashcount.Text = Conversions.ToString(0);
			// This dialog is never shown. Its Color property only carries each parsed colour from
			// the registry to the controls in the colour blocks below.
			System.Windows.Forms.ColorDialog ColorDialog = new System.Windows.Forms.ColorDialog();
			editinginrpogress = 0;
			Thread.CurrentThread.CurrentCulture = new System.Globalization.CultureInfo("en-GB");
			Thread.CurrentThread.CurrentUICulture = new System.Globalization.CultureInfo("en-GB");


			// Unlike most of the resets, replytype, fullrev and limitsenable start at 1, not 0.
			replytype = 1;
			controlbits = 0;
			hood = 0;
			pauseit = 0;
			motorconfigval = 0;
			setkeypress = 0;
			fullrev = 1;
			rampmanual = 0;
			mannotice = 0;
			layerpausecheck = 0;
			layerpauserunning = 0;
			homeoption = 0;
			limitsenable = 1;
			timmerout = 0;
			// The direction status starts as the text "Right", not a number.
			dirstatvalue = "Right";

			// Registry.GetValue returns the given default, here null, when either the key or the
			// value is missing. Under VB object comparison a null compares equal to 0, so the
			// splash is shown both when showsplash is 0 and when it is absent.
			object getsplash = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "showsplash", null);
			if (Operators.ConditionalCompareObjectEqual(getsplash, 0, false))
			{
				RENLEVIK.My.MyProject.Forms.SplashScreen1.Show();
				while (Conversions.ToDouble(splashcount.Text) != 1.0)
				{
					Application.DoEvents();
				}
				// The splash is closed on the same thread once the counter reaches 1, before any
				// of the remaining settings are loaded.
				RENLEVIK.My.MyProject.Forms.SplashScreen1.Close();
			}
			// The five modes are added in a fixed order, because the tab restore below selects
			// them by index 0 to 4.
			ComboBox2.Items.Add("Automated Coil Winding Standard Bobbins");
			ComboBox2.Items.Add("Automated Coil Winding Guitar Pickups");
			ComboBox2.Items.Add("Standard Script Engine");
			ComboBox2.Items.Add("Absolute Script Engine");
			ComboBox2.Items.Add("Manual Winding Mode");

			// The raw registry object is kept in the pickup field, so the tab restore can compare
			// it with 0 and 1 without converting it.
			object defaultbobbintypeobj = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "defaultbobbintype", null);
			pickup = defaultbobbintypeobj;
			// Registry value names are not case-sensitive, so "Tab" here and "tab" below name the
			// same value.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "Tab", null) == null)
			{
				// With no saved tab, the first tab and the first mode are selected.
				TabControl2.SelectedIndex = 0;
				ComboBox2.SelectedIndex = 0;
			}
			else
			{
				object tabobj = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "tab", null);


				// Tabs 0 and 1 both open tab page 0, and the mode follows only when
				// defaultbobbintype agrees. For example, tab=1 with pickup=1 selects mode 1. Tab=1
				// with pickup=0 matches neither branch and leaves both controls as they were.
				if (Conversions.ToBoolean(Operators.AndObject(Operators.CompareObjectEqual(tabobj, 0, false), Operators.CompareObjectEqual(pickup, 0, false))))
				{
					TabControl2.SelectedIndex = 0;
					ComboBox2.SelectedIndex = 0;
				}
				if (Conversions.ToBoolean(Operators.AndObject(Operators.CompareObjectEqual(tabobj, 1, false), Operators.CompareObjectEqual(pickup, 1, false))))
				{
					TabControl2.SelectedIndex = 0;
					ComboBox2.SelectedIndex = 1;
				}
				// For saved tabs 2 to 4 the mode index equals the saved value and the tab page is
				// one less. For example, tab=3 selects page 2 and mode 3. Any other value changes
				// nothing.
				if (Operators.ConditionalCompareObjectEqual(tabobj, 2, false))
				{
					TabControl2.SelectedIndex = 1;
					ComboBox2.SelectedIndex = 2;
				}
				if (Operators.ConditionalCompareObjectEqual(tabobj, 3, false))
				{
					TabControl2.SelectedIndex = 2;
					ComboBox2.SelectedIndex = 3;
				}
				if (Operators.ConditionalCompareObjectEqual(tabobj, 4, false))
				{
					TabControl2.SelectedIndex = 3;
					ComboBox2.SelectedIndex = 4;
				}

			}

			// The machine chooser is brought to the front and its checkbox is cleared when
			// MachineChoose is missing or 0. Any other value hides it and ticks the checkbox.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "MachineChoose", null) == null)
			{
				ChooseMachineShow.Checked = false;
				ChooseMachine.Visible = true;
				ChooseMachine.BringToFront();
			}
			else
			{
				object SeenMachineChooserobj = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "MachineChoose", null);
				// Compared as an object, so a stored 0 of any numeric type matches.
				if (Operators.ConditionalCompareObjectEqual(SeenMachineChooserobj, 0, false))
				{
					ChooseMachineShow.Checked = false;
					ChooseMachine.Visible = true;
					ChooseMachine.BringToFront();
				}
				else
				{
					// Only this branch hides the chooser, and the MachineModel check further down
					// can still bring it back.
					ChooseMachineShow.Checked = true;
					ChooseMachine.Visible = false;
					ChooseMachine.SendToBack();
				}

			}
			// The 200ESkit and MiniESkit blocks both write limitinstalled and esinstalled. The
			// MiniESkit block runs second; when MiniESkit is not 1 it leaves those two boxes as
			// the 200ESkit block set them.
			object skit200 = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "200ESkit", null);
			// Anything other than 1, including a missing value, clears all three boxes.
			if (Operators.ConditionalCompareObjectEqual(skit200, 1, false))
			{
				ESkitinstalled.Checked = true;
				limitinstalled.Checked = true;
				esinstalled.Checked = true;

			}
			else
			{

				ESkitinstalled.Checked = false;
				limitinstalled.Checked = false;
				esinstalled.Checked = false;
			}

			object skit200mini = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "MiniESkit", null);
			// For example, 200ESkit=0 and MiniESkit=1 ends with limitinstalled and esinstalled
			// both ticked, while ESkitinstalled stays clear.
			if (Operators.ConditionalCompareObjectEqual(skit200mini, 1, false))
			{
				MiniESkitinstalled.Checked = true;

				limitinstalled.Checked = true;
				esinstalled.Checked = true;

			}
			else
			{

				MiniESkitinstalled.Checked = false;
				// Copying from ESkitinstalled keeps these two boxes in step with the 200ESkit
				// result when the mini kit is off.
				limitinstalled.Checked = ESkitinstalled.Checked;
				esinstalled.Checked = ESkitinstalled.Checked;
			}

			// A missing model shows the chooser even when MachineChoose was saved as non-zero,
			// because this check runs after that one.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "MachineModel", null) == null)
			{
				ChooseMachineShow.Checked = false;
				ChooseMachine.Visible = true;
				ChooseMachine.BringToFront();
			}
			else
			{
				object machinemodel = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "MachineModel", null);

				// The compare is case-sensitive (TextCompare false), so the stored text must match
				// exactly, e.g. "Mini" and not "mini". An unknown model calls none of the detect
				// methods.
				if (Operators.ConditionalCompareObjectEqual(machinemodel, "Mini", false))
				{
					minidetected();
		
				}
				if (Operators.ConditionalCompareObjectEqual(machinemodel, "200mmMK4", false))
				{
					mmdetected();
				}
				if (Operators.ConditionalCompareObjectEqual(machinemodel, "200mmMK5", false))
				{
					mmdetectedMK5();
				}
				if (Operators.ConditionalCompareObjectEqual(machinemodel, "Quad", false))
				{
					QuadDetect();
				}
				if (Operators.ConditionalCompareObjectEqual(machinemodel, "Custom", false))
				{
					customdetected();
				}

			}



			// The LVDT values all follow one pattern. A missing value gets a default in the text
			// box, and that default is saved back as the Double returned by Conversion.Val.
			// Because such Doubles are stored in string form, "50" is saved and read back as "50".
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "startRPM", null) == null)
			{
				startRPM.Text = "50";
				RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "startRPM", Conversion.Val(startRPM.Text));
			}
			else
			{
				object getstartRPM = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "startRPM", null);
				// A value that already exists is shown as its string form, with no range check.
				startRPM.Text = Conversions.ToString(getstartRPM);
			}
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "rampturns", null) == null)
			{
				rampturns.Text = "5";
				// Val("5") is 5.0, so rampturns is saved the same way as startRPM.
				RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "rampturns", Conversion.Val(rampturns.Text));
			}
			else
			{
				object getrampturns = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "rampturns", null);
				rampturns.Text = Conversions.ToString(getrampturns);
			}
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "rpmsteps", null) == null)
			{
				rpmsteps.Text = "50";
				RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "rpmsteps", Conversion.Val(rpmsteps.Text));
			}
			else
			{
				object getrpmsteps = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "rpmsteps", null);
				rpmsteps.Text = Conversions.ToString(getrpmsteps);
			}
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "layers", null) == null)
			{
				layers.Text = "1";
				RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "layers", Conversion.Val(layers.Text));
			}
			else
			{
				object getlayers = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "layers", null);
				layers.Text = Conversions.ToString(getlayers);
			}
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "AddTurnsatend", null) == null)
			{
				AddTurnsatend.Text = "50";
				RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "AddTurnsatend", Conversion.Val(AddTurnsatend.Text));
			}
			else
			{
				object getAddTurnsatend = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "AddTurnsatend", null);
				AddTurnsatend.Text = Conversions.ToString(getAddTurnsatend);
			}

			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "ExtraTurnPitch", null) == null)
			{
				ExtraTurnPitch.Text = "0.1";
				// Val("0.1") gives 0.1, and under the en-GB culture set earlier it is written back
				// as "0.1".
				RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "ExtraTurnPitch", Conversion.Val(ExtraTurnPitch.Text));
			}
			else
			{
				object getExtraTurnPitch = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "ExtraTurnPitch", null);
				ExtraTurnPitch.Text = Conversions.ToString(getExtraTurnPitch);
			}

			// The two checkbox values are saved as the integer 0 when missing, so later reads
			// return an int, and only a stored 1 ticks the box.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "ABSpauseeachlayer", null) == null)
			{
				RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "ABSpauseeachlayer", 0);
				ABSpauseeachlayer.Checked = false;
			}
			else
			{
				object getABSpauseeachlayer = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "ABSpauseeachlayer", null);
				if (Operators.ConditionalCompareObjectEqual(getABSpauseeachlayer, 1, false))
				{
					ABSpauseeachlayer.Checked = true;
				}
				else
				{
					ABSpauseeachlayer.Checked = false;
				}
			}
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "PleaseAddturns", null) == null)
			{
				RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "PleaseAddturns", 0);
				PleaseAddturns.Checked = false;
			}
			else
			{
				object getPleaseAddturns = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "PleaseAddturns", null);
				if (Operators.ConditionalCompareObjectEqual(getPleaseAddturns, 1, false))
				{
					PleaseAddturns.Checked = true;
				}
				else
				{
					PleaseAddturns.Checked = false;
				}
			}

			// AddTurnsLeft and RadioButton4 are always set opposite to each other. A missing value
			// or anything but 1 selects RadioButton4.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "AddTurnsLeft", null) == null)
			{
				RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "AddTurnsLeft", 0);
				AddTurnsLeft.Checked = false;
				RadioButton4.Checked = true;
			}
			else
			{
				object getAddTurnsLeft = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "AddTurnsLeft", null);
				if (Operators.ConditionalCompareObjectEqual(getAddTurnsLeft, 1, false))
				{
					RadioButton4.Checked = false;
					AddTurnsLeft.Checked = true;
				}
				else
				{
					AddTurnsLeft.Checked = false;
					RadioButton4.Checked = true;
				}
			}

			// When LVDTCALC is missing it is saved as 1 and MCcalc is chosen. Any stored value
			// other than 1 selects RadioButton2 instead.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "LVDTCALC", null) == null)
			{
				RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "LVDTCALC", 1);
				MCcalc.Checked = true;
			}
			else
			{
				object getLVDTCALC = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT", "LVDTCALC", null);
				if (Operators.ConditionalCompareObjectEqual(getLVDTCALC, 1, false))
				{
					MCcalc.Checked = true;
				}
				else
				{
					// This choice decides which subkey, Calc2 or Calc1, fills the shared LVDT text
					// boxes below.
					RadioButton2.Checked = true;
				}


			}
			// Both branches fill LVDTWindingWidth, LVDTSegments, LVDTSlope and LVDTRPMout, each
			// from its own subkey and with its own defaults. For example, the segment default is
			// 18 for Calc2 and 20 for Calc1.
			if (RadioButton2.Checked)
			{

				if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc2", "LVDTWindingWidth", null) == null)
				{
					LVDTWindingWidth.Text = "1.8";
					// Unlike the LVDT keys above, Calc2 defaults are saved as the text box string
					// itself, not through Val.
					RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc2", "LVDTWindingWidth", LVDTWindingWidth.Text);
				}
				else
				{
					object getLVDTWindingWidth = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc2", "LVDTWindingWidth", null);
					LVDTWindingWidth.Text = Conversions.ToString(getLVDTWindingWidth);
				}
				if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc2", "LVDTSegments", null) == null)
				{
					LVDTSegments.Text = "18";
					RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc2", "LVDTSegments", LVDTSegments.Text);
				}
				else
				{
					object getLVDTSegments = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc2", "LVDTSegments", null);
					LVDTSegments.Text = Conversions.ToString(getLVDTSegments);
				}
				if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc2", "LVDTSlope", null) == null)
				{
					LVDTSlope.Text = "5.34";
					RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc2", "LVDTSlope", LVDTSlope.Text);
				}
				else
				{
					object getLVDTSlope = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc2", "LVDTSlope", null);
					LVDTSlope.Text = Conversions.ToString(getLVDTSlope);
				}
				if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc2", "LVDTWireSize", null) == null)
				{
					// LVDTWireSize is loaded only on the Calc2 path. On the Calc1 path the box
					// keeps whatever it already holds.
					LVDTWireSize.Text = "0.004";
					RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc2", "LVDTWireSize", LVDTWireSize.Text);
				}
				else
				{
					object getLVDTWireSize = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc2", "LVDTWireSize", null);
					LVDTWireSize.Text = Conversions.ToString(getLVDTWireSize);
				}
				if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc2", "LVDTRPMout", null) == null)
				{
					LVDTRPMout.Text = "300";
					RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc2", "LVDTRPMout", LVDTRPMout.Text);
				}
				else
				{
					object getLVDTRPMout = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc2", "LVDTRPMout", null);
					LVDTRPMout.Text = Conversions.ToString(getLVDTRPMout);
				}
			}
			else
			{

				// The Calc1 path is taken whenever RadioButton2 is not checked, including the
				// first run where MCcalc was just chosen.
				if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc1", "LVDTWindingWidth", null) == null)
				{
					LVDTWindingWidth.Text = "1.75";
					RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc1", "LVDTWindingWidth", LVDTWindingWidth.Text);
				}
				else
				{
					object getLVDTWindingWidth = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc1", "LVDTWindingWidth", null);
					LVDTWindingWidth.Text = Conversions.ToString(getLVDTWindingWidth);
				}
				if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc1", "LVDTSegments", null) == null)
				{
					LVDTSegments.Text = "20";
					RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc1", "LVDTSegments", LVDTSegments.Text);
				}
				else
				{
					object getLVDTSegments = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc1", "LVDTSegments", null);
					LVDTSegments.Text = Conversions.ToString(getLVDTSegments);
				}
				if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc1", "LVDTSlope", null) == null)
				{
					LVDTSlope.Text = "-76.3206";
					RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc1", "LVDTSlope", LVDTSlope.Text);
				}
				else
				{
					object getLVDTSlope = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc1", "LVDTSlope", null);
					LVDTSlope.Text = Conversions.ToString(getLVDTSlope);
				}
				// LVDTTurnPerInch is loaded only here, as the Calc1 counterpart to LVDTWireSize.
				if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc1", "LVDTTurnPerInch", null) == null)
				{
					LVDTTurnPerInch.Text = "172.54";
					RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc1", "LVDTTurnPerInch", LVDTTurnPerInch.Text);
				}
				else
				{
					object getLVDTTurnPerInch = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc1", "LVDTTurnPerInch", null);
					LVDTTurnPerInch.Text = Conversions.ToString(getLVDTTurnPerInch);
				}
				if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc1", "LVDTRPMout", null) == null)
				{
					LVDTRPMout.Text = "300";
					RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc1", "LVDTRPMout", LVDTRPMout.Text);
				}
				else
				{
					object getLVDTRPMout = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\LVDT\\Calc1", "LVDTRPMout", null);
					LVDTRPMout.Text = Conversions.ToString(getLVDTRPMout);
				}

			}
			// ExactStop and constantvelocity are always set opposite to each other. Only a stored
			// 1 selects ExactStop, and a missing value is not written back.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\absolute", "ExactStop", null) == null)
			{
				ExactStop.Checked = false;
				constantvelocity.Checked = true;
			}
			else
			{

				object getExactStop = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\absolute", "ExactStop", null);
				if (Operators.ConditionalCompareObjectEqual(getExactStop, 1, false))
				{
					ExactStop.Checked = true;
					constantvelocity.Checked = false;
				}
				else
				{
					ExactStop.Checked = false;
					constantvelocity.Checked = true;
				}
			}
			// The value is shown first and replaced with "1000" only when missing. That default is
			// not saved.
			object getWIREGUIDEspeed = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "WIREGUIDEspeed", null);
			WIREGUIDEspeed.Text = Conversions.ToString(getWIREGUIDEspeed);
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "WIREGUIDEspeed", null) == null)
			{
				WIREGUIDEspeed.Text = "1000";
			}

			// The second read decides the final state in every case. A missing value compares
			// unequal to 1 and also ends unchecked.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\absolute", "Directiondelay", null) == null)
			{
				Directiondelay.Checked = false;
			}
			object getDirectiondelay = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\absolute", "Directiondelay", null);
			if (Operators.ConditionalCompareObjectEqual(getDirectiondelay, 1, false))
			{
				Directiondelay.Checked = true;
			}
			else
			{
				Directiondelay.Checked = false;
			}

			// The absolute-mode text fields use "\absolute" with fixed defaults. None of the
			// defaults are written back, so a missing value falls back again on every load.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\absolute", "HSfinaloffset", null) == null)
			{
				HSfinaloffset.Text = "5";
			}
			else
			{
				object getHSfinaloffset = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\absolute", "HSfinaloffset", null);
				HSfinaloffset.Text = Conversions.ToString(getHSfinaloffset);
			}

			// LimitTriggerTravel is read from the root settings key, not the "\absolute" subkey
			// used by its neighbours.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "LimitTriggerTravel", null) == null)
			{
				LimitTriggerTravel.Text = "5";
			}
			else
			{
				object getHSfinaloffset = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "LimitTriggerTravel", null);
				LimitTriggerTravel.Text = Conversions.ToString(getHSfinaloffset);
			}

			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\absolute", "SinBethomingoffset", null) == null)
			{
				SinBethomingoffset.Text = "10";
			}
			else
			{
				object getsianbeoffset = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\absolute", "SinBethomingoffset", null);
				SinBethomingoffset.Text = Conversions.ToString(getsianbeoffset);
			}
			// ReplyFreq and BufDelay use the same read-or-default pattern, with defaults of 1 and
			// 0.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\absolute", "ReplyFreq", null) == null)
			{
				ReplyFreq.Text = "1";
			}
			else
			{
				object getReplyFreq = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\absolute", "ReplyFreq", null);
				ReplyFreq.Text = Conversions.ToString(getReplyFreq);
			}
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\absolute", "BufDelay", null) == null)
			{
				BufDelay.Text = "0";
			}
			else
			{
				object getBufDelay = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\absolute", "BufDelay", null);
				BufDelay.Text = Conversions.ToString(getBufDelay);
			}


			// The HomeSeek value goes into HomeAspeed, which the final lines multiply by
			// FEEDERspeedmultiplier to give SeekFspeed.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\absolute", "HomeSeek", null) == null)
			{
				HomeAspeed.Text = "50";
			}
			else
			{
				object getHomeSeek = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\absolute", "HomeSeek", null);
				HomeAspeed.Text = Conversions.ToString(getHomeSeek);
			}


			// This sets a checkbox on another form, Manualwinding, through its default instance,
			// not on this window.
			object getshowmanual = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\basic", "showmanual", null);
			if (Operators.ConditionalCompareObjectEqual(getshowmanual, 1, false))
			{
				RENLEVIK.My.MyProject.Forms.Manualwinding.CheckBox1.Checked = true;
			}
			else
			{
				RENLEVIK.My.MyProject.Forms.Manualwinding.CheckBox1.Checked = false;
			}
			// Only a stored 1 ticks keepalive. A missing value or any other value leaves it clear.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "Keepalive", null) == null)
			{
				keepalive.Checked = false;
			}
			else
			{
				object getkeepalive = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "keepalive", null);
				if (Operators.ConditionalCompareObjectEqual(getkeepalive, 1, false))
				{
					keepalive.Checked = true;
				}
				else
				{
					keepalive.Checked = false;
				}
			}

			// enabletimeout follows the same rule: only a stored 1 ticks it.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "enabletimeout", null) == null)
			{
				enabletimeout.Checked = false;
			}
			else
			{
				object getenabletimeout = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "enabletimeout", null);
				if (Operators.ConditionalCompareObjectEqual(getenabletimeout, 1, false))
				{
					enabletimeout.Checked = true;
				}
				else
				{
					enabletimeout.Checked = false;
				}
			}

			// Unlike the checkboxes above, a missing CheckPauseCommand defaults to checked. Only
			// an existing value other than 1 clears it.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "CheckPauseCommand", null) == null)
			{
				CheckPauseCommand.Checked = true;
			}
			else
			{
				object getenabletimeout = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "CheckPauseCommand", null);
				if (Operators.ConditionalCompareObjectEqual(getenabletimeout, 1, false))
				{
					CheckPauseCommand.Checked = true;
				}
				else
				{
					CheckPauseCommand.Checked = false;
				}
			}



			// CDtimeout and CommandPause get defaults of 30 and 50 when missing, shown but not
			// saved.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "CDtimeout", null) == null)
			{
				CDtimeout.Text = "30";
			}
			else
			{
				object getDelayCD = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "CDtimeout", null);
				CDtimeout.Text = Conversions.ToString(getDelayCD);
			}
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "CommandPause", null) == null)
			{
				CommandPause.Text = "50";
			}
			else
			{
				object getCommandPause = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "CommandPause", null);
				CommandPause.Text = Conversions.ToString(getCommandPause);
			}

			// The IB width, wire-size and winding fields have empty missing branches, so a missing
			// value leaves the text box as it already was.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "BobbinWidthIBBobbinsX", null) == null)
			{

			}
			else
			{
				object getBobbinWidthIBBobbinsX = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "BobbinWidthIBBobbinsX", null);
				BobbinWidthIBBobbinsX.Text = Conversions.ToString(getBobbinWidthIBBobbinsX);
			}
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "BobbinWidthIBBobbinsY", null) == null)
			{

			}
			else
			{
				object getBobbinWidthIBBobbinsY = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "BobbinWidthIBBobbinsY", null);
				BobbinWidthIBBobbinsY.Text = Conversions.ToString(getBobbinWidthIBBobbinsY);
			}
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "WireSizeIBX", null) == null)
			{

			}
			else
			{
				object getWireSizeIBX = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "WireSizeIBX", null);
				WireSizeIBX.Text = Conversions.ToString(getWireSizeIBX);
			}
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "WireSizeIBY", null) == null)
			{

			}
			else
			{
				object getWireSizeIBY = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "WireSizeIBY", null);
				WireSizeIBY.Text = Conversions.ToString(getWireSizeIBY);
			}
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "TotalWindingsIBX", null) == null)
			{

			}
			else
			{
				object getTotalWindingsIBX = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "TotalWindingsIBX", null);
				TotalWindingsIBX.Text = Conversions.ToString(getTotalWindingsIBX);
			}
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "TotalWindingsIBY", null) == null)
			{

			}
			else
			{
				object getTotalWindingsIBY = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "TotalWindingsIBY", null);
				TotalWindingsIBY.Text = Conversions.ToString(getTotalWindingsIBY);
			}
			// The pickup fields below follow the same rule: a value is copied only when it exists.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickupWidthIBBobbinsX", null) == null)
			{

			}
			else
			{
				object getPickupWidthIBBobbinsX = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickupWidthIBBobbinsX", null);
				PickupWidthIBBobbinsX.Text = Conversions.ToString(getPickupWidthIBBobbinsX);
			}
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "PickupWidthIBBobbinsY", null) == null)
			{

			}
			else
			{
				object getPickupWidthIBBobbinsY = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickupWidthIBBobbinsY", null);
				PickupWidthIBBobbinsY.Text = Conversions.ToString(getPickupWidthIBBobbinsY);
			}
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "PickupWireSizeIBX", null) == null)
			{

			}
			else
			{
				object getPickupWireSizeIBX = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickupWireSizeIBX", null);
				PickupWireSizeIBX.Text = Conversions.ToString(getPickupWireSizeIBX);
			}
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "PickupWireSizeIBY", null) == null)
			{

			}
			else
			{
				object getPickupWireSizeIBY = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickupWireSizeIBY", null);
				PickupWireSizeIBY.Text = Conversions.ToString(getPickupWireSizeIBY);
			}
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "PickupTotalWindingsIBX", null) == null)
			{

			}
			else
			{
				object getPickupTotalWindingsIBX = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickupTotalWindingsIBX", null);
				PickupTotalWindingsIBX.Text = Conversions.ToString(getPickupTotalWindingsIBX);
			}
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "PickupTotalWindingsIBY", null) == null)
			{

			}
			else
			{
				object getPickupTotalWindingsIBY = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickupTotalWindingsIBY", null);
				PickupTotalWindingsIBY.Text = Conversions.ToString(getPickupTotalWindingsIBY);
			}
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "pickupwidrthINX", null) == null)
			{

			}
			else
			{
				object getpickupwidrthINX = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "pickupwidrthINX", null);
				pickupwidrthINX.Text = Conversions.ToString(getpickupwidrthINX);
			}
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "pickupwidrthINY", null) == null)
			{

			}
			else
			{
				object getpickupwidrthINY = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "pickupwidrthINY", null);
				pickupwidrthINY.Text = Conversions.ToString(getpickupwidrthINY);
			}
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "PickuplenINX", null) == null)
			{

			}
			else
			{
				object getPickuplenINX = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickuplenINX", null);
				PickuplenINX.Text = Conversions.ToString(getPickuplenINX);
			}
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "PickuplenINY", null) == null)
			{

			}
			else
			{
				object getPickuplenINY = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "PickuplenINY", null);
				PickuplenINY.Text = Conversions.ToString(getPickuplenINY);
			}


			// Each colour is stored as a single integer, parsed from its string form and turned
			// into a Color with Color.FromArgb. Text that is not an integer makes int.Parse throw
			// FormatException and ends the load.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "background", null) == null)
			{

			}
			else
			{
				object getbackground = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "background", null);
				temp = Color.FromArgb(int.Parse(Conversions.ToString(getbackground)));
				// The conditional gives default(Color) if temp is null. Otherwise temp is cast
				// back to Color before being stored in the dialog.
				ColorDialog.Color = temp == null ? default(Color) : (Color)temp;
				// The background colour goes to this fixed set of group boxes, picture boxes and
				// labels. Controls not listed keep their designer colour.
				GroupBox3.BackColor = ColorDialog.Color;

				GroupBox19.BackColor = ColorDialog.Color;
				GroupBox13.BackColor = ColorDialog.Color;

				LoadSaveBobbin.BackColor = ColorDialog.Color;

				GroupBox4.BackColor = ColorDialog.Color;

				GroupBox28.BackColor = ColorDialog.Color;

				GroupBox31.BackColor = ColorDialog.Color;

				GroupBox7.BackColor = ColorDialog.Color;
				GroupBox6.BackColor = ColorDialog.Color;


				// GroupBox4 and ADGroupBox13 appear twice in this list. The second assignment
				// writes the same colour again.
				GroupBox4.BackColor = ColorDialog.Color;
				PictureBox5.BackColor = ColorDialog.Color;

				ADGroupBox17.BackColor = ColorDialog.Color;
				ADGroupBox13.BackColor = ColorDialog.Color;
				GroupBox5.BackColor = ColorDialog.Color;

				GroupBox9.BackColor = ColorDialog.Color;
				GroupBox1.BackColor = ColorDialog.Color;
				GroupBox10.BackColor = ColorDialog.Color;
				GroupBox12.BackColor = ColorDialog.Color;
				GroupBox15.BackColor = ColorDialog.Color;
				GroupBox16.BackColor = ColorDialog.Color;

				GroupBox17.BackColor = ColorDialog.Color;

				GroupBox14.BackColor = ColorDialog.Color;

				GroupBox18.BackColor = ColorDialog.Color;

				GroupBox11.BackColor = ColorDialog.Color;

				ADGroupBox24.BackColor = ColorDialog.Color;

				ADGroupBox25.BackColor = ColorDialog.Color;

				ADGroupBox26.BackColor = ColorDialog.Color;

				ADGroupBox28.BackColor = ColorDialog.Color;

				ADGroupBox27.BackColor = ColorDialog.Color;

				ADGroupBox29.BackColor = ColorDialog.Color;

				ADGroupBox30.BackColor = ColorDialog.Color;

				ADGroupBox31.BackColor = ColorDialog.Color;

				ADGroupBox13.BackColor = ColorDialog.Color;
				PictureBox2.BackColor = ColorDialog.Color;
				standcoms.BackColor = ColorDialog.Color;
				Label44.BackColor = ColorDialog.Color;
				Label46.BackColor = ColorDialog.Color;

				replyback.BackColor = ColorDialog.Color;
				Label123.BackColor = ColorDialog.Color;
				Label63.BackColor = ColorDialog.Color;
				CheckBox1.BackColor = ColorDialog.Color;

				GroupBox20.BackColor = ColorDialog.Color;
				GroupBox21.BackColor = ColorDialog.Color;
				GroupBox23.BackColor = ColorDialog.Color;
				GroupBox24.BackColor = ColorDialog.Color;
				GroupBox25.BackColor = ColorDialog.Color;
				GroupBox26.BackColor = ColorDialog.Color;
				GroupBox29.BackColor = ColorDialog.Color;
				GroupBox30.BackColor = ColorDialog.Color;


			}
			// The foreground list mostly repeats the background list, but it adds the labels at
			// the end and leaves out Label63, CheckBox1 and GroupBox29.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "foreground", null) == null)
			{

			}
			else
			{
				object getforeground = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "foreground", null);
				temp = Color.FromArgb(int.Parse(Conversions.ToString(getforeground)));
				ColorDialog.Color = temp == null ? default(Color) : (Color)temp;
				GroupBox3.ForeColor = ColorDialog.Color;

				GroupBox19.ForeColor = ColorDialog.Color;
				GroupBox13.ForeColor = ColorDialog.Color;

				LoadSaveBobbin.ForeColor = ColorDialog.Color;

				GroupBox4.ForeColor = ColorDialog.Color;

				GroupBox28.ForeColor = ColorDialog.Color;

				GroupBox31.ForeColor = ColorDialog.Color;

				GroupBox7.ForeColor = ColorDialog.Color;
				GroupBox6.ForeColor = ColorDialog.Color;


				GroupBox4.ForeColor = ColorDialog.Color;
				PictureBox5.ForeColor = ColorDialog.Color;

				ADGroupBox17.ForeColor = ColorDialog.Color;
				ADGroupBox13.ForeColor = ColorDialog.Color;
				GroupBox5.ForeColor = ColorDialog.Color;

				GroupBox9.ForeColor = ColorDialog.Color;
				GroupBox1.ForeColor = ColorDialog.Color;
				GroupBox10.ForeColor = ColorDialog.Color;
				GroupBox12.ForeColor = ColorDialog.Color;
				GroupBox15.ForeColor = ColorDialog.Color;
				GroupBox16.ForeColor = ColorDialog.Color;

				GroupBox17.ForeColor = ColorDialog.Color;

				GroupBox14.ForeColor = ColorDialog.Color;

				GroupBox18.ForeColor = ColorDialog.Color;

				GroupBox11.ForeColor = ColorDialog.Color;

				ADGroupBox24.ForeColor = ColorDialog.Color;

				ADGroupBox25.ForeColor = ColorDialog.Color;

				ADGroupBox26.ForeColor = ColorDialog.Color;

				ADGroupBox28.ForeColor = ColorDialog.Color;

				ADGroupBox27.ForeColor = ColorDialog.Color;

				ADGroupBox29.ForeColor = ColorDialog.Color;

				ADGroupBox30.ForeColor = ColorDialog.Color;

				ADGroupBox31.ForeColor = ColorDialog.Color;

				ADGroupBox13.ForeColor = ColorDialog.Color;
				PictureBox2.ForeColor = ColorDialog.Color;
				standcoms.ForeColor = ColorDialog.Color;
				Label44.ForeColor = ColorDialog.Color;
				Label46.ForeColor = ColorDialog.Color;

				replyback.ForeColor = ColorDialog.Color;
				Label123.ForeColor = ColorDialog.Color;

				GroupBox20.ForeColor = ColorDialog.Color;
				GroupBox21.ForeColor = ColorDialog.Color;
				GroupBox23.ForeColor = ColorDialog.Color;
				GroupBox24.ForeColor = ColorDialog.Color;
				GroupBox25.ForeColor = ColorDialog.Color;
				GroupBox26.ForeColor = ColorDialog.Color;

				GroupBox30.ForeColor = ColorDialog.Color;
				// These six labels get only the foreground colour, not the background.
				Label118.ForeColor = ColorDialog.Color;
				Label114.ForeColor = ColorDialog.Color;
				Label117.ForeColor = ColorDialog.Color;
				Label107.ForeColor = ColorDialog.Color;
				Label100.ForeColor = ColorDialog.Color;
				Label106.ForeColor = ColorDialog.Color;
			}
			// The border colour is applied only to the tab pages and the Settings control, as
			// their BackColor.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "border", null) == null)
			{ }
			else
			{
				object getborder = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "border", null);
				temp = Color.FromArgb(int.Parse(Conversions.ToString(getborder)));
				ColorDialog.Color = temp == null ? default(Color) : (Color)temp;
				TabPage1.BackColor = ColorDialog.Color;
				TabPage2.BackColor = ColorDialog.Color;
				TabPage3.BackColor = ColorDialog.Color;
				TabPage5.BackColor = ColorDialog.Color;
				TabPage6.BackColor = ColorDialog.Color;
				Settings.BackColor = ColorDialog.Color;
			}

			// Jogs is recomputed at the end of the method from RPMtoFREQ and
			// FEEDERspeedmultiplier, so the value set here is replaced before the form is shown.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "jogspeedn", null) == null)
			{
				Jogs.Text = "5000";
			}
			object jogspeedn = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "jogspeedn", null);
			Jogs.Text = Conversions.ToString(jogspeedn);


			// A missing JOGRPM is saved as the string "200" before it is read back, so the read
			// always finds a value.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "JOGRPM", null) == null)
			{
				RPMtoFREQ.Text = "200";
				RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "JOGRPM", "200");
			}
			object JOGRPM = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "JOGRPM", null);
			RPMtoFREQ.Text = Conversions.ToString(JOGRPM);

			// The default goes through Val and is saved as a Double. Val("1.0") is 1.0, whose
			// string form is "1", so the box shows "1" after the read-back, not "1.0".
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "PauseBoundary", null) == null)
			{
				pauseboundary.Text = "1.0";
				RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "PauseBoundary", Conversion.Val(pauseboundary.Text));
			}
			object PauseBoundary = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "PauseBoundary", null);
			pauseboundary.Text = Conversions.ToString(PauseBoundary);


			// BobJogSpeed gets "80" here, and the read further down keeps it if bobbinjogspeed is
			// absent.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "bobbinjogspeed", null) == null)
			{
				BobJogSpeed.Text = "80";
			}


			// The same pattern applies: when MaxManualRPM is absent, the read below keeps this
			// default.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\Guitar Pickups", "MaxManualRPM", null) == null)
			{
				MaxManualRPM.Text = "1000";
			}
			object getmaxrpmman = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\Guitar Pickups", "MaxManualRPM", null);
			MaxManualRPM.Text = Conversions.ToString(getmaxrpmman ?? MaxManualRPM.Text);
			// Unlike MaxManualRPM, which lives under "\Guitar Pickups", bobbinjogspeed is read
			// from the root settings key.
			object bobbinjogspeed = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "", "bobbinjogspeed", null);
			BobJogSpeed.Text = Conversions.ToString(bobbinjogspeed ?? BobJogSpeed.Text);


			// These four travel and revolution fields are read first and replaced with a default
			// only when the value is missing. None of the defaults are saved.
			object travelclick = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\basic", "travelclick", null);
			TextBox39.Text = Conversions.ToString(travelclick);
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\basic", "travelclick", null) == null)
			{
				TextBox39.Text = "1.0";
			}
			object getAxisThreeTRAVEL = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\basic", "AxisThreeTRAVEL", null);
			AxisThreeTRAVEL.Text = Conversions.ToString(getAxisThreeTRAVEL);
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\basic", "AxisThreeTRAVEL", null) == null)
			{
				AxisThreeTRAVEL.Text = "1.0";
			}

			// AD-prefixed fields read from "\StandardScriptSettings", and the matching plain
			// fields read from "\basic".
			object getADAxisThreeTRAVEL = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\StandardScriptSettings", "ADAxisThreeTRAVEL", null);
			ADAxisThreeTRAVEL.Text = Conversions.ToString(getADAxisThreeTRAVEL);
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\StandardScriptSettings", "ADAxisThreeTRAVEL", null) == null)
			{
				ADAxisThreeTRAVEL.Text = "1.0";
			}


			object getbobbinjogrev = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\basic", "bobbinrev", null);
			bobbinjogrev.Text = Conversions.ToString(getbobbinjogrev);
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\basic", "bobbinrev", null) == null)
			{
				bobbinjogrev.Text = "1";
			}

			// bobbinrev exists under both subkeys, and each feeds its own text box.
			object getADbobbinjogrev = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\StandardScriptSettings", "bobbinrev", null);
			ADbobbinjogrev.Text = Conversions.ToString(getADbobbinjogrev);
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\StandardScriptSettings", "bobbinrev", null) == null)
			{
				ADbobbinjogrev.Text = "1";
			}

			object getADTextBox39 = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\StandardScriptSettings", "travelclick", null);
			ADTextBox39.Text = Conversions.ToString(getADTextBox39);
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\StandardScriptSettings", "travelclick", null) == null)
			{
				ADTextBox39.Text = "1.0";
			}

			//show tips
			object gettips = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\StandardScriptSettings", "tips", null);
			// A stored 1 ticks the checkbox and turns the tooltips off, so the box means "hide
			// tips". A missing value leaves tips active.
			if (Operators.ConditionalCompareObjectEqual(gettips, 1, false))
			{
				CheckBox1.Checked = true;
				ToolTip1.Active = false;
			}
			else
			{
				CheckBox1.Checked = false;
				ToolTip1.Active = true;
			}
			// Same rule for the "\basic" tips, driving CheckBox2 and ToolTip2.
			object gettips2 = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\basic", "tips", null);
			if (Operators.ConditionalCompareObjectEqual(gettips2, 1, false))
			{
				CheckBox2.Checked = true;
				ToolTip2.Active = false;
			}
			else
			{
				CheckBox2.Checked = false;
				ToolTip2.Active = true;
			}

			// The local variable has the same name as the checkbox, so `this.` is needed to reach
			// the control.
			object returntozero = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\basic", "returntozero", null);
			if (Operators.ConditionalCompareObjectEqual(returntozero, 1, false))
			{
				this.returntozero.Checked = true;
			}
			else
			{
				this.returntozero.Checked = false;
			}
			object incrementcounterjog = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\basic", "incrementcounterjog", null);
			if (Operators.ConditionalCompareObjectEqual(incrementcounterjog, 1, false))
			{
				CheckBox3.Checked = true;
			}
			else
			{
				CheckBox3.Checked = false;
			}
			// Despite its AD prefix, this value is read from "\basic", not from
			// "\StandardScriptSettings".
			object ADincrementcounterjog = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\basic", "ADincrementcounterjog", null);
			if (Operators.ConditionalCompareObjectEqual(ADincrementcounterjog, 1, false))
			{
				CheckBox4.Checked = true;
			}
			else
			{
				CheckBox4.Checked = false;
			}
			// manualmode is read from both subkeys, driving msover and ADmsover separately.
			object manualmode = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\basic", "manualmode", null);
			if (Operators.ConditionalCompareObjectEqual(manualmode, 1, false))
			{
				msover.Checked = true;
			}
			else
			{
				msover.Checked = false;
			}
			object ADmanualmode = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\StandardScriptSettings", "manualmode", null);
			if (Operators.ConditionalCompareObjectEqual(ADmanualmode, 1, false))
			{
				ADmsover.Checked = true;
			}
			else
			{
				ADmsover.Checked = false;
			}

			// enreg to enreg4 run only after all the saved settings above are in the controls.
			enreg();
			enreg2();
			enreg3();
			enreg4();
			// Setting SelectedIndex to 0 needs each of these combos to hold at least one item by
			// now, or it throws ArgumentOutOfRangeException.
			TPLCombo.SelectedIndex = 0;
			TPLComboSelect.SelectedIndex = 0;
			// An exact, case-sensitive match on the first entry's text gives the mix template the
			// starting name "MTPL1".
			if (Operators.CompareString(TPLComboSelect.Text, "Nothing Saved Yet", false) == 0)
			{
				mixtplname.Text = "MTPL1";
			}


			// A missing LastSelected is saved as the integer 0, so the read below always returns a
			// value. Both combos then get the same stored object as their selected item.
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\basic", "LastSelected", null) == null)
			{
				
				RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\basic", "LastSelected", 0);
				ComboBox1.SelectedItem = 0;
				COMbobbinlist.SelectedItem = 0;
			}

			object getlastsel = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\basic", "LastSelected", null);
			// SelectedItem is matched against the combo's items, so the stored object must equal
			// an existing item to change the selection.
			ComboBox1.SelectedItem = RuntimeHelpers.GetObjectValue(getlastsel);
			COMbobbinlist.SelectedItem = RuntimeHelpers.GetObjectValue(getlastsel);
			object ADgetlastsel = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\StandardScriptSettings", "LastSelected", null);
			ADComboBox1.SelectedItem = RuntimeHelpers.GetObjectValue(ADgetlastsel);


			// The guitar pickup combos follow the same rule, using their own LastSelected under
			// "\Guitar Pickups".
			if (RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\Guitar Pickups", "LastSelected", null) == null)
			{
				RENLEVIK.My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\Guitar Pickups", "LastSelected", 0);
				ComboBox3.SelectedItem = 0;
				COMpickuplist.SelectedItem = 0;
			}

			object getlastsel2 = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\Guitar Pickups", "LastSelected", null);
			ComboBox3.SelectedItem = RuntimeHelpers.GetObjectValue(getlastsel2);
			COMpickuplist.SelectedItem = RuntimeHelpers.GetObjectValue(getlastsel2);


			// LastSelected2 gets no default. When it is missing, ComboBox4 is given a null
			// selected item.
			object getlastsel3 = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm" + "\\Guitar Pickups", "LastSelected2", null);
			ComboBox4.SelectedItem = RuntimeHelpers.GetObjectValue(getlastsel3);


			// switchthem runs after all the selections above have been restored.
			switchthem();

			// Conversions.ToInteger turns a missing (null) value into 0, so an unsaved mapping
			// selects the first entry. A stored value outside the combo's item range throws.
			object startkeymapping = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "startkeymapping", null);
			StartKeyMap.SelectedIndex = Conversions.ToInteger(startkeymapping);

			object stopkeymapping = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "stopkeymapping", null);
			StopKeyMap.SelectedIndex = Conversions.ToInteger(stopkeymapping);

			object pausekeymapping = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "pausekeymapping", null);
			PauseKeyMap.SelectedIndex = Conversions.ToInteger(pausekeymapping);

			object homekeymapping = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "homekeymapping", null);
			HomeKeyMap.SelectedIndex = Conversions.ToInteger(homekeymapping);

			object reversekeymapping = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "reversekeymapping", null);
			ReverseKeyMap.SelectedIndex = Conversions.ToInteger(reversekeymapping);

			object forwardkeymapping = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "forwardkeymapping", null);
			ForwardKeyMap.SelectedIndex = Conversions.ToInteger(forwardkeymapping);

			object leftkeymapping = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "leftkeymapping", null);
			LeftKeyMap.SelectedIndex = Conversions.ToInteger(leftkeymapping);

			object rightkeymapping = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "rightkeymapping", null);
			RightKeyMap.SelectedIndex = Conversions.ToInteger(rightkeymapping);

			// Both calculations run after every input field has been filled from the registry or
			// its default.
			calcbobbinwire();
			calculateitnow1();
			// Val reads the leading number of each text and gives 0 when there is none. For
			// example, RPMtoFREQ "200" and a multiplier of "25" give Jogs "5000", while an empty
			// multiplier gives "0".
			Jogs.Text = Conversions.ToString(Conversion.Val(RPMtoFREQ.Text) * Conversion.Val(FEEDERspeedmultiplier.Text));
			// Same method for the bobbin: for example, BobJogSpeed "80" times speedmultiplier "10"
			// gives BobbinJogFreq "800".
			BobbinJogFreq.Text = Conversions.ToString(Conversion.Val(BobJogSpeed.Text) * Conversion.Val(speedmultiplier.Text));

			// The homing seek frequency uses the feeder multiplier, the same one used for Jogs.
			// HomeAspeed "50" times "25" gives "1250".
			SeekFspeed.Text = Conversions.ToString(Conversion.Val(HomeAspeed.Text) * Conversion.Val(FEEDERspeedmultiplier.Text));

		}

	}
}
