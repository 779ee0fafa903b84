/*
 * Turns the form's settings into motor direction bits and pulse counts, converts numbers between
 * bases, manages saved bobbin and pickup profiles stored as registry subkeys, and sends one
 * direction byte to the HID device. The bit0value to bit7value fields are shared state:
 * calculateitnow1 sets them, and goright reads them to build the byte it sends. The enreg methods
 * clear their combo boxes and refill them through the PrintKeys methods, which also set the
 * regcount counters; drop1 only loads a profile when pickup is 1 and regcount is above zero.
 * Choosing a bobbin profile runs drop1, then calcbobbinwire, then calculateitnow1, so each
 * calculation sees the values just loaded.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace RENLEVIK 
{
public partial class frmUSB : System.Windows.Forms.Form
{
	/// <summary>
	/// Sets the direction bits from the radio buttons and check boxes, then derives the pulse
	/// counts. X pulses are the wire size divided by the step size, formatted to five whole digits
	/// and then multiplied by the number of winds. Y pulses are the winds times the steps per
	/// revolution. For example, wire 0.1 and step 0.01 give "00010"; with 100 winds that becomes
	/// 1000, and with 200 steps per revolution Y becomes 20000.
	/// </summary>
	private void calculateitnow1()
	{
		// DONT EDIT
		object tmp = Conversion.Val(increments.Text);

		whattab = 1;

		// Bit 0 is 1 when exactly one of WireRight and ReverseFeeder is checked. Checking the
		// reverse option flips the bit that the chosen side would otherwise give.
		if (WireRight.Checked)
		{
			if (ReverseFeeder.Checked)
			{
				// REVERSE MODE
				bit0value = Conversions.ToString(0);
			}
			else
			{
				// NORMAL MODE
				bit0value = Conversions.ToString(1);
			}
		}
		else
		{
			// LEFT
			// REVERSE MODE
			if (ReverseFeeder.Checked)
			{
				bit0value = Conversions.ToString(1);
			}
			else
			{
				// NORMAL MODE
				bit0value = Conversions.ToString(0);
			}
		}
		// Bit 1 follows the same rule: it is 1 when exactly one of DIRCW and Reversebobbin is
		// checked.
		if (DIRCW.Checked)
		{
			// REVERSE MODE
			if (Reversebobbin.Checked)
			{
				bit1value = Conversions.ToString(0);
			}
			else
			{
				// NORMAL MODE
				bit1value = Conversions.ToString(1);
			}
		}
		else
		{
			// CCW
			// REVERSE MODE
			if (Reversebobbin.Checked)
			{
				bit1value = Conversions.ToString(1);
			}
			else
			{
				// Normal MODE
				bit1value = Conversions.ToString(0);
			}
		}
		// Bits 2 to 4 start cleared here. goright raises bit 2 only for the length of one write.
		bit2value = Conversions.ToString(0); // direction off
		bit3value = Conversions.ToString(0); // direction off
		bit4value = Conversions.ToString(0); // direction off
		bit5value = Conversions.ToString(1); // XROLE ON
		bit6value = Conversions.ToString(1); // YROLE ON
		bit7value = Conversions.ToString(0); // parallel port
		object tmptmp = Conversion.Val(calculatedwiresize.Text);
		// TOTAL X STEPS
		xpulses.Text = Strings.Format(Operators.DivideObject(tmptmp,Conversion.Val(stepmm.Text)),"00000");
		// With zero or negative winds, Y pulses become "0" but X keeps its per-wind value, since
		// the multiplication below is skipped.
		if (Conversion.Val(GBTotalWinds.Text) > 0.0)
		{
			// rate 1
			if (Conversions.ToDouble(xpulses.Text) > 0.0)
			{
				// X is multiplied only when it is positive, so a zero or negative per-wind count
				// is left unscaled.
				xpulses.Text = Conversions.ToString(Conversions.ToDouble(xpulses.Text) * Conversion.Val(GBTotalWinds.Text));
			}
			ypulses.Text = Conversions.ToString(Conversion.Val(GBTotalWinds.Text) * Conversion.Val(stepsrev.Text));
		}
		else
		{
			ypulses.Text = "0";
		}
		// The wind count is kept in countercalc, apart from the text box.
		countercalc = Conversion.Val(GBTotalWinds.Text);
		basespeed.Text = Conversions.ToString(Conversion.Val(SpeedGB.Text) * Conversion.Val(speedmultiplier.Text));
		// calcit runs only after the pulse counts and basespeed have been written.
		calcit();
		if (Conversion.Val(YssFreqRAW.Text) > 6500000.0)
		{
		}
		else if (Conversion.Val(YssFreqRAW.Text) > 65000.0)
		{
		}
	} // calc it now 1

	// One function to convert any base (2-36) to any base
	// VALUE is in inbase as a decimal number
	// returns string mod 
	public string dec2baseN(object value, object outBase)
	{
		// Builds the digits least significant first. Each pass takes the remainder, then the
		// whole-number quotient becomes the next value. A remainder of 10 or more becomes a letter
		// counting up from 'A'. Because the loop tests at its end, an input of 0 still yields "0".
		string functionReturnValue = null;
		object dec2baseN = "";
		object tmp;
		object value2;
		object outBase2;
		value2 = value;
		outBase2 = outBase;
		dec2baseN = "";
		do 
		{
			tmp = Operators.ModObject(value2,outBase2);
			value2 = Conversion.Int(Operators.DivideObject(value2,outBase2));
			if (Operators.ConditionalCompareObjectGreaterEqual(tmp,10,false))
			{
				// 65 is the ASCII code of 'A', so a remainder of 10 maps to 'A' and 15 maps to
				// 'F'.
				tmp = Strings.Chr(Conversions.ToInteger(Operators.AddObject(65,Operators.SubtractObject(tmp,10))));
			}
			dec2baseN = Operators.ConcatenateObject(dec2baseN,Conversions.ToString(tmp));
		}
		while (Operators.ConditionalCompareObjectNotEqual(value2,0,false));
		// Reversing puts the most significant digit first. For example, 255 in base 16 gives "FF"
		// after reversal.
		functionReturnValue = Strings.StrReverse(Conversions.ToString(dec2baseN));
		return functionReturnValue;
	}

	// OURS TO YOUR BASE, TURN BACK A STRING (value is the number to convert (string), input base is YOUR base and output value is a number)
	public string baseN2dec(object value, object inBase)
	{
		// Uppercases the text and reverses it, so that each character's index equals its power of
		// the base. Digits keep their value, and letters count from 'A' as 10. For example, "1f"
		// in base 16 reverses to "F1", which gives 15×1 + 1×16 = 31. The result is returned as a
		// string.
		string functionReturnValue = null;
		object baseN2dec = 0;
		object bv_1 = null;
		object tmp = null, x, tmp1;
		// Conversion of value to string letters may be required.
		value = RuntimeHelpers.GetObjectValue(NewLateBinding.LateGet(null,typeof(Strings),"UCase",new object[] {RuntimeHelpers.GetObjectValue(value)},null,null,null));
		x = Strings.StrReverse(Conversions.ToString(value));
		// The loop runs from 0 to the length minus 1. Empty input skips it and returns "0".
		if (ObjectFlowControl.ForLoopControl.ForLoopInitObj(tmp,0,checked(Strings.Len(RuntimeHelpers.GetObjectValue(x)) - 1),1,ref bv_1,ref tmp))
		{
			do 
			{
				tmp1 = Strings.Mid(Conversions.ToString(x),Conversions.ToInteger(Operators.AddObject(tmp,1)),1);
				// Each character is tested alone, so any character that is not a digit is treated
				// as a letter digit.
				if (!Versioned.IsNumeric(RuntimeHelpers.GetObjectValue(tmp1)))
				{
					baseN2dec = Operators.AddObject(baseN2dec,Operators.MultiplyObject(Operators.AddObject(Operators.SubtractObject(NewLateBinding.LateGet(null,typeof(Strings),"Asc",new object[] {RuntimeHelpers.GetObjectValue(tmp1)},null,null,null),65),10),Operators.ExponentObject(inBase,tmp)));
				}
				else
				{
					baseN2dec = Operators.AddObject(baseN2dec,Operators.MultiplyObject(Operators.ExponentObject(inBase,tmp),Conversions.ToInteger(tmp1)));
				}
			}
			while (ObjectFlowControl.ForLoopControl.ForNextCheckObj(tmp,bv_1,ref tmp));
		}
		functionReturnValue = Conversions.ToString(baseN2dec);
		return functionReturnValue;
	}

	/// <summary>
	/// A pickup value of 1 opens the bobbin save form. Any other value opens the pickup save form.
	/// </summary>
	private void Button9_Click(object sender, System.EventArgs e)
	{
		// SAVE STANDARD SCRIPT
		if (Operators.ConditionalCompareObjectEqual(pickup,1,false))
		{
			My.MyProject.Forms.SaveBobbin.Show();
		}
		else
		{
			My.MyProject.Forms.SavePickup.Show();
		}
	}
	// List key subkeys for the StandardScriptSettings
	public void enreg() // the original enreg, this is winding speeds
	{
		// Clears both bobbin lists and then fills them from the subkeys of the basic key. When
		// that key has no "created" value, both lists get a placeholder instead, and their first
		// item is selected.
		ComboBox1.Items.Clear();
		COMbobbinlist.Items.Clear();
		// test if this reg entry exists
		if (My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic",  "created" ,null) == null)
		{
			// no key
			ComboBox1.Items.Add("Nothing Saved Yet");
			COMbobbinlist.Items.Add("Click for list");
			ComboBox1.SelectedIndex = 0;
			COMbobbinlist.SelectedIndex = 0;
		}
		else
		{
			Microsoft.Win32.RegistryKey rkey;
			rkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(@"Software\CyvaLor\CNC Coil Winder Arm\basic");
			// PrintKeys fills both lists and resets regcount, which drop1 then reads.
			PrintKeys(rkey);
			rkey.Close();
		}
	}
	/// <summary>
	/// The same pattern is used for the pickup lists, where three combo boxes are filled from the
	/// pickup key's subkeys.
	/// </summary>
	public void enreg3() //the pickup speeds (guitar style)
	{
		ComboBox3.Items.Clear();
		COMpickuplist.Items.Clear();
		ComboBox4.Items.Clear();
		// test if this reg entry exists
		if (My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\Guitar Pickups",  "created" ,null) == null)
		{
			// no key
			ComboBox3.Items.Add("Nothing Saved Yet");
			ComboBox3.SelectedIndex = 0;
			COMpickuplist.Items.Add("Click for list");
			COMpickuplist.SelectedIndex = 0;
			ComboBox4.Items.Add("Nothing Saved Yet");
			ComboBox2.SelectedIndex = 0;
		}
		else
		{
			Microsoft.Win32.RegistryKey rkey;
			rkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(@"Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups");
			PrintKeys3(rkey);
			rkey.Close();
		}
	}
	/// <summary>
	/// Fills the single list from the standard script settings key, or adds the placeholder when
	/// the key has no "created" value.
	/// </summary>
	public void enreg2() // the standardscriptsettings speeds
	{
		ADComboBox1.Items.Clear();
		// test if this reg entry exists
		if (My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings",  "created" ,null) == null)
		{
			// no key
			ADComboBox1.Items.Add("Nothing Saved Yet");
			ADComboBox1.SelectedIndex = 0;
		}
		else
		{
			Microsoft.Win32.RegistryKey rkey;
			rkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(@"Software\CyvaLor\CNC Coil Winder Arm\StandardScriptSettings\");
			PrintKeys2(rkey);
			rkey.Close();
		}
	}
	/// <summary>
	/// Adds every subkey name to both bobbin lists and counts them in regcount. If the key exists
	/// but has no subkeys, the placeholder is added and the wire, winds and speed boxes get default
	/// values.
	/// </summary>
	private void PrintKeys(Microsoft.Win32.RegistryKey rkey)
    {
		// Retrieves an array of strings that contains all the subkey names.
		regcount = 0;
		foreach (string s in rkey.GetSubKeyNames())
		{
			regcount = Operators.AddObject(regcount,1);
			ComboBox1.Items.Add(s);
			COMbobbinlist.Items.Add(s);
		}
		if (Operators.ConditionalCompareObjectEqual(regcount,0,false))
		{
			ComboBox1.Items.Add("Nothing Saved Yet");
			COMbobbinlist.Items.Add("Click for list");
			Bwire.Text = "1.0";
			GBTotalWinds.Text = "100";
			SpeedGB.Text = "200";
			ComboBox1.SelectedIndex = 0;
			COMbobbinlist.SelectedIndex = 0;
		} // if
	} // print key
	/// <summary>
	/// Does the same for the script settings list, counting into regcount1 and filling the AD
	/// fields with defaults when there are no subkeys.
	/// </summary>
	private void PrintKeys2(Microsoft.Win32.RegistryKey rkey)
    {
		// Retrieves an array of strings that contains all the subkey names.
		regcount1 = 0;
		foreach (string s in rkey.GetSubKeyNames())
		{
			regcount1 = Operators.AddObject(regcount1,1);
			ADComboBox1.Items.Add(s);
		}
		if (Operators.ConditionalCompareObjectEqual(regcount1,0,false))
		{
			ADComboBox1.Items.Add("Nothing Saved Yet");
			ADwiresize2.Text = "000.1000";
			ADWinds2.Text = "100";
			ADSpeedco.Text = "200";
			ADComboBox1.SelectedIndex = 0;
		}
	}
	/// <summary>
	/// Does the same for the pickup lists, counting into regcount2. Its defaults are a finer wire
	/// and more winds than the bobbin defaults.
	/// </summary>
	private void PrintKeys3(Microsoft.Win32.RegistryKey rkey)
    {
		// Retrieves an array of strings that contains all the subkey names.
		regcount2 = 0;
		foreach (string s in rkey.GetSubKeyNames())
		{
			regcount2 = Operators.AddObject(regcount2,1);
			ComboBox3.Items.Add(s);
			COMpickuplist.Items.Add(s);
			ComboBox4.Items.Add(s);
		}
		if (Operators.ConditionalCompareObjectEqual(regcount2,0,false))
		{
			ComboBox3.Items.Add("Nothing Saved Yet");
			COMpickuplist.Items.Add("Click for list");
			ComboBox4.Items.Add("Nothing Saved Yet");
			Bwire.Text = "0.0635";
			GBTotalWinds.Text = "1500";
			SpeedGB.Text = "600";
			ComboBox3.SelectedIndex = 0;
			COMpickuplist.SelectedIndex = 0;
			ComboBox4.SelectedIndex = 0;
		}
	} // print key3

	public void setit()
	{
		// Dont delete, this is under ADcombobox1 select item changed

	} // setit
	/// <summary>
	/// Asks for confirmation and then deletes the selected profile subkey from the bobbin or pickup
	/// key, chosen by pickup. The list is rebuilt afterwards. Passing true to DeleteSubKey makes it
	/// throw if the subkey is missing.
	/// </summary>
	private void Button11_Click(object sender, System.EventArgs e)
	{
		// remove from list
		if (Operators.ConditionalCompareObjectEqual(pickup,1,false))
		{
			// The placeholder text is the only thing that marks an empty list, so it is checked
			// before any delete.
			if (Operators.ConditionalCompareObjectEqual(ComboBox1.SelectedItem,"Nothing Saved Yet",false))
			{
				System.Windows.Forms.MessageBox.Show("There are no saved items to remove","CyvaLor Coil Winder Arm Controller Software");
			}
			else
			{
				object result;
				result = System.Windows.Forms.MessageBox.Show(Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject("Are you sure you want to delete ",ComboBox1.SelectedItem)," from the list?")),"***** Warning *****",System.Windows.Forms.MessageBoxButtons.YesNo);
				if (Operators.ConditionalCompareObjectEqual(result,DialogResult.No,false))
				{
				}
				else if (Operators.ConditionalCompareObjectEqual(result,DialogResult.Yes,false))
				{
					Microsoft.Win32.RegistryKey rkey;
					// The key is opened writable because deleting a subkey needs write access.
					rkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(@"Software\CyvaLor\CNC Coil Winder Arm\basic",true);
					rkey.DeleteSubKey(Conversions.ToString(ComboBox1.SelectedItem),true);
					rkey.Close();
					// After the list is rebuilt, the first item is selected again, since the
					// deleted name no longer exists.
					enreg();
					ComboBox1.SelectedIndex = 0;
				}
			}
		}
		else
		{
			if (Operators.ConditionalCompareObjectEqual(ComboBox3.SelectedItem,"Nothing Saved Yet",false))
			{
				System.Windows.Forms.MessageBox.Show("There are no saved items to remove","CyvaLor Coil Winder Arm Controller Software");
			}
			else
			{
				object result;
				result = System.Windows.Forms.MessageBox.Show(Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject("Are you sure you want to delete ",ComboBox3.SelectedItem)," from the list?")),"***** Warning *****",System.Windows.Forms.MessageBoxButtons.YesNo);
				if (Operators.ConditionalCompareObjectEqual(result,DialogResult.No,false))
				{
				}
				else if (Operators.ConditionalCompareObjectEqual(result,DialogResult.Yes,false))
				{
					Microsoft.Win32.RegistryKey rkey;
					rkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(@"Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups",true);
					rkey.DeleteSubKey(Conversions.ToString(ComboBox3.SelectedItem),true);
					rkey.Close();
					enreg3();
					ComboBox3.SelectedIndex = 0;
				}
			}
		}
	}
	/// <summary>
	/// drop1 has to run first, so that calcbobbinwire and calculateitnow1 work from the values just
	/// loaded from the registry.
	/// </summary>
	private void ComboBox1_SelectedIndexChanged(object sender, System.EventArgs e)
	{
		// do this instead of select index changed below
		drop1();
		// do the select index changed
		calcbobbinwire();
		// calculates it
		calculateitnow1();
	} // comboindex change
	/// <summary>
	/// Saves the selection before the list is rebuilt, because enreg clears the items. Writing the
	/// selection back afterwards can raise SelectedIndexChanged, which reloads and recalculates.
	/// </summary>
	private void ComboBox1_Click(object sender, System.EventArgs e)
	{
		object tmp = RuntimeHelpers.GetObjectValue(ComboBox1.SelectedItem);

		if (frmShown)
		{
			enreg();
		}
		ComboBox1.SelectedItem = tmp;
	} // combo click
	private void drop1()
	{
		// Loading needs pickup to be 1 and at least one real subkey, so the placeholder item is
		// never used as a registry path. Every value is read from the subkey named by the selected
		// item.
		if (Operators.ConditionalCompareObjectEqual(pickup,1,false) && Operators.ConditionalCompareObjectGreater(regcount,0,false))
		{
			string tmp;
			tmp = Conversions.ToString(My.MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic\\",ComboBox1.SelectedItem)), "notes" ,null));
			notes.Text = Conversions.ToString(tmp);
			tmp = Conversions.ToString(My.MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic\\",ComboBox1.SelectedItem)), "WireSize" ,null));
			Bwire.Text = Conversions.ToString(tmp);
			tmp = Conversions.ToString(My.MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic\\",ComboBox1.SelectedItem)), "ACWireSize" ,null));
			// Both WireSize and ACWireSize are written to Bwire, and the value read last is the
			// one it keeps.
			Bwire.Text = Conversions.ToString(tmp);
			tmp = Conversions.ToString(My.MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic\\",ComboBox1.SelectedItem)), "Winds" ,null));
			GBTotalWinds.Text = Conversions.ToString(tmp);
			// not used at the moment, but im storing it for later expansion
			tmp = Conversions.ToString(My.MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic\\",ComboBox1.SelectedItem)), "Bobbinheight" ,null));
			GBBobbinHeight.Text = Conversions.ToString(tmp);
			tmp = Conversions.ToString(My.MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic\\",ComboBox1.SelectedItem)), "ramppause" ,null));
			ramppause.Text = Conversions.ToString(tmp);
			tmp = Conversions.ToString(My.MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic\\",ComboBox1.SelectedItem)), "steps" ,null));
			increments.Text = Conversions.ToString(tmp);
			tmp = Conversions.ToString(My.MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic\\",ComboBox1.SelectedItem)), "BobbinDirection" ,null));
			// A stored direction of 0 selects CCW, and any other number selects CW.
			if (Conversions.ToDouble(tmp) == 0.0)
			{
				DIRCCW.Checked = true;
			}
			else
			{
				DIRCW.Checked = true;
			}
			// The wire guide setting is read only when the third axis is checked. Otherwise the
			// check box keeps its current state.
			if (AxisTHREE.Checked == true)
			{
				tmp = Conversions.ToString(My.MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic\\",ComboBox1.SelectedItem)), "CheckMoveWireGuide" ,null));
				if (Conversions.ToDouble(tmp) == 0.0)
				{
					CheckMoveWireGuide.Checked = false;
				}
				else
				{
					CheckMoveWireGuide.Checked = true;
				}
			}
			tmp = Conversions.ToString(My.MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic\\",ComboBox1.SelectedItem)), "WireDirection" ,null));
			// Only a stored value of exactly 1 selects the right-hand wire direction. Any other
			// value checks RadioButton5.
			if (Conversions.ToDouble(tmp) == 1.0)
			{
				WireRight.Checked = true;
			}
			else
			{
				RadioButton5.Checked = true;
			}
			tmp = Conversions.ToString(My.MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic\\",ComboBox1.SelectedItem)), "Speed" ,null));
			SpeedGB.Text = Conversions.ToString(tmp);
			tmp = Conversions.ToString(My.MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic\\",ComboBox1.SelectedItem)), "RampEachLayer" ,null));
			if (Conversions.ToDouble(tmp) == 1.0)
			{
				rampeachlayer.Checked = true;
			}
			else
			{
				rampeachlayer.Checked = false;
			}
			tmp = Conversions.ToString(My.MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic\\",ComboBox1.SelectedItem)), "PauseEachLayer" ,null));
			if (Conversions.ToDouble(tmp) == 1.0)
			{
				pauseatendofeachlayer.Checked = true;
			}
			else
			{
				pauseatendofeachlayer.Checked = false;
			}
			tmp = Conversions.ToString(My.MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic\\",ComboBox1.SelectedItem)), "HomeOffset" ,null));
			OffsetMM.Text = Conversions.ToString(tmp);
			tmp = Conversions.ToString(My.MyProject.Computer.Registry.GetValue(Conversions.ToString(Operators.ConcatenateObject("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic\\",ComboBox1.SelectedItem)), "AxisThreeOFFSET" ,null));
			AxisThreeOFFSET.Text = Conversions.ToString(tmp);
			if (Operators.ConditionalCompareObjectEqual(pickup,1,false))
			{
				ptype.Text = Conversions.ToString(ComboBox1.SelectedItem);
			}
			// The chosen name is stored under the basic key as its LastSelected value.
			My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic", "LastSelected", RuntimeHelpers.GetObjectValue(ComboBox1.SelectedItem));
		} // end of if
	} // enf of drop
	/// <summary>
	/// Sends one move byte. Bit 0 comes from the feeder mode alone, and bit 2 is raised for this
	/// write. The bits are joined from bit 7 down to bit 0, so bits 7 to 0 of 0,1,1,0,0,1,1,1 form
	/// "01100111". That string goes to BinToDec, and its result is put in the second buffer byte.
	/// </summary>
	private void goright()
	{
		if (ReverseFeeder.Checked == true)
		{
			// for special e winder reverse mode
			bit0value = Conversions.ToString(0);
		}
		else
		{
			// nomral mode
			bit0value = Conversions.ToString(1);
		}
		// bit2 is cleared again once the write is done, so later byte builds do not carry it.
		bit2value = Conversions.ToString(1);
		datacalc.Text = bit7value + bit6value + bit5value + bit4value + bit3value + bit2value + bit1value + bit0value;
		// Each bit goes through Conversion.Val first, so the string holds only the numeric digits.
		databits = BinToDec(Conversions.ToString(Conversion.Val(bit7value)) + Conversions.ToString(Conversion.Val(bit6value)) + Conversions.ToString(Conversion.Val(bit5value)) + Conversions.ToString(Conversion.Val(bit4value)) + Conversions.ToString(Conversion.Val(bit3value)) + Conversions.ToString(Conversion.Val(bit2value)) + Conversions.ToString(Conversion.Val(bit1value)) + Conversions.ToString(Conversion.Val(bit0value)));
		TextBox1.Text = Conversions.ToString(databits);
		// The first buffer byte is set to 0 and the data byte follows it, before the buffer is
		// passed to hidWriteEx.
		BufferOut[0] = 0;
		BufferOut[1] = Conversions.ToByte(databits);
		HIDDLLInterface.hidWriteEx(VendorID, ProductID, ref BufferOut[0]);
		bit2value = Conversions.ToString(0);
	} // go right
}
}
