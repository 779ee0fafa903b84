namespace RENLEVIK
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class frmUSB : global::System.Windows.Forms.Form
	{

		internal virtual global::System.Windows.Forms.Button MoreAddcommand
		{
			get
			{
				return _MoreAddcommand;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.MoreAddcommand_Click;
				if (_MoreAddcommand != null)
				 {
					_MoreAddcommand.Click -= eventHandler;
				}

				_MoreAddcommand = value;
				if (_MoreAddcommand != null)
				 {
					_MoreAddcommand.Click += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.CheckBox AddPauseMessageCheck
		{
			get
			{
				return _AddPauseMessageCheck;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.AddPauseMessageCheck_click;
				if (_AddPauseMessageCheck != null)
				 {
					_AddPauseMessageCheck.Click -= eventHandler;
				}

				_AddPauseMessageCheck = value;
				if (_AddPauseMessageCheck != null)
				 {
					_AddPauseMessageCheck.Click += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.TextBox ADcomment
		{
			get
			{
				return _ADcomment;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.ADcomment_TextChanged;
				if (_ADcomment != null)
				 {
					_ADcomment.TextChanged -= eventHandler;
				}

				_ADcomment = value;
				if (_ADcomment != null)
				 {
					_ADcomment.TextChanged += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.TextBox ADpauseMessage
		{
			get
			{
				return _ADpauseMessage;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.ADpauseMessage_TextChanged;
				if (_ADpauseMessage != null)
				 {
					_ADpauseMessage.TextChanged -= eventHandler;
				}

				_ADpauseMessage = value;
				if (_ADpauseMessage != null)
				 {
					_ADpauseMessage.TextChanged += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.CheckBox AddCommentCheck
		{
			get
			{
				return _AddCommentCheck;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.AddCommentCheck_click;
				if (_AddCommentCheck != null)
				 {
					_AddCommentCheck.Click -= eventHandler;
				}

				_AddCommentCheck = value;
				if (_AddCommentCheck != null)
				 {
					_AddCommentCheck.Click += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.Button morecommands
		{
			get
			{
				return _morecommands;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.morecommands_Click;
				if (_morecommands != null)
				 {
					_morecommands.Click -= eventHandler;
				}

				_morecommands = value;
				if (_morecommands != null)
				 {
					_morecommands.Click += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.Button Button56
		{
			get
			{
				return _Button56;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.Button56_Click;
				if (_Button56 != null)
				 {
					_Button56.Click -= eventHandler;
				}

				_Button56 = value;
				if (_Button56 != null)
				 {
					_Button56.Click += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.Button Reset2
		{
			get
			{
				return _Reset2;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.Reset2_Click;
				if (_Reset2 != null)
				 {
					_Reset2.Click -= eventHandler;
				}

				_Reset2 = value;
				if (_Reset2 != null)
				 {
					_Reset2.Click += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.Label scriptloaded
		{
			get
			{
				return _scriptloaded;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_scriptloaded = value;
			}
		}
		internal virtual global::System.Windows.Forms.Label Label189
		{
			get
			{
				return _Label189;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label189 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Label Label63
		{
			get
			{
				return _Label63;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label63 = value;
			}
		}
		internal virtual global::System.Windows.Forms.GroupBox GroupBox10
		{
			get
			{
				return _GroupBox10;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox10 = value;
			}
		}
		internal virtual global::System.Windows.Forms.RadioButton ASADRadioButton10
		{
			get
			{
				return _ASADRadioButton10;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ASADRadioButton10 = value;
			}
		}
		internal virtual global::System.Windows.Forms.RadioButton ASADFinishRampT
		{
			get
			{
				return _ASADFinishRampT;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ASADFinishRampT = value;
			}
		}
		internal virtual global::System.Windows.Forms.GroupBox GroupBox11
		{
			get
			{
				return _GroupBox11;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox11 = value;
			}
		}
		internal virtual global::System.Windows.Forms.RadioButton ASADStartramp
		{
			get
			{
				return _ASADStartramp;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ASADStartramp = value;
			}
		}
		internal virtual global::System.Windows.Forms.RadioButton ASADstartrampT
		{
			get
			{
				return _ASADstartrampT;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ASADstartrampT = value;
			}
		}
		internal virtual global::System.Windows.Forms.GroupBox GroupBox12
		{
			get
			{
				return _GroupBox12;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox12 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Label Label61
		{
			get
			{
				return _Label61;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label61 = value;
			}
		}
		internal virtual global::System.Windows.Forms.TextBox ASADSpeedco
		{
			get
			{
				return _ASADSpeedco;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ASADSpeedco = value;
			}
		}
		internal virtual global::System.Windows.Forms.Button Button7
		{
			get
			{
				return _Button7;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.Button7_Click_1;
				if (_Button7 != null)
				 {
					_Button7.Click -= eventHandler;
				}

				_Button7 = value;
				if (_Button7 != null)
				 {
					_Button7.Click += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.GroupBox GroupBox14
		{
			get
			{
				return _GroupBox14;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox14 = value;
			}
		}
		internal virtual global::System.Windows.Forms.TextBox ASBobbindegree2
		{
			get
			{
				return _ASBobbindegree2;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.ASBobbindegree2_click;
				if (_ASBobbindegree2 != null)
				 {
					_ASBobbindegree2.Click -= eventHandler;
				}

				_ASBobbindegree2 = value;
				if (_ASBobbindegree2 != null)
				 {
					_ASBobbindegree2.Click += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.Button Button17
		{
			get
			{
				return _Button17;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.Button17_Click;
				if (_Button17 != null)
				 {
					_Button17.Click -= eventHandler;
				}

				_Button17 = value;
				if (_Button17 != null)
				 {
					_Button17.Click += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.Button Button16
		{
			get
			{
				return _Button16;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.Button16_Click;
				if (_Button16 != null)
				 {
					_Button16.Click -= eventHandler;
				}

				_Button16 = value;
				if (_Button16 != null)
				 {
					_Button16.Click += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.Label Label64
		{
			get
			{
				return _Label64;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label64 = value;
			}
		}
		internal virtual global::System.Windows.Forms.GroupBox GroupBox15
		{
			get
			{
				return _GroupBox15;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox15 = value;
			}
		}
		internal virtual global::System.Windows.Forms.RadioButton ASADRadioButton7
		{
			get
			{
				return _ASADRadioButton7;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ASADRadioButton7 = value;
			}
		}
		internal virtual global::System.Windows.Forms.RadioButton ASADPauseCo
		{
			get
			{
				return _ASADPauseCo;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ASADPauseCo = value;
			}
		}
		internal virtual global::System.Windows.Forms.GroupBox GroupBox16
		{
			get
			{
				return _GroupBox16;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox16 = value;
			}
		}
		internal virtual global::System.Windows.Forms.RadioButton ASADRadioButton5
		{
			get
			{
				return _ASADRadioButton5;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ASADRadioButton5 = value;
			}
		}
		internal virtual global::System.Windows.Forms.RadioButton ASADWireRight
		{
			get
			{
				return _ASADWireRight;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ASADWireRight = value;
			}
		}
		internal virtual global::System.Windows.Forms.GroupBox GroupBox17
		{
			get
			{
				return _GroupBox17;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox17 = value;
			}
		}
		internal virtual global::System.Windows.Forms.RadioButton ASADDIRCCW
		{
			get
			{
				return _ASADDIRCCW;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ASADDIRCCW = value;
			}
		}
		internal virtual global::System.Windows.Forms.RadioButton ASADDIRCW
		{
			get
			{
				return _ASADDIRCW;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ASADDIRCW = value;
			}
		}
		internal virtual global::System.Windows.Forms.GroupBox GroupBox18
		{
			get
			{
				return _GroupBox18;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox18 = value;
			}
		}
		internal virtual global::System.Windows.Forms.TextBox ASADwiresize2
		{
			get
			{
				return _ASADwiresize2;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ASADwiresize2 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Label Label62
		{
			get
			{
				return _Label62;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label62 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Button analyse
		{
			get
			{
				return _analyse;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.analyse_Click;
				if (_analyse != null)
				 {
					_analyse.Click -= eventHandler;
				}

				_analyse = value;
				if (_analyse != null)
				 {
					_analyse.Click += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.GroupBox GroupBox9
		{
			get
			{
				return _GroupBox9;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox9 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Label Label59
		{
			get
			{
				return _Label59;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label59 = value;
			}
		}
		internal virtual global::System.Windows.Forms.TextBox ADOffsetMM
		{
			get
			{
				return _ADOffsetMM;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.ADOffsetMM_click;
				if (_ADOffsetMM != null)
				 {
					_ADOffsetMM.Click -= eventHandler;
				}

				_ADOffsetMM = value;
				if (_ADOffsetMM != null)
				 {
					_ADOffsetMM.Click += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.Label Label60
		{
			get
			{
				return _Label60;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label60 = value;
			}
		}
		internal virtual global::System.Windows.Forms.CheckBox CheckBox1
		{
			get
			{
				return _CheckBox1;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.CheckBox1_CheckedChanged;
				if (_CheckBox1 != null)
				 {
					_CheckBox1.CheckedChanged -= eventHandler;
				}

				_CheckBox1 = value;
				if (_CheckBox1 != null)
				 {
					_CheckBox1.CheckedChanged += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.GroupBox GroupBox1
		{
			get
			{
				return _GroupBox1;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox1 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Button ADButton11
		{
			get
			{
				return _ADButton11;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.ADButton11_Click;
				if (_ADButton11 != null)
				 {
					_ADButton11.Click -= eventHandler;
				}

				_ADButton11 = value;
				if (_ADButton11 != null)
				 {
					_ADButton11.Click += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.Button ADButton9
		{
			get
			{
				return _ADButton9;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.ADButton9_Click;
				if (_ADButton9 != null)
				 {
					_ADButton9.Click -= eventHandler;
				}

				_ADButton9 = value;
				if (_ADButton9 != null)
				 {
					_ADButton9.Click += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.ComboBox ADComboBox1
		{
			get
			{
				return _ADComboBox1;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.ADComboBox1_SelectedIndexChanged;
				if (_ADComboBox1 != null)
				 {
					_ADComboBox1.SelectedIndexChanged -= eventHandler;
				}

				_ADComboBox1 = value;
				if (_ADComboBox1 != null)
				 {
					_ADComboBox1.SelectedIndexChanged += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.GroupBox GroupBox5
		{
			get
			{
				return _GroupBox5;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox5 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Label Label35
		{
			get
			{
				return _Label35;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label35 = value;
			}
		}
		internal virtual global::System.Windows.Forms.TextBox ADincrements
		{
			get
			{
				return _ADincrements;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.ADincrements_TextChanged;
				global::System.EventHandler eventHandler1 = this.ADincrements_click;
				if (_ADincrements != null)
				{
					_ADincrements.TextChanged -= eventHandler;
					_ADincrements.Click -= eventHandler1;
				}

				_ADincrements = value;
				if (_ADincrements != null)
				{
					_ADincrements.TextChanged += eventHandler;
					_ADincrements.Click += eventHandler1;
				}

			}
		}
		internal virtual global::System.Windows.Forms.TextBox ADramppause
		{
			get
			{
				return _ADramppause;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.ADramppause_TextChanged;
				global::System.EventHandler eventHandler1 = this.ADramppause_click;
				if (_ADramppause != null)
				{
					_ADramppause.TextChanged -= eventHandler;
					_ADramppause.Click -= eventHandler1;
				}

				_ADramppause = value;
				if (_ADramppause != null)
				{
					_ADramppause.TextChanged += eventHandler;
					_ADramppause.Click += eventHandler1;
				}

			}
		}
		internal virtual global::System.Windows.Forms.Label Label42
		{
			get
			{
				return _Label42;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label42 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Button ADLoadScript
		{
			get
			{
				return _ADLoadScript;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.ADLoadScript_Click;
				if (_ADLoadScript != null)
				 {
					_ADLoadScript.Click -= eventHandler;
				}

				_ADLoadScript = value;
				if (_ADLoadScript != null)
				 {
					_ADLoadScript.Click += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.Button ADSaveScript
		{
			get
			{
				return _ADSaveScript;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.ADSaveScript_Click;
				if (_ADSaveScript != null)
				 {
					_ADSaveScript.Click -= eventHandler;
				}

				_ADSaveScript = value;
				if (_ADSaveScript != null)
				 {
					_ADSaveScript.Click += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.Label Label123
		{
			get
			{
				return _Label123;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label123 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Label replyback
		{
			get
			{
				return _replyback;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_replyback = value;
			}
		}
		internal virtual global::System.Windows.Forms.Label Label44
		{
			get
			{
				return _Label44;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label44 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Button ADclearwindow
		{
			get
			{
				return _ADclearwindow;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.ADclearwindow_Click;
				if (_ADclearwindow != null)
				 {
					_ADclearwindow.Click -= eventHandler;
				}

				_ADclearwindow = value;
				if (_ADclearwindow != null)
				 {
					_ADclearwindow.Click += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.Label Label46
		{
			get
			{
				return _Label46;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label46 = value;
			}
		}
		internal virtual global::System.Windows.Forms.TextBox TextBox11
		{
			get
			{
				return _TextBox11;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_TextBox11 = value;
			}
		}
		internal virtual global::System.Windows.Forms.RichTextBox ScriptWindow
		{
			get
			{
				return _ScriptWindow;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.ScriptWindow_TextChanged;
				if (_ScriptWindow != null)
				 {
					_ScriptWindow.TextChanged -= eventHandler;
				}

				_ScriptWindow = value;
				if (_ScriptWindow != null)
				 {
					_ScriptWindow.TextChanged += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.GroupBox ADGroupBox17
		{
			get
			{
				return _ADGroupBox17;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ADGroupBox17 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Label editing2
		{
			get
			{
				return _editing2;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_editing2 = value;
			}
		}
		internal virtual global::System.Windows.Forms.PictureBox PictureBox13
		{
			get
			{
				return _PictureBox13;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox13 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Button Button20
		{
			get
			{
				return _Button20;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.Button20_Click;
				if (_Button20 != null)
				 {
					_Button20.Click -= eventHandler;
				}

				_Button20 = value;
				if (_Button20 != null)
				 {
					_Button20.Click += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.CheckBox ADmsover
		{
			get
			{
				return _ADmsover;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.ADmsover_CheckedChanged;
				if (_ADmsover != null)
				 {
					_ADmsover.CheckedChanged -= eventHandler;
				}

				_ADmsover = value;
				if (_ADmsover != null)
				 {
					_ADmsover.CheckedChanged += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.CheckBox ADreturntozero
		{
			get
			{
				return _ADreturntozero;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.ADreturntozero_CheckedChanged;
				if (_ADreturntozero != null)
				 {
					_ADreturntozero.CheckedChanged -= eventHandler;
				}

				_ADreturntozero = value;
				if (_ADreturntozero != null)
				 {
					_ADreturntozero.CheckedChanged += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.Button Button8
		{
			get
			{
				return _Button8;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.Button8_Click_1;
				if (_Button8 != null)
				 {
					_Button8.Click -= eventHandler;
				}

				_Button8 = value;
				if (_Button8 != null)
				 {
					_Button8.Click += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.Label ADRPMBOX
		{
			get
			{
				return _ADRPMBOX;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ADRPMBOX = value;
			}
		}
		internal virtual global::System.Windows.Forms.Button Button14
		{
			get
			{
				return _Button14;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler eventHandler = this.Button14_Click;
				if (_Button14 != null)
				 {
					_Button14.Click -= eventHandler;
				}

				_Button14 = value;
				if (_Button14 != null)
				 {
					_Button14.Click += eventHandler;
				}

			}
		}
		internal virtual global::System.Windows.Forms.Label Label48
		{
			get
			{
				return _Label48;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label48 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Label ADwindingsscript
		{
			get
			{
				return _ADwindingsscript;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ADwindingsscript = value;
			}
		}
		internal virtual global::System.Windows.Forms.Label ADFpos
		{
			get
			{
				return _ADFpos;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ADFpos = value;
			}
		}
		internal virtual global::System.Windows.Forms.Label ADLabel8
		{
			get
			{
				return _ADLabel8;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ADLabel8 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Label Label70
		{
			get
			{
				return _Label70;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label70 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Label Label51
		{
			get
			{
				return _Label51;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label51 = value;
			}
		}
		internal virtual global::System.Windows.Forms.Label Label52
		{
			get
			{
				return _Label52;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label52 = value;
			}
		}
		internal virtual global::System.Windows.Forms.GroupBox ADGroupBox24
		{
			get
			{
				return _ADGroupBox24;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ADGroupBox24 = value;
			}
		}
		internal virtual global::System.Windows.Forms.RadioButton ADRadioButton10
		{
			get
			{
				return _ADRadioButton10;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ADRadioButton10 = value;
			}
		}
		internal virtual global::System.Windows.Forms.RadioButton ADFinishRampT
		{
			get
			{
				return _ADFinishRampT;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ADFinishRampT = value;
			}
		}
		internal virtual global::System.Windows.Forms.GroupBox ADGroupBox27
		{
			get
			{
				return _ADGroupBox27;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ADGroupBox27 = value;
			}
		}
		internal virtual global::System.Windows.Forms.RadioButton ADStartramp
		{
			get
			{
				return _ADStartramp;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ADStartramp = value;
			}
		}
	}
}
