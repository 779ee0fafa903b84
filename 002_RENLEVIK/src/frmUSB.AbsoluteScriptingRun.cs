/*
 * Uploads a winding script to the winder's buffer line by line, then follows the buffered run.
 * adorig3 refreshes bigstorestring from Sinmrichtextbox4 and adds an end line if needed. When no
 * buffer is loaded, it reads the memory counters through calcit and sendit and resets them with
 * dothereset, again if the script would not fit. Each line is split into bobbin, feeder, speed and
 * comment, checked against step resolution, turned into pulse counts and direction bits relative
 * to the previous line, and sent. It then starts the run and mirrors progress until stopit or
 * bufferfinish becomes 1.
 */
using RENLEVIK.My.Resources;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
namespace RENLEVIK
{
    public partial class frmUSB : System.Windows.Forms.Form
    {
        /// <summary>
        /// All state lives in form fields shared with calcit, sendit and handlers that run during
        /// DoEvents; stopit, pauseit, commanddone, bufferfinish and CommandNumber are polled here
        /// and can change while DoEvents runs. bufferloaded 1 means the buffer already holds the
        /// script, so a later call skips the upload and starts the run directly.
        /// </summary>
        private void adorig3()
        {
            double distance = 0.0;
            int lineCount = 0;
            int lineIndex = 0;
            // Nothing is sent while the Ascriptplugged box shows Un-Plugged.
            bool notPlugged = Operators.CompareString(this.Ascriptplugged.Text, "Un-Plugged", false) == 0;
            if (notPlugged)
            {
                Interaction.MsgBox("The Coil Winder does not seem to be connected to the USB Port", MsgBoxStyle.OkOnly, null);
            }
            else
            {
                bool noScript = Operators.CompareString(this.Sinmrichtextbox4.Text, string.Empty, false) == 0;
                if (noScript)
                {
                    Interaction.MsgBox("Please load script or add command first", MsgBoxStyle.OkOnly, null);
                }
                else
                {
                    this.PrepScript.Visible = true;
                    // enumerateit2 refreshes bigstorestring from the box, so edits made since
                    // loading are included in the upload.
                    this.enumerateit2();
                    // A script must end with a line starting "0,0,0,"; otherwise "0,0,0, End Of
                    // Script Press Resume " is appended and the array is refreshed again. That
                    // line parses to speed 0, so it holds the last position and shows " End Of
                    // Script Press Resume " as its comment.
                    bool missingEndLine = Operators.CompareString(Strings.Mid(this.Sinmrichtextbox4.Lines[Conversions.ToInteger(Operators.SubtractObject(this.Sinmrichtextbox4.Lines.Length, 1))], 1, 6), "0,0,0,", false) != 0;
                    if (missingEndLine)
                    {
                        this.Sinmrichtextbox4.Text += "\r\n";
                        this.Sinmrichtextbox4.Text += "0,0,0, End Of Script Press Resume ";
                        this.Sinmrichtextbox4.Text += "\r\n";
                        this.enumerateit2();
                    }
                    // Run flags are set before any send: whattab 4 and itisrunning 1, with pauseit
                    // and stopit cleared so that a request left from a previous run is not acted
                    // on.
                    this.replytype = 1;
                    this.fullrev = 0;
                    this.whattab = 4;
                    this.layerpauserunning = 0;
                    this.itisrunning = 1;
                    this.pauseit = 0;
                    this.stopit = 0;
                    this.CommandNumber.Text = "0";
                    this.RichTextBox2.Text = "";
                    this.RichTextBox4.Text = "";
                    // Only when no buffer is loaded: read the memory counters, reset, read again,
                    // reset fully if the script will not fit, then send the buffer-init command.
                    bool bufferEmpty = Operators.ConditionalCompareObjectEqual(this.bufferloaded, 0, false);
                    if (bufferEmpty)
                    {
                        this.buffermode = 0;
                        // Each counter read is one calcit and sendit with readfram 1 and bits 4 to
                        // 7 cleared, followed by waits, after which the Framcount and FramSector
                        // boxes are copied into MainFramCount and MainFramSector.
                        this.readfram = 1;
                        this.bit4value = "0";
                        this.bit5value = "0";
                        this.bit6value = "0";
                        this.bit7value = "0";
                        this.calcit();
                        this.sendit();
                        Application.DoEvents();
                        this.Delay(1400);
                        Application.DoEvents();
                        this.readfram = 0;
                        this.MainFramCount = Conversion.Val(this.Framcount.Text);
                        this.MainFramSector = Conversion.Val(this.FramSector.Text);
                        // resetFshmem takes the current sector value before dothereset, and
                        // MainFramCount is set to that sector as well; the second read below
                        // overwrites both counters.
                        this.resetFshmem = RuntimeHelpers.GetObjectValue(this.MainFramSector);
                        this.MainFramCount = RuntimeHelpers.GetObjectValue(this.MainFramSector);
                        this.Delay(1400);
                        this.dothereset();
                        this.Delay(1400);
                        this.buffermode = 0;
                        this.readfram = 1;
                        this.bit4value = "0";
                        this.bit5value = "0";
                        this.bit6value = "0";
                        this.bit7value = "0";
                        this.calcit();
                        this.sendit();
                        Application.DoEvents();
                        this.Delay(1400);
                        Application.DoEvents();
                        this.readfram = 0;
                        this.MainFramCount = Conversion.Val(this.Framcount.Text);
                        this.MainFramSector = Conversion.Val(this.FramSector.Text);
                        this.Delay(1000);
                        // Capacity check: the current count plus 64 for each loaded line must not
                        // exceed 8388604. Example: a count of 8,000,000 with 10,000 lines gives
                        // 8,640,000, so resetFshmem is set to 0, dothereset runs, and the counters
                        // are read again.
                        bool memoryFull = Conversion.Val(this.Framcount.Text) + Conversion.Val(this.Sinlinesloaded.Text) * 64.0 > 8388604.0;
                        if (memoryFull)
                        {
                            this.resetFshmem = 0;
                            this.dothereset();
                            this.Delay(1200);
                            this.buffermode = 0;
                            this.readfram = 1;
                            this.bit4value = "0";
                            this.bit5value = "0";
                            this.bit6value = "0";
                            this.bit7value = "0";
                            this.calcit();
                            this.sendit();
                            Application.DoEvents();
                            this.Delay(1400);
                            Application.DoEvents();
                            this.readfram = 0;
                            this.MainFramCount = Conversion.Val(this.Framcount.Text);
                            this.MainFramSector = Conversion.Val(this.FramSector.Text);
                            this.Delay(1400);
                        }
                        this.SinmButton15.Enabled = false;
                        this.buffermode = 0;
                        // initbuffercommand is raised for exactly one send and then cleared;
                        // buffermode 1 then stays set while the lines are uploaded.
                        this.initbuffercommand = 1;
                        this.bit4value = "0";
                        this.bit5value = "0";
                        this.bit6value = "0";
                        this.bit7value = "0";
                        this.calcit();
                        this.sendit();
                        this.initbuffercommand = 0;
                        this.buffermode = 1;
                    }
                    this.PrepScript.Visible = false;
                    bool bufferingStopped = false;
                    // A buffer that is already loaded skips parsing and sending and goes straight
                    // to starting the run.
                    bool alreadyLoaded = Operators.ConditionalCompareObjectEqual(this.bufferloaded, 1, false);
                    if (!alreadyLoaded)
                    {
                        this.pulseresultback.Text = Conversions.ToString(0);
                        this.TextBox7.Text = Conversions.ToString(0);
                        this.TextBox8.Text = Conversions.ToString(0);
                        this.stopit = 0;
                        this.Sinlinesdone.Text = "0000001";
                        this.SinSinBETfeederpos.Text = "0000.0000000";
                        this.BETbobbinpos.Text = "0000000.000000";
                        this.windsdoneforpitch = 0;
                        this.SinBETcompletedwindings.Text = "0000000.000";
                        this.Sinmrichtextbox4.Focus();
                        // lineCount comes from the box whose lines enumerateit2 copied into
                        // bigstorestring, and the upload loop ends when lineIndex reaches it.
                        lineCount = this.Sinmrichtextbox4.Lines.Length;
                        this.SinProgressBar1.Maximum = Conversions.ToInteger(Strings.Format(lineCount - 1, "0000000"));
                        this.SinProgressBar1.Value = 0;
                        this.SinProgressBar1.Refresh();
                        bool buffering = Operators.ConditionalCompareObjectEqual(this.buffermode, 1, false);
                        if (buffering)
                        {
                            // The wait indicators appear only when buffermode is 1, as it is after
                            // the init command above.
                            this.Waitbuffering.Visible = true;
                            this.ABWHEEL.Visible = true;
                        }
                        else
                        {
                            this.Waitbuffering.Visible = false;
                            this.ABWHEEL.Visible = false;
                        }
                        Application.DoEvents();
                        this.Delay(1400);
                        // Slot 0 of each store is the origin, with zero positions, speed 0000 and
                        // no comment; script line k is stored at slot k + 1 and measured against
                        // slot k.
                        this.part2FeedPosStore[0] = "0000.0000000";
                        this.part1BobbinPosStore[0] = "0000000.000000";
                        this.part3SpeedPosStore[0] = "0000";
                        this.commentsinline[0] = "";
                        this.TotalYpulses = 0;
                        this.TotalXpulses = 0;
                        this.CommandNumber.Text = "0";
                        lineIndex = 0;
                        for (;;)
                        {
                            object scriptLine = RuntimeHelpers.GetObjectValue(this.bigstorestring[lineIndex]);
                            bool emptyLine = Operators.ConditionalCompareObjectEqual(scriptLine, "", false);
                            // Only lines other than "" and "*" are parsed and sent; the other
                            // lines go to the carry-forward branch.
                            if (!emptyLine && !Operators.ConditionalCompareObjectEqual(scriptLine, "*", false))
                            {
                                this.temp = "";
                                object commentField = "";
                                object bobbinField = "";
                                object feederField = "";
                                object speedField = "";
                                // Splits on commas into bobbin, feeder, speed and comment; the
                                // comment runs up to a fourth comma, and anything after that is
                                // dropped. Example: "12.5,3.2,400,first layer" gives bobbin
                                // "12.5", feeder "3.2", speed "400" and comment "first layer";
                                // missing fields stay "", which Val reads as 0.
                                int field = 1;
                                int lineLength = Strings.Len(scriptLine);
                                for (int charIndex = 1; charIndex <= lineLength; charIndex++)
                                {
                                    // temp is a form field reused here to hold the current
                                    // character.
                                    this.temp = Strings.Mid(Conversions.ToString(scriptLine), charIndex, 1);
                                    bool isComma = Operators.ConditionalCompareObjectEqual(this.temp, ",", false);
                                    if (field == 1)
                                    {
                                        if (isComma)
                                        {
                                            field = 2;
                                            continue;
                                        }
                                        bobbinField = Operators.ConcatenateObject(bobbinField, this.temp);
                                    }
                                    if (field == 2)
                                    {
                                        if (isComma)
                                        {
                                            field = 3;
                                            continue;
                                        }
                                        feederField = Operators.ConcatenateObject(feederField, this.temp);
                                    }
                                    if (field == 3)
                                    {
                                        if (isComma)
                                        {
                                            field = 4;
                                            continue;
                                        }
                                        speedField = Operators.ConcatenateObject(speedField, this.temp);
                                    }
                                    if (field == 4)
                                    {
                                        if (isComma)
                                        {
                                            field = 5;
                                        }
                                        else
                                        {
                                            commentField = Operators.ConcatenateObject(commentField, this.temp);
                                        }
                                    }
                                }
                                decimal remainder = default(decimal);
                                // The feeder target must be a whole number of steps: feeder ×
                                // FeederStepsPerRev ÷ ballscrewpitch may have no fractional part.
                                // Example: 3.2 × 200 ÷ 2 = 320 passes, while 3.205 gives 320.5 and
                                // fails. The decimal(double) constructor keeps at most 15
                                // significant digits, so 3.2 from Val converts to exactly 3.2.
                                decimal resolution = new decimal(Conversion.Val(this.stepmm.Text));
                                decimal requestedPosition = new decimal(Conversion.Val(feederField));
                                remainder = decimal.Remainder(decimal.Divide(decimal.Multiply(requestedPosition, new decimal(Conversion.Val(this.FeederStepsPerRev.Text))), new decimal(Conversion.Val(this.ballscrewpitch.Text))), decimal.One);
                                bool feederMisaligned = decimal.Compare(remainder, decimal.Zero) != 0;
                                if (feederMisaligned)
                                {
                                    // On failure the run flags and controls are reset; stopit 1
                                    // makes the stop check after this line end the upload loop
                                    // with bufferloaded 0.
                                    Interaction.MsgBox("Sorry the feeder position on line " + this.Sinlinesdone.Text + " is not divisable by the resolution of " + this.stepmm.Text, MsgBoxStyle.OkOnly, null);
                                    this.homeoption = 0;
                                    this.stopit = 1;
                                    this.comments.BackColor = Color.White;
                                    this.buffermode = 1;
                                    this.startbufferrunning = 0;
                                    this.itisrunning = 0;
                                    this.initbuffercommand = 0;
                                    this.startbufferrunning = 0;
                                    this.stopbutton();
                                    this.SinmButton15.Text = "Pause";
                                    this.SinmButton15.BackColor = Color.DeepSkyBlue;
                                    this.PictureBox15.Image = Resources.anistatic;
                                    this.SinmADSTART.Enabled = true;
                                    this.SinmButton10.Enabled = false;
                                    this.SinGroupBox30.Enabled = true;
                                    this.SinmGroupBox1.Enabled = true;
                                    this.SinBETWINDPITCH.Enabled = true;
                                    this.SinGroupBox27.Enabled = true;
                                    this.SinmButton10.Enabled = false;
                                    this.SinmADSTART.Enabled = true;
                                    this.SinProgressBar1.Value = 0;
                                    this.SinGroupBox27.Enabled = true;
                                    this.SpeedoverCheck.Enabled = true;
                                    this.Speedover.Enabled = true;
                                    this.ReplyFreq.Enabled = true;
                                    this.Button41.Enabled = true;
                                    this.Sinmrichtextbox4.Enabled = true;
                                    this.SinBEThome.Enabled = true;
                                    this.SinProgressBar1.Refresh();
                                }
                                remainder = default(decimal);
                                // The bobbin target must be a whole number of steps: bobbin ×
                                // stepsrev may have no fraction. Example: with stepsrev 400, 12.5
                                // passes as 5000 steps, but 12.501 gives 5000.4 and fails; the
                                // message shows the resolution 1 ÷ 400 = 0.0025.
                                resolution = new decimal(1.0 / Conversion.Val(this.stepsrev.Text));
                                requestedPosition = new decimal(Conversion.Val(bobbinField));
                                remainder = decimal.Remainder(decimal.Multiply(requestedPosition, new decimal(Conversion.Val(this.stepsrev.Text))), decimal.One);
                                bool bobbinMisaligned = decimal.Compare(remainder, decimal.Zero) != 0;
                                if (bobbinMisaligned)
                                {
                                    Interaction.MsgBox("Sorry the bobbin position on line " + this.Sinlinesdone.Text + " is not divisable by the resolution of " + Conversions.ToString(resolution), MsgBoxStyle.OkOnly, null);
                                    this.homeoption = 0;
                                    this.stopit = 1;
                                    this.comments.BackColor = Color.White;
                                    this.buffermode = 1;
                                    this.startbufferrunning = 0;
                                    this.itisrunning = 0;
                                    this.initbuffercommand = 0;
                                    this.startbufferrunning = 0;
                                    this.stopbutton();
                                    this.SinmButton15.Text = "Pause";
                                    this.SinmButton15.BackColor = Color.DeepSkyBlue;
                                    this.PictureBox15.Image = Resources.anistatic;
                                    this.SinmADSTART.Enabled = true;
                                    this.SinmButton10.Enabled = false;
                                    this.SinGroupBox30.Enabled = true;
                                    this.SinmGroupBox1.Enabled = true;
                                    this.SinBETWINDPITCH.Enabled = true;
                                    this.SinGroupBox27.Enabled = true;
                                    this.SinmButton10.Enabled = false;
                                    this.SinmADSTART.Enabled = true;
                                    this.SinProgressBar1.Value = 0;
                                    this.SinGroupBox27.Enabled = true;
                                    this.SpeedoverCheck.Enabled = true;
                                    this.Speedover.Enabled = true;
                                    this.ReplyFreq.Enabled = true;
                                    this.Button41.Enabled = true;
                                    this.Sinmrichtextbox4.Enabled = true;
                                    this.SinBEThome.Enabled = true;
                                    this.SinProgressBar1.Refresh();
                                }
                                // Targets are stored as fixed-width strings, and these strings are
                                // what the unchanged checks below compare: equal strings mean the
                                // axis does not move.
                                int next = lineIndex + 1;
                                this.part1BobbinPosStore[next] = Strings.Format(Conversion.Val(bobbinField), "0000000.000000");
                                this.part2FeedPosStore[next] = Strings.Format(Conversion.Val(feederField), "0000.0000000");
                                this.commentsinline[next] = RuntimeHelpers.GetObjectValue(commentField);
                                bool isChecked = this.SpeedoverCheck.Checked;
                                // The speed override replaces the stored speed, but the zero-speed
                                // test below still reads the script's own speed field.
                                if (isChecked)
                                {
                                    this.part3SpeedPosStore[next] = Strings.Format(Conversion.Val(this.Speedover.Text), "0000");
                                }
                                else
                                {
                                    this.part3SpeedPosStore[next] = Strings.Format(Conversion.Val(speedField), "0000");
                                }
                                // Speed 0 sends no motion: both pulse counts are 0 and the line's
                                // targets are replaced by the previous slot's, so the next line is
                                // measured from where the axes were left.
                                bool noSpeed = Conversion.Val(speedField) == 0;
                                if (noSpeed)
                                {
                                    this.xpulses.Text = "0";
                                    this.ypulses.Text = "0";
                                    this.part1BobbinPosStore[next] = Strings.Format(Conversion.Val(RuntimeHelpers.GetObjectValue(this.part1BobbinPosStore[lineIndex])), "0000000.000000");
                                    this.part2FeedPosStore[next] = Strings.Format(Conversion.Val(RuntimeHelpers.GetObjectValue(this.part2FeedPosStore[lineIndex])), "0000.0000000");
                                }
                                else
                                {
                                    // Bobbin pulses = |target − previous| × stepsrev. Each sign
                                    // branch yields that absolute distance, because where the
                                    // difference comes out negative, the leading minus is removed
                                    // from its string form. Example: previous −5 and target −2
                                    // give −3, stripped to 3, which is 1200 pulses with stepsrev
                                    // 400.
                                    double scale = Conversion.Val(this.stepsrev.Text);
                                    bool bobbinUnchanged = Operators.ConditionalCompareObjectEqual(this.part1BobbinPosStore[next], this.part1BobbinPosStore[lineIndex], false);
                                    // When the bobbin does not move, bit1 keeps the value from the
                                    // previous sent line.
                                    if (bobbinUnchanged)
                                    {
                                        this.ypulses.Text = "0";
                                    }
                                    else
                                    {
                                        bool bobbinIsNegative = Operators.CompareString(Strings.Mid(Conversions.ToString(this.part1BobbinPosStore[next]), 1, 1), "-", false) == 0;
                                        int bobbinNegative;
                                        if (bobbinIsNegative)
                                        {
                                            bobbinNegative = 1;
                                        }
                                        else
                                        {
                                            bobbinNegative = 0;
                                        }
                                        // Moving forward sets bit1 to "1", or "0" when
                                        // Reversebobbin is checked; moving backward sets the
                                        // opposite values.
                                        bool bobbinForward = Conversion.Val(RuntimeHelpers.GetObjectValue(this.part1BobbinPosStore[next])) > Conversion.Val(RuntimeHelpers.GetObjectValue(this.part1BobbinPosStore[lineIndex]));
                                        if (bobbinForward)
                                        {
                                            distance = Conversion.Val(RuntimeHelpers.GetObjectValue(this.part1BobbinPosStore[next]));
                                            double previous = Conversion.Val(RuntimeHelpers.GetObjectValue(this.part1BobbinPosStore[lineIndex]));
                                            if (bobbinNegative == 0)
                                            {
                                                distance = distance - previous;
                                                this.tempwirecalc = Math.Round(distance, 6);
                                                this.ypulses.Text = Conversions.ToString(Operators.MultiplyObject(this.tempwirecalc, scale));
                                                bool reversed = this.Reversebobbin.Checked;
                                                if (reversed)
                                                {
                                                    this.bit1value = Conversions.ToString(0);
                                                }
                                                else
                                                {
                                                    this.bit1value = Conversions.ToString(1);
                                                }
                                            }
                                            else
                                            {
                                                distance = previous - distance;
                                                this.tempwirecalc = Math.Round(distance, 6);
                                                this.tempwirecalc = Strings.Mid(Conversions.ToString(this.tempwirecalc), 2);
                                                this.ypulses.Text = Conversions.ToString(Operators.MultiplyObject(this.tempwirecalc, scale));
                                                bool reversed = this.Reversebobbin.Checked;
                                                if (reversed)
                                                {
                                                    this.bit1value = Conversions.ToString(0);
                                                }
                                                else
                                                {
                                                    this.bit1value = Conversions.ToString(1);
                                                }
                                            }
                                        }
                                        bool bobbinBackward = Conversion.Val(RuntimeHelpers.GetObjectValue(this.part1BobbinPosStore[next])) < Conversion.Val(RuntimeHelpers.GetObjectValue(this.part1BobbinPosStore[lineIndex]));
                                        if (bobbinBackward)
                                        {
                                            distance = Conversion.Val(RuntimeHelpers.GetObjectValue(this.part1BobbinPosStore[next]));
                                            double previous = Conversion.Val(RuntimeHelpers.GetObjectValue(this.part1BobbinPosStore[lineIndex]));
                                            if (bobbinNegative == 0)
                                            {
                                                distance = previous - distance;
                                                this.tempwirecalc = Math.Round(distance, 6);
                                                this.ypulses.Text = Conversions.ToString(Operators.MultiplyObject(this.tempwirecalc, scale));
                                                bool reversed = this.Reversebobbin.Checked;
                                                if (reversed)
                                                {
                                                    this.bit1value = Conversions.ToString(1);
                                                }
                                                else
                                                {
                                                    this.bit1value = Conversions.ToString(0);
                                                }
                                            }
                                            else
                                            {
                                                distance = distance - previous;
                                                this.tempwirecalc = Math.Round(distance, 6);
                                                this.tempwirecalc = Strings.Mid(Conversions.ToString(this.tempwirecalc), 2);
                                                this.ypulses.Text = Conversions.ToString(Operators.MultiplyObject(this.tempwirecalc, scale));
                                                bool reversed = this.Reversebobbin.Checked;
                                                if (reversed)
                                                {
                                                    this.bit1value = Conversions.ToString(1);
                                                }
                                                else
                                                {
                                                    this.bit1value = Conversions.ToString(0);
                                                }
                                            }
                                        }
                                    }
                                    // Feeder pulses = |target − previous| ÷ stepmm, a division
                                    // where the bobbin uses multiplication. Example: moving from
                                    // 3.0 to 1.0 with stepmm 0.25 gives 2 ÷ 0.25 = 8 pulses.
                                    scale = Conversion.Val(this.stepmm.Text);
                                    bool feederIsNegative = Operators.CompareString(Strings.Mid(Conversions.ToString(this.part2FeedPosStore[next]), 1, 1), "-", false) == 0;
                                    int feederNegative;
                                    if (feederIsNegative)
                                    {
                                        feederNegative = 1;
                                    }
                                    else
                                    {
                                        feederNegative = 0;
                                    }
                                    // An unchanged feeder leaves bit0 as it was for the previous
                                    // sent line.
                                    bool feederUnchanged = Operators.ConditionalCompareObjectEqual(this.part2FeedPosStore[next], this.part2FeedPosStore[lineIndex], false);
                                    if (feederUnchanged)
                                    {
                                        this.xpulses.Text = "0";
                                    }
                                    else
                                    {
                                        bool feederForward = Conversion.Val(RuntimeHelpers.GetObjectValue(this.part2FeedPosStore[next])) > Conversion.Val(RuntimeHelpers.GetObjectValue(this.part2FeedPosStore[lineIndex]));
                                        // Forward sets bit0 to "0", or "1" with ReverseFeeder
                                        // checked, and backward does the reverse, which is the
                                        // opposite mapping from the bobbin's bit1.
                                        if (feederForward)
                                        {
                                            distance = Conversion.Val(RuntimeHelpers.GetObjectValue(this.part2FeedPosStore[next]));
                                            double previous = Conversion.Val(RuntimeHelpers.GetObjectValue(this.part2FeedPosStore[lineIndex]));
                                            if (feederNegative == 0)
                                            {
                                                distance -= previous;
                                                bool reversed = this.ReverseFeeder.Checked;
                                                if (reversed)
                                                {
                                                    this.bit0value = Conversions.ToString(1);
                                                }
                                                else
                                                {
                                                    this.bit0value = Conversions.ToString(0);
                                                }
                                            }
                                            else
                                            {
                                                distance = previous - distance;
                                                bool reversed = this.ReverseFeeder.Checked;
                                                if (reversed)
                                                {
                                                    this.bit0value = Conversions.ToString(1);
                                                }
                                                else
                                                {
                                                    this.bit0value = Conversions.ToString(0);
                                                }
                                            }
                                        }
                                        bool feederBackward = Conversion.Val(RuntimeHelpers.GetObjectValue(this.part2FeedPosStore[next])) < Conversion.Val(RuntimeHelpers.GetObjectValue(this.part2FeedPosStore[lineIndex]));
                                        if (feederBackward)
                                        {
                                            distance = Conversion.Val(RuntimeHelpers.GetObjectValue(this.part2FeedPosStore[next]));
                                            double previous = Conversion.Val(RuntimeHelpers.GetObjectValue(this.part2FeedPosStore[lineIndex]));
                                            if (feederNegative == 0)
                                            {
                                                distance = previous - distance;
                                                bool reversed = this.ReverseFeeder.Checked;
                                                if (reversed)
                                                {
                                                    this.bit0value = Conversions.ToString(0);
                                                }
                                                else
                                                {
                                                    this.bit0value = Conversions.ToString(1);
                                                }
                                            }
                                            else
                                            {
                                                distance = distance - previous;
                                                bool reversed = this.ReverseFeeder.Checked;
                                                if (reversed)
                                                {
                                                    this.bit0value = Conversions.ToString(0);
                                                }
                                                else
                                                {
                                                    this.bit0value = Conversions.ToString(1);
                                                }
                                            }
                                        }
                                        // A negative distance left by the branches is made
                                        // positive by dropping its leading "-" from the string
                                        // form, then rounded to six decimals before the division.
                                        bool distanceNegative = Operators.CompareString(Strings.Mid(Conversions.ToString(distance), 1, 1), "-", false) == 0;
                                        if (distanceNegative)
                                        {
                                            distance = Conversions.ToDouble(Strings.Mid(Conversions.ToString(distance), 2));
                                        }
                                        bool hasDistance = distance > 0.0;
                                        if (hasDistance)
                                        {
                                            this.tempwirecalc = Math.Round(distance, 6);
                                            this.xpulses.Text = Conversions.ToString(Operators.DivideObject(this.tempwirecalc, scale));
                                        }
                                        else
                                        {
                                            this.xpulses.Text = "0";
                                        }
                                    }
                                    // Both branches set base speed = stored speed ×
                                    // speedmultiplier, e.g. 400 × 2 = 800.
                                    bool feederLeads = Conversion.Val(this.xpulses.Text) > Conversion.Val(this.ypulses.Text);
                                    if (feederLeads)
                                    {
                                        this.basespeed.Text = Conversions.ToString(Conversion.Val(RuntimeHelpers.GetObjectValue(this.part3SpeedPosStore[next])) * Conversion.Val(this.speedmultiplier.Text));
                                    }
                                    else
                                    {
                                        this.basespeed.Text = Conversions.ToString(Conversion.Val(RuntimeHelpers.GetObjectValue(this.part3SpeedPosStore[next])) * Conversion.Val(this.speedmultiplier.Text));
                                    }
                                }
                                // bufferCs is 1 only for this send; bits 5 and 6 are cleared,
                                // while bits 0 and 1 carry the directions chosen above.
                                this.bit5value = "0";
                                this.bit6value = "0";
                                this.bufferCs = 1;
                                this.calcit();
                                this.sendit();
                                // MainFramCount advances 64 for each sent line; when it equals
                                // MainFramSector, the sector mark moves up 4096 and Delay(400)
                                // runs first. If the count starts equal to the sector, this
                                // happens on the 1st, 65th and 129th sent lines, because 64 × 64 =
                                // 4096.
                                bool sectorReached = Operators.ConditionalCompareObjectEqual(this.MainFramCount, this.MainFramSector, false);
                                if (sectorReached)
                                {
                                    this.MainFramSector = Operators.AddObject(this.MainFramSector, 4096);
                                    this.Delay(400);
                                }
                                this.MainFramCount = Operators.AddObject(this.MainFramCount, 64);
                                // A positive BufDelay adds a pause after each sent line; the
                                // checked cast throws OverflowException for values beyond the int
                                // range.
                                bool hasBufferDelay = Conversion.Val(this.BufDelay.Text) > 0.0;
                                if (hasBufferDelay)
                                {
                                    int milliseconds = checked((int)Math.Round(Conversion.Val(this.BufDelay.Text)));
                                    this.Delay(milliseconds);
                                }
                                this.bufferCs = 0;
                                // TotalYpulses and TotalXpulses accumulate the pulses of every
                                // sent line during this upload.
                                this.TotalYpulses = Operators.AddObject(this.TotalYpulses, Conversion.Val(this.ypulses.Text));
                                this.TotalXpulses = Operators.AddObject(this.TotalXpulses, Conversion.Val(this.xpulses.Text));
                                // Sinlinesdone starts at 0000001 and is the number shown in the
                                // resolution messages, so it names the line being checked,
                                // counting only lines that were sent.
                                this.Sinlinesdone.Text = Strings.Format(Conversion.Val(this.Sinlinesdone.Text) + 1.0, "0000000");
                                this.SinProgressBar1.Value = lineIndex;
                                Application.DoEvents();
                                lineIndex++;
                            }
                            else
                            {
                                // Skipped lines copy the previous slot forward so the next real
                                // line is measured from the same place; Sinlinesdone is not
                                // advanced.
                                this.part1BobbinPosStore[lineIndex + 1] = this.part1BobbinPosStore[lineIndex];
                                this.part2FeedPosStore[lineIndex + 1] = this.part2FeedPosStore[lineIndex];
                                this.part3SpeedPosStore[lineIndex + 1] = this.part3SpeedPosStore[lineIndex];
                                this.commentsinline[lineIndex + 1] = "";
                                lineIndex++;
                            }
                            // stopit can come from the resolution checks above or from handlers
                            // running during DoEvents; stopping clears bufferloaded so the next
                            // call uploads the script again.
                            bool stopRequested = Operators.ConditionalCompareObjectEqual(this.stopit, 1, false);
                            if (stopRequested)
                            {
                                this.Waitbuffering.Visible = false;
                                this.ABWHEEL.Visible = false;
                                this.bufferloaded = 0;
                                bufferingStopped = true;
                                break;
                            }
                            // Reaching lineCount marks the buffer as loaded, so a later call skips
                            // the upload.
                            bool allLinesSent = lineIndex == lineCount;
                            if (allLinesSent)
                            {
                                this.bufferloaded = 1;
                                break;
                            }
                        }
                    }
                    // Runs after a complete upload and also when the buffer was already loaded.
                    if (!bufferingStopped)
                    {
                        this.Sinlinesdone.Text = "0000000";
                        this.Waitbuffering.Visible = false;
                        this.ABWHEEL.Visible = false;
                        this.Delay(1000);
                        this.SinProgressBar1.Value = 0;
                        this.SinProgressBar1.Refresh();
                        this.buffermode = 0;
                        // One send with startbufferrunning 1 starts the buffered run; commanddone
                        // and bufferfinish are cleared so only values set after this point count.
                        this.startbufferrunning = 1;
                        this.calcit();
                        this.sendit();
                        this.commanddone = 0;
                        this.buffermode = 0;
                        this.bufferfinish = 0;
                        this.PictureBox15.Image = Resources.anigif1;
                        this.CommandNumber.Text = "0";
                        // The first line is highlighted and slot 0, the origin, is shown before
                        // commanddone is first raised.
                        string currentLine = this.Sinmrichtextbox4.Lines[0];
                        this.Sinmrichtextbox4.HideSelection = false;
                        this.Sinmrichtextbox4.Select(this.Sinmrichtextbox4.GetFirstCharIndexFromLine(0), Strings.Len(currentLine));
                        this.SinSinBETfeederpos.Text = Conversions.ToString(this.part2FeedPosStore[0]);
                        this.BETbobbinpos.Text = Conversions.ToString(this.part1BobbinPosStore[0]);
                        this.SinmButton15.Enabled = true;
                        // Polls with DoEvents until stopit or bufferfinish becomes 1.
                        // CommandNumber N maps to box line N − 1 and to store slot N, because slot
                        // 0 holds the origin.
                        for (;;)
                        {
                            bool stopRequested = Operators.ConditionalCompareObjectEqual(this.stopit, 1, false);
                            if (stopRequested)
                            {
                                this.bufferloaded = 0;
                                break;
                            }
                            bool finished = Operators.ConditionalCompareObjectEqual(this.bufferfinish, 1, false);
                            if (finished)
                            {
                                break;
                            }
                            bool commandDone = Operators.ConditionalCompareObjectEqual(this.commanddone, 1, false);
                            // After command N: line N − 1 is highlighted, the positions show slot
                            // N − 1, which is where that command starts, and the speed and comment
                            // show slot N.
                            if (commandDone)
                            {
                                this.SinProgressBar1.Value = (int)Math.Round(Conversion.Val(this.CommandNumber.Text) - 1.0);
                                currentLine = this.Sinmrichtextbox4.Lines[(int)Math.Round(Conversion.Val(this.CommandNumber.Text) - 1.0)];
                                this.Sinmrichtextbox4.HideSelection = false;
                                this.Sinmrichtextbox4.Select(this.Sinmrichtextbox4.GetFirstCharIndexFromLine((int)Math.Round(Conversion.Val(this.CommandNumber.Text) - 1.0)), Strings.Len(currentLine));
                                this.SinSinBETfeederpos.Text = Conversions.ToString(this.part2FeedPosStore[(int)Math.Round(Conversion.Val(this.CommandNumber.Text) - 1.0)]);
                                this.BETbobbinpos.Text = Conversions.ToString(this.part1BobbinPosStore[(int)Math.Round(Conversion.Val(this.CommandNumber.Text) - 1.0)]);
                                this.Sinlinesdone.Text = Strings.Format(Conversion.Val(this.CommandNumber.Text), "0000000");
                                this.SinBETRPM.Text = Strings.Format(Conversion.Val(RuntimeHelpers.GetObjectValue(this.part3SpeedPosStore[(int)Math.Round(Conversion.Val(this.CommandNumber.Text))])), "0000");
                                this.commanddone = 0;
                                this.comments.BackColor = Color.White;
                                this.comments.Text = Conversions.ToString(this.commentsinline[(int)Math.Round(Conversion.Val(this.CommandNumber.Text))]);
                            }
                            // While paused, the positions show slot N, the command's target, and
                            // the comment turns yellow; Math.Max keeps the highlighted line at
                            // index 0 or above when N is 0.
                            bool paused = Operators.ConditionalCompareObjectEqual(this.pauseit, 1, false);
                            if (paused)
                            {
                                currentLine = this.Sinmrichtextbox4.Lines[Math.Max(0, (int)Math.Round(Conversion.Val(this.CommandNumber.Text) - 1.0))];
                                this.Sinmrichtextbox4.HideSelection = false;
                                this.Sinmrichtextbox4.Select(this.Sinmrichtextbox4.GetFirstCharIndexFromLine(Math.Max(0, (int)Math.Round(Conversion.Val(this.CommandNumber.Text) - 1.0))), Strings.Len(currentLine));
                                this.SinSinBETfeederpos.Text = Conversions.ToString(this.part2FeedPosStore[(int)Math.Round(Conversion.Val(this.CommandNumber.Text))]);
                                this.BETbobbinpos.Text = Conversions.ToString(this.part1BobbinPosStore[(int)Math.Round(Conversion.Val(this.CommandNumber.Text))]);
                                this.comments.BackColor = Color.Yellow;
                                this.comments.Text = Conversions.ToString(this.commentsinline[(int)Math.Round(Conversion.Val(this.CommandNumber.Text))]);
                                this.Sinlinesdone.Text = Strings.Format(Conversion.Val(this.CommandNumber.Text), "0000000");
                                this.SinBETRPM.Text = Strings.Format(Conversion.Val(RuntimeHelpers.GetObjectValue(this.part3SpeedPosStore[(int)Math.Round(Conversion.Val(this.CommandNumber.Text))])), "0000");
                            }
                            Application.DoEvents();
                        }
                    }
                    this.Delay(100);
                    // After a finished run, the target positions of the last reported command are
                    // shown and its line is highlighted.
                    bool loaded = Operators.ConditionalCompareObjectEqual(this.bufferloaded, 1, false);
                    if (loaded)
                    {
                        this.SinSinBETfeederpos.Text = Conversions.ToString(this.part2FeedPosStore[(int)Math.Round(Conversion.Val(this.CommandNumber.Text))]);
                        this.BETbobbinpos.Text = Conversions.ToString(this.part1BobbinPosStore[(int)Math.Round(Conversion.Val(this.CommandNumber.Text))]);
                        string selectedLine = this.Sinmrichtextbox4.Lines[(int)Math.Round(Conversion.Val(this.CommandNumber.Text) - 1.0)];
                        this.Sinmrichtextbox4.HideSelection = false;
                        this.Sinmrichtextbox4.Select(this.Sinmrichtextbox4.GetFirstCharIndexFromLine((int)Math.Round(Conversion.Val(this.CommandNumber.Text) - 1.0)), Strings.Len(selectedLine));
                        this.Sinlinesdone.Text = Strings.Format(Conversion.Val(this.CommandNumber.Text), "0000000");
                    }
                }
            }
            // Runs on every exit path: clears the run flags and resets the progress bar, animation
            // and speed display.
            this.SinProgressBar1.Value = 0;
            this.buffermode = 0;
            this.startbufferrunning = 0;
            this.itisrunning = 0;
            this.PictureBox15.Image = Resources.anistatic;
            this.SinBETRPM.Text = "0000";
        }
    }
}
