namespace RENLEVIK
{
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;
    using Microsoft.Win32;
    using System;
    using System.Drawing;
    using System.Runtime.CompilerServices;
    using System.Windows.Forms;

    public partial class frmUSB : Form
    {
        private void StartAuxMap_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            if (Operators.CompareString(MotorConfig.Text, "Custom", TextCompare: false) == 0)
            {
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "startauxmapping", this.StartAuxMap.SelectedIndex);
            }
        }


        private void StopAuxMap_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            if (Operators.CompareString(this.MotorConfig.Text, "Custom", TextCompare: false) == 0)
            {
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "stopauxmapping", this.StopAuxMap.SelectedIndex);
            }
        }

        private void PauseAuxMap_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            if (Operators.CompareString(this.MotorConfig.Text, "Custom", TextCompare: false) == 0)
            {
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "pauseauxmapping", this.PauseAuxMap.SelectedIndex);
            }

        }

        private void HomeAuxMap_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            if (Operators.CompareString(this.MotorConfig.Text, "Custom", TextCompare: false) == 0)
            {
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "homeauxmapping", this.HomeAuxMap.SelectedIndex);
            }
        }

        private void ADcomment_TextChanged(object sender, System.EventArgs e)
        {
        }

        private void ADpauseMessage_TextChanged(object sender, System.EventArgs e)
        {
        }

        private void ScriptWindow_TextChanged(object sender, System.EventArgs e)
        {
        }

        private void Button35_Click(object sender, System.EventArgs e)
        {
            this.showhelpfile();
        }


        private void CheckPauseCommand_CheckedChanged(object sender, System.EventArgs e)
        {

        }

        private void enabletimeout_CheckedChanged(object sender, System.EventArgs e)
        {

        }

        private void Button36_Click(object sender, System.EventArgs e)
        {
            replytype = 1;
            buffermode = 0;
            readfram = 1;
            bit7value = "0";
            bit6value = "0";
            bit5value = "0";
            bit4value = "0";
            calcit();
            sendit();
            readfram = 0;
            BufferOut[58] = 0;
        }

        private void RPMtoFREQ_TextChanged(object sender, System.EventArgs e)
        {
            this.Jogs.Text = Conversions.ToString(Conversion.Val(this.RPMtoFREQ.Text) * Conversion.Val(this.FEEDERspeedmultiplier.Text));
            My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm", "JOGRPM", RuntimeHelpers.GetObjectValue(Conversion.Val(this.RPMtoFREQ.Text)));
        }

        private void BobbinJogFreq_TextChanged(object sender, System.EventArgs e)
        {
            
        }

        private void HomeAspeed_TextChanged(object sender, System.EventArgs e)
        {
            this.SeekFspeed.Text = Conversions.ToString(Conversion.Val(HomeAspeed.Text) * Conversion.Val(FEEDERspeedmultiplier.Text));
            My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\absolute", "HomeSeek", RuntimeHelpers.GetObjectValue(Conversion.Val(this.HomeAspeed.Text)));
        }


        private void HSfinaloffset_TextChanged(object sender, System.EventArgs e)
        {
            My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\absolute", "HSfinaloffset", RuntimeHelpers.GetObjectValue(Conversion.Val(this.HSfinaloffset.Text)));
 
        }

        private void ExactStop_clicked(object sender, System.EventArgs e)
        {
            if (this.ExactStop.Checked)
            {
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\absolute", "ExactStop", 1);
            }
            this.bufferloaded = 0;

        }

        private void constantvelocity_Clicked(object sender, System.EventArgs e)
        {
            this.bufferloaded = 0;
            if (this.constantvelocity.Checked)
            {
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\absolute", "ExactStop", 0);
            }
        }

        private void LVDTclick_Click(object sender, System.EventArgs e)
        {

            this.LVDTPanel.Visible = true;
            this.GroupBox38.Visible = true;
            this.Label226.Visible = true;
            this.GroupBox37.Visible = true;
            abramp = 0;
            this.LVDTPanel.BringToFront();

            this.LVDTTraversemotorresolution.Text = this.stepmm.Text;
            this.ANATraversemotorresolution.Text = this.stepmm.Text;
            this.LVDTSpindleMotorResolution.Text = Conversions.ToString(1.0 / Conversion.Val(this.stepsrev.Text));
            this.ANASpindleMotorResolution.Text = Conversions.ToString(1.0 / Conversion.Val(this.stepsrev.Text));
            this.DataGridView1.Rows.Clear();
            this.LVDTRichTextBox1.Text = "";
            FRRichTextBox5.Text = "";
            finaloutput.Text = "";
            firstconvert.Text = "";
            this.LVDTcalcit();
            this.disableALLKEYS = 1;
            this.Button46.Enabled = false;
            this.Button46.BackColor = Color.Gray;
            NEXTButton.Enabled = false;
            NEXTButton.Enabled = true;
            NEXTButton.BackColor = Color.Gray;
        }

        private void LVDTCalculate3_Click(object sender, System.EventArgs e)
        {
            DataGridView1.Rows.Clear();
            LVDTRichTextBox1.Text = "";
            ANARichTextBox1.Text = "";

            object newpos11;
            decimal newpos12;
            double newpos13 = 0;
            double newpos9;
            double newangle;
            object feedangle;
            object angleatpoint = default;
            object turner = Conversion.Val(this.LVDTTurnPerInch.Text);
            var distance = default(object);
            object difference;
            object anglevelocity;
            object angledist;
            object anglestepsrev;
            object startdensity;
            object newout;
            object angphi;
            object angforce;
            object angfeedmmpersec;
            object passed;
            object segment = default;
            object segmentLoop = default;
            if (MCcalc.Checked)
            {
                distance = 0;
                passed = Conversion.Val(LVDTWindingWidth.Text) / Conversion.Val(LVDTSegments.Text);
                angphi = 0;
                feedangle = Strings.Format(Operators.DivideObject(1, turner), "0000.000000");
                angforce = Strings.Format(Operators.MultiplyObject(feedangle, 25.4), "0000.0000");
                difference = Strings.Format(Operators.DivideObject(passed, feedangle), "0000.000");
                distance = Operators.AddObject(distance, difference);
                newangle = Convert.ToDouble(Operators.MultiplyObject(difference, feedangle));
                newpos13 = Convert.ToDouble(Strings.Format((newpos13 + newangle), "0000.0000"));
                if (ObjectFlowControl.ForLoopControl.ForLoopInitObj(segment, 1, Conversion.Val(LVDTSegments.Text), 1, ref segmentLoop, ref segment))
                {
                    do
                    {
                        DataGridView1.Rows.Add(Conversions.ToString(segment), Conversions.ToString(difference), Conversions.ToString(distance), Conversions.ToString(feedangle), Conversions.ToString(angforce), Conversions.ToString(newpos13), Conversions.ToString(newpos13 * 25.4), Conversions.ToString(Conversion.Val(LVDTRPMout.Text)));
                        if (LVRighttoLEFT.Checked)
                        {
                            LVDTRichTextBox1.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(LVDTRichTextBox1.Text, distance), ","), "-"), newpos13 * 25.4), ","), Conversion.Val(LVDTRPMout.Text)), ","), Constants.vbCr), Constants.vbLf));
                            ANARichTextBox1.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(ANARichTextBox1.Text, distance), ","), "-"), newpos13 * 25.4), ","), Conversion.Val(LVDTRPMout.Text)), ","), Constants.vbCr), Constants.vbLf));
                        }
                        else
                        {
                            LVDTRichTextBox1.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(LVDTRichTextBox1.Text, distance), ","), newpos13 * 25.4), ","), Conversion.Val(LVDTRPMout.Text)), ","), Constants.vbCr), Constants.vbLf));
                            ANARichTextBox1.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(ANARichTextBox1.Text, distance), ","), newpos13 * 25.4), ","), Conversion.Val(LVDTRPMout.Text)), ","), Constants.vbCr), Constants.vbLf));
                            
                        }
                        if (Operators.ConditionalCompareObjectEqual(segment, Conversion.Val(LVDTSegments.Text), false))
                        {
                        }
                        else
                        {
                            angphi = Operators.AddObject(angphi, passed);
                            anglevelocity = Operators.MultiplyObject(Conversion.Val(LVDTSlope.Text), angphi);
                            angledist = Operators.AddObject(turner, anglevelocity);
                            feedangle = Strings.Format(Operators.DivideObject(1, angledist), "0000.000000");
                            angforce = Strings.Format(Operators.MultiplyObject(feedangle, 25.4), "0000.0000");
                            difference = Strings.Format(Operators.DivideObject(passed, feedangle), "0000.000");
                            distance = Operators.AddObject(distance, difference);
                            newangle = Convert.ToDouble(Operators.MultiplyObject(difference, feedangle));
                            newpos13 = Convert.ToDouble(Strings.Format((newpos13 + newangle), "0000.0000"));
                        }
                    }
                    while (ObjectFlowControl.ForLoopControl.ForNextCheckObj(segment, segmentLoop, ref segment));
                }
            }
            else
            {
                DataGridView1.Rows.Clear();
                RichTextBox1.Text = "";
                var tempArray0 = new object[10001]; var tempArray1 = new object[10001]; var tempArray2 = new object[10001];
                angledist = Conversion.Val(LVDTWindingWidth.Text);
                difference = Conversion.Val(LVDTWireSize.Text);
                startdensity = 0;
                newpos11 = 0;
                anglestepsrev = Conversion.Val(LVDTSegments.Text);
                var tempArray3 = new object[10001];
                anglevelocity = Operators.DivideObject(angledist, anglestepsrev);
                newpos12 = default(decimal);
                distance = 0;
                startdensity = Operators.DivideObject(1, difference);
                newpos11 = Operators.DivideObject(Operators.SubtractObject(4, startdensity), angledist);
                slopeout.Text = Conversions.ToString(Conversion.Val(RuntimeHelpers.GetObjectValue(newpos11)));
                if (ObjectFlowControl.ForLoopControl.ForLoopInitObj(segment, 1, anglestepsrev, 1, ref segmentLoop, ref segment))
                {
                    do
                    {
                        tempArray0[Conversions.ToInteger(segment)] = Operators.MultiplyObject(segment, anglevelocity);
                        tempArray1[Conversions.ToInteger(segment)] = Operators.AddObject(startdensity, Operators.MultiplyObject(newpos11, tempArray0[Conversions.ToInteger(segment)]));
                        tempArray2[Conversions.ToInteger(segment)] = Operators.DivideObject(1, tempArray1[Conversions.ToInteger(segment)]);
                        tempArray3[Conversions.ToInteger(segment)] = Operators.MultiplyObject(tempArray1[Conversions.ToInteger(segment)], anglevelocity);
                        newout = Convert.ToDouble(RuntimeHelpers.GetObjectValue(tempArray3[Conversions.ToInteger(segment)]));
                        newpos12 = Conversions.ToDecimal(Operators.AddObject(newpos12, newout));
                        angleatpoint = RuntimeHelpers.GetObjectValue(segment);
                        angforce = Strings.Format(RuntimeHelpers.GetObjectValue(newout), "0000.000");
                        distance = Strings.Format(newpos12, "0000.000");
                        feedangle = Strings.Format(RuntimeHelpers.GetObjectValue(tempArray2[Conversions.ToInteger(segment)]), "0000.000000");
                        angfeedmmpersec = Strings.Format(Operators.MultiplyObject(tempArray2[Conversions.ToInteger(segment)], 25.4), "0000.0000");
                        newpos13 = Conversions.ToDouble(tempArray0[Conversions.ToInteger(segment)]);
                        newpos9 = newpos13 * 25.4;
                        DataGridView1.Rows.Add(Conversions.ToString(angleatpoint), Conversions.ToString(angforce), Conversions.ToString(distance), Conversions.ToString(feedangle), Conversions.ToString(angfeedmmpersec), Conversions.ToString(newpos13), Conversions.ToString(newpos9), Conversions.ToString(Conversion.Val(LVDTRPMout.Text)));
                        if (LVRighttoLEFT.Checked)
                        {
                            LVDTRichTextBox1.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(LVDTRichTextBox1.Text, distance), ","), "-"), newpos13 * 25.4), ","), Conversion.Val(LVDTRPMout.Text)), ","), Constants.vbCr), Constants.vbLf));
                            ANARichTextBox1.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(ANARichTextBox1.Text, distance), ","), "-"), newpos13 * 25.4), ","), Conversion.Val(LVDTRPMout.Text)), ","), Constants.vbCr), Constants.vbLf));
                        }
                        else
                        {
                            LVDTRichTextBox1.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(LVDTRichTextBox1.Text, distance), ","), newpos13 * 25.4), ","), Conversion.Val(LVDTRPMout.Text)), ","), Constants.vbCr), Constants.vbLf));
                            ANARichTextBox1.Text = Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(ANARichTextBox1.Text, distance), ","), newpos13 * 25.4), ","), Conversion.Val(LVDTRPMout.Text)), ","), Constants.vbCr), Constants.vbLf));
                        }
                    }
                    while (ObjectFlowControl.ForLoopControl.ForNextCheckObj(segment, segmentLoop, ref segment));
                }
            }
            NEXTButton.Enabled = true;
            NEXTButton.BackColor = Color.LawnGreen;
        }

        private void LVDTWindingWidth_TextChanged(object sender, System.EventArgs e)
        {
            this.LVDTcalcit();
            if (this.RadioButton2.Checked)
            {
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTWindingWidth", RuntimeHelpers.GetObjectValue(Conversion.Val(this.LVDTWindingWidth.Text)));
            }
            else
            {
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTWindingWidth", RuntimeHelpers.GetObjectValue(Conversion.Val(this.LVDTWindingWidth.Text)));
            }
        }

        private void LVDTcalcit()
        {
            object number3 = Conversion.Int(Conversion.Val(this.LVDTWindingWidth.Text) / Conversion.Val(this.LVDTTraversemotorresolution.Text));
            this.LVDTwindingwidthcalculated.Text = Conversions.ToString(Operators.MultiplyObject(number3, Conversion.Val(this.LVDTTraversemotorresolution.Text)));
            this.LVDTSegmentWidth.Text = Strings.Format(Conversion.Val(this.LVDTwindingwidthcalculated.Text) / Conversion.Val(this.LVDTSegments.Text), "0000.0000");
            number3 = Conversion.Int(Conversion.Val(this.LVDTSegmentWidth.Text) / Conversion.Val(this.LVDTTraversemotorresolution.Text));
            this.LVDTSegmentWidth.Text = Conversions.ToString(Operators.MultiplyObject(number3, Conversion.Val(this.LVDTTraversemotorresolution.Text)));
        }

        private void LVDTSegments_TextChanged(object sender, System.EventArgs e)
        {
            this.LVDTcalcit();
            if (this.RadioButton2.Checked)
            {
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc2", "LVDTSegments", RuntimeHelpers.GetObjectValue(Conversion.Val(this.LVDTSegments.Text)));
            }
            else
            {
                My.MyProject.Computer.Registry.SetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\LVDT\\Calc1", "LVDTSegments", RuntimeHelpers.GetObjectValue(Conversion.Val(this.LVDTSegments.Text)));
            }
        }
        private void Button40_Click(object sender, System.EventArgs e)
        {
            this.LVDTPanel.Visible = false;
            this.LVDTPanel.SendToBack();
            this.disableALLKEYS = 0;
            NEXTButton.Enabled = false;
        }
    }
}
