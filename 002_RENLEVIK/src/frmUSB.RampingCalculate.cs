/*
 * Turns comma-separated input lines of cumulative turns, a traverse position and a third value
 * into a table of motion segments. It then builds a second listing in which segments near the
 * start and end of the run are broken into single turns. The first pass snaps each line's turns
 * and travel to the spindle and traverse resolutions. It derives a per-turn travel for each
 * segment and records running turn and position totals in parallel arrays indexed from 1. The
 * second pass walks those arrays against the ramp turn count and fills output arrays, which a last
 * loop joins into ANARichTextBox2 with a running turn total before finalcalcturn is called.
 */
namespace RENLEVIK
{
    using System;
    using System.Drawing;
    using System.Runtime.CompilerServices;
    using System.Windows.Forms;
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;

    public partial class frmUSB : System.Windows.Forms.Form
    {
        /// <summary>
        /// Rebuilds the grid, firstconvert, originalcommand and ANARichTextBox2 from the input box.
        /// Empty input stops after clearing FRRichTextBox5.
        /// </summary>
        private void ANAButton1_Click(object sender, EventArgs e)
        {
            FRRichTextBox5.Text = "";
            ANARichTextBox1.Focus();
            object lineCount = ANARichTextBox1.Lines.Length;
            // A line count of 0 means the box holds no text at all, so nothing below runs.
            if (Conversions.ToInteger(lineCount) == 0)
            {
                return;
            }

            object lastText = ANARichTextBox1.Lines[Conversions.ToInteger(Operators.SubtractObject(lineCount, 1))];
            // A trailing newline leaves an empty last line. Splitting on '\n' with
            // RemoveEmptyEntries drops it and any other blank line, so every remaining line is
            // treated as a data row.
            if (Operators.ConditionalCompareObjectEqual(lastText, "", false))
            {
                ANARichTextBox1.Lines = ANARichTextBox1.Text.Split(new char[] { '\n' }, StringSplitOptions.RemoveEmptyEntries);
            }

            // The count is read again because the split may have shortened it.
            lineCount = ANARichTextBox1.Lines.Length;
            int lineIndex;
            int lineLimit = Conversions.ToInteger(lineCount) - 1;
            for (lineIndex = 0; lineIndex <= lineLimit; lineIndex++)
            {
                // The parsing loop reads from bigstorestring at positions 0 to count-1 rather than
                // from the box.
                bigstorestring[lineIndex] = ANARichTextBox1.Lines[lineIndex];
            }

            ANADataGridView1.Rows.Clear();
            ANARichTextBox2.Text = "";
            double totalTurns = 0.0;
            double position = 0.0;
            // Per-segment arrays are indexed by row starting at 1, so index 0 stays unused except
            // in the cumulative arrays, which get a zero start after the first pass. The output
            // arrays are filled from index 0.
            object[] turnSteps = new object[10001];
            object[] ratios = new object[10001];
            object[] stepRatios = new object[10001];
            object[] thirdValues = new object[10001];
            object[] outputLines = new object[100001];
            object[] outputTurns = new object[100001];
            object[] gridFlags = new object[100001];
            object[] gridExtras = new object[100001];
            object[] cumulativeTurns = new object[100001];
            object[] cumulativePositions = new object[100001];
            ANARichTextBox1.Focus();
            // The for loop leaves lineIndex one past the last copied line, so lastLine is that
            // line's index and the do loop runs once per line.
            int lastLine = lineIndex - 1;
            int row = 1;
            int lineNumber = 0;
            int outputCount = 0;
            RichTextBox4.Text = "";
            firstconvert.Text = "";
            do
            {
                object currentLine = RuntimeHelpers.GetObjectValue(bigstorestring[lineNumber]);
                object turnsField = "";
                object positionField = "";
                object thirdField = "";
                // fieldIndex picks the field that the current character joins, and each comma
                // advances it. Text after a third comma is dropped because fieldIndex 4 matches no
                // branch. For example, "12.5,30,1" gives "12.5", "30" and "1".
                int fieldIndex = 1;
                int lineLength = Strings.Len(RuntimeHelpers.GetObjectValue(currentLine));
                for (int charIndex = 1; charIndex <= lineLength; charIndex++)
                {
                    string character = Strings.Mid(Conversions.ToString(currentLine), charIndex, 1);
                    if (fieldIndex == 1)
                    {
                        if (character == ",")
                        {
                            fieldIndex = 2;
                            continue;
                        }

                        turnsField = Operators.ConcatenateObject(turnsField, character);
                    }

                    if (fieldIndex == 2)
                    {
                        if (character == ",")
                        {
                            fieldIndex = 3;
                            continue;
                        }

                        positionField = Operators.ConcatenateObject(positionField, character);
                    }

                    if (fieldIndex == 3)
                    {
                        if (character == ",")
                        {
                            fieldIndex = 4;
                            continue;
                        }

                        thirdField = Operators.ConcatenateObject(thirdField, character);
                    }
                }

                // Turns are floored to a whole multiple of the spindle resolution. With resolution
                // 0.5, a field of 3.7 gives 7.4, floored to 7, so 3.5 turns. After a previous
                // total of 1.0, turnSteps holds the increment 2.5, and totalTurns then becomes
                // 3.5.
                double quotient = Conversion.Val(RuntimeHelpers.GetObjectValue(turnsField)) / Conversion.Val(ANASpindleMotorResolution.Text);
                turnsField = Conversion.Int(quotient) * Conversion.Val(ANASpindleMotorResolution.Text);
                turnSteps[row] = Strings.Format(Conversion.Val(RuntimeHelpers.GetObjectValue(turnsField)) - totalTurns, "0000.000000");
                totalTurns = Conversions.ToDouble(Operators.AddObject(totalTurns, turnSteps[row]));
                cumulativeTurns[row] = totalTurns;
                object distance;
                // Both branches work with a positive distance. Only the final add or subtract of
                // delta carries the direction.
                if (Conversion.Val(RuntimeHelpers.GetObjectValue(positionField)) >= position)
                {
                    distance = Strings.Format(Conversion.Val(RuntimeHelpers.GetObjectValue(positionField)) - position, "0000.000000");
                    // The distance is floored to a whole multiple of the traverse resolution in
                    // the same way as the turns.
                    object snapped = Operators.DivideObject(distance, Conversion.Val(ANATraversemotorresolution.Text));
                    snapped = Operators.MultiplyObject(Conversion.Int(RuntimeHelpers.GetObjectValue(snapped)), Conversion.Val(ANATraversemotorresolution.Text));
                    distance = RuntimeHelpers.GetObjectValue(snapped);
                    // The ratio is traverse travel per turn for this segment. A row whose snapped
                    // turns match the previous total has no turns to spread it over: its ratio is 0.
                    ratios[row] = Conversion.Val(turnSteps[row]) == 0 ? "0000.0000000" : Strings.Format(Operators.DivideObject(distance, turnSteps[row]), "0000.0000000");
                    // Example with traverse resolution 0.5: a distance of 10 over 2.5 turns gives
                    // ratio 4.0, and 4.0/0.5 = 8 steps, so stepRatios is 4.0 and position grows by
                    // 2.5 × 4.0 = 10. Conversions.ToInteger rounds rather than truncates, so a
                    // ratio of 4.2 also gives 8 steps (8.4 rounds to 8). The position actually
                    // reached can differ from the requested field, and the next row measures from
                    // it.
                    int stepCount = Conversions.ToInteger(Operators.DivideObject(ratios[row], Conversion.Val(ANATraversemotorresolution.Text)));
                    stepRatios[row] = stepCount * Conversion.Val(ANATraversemotorresolution.Text);
                    object delta = Operators.MultiplyObject(turnSteps[row], stepRatios[row]);
                    position = Conversions.ToDouble(Operators.AddObject(position, delta));
                    cumulativePositions[row] = position;
                }
                else
                {
                    // This mirrors the branch above for a target below the current position:
                    // distance is current minus target, and delta is subtracted.
                    distance = Strings.Format(position - Conversion.Val(RuntimeHelpers.GetObjectValue(positionField)), "0000.000000");
                    object snapped = Operators.DivideObject(distance, Conversion.Val(ANATraversemotorresolution.Text));
                    snapped = Operators.MultiplyObject(Conversion.Int(RuntimeHelpers.GetObjectValue(snapped)), Conversion.Val(ANATraversemotorresolution.Text));
                    distance = RuntimeHelpers.GetObjectValue(snapped);
                    ratios[row] = Conversion.Val(turnSteps[row]) == 0 ? "0000.0000000" : Strings.Format(Operators.DivideObject(distance, turnSteps[row]), "0000.0000000");
                    int stepCount = Conversions.ToInteger(Operators.DivideObject(ratios[row], Conversion.Val(ANATraversemotorresolution.Text)));
                    stepRatios[row] = stepCount * Conversion.Val(ANATraversemotorresolution.Text);
                    object delta = Operators.MultiplyObject(turnSteps[row], stepRatios[row]);
                    position = Conversions.ToDouble(Operators.SubtractObject(position, delta));
                    cumulativePositions[row] = position;
                }

                thirdValues[row] = RuntimeHelpers.GetObjectValue(thirdField);
                // originalcommand keeps the cumulative turns padded to six decimals, while
                // firstconvert gets the same values unpadded. TextBox5 is overwritten on each row,
                // so it ends with the last row and a 0 third field.
                originalcommand[row] = Strings.Format(Conversion.Val(totalTurns), "0000.000000") + "," + Conversions.ToString(Conversion.Val(RuntimeHelpers.GetObjectValue(cumulativePositions[row]))) + "," + Conversions.ToString(Conversion.Val(RuntimeHelpers.GetObjectValue(thirdValues[row]))) + ",\r\n";
                firstconvert.Text = firstconvert.Text + Conversions.ToString(Conversion.Val(totalTurns)) + "," + Conversions.ToString(Conversion.Val(RuntimeHelpers.GetObjectValue(cumulativePositions[row]))) + "," + Conversions.ToString(Conversion.Val(RuntimeHelpers.GetObjectValue(thirdValues[row]))) + ",\r\n";
                TextBox5.Text = Conversions.ToString(Conversion.Val(totalTurns)) + "," + Conversions.ToString(Conversion.Val(RuntimeHelpers.GetObjectValue(cumulativePositions[row]))) + ",0,";
                // The grid columns are row number, turn increment, snapped distance, ratio and
                // stepped ratio, followed by gridFlags and gridExtras, which this handler never
                // fills.
                ANADataGridView1.Rows.Add(Conversions.ToString(row), Conversions.ToString(Conversion.Val(RuntimeHelpers.GetObjectValue(turnSteps[row]))),
                    Conversions.ToString(Conversion.Val(RuntimeHelpers.GetObjectValue(distance))), Conversions.ToString(Conversion.Val(RuntimeHelpers.GetObjectValue(ratios[row]))),
                    Conversions.ToString(Conversion.Val(RuntimeHelpers.GetObjectValue(stepRatios[row]))), Conversions.ToString(gridFlags[row]),
                    Conversions.ToString(gridExtras[row]));
                row++;
                lineNumber++;
            }
            while (lineNumber != lastLine + 1);
            // DoEvents lets the grid and text boxes repaint before the second pass.
            System.Windows.Forms.Application.DoEvents();
            // Position restarts at 0 because the second pass rebuilds it turn by turn. The zero
            // entries at index 0 give step 1 a previous turn total and start position.
            position = 0.0;
            cumulativeTurns[0] = 0;
            cumulativePositions[0] = 0.0;
            for (int step = 1; step <= row - 1; step++)
            {
                // remaining counts the turns from this segment's start to the end of the run. With
                // a total of 20, a ramp of 5 and a segment starting at 16, remaining is 4, so
                // rampFlag is 0 and the segment lies in the closing ramp.
                double remaining = Conversion.Val(RuntimeHelpers.GetObjectValue(cumulativeTurns[row - 1])) - Conversion.Val(RuntimeHelpers.GetObjectValue(cumulativeTurns[step - 1]));
                int rampFlag;
                if (remaining <= Conversion.Val(rampturns.Text))
                {
                    rampFlag = 0;
                }
                else
                {
                    rampFlag = 1;
                }

                // The last segment is always treated as part of the closing ramp.
                if (step == row - 1 && rampFlag == 1)
                {
                    rampFlag = 0;
                }

                // A segment is split into single turns when it starts within the first rampturns
                // turns or lies in the closing ramp; every other segment becomes one line. With a
                // ramp of 5, a segment starting at turn 3 is split, while one starting at 8 with
                // 12 turns remaining stays whole.
                if (Conversion.Val(rampturns.Text) > Conversion.Val(RuntimeHelpers.GetObjectValue(cumulativeTurns[step - 1])) || rampFlag == 0)
                {
                    // A 2.5-turn segment yields two single-turn lines plus one 0.5-turn line.
                    object wholeTurns = RuntimeHelpers.GetObjectValue(Conversion.Int(RuntimeHelpers.GetObjectValue(turnSteps[step])));
                    decimal fraction = Conversions.ToDecimal(Operators.SubtractObject(turnSteps[step], wholeTurns));
                    if (Operators.ConditionalCompareObjectGreaterEqual(wholeTurns, 1, false))
                    {
                        double turnLimit = Conversions.ToDouble(wholeTurns);
                        for (int turn = 1; turn <= turnLimit; turn++)
                        {
                            // The direction test compares the segment's end position against its
                            // start position.
                            if (Conversion.Val(RuntimeHelpers.GetObjectValue(cumulativePositions[step])) >= Conversion.Val(RuntimeHelpers.GetObjectValue(cumulativePositions[step - 1])))
                            {
                                // Each single turn moves position by one stepRatio, rounded to
                                // seven decimals through the format.
                                position = Conversions.ToDouble(Strings.Format(Operators.AddObject(position, stepRatios[step]), "0000.0000000"));
                            }
                            else
                            {
                                position = Conversions.ToDouble(Strings.Format(Operators.SubtractObject(position, stepRatios[step]), "0000.0000000"));
                            }

                            // outputTurns holds each line's turn increment; the last loop turns
                            // these into running totals.
                            outputTurns[outputCount] = 1;
                            outputLines[outputCount] = Operators.ConcatenateObject(Operators.ConcatenateObject("," + Strings.Format(position, "0000.0000") + ",", thirdValues[step]), ",\r\n");
                            outputCount++;
                        }
                    }

                    if (decimal.Compare(fraction, 0.0M) != 0)
                    {
                        outputTurns[outputCount] = fraction;
                        // The fractional line jumps to the segment's recorded end position instead
                        // of adding a partial stepRatio, so a split segment finishes where the
                        // first pass ended it.
                        position = Conversions.ToDouble(cumulativePositions[step]);
                        outputLines[outputCount] = Operators.ConcatenateObject(Operators.ConcatenateObject("," + Strings.Format(position, "0000.0000") + ",", thirdValues[step]), ",\r\n");
                        outputCount++;
                    }
                }
                else
                {
                    // Position is reset to the segment's end so that a later split segment counts
                    // its single turns from there.
                    position = Conversions.ToDouble(Strings.Format(RuntimeHelpers.GetObjectValue(cumulativePositions[step]), "0000.0000000"));
                    outputTurns[outputCount] = RuntimeHelpers.GetObjectValue(turnSteps[step]);
                    outputLines[outputCount] = Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(Operators.ConcatenateObject(",", cumulativePositions[step]), ","), thirdValues[step]), ",\r\n");
                    outputCount++;
                }
            }

            // outputCount pointed one past the last filled entry. After the decrement the loop
            // covers exactly the filled entries, and with none filled it becomes -1 and the loop
            // does not run.
            outputCount--;
            decimal turnTotal = 0.0M;
            for (int index = 0; index <= outputCount; index++)
            {
                // Each output line starts with the running turn total, followed by position and
                // the third value, as "turns,position,third,".
                turnTotal = Conversions.ToDecimal(Strings.Format(Operators.AddObject(turnTotal, outputTurns[index]), "0000.000000"));
                ANARichTextBox2.Text = Conversions.ToString(Operators.ConcatenateObject(ANARichTextBox2.Text + Conversions.ToString(turnTotal), outputLines[index]));
            }

            // finalcalcturn is called whatever value abramp holds.
            if (Operators.ConditionalCompareObjectEqual(abramp, 0, false))
            {
                finalcalcturn();
            }
            else
            {
                finalcalcturn();
            }

            // Button46 is enabled and turned green only once both listings have been built.
            Button46.Enabled = true;
            Button46.BackColor = Color.LawnGreen;
        }
    }
}
