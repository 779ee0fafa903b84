using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using System.Drawing.Imaging;
using System.Security.Cryptography;
using System.Timers;

namespace RENLEVIK
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class frmUSB : System.Windows.Forms.Form
    {
        internal virtual Label Label255 { get; set; }
        internal virtual Label Label256 { get; set; }
        internal virtual TextBox SCATstartRPM { get; set; }
        internal virtual Label Label257 { get; set; }
        internal virtual Label Label258 { get; set; }
        internal virtual TextBox SCATrampturns { get; set; }
        internal virtual Label Label259 { get; set; }
        internal virtual TextBox SCATrpmsteps { get; set; }
        internal virtual GroupBox GroupBox41 { get; set; }
        internal virtual Label Label260 { get; set; }
        internal virtual Label Label261 { get; set; }
        internal virtual TextBox SCATANATraversemotorresolution { get; set; }
        internal virtual Label Label262 { get; set; }
        internal virtual Label Label263 { get; set; }
        internal virtual TextBox SCATANASpindleMotorResolution { get; set; }
        internal virtual Label Label264 { get; set; }

        internal virtual Button Button49
        {
            get { return _Button49; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = Button49_Click;
                if (_Button49 != null) _Button49.Click -= handler;
                _Button49 = value;
                if (_Button49 != null) _Button49.Click += handler;
            }
        }

        internal virtual Button Button50
        {
            get { return _Button50; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = Button50_Click;
                if (_Button50 != null) _Button50.Click -= handler;
                _Button50 = value;
                if (_Button50 != null) _Button50.Click += handler;
            }
        }

        internal virtual TextBox sectorvalue
        {
            get { return _sectorvalue; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = sectorvalue_TextChanged;
                if (_sectorvalue != null) _sectorvalue.TextChanged -= handler;
                _sectorvalue = value;
                if (_sectorvalue != null) _sectorvalue.TextChanged += handler;
            }
        }

        internal virtual TextBox startsec
        {
            get { return _startsec; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = startsec_TextChanged;
                if (_startsec != null) _startsec.TextChanged -= handler;
                _startsec = value;
                if (_startsec != null) _startsec.TextChanged += handler;
            }
        }

        internal virtual Label Label265 { get; set; }
        internal virtual Label Label266 { get; set; }
        internal virtual Label PrepScript { get; set; }

        internal virtual TextBox BufDelay
        {
            get { return _BufDelay; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = BufDelay_TextChanged;
                if (_BufDelay != null) _BufDelay.TextChanged -= handler;
                _BufDelay = value;
                if (_BufDelay != null) _BufDelay.TextChanged += handler;
            }
        }

        internal virtual Label Label268 { get; set; }
        internal virtual Label Label267 { get; set; }

        internal virtual CheckBox Directiondelay
        {
            get { return _Directiondelay; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = Directiondelay_CheckedChanged;
                if (_Directiondelay != null) _Directiondelay.CheckedChanged -= handler;
                _Directiondelay = value;
                if (_Directiondelay != null) _Directiondelay.CheckedChanged += handler;
            }
        }

        internal virtual TextBox TextBox3 { get; set; }
        internal virtual TextBox TextBox5 { get; set; }

        internal virtual Button Exactinfo
        {
            get { return _Exactinfo; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = Exactinfo_Click;
                if (_Exactinfo != null) _Exactinfo.Click -= handler;
                _Exactinfo = value;
                if (_Exactinfo != null) _Exactinfo.Click += handler;
            }
        }

        internal virtual GroupBox ExactINFO2 { get; set; }

        internal virtual Button closeextraoptions
        {
            get { return _closeextraoptions; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = closeextraoptions_Click;
                if (_closeextraoptions != null) _closeextraoptions.Click -= handler;
                _closeextraoptions = value;
                if (_closeextraoptions != null) _closeextraoptions.Click += handler;
            }
        }

        internal virtual Label Label273 { get; set; }
        internal virtual Label Label274 { get; set; }
        internal virtual Label Label271 { get; set; }
        internal virtual Label Label272 { get; set; }
        internal virtual Label Label270 { get; set; }
        internal virtual Label Label269 { get; set; }

        internal virtual Label Machinelabel
        {
            get { return _Machinelabel; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler clickHandler = Machinelabel_Click;
                EventHandler textHandler = Machinelabel_TextChanged;
                if (_Machinelabel != null)
                {
                    _Machinelabel.Click -= clickHandler;
                    _Machinelabel.TextChanged -= textHandler;
                }
                _Machinelabel = value;
                if (_Machinelabel != null)
                {
                    _Machinelabel.Click += clickHandler;
                    _Machinelabel.TextChanged += textHandler;
                }
            }
        }

        internal virtual GroupBox MoreScriptCommands { get; set; }

        internal virtual Button Button51
        {
            get { return _Button51; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = Button51_Click;
                if (_Button51 != null) _Button51.Click -= handler;
                _Button51 = value;
                if (_Button51 != null) _Button51.Click += handler;
            }
        }

        internal virtual Button CloseBobbinscript
        {
            get { return _CloseBobbinscript; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = CloseBobbinscript_Click;
                if (_CloseBobbinscript != null) _CloseBobbinscript.Click -= handler;
                _CloseBobbinscript = value;
                if (_CloseBobbinscript != null) _CloseBobbinscript.Click += handler;
            }
        }

        internal virtual Label Label278 { get; set; }
        internal virtual Label Label277 { get; set; }

        internal virtual ComboBox COMpickuplist
        {
            get { return _COMpickuplist; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = COMpickuplist_SelectedIndexChanged;
                if (_COMpickuplist != null) _COMpickuplist.SelectedIndexChanged -= handler;
                _COMpickuplist = value;
                if (_COMpickuplist != null) _COMpickuplist.SelectedIndexChanged += handler;
            }
        }

        internal virtual ComboBox COMbobbinlist
        {
            get { return _COMbobbinlist; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = COMbobbinlist_SelectedIndexChanged;
                if (_COMbobbinlist != null) _COMbobbinlist.SelectedIndexChanged -= handler;
                _COMbobbinlist = value;
                if (_COMbobbinlist != null) _COMbobbinlist.SelectedIndexChanged += handler;
            }
        }

        internal virtual Button Button52
        {
            get { return _Button52; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = Button52_Click;
                if (_Button52 != null) _Button52.Click -= handler;
                _Button52 = value;
                if (_Button52 != null) _Button52.Click += handler;
            }
        }

        internal virtual Label Label276 { get; set; }

        internal virtual Button Button53
        {
            get { return _Button53; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = Button53_Click;
                if (_Button53 != null) _Button53.Click -= handler;
                _Button53 = value;
                if (_Button53 != null) _Button53.Click += handler;
            }
        }

        internal virtual CheckBox MoreADreturnzero
        {
            get { return _MoreADreturnzero; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = MoreADreturnzero_click;
                if (_MoreADreturnzero != null) _MoreADreturnzero.Click -= handler;
                _MoreADreturnzero = value;
                if (_MoreADreturnzero != null) _MoreADreturnzero.Click += handler;
            }
        }

        internal virtual TextBox LimitTriggerTravel
        {
            get { return _LimitTriggerTravel; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = LimitTriggerTravel_TextChanged;
                if (_LimitTriggerTravel != null) _LimitTriggerTravel.TextChanged -= handler;
                _LimitTriggerTravel = value;
                if (_LimitTriggerTravel != null) _LimitTriggerTravel.TextChanged += handler;
            }
        }

        internal virtual Label Label279 { get; set; }
        internal virtual Label Label280 { get; set; }

        internal virtual Button Button60
        {
            get { return _Button60; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = Button60_Click_1;
                if (_Button60 != null) _Button60.Click -= handler;
                _Button60 = value;
                if (_Button60 != null) _Button60.Click += handler;
            }
        }

        internal virtual CheckBox SafetyhoodINSTALLED { get; set; }
        internal virtual Panel DOOREMERGENCY { get; set; }
        internal virtual Label Label281 { get; set; }
        internal virtual Panel hoodnotshut { get; set; }
        internal virtual Label Label282 { get; set; }

        internal virtual Button Button61
        {
            get { return _Button61; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = Button61_Click_1;
                if (_Button61 != null) _Button61.Click -= handler;
                _Button61 = value;
                if (_Button61 != null) _Button61.Click += handler;
            }
        }

        internal virtual Panel Limitsgoneoff { get; set; }
        internal virtual Label Label283 { get; set; }

        internal virtual Button Button71
        {
            get { return _Button71; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = Button71_Click;
                if (_Button71 != null) _Button71.Click -= handler;
                _Button71 = value;
                if (_Button71 != null) _Button71.Click += handler;
            }
        }

        internal virtual Panel ChooseMachine { get; set; }

        internal virtual PictureBox PictureBox11
        {
            get { return _PictureBox11; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = PictureBox11_Click;
                if (_PictureBox11 != null) _PictureBox11.Click -= handler;
                _PictureBox11 = value;
                if (_PictureBox11 != null) _PictureBox11.Click += handler;
            }
        }

        internal virtual PictureBox PictureBox1
        {
            get { return _PictureBox1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = PictureBox1_Click;
                if (_PictureBox1 != null) _PictureBox1.Click -= handler;
                _PictureBox1 = value;
                if (_PictureBox1 != null) _PictureBox1.Click += handler;
            }
        }

        internal virtual Button ChooseQUAD
        {
            get { return _ChooseQUAD; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = ChooseQUAD_Click;
                if (_ChooseQUAD != null) _ChooseQUAD.Click -= handler;
                _ChooseQUAD = value;
                if (_ChooseQUAD != null) _ChooseQUAD.Click += handler;
            }
        }

        internal virtual Button Choose200mmMK5
        {
            get { return _Choose200mmMK5; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = Choose200mmMK5_Click;
                if (_Choose200mmMK5 != null) _Choose200mmMK5.Click -= handler;
                _Choose200mmMK5 = value;
                if (_Choose200mmMK5 != null) _Choose200mmMK5.Click += handler;
            }
        }

        internal virtual Button Choose200mmMK4
        {
            get { return _Choose200mmMK4; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = Choose200mmMK4_Click;
                if (_Choose200mmMK4 != null) _Choose200mmMK4.Click -= handler;
                _Choose200mmMK4 = value;
                if (_Choose200mmMK4 != null) _Choose200mmMK4.Click += handler;
            }
        }

        internal virtual Button ChooseMini
        {
            get { return _ChooseMini; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = ChooseMini_Click;
                if (_ChooseMini != null) _ChooseMini.Click -= handler;
                _ChooseMini = value;
                if (_ChooseMini != null) _ChooseMini.Click += handler;
            }
        }

        internal virtual Label Label284 { get; set; }

        internal virtual PictureBox PictureBox16
        {
            get { return _PictureBox16; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = PictureBox16_Click;
                if (_PictureBox16 != null) _PictureBox16.Click -= handler;
                _PictureBox16 = value;
                if (_PictureBox16 != null) _PictureBox16.Click += handler;
            }
        }

        internal virtual PictureBox PictureBox17
        {
            get { return _PictureBox17; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = PictureBox17_Click;
                if (_PictureBox17 != null) _PictureBox17.Click -= handler;
                _PictureBox17 = value;
                if (_PictureBox17 != null) _PictureBox17.Click += handler;
            }
        }

        internal virtual CheckBox ChooseMachineShow { get; set; }

        internal virtual Button ChooseCustom
        {
            get { return _ChooseCustom; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = ChooseCustom_Click;
                if (_ChooseCustom != null) _ChooseCustom.Click -= handler;
                _ChooseCustom = value;
                if (_ChooseCustom != null) _ChooseCustom.Click += handler;
            }
        }

        internal virtual Button Button26
        {
            get { return _Button26; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = Button26_Click;
                if (_Button26 != null) _Button26.Click -= handler;
                _Button26 = value;
                if (_Button26 != null) _Button26.Click += handler;
            }
        }

        internal virtual CheckBox ESkitinstalled
        {
            get { return _ESkitinstalled; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = ESkitinstalled_CheckedChanged;
                if (_ESkitinstalled != null) _ESkitinstalled.CheckedChanged -= handler;
                _ESkitinstalled = value;
                if (_ESkitinstalled != null) _ESkitinstalled.CheckedChanged += handler;
            }
        }

        internal virtual Label Label285 { get; set; }

        internal virtual TextBox AxisThreeTRAVEL
        {
            get { return _AxisThreeTRAVEL; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = AxisThreeTRAVEL_click;
                if (_AxisThreeTRAVEL != null) _AxisThreeTRAVEL.Click -= handler;
                _AxisThreeTRAVEL = value;
                if (_AxisThreeTRAVEL != null) _AxisThreeTRAVEL.Click += handler;
            }
        }

        internal virtual Label Label287 { get; set; }
        internal virtual Label Label288 { get; set; }
    }
}
