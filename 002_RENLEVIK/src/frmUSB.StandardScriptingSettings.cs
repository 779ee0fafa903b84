using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.IO.Ports;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using RENLEVIK.My;

namespace RENLEVIK
{
    public partial class frmUSB : Form
    {
        private void ADButton11_Click(object sender, EventArgs e)
        {
            object kwatrucacherception;
            object temp_temp;
            if (Operators.ConditionalCompareObjectEqual(ADComboBox1.SelectedItem, "Nothing Saved Yet", false))
            {
                MessageBox.Show("There are no saved items to remove", "CyvaLor Coil Winder Arm Controller Software");
            }
            else
            {
                kwatrucacherception = MessageBox.Show(Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject("Are you sure you want to delete ", ADComboBox1.SelectedItem), " from the list?")), "***** Warning *****", MessageBoxButtons.YesNo);
                if (Operators.ConditionalCompareObjectEqual(kwatrucacherception, DialogResult.No, false))
                {
                    return;
                }

                if (Operators.ConditionalCompareObjectEqual(kwatrucacherception, DialogResult.Yes, false))
                {
                    Microsoft.Win32.RegistryKey instance = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings", true);
                    temp_temp = ADComboBox1.SelectedItem;
                    instance.DeleteSubKey(Conversions.ToString(temp_temp), true);
                    instance.Close();
                    enreg2();
                    ADComboBox1.SelectedIndex = 0;
                }
            }
        }

        private void ADwiresize2_TextChanged(object sender, EventArgs e)
        {
            calculateitnow2();
        }

        private void calculateitnow2()
        {
            whattab = 2;
            object x = Conversion.Val(ADincrements.Text);
            if (ADWireRight.Checked)
            {
                if (ReverseFeeder.Checked)
                {
                    bit0value = Conversions.ToString(0);
                }
                else
                {
                    bit0value = Conversions.ToString(1);
                }
            }
            else if (ReverseFeeder.Checked)
            {
                bit0value = Conversions.ToString(1);
            }
            else
            {
                bit0value = Conversions.ToString(0);
            }

            if (ADDIRCW.Checked)
            {
                if (Reversebobbin.Checked)
                {
                    bit1value = Conversions.ToString(0);
                }
                else
                {
                    bit1value = Conversions.ToString(1);
                }
            }
            else if (Reversebobbin.Checked)
            {
                bit1value = Conversions.ToString(1);
            }
            else
            {
                bit1value = Conversions.ToString(0);
            }

            bit2value = Conversions.ToString(0);
            bit3value = Conversions.ToString(0);
            bit4value = Conversions.ToString(0);
            bit5value = Conversions.ToString(1);
            bit6value = Conversions.ToString(1);
            bit7value = Conversions.ToString(0);

            object dividend = Conversion.Val(ADwiresize2.Text);
            xpulses.Text = Conversions.ToString(Operators.DivideObject(dividend, Conversion.Val(stepmm.Text)));
            if (Conversion.Val(ADWinds2.Text) > 0d)
            {
                if (Conversions.ToDouble(xpulses.Text) > 0d)
                {
                    xpulses.Text = Conversions.ToString(Conversions.ToDouble(xpulses.Text) * Conversion.Val(ADWinds2.Text));
                }
                ypulses.Text = Conversions.ToString(Conversion.Val(ADWinds2.Text) * Conversion.Val(stepsrev.Text));
            }
            else
            {
                ypulses.Text = "0";
            }
            countercalc = Conversion.Val(ADWinds2.Text);
            basespeed.Text = Conversions.ToString(Conversion.Val(ADSpeedco.Text) * Conversion.Val(speedmultiplier.Text));
            calcit();
        }

        private void CheckBox1_CheckedChanged(object sender, EventArgs e)
        {
            if (CheckBox1.Checked)
            {
                ToolTip1.Active = false;
                MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings", "tips", 1);
            }
            else
            {
                ToolTip1.Active = true;
                MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings", "tips", 0);
            }
        }

        private void ADTextBox39_click(object sender, EventArgs e)
        {
            ADTextBox39.ReadOnly = false;
            editinginrpogress = 1;
            editing2.Visible = true;
            ADButton18.Enabled = false;
            while (true)
            {
                if (Operators.ConditionalCompareObjectEqual(editinginrpogress, 0, false))
                {
                    break;
                }
                Application.DoEvents();
            }
            editing2.Visible = false;
            ADTextBox39.ReadOnly = true;
            ADButton18.Enabled = true;
            MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings", "travelclick", Conversion.Val(ADTextBox39.Text));
        }

        private void adbobbinjogrev_click(object sender, EventArgs e)
        {
            ADbobbinjogrev.ReadOnly = false;
            editinginrpogress = 1;
            editing2.Visible = true;
            ADButton18.Enabled = false;
            while (true)
            {
                if (Operators.ConditionalCompareObjectEqual(editinginrpogress, 0, false))
                {
                    break;
                }
                Application.DoEvents();
            }
            editing2.Visible = false;
            ADbobbinjogrev.ReadOnly = true;
            ADButton18.Enabled = true;
            MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\StandardScriptSettings", "bobbinrev", Conversion.Val(ADbobbinjogrev.Text));
        }

        private void ADramppause_click(object sender, EventArgs e)
        {
            ADramppause.ReadOnly = false;
            editinginrpogress = 1;
            editing2.Visible = true;
            ADButton18.Enabled = false;
            while (true)
            {
                if (Operators.ConditionalCompareObjectEqual(editinginrpogress, 0, false))
                {
                    break;
                }
                Application.DoEvents();
            }
            editing2.Visible = false;
            ADramppause.ReadOnly = true;
            ADButton18.Enabled = true;
        }

        private void ASBobbindegree2_click(object sender, EventArgs e)
        {
            ASBobbindegree2.ReadOnly = false;
            editinginrpogress = 1;
            editing2.Visible = true;
            ADButton18.Enabled = false;
            while (true)
            {
                if (Operators.ConditionalCompareObjectEqual(editinginrpogress, 0, false))
                {
                    break;
                }
                Application.DoEvents();
            }
            temp = Conversion.Val(ASBobbindegree2.Text) / 0.9;
            ASBobbindegree2.Text = Conversions.ToString(Conversions.ToInteger(temp) * 0.9);
            editing2.Visible = false;
            ASBobbindegree2.ReadOnly = true;
            ADButton18.Enabled = true;
        }

        private void CheckBox2_CheckedChanged_1(object sender, EventArgs e)
        {
            if (CheckBox2.Checked)
            {
                ToolTip2.Active = false;
                MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic", "tips", 1);
            }
            else
            {
                ToolTip2.Active = true;
                MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic", "tips", 0);
            }
        }
    }
}
