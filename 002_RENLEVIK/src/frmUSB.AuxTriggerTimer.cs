using RENLEVIK.My;
using Microsoft.VisualBasic.CompilerServices;
using System.Drawing;
using System;
using Microsoft.VisualBasic;
using System.Windows.Forms;

namespace RENLEVIK
{
	public partial class frmUSB : Form
	{
		private void Button46_Click(Object sender, System.EventArgs e)
		{
			Sinmrichtextbox4.Text = "";
			Anapanel.Visible = false;
			Anapanel.SendToBack();
			disableALLKEYS = 0;
			Button46.Enabled = false;
			Sinmrichtextbox4.Text = finaloutput.Text;
			Delay(500);
			Button46.BackColor = Color.Gray;
			enumerateit();
		}
		private void Timer4_Tick(Object sender, System.EventArgs e)
		{
			countflasher = Operators.AddObject(countflasher, 1);
			if (Operators.ConditionalCompareObjectEqual(countflasher, 10, false))
			{
				countflasher = 0;
			}
			if (Operators.ConditionalCompareObjectEqual(Astarttrig, 1, false))
			{
				Astarttrig = 0;
				if (Button21.Enabled)
				{
					Button21.PerformClick();
				}
			}
			if (Operators.ConditionalCompareObjectEqual(Astarttrig, 2, false))
			{
				Astarttrig = 0;
				if (ADButton18.Enabled)
				{
					ADButton18.PerformClick();
				}
			}
			if (Operators.ConditionalCompareObjectEqual(Astarttrig, 3, false))
			{
				Astarttrig = 0;
				if (SinmADSTART.Enabled)
				{
					SinmADSTART.PerformClick();
				}
			}
			
			if (Operators.ConditionalCompareObjectEqual(Astoptrig, 1, false))
			{
				Astoptrig = 0;
				if (Button12.Enabled)
				{
					Button12.PerformClick();
				}
			}
			if (Operators.ConditionalCompareObjectEqual(Astoptrig, 2, false))
			{
				Astoptrig = 0;
				if (ADButton12.Enabled)
				{
					ADButton12.PerformClick();
				}
			}
			if (Operators.ConditionalCompareObjectEqual(Astoptrig, 3, false))
			{
				Astoptrig = 0;
				if (SinmButton10.Enabled)
				{
					SinmButton10.PerformClick();
				}
			}
			
			if (Operators.ConditionalCompareObjectEqual(Apausetrig, 1, false))
			{
				Apausetrig = 0;
				if (Button19.Enabled)
				{
					Button19.PerformClick();
				}
			}
			if (Operators.ConditionalCompareObjectEqual(Apausetrig, 2, false))
			{
				Apausetrig = 0;
				if (ADButton19.Enabled)
				{
					ADButton19.PerformClick();
				}
			}
			if (Operators.ConditionalCompareObjectEqual(Apausetrig, 3, false))
			{
				Apausetrig = 0;
				if (SinmButton15.Enabled)
				{
					SinmButton15.PerformClick();
				}
			}
			if (Operators.ConditionalCompareObjectEqual(Ahometrig, 1, false))
			{
				Ahometrig = 0;
				if (homeit.Enabled)
				{
					homeit.PerformClick();
				}
			}
			if (Operators.ConditionalCompareObjectEqual(Ahometrig, 2, false))
			{
				Ahometrig = 0;
				if (ADhomeit.Enabled)
				{
					ADhomeit.PerformClick();
				}
			}
			if (Operators.ConditionalCompareObjectEqual(Ahometrig, 3, false))
			{
				Ahometrig = 0;
				if (SinBEThome.Enabled)
				{
					SinBEThome.PerformClick();
				}
			}

			if (homeit.Enabled == true)
			{
				homeit.BackColor = Color.Yellow;
			}
			else
			{
				homeit.BackColor = Color.LightGray;
			}
			if (Button19.Enabled == true)
			{
				if (Operators.ConditionalCompareObjectEqual(pauseit, 1, false))
				{
					if (Operators.ConditionalCompareObjectEqual(countflasher, 0, false))
					{
						Button19.BackColor = Color.Red;
					}
					else
					{
						Button19.BackColor = Color.LawnGreen;
					}
				}
				else
				{
					Button19.BackColor = Color.DeepSkyBlue;
				}
			}
			else
			{
				Button19.BackColor = Color.LightGray;
			}
			if (Button12.Enabled == true)
			{
				Button12.BackColor = Color.OrangeRed;
			}
			else
			{
				Button12.BackColor = Color.LightGray;
			}
			if (Button21.Enabled == true)
			{
				Button21.BackColor = Color.LawnGreen;
			}
			else
			{
				Button21.BackColor = Color.LightGray;
			}
			if (HomeAxisthree.Enabled == true)
			{
				HomeAxisthree.BackColor = Color.LightGreen;
			}
			else
			{
				HomeAxisthree.BackColor = Color.LightGray;
			}
			if (ADhomeit.Enabled == true)
			{
				ADhomeit.BackColor = Color.Yellow;
			}
			else
			{
				ADhomeit.BackColor = Color.LightGray;
			}
			if (ADHomeAxisthree.Enabled == true)
			{
				ADHomeAxisthree.BackColor = Color.LightGreen;
			}
			else
			{
				ADHomeAxisthree.BackColor = Color.LightGray;
			}
			if (ADButton19.Enabled == true)
			{
				if (Operators.ConditionalCompareObjectEqual(pauseit, 1, false))
				{
					if (Operators.ConditionalCompareObjectEqual(countflasher, 0, false))
					{
						ADButton19.BackColor = Color.Red;
					}
					else
					{
						ADButton19.BackColor = Color.LawnGreen;
					}
				}
				else
				{
					ADButton19.BackColor = Color.DeepSkyBlue;
				}
			}
			else
			{
				ADButton19.BackColor = Color.LightGray;
			}
			if (ADButton12.Enabled == true)
			{
				ADButton12.BackColor = Color.OrangeRed;
			}
			else
			{
				ADButton12.BackColor = Color.LightGray;
			}
			if (ADButton18.Enabled == true)
			{
				ADButton18.BackColor = Color.LawnGreen;
			}
			else
			{
				ADButton18.BackColor = Color.LightGray;
			}
			if (SinBEThome.Enabled == true)
			{
				SinBEThome.BackColor = Color.Yellow;
			}
			else
			{
				SinBEThome.BackColor = Color.LightGray;
			}
			if (SinmButton15.Enabled == true)
			{
				if (Operators.ConditionalCompareObjectEqual(pauseit, 1, false))
				{
					if (Operators.ConditionalCompareObjectEqual(countflasher, 0, false))
					{
						SinmButton15.BackColor = Color.Red;
					}
					else
					{
						SinmButton15.BackColor = Color.LawnGreen;
					}
				}
				else
				{
					SinmButton15.BackColor = Color.DeepSkyBlue;
				}
			}
			else
			{
				SinmButton15.BackColor = Color.LightGray;
			}
			if (SinmButton10.Enabled == true)
			{
				SinmButton10.BackColor = Color.OrangeRed;
			}
			else
			{
				SinmButton10.BackColor = Color.LightGray;
			}
			if (SinmADSTART.Enabled == true)
			{
				SinmADSTART.BackColor = Color.LawnGreen;
			}
			else
			{
				SinmADSTART.BackColor = Color.LightGray;
			}
			if (CheckMoveWireGuide.Checked == true)
			{
				CheckMoveWireGuide.BackColor = Color.Yellow;
			}
			else
			{
				CheckMoveWireGuide.BackColor = Color.White;
			}
			if (returntozero.Checked == true)
			{
				returntozero.BackColor = Color.Yellow;
			}
			else
			{
				returntozero.BackColor = Color.White;
			}
			if (ADreturntozero.Checked == true)
			{
				ADreturntozero.BackColor = Color.Yellow;
			}
			else
			{
				ADreturntozero.BackColor = Color.White;
			}
			if (DisengageMotors.Enabled == true)
			{
				DisengageMotors.BackColor = Color.LightCoral;
			}
			else
			{
				DisengageMotors.BackColor = Color.LightGray;
			}
			if (ADDisengageMotors.Enabled == true)
			{
				ADDisengageMotors.BackColor = Color.LightCoral;
			}
			else
			{
				ADDisengageMotors.BackColor = Color.LightGray;
			}
			if (Button42.Enabled == true)
			{
				Button42.BackColor = Color.LightCoral;
			}
			else
			{
				Button42.BackColor = Color.LightGray;
			}
		}
		private void ProID_Click(Object sender, EventArgs e)
		{
			replytype = 1;
			processorid = 1;
			BufferOut[57] = 1;
			BufferOut[0] = 0;
			BufferOut[1] = 0;
			BufferOut[55] = 0;
			BufferOut[47] = 0;
			BufferOut[46] = 0;
			BufferOut[62] = 0;
			HIDDLLInterface.hidWriteEx(VendorID, ProductID, ref BufferOut[0]);
			processorid = 0;
		}
		private void Button47_Click(Object sender, System.EventArgs e)
		{
			DataGridView1.Rows.Clear();
			LVDTRichTextBox1.Text = "";

			if (RadioButton2.Checked == true)
			{
				LVDTWindingWidth.Text = "1.8";
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTWindingWidth", Conversion.Val(LVDTWindingWidth.Text));
				LVDTSegments.Text = "18";
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTSegments", Conversion.Val(LVDTSegments.Text));
				LVDTSlope.Text = "5.34";
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTSlope", Conversion.Val(LVDTSlope.Text));
				LVDTWireSize.Text = "0.004";
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTWireSize", Conversion.Val(LVDTWireSize.Text));
				LVDTRPMout.Text = "300";
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTRPMout", Conversion.Val(LVDTRPMout.Text));

				LVDTTurnPerInch.Visible = false;
				Label213.Visible = false;
				Label224.Visible = true;
				Label225.Visible = true;
				LVDTWireSize.Visible = true;
			}
			else
			{
				LVDTWindingWidth.Text = "1.75";
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTWindingWidth", Conversion.Val(LVDTWindingWidth.Text));
				LVDTSegments.Text = "20";
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTSegments", Conversion.Val(LVDTSegments.Text));
				LVDTSlope.Text = "-76.3206";
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTSlope", Conversion.Val(LVDTSlope.Text));
				LVDTRPMout.Text = "300";
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTRPMout", Conversion.Val(LVDTRPMout.Text));
				LVDTTurnPerInch.Text = "172.54";
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTTurnPerInch", Conversion.Val(LVDTTurnPerInch.Text));

				LVDTTurnPerInch.Visible = true;
				Label213.Visible = true;
				Label224.Visible = false;
				Label225.Visible = false;
				LVDTWireSize.Visible = false;
			}

			NEXTButton.Enabled = false;
			NEXTButton.BackColor = Color.Gray;
		}
		private void Button48_Click_1(Object sender, System.EventArgs e)
		{
			if (Operators.CompareString(Sinmrichtextbox4.Text, string.Empty, false) == 0)
			{
				Interaction.MsgBox("Please load script or add command first", MsgBoxStyle.OkOnly);
			}
			else
			{
				LVDTTraversemotorresolution.Text = stepmm.Text;
				ANATraversemotorresolution.Text = stepmm.Text;
				LVDTSpindleMotorResolution.Text = Conversions.ToString(1d / Conversion.Val(stepsrev.Text));
				ANASpindleMotorResolution.Text = Conversions.ToString(1d / Conversion.Val(stepsrev.Text));

				GroupBox38.Visible = false;
				LVDTPanel.Visible = false;
				LVDTPanel.SendToBack();

				ANADataGridView1.Rows.Clear();
				ANARichTextBox2.Text = "";
				finaloutput.Text = "";
				FRRichTextBox5.Text = "";
				ANARichTextBox2.Text = "";
				firstconvert.Text = "";
				abramp = 1;
				layers.Text = "1";
				GroupBox37.Visible = false;

				Anapanel.Visible = true;
				Anapanel.BringToFront();

				Label226.Visible = false;

				ANARichTextBox1.Text = Sinmrichtextbox4.Text;
			}
		}
		private void LVDTRPMout_TextChanged(Object sender, System.EventArgs e)
		{

			if (RadioButton2.Checked == true)
			{
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTRPMout", Conversion.Val(LVDTRPMout.Text));
			}
			else
			{
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTRPMout", Conversion.Val(LVDTRPMout.Text));
			}
		}
		private void LVDTSlope_TextChanged(Object sender, System.EventArgs e)
		{

			if (RadioButton2.Checked == true)
			{
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTSlope", Conversion.Val(LVDTSlope.Text));
			}
			else
			{
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTSlope", Conversion.Val(LVDTSlope.Text));
			}
		}
		private void LVDTWireSize_TextChanged(Object sender, System.EventArgs e)
		{
			if (RadioButton2.Checked == true)
			{
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTWireSize", Conversion.Val(LVDTWireSize.Text));
			}
			else
			{
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTWireSize", Conversion.Val(LVDTWireSize.Text));
			}
		}
		private void LVDTTurnPerInch_TextChanged(Object sender, System.EventArgs e)
		{
			if (RadioButton2.Checked == true)
			{
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTTurnPerInch", Conversion.Val(LVDTTurnPerInch.Text));
			}
			else
			{
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTTurnPerInch", Conversion.Val(LVDTTurnPerInch.Text));
			}
		}
		private void startRPM_TextChanged(Object sender, System.EventArgs e)
		{
			My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT", "startRPM", Conversion.Val(startRPM.Text));
		}
		private void rampturns_TextChanged(Object sender, System.EventArgs e)
		{
			My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT", "rampturns", Conversion.Val(rampturns.Text));
		}
		private void rpmsteps_TextChanged(Object sender, System.EventArgs e)
		{
			My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT", "rpmsteps", Conversion.Val(rpmsteps.Text));
		}
		private void layers_TextChanged(Object sender, System.EventArgs e)
		{
			My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT", "layers", Conversion.Val(layers.Text));
		}
		private void AddTurnsatend_TextChanged(Object sender, System.EventArgs e)
		{
			My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT", "AddTurnsatend", Conversion.Val(AddTurnsatend.Text));
		}
		private void ExtraTurnPitch_TextChanged(Object sender, System.EventArgs e)
		{
			My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT", "ExtraTurnPitch", Conversion.Val(ExtraTurnPitch.Text));
		}
		private void ABSpauseeachlayer_CheckedChanged(Object sender, EventArgs e)
		{

			if (ABSpauseeachlayer.Checked)
			{
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT", "ABSpauseeachlayer", 1);
			}
			else
			{
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT", "ABSpauseeachlayer", 0);
			}
		}
		private void PleaseAddturns_CheckedChanged(Object sender, System.EventArgs e)
		{
			if (PleaseAddturns.Checked)
			{
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT", "PleaseAddturns", 1);
			}
			else
			{
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT", "PleaseAddturns", 0);
			}
		}
		private void AddTurnsLeft_CheckedChanged(Object sender, System.EventArgs e)
		{
			if (AddTurnsLeft.Checked)
			{
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT", "AddTurnsLeft", 1);
			}
			else
			{
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT", "AddTurnsLeft", 0);
			}
		}
		private void RadioButton4_CheckedChanged(Object sender, System.EventArgs e)
		{
			if (AddTurnsLeft.Checked)
			{
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT", "AddTurnsLeft", 1);
			}
			else
			{
				My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT", "AddTurnsLeft", 0);
			}
		}
		private void Resetlvr_Click(Object sender, System.EventArgs e)
		{
			startRPM.Text = "50";
			rampturns.Text = "5";
			rpmsteps.Text = "50";
			layers.Text = "1";
			AddTurnsatend.Text = "50";
			ExtraTurnPitch.Text = "0.1";
			ABSpauseeachlayer.Checked = false;
			PleaseAddturns.Checked = false;
			AddTurnsLeft.Checked = true;
		}
		private void SCATButton52_Click(Object sender, System.EventArgs e)
		{

			if (Conversion.Val(SCATwiresize.Text) > 0.025d)
			{
				SCATwiresize.Text = Strings.Format(Conversion.Val(SCATwiresize.Text) - 0.0125d, "0.0000");
				SCATwindsperlayer.Text = Conversions.ToString(Conversion.Val(SCATpickupheight.Text) / Conversion.Val(SCATwiresize.Text));
				SCATwindsperlayer.Text = Conversions.ToString(Conversion.Int(Conversion.Val(SCATwindsperlayer.Text)));
				SCATcalculatedheight.Text = Conversions.ToString(Conversion.Int(Conversion.Val(SCATwindsperlayer.Text)) * Conversion.Val(SCATwiresize.Text));
				SCATcalculatedlayers.Text = Strings.Format(Conversion.Val(SCATwindings.Text) / Conversion.Val(SCATwindsperlayer.Text), "0.00");
			}
		}
		private void SCATButton51_Click(Object sender, System.EventArgs e)
		{
			SCATwiresize.Text = Strings.Format(Conversion.Val(SCATwiresize.Text) + 0.0125d, "0.0000");
			SCATwindsperlayer.Text = Conversions.ToString(Conversion.Val(SCATpickupheight.Text) / Conversion.Val(SCATwiresize.Text));
			SCATwindsperlayer.Text = Conversions.ToString(Conversion.Int(Conversion.Val(SCATwindsperlayer.Text)));
			SCATcalculatedheight.Text = Conversions.ToString(Conversion.Int(Conversion.Val(SCATwindsperlayer.Text)) * Conversion.Val(SCATwiresize.Text));
			
			SCATcalculatedlayers.Text = Strings.Format(Conversion.Val(SCATwindings.Text) / Conversion.Val(SCATwindsperlayer.Text), "0.00");
		}
		private void SCATpickupheight_TextChanged(Object sender, System.EventArgs e)
		{
				
			SCATwindsperlayer.Text = Conversions.ToString(Conversion.Val(SCATpickupheight.Text) / Conversion.Val(SCATwiresize.Text));
			SCATwindsperlayer.Text = Conversions.ToString(Conversion.Int(Conversion.Val(SCATwindsperlayer.Text)));
			SCATcalculatedheight.Text = Conversions.ToString(Conversion.Int(Conversion.Val(SCATwindsperlayer.Text)) * Conversion.Val(SCATwiresize.Text));

			SCATcalculatedlayers.Text = Strings.Format(Conversion.Val(SCATwindings.Text) / Conversion.Val(SCATwindsperlayer.Text), "0.00");
		}
		private void SCATwindings_TextChanged(Object sender, System.EventArgs e)
		{
			Button46.Enabled = false;
			
			SCATwindsperlayer.Text = Conversions.ToString(Conversion.Val(SCATpickupheight.Text) / Conversion.Val(SCATwiresize.Text));
			SCATwindsperlayer.Text = Conversions.ToString(Conversion.Int(Conversion.Val(SCATwindsperlayer.Text)));
			SCATcalculatedheight.Text = Conversions.ToString(Conversion.Int(Conversion.Val(SCATwindsperlayer.Text)) * Conversion.Val(SCATwiresize.Text));

			SCATcalculatedlayers.Text = Strings.Format(Conversion.Val(SCATwindings.Text) / Conversion.Val(SCATwindsperlayer.Text), "0.00");
		}
		private void SCATButton50_Click(Object sender, System.EventArgs e)
		{
			
			calcscatter = 1;
			Scatcreate.Enabled = true;
			Scatcreate.BackColor = Color.LightBlue;
			ScatFinished.BackColor = Color.Gray;
			ScatFinished.Enabled = false;
			SCATallowduplicates.Enabled = false;
			createrandomlayercalc();
			
			SCATallowduplicates.Enabled = true;
		}
	}
}
