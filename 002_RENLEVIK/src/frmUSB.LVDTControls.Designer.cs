namespace RENLEVIK
{
    public partial class frmUSB : System.Windows.Forms.Form
    {
        internal virtual System.Windows.Forms.Label Label206 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label207 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label208 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.TextBox SeekFspeed { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.TextBox XTresult
        {
            get
            {
                return _XTresult;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(XTresult_TextChanged);
                if (_XTresult != null)
                {
                    _XTresult.TextChanged -= value1;
                }

                _XTresult = value;
                if (_XTresult != null)
                {
                    _XTresult.TextChanged += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.TextBox YTresult
        {
            get
            {
                return _YTresult;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(YTresult_TextChanged);
                if (_YTresult != null)
                {
                    _YTresult.TextChanged -= value1;
                }

                _YTresult = value;
                if (_YTresult != null)
                {
                    _YTresult.TextChanged += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.TextBox YpulsebackbufferPrev
        {
            get
            {
                return _YpulsebackbufferPrev;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(YpulsebackbufferPrev_TextChanged);
                if (_YpulsebackbufferPrev != null)
                {
                    _YpulsebackbufferPrev.TextChanged -= value1;
                }

                _YpulsebackbufferPrev = value;
                if (_YpulsebackbufferPrev != null)
                {
                    _YpulsebackbufferPrev.TextChanged += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.TextBox XpulsebackbufferPrev
        {
            get
            {
                return _XpulsebackbufferPrev;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(XpulsebackbufferPrev_TextChanged);
                if (_XpulsebackbufferPrev != null)
                {
                    _XpulsebackbufferPrev.TextChanged -= value1;
                }

                _XpulsebackbufferPrev = value;
                if (_XpulsebackbufferPrev != null)
                {
                    _XpulsebackbufferPrev.TextChanged += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.RadioButton constantvelocity
        {
            get
            {
                return _constantvelocity;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(constantvelocity_Clicked);
                if (_constantvelocity != null)
                {
                    _constantvelocity.CheckedChanged -= value1;
                }

                _constantvelocity = value;
                if (_constantvelocity != null)
                {
                    _constantvelocity.CheckedChanged += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.RadioButton ExactStop
        {
            get
            {
                return _ExactStop;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(ExactStop_clicked);
                if (_ExactStop != null)
                {
                    _ExactStop.CheckedChanged -= value1;
                }

                _ExactStop = value;
                if (_ExactStop != null)
                {
                    _ExactStop.CheckedChanged += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.Panel LVDTPanel { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Button LVDTclick
        {
            get
            {
                return _LVDTclick;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(LVDTclick_Click);
                if (_LVDTclick != null)
                {
                    _LVDTclick.Click -= value1;
                }

                _LVDTclick = value;
                if (_LVDTclick != null)
                {
                    _LVDTclick.Click += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.Button LVDTCalculate3
        {
            get
            {
                return _LVDTCalculate3;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(LVDTCalculate3_Click);
                if (_LVDTCalculate3 != null)
                {
                    _LVDTCalculate3.Click -= value1;
                }

                _LVDTCalculate3 = value;
                if (_LVDTCalculate3 != null)
                {
                    _LVDTCalculate3.Click += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.GroupBox GroupBox27 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label209 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label210 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.TextBox LVDTTraversemotorresolution { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label211 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label212 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.TextBox LVDTSpindleMotorResolution { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.GroupBox GroupBox34 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label213 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.TextBox LVDTTurnPerInch
        {
            get
            {
                return _LVDTTurnPerInch;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(LVDTTurnPerInch_TextChanged);
                if (_LVDTTurnPerInch != null)
                {
                    _LVDTTurnPerInch.TextChanged -= value1;
                }

                _LVDTTurnPerInch = value;
                if (_LVDTTurnPerInch != null)
                {
                    _LVDTTurnPerInch.TextChanged += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.Label Label214 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label215 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.TextBox LVDTwindingwidthcalculated { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label216 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.TextBox LVDTSegments
        {
            get
            {
                return _LVDTSegments;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(LVDTSegments_TextChanged);
                if (_LVDTSegments != null)
                {
                    _LVDTSegments.TextChanged -= value1;
                }

                _LVDTSegments = value;
                if (_LVDTSegments != null)
                {
                    _LVDTSegments.TextChanged += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.Label Label217 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.TextBox LVDTWindingWidth
        {
            get
            {
                return _LVDTWindingWidth;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(LVDTWindingWidth_TextChanged);
                if (_LVDTWindingWidth != null)
                {
                    _LVDTWindingWidth.TextChanged -= value1;
                }

                _LVDTWindingWidth = value;
                if (_LVDTWindingWidth != null)
                {
                    _LVDTWindingWidth.TextChanged += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.TextBox LVDTRPMout
        {
            get
            {
                return _LVDTRPMout;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(LVDTRPMout_TextChanged);
                if (_LVDTRPMout != null)
                {
                    _LVDTRPMout.TextChanged -= value1;
                }

                _LVDTRPMout = value;
                if (_LVDTRPMout != null)
                {
                    _LVDTRPMout.TextChanged += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.Label Label218 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label219 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label220 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.TextBox LVDTSegmentWidth { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label221 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label222 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.TextBox LVDTSlope
        {
            get
            {
                return _LVDTSlope;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(LVDTSlope_TextChanged);
                if (_LVDTSlope != null)
                {
                    _LVDTSlope.TextChanged -= value1;
                }

                _LVDTSlope = value;
                if (_LVDTSlope != null)
                {
                    _LVDTSlope.TextChanged += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.DataGridView DataGridView1 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn Segment { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn TurnPS { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn TPS { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn Pitch { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn Pichmm { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn XPosition { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn Traverseposmm { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.DataGridViewTextBoxColumn RPM { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label223 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.RichTextBox LVDTRichTextBox1 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Button NEXTButton
        {
            get
            {
                return _NEXTButton;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(NEXTButton_Click);
                if (_NEXTButton != null)
                {
                    _NEXTButton.Click -= value1;
                }

                _NEXTButton = value;
                if (_NEXTButton != null)
                {
                    _NEXTButton.Click += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.Button Button40
        {
            get
            {
                return _Button40;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(Button40_Click);
                if (_Button40 != null)
                {
                    _Button40.Click -= value1;
                }

                _Button40 = value;
                if (_Button40 != null)
                {
                    _Button40.Click += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.RadioButton RadioButton2
        {
            get
            {
                return _RadioButton2;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(RadioButton2_CheckedChanged);
                if (_RadioButton2 != null)
                {
                    _RadioButton2.CheckedChanged -= value1;
                }

                _RadioButton2 = value;
                if (_RadioButton2 != null)
                {
                    _RadioButton2.CheckedChanged += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.RadioButton MCcalc
        {
            get
            {
                return _MCcalc;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(MCcalc_CheckedChanged);
                if (_MCcalc != null)
                {
                    _MCcalc.CheckedChanged -= value1;
                }

                _MCcalc = value;
                if (_MCcalc != null)
                {
                    _MCcalc.CheckedChanged += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.Label Label225 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label224 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.TextBox LVDTWireSize
        {
            get
            {
                return _LVDTWireSize;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(LVDTWireSize_TextChanged);
                if (_LVDTWireSize != null)
                {
                    _LVDTWireSize.TextChanged -= value1;
                }

                _LVDTWireSize = value;
                if (_LVDTWireSize != null)
                {
                    _LVDTWireSize.TextChanged += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.Panel Anapanel { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Button Button45
        {
            get
            {
                return _Button45;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(Button45_Click);
                if (_Button45 != null)
                {
                    _Button45.Click -= value1;
                }

                _Button45 = value;
                if (_Button45 != null)
                {
                    _Button45.Click += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.Button Button46
        {
            get
            {
                return _Button46;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(Button46_Click);
                if (_Button46 != null)
                {
                    _Button46.Click -= value1;
                }

                _Button46 = value;
                if (_Button46 != null)
                {
                    _Button46.Click += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.Label Label226 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.GroupBox GroupBox35 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label227 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label228 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.TextBox ANATraversemotorresolution { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label229 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label230 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.TextBox ANASpindleMotorResolution { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.RichTextBox ANARichTextBox2 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Button ANAButton1
        {
            get
            {
                return _ANAButton1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(ANAButton1_Click);
                if (_ANAButton1 != null)
                {
                    _ANAButton1.Click -= value1;
                }

                _ANAButton1 = value;
                if (_ANAButton1 != null)
                {
                    _ANAButton1.Click += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.DataGridView ANADataGridView1 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.RichTextBox ANARichTextBox1 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.TextBox layers
        {
            get
            {
                return _layers;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(layers_TextChanged);
                if (_layers != null)
                {
                    _layers.TextChanged -= value1;
                }

                _layers = value;
                if (_layers != null)
                {
                    _layers.TextChanged += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.Label Label231 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.GroupBox GroupBox36 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label233 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.TextBox rpmsteps
        {
            get
            {
                return _rpmsteps;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(rpmsteps_TextChanged);
                if (_rpmsteps != null)
                {
                    _rpmsteps.TextChanged -= value1;
                }

                _rpmsteps = value;
                if (_rpmsteps != null)
                {
                    _rpmsteps.TextChanged += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.Timer Timer4
        {
            get
            {
                return _Timer4;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(Timer4_Tick);
                if (_Timer4 != null)
                {
                    _Timer4.Tick -= value1;
                }

                _Timer4 = value;
                if (_Timer4 != null)
                {
                    _Timer4.Tick += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.RichTextBox FRRichTextBox5 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label236 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label234 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label237 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.Label Label238 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }

        internal virtual System.Windows.Forms.TextBox rampturns
        {
            get
            {
                return _rampturns;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(rampturns_TextChanged);
                if (_rampturns != null)
                {
                    _rampturns.TextChanged -= value1;
                }

                _rampturns = value;
                if (_rampturns != null)
                {
                    _rampturns.TextChanged += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.Button ProID
        {
            get
            {
                return _ProID;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(ProID_Click);
                if (_ProID != null)
                {
                    _ProID.Click -= value1;
                }

                _ProID = value;
                if (_ProID != null)
                {
                    _ProID.Click += value1;
                }
            }
        }

        internal virtual System.Windows.Forms.Label Label239 { get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)] set; }
    }
}
