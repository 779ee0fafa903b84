using Microsoft.VisualBasic.CompilerServices;
namespace RENLEVIK
{
    public partial class frmUSB : System.Windows.Forms.Form
    {
        private System.Windows.Forms.Label _Label15;

        internal virtual System.Windows.Forms.Label Label15
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label15;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label15 = value;
            }
        }

        private System.Windows.Forms.TextBox _datacalc;

        internal virtual System.Windows.Forms.TextBox datacalc
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _datacalc;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _datacalc = value;
            }
        }

        private System.Windows.Forms.TextBox _XssFreq;

        internal virtual System.Windows.Forms.TextBox XssFreq
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _XssFreq;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler evHandler = new System.EventHandler(XssFreq_TextChanged);
                if (_XssFreq != null)
                {
                    _XssFreq.TextChanged -= evHandler;
                }

                _XssFreq = value;
                if (_XssFreq != null)
                {
                    _XssFreq.TextChanged += evHandler;
                }
            }
        }

        private System.Windows.Forms.TextBox _TextBox1;

        internal virtual System.Windows.Forms.TextBox TextBox1
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _TextBox1;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _TextBox1 = value;
            }
        }

        private System.Windows.Forms.Label _Label27;

        internal virtual System.Windows.Forms.Label Label27
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label27;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label27 = value;
            }
        }

        private System.Windows.Forms.TextBox _X_Speed;

        internal virtual System.Windows.Forms.TextBox X_Speed
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _X_Speed;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _X_Speed = value;
            }
        }

        private System.Windows.Forms.TextBox _xddscalc;

        internal virtual System.Windows.Forms.TextBox xddscalc
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _xddscalc;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _xddscalc = value;
            }
        }

        private System.Windows.Forms.Label _Label30;

        internal virtual System.Windows.Forms.Label Label30
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label30;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label30 = value;
            }
        }

        private System.Windows.Forms.TextBox _XssFreqRAW;

        internal virtual System.Windows.Forms.TextBox XssFreqRAW
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _XssFreqRAW;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _XssFreqRAW = value;
            }
        }

        private System.Windows.Forms.Label _Label31;

        internal virtual System.Windows.Forms.Label Label31
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label31;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label31 = value;
            }
        }

        private System.Windows.Forms.Label _Label45;

        internal virtual System.Windows.Forms.Label Label45
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label45;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label45 = value;
            }
        }

        private System.Windows.Forms.Label _Label47;

        internal virtual System.Windows.Forms.Label Label47
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label47;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label47 = value;
            }
        }

        private System.Windows.Forms.TextBox _xpulses;

        internal virtual System.Windows.Forms.TextBox xpulses
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _xpulses;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _xpulses = value;
            }
        }

        private System.Windows.Forms.Label _Label17;

        internal virtual System.Windows.Forms.Label Label17
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label17;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label17 = value;
            }
        }

        private System.Windows.Forms.TextBox _TextBox4;

        internal virtual System.Windows.Forms.TextBox TextBox4
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _TextBox4;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _TextBox4 = value;
            }
        }

        private System.Windows.Forms.TextBox _Y_speed;

        internal virtual System.Windows.Forms.TextBox Y_speed
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Y_speed;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Y_speed = value;
            }
        }

        private System.Windows.Forms.Label _Label50;

        internal virtual System.Windows.Forms.Label Label50
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label50;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label50 = value;
            }
        }

        private System.Windows.Forms.TextBox _YssFreqRAW;

        internal virtual System.Windows.Forms.TextBox YssFreqRAW
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _YssFreqRAW;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _YssFreqRAW = value;
            }
        }

        private System.Windows.Forms.Label _Label16;

        internal virtual System.Windows.Forms.Label Label16
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label16;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label16 = value;
            }
        }

        private System.Windows.Forms.TextBox _ypulses;

        internal virtual System.Windows.Forms.TextBox ypulses
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _ypulses;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _ypulses = value;
            }
        }

        private System.Windows.Forms.Label _Label18;

        internal virtual System.Windows.Forms.Label Label18
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label18;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label18 = value;
            }
        }

        private System.Windows.Forms.TextBox _YssFreq;

        internal virtual System.Windows.Forms.TextBox YssFreq
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _YssFreq;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _YssFreq = value;
            }
        }

        private System.Windows.Forms.TextBox _yddscalc;

        internal virtual System.Windows.Forms.TextBox yddscalc
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _yddscalc;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _yddscalc = value;
            }
        }

        private System.Windows.Forms.Label _Label28;

        internal virtual System.Windows.Forms.Label Label28
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label28;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label28 = value;
            }
        }

        private System.Windows.Forms.Label _Label49;

        internal virtual System.Windows.Forms.Label Label49
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label49;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label49 = value;
            }
        }

        private System.Windows.Forms.PictureBox _PictureBox10;

        internal virtual System.Windows.Forms.PictureBox PictureBox10
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _PictureBox10;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _PictureBox10 = value;
            }
        }

        private System.Windows.Forms.GroupBox _GroupBox20;

        internal virtual System.Windows.Forms.GroupBox GroupBox20
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _GroupBox20;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox20 = value;
            }
        }

        private System.Windows.Forms.TextBox _pauseboundary;

        internal virtual System.Windows.Forms.TextBox pauseboundary
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _pauseboundary;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler evHandler = new System.EventHandler(pauseboundary_TextChanged);
                if (_pauseboundary != null)
                {
                    _pauseboundary.TextChanged -= evHandler;
                }

                _pauseboundary = value;
                if (_pauseboundary != null)
                {
                    _pauseboundary.TextChanged += evHandler;
                }
            }
        }

        private System.Windows.Forms.Label _Label164;

        internal virtual System.Windows.Forms.Label Label164
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label164;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label164 = value;
            }
        }

        private System.Windows.Forms.RadioButton _RawDDS;

        internal virtual System.Windows.Forms.RadioButton RawDDS
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _RawDDS;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _RawDDS = value;
            }
        }

        private System.Windows.Forms.CheckBox _keepalive;

        internal virtual System.Windows.Forms.CheckBox keepalive
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _keepalive;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler evHandler = new System.EventHandler(keepalive_CheckedChanged);
                if (_keepalive != null)
                {
                    _keepalive.CheckedChanged -= evHandler;
                }

                _keepalive = value;
                if (_keepalive != null)
                {
                    _keepalive.CheckedChanged += evHandler;
                }
            }
        }

        private System.Windows.Forms.CheckBox _ReverseFeeder;

        internal virtual System.Windows.Forms.CheckBox ReverseFeeder
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _ReverseFeeder;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler evHandler = new System.EventHandler(ReverseFeeder_CheckedChanged);
                if (_ReverseFeeder != null)
                {
                    _ReverseFeeder.CheckedChanged -= evHandler;
                }

                _ReverseFeeder = value;
                if (_ReverseFeeder != null)
                {
                    _ReverseFeeder.CheckedChanged += evHandler;
                }
            }
        }

        private System.Windows.Forms.CheckBox _Reversebobbin;

        internal virtual System.Windows.Forms.CheckBox Reversebobbin
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Reversebobbin;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Reversebobbin = value;
            }
        }

        private System.Windows.Forms.Label _MotorConfig;

        internal virtual System.Windows.Forms.Label MotorConfig
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _MotorConfig;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler evHandler = new System.EventHandler(MotorConfig_Click);
                if (_MotorConfig != null)
                {
                    _MotorConfig.Click -= evHandler;
                }

                _MotorConfig = value;
                if (_MotorConfig != null)
                {
                    _MotorConfig.Click += evHandler;
                }
            }
        }

        private System.Windows.Forms.Label _Label85;

        internal virtual System.Windows.Forms.Label Label85
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label85;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label85 = value;
            }
        }

        private System.Windows.Forms.Label _Label112;

        internal virtual System.Windows.Forms.Label Label112
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label112;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label112 = value;
            }
        }

        private System.Windows.Forms.TextBox _BobJogSpeed;

        internal virtual System.Windows.Forms.TextBox BobJogSpeed
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _BobJogSpeed;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler evHandler = new System.EventHandler(BobJogSpeed_TextChanged);
                if (_BobJogSpeed != null)
                {
                    _BobJogSpeed.TextChanged -= evHandler;
                }

                _BobJogSpeed = value;
                if (_BobJogSpeed != null)
                {
                    _BobJogSpeed.TextChanged += evHandler;
                }
            }
        }

        private System.Windows.Forms.Label _Label108;

        internal virtual System.Windows.Forms.Label Label108
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label108;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label108 = value;
            }
        }

        private System.Windows.Forms.Button _Button34;

        internal virtual System.Windows.Forms.Button Button34
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Button34;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler evHandler = new System.EventHandler(Button34_Click);
                if (_Button34 != null)
                {
                    _Button34.Click -= evHandler;
                }

                _Button34 = value;
                if (_Button34 != null)
                {
                    _Button34.Click += evHandler;
                }
            }
        }

        private System.Windows.Forms.Label _Label68;

        internal virtual System.Windows.Forms.Label Label68
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label68;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label68 = value;
            }
        }

        private System.Windows.Forms.ComboBox _ComboBox2;

        internal virtual System.Windows.Forms.ComboBox ComboBox2
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _ComboBox2;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler evHandler = new System.EventHandler(ComboBox2_SelectedIndexChanged);
                if (_ComboBox2 != null)
                {
                    _ComboBox2.SelectedIndexChanged -= evHandler;
                }

                _ComboBox2 = value;
                if (_ComboBox2 != null)
                {
                    _ComboBox2.SelectedIndexChanged += evHandler;
                }
            }
        }

        private System.Windows.Forms.TextBox _Jogs;

        internal virtual System.Windows.Forms.TextBox Jogs
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Jogs;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler evHandler = new System.EventHandler(Jogs_TextChanged);
                if (_Jogs != null)
                {
                    _Jogs.TextChanged -= evHandler;
                }

                _Jogs = value;
                if (_Jogs != null)
                {
                    _Jogs.TextChanged += evHandler;
                }
            }
        }

        private System.Windows.Forms.Label _Label90;

        internal virtual System.Windows.Forms.Label Label90
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label90;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label90 = value;
            }
        }

        private System.Windows.Forms.Label _Label78;

        internal virtual System.Windows.Forms.Label Label78
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label78;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label78 = value;
            }
        }

        private System.Windows.Forms.Label _Label11;

        internal virtual System.Windows.Forms.Label Label11
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label11;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label11 = value;
            }
        }

        private System.Windows.Forms.CheckBox _esinstalled;

        internal virtual System.Windows.Forms.CheckBox esinstalled
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _esinstalled;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler evHandler = new System.EventHandler(esinstalled_CheckedChanged);
                if (_esinstalled != null)
                {
                    _esinstalled.CheckedChanged -= evHandler;
                }

                _esinstalled = value;
                if (_esinstalled != null)
                {
                    _esinstalled.CheckedChanged += evHandler;
                }
            }
        }

        private System.Windows.Forms.CheckBox _limitinstalled;

        internal virtual System.Windows.Forms.CheckBox limitinstalled
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _limitinstalled;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler evHandler = new System.EventHandler(limitinstalled_CheckedChanged);
                if (_limitinstalled != null)
                {
                    _limitinstalled.CheckedChanged -= evHandler;
                }

                _limitinstalled = value;
                if (_limitinstalled != null)
                {
                    _limitinstalled.CheckedChanged += evHandler;
                }
            }
        }

        private System.Windows.Forms.Button _Button27;

        internal virtual System.Windows.Forms.Button Button27
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Button27;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler evHandler = new System.EventHandler(Button27_Click);
                if (_Button27 != null)
                {
                    _Button27.Click -= evHandler;
                }

                _Button27 = value;
                if (_Button27 != null)
                {
                    _Button27.Click += evHandler;
                }
            }
        }

        private System.Windows.Forms.TextBox _ballscrewpitch;

        internal virtual System.Windows.Forms.TextBox ballscrewpitch
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _ballscrewpitch;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler evHandler = new System.EventHandler(ballscrewpitch_TextChanged);
                if (_ballscrewpitch != null)
                {
                    _ballscrewpitch.TextChanged -= evHandler;
                }

                _ballscrewpitch = value;
                if (_ballscrewpitch != null)
                {
                    _ballscrewpitch.TextChanged += evHandler;
                }
            }
        }

        private System.Windows.Forms.Label _Label74;

        internal virtual System.Windows.Forms.Label Label74
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label74;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label74 = value;
            }
        }

        private System.Windows.Forms.TextBox _FeederStepsPerRev;

        internal virtual System.Windows.Forms.TextBox FeederStepsPerRev
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _FeederStepsPerRev;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler evHandler = new System.EventHandler(FeederStepsPerRev_TextChanged);
                if (_FeederStepsPerRev != null)
                {
                    _FeederStepsPerRev.TextChanged -= evHandler;
                }

                _FeederStepsPerRev = value;
                if (_FeederStepsPerRev != null)
                {
                    _FeederStepsPerRev.TextChanged += evHandler;
                }
            }
        }

        private System.Windows.Forms.Label _Label73;

        internal virtual System.Windows.Forms.Label Label73
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label73;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label73 = value;
            }
        }

        private System.Windows.Forms.TextBox _speedmultiplier;

        internal virtual System.Windows.Forms.TextBox speedmultiplier
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _speedmultiplier;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _speedmultiplier = value;
            }
        }

        private System.Windows.Forms.Label _Label10;

        internal virtual System.Windows.Forms.Label Label10
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label10;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label10 = value;
            }
        }

        private System.Windows.Forms.TextBox _stepsrev;

        internal virtual System.Windows.Forms.TextBox stepsrev
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _stepsrev;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler evHandler = new System.EventHandler(stepsrev_TextChanged);
                if (_stepsrev != null)
                {
                    _stepsrev.TextChanged -= evHandler;
                }

                _stepsrev = value;
                if (_stepsrev != null)
                {
                    _stepsrev.TextChanged += evHandler;
                }
            }
        }

        private System.Windows.Forms.Label _Label19;

        internal virtual System.Windows.Forms.Label Label19
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label19;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label19 = value;
            }
        }

        private System.Windows.Forms.TextBox _stepmm;

        internal virtual System.Windows.Forms.TextBox stepmm
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _stepmm;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _stepmm = value;
            }
        }

        private System.Windows.Forms.Label _Label37;

        internal virtual System.Windows.Forms.Label Label37
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label37;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label37 = value;
            }
        }

        private System.Windows.Forms.TabPage _TabPage5;

        internal virtual System.Windows.Forms.TabPage TabPage5
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _TabPage5;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _TabPage5 = value;
            }
        }

        private System.Windows.Forms.GroupBox _GroupBox29;

        internal virtual System.Windows.Forms.GroupBox GroupBox29
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _GroupBox29;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox29 = value;
            }
        }

        private System.Windows.Forms.Label _Label136;

        internal virtual System.Windows.Forms.Label Label136
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label136;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label136 = value;
            }
        }

        private System.Windows.Forms.TextBox _MaxManualRPM;

        internal virtual System.Windows.Forms.TextBox MaxManualRPM
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _MaxManualRPM;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler evHandler = new System.EventHandler(MaxManualRPM_TextChanged);
                if (_MaxManualRPM != null)
                {
                    _MaxManualRPM.TextChanged -= evHandler;
                }

                _MaxManualRPM = value;
                if (_MaxManualRPM != null)
                {
                    _MaxManualRPM.TextChanged += evHandler;
                }
            }
        }

        private System.Windows.Forms.Button _Button57;

        internal virtual System.Windows.Forms.Button Button57
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Button57;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler evHandler = new System.EventHandler(Button57_Click);
                if (_Button57 != null)
                {
                    _Button57.Click -= evHandler;
                }

                _Button57 = value;
                if (_Button57 != null)
                {
                    _Button57.Click += evHandler;
                }
            }
        }

        private System.Windows.Forms.PictureBox _PictureBox14;

        internal virtual System.Windows.Forms.PictureBox PictureBox14
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _PictureBox14;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _PictureBox14 = value;
            }
        }

        private System.Windows.Forms.GroupBox _GroupBox30;

        internal virtual System.Windows.Forms.GroupBox GroupBox30
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _GroupBox30;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GroupBox30 = value;
            }
        }

        private System.Windows.Forms.RadioButton _RadioButton1;

        internal virtual System.Windows.Forms.RadioButton RadioButton1
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _RadioButton1;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _RadioButton1 = value;
            }
        }

        private System.Windows.Forms.RadioButton _Manualforward;

        internal virtual System.Windows.Forms.RadioButton Manualforward
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Manualforward;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Manualforward = value;
            }
        }

        private System.Windows.Forms.Label _Label100;

        internal virtual System.Windows.Forms.Label Label100
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label100;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label100 = value;
            }
        }

        private System.Windows.Forms.ComboBox _ComboBox4;

        internal virtual System.Windows.Forms.ComboBox ComboBox4
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _ComboBox4;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler evHandler = new System.EventHandler(ComboBox4_SelectedIndexChanged);
                if (_ComboBox4 != null)
                {
                    _ComboBox4.SelectedIndexChanged -= evHandler;
                }

                _ComboBox4 = value;
                if (_ComboBox4 != null)
                {
                    _ComboBox4.SelectedIndexChanged += evHandler;
                }
            }
        }

        private System.Windows.Forms.Label _Label105;

        internal virtual System.Windows.Forms.Label Label105
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label105;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label105 = value;
            }
        }

        private System.Windows.Forms.Label _Label106;

        internal virtual System.Windows.Forms.Label Label106
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label106;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label106 = value;
            }
        }

        private System.Windows.Forms.TextBox _ManualTargetWinds;

        internal virtual System.Windows.Forms.TextBox ManualTargetWinds
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _ManualTargetWinds;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _ManualTargetWinds = value;
            }
        }

        private System.Windows.Forms.Button _Button38;

        internal virtual System.Windows.Forms.Button Button38
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Button38;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler evHandler = new System.EventHandler(Button38_Click);
                if (_Button38 != null)
                {
                    _Button38.Click -= evHandler;
                }

                _Button38 = value;
                if (_Button38 != null)
                {
                    _Button38.Click += evHandler;
                }
            }
        }

        private System.Windows.Forms.Button _Button39;

        internal virtual System.Windows.Forms.Button Button39
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Button39;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler evHandler = new System.EventHandler(Button39_Click);
                if (_Button39 != null)
                {
                    _Button39.Click -= evHandler;
                }

                _Button39 = value;
                if (_Button39 != null)
                {
                    _Button39.Click += evHandler;
                }
            }
        }

        private System.Windows.Forms.Label _Label107;

        internal virtual System.Windows.Forms.Label Label107
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label107;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label107 = value;
            }
        }

        private System.Windows.Forms.Label _ManualRPM;

        internal virtual System.Windows.Forms.Label ManualRPM
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _ManualRPM;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _ManualRPM = value;
            }
        }

        private System.Windows.Forms.Label _manreply;

        internal virtual System.Windows.Forms.Label manreply
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _manreply;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _manreply = value;
            }
        }

        private System.Windows.Forms.Label _Label114;

        internal virtual System.Windows.Forms.Label Label114
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label114;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label114 = value;
            }
        }

        private System.Windows.Forms.TextBox _manconststatus;

        internal virtual System.Windows.Forms.TextBox manconststatus
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _manconststatus;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _manconststatus = value;
            }
        }

        private System.Windows.Forms.Label _Label117;

        internal virtual System.Windows.Forms.Label Label117
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label117;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label117 = value;
            }
        }

        private System.Windows.Forms.Label _Manualwindscompleted;

        internal virtual System.Windows.Forms.Label Manualwindscompleted
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Manualwindscompleted;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Manualwindscompleted = value;
            }
        }

        private System.Windows.Forms.Label _Label118;

        internal virtual System.Windows.Forms.Label Label118
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label118;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label118 = value;
            }
        }

        private System.Windows.Forms.TabPage _TabPage2;

        internal virtual System.Windows.Forms.TabPage TabPage2
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _TabPage2;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _TabPage2 = value;
            }
        }

        private System.Windows.Forms.CheckBox _resetfeederpos;

        internal virtual System.Windows.Forms.CheckBox resetfeederpos
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _resetfeederpos;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler evHandler = new System.EventHandler(resetfeederpos_click);
                if (_resetfeederpos != null)
                {
                    _resetfeederpos.Click -= evHandler;
                }

                _resetfeederpos = value;
                if (_resetfeederpos != null)
                {
                    _resetfeederpos.Click += evHandler;
                }
            }
        }

        private System.Windows.Forms.CheckBox _addresetcountercommand;

        internal virtual System.Windows.Forms.CheckBox addresetcountercommand
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _addresetcountercommand;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler evHandler = new System.EventHandler(addresetcountercommand_click);
                if (_addresetcountercommand != null)
                {
                    _addresetcountercommand.Click -= evHandler;
                }

                _addresetcountercommand = value;
                if (_addresetcountercommand != null)
                {
                    _addresetcountercommand.Click += evHandler;
                }
            }
        }

        private System.Windows.Forms.Label _Label53;

        internal virtual System.Windows.Forms.Label Label53
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _Label53;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label53 = value;
            }
        }

        private System.Windows.Forms.CheckBox _MoreADDSTOPloopCHECK;

        internal virtual System.Windows.Forms.CheckBox MoreADDSTOPloopCHECK
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _MoreADDSTOPloopCHECK;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler evHandler = new System.EventHandler(MoreADDSTOPloopCHECK_ClickChanged);
                if (_MoreADDSTOPloopCHECK != null)
                {
                    _MoreADDSTOPloopCHECK.Click -= evHandler;
                }

                _MoreADDSTOPloopCHECK = value;
                if (_MoreADDSTOPloopCHECK != null)
                {
                    _MoreADDSTOPloopCHECK.Click += evHandler;
                }
            }
        }

        private System.Windows.Forms.TextBox _MoreLoopCount;

        internal virtual System.Windows.Forms.TextBox MoreLoopCount
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _MoreLoopCount;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _MoreLoopCount = value;
            }
        }

        private System.Windows.Forms.CheckBox _MoreAddloopCHECK;

        internal virtual System.Windows.Forms.CheckBox MoreAddloopCHECK
        {
            [global::System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _MoreAddloopCHECK;
            }

            [global::System.Diagnostics.DebuggerNonUserCode()]
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler evHandler = new System.EventHandler(MoreAddloopCHECK_Click);
                if (_MoreAddloopCHECK != null)
                {
                    _MoreAddloopCHECK.Click -= evHandler;
                }

                _MoreAddloopCHECK = value;
                if (_MoreAddloopCHECK != null)
                {
                    _MoreAddloopCHECK.Click += evHandler;
                }
            }
        }
    }
}
