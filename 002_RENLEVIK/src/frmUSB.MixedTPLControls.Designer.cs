using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace RENLEVIK
{
	public partial class frmUSB : Form
	{
		internal virtual TextBox TextBox10
		{
			get
			{
				return this._TextBox10;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TextBox10 = value;
			}
		}

		internal virtual CheckBox feedertrue
		{
			get
			{
				return this._feedertrue;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._feedertrue = value;
			}
		}

		internal virtual TextBox pauseypulse
		{
			get
			{
				return this._pauseypulse;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pauseypulse = value;
			}
		}

		internal virtual TextBox TextBox12
		{
			get
			{
				return this._TextBox12;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TextBox12 = value;
			}
		}

		internal virtual TextBox Ytotalpulses
		{
			get
			{
				return this._Ytotalpulses;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Ytotalpulses = value;
			}
		}

		internal virtual TextBox pitchcalcit
		{
			get
			{
				return this._pitchcalcit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pitchcalcit = value;
			}
		}

		internal virtual TextBox temptext
		{
			get
			{
				return this._temptext;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._temptext = value;
			}
		}

		internal virtual Label Label102
		{
			get
			{
				return this._Label102;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label102 = value;
			}
		}

		internal virtual TextBox Pulselay
		{
			get
			{
				return this._Pulselay;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Pulselay = value;
			}
		}

		internal virtual CheckBox CheckBox8
		{
			get
			{
				return this._CheckBox8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._CheckBox8 = value;
			}
		}

		internal virtual Label Label7
		{
			get
			{
				return this._Label7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label7 = value;
			}
		}

		internal virtual GroupBox controlpos
		{
			get
			{
				return this._controlpos;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._controlpos = value;
			}
		}

		internal virtual Label Label161
		{
			get
			{
				return this._Label161;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label161 = value;
			}
		}

		internal virtual Label Label158
		{
			get
			{
				return this._Label158;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label158 = value;
			}
		}

		internal virtual TextBox PickuplenINY
		{
			get
			{
				return this._PickuplenINY;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._PickuplenINY = value;
			}
		}

		internal virtual Label Label159
		{
			get
			{
				return this._Label159;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label159 = value;
			}
		}

		internal virtual TextBox PickuplenINX
		{
			get
			{
				return this._PickuplenINX;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._PickuplenINX = value;
			}
		}

		internal virtual Label Label160
		{
			get
			{
				return this._Label160;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label160 = value;
			}
		}

		internal virtual Label Label155
		{
			get
			{
				return this._Label155;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label155 = value;
			}
		}

		internal virtual TextBox pickupwidrthINY
		{
			get
			{
				return this._pickupwidrthINY;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pickupwidrthINY = value;
			}
		}

		internal virtual Label Label156
		{
			get
			{
				return this._Label156;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label156 = value;
			}
		}

		internal virtual TextBox pickupwidrthINX
		{
			get
			{
				return this._pickupwidrthINX;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._pickupwidrthINX = value;
			}
		}

		internal virtual Label Label157
		{
			get
			{
				return this._Label157;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label157 = value;
			}
		}

		internal virtual Label Label146
		{
			get
			{
				return this._Label146;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label146 = value;
			}
		}

		internal virtual TextBox PickupWireSizeIBY
		{
			get
			{
				return this._PickupWireSizeIBY;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._PickupWireSizeIBY = value;
			}
		}

		internal virtual Label Label147
		{
			get
			{
				return this._Label147;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label147 = value;
			}
		}

		internal virtual TextBox PickupWireSizeIBX
		{
			get
			{
				return this._PickupWireSizeIBX;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._PickupWireSizeIBX = value;
			}
		}

		internal virtual Label Label148
		{
			get
			{
				return this._Label148;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label148 = value;
			}
		}

		internal virtual Label Label149
		{
			get
			{
				return this._Label149;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label149 = value;
			}
		}

		internal virtual TextBox PickupTotalWindingsIBY
		{
			get
			{
				return this._PickupTotalWindingsIBY;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._PickupTotalWindingsIBY = value;
			}
		}

		internal virtual Label Label150
		{
			get
			{
				return this._Label150;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label150 = value;
			}
		}

		internal virtual TextBox PickupTotalWindingsIBX
		{
			get
			{
				return this._PickupTotalWindingsIBX;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._PickupTotalWindingsIBX = value;
			}
		}

		internal virtual Label Label151
		{
			get
			{
				return this._Label151;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label151 = value;
			}
		}

		internal virtual Label Label152
		{
			get
			{
				return this._Label152;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label152 = value;
			}
		}

		internal virtual TextBox PickupWidthIBBobbinsY
		{
			get
			{
				return this._PickupWidthIBBobbinsY;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._PickupWidthIBBobbinsY = value;
			}
		}

		internal virtual Label Label153
		{
			get
			{
				return this._Label153;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label153 = value;
			}
		}

		internal virtual TextBox PickupWidthIBBobbinsX
		{
			get
			{
				return this._PickupWidthIBBobbinsX;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._PickupWidthIBBobbinsX = value;
			}
		}

		internal virtual Label Label154
		{
			get
			{
				return this._Label154;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label154 = value;
			}
		}

		internal virtual Button cordsreset
		{
			get
			{
				return this._cordsreset;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(Button64_Click);
				Button cordsreset = this._cordsreset;
				if (cordsreset != null)
				{
					cordsreset.Click -= value2;
				}
				this._cordsreset = value;
				cordsreset = this._cordsreset;
				if (cordsreset != null)
				{
					cordsreset.Click += value2;
				}
			}
		}

		internal virtual Button Button63
		{
			get
			{
				return this._Button63;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(Button63_Click);
				Button button = this._Button63;
				if (button != null)
				{
					button.Click -= value2;
				}
				this._Button63 = value;
				button = this._Button63;
				if (button != null)
				{
					button.Click += value2;
				}
			}
		}

		internal virtual Label Label143
		{
			get
			{
				return this._Label143;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label143 = value;
			}
		}

		internal virtual TextBox WireSizeIBY
		{
			get
			{
				return this._WireSizeIBY;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._WireSizeIBY = value;
			}
		}

		internal virtual Label Label144
		{
			get
			{
				return this._Label144;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label144 = value;
			}
		}

		internal virtual TextBox WireSizeIBX
		{
			get
			{
				return this._WireSizeIBX;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._WireSizeIBX = value;
			}
		}

		internal virtual Label Label145
		{
			get
			{
				return this._Label145;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label145 = value;
			}
		}

		internal virtual Label Label140
		{
			get
			{
				return this._Label140;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label140 = value;
			}
		}

		internal virtual TextBox TotalWindingsIBY
		{
			get
			{
				return this._TotalWindingsIBY;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(TextBox7_TextChanged);
				TextBox totalWindingsIBY = this._TotalWindingsIBY;
				if (totalWindingsIBY != null)
				{
					totalWindingsIBY.TextChanged -= value2;
				}
				this._TotalWindingsIBY = value;
				totalWindingsIBY = this._TotalWindingsIBY;
				if (totalWindingsIBY != null)
				{
					totalWindingsIBY.TextChanged += value2;
				}
			}
		}

		internal virtual Label Label141
		{
			get
			{
				return this._Label141;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label141 = value;
			}
		}

		internal virtual TextBox TotalWindingsIBX
		{
			get
			{
				return this._TotalWindingsIBX;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TotalWindingsIBX = value;
			}
		}

		internal virtual Label Label142
		{
			get
			{
				return this._Label142;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label142 = value;
			}
		}

		internal virtual Label Label139
		{
			get
			{
				return this._Label139;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label139 = value;
			}
		}

		internal virtual TextBox BobbinWidthIBBobbinsY
		{
			get
			{
				return this._BobbinWidthIBBobbinsY;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._BobbinWidthIBBobbinsY = value;
			}
		}

		internal virtual Label Label138
		{
			get
			{
				return this._Label138;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label138 = value;
			}
		}

		internal virtual TextBox BobbinWidthIBBobbinsX
		{
			get
			{
				return this._BobbinWidthIBBobbinsX;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._BobbinWidthIBBobbinsX = value;
			}
		}

		internal virtual Label Label56
		{
			get
			{
				return this._Label56;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label56 = value;
			}
		}

		internal virtual Label Label25
		{
			get
			{
				return this._Label25;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label25 = value;
			}
		}

		internal virtual Label Label8
		{
			get
			{
				return this._Label8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label8 = value;
			}
		}

		internal virtual GroupBox SaveMixedTPLGroupbox
		{
			get
			{
				return this._SaveMixedTPLGroupbox;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._SaveMixedTPLGroupbox = value;
			}
		}

		internal virtual Label Label168
		{
			get
			{
				return this._Label168;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label168 = value;
			}
		}

		internal virtual Button CloseMixedTPL
		{
			get
			{
				return this._CloseMixedTPL;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(CloseMixedTPL_Click);
				Button closeMixedTPL = this._CloseMixedTPL;
				if (closeMixedTPL != null)
				{
					closeMixedTPL.Click -= value2;
				}
				this._CloseMixedTPL = value;
				closeMixedTPL = this._CloseMixedTPL;
				if (closeMixedTPL != null)
				{
					closeMixedTPL.Click += value2;
				}
			}
		}

		internal virtual Label Label167
		{
			get
			{
				return this._Label167;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label167 = value;
			}
		}

		internal virtual Button RemoveMixTPLfromlist
		{
			get
			{
				return this._RemoveMixTPLfromlist;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(RemoveMixTPLfromlist_Click);
				Button removeMixTPLfromlist = this._RemoveMixTPLfromlist;
				if (removeMixTPLfromlist != null)
				{
					removeMixTPLfromlist.Click -= value2;
				}
				this._RemoveMixTPLfromlist = value;
				removeMixTPLfromlist = this._RemoveMixTPLfromlist;
				if (removeMixTPLfromlist != null)
				{
					removeMixTPLfromlist.Click += value2;
				}
			}
		}

		internal virtual Button SaveMixTPLtolist
		{
			get
			{
				return this._SaveMixTPLtolist;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(SaveMixTPLtolist_Click);
				Button saveMixTPLtolist = this._SaveMixTPLtolist;
				if (saveMixTPLtolist != null)
				{
					saveMixTPLtolist.Click -= value2;
				}
				this._SaveMixTPLtolist = value;
				saveMixTPLtolist = this._SaveMixTPLtolist;
				if (saveMixTPLtolist != null)
				{
					saveMixTPLtolist.Click += value2;
				}
			}
		}

		internal virtual TextBox mixtplname
		{
			get
			{
				return this._mixtplname;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._mixtplname = value;
			}
		}

		internal virtual Label Label166
		{
			get
			{
				return this._Label166;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label166 = value;
			}
		}

		internal virtual Label Label165
		{
			get
			{
				return this._Label165;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label165 = value;
			}
		}

		internal virtual ComboBox TPLCombo
		{
			get
			{
				return this._TPLCombo;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(TPLCombo_SelectedIndexChanged);
				ComboBox tPLCombo = this._TPLCombo;
				if (tPLCombo != null)
				{
					tPLCombo.SelectedIndexChanged -= value2;
				}
				this._TPLCombo = value;
				tPLCombo = this._TPLCombo;
				if (tPLCombo != null)
				{
					tPLCombo.SelectedIndexChanged += value2;
				}
			}
		}

		internal virtual GroupBox MixedTPLgroupbox
		{
			get
			{
				return this._MixedTPLgroupbox;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._MixedTPLgroupbox = value;
			}
		}

		internal virtual Label Label172
		{
			get
			{
				return this._Label172;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label172 = value;
			}
		}

		internal virtual Label TPLSpeedRPM
		{
			get
			{
				return this._TPLSpeedRPM;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TPLSpeedRPM = value;
			}
		}

		internal virtual Label Label175
		{
			get
			{
				return this._Label175;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label175 = value;
			}
		}

		internal virtual Label TPLpauseeachlayer
		{
			get
			{
				return this._TPLpauseeachlayer;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TPLpauseeachlayer = value;
			}
		}

		internal virtual Label Label178
		{
			get
			{
				return this._Label178;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label178 = value;
			}
		}

		internal virtual Label TPLrampeachlayer
		{
			get
			{
				return this._TPLrampeachlayer;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TPLrampeachlayer = value;
			}
		}

		internal virtual Label Label181
		{
			get
			{
				return this._Label181;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label181 = value;
			}
		}

		internal virtual Label TPLbobbindirection
		{
			get
			{
				return this._TPLbobbindirection;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TPLbobbindirection = value;
			}
		}

		internal virtual Label Label183
		{
			get
			{
				return this._Label183;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label183 = value;
			}
		}

		internal virtual Label TPLfeederdirection
		{
			get
			{
				return this._TPLfeederdirection;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TPLfeederdirection = value;
			}
		}

		internal virtual Label Label185
		{
			get
			{
				return this._Label185;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label185 = value;
			}
		}

		internal virtual Label TPLCombinationWinds
		{
			get
			{
				return this._TPLCombinationWinds;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TPLCombinationWinds = value;
			}
		}

		internal virtual Label Label173
		{
			get
			{
				return this._Label173;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label173 = value;
			}
		}

		internal virtual Button Button66
		{
			get
			{
				return this._Button66;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(Button66_Click);
				Button button = this._Button66;
				if (button != null)
				{
					button.Click -= value2;
				}
				this._Button66 = value;
				button = this._Button66;
				if (button != null)
				{
					button.Click += value2;
				}
			}
		}

		internal virtual Label TPLtotallayers
		{
			get
			{
				return this._TPLtotallayers;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TPLtotallayers = value;
			}
		}

		internal virtual Label label200
		{
			get
			{
				return this._label200;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._label200 = value;
			}
		}

		internal virtual Label TPLwindsperlayer
		{
			get
			{
				return this._TPLwindsperlayer;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TPLwindsperlayer = value;
			}
		}

		internal virtual Label Label179
		{
			get
			{
				return this._Label179;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label179 = value;
			}
		}

		internal virtual Label TPLWinds
		{
			get
			{
				return this._TPLWinds;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TPLWinds = value;
			}
		}

		internal virtual Label Label176
		{
			get
			{
				return this._Label176;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label176 = value;
			}
		}

		internal virtual Label TPLPitch
		{
			get
			{
				return this._TPLPitch;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TPLPitch = value;
			}
		}

		internal virtual Label Label174
		{
			get
			{
				return this._Label174;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label174 = value;
			}
		}

		internal virtual Label TPLHeight
		{
			get
			{
				return this._TPLHeight;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TPLHeight = value;
			}
		}

		internal virtual Label Label171
		{
			get
			{
				return this._Label171;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label171 = value;
			}
		}

		internal virtual Label Label169
		{
			get
			{
				return this._Label169;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label169 = value;
			}
		}

		internal virtual Button addtomixedtpllist
		{
			get
			{
				return this._addtomixedtpllist;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(addtomixedtpllist_Click);
				Button addtomixedtpllist = this._addtomixedtpllist;
				if (addtomixedtpllist != null)
				{
					addtomixedtpllist.Click -= value2;
				}
				this._addtomixedtpllist = value;
				addtomixedtpllist = this._addtomixedtpllist;
				if (addtomixedtpllist != null)
				{
					addtomixedtpllist.Click += value2;
				}
			}
		}

		internal virtual Button backtopickups
		{
			get
			{
				return this._backtopickups;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(backtopickups_Click);
				Button backtopickups = this._backtopickups;
				if (backtopickups != null)
				{
					backtopickups.Click -= value2;
				}
				this._backtopickups = value;
				backtopickups = this._backtopickups;
				if (backtopickups != null)
				{
					backtopickups.Click += value2;
				}
			}
		}

		internal virtual ComboBox TPLComboSelect
		{
			get
			{
				return this._TPLComboSelect;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler value2 = new EventHandler(TPLComboSelect_SelectedIndexChanged);
				ComboBox tPLComboSelect = this._TPLComboSelect;
				if (tPLComboSelect != null)
				{
					tPLComboSelect.SelectedIndexChanged -= value2;
				}
				this._TPLComboSelect = value;
				tPLComboSelect = this._TPLComboSelect;
				if (tPLComboSelect != null)
				{
					tPLComboSelect.SelectedIndexChanged += value2;
				}
			}
		}

		internal virtual GroupBox tencalcgroup
		{
			get
			{
				return this._tencalcgroup;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._tencalcgroup = value;
			}
		}

		internal virtual Label Label196
		{
			get
			{
				return this._Label196;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label196 = value;
			}
		}
	}
}
