using System.Runtime.CompilerServices;
using Microsoft.VisualBasic.CompilerServices;

namespace RENLEVIK
{
	public partial class frmUSB : System.Windows.Forms.Form
	{
		internal virtual System.Windows.Forms.Label Label9 {
			get { return _Label9; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label9 = value; }
		}
		internal virtual System.Windows.Forms.TextBox TextBox40 {
			get { return _TextBox40; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _TextBox40 = value; }
		}
		internal virtual System.Windows.Forms.Label oklabel {
			get { return _oklabel; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _oklabel = value; }
		}
		internal virtual System.Windows.Forms.Label Label20 {
			get { return _Label20; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label20 = value; }
		}
		internal virtual System.Windows.Forms.GroupBox GroupBox13 {
			get { return _GroupBox13; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _GroupBox13 = value; }
		}
		internal virtual System.Windows.Forms.Label editing {
			get { return _editing; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _editing = value; }
		}
		internal virtual System.Windows.Forms.Button DisengageMotors {
			get { return _DisengageMotors; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_DisengageMotors != null) {
					_DisengageMotors.Click -= Button54_Click;
				}

				_DisengageMotors = value;
				if (_DisengageMotors != null) {
					_DisengageMotors.Click += Button54_Click;
				}

			}
		}
		internal virtual System.Windows.Forms.CheckBox CheckBox3 {
			get { return _CheckBox3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_CheckBox3 != null) {
					_CheckBox3.CheckedChanged -= CheckBox3_CheckedChanged;
				}

				_CheckBox3 = value;
				if (_CheckBox3 != null) {
					_CheckBox3.CheckedChanged += CheckBox3_CheckedChanged;
				}

			}
		}
		internal virtual System.Windows.Forms.Label Label83 {
			get { return _Label83; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_Label83 != null) {
					_Label83.Click -= Label83_Click;
				}

				_Label83 = value;
				if (_Label83 != null) {
					_Label83.Click += Label83_Click;
				}

			}
		}
		internal virtual System.Windows.Forms.TextBox bobbinjogrev {
			get { return _bobbinjogrev; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_bobbinjogrev != null) {
					_bobbinjogrev.TextChanged -= bobbinjogrev_TextChanged;
					_bobbinjogrev.Click -= bobbinjogrev_click;
				}

				_bobbinjogrev = value;
				if (_bobbinjogrev != null) {
					_bobbinjogrev.TextChanged += bobbinjogrev_TextChanged;
					_bobbinjogrev.Click += bobbinjogrev_click;
				}

			}
		}
		internal virtual System.Windows.Forms.Label Label82 {
			get { return _Label82; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_Label82 != null) {
					_Label82.Click -= Label82_Click;
				}

				_Label82 = value;
				if (_Label82 != null) {
					_Label82.Click += Label82_Click;
				}

			}
		}
		internal virtual System.Windows.Forms.Label Label81 {
			get { return _Label81; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_Label81 != null) {
					_Label81.Click -= Label81_Click;
				}

				_Label81 = value;
				if (_Label81 != null) {
					_Label81.Click += Label81_Click;
				}

			}
		}
		internal virtual System.Windows.Forms.Label Label80 {
			get { return _Label80; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_Label80 != null) {
					_Label80.Click -= Label80_Click;
				}

				_Label80 = value;
				if (_Label80 != null) {
					_Label80.Click += Label80_Click;
				}

			}
		}
		internal virtual System.Windows.Forms.Label Label79 {
			get { return _Label79; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_Label79 != null) {
					_Label79.Click -= Label79_Click;
				}

				_Label79 = value;
				if (_Label79 != null) {
					_Label79.Click += Label79_Click;
				}

			}
		}
		internal virtual System.Windows.Forms.Label Label72 {
			get { return _Label72; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_Label72 != null) {
					_Label72.Click -= Label72_Click;
				}

				_Label72 = value;
				if (_Label72 != null) {
					_Label72.Click += Label72_Click;
				}

			}
		}
		internal virtual System.Windows.Forms.Button forwardbobbinjog {
			get { return _forwardbobbinjog; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_forwardbobbinjog != null) {
					_forwardbobbinjog.Click -= forwardbobbinjog_Click;
				}

				_forwardbobbinjog = value;
				if (_forwardbobbinjog != null) {
					_forwardbobbinjog.Click += forwardbobbinjog_Click;
				}

			}
		}
		internal virtual System.Windows.Forms.Button reversebobbinjog {
			get { return _reversebobbinjog; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_reversebobbinjog != null) {
					_reversebobbinjog.Click -= reversebobbinjog_Click;
				}

				_reversebobbinjog = value;
				if (_reversebobbinjog != null) {
					_reversebobbinjog.Click += reversebobbinjog_Click;
				}

			}
		}
		internal virtual System.Windows.Forms.Button homeit {
			get { return _homeit; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_homeit != null) {
					_homeit.Click -= homeit_Click;
				}

				_homeit = value;
				if (_homeit != null) {
					_homeit.Click += homeit_Click;
				}

			}
		}
		internal virtual System.Windows.Forms.Button Button18 {
			get { return _Button18; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_Button18 != null) {
					_Button18.Click -= Button18_Click;
				}

				_Button18 = value;
				if (_Button18 != null) {
					_Button18.Click += Button18_Click;
				}

			}
		}
		internal virtual System.Windows.Forms.Button Button21 {
			get { return _Button21; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_Button21 != null) {
					_Button21.Click -= Button21_Click;
				}

				_Button21 = value;
				if (_Button21 != null) {
					_Button21.Click += Button21_Click;
				}

			}
		}
		internal virtual System.Windows.Forms.Label Label5 {
			get { return _Label5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_Label5 != null) {
					_Label5.Click -= Label5_Click;
				}

				_Label5 = value;
				if (_Label5 != null) {
					_Label5.Click += Label5_Click;
				}

			}
		}
		internal virtual System.Windows.Forms.CheckBox msover {
			get { return _msover; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_msover != null) {
					_msover.CheckedChanged -= msover_CheckedChanged;
				}

				_msover = value;
				if (_msover != null) {
					_msover.CheckedChanged += msover_CheckedChanged;
				}

			}
		}
		internal virtual System.Windows.Forms.Button Button12 {
			get { return _Button12; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_Button12 != null) {
					_Button12.Click -= Button12_Click;
				}

				_Button12 = value;
				if (_Button12 != null) {
					_Button12.Click += Button12_Click;
				}

			}
		}
		internal virtual System.Windows.Forms.Button Button25 {
			get { return _Button25; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_Button25 != null) {
					_Button25.Click -= Button25_Click;
				}

				_Button25 = value;
				if (_Button25 != null) {
					_Button25.Click += Button25_Click;
				}

			}
		}
		internal virtual System.Windows.Forms.Label Label115 {
			get { return _Label115; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label115 = value; }
		}
		internal virtual System.Windows.Forms.Button Button24 {
			get { return _Button24; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_Button24 != null) {
					_Button24.Click -= Button24_Click;
				}

				_Button24 = value;
				if (_Button24 != null) {
					_Button24.Click += Button24_Click;
				}

			}
		}
		internal virtual System.Windows.Forms.TextBox TextBox39 {
			get { return _TextBox39; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_TextBox39 != null) {
					_TextBox39.Click -= TextBox39_click;
				}

				_TextBox39 = value;
				if (_TextBox39 != null) {
					_TextBox39.Click += TextBox39_click;
				}

			}
		}
		internal virtual System.Windows.Forms.Button Button19 {
			get { return _Button19; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_Button19 != null) {
					_Button19.Click -= Button19_Click;
				}

				_Button19 = value;
				if (_Button19 != null) {
					_Button19.Click += Button19_Click;
				}

			}
		}
		internal virtual System.Windows.Forms.GroupBox LoadSaveBobbin {
			get { return _LoadSaveBobbin; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _LoadSaveBobbin = value; }
		}
		internal virtual System.Windows.Forms.Button Button55 {
			get { return _Button55; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_Button55 != null) {
					_Button55.Click -= Button55_Click;
				}

				_Button55 = value;
				if (_Button55 != null) {
					_Button55.Click += Button55_Click;
				}

			}
		}
		internal virtual System.Windows.Forms.ComboBox ComboBox3 {
			get { return _ComboBox3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_ComboBox3 != null) {
					_ComboBox3.Click -= ComboBox3_Click;
					_ComboBox3.SelectedIndexChanged -= ComboBox3_SelectedIndexChanged;
				}

				_ComboBox3 = value;
				if (_ComboBox3 != null) {
					_ComboBox3.Click += ComboBox3_Click;
					_ComboBox3.SelectedIndexChanged += ComboBox3_SelectedIndexChanged;
				}

			}
		}
		internal virtual System.Windows.Forms.Button Button33 {
			get { return _Button33; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_Button33 != null) {
					_Button33.Click -= Button33_Click;
				}

				_Button33 = value;
				if (_Button33 != null) {
					_Button33.Click += Button33_Click;
				}

			}
		}
		internal virtual System.Windows.Forms.CheckBox rampeachlayer {
			get { return _rampeachlayer; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_rampeachlayer != null) {
					_rampeachlayer.CheckedChanged -= rampeachlayer_CheckedChanged;
				}

				_rampeachlayer = value;
				if (_rampeachlayer != null) {
					_rampeachlayer.CheckedChanged += rampeachlayer_CheckedChanged;
				}

			}
		}
		internal virtual System.Windows.Forms.Label Label57 {
			get { return _Label57; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label57 = value; }
		}
		internal virtual System.Windows.Forms.TextBox OffsetMM {
			get { return _OffsetMM; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_OffsetMM != null) {
					_OffsetMM.Click -= OffsetMM_click;
				}

				_OffsetMM = value;
				if (_OffsetMM != null) {
					_OffsetMM.Click += OffsetMM_click;
				}

			}
		}
		internal virtual System.Windows.Forms.Label Label58 {
			get { return _Label58; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label58 = value; }
		}
		internal virtual System.Windows.Forms.GroupBox GroupBox6 {
			get { return _GroupBox6; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _GroupBox6 = value; }
		}
		internal virtual System.Windows.Forms.Label calculatedspeed {
			get { return _calculatedspeed; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _calculatedspeed = value; }
		}
		internal virtual System.Windows.Forms.Label Label36 {
			get { return _Label36; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label36 = value; }
		}
		internal virtual System.Windows.Forms.Label Label43 {
			get { return _Label43; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label43 = value; }
		}
		internal virtual System.Windows.Forms.TextBox SpeedGB {
			get { return _SpeedGB; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_SpeedGB != null) {
					_SpeedGB.Click -= SpeedGB_click;
					_SpeedGB.TextChanged -= SpeedGB_TextChanged;
				}

				_SpeedGB = value;
				if (_SpeedGB != null) {
					_SpeedGB.Click += SpeedGB_click;
					_SpeedGB.TextChanged += SpeedGB_TextChanged;
				}

			}
		}
		internal virtual System.Windows.Forms.Label Label39 {
			get { return _Label39; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label39 = value; }
		}
		internal virtual System.Windows.Forms.Label Label38 {
			get { return _Label38; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label38 = value; }
		}
		internal virtual System.Windows.Forms.CheckBox CheckBox2 {
			get { return _CheckBox2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_CheckBox2 != null) {
					_CheckBox2.CheckedChanged -= CheckBox2_CheckedChanged_1;
				}

				_CheckBox2 = value;
				if (_CheckBox2 != null) {
					_CheckBox2.CheckedChanged += CheckBox2_CheckedChanged_1;
				}

			}
		}
		internal virtual System.Windows.Forms.TextBox notes {
			get { return _notes; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_notes != null) {
					_notes.TextChanged -= notes_TextChanged;
					_notes.Click -= notes_click;
				}

				_notes = value;
				if (_notes != null) {
					_notes.TextChanged += notes_TextChanged;
					_notes.Click += notes_click;
				}

			}
		}
		internal virtual System.Windows.Forms.CheckBox pauseatendofeachlayer {
			get { return _pauseatendofeachlayer; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_pauseatendofeachlayer != null) {
					_pauseatendofeachlayer.CheckedChanged -= pauseatendofeachlayer_CheckedChanged;
				}

				_pauseatendofeachlayer = value;
				if (_pauseatendofeachlayer != null) {
					_pauseatendofeachlayer.CheckedChanged += pauseatendofeachlayer_CheckedChanged;
				}

			}
		}
		internal virtual System.Windows.Forms.GroupBox GroupBox7 {
			get { return _GroupBox7; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _GroupBox7 = value; }
		}
		internal virtual System.Windows.Forms.Label Label29 {
			get { return _Label29; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label29 = value; }
		}
		internal virtual System.Windows.Forms.TextBox increments {
			get { return _increments; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_increments != null) {
					_increments.TextChanged -= increments_TextChanged;
					_increments.Click -= increments_click;
				}

				_increments = value;
				if (_increments != null) {
					_increments.TextChanged += increments_TextChanged;
					_increments.Click += increments_click;
				}

			}
		}
		internal virtual System.Windows.Forms.TextBox ramppause {
			get { return _ramppause; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_ramppause != null) {
					_ramppause.TextChanged -= ramppause_TextChanged;
					_ramppause.Click -= ramppause_click;
				}

				_ramppause = value;
				if (_ramppause != null) {
					_ramppause.TextChanged += ramppause_TextChanged;
					_ramppause.Click += ramppause_click;
				}

			}
		}
		internal virtual System.Windows.Forms.Label Label21 {
			get { return _Label21; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label21 = value; }
		}
		internal virtual System.Windows.Forms.Button Button11 {
			get { return _Button11; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_Button11 != null) {
					_Button11.Click -= Button11_Click;
				}

				_Button11 = value;
				if (_Button11 != null) {
					_Button11.Click += Button11_Click;
				}

			}
		}
		internal virtual System.Windows.Forms.Button Button9 {
			get { return _Button9; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_Button9 != null) {
					_Button9.Click -= Button9_Click;
				}

				_Button9 = value;
				if (_Button9 != null) {
					_Button9.Click += Button9_Click;
				}

			}
		}
		internal virtual System.Windows.Forms.ComboBox ComboBox1 {
			get { return _ComboBox1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_ComboBox1 != null) {
					_ComboBox1.Click -= ComboBox1_Click;
					_ComboBox1.SelectedIndexChanged -= ComboBox1_SelectedIndexChanged;
				}

				_ComboBox1 = value;
				if (_ComboBox1 != null) {
					_ComboBox1.Click += ComboBox1_Click;
					_ComboBox1.SelectedIndexChanged += ComboBox1_SelectedIndexChanged;
				}

			}
		}
		internal virtual System.Windows.Forms.GroupBox GroupBox28 {
			get { return _GroupBox28; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _GroupBox28 = value; }
		}
		internal virtual System.Windows.Forms.RadioButton RadioButton5 {
			get { return _RadioButton5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _RadioButton5 = value; }
		}
		internal virtual System.Windows.Forms.RadioButton WireRight {
			get { return _WireRight; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _WireRight = value; }
		}
		internal virtual System.Windows.Forms.GroupBox GroupBox31 {
			get { return _GroupBox31; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _GroupBox31 = value; }
		}
		internal virtual System.Windows.Forms.RadioButton DIRCCW {
			get { return _DIRCCW; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _DIRCCW = value; }
		}
		internal virtual System.Windows.Forms.RadioButton DIRCW {
			get { return _DIRCW; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _DIRCW = value; }
		}
		internal virtual System.Windows.Forms.GroupBox MixedTPLScript {
			get { return _MixedTPLScript; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _MixedTPLScript = value; }
		}
		internal virtual System.Windows.Forms.Label scriptloaded2 {
			get { return _scriptloaded2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _scriptloaded2 = value; }
		}
		internal virtual System.Windows.Forms.Label Label170 {
			get { return _Label170; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label170 = value; }
		}
		internal virtual System.Windows.Forms.Button Button54 {
			get { return _Button54; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_Button54 != null) {
					_Button54.Click -= Button54_Click_1;
				}

				_Button54 = value;
				if (_Button54 != null) {
					_Button54.Click += Button54_Click_1;
				}

			}
		}
		internal virtual System.Windows.Forms.Button Button64 {
			get { return _Button64; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_Button64 != null) {
					_Button64.Click -= Button64_Click_1;
				}

				_Button64 = value;
				if (_Button64 != null) {
					_Button64.Click += Button64_Click_1;
				}

			}
		}
		internal virtual System.Windows.Forms.Button Button65 {
			get { return _Button65; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				if (_Button65 != null) {
					_Button65.Click -= Button65_Click;
				}

				_Button65 = value;
				if (_Button65 != null) {
					_Button65.Click += Button65_Click;
				}

			}
		}
		internal virtual System.Windows.Forms.RichTextBox RichTextBox3 {
			get { return _RichTextBox3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _RichTextBox3 = value; }
		}
		internal virtual System.Windows.Forms.GroupBox Realtime {
			get { return _Realtime; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Realtime = value; }
		}
		internal virtual System.Windows.Forms.CheckBox allowtabbing {
			get { return _allowtabbing; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _allowtabbing = value; }
		}
		internal virtual System.Windows.Forms.Label Label124 {
			get { return _Label124; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label124 = value; }
		}
		internal virtual System.Windows.Forms.Label Label122 {
			get { return _Label122; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label122 = value; }
		}
		internal virtual System.Windows.Forms.Label Label6 {
			get { return _Label6; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label6 = value; }
		}
		internal virtual System.Windows.Forms.Label Label121 {
			get { return _Label121; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label121 = value; }
		}
		internal virtual System.Windows.Forms.Label Label120 {
			get { return _Label120; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label120 = value; }
		}
		internal virtual System.Windows.Forms.Label Label113 {
			get { return _Label113; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label113 = value; }
		}
		internal virtual System.Windows.Forms.RichTextBox RichTextBox1 {
			get { return _RichTextBox1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _RichTextBox1 = value; }
		}
		internal virtual System.Windows.Forms.TextBox tempADFPOS {
			get { return _tempADFPOS; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _tempADFPOS = value; }
		}
	}

}
