using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace RENLEVIK
{
	public partial class frmUSB : Form
	{
		[CompilerGenerated]
		[AccessedThroughProperty("tenounceresult")]
		private TextBox _tenounceresult;

		internal virtual TextBox tenounceresult
		{
			[CompilerGenerated]
			get
			{
				return _tenounceresult;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_tenounceresult = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Label192")]
		private Label _Label192;

		internal virtual Label Label192
		{
			[CompilerGenerated]
			get
			{
				return _Label192;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_Label192 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("tenlbsresult")]
		private TextBox _tenlbsresult;

		internal virtual TextBox tenlbsresult
		{
			[CompilerGenerated]
			get
			{
				return _tenlbsresult;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_tenlbsresult = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Label191")]
		private Label _Label191;

		internal virtual Label Label191
		{
			[CompilerGenerated]
			get
			{
				return _Label191;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_Label191 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Label193")]
		private Label _Label193;

		internal virtual Label Label193
		{
			[CompilerGenerated]
			get
			{
				return _Label193;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_Label193 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("dotencalc")]
		private Button _dotencalc;

		internal virtual Button dotencalc
		{
			[CompilerGenerated]
			get
			{
				return _dotencalc;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = dotencalc_Click;
				if (_dotencalc != null)
				{
					_dotencalc.Click -= value2;
				}
				_dotencalc = value;
				if (_dotencalc != null)
				{
					_dotencalc.Click += value2;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("tenkgresult")]
		private TextBox _tenkgresult;

		internal virtual TextBox tenkgresult
		{
			[CompilerGenerated]
			get
			{
				return _tenkgresult;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_tenkgresult = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Label194")]
		private Label _Label194;

		internal virtual Label Label194
		{
			[CompilerGenerated]
			get
			{
				return _Label194;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_Label194 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("tengramresult")]
		private TextBox _tengramresult;

		internal virtual TextBox tengramresult
		{
			[CompilerGenerated]
			get
			{
				return _tengramresult;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_tengramresult = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Label195")]
		private Label _Label195;

		internal virtual Label Label195
		{
			[CompilerGenerated]
			get
			{
				return _Label195;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_Label195 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("tensionwirediam")]
		private TextBox _tensionwirediam;

		internal virtual TextBox tensionwirediam
		{
			[CompilerGenerated]
			get
			{
				return _tensionwirediam;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_tensionwirediam = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Label198")]
		private Label _Label198;

		internal virtual Label Label198
		{
			[CompilerGenerated]
			get
			{
				return _Label198;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_Label198 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("closewiretensioncalc")]
		private Button _closewiretensioncalc;

		internal virtual Button closewiretensioncalc
		{
			[CompilerGenerated]
			get
			{
				return _closewiretensioncalc;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = closewiretensioncalc_Click;
				if (_closewiretensioncalc != null)
				{
					_closewiretensioncalc.Click -= value2;
				}
				_closewiretensioncalc = value;
				if (_closewiretensioncalc != null)
				{
					_closewiretensioncalc.Click += value2;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("TPLgroupBox")]
		private GroupBox _TPLgroupBox;

		internal virtual GroupBox TPLgroupBox
		{
			[CompilerGenerated]
			get
			{
				return _TPLgroupBox;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_TPLgroupBox = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("TPLWindingsRESULTS")]
		private TextBox _TPLWindingsRESULTS;

		internal virtual TextBox TPLWindingsRESULTS
		{
			[CompilerGenerated]
			get
			{
				return _TPLWindingsRESULTS;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_TPLWindingsRESULTS = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Label190")]
		private Label _Label190;

		internal virtual Label Label190
		{
			[CompilerGenerated]
			get
			{
				return _Label190;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_Label190 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("TPITotalLayersCalc")]
		private TextBox _TPITotalLayersCalc;

		internal virtual TextBox TPITotalLayersCalc
		{
			[CompilerGenerated]
			get
			{
				return _TPITotalLayersCalc;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_TPITotalLayersCalc = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Label188")]
		private Label _Label188;

		internal virtual Label Label188
		{
			[CompilerGenerated]
			get
			{
				return _Label188;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_Label188 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Button68")]
		private Button _Button68;

		internal virtual Button Button68
		{
			[CompilerGenerated]
			get
			{
				return _Button68;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = Button68_Click;
				if (_Button68 != null)
				{
					_Button68.Click -= value2;
				}
				_Button68 = value;
				if (_Button68 != null)
				{
					_Button68.Click += value2;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Label187")]
		private Label _Label187;

		internal virtual Label Label187
		{
			[CompilerGenerated]
			get
			{
				return _Label187;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_Label187 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Button67")]
		private Button _Button67;

		internal virtual Button Button67
		{
			[CompilerGenerated]
			get
			{
				return _Button67;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = Button67_Click;
				if (_Button67 != null)
				{
					_Button67.Click -= value2;
				}
				_Button67 = value;
				if (_Button67 != null)
				{
					_Button67.Click += value2;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("TPLWireSizeResult")]
		private TextBox _TPLWireSizeResult;

		internal virtual TextBox TPLWireSizeResult
		{
			[CompilerGenerated]
			get
			{
				return _TPLWireSizeResult;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_TPLWireSizeResult = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Label186")]
		private Label _Label186;

		internal virtual Label Label186
		{
			[CompilerGenerated]
			get
			{
				return _Label186;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_Label186 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("TPLBobbinWidthResult")]
		private TextBox _TPLBobbinWidthResult;

		internal virtual TextBox TPLBobbinWidthResult
		{
			[CompilerGenerated]
			get
			{
				return _TPLBobbinWidthResult;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_TPLBobbinWidthResult = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Label184")]
		private Label _Label184;

		internal virtual Label Label184
		{
			[CompilerGenerated]
			get
			{
				return _Label184;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_Label184 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("TPLfeederCALC")]
		private TextBox _TPLfeederCALC;

		internal virtual TextBox TPLfeederCALC
		{
			[CompilerGenerated]
			get
			{
				return _TPLfeederCALC;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_TPLfeederCALC = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Label182")]
		private Label _Label182;

		internal virtual Label Label182
		{
			[CompilerGenerated]
			get
			{
				return _Label182;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_Label182 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("RequiredBobbinWidthCALC")]
		private TextBox _RequiredBobbinWidthCALC;

		internal virtual TextBox RequiredBobbinWidthCALC
		{
			[CompilerGenerated]
			get
			{
				return _RequiredBobbinWidthCALC;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_RequiredBobbinWidthCALC = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Label180")]
		private Label _Label180;

		internal virtual Label Label180
		{
			[CompilerGenerated]
			get
			{
				return _Label180;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_Label180 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("RequiredTPLCALC")]
		private TextBox _RequiredTPLCALC;

		internal virtual TextBox RequiredTPLCALC
		{
			[CompilerGenerated]
			get
			{
				return _RequiredTPLCALC;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_RequiredTPLCALC = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Label177")]
		private Label _Label177;

		internal virtual Label Label177
		{
			[CompilerGenerated]
			get
			{
				return _Label177;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_Label177 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Button69")]
		private Button _Button69;

		internal virtual Button Button69
		{
			[CompilerGenerated]
			get
			{
				return _Button69;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = Button69_Click;
				if (_Button69 != null)
				{
					_Button69.Click -= value2;
				}
				_Button69 = value;
				if (_Button69 != null)
				{
					_Button69.Click += value2;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("TabControl2")]
		private TabControl _TabControl2;

		internal virtual TabControl TabControl2
		{
			[CompilerGenerated]
			get
			{
				return _TabControl2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = TabControl2_SelectedIndexChanged;
				if (_TabControl2 != null)
				{
					_TabControl2.SelectedIndexChanged -= value2;
				}
				_TabControl2 = value;
				if (_TabControl2 != null)
				{
					_TabControl2.SelectedIndexChanged += value2;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Button37")]
		private Button _Button37;

		internal virtual Button Button37
		{
			[CompilerGenerated]
			get
			{
				return _Button37;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = Button37_Click;
				if (_Button37 != null)
				{
					_Button37.Click -= value2;
				}
				_Button37 = value;
				if (_Button37 != null)
				{
					_Button37.Click += value2;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Label69")]
		private Label _Label69;

		internal virtual Label Label69
		{
			[CompilerGenerated]
			get
			{
				return _Label69;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_Label69 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("CDtimeout")]
		private TextBox _CDtimeout;

		internal virtual TextBox CDtimeout
		{
			[CompilerGenerated]
			get
			{
				return _CDtimeout;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = CDtimeout_TextChanged;
				if (_CDtimeout != null)
				{
					_CDtimeout.TextChanged -= value2;
				}
				_CDtimeout = value;
				if (_CDtimeout != null)
				{
					_CDtimeout.TextChanged += value2;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Label24")]
		private Label _Label24;

		internal virtual Label Label24
		{
			[CompilerGenerated]
			get
			{
				return _Label24;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_Label24 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Timer3")]
		private System.Windows.Forms.Timer _Timer3;

		internal virtual System.Windows.Forms.Timer Timer3
		{
			[CompilerGenerated]
			get
			{
				return _Timer3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = Timer3_Tick;
				if (_Timer3 != null)
				{
					_Timer3.Tick -= value2;
				}
				_Timer3 = value;
				if (_Timer3 != null)
				{
					_Timer3.Tick += value2;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("enabletimeout")]
		private CheckBox _enabletimeout;

		internal virtual CheckBox enabletimeout
		{
			[CompilerGenerated]
			get
			{
				return _enabletimeout;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = enabletimeout_CheckedChanged;
				if (_enabletimeout != null)
				{
					_enabletimeout.CheckedChanged -= value2;
				}
				_enabletimeout = value;
				if (_enabletimeout != null)
				{
					_enabletimeout.CheckedChanged += value2;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("pausebetweencommands")]
		private TextBox _pausebetweencommands;

		internal virtual TextBox pausebetweencommands
		{
			[CompilerGenerated]
			get
			{
				return _pausebetweencommands;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_pausebetweencommands = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("ADDpausebetweencommands")]
		private CheckBox _ADDpausebetweencommands;

		internal virtual CheckBox ADDpausebetweencommands
		{
			[CompilerGenerated]
			get
			{
				return _ADDpausebetweencommands;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = ADDpausebetweencommands_click;
				if (_ADDpausebetweencommands != null)
				{
					_ADDpausebetweencommands.Click -= value2;
				}
				_ADDpausebetweencommands = value;
				if (_ADDpausebetweencommands != null)
				{
					_ADDpausebetweencommands.Click += value2;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("CheckPauseCommand")]
		private CheckBox _CheckPauseCommand;

		internal virtual CheckBox CheckPauseCommand
		{
			[CompilerGenerated]
			get
			{
				return _CheckPauseCommand;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = CheckPauseCommand_CheckedChanged;
				if (_CheckPauseCommand != null)
				{
					_CheckPauseCommand.CheckedChanged -= value2;
				}
				_CheckPauseCommand = value;
				if (_CheckPauseCommand != null)
				{
					_CheckPauseCommand.CheckedChanged += value2;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Label99")]
		private Label _Label99;

		internal virtual Label Label99
		{
			[CompilerGenerated]
			get
			{
				return _Label99;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_Label99 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("CommandPause")]
		private TextBox _CommandPause;

		internal virtual TextBox CommandPause
		{
			[CompilerGenerated]
			get
			{
				return _CommandPause;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = CommandPause_TextChanged;
				if (_CommandPause != null)
				{
					_CommandPause.TextChanged -= value2;
				}
				_CommandPause = value;
				if (_CommandPause != null)
				{
					_CommandPause.TextChanged += value2;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Label103")]
		private Label _Label103;

		internal virtual Label Label103
		{
			[CompilerGenerated]
			get
			{
				return _Label103;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_Label103 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Label104")]
		private Label _Label104;

		internal virtual Label Label104
		{
			[CompilerGenerated]
			get
			{
				return _Label104;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_Label104 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("TabPage6")]
		private TabPage _TabPage6;

		internal virtual TabPage TabPage6
		{
			[CompilerGenerated]
			get
			{
				return _TabPage6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_TabPage6 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("GroupBox2")]
		private GroupBox _GroupBox2;

		internal virtual GroupBox GroupBox2
		{
			[CompilerGenerated]
			get
			{
				return _GroupBox2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_GroupBox2 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinButton32")]
		private Button _SinButton32;

		internal virtual Button SinButton32
		{
			[CompilerGenerated]
			get
			{
				return _SinButton32;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = SinButton32_Click;
				if (_SinButton32 != null)
				{
					_SinButton32.Click -= value2;
				}
				_SinButton32 = value;
				if (_SinButton32 != null)
				{
					_SinButton32.Click += value2;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinProgressBar1")]
		private ProgressBar _SinProgressBar1;

		internal virtual ProgressBar SinProgressBar1
		{
			[CompilerGenerated]
			get
			{
				return _SinProgressBar1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_SinProgressBar1 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Sinlinesdone")]
		private Label _Sinlinesdone;

		internal virtual Label Sinlinesdone
		{
			[CompilerGenerated]
			get
			{
				return _Sinlinesdone;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_Sinlinesdone = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinLabel91")]
		private Label _SinLabel91;

		internal virtual Label SinLabel91
		{
			[CompilerGenerated]
			get
			{
				return _SinLabel91;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_SinLabel91 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Sinlinesloaded")]
		private Label _Sinlinesloaded;

		internal virtual Label Sinlinesloaded
		{
			[CompilerGenerated]
			get
			{
				return _Sinlinesloaded;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_Sinlinesloaded = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinGroupBox30")]
		private GroupBox _SinGroupBox30;

		internal virtual GroupBox SinGroupBox30
		{
			[CompilerGenerated]
			get
			{
				return _SinGroupBox30;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_SinGroupBox30 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("checkinvalidchrs")]
		private CheckBox _checkinvalidchrs;

		internal virtual CheckBox checkinvalidchrs
		{
			[CompilerGenerated]
			get
			{
				return _checkinvalidchrs;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_checkinvalidchrs = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinmLoadCSVScript")]
		private Button _SinmLoadCSVScript;

		internal virtual Button SinmLoadCSVScript
		{
			[CompilerGenerated]
			get
			{
				return _SinmLoadCSVScript;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = SinmLoadCSVScript_Click;
				if (_SinmLoadCSVScript != null)
				{
					_SinmLoadCSVScript.Click -= value2;
				}
				_SinmLoadCSVScript = value;
				if (_SinmLoadCSVScript != null)
				{
					_SinmLoadCSVScript.Click += value2;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinmSaveCSVScript")]
		private Button _SinmSaveCSVScript;

		internal virtual Button SinmSaveCSVScript
		{
			[CompilerGenerated]
			get
			{
				return _SinmSaveCSVScript;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = SinmSaveCSVScript_Click;
				if (_SinmSaveCSVScript != null)
				{
					_SinmSaveCSVScript.Click -= value2;
				}
				_SinmSaveCSVScript = value;
				if (_SinmSaveCSVScript != null)
				{
					_SinmSaveCSVScript.Click += value2;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinmClearCSVWindow")]
		private Button _SinmClearCSVWindow;

		internal virtual Button SinmClearCSVWindow
		{
			[CompilerGenerated]
			get
			{
				return _SinmClearCSVWindow;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = SinmClearCSVWindow_Click;
				if (_SinmClearCSVWindow != null)
				{
					_SinmClearCSVWindow.Click -= value2;
				}
				_SinmClearCSVWindow = value;
				if (_SinmClearCSVWindow != null)
				{
					_SinmClearCSVWindow.Click += value2;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinBETWINDPITCH")]
		private GroupBox _SinBETWINDPITCH;

		internal virtual GroupBox SinBETWINDPITCH
		{
			[CompilerGenerated]
			get
			{
				return _SinBETWINDPITCH;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_SinBETWINDPITCH = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("Button42")]
		private Button _Button42;

		internal virtual Button Button42
		{
			[CompilerGenerated]
			get
			{
				return _Button42;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = Button42_Click_1;
				if (_Button42 != null)
				{
					_Button42.Click -= value2;
				}
				_Button42 = value;
				if (_Button42 != null)
				{
					_Button42.Click += value2;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinLabel82")]
		private Label _SinLabel82;

		internal virtual Label SinLabel82
		{
			[CompilerGenerated]
			get
			{
				return _SinLabel82;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_SinLabel82 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinLabel81")]
		private Label _SinLabel81;

		internal virtual Label SinLabel81
		{
			[CompilerGenerated]
			get
			{
				return _SinLabel81;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_SinLabel81 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinLabel65")]
		private Label _SinLabel65;

		internal virtual Label SinLabel65
		{
			[CompilerGenerated]
			get
			{
				return _SinLabel65;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_SinLabel65 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinBETjogdgreebobbin")]
		private TextBox _SinBETjogdgreebobbin;

		internal virtual TextBox SinBETjogdgreebobbin
		{
			[CompilerGenerated]
			get
			{
				return _SinBETjogdgreebobbin;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				KeyEventHandler value2 = SinBETjogdgreebobbin_KeyDown;
				EventHandler value3 = SinBETjogdgreebobbin_Click;
				if (_SinBETjogdgreebobbin != null)
				{
					_SinBETjogdgreebobbin.KeyDown -= value2;
					_SinBETjogdgreebobbin.Click -= value3;
				}
				_SinBETjogdgreebobbin = value;
				if (_SinBETjogdgreebobbin != null)
				{
					_SinBETjogdgreebobbin.KeyDown += value2;
					_SinBETjogdgreebobbin.Click += value3;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinLabel66")]
		private Label _SinLabel66;

		internal virtual Label SinLabel66
		{
			[CompilerGenerated]
			get
			{
				return _SinLabel66;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_SinLabel66 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("PictureBox15")]
		private PictureBox _PictureBox15;

		internal virtual PictureBox PictureBox15
		{
			[CompilerGenerated]
			get
			{
				return _PictureBox15;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_PictureBox15 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinBETreset")]
		private Button _SinBETreset;

		internal virtual Button SinBETreset
		{
			[CompilerGenerated]
			get
			{
				return _SinBETreset;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = SinBETreset_Click;
				if (_SinBETreset != null)
				{
					_SinBETreset.Click -= value2;
				}
				_SinBETreset = value;
				if (_SinBETreset != null)
				{
					_SinBETreset.Click += value2;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinButton34")]
		private Button _SinButton34;

		internal virtual Button SinButton34
		{
			[CompilerGenerated]
			get
			{
				return _SinButton34;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = SinButton34_Click;
				if (_SinButton34 != null)
				{
					_SinButton34.Click -= value2;
				}
				_SinButton34 = value;
				if (_SinButton34 != null)
				{
					_SinButton34.Click += value2;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinmPictureBox8")]
		private PictureBox _SinmPictureBox8;

		internal virtual PictureBox SinmPictureBox8
		{
			[CompilerGenerated]
			get
			{
				return _SinmPictureBox8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_SinmPictureBox8 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinButton35")]
		private Button _SinButton35;

		internal virtual Button SinButton35
		{
			[CompilerGenerated]
			get
			{
				return _SinButton35;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = SinButton35_Click;
				if (_SinButton35 != null)
				{
					_SinButton35.Click -= value2;
				}
				_SinButton35 = value;
				if (_SinButton35 != null)
				{
					_SinButton35.Click += value2;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinLabel85")]
		private Label _SinLabel85;

		internal virtual Label SinLabel85
		{
			[CompilerGenerated]
			get
			{
				return _SinLabel85;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_SinLabel85 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinmLabel3")]
		private Label _SinmLabel3;

		internal virtual Label SinmLabel3
		{
			[CompilerGenerated]
			get
			{
				return _SinmLabel3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_SinmLabel3 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinLabel83")]
		private Label _SinLabel83;

		internal virtual Label SinLabel83
		{
			[CompilerGenerated]
			get
			{
				return _SinLabel83;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_SinLabel83 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinmButton1")]
		private Button _SinmButton1;

		internal virtual Button SinmButton1
		{
			[CompilerGenerated]
			get
			{
				return _SinmButton1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = SinmButton1_Click;
				if (_SinmButton1 != null)
				{
					_SinmButton1.Click -= value2;
				}
				_SinmButton1 = value;
				if (_SinmButton1 != null)
				{
					_SinmButton1.Click += value2;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinBETjogpitchfeeder")]
		private TextBox _SinBETjogpitchfeeder;

		internal virtual TextBox SinBETjogpitchfeeder
		{
			[CompilerGenerated]
			get
			{
				return _SinBETjogpitchfeeder;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				KeyEventHandler value2 = SinBETjogpitchfeeder_KeyDown;
				EventHandler value3 = SinBETjogpitchfeeder_Click;
				if (_SinBETjogpitchfeeder != null)
				{
					_SinBETjogpitchfeeder.KeyDown -= value2;
					_SinBETjogpitchfeeder.Click -= value3;
				}
				_SinBETjogpitchfeeder = value;
				if (_SinBETjogpitchfeeder != null)
				{
					_SinBETjogpitchfeeder.KeyDown += value2;
					_SinBETjogpitchfeeder.Click += value3;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinmButton2")]
		private Button _SinmButton2;

		internal virtual Button SinmButton2
		{
			[CompilerGenerated]
			get
			{
				return _SinmButton2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				EventHandler value2 = SinmButton2_Click;
				if (_SinmButton2 != null)
				{
					_SinmButton2.Click -= value2;
				}
				_SinmButton2 = value;
				if (_SinmButton2 != null)
				{
					_SinmButton2.Click += value2;
				}
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinBETRPM")]
		private Label _SinBETRPM;

		internal virtual Label SinBETRPM
		{
			[CompilerGenerated]
			get
			{
				return _SinBETRPM;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_SinBETRPM = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinLabel80")]
		private Label _SinLabel80;

		internal virtual Label SinLabel80
		{
			[CompilerGenerated]
			get
			{
				return _SinLabel80;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_SinLabel80 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinmLabel4")]
		private Label _SinmLabel4;

		internal virtual Label SinmLabel4
		{
			[CompilerGenerated]
			get
			{
				return _SinmLabel4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_SinmLabel4 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("BETbobbinpos")]
		private Label _BETbobbinpos;

		internal virtual Label BETbobbinpos
		{
			[CompilerGenerated]
			get
			{
				return _BETbobbinpos;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_BETbobbinpos = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinSinBETfeederpos")]
		private Label _SinSinBETfeederpos;

		internal virtual Label SinSinBETfeederpos
		{
			[CompilerGenerated]
			get
			{
				return _SinSinBETfeederpos;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_SinSinBETfeederpos = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinLabel84")]
		private Label _SinLabel84;

		internal virtual Label SinLabel84
		{
			[CompilerGenerated]
			get
			{
				return _SinLabel84;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_SinLabel84 = value;
			}
		}

		[CompilerGenerated]
		[AccessedThroughProperty("SinLabel86")]
		private Label _SinLabel86;

		internal virtual Label SinLabel86
		{
			[CompilerGenerated]
			get
			{
				return _SinLabel86;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[CompilerGenerated]
			set
			{
				_SinLabel86 = value;
			}
		}
	}
}
