/*
 * Sets up a form's starting state and releases it at the end. The constructor hooks the load,
 * shown, key and close handlers, sets the vendor and product IDs, allocates byte buffers and large
 * object arrays, and zeroes the counters, all before InitializeComponent builds the controls.
 * Dispose frees the designer's components.
 */
using System;
using System.Windows.Forms;
using VBTUS.Common;
using VBTUS.Hid;
using Microsoft.VisualBasic;
using System.IO.Ports;

namespace RENLEVIK
{
    public partial class frmUSB : Form
    {
        public frmUSB()
        {
            FormClosed += new FormClosedEventHandler(Form1_FormClosed);
            Load += new EventHandler(Form1_Load);
            Shown += new EventHandler(MemberList_Shown);
            this.KeyDown += new KeyEventHandler(Frmusb_KeyDown);

            VendorID = 6017;
            ProductID = 2186;

            frmShown = false;

            // The input and output buffers and their TEMP copies are each 65 bytes, so valid
            // indexes are 0 to 64.
            BufferIn = new byte[65];
            BufferOut = new byte[65];

            TEMPBufferIn = new byte[65];
            TEMPBufferOut = new byte[65];

            // Each array of size N+1 holds slots 0 to N, for example 200001 gives 0 to 200000, and
            // every slot starts as null.
            part1BobbinPosStore = new object[200001];
            part2FeedPosStore = new object[200001];
            part3SpeedPosStore = new object[200001];
            commentsinline = new object[200001];
            bigstorestring = new object[2000001];
            originalcommand = new object[100001];

            ok3jog = 0;
            G5inscript = 0;
            counterwind3 = new object[100001];
            datalines = new object[300001];
            abramp = 0;
            readflash = 0;
            bufferCs = 0;
            ReadFF = 0;
            Rndm = new System.Random();
            btByte = new byte[5];
            myStopwatch = new System.Diagnostics.Stopwatch();
            // The stopwatch has not been started yet, so elapsed is TimeSpan.Zero.
            elapsed = myStopwatch.Elapsed;

            InitializeComponent();
        }

        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                // Sits in finally so the base form is still disposed even if disposing components
                // throws.
                base.Dispose(disposing);
            }
        }
    }
}
