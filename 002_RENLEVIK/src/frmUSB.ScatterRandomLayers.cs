/*
 * Builds a scatter-wound layer plan in two grids. The panel handler fills the resolution boxes
 * from stepmm and stepsrev and opens the panel with its create and finish buttons greyed out.
 * createrandomlayercalc fills the first grid with winds in order and the feeder position for each.
 * It then fills the second grid with the same winds in random order, and each row takes the feeder
 * position of its wind number from the first grid. Finish copies the panel's text into
 * Sinmrichtextbox4 and runs enumerateit, while Cancel only hides the panel.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
using static Microsoft.VisualBasic.Conversion;

namespace RENLEVIK
{
    [DesignerGenerated]
    public partial class frmUSB : Form
    {
        private object disableALLKEYS;
        /// <summary>
        /// Used by DrawNumber, so it must be set before createrandomlayercalc runs.
        /// </summary>
        private Random Rndm;

        internal virtual TextBox stepsrev { get; set; }

        internal virtual TextBox stepmm { get; set; }

        internal virtual RichTextBox Sinmrichtextbox4 { get; set; }

        internal virtual Button Button46 { get; set; }

        internal virtual Panel ScatterPanel2 { get; set; }

        internal virtual RichTextBox SCATRichTextBox2 { get; set; }

        internal virtual CheckBox SCATallowduplicates { get; set; }

        internal virtual DataGridView SCATDataGridView2 { get; set; }

        internal virtual DataGridView SCATDataGridView1 { get; set; }

        internal virtual DataGridViewTextBoxColumn Number { get; set; }

        internal virtual DataGridViewTextBoxColumn Feeder { get; set; }

        internal virtual Label SCATwindsperlayer { get; set; }

        internal virtual Label SCATwiresize { get; set; }

        internal virtual Button Scatcreate { get; set; }

        internal virtual Button ScatFinished { get; set; }

        internal virtual TextBox SCATANATraversemotorresolution { get; set; }

        internal virtual TextBox SCATANASpindleMotorResolution { get; set; }

        private void createrandomlayercalc()
        {
            SCATDataGridView1.Rows.Clear();
            SCATDataGridView1.Columns.Clear();
            SCATDataGridView1.ColumnCount = 3;
            SCATDataGridView1.Columns[0].Name = "Number";
            SCATDataGridView1.Columns[1].Name = "Bobbin Wind";
            SCATDataGridView1.Columns[2].Name = "Feeder Position";
            SCATDataGridView2.Rows.Clear();
            SCATDataGridView2.Columns.Clear();
            SCATDataGridView2.ColumnCount = 3;
            SCATDataGridView2.Columns[0].Name = "Number";
            SCATDataGridView2.Columns[1].Name = "Bobbin Wind";
            SCATDataGridView2.Columns[2].Name = "Feeder Position";
            // Val reads the leading number, so text with none gives 0 and no rows are filled.
            int windsPerLayer = (int)Val(SCATwindsperlayer.Text);
            // Adds one row fewer than windsPerLayer, because each add turns the new-row
            // placeholder back on and the fill loop also indexes that last row.
            for (int i = 0, loopTo = windsPerLayer - 2; i <= loopTo; i++)
                adddatarows();
            for (int id = 0, loopTo1 = windsPerLayer - 1; id <= loopTo1; id++)
            {
                SCATDataGridView1.Rows[id].Cells["Number"].Value = id + 1;
                SCATDataGridView1.Rows[id].Cells["Bobbin Wind"].Value = id + 1;
                // Each position is the wire size times the wind number, so a wire size of 0.2 puts
                // wind 3 at 0.6.
                SCATDataGridView1.Rows[id].Cells["Feeder Position"].Value = Val(SCATwiresize.Text) * (id + 1);
            }

            for (int i = 0, loopTo2 = windsPerLayer - 2; i <= loopTo2; i++)
                adddatarows2();
            // The pool holds wind numbers 1 to windsPerLayer and is shared by every DrawNumber
            // call below.
            var coll = new List<int>();
            for (int i = 0, loopTo3 = windsPerLayer - 1; i <= loopTo3; i++)
                coll.Add(i + 1);
            for (int i = 0, loopTo4 = windsPerLayer - 1; i <= loopTo4; i++)
            {
                object number = DrawNumber(coll);
                SCATDataGridView2.Rows[i].Cells["Number"].Value = i + 1;
                SCATDataGridView2.Rows[i].Cells["Bobbin Wind"].Value = number;
                // The drawn number comes back as text, and late-bound subtraction turns it into a
                // row index: "4" reads row 3 of the first grid, which is 4 times the wire size.
                SCATDataGridView2.Rows[i].Cells["Feeder Position"].Value =
                    SCATDataGridView1.Rows[(int)Math.Round(Conversions.ToDouble(Operators.SubtractObject(number, 1)))]
                        .Cells["Feeder Position"].Value;
            }
        }

        private void adddatarows()
        {
            // Turns the placeholder row off while adding, so Rows.Add appends a real row instead
            // of failing on the placeholder.
            SCATDataGridView1.AllowUserToAddRows = false;
            SCATDataGridView1.Rows.Add();
            SCATDataGridView1.AllowUserToAddRows = true;
        }

        private void adddatarows2()
        {
            SCATDataGridView2.AllowUserToAddRows = false;
            SCATDataGridView2.Rows.Add();
            SCATDataGridView2.AllowUserToAddRows = true;
        }

        public string DrawNumber(List<int> L)
        {
            // Picks a random index from 0 up to Count - 1 of the list as it is now.
            int drawn = L[Rndm.Next(L.Count)];
            if (SCATallowduplicates.Checked)
            {
            }
            else
            {
                // Removing the drawn number makes the draws a shuffle in which each wind appears
                // once; with duplicates allowed the list stays full and winds can repeat.
                L.Remove(drawn);
            }

            return drawn.ToString();
        }

        private void SCATterButton50_Click(object sender, EventArgs e)
        {
            SCATANATraversemotorresolution.Text = stepmm.Text;
            // The spindle resolution is one over steps per revolution, so 200 gives 0.005.
            SCATANASpindleMotorResolution.Text = Conversions.ToString(1.0 / Val(stepsrev.Text));
            ScatterPanel2.Visible = true;
            ScatterPanel2.BringToFront();
            Scatcreate.Enabled = false;
            ScatFinished.Enabled = false;
            Scatcreate.BackColor = Color.Gray;
            ScatFinished.BackColor = Color.Gray;
        }

        private void ScatFinished_Click(object sender, EventArgs e)
        {
            Sinmrichtextbox4.Text = "";
            ScatterPanel2.Visible = false;
            ScatterPanel2.SendToBack();
            disableALLKEYS = 0;
            Button46.Enabled = false;
            Scatcreate.Enabled = false;
            // The grid text is copied only after the panel is hidden, and enumerateit runs after
            // the 500 ms delay.
            Sinmrichtextbox4.Text = SCATRichTextBox2.Text;
            Delay(500);
            Button46.BackColor = Color.Gray;
            Scatcreate.BackColor = Color.Gray;
            ScatFinished.BackColor = Color.Gray;
            enumerateit();
        }

        private void ScatCancel_Click(object sender, EventArgs e)
        {
            // Unlike Finish, this hides the panel without copying any text or calling enumerateit.
            ScatterPanel2.Visible = false;
            ScatterPanel2.SendToBack();
            disableALLKEYS = 0;
            Scatcreate.Enabled = false;
        }
    }
}
