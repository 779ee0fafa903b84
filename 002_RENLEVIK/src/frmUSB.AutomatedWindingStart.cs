using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace RENLEVIK
{
    public partial class frmUSB : System.Windows.Forms.Form
    {
        void goleft()
        {

            if (ReverseFeeder.Checked)
            {
                bit0value = (1).ToString();
            }
            else
            {
                bit0value = (0).ToString();
            }

            bit2value = (1).ToString();
            datacalc.Text = bit7value + bit6value + bit5value + bit4value + bit3value + bit2value + bit1value + bit0value;
            databits = BinToDec(Microsoft.VisualBasic.Conversion.Val(bit7value).ToString() + Microsoft.VisualBasic.Conversion.Val(bit6value).ToString() + Microsoft.VisualBasic.Conversion.Val(bit5value).ToString() + Microsoft.VisualBasic.Conversion.Val(bit4value).ToString() + Microsoft.VisualBasic.Conversion.Val(bit3value).ToString() + Microsoft.VisualBasic.Conversion.Val(bit2value).ToString() + Microsoft.VisualBasic.Conversion.Val(bit1value).ToString() + Microsoft.VisualBasic.Conversion.Val(bit0value).ToString());
            TextBox1.Text = Conversions.ToString(databits);


            BufferOut[0] = 0;
            BufferOut[1] = Conversions.ToByte(databits);
            HIDDLLInterface.hidWriteEx(VendorID, ProductID, ref BufferOut[0]);
            bit2value = (0).ToString();

        }

        private void Button21_Click(object sender, EventArgs e)
        {

            Button19.Text = "Pause";
            Button19.BackColor = System.Drawing.Color.DeepSkyBlue;
            RichTextBox2.Text = "";

            whattab = 1;
            bobbininscriptrunning = 0;
            calcbobbinwire();
            calculateitnow1();


            if ((windsperlayerori.Text ?? "") == ("Infinity" ?? ""))
            {
                MessageBox.Show("Wire size too small, please increase", "CyvaLor Coil Winder Arm Controller Software");
            }
            else if ((MotorConfig.Text ?? "") == ("200mm Coil Winder" ?? "") & Conversion.Val(GBBobbinHeight.Text) > 200d)
            {
                MessageBox.Show("Sorry max Bobbin Width is 200mm", "CyvaLor Coil Winder Arm Controller Software");
            }
            else if ((MotorConfig.Text ?? "") == ("Mini Coil Winder" ?? "") & Conversion.Val(GBBobbinHeight.Text) > 40d)
            {
                MessageBox.Show("Sorry max Bobbin Width is 40mm on the Mini Coil Winder", "CyvaLor Coil Winder Arm Controller Software");
            }
            else
            {
                // do a check that it is connected

                homeoption = 0;
                replytype = 1;
                layerpausecheck = 0;


                if ((TextBox40.Text ?? "") == ("Un-Plugged" ?? ""))
                {
                    MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CyvaLor Coil Winder Arm Controller Software");
                }
                else
                {
                    // check protection

                    checkhood();
                    Application.DoEvents();

                    if (!Conversions.ToBoolean(Operators.ConditionalCompareObjectEqual(hoodon, "1", false)))
                    {
                        // version check
                        if (!Conversions.ToBoolean(Operators.ConditionalCompareObjectGreaterEqual(Conversion.Val(Strings.Mid(Label77.Text, 49, 3)), firmwarecheck, false)))
                        {
                            NewLateBinding.LateCall(null, typeof(MessageBox), "Show", new object[] { Operators.ConcatenateObject("Sorry you need to uprade your firmware to use this software. You should be running Ver  ", firmwarecheck), "CyvaLor Coil Winder Arm Controller Software" }, null, null, null, true);
                        }
                        else if ((MotorConfig.Text ?? "") == ("200mm Coil Winder" ?? "") & Conversion.Val(Bwire.Text) > 200d)
                        {
                            MessageBox.Show("Sorry max Bobbin Width is 200mm on the 200mm Coil Winder", "CyvaLor Coil Winder Arm Controller Software");
                        }
                        else if ((MotorConfig.Text ?? "") == ("Mini Coil Winder" ?? "") & Conversion.Val(Bwire.Text) > 40d)
                        {
                            MessageBox.Show("Sorry max Bobbin Width is 40mm on the Mini Coil Winder", "CyvaLor Coil Winder Arm Controller Software");
                        }
                        else if (Conversion.Val(Bwire.Text) > Conversion.Val(GBBobbinHeight.Text))
                        {
                            MessageBox.Show("Sorry wire is bigger than Bobbin width, please change it and try again.", "CyvaLor Coil Winder Arm Controller Software");
                        }
                        // check that there is a TPL there
                        else if (Conversions.ToBoolean(Operators.ConditionalCompareObjectEqual(tplmode, 1, false)) & (RichTextBox3.Text ?? "") == (string.Empty ?? ""))
                        {
                            MessageBox.Show("Please add Something first", "CyvaLor Coil Winder Arm Controller Software");
                        }
                        else
                        {
                            RichTextBox1.Text = "";


                            // IF CHECKBOX IS CHECKED  DO THIS --------



                            if (msover.Checked)
                            {
                                var setit = RENLEVIK.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\CyvaLor\\CNC Coil Winder Arm\\basic", "showmanual", null);

                                if (Conversions.ToBoolean(Operators.ConditionalCompareObjectEqual(setit, 1, false)))
                                {
                                    My.MyProject.Forms.Manualwinding.CheckBox1.Checked = true;
                                }
                                else
                                {
                                    My.MyProject.Forms.Manualwinding.CheckBox1.Checked = false;
                                    My.MyProject.Forms.Manualwinding.Show();

                                    mannotice = 0;

                                    do
                                        Application.DoEvents();
                                    while (!Conversions.ToBoolean(Operators.ConditionalCompareObjectEqual(mannotice, 1, false)));
                                }
                            }

                            returntozero.Enabled = false;



                            AxisThreeOFFSET.Enabled = false;
                            Button12.Enabled = false;
                            Button24.Enabled = false;
                            Button25.Enabled = false;
                            Button21.Enabled = false;


                            LoadSaveBobbin.Enabled = false;
                            homeit.Enabled = false;
                            OffsetMM.Enabled = false;
                            reversebobbinjog.Enabled = false;
                            forwardbobbinjog.Enabled = false;
                            HomeAxisthree.Enabled = false;
                            Button22.Enabled = false;
                            Button23.Enabled = false;
                            AxisThreeTRAVEL.Enabled = false;
                            CheckMoveWireGuide.Enabled = false;
                            CheckBox3.Enabled = false;
                            TextBox39.Enabled = false;
                            bobbinjogrev.Enabled = false;
                            readone = 0;
                            okayish = 0;
                            Button4.Enabled = false;
                            Button6.Enabled = false;
                            GroupBox3.Enabled = false;


                            msover.Enabled = false;
                            CheckBox3.Enabled = false;
                            Button18.Enabled = false;
                            DisengageMotors.Enabled = false;
                            TextBox39.Enabled = false;
                            bobbinjogrev.Enabled = false;


                            Ytotalpulses.Text = (0).ToString();

                            if (msover.Checked)
                            {
                                rampeachlayer.Checked = false;
                                pauseatendofeachlayer.Checked = false;
                            }

                            PictureBox12.Visible = true;

                            if (!pauseatendofeachlayer.Checked & !rampeachlayer.Checked)
                            {
                                if (Conversions.ToBoolean(Operators.ConditionalCompareObjectEqual(tplmode, 1, false)))
                                {

                                    GBwindscomplete.Text = "00000.00";

                                    RichTextBox3.Focus();

                                    var loopTo = RichTextBox3.Lines.Length - 1;
                                    for (int ij = 0; ij <= loopTo; ij++)
                                    {
                                        var zlist = RichTextBox3.Lines[ij];
                                        RichTextBox3.HideSelection = false;

                                        if ((zlist ?? "") == ("" ?? ""))
                                        {
                                            RichTextBox3.Select(RichTextBox3.GetFirstCharIndexFromLine(ij), Strings.Len(zlist));

                                        }
                                        else
                                        {
                                            RichTextBox3.Select(RichTextBox3.GetFirstCharIndexFromLine(ij), Strings.Len(zlist));
                                            TPLComboSelect.SelectedItem = zlist;


                                            startcoilwinding();

                                            if (Conversions.ToBoolean(Operators.ConditionalCompareObjectEqual(stopit, 1, false)))
                                            {
                                                break;
                                            }
                                        }

                                        Application.DoEvents();
                                    }
                                }
                                else
                                {
                                    startcoilwinding();
                                }
                            }
                            else if (Conversions.ToBoolean(Operators.ConditionalCompareObjectEqual(tplmode, 1, false)))
                            {
                                if ((RichTextBox3.Text ?? "") == (string.Empty ?? ""))
                                {
                                    MessageBox.Show("Please add Something first", "CyvaLor Coil Winder Arm Controller Software");
                                }
                                else
                                {

                                    RichTextBox3.Focus();

                                    var loopTo1 = RichTextBox3.Lines.Length - 1;
                                    for (int ij = 0; ij <= loopTo1; ij++)
                                    {
                                        var zlist = RichTextBox3.Lines[ij];
                                        RichTextBox3.HideSelection = false;

                                        if ((zlist ?? "") == ("" ?? ""))
                                        {
                                            RichTextBox3.Select(RichTextBox3.GetFirstCharIndexFromLine(ij), Strings.Len(zlist));
                                        }
                                        else
                                        {
                                            RichTextBox3.Select(RichTextBox3.GetFirstCharIndexFromLine(ij), Strings.Len(zlist));
                                            TPLComboSelect.SelectedItem = zlist;


                                            windsinglelayers();

                                            if (Conversions.ToBoolean(Operators.ConditionalCompareObjectEqual(stopit, 1, false)))
                                            {
                                                break;
                                            }
                                        }

                                        Application.DoEvents();
                                    }
                                }
                            }
                            else
                            {
                                windsinglelayers();
                            }
                        }
                    }
                }
            }





            if (Conversions.ToBoolean(Operators.ConditionalCompareObjectEqual(pauseit, 1, false)))
            {
                PictureBox12.Visible = false;
            }

            returntozero.Enabled = true;

            reversebobbinjog.Enabled = true;
            forwardbobbinjog.Enabled = true;

            msover.Enabled = true;
            CheckBox3.Enabled = true;
            Button18.Enabled = true;
            TextBox39.Enabled = true;
            bobbinjogrev.Enabled = true;

            DisengageMotors.Enabled = Enabled;
            Button21.Enabled = true;

            if (AxisTHREE.Checked)
            {
                HomeAxisthree.Enabled = true;
                Button22.Enabled = true;
                Button23.Enabled = true;
                AxisThreeTRAVEL.Enabled = true;
                AxisThreeOFFSET.Enabled = true;
                CheckMoveWireGuide.Enabled = true;
            }

            CheckBox3.Enabled = true;
            TextBox39.Enabled = true;
            bobbinjogrev.Enabled = true;
        }


        void startcoilwinding()
        {

            fullrev = 1;
            whattab = 1;
            SpeedGB.Text = Conversions.ToString(Conversion.Int(Conversion.Val(SpeedGB.Text)));
            manualmode = 0;
            counterGB = 0;
            stopit = 0;
            itisrunning = 1;


            countercalc = 0;


            commanddone = 0;
            replytype = 1;

            if (Conversion.Val(GBTotalWinds.Text) < 1d)
            {
                MessageBox.Show("Total Windings must be 1 or greater", "CyvaLor Coil Winder Arm Controller Software");
                GBTotalWinds.Text = "1";
            }
            else if ((TextBox40.Text ?? "") == ("Un-Plugged" ?? ""))
            {
                MessageBox.Show("The Coil Winder does not seem to be connected to the USB Port", "CyvaLor Coil Winder Arm Controller Software");
            }
            else
            {



                Button21.BackColor = System.Drawing.Color.White;
                Button12.Enabled = true;
                Button24.Enabled = false;
                Button25.Enabled = false;
                Button21.Enabled = false;
                LoadSaveBobbin.Enabled = false;
                homeit.Enabled = false;
                OffsetMM.Enabled = false;
                readone = 0;
                Button4.Enabled = false;
                Button6.Enabled = false;
                GroupBox3.Enabled = false;



                if (Conversions.ToBoolean(Operators.ConditionalCompareObjectEqual(bobbininscriptrunning, 0, false)))
                {
                    Fpos.Text = "000.0000";
                    GPOS.Text = "00.0000";


                }
                else
                {
                    Fpos.Text = ADFpos.Text;
                }


                if (Conversions.ToBoolean(Operators.ConditionalCompareObjectEqual(tplmode, 1, false)))
                {
                }
                else
                {
                    if (Conversions.ToBoolean(Operators.ConditionalCompareObjectEqual(bobbininscriptrunning, 0, false)))
                    {
                        GBwindscomplete.Text = "00000.00";
                    }
                    else
                    {
                        GBwindscomplete.Text = ADwindingsscript.Text;
                    }
                }





                // DIR STATUS
                // bit0
                if (WireRight.Checked)
                {
                    if (ReverseFeeder.Checked)
                    {
                        bit0value = (1).ToString();
                        dirstatvalue = "Right";
                    }
                    else
                    {
                        bit0value = (0).ToString();
                        dirstatvalue = "Right";
                    }
                }
                else if (ReverseFeeder.Checked)
                {
                    bit0value = (0).ToString();
                    dirstatvalue = "Left";
                }
                else
                {
                    bit0value = (1).ToString();
                    dirstatvalue = "Left";
                }

                // bit1
                if (DIRCW.Checked)
                {
                    if (Reversebobbin.Checked)
                    {
                        bit1value = (0).ToString();
                    }
                    else
                    {
                        bit1value = (1).ToString();
                    }
                }
                else if (Reversebobbin.Checked)
                {
                    bit1value = (1).ToString();
                }
                else
                {
                    bit1value = (0).ToString();
                }
                // bit2 0  reset
                bit2value = (0).ToString();
                bit3value = (0).ToString();
                bit4value = (0).ToString();
                bit5value = (1).ToString();
                bit6value = (1).ToString();
                bit7value = (0).ToString();

                tempwirecalc = Conversion.Val(calculatedwiresize.Text);
                xpulses.Text = Conversions.ToString(Operators.DivideObject(tempwirecalc, Conversion.Val(stepmm.Text)));
                if (Conversion.Val(GBTotalWinds.Text) > 0d)
                {
                    if (Conversions.ToDouble(xpulses.Text) > 0d)
                    {
                        xpulses.Text = Conversions.ToString(Conversions.ToDouble(xpulses.Text) * Conversion.Val(GBTotalWinds.Text));
                    }

                    ypulses.Text = Conversions.ToString(Conversion.Val(GBTotalWinds.Text) * Conversion.Val(stepsrev.Text));
                }
                else
                {
                    ypulses.Text = "0";
                }

                countercalc = Conversion.Val(GBTotalWinds.Text);

                // this just write over basespeed
                basespeed.Text = Conversions.ToString(Conversion.Val(SpeedGB.Text) * Conversion.Val(speedmultiplier.Text));

                fullrev = 1;






                if (CheckPauseCommand.Checked)
                {
                    Delay(Conversions.ToInteger(Math.Round(Conversion.Val(CommandPause.Text))));
                }

                calcit();

                Application.DoEvents();
                sendit();

                tempyspeed = Conversion.Val(Y_speed.Text);

                do
                {
                    Application.DoEvents();

                    if (Conversions.ToBoolean(Operators.ConditionalCompareObjectEqual(stopit, 1, false)))
                    {
                        break;
                    }

                    if (!ReverseFeeder.Checked)
                    {
                        // for normal reverse all round
                        if (Conversions.ToBoolean(Operators.AndObject(Operators.CompareObjectGreaterEqual(counterGB, Conversion.Val(windsperlayerori.Text), false), (Conversions.ToDouble(bit0value) == 1d))))
                        {
                            counterGB = 0;
                            bit0value = (0).ToString();
                            dirstatvalue = "Right";
                        }
                        else if (Conversions.ToBoolean(Operators.AndObject(Operators.CompareObjectGreaterEqual(counterGB, Conversion.Val(windsperlayerori.Text), false), (Conversions.ToDouble(bit0value) == 0d))))
                        {
                            counterGB = 0;
                            bit0value = (1).ToString();
                            dirstatvalue = "Left";
                        }
                    }
                    // other way round
                    else if (Conversions.ToBoolean(Operators.AndObject(Operators.CompareObjectGreaterEqual(counterGB, Conversion.Val(windsperlayerori.Text), false), (Conversions.ToDouble(bit0value) == 0d))))
                    {
                        counterGB = 0;
                        bit0value = (1).ToString();
                        dirstatvalue = "Right";
                    }
                    else if (Conversions.ToBoolean(Operators.AndObject(Operators.CompareObjectGreaterEqual(counterGB, Conversion.Val(windsperlayerori.Text), false), (Conversions.ToDouble(bit0value) == 1d))))
                    {
                        counterGB = 0;
                        bit0value = (0).ToString();
                        dirstatvalue = "Left";
                    }

                    if (Conversions.ToBoolean(Operators.ConditionalCompareObjectEqual(commanddone, 1, false)))
                    {
                        break;
                    }
                }
                while (true);
            }

            if (Conversions.ToBoolean(Operators.ConditionalCompareObjectEqual(stopit, 0, false)) & returntozero.Checked)
            {
                Delay(500);
                jumptozero();
            }

            itisrunning = 0;
            GBRPM.Text = "0000";
            Button21.BackColor = System.Drawing.Color.LawnGreen;
            Button12.Enabled = false;
            Button19.Enabled = false;
            Button24.Enabled = true;
            Button25.Enabled = true;
            LoadSaveBobbin.Enabled = true;
            Button4.Enabled = true;
            Button6.Enabled = true;
            GroupBox3.Enabled = true;

            if (limitinstalled.Checked)
            {
                homeit.Enabled = true;
                OffsetMM.Enabled = true;
            }
        }
    }
}
