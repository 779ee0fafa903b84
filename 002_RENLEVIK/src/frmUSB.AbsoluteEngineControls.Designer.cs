using System.IO.Ports;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace RENLEVIK
{
    public partial class frmUSB : Form
    {
        internal virtual System.Windows.Forms.GroupBox SinmGroupBox1 { get; set; }

        /// <summary>
        /// The setter moves the Click subscription from the old button to the new one, so assigning
        /// a different instance never leaves two buttons calling SinBEThome_Click.
        /// </summary>
        internal virtual System.Windows.Forms.Button SinBEThome
        {
            get { return _SinBEThome; }
            set
            {
                // Unhooking first stops a replaced button from keeping a handler that points back
                // into this form after it has been swapped out.
                if (_SinBEThome != null)
                    _SinBEThome.Click -= SinBEThome_Click;
                // Assigning null is allowed: the old button is detached and nothing new is
                // attached, so the field stays null until another button is assigned.
                _SinBEThome = value;
                if (_SinBEThome != null)
                    _SinBEThome.Click += SinBEThome_Click;
            }
        }

        /// <summary>
        /// This follows the same detach-then-attach pattern, which keeps exactly one
        /// SinmButton10_Click subscription on whichever button is current.
        /// </summary>
        internal virtual System.Windows.Forms.Button SinmButton10
        {
            get { return _SinmButton10; }
            set
            {
                if (_SinmButton10 != null)
                    _SinmButton10.Click -= SinmButton10_Click;
                _SinmButton10 = value;
                if (_SinmButton10 != null)
                    _SinmButton10.Click += SinmButton10_Click;
            }
        }

        /// <summary>
        /// Plain auto-properties such as this one carry no event wiring, so a control assigned here
        /// raises nothing that this form handles.
        /// </summary>
        internal virtual System.Windows.Forms.GroupBox SinGroupBox27 { get; set; }

        internal virtual System.Windows.Forms.Label SinLabel67 { get; set; }

        /// <summary>
        /// TextChanged fires on every edit, including text set from code, so
        /// SinBethomingoffset_TextChanged also runs whenever this box is filled programmatically.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox SinBethomingoffset
        {
            get { return _SinBethomingoffset; }
            set
            {
                // Without this removal, assigning the same TextBox twice would subscribe the
                // handler twice, and it would run twice per change.
                if (_SinBethomingoffset != null)
                    _SinBethomingoffset.TextChanged -= SinBethomingoffset_TextChanged;
                _SinBethomingoffset = value;
                if (_SinBethomingoffset != null)
                    _SinBethomingoffset.TextChanged += SinBethomingoffset_TextChanged;
            }
        }

        internal virtual System.Windows.Forms.Label SinLabel89 { get; set; }

        /// <summary>
        /// Only the control currently held in _SinmADSTART raises SinmADSTART_Click; a button
        /// assigned earlier is detached first.
        /// </summary>
        internal virtual System.Windows.Forms.Button SinmADSTART
        {
            get { return _SinmADSTART; }
            set
            {
                if (_SinmADSTART != null)
                    _SinmADSTART.Click -= SinmADSTART_Click;
                _SinmADSTART = value;
                if (_SinmADSTART != null)
                    _SinmADSTART.Click += SinmADSTART_Click;
            }
        }

        internal virtual System.Windows.Forms.Button SinmButton15
        {
            get { return _SinmButton15; }
            set
            {
                if (_SinmButton15 != null)
                    _SinmButton15.Click -= SinmButton15_Click;
                _SinmButton15 = value;
                if (_SinmButton15 != null)
                    _SinmButton15.Click += SinmButton15_Click;
            }
        }

        internal virtual System.Windows.Forms.Label Label127 { get; set; }

        /// <summary>
        /// Ascriptplugged has no handler attached, so changes to its text trigger no code through
        /// this property.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox Ascriptplugged { get; set; }

        internal virtual System.Windows.Forms.Label Label128 { get; set; }

        internal virtual System.Windows.Forms.Label ABreply { get; set; }

        /// <summary>
        /// RichTextBox raises TextChanged for appended text as well as user edits, so
        /// Sinmrichtextbox4_TextChanged runs for both.
        /// </summary>
        internal virtual System.Windows.Forms.RichTextBox Sinmrichtextbox4
        {
            get { return _Sinmrichtextbox4; }
            set
            {
                if (_Sinmrichtextbox4 != null)
                    _Sinmrichtextbox4.TextChanged -= Sinmrichtextbox4_TextChanged;
                _Sinmrichtextbox4 = value;
                if (_Sinmrichtextbox4 != null)
                    _Sinmrichtextbox4.TextChanged += Sinmrichtextbox4_TextChanged;
            }
        }

        internal virtual System.Windows.Forms.Label SinmLabel88 { get; set; }

        internal virtual System.Windows.Forms.TextBox TextBox8 { get; set; }

        internal virtual System.Windows.Forms.TextBox TextBox6 { get; set; }

        /// <summary>
        /// Button41 is wired the same way: one Click subscription per assigned instance, and a null
        /// assignment simply detaches.
        /// </summary>
        internal virtual System.Windows.Forms.Button Button41
        {
            get { return _Button41; }
            set
            {
                if (_Button41 != null)
                    _Button41.Click -= Button41_Click;
                _Button41 = value;
                if (_Button41 != null)
                    _Button41.Click += Button41_Click;
            }
        }

        internal virtual System.Windows.Forms.Panel Panel1 { get; set; }

        internal virtual System.Windows.Forms.Label ABinfo { get; set; }

        internal virtual System.Windows.Forms.Button Button43
        {
            get { return _Button43; }
            set
            {
                if (_Button43 != null)
                    _Button43.Click -= Button43_Click;
                _Button43 = value;
                if (_Button43 != null)
                    _Button43.Click += Button43_Click;
            }
        }

        internal virtual System.Windows.Forms.Label Waitbuffering { get; set; }

        internal virtual System.Windows.Forms.TextBox CommandNumber { get; set; }

        /// <summary>
        /// CheckedChanged fires whenever Checked flips, including when code sets it, so
        /// SpeedoverCheck_CheckedChanged runs on every toggle.
        /// </summary>
        internal virtual System.Windows.Forms.CheckBox SpeedoverCheck
        {
            get { return _SpeedoverCheck; }
            set
            {
                if (_SpeedoverCheck != null)
                    _SpeedoverCheck.CheckedChanged -= SpeedoverCheck_CheckedChanged;
                _SpeedoverCheck = value;
                if (_SpeedoverCheck != null)
                    _SpeedoverCheck.CheckedChanged += SpeedoverCheck_CheckedChanged;
            }
        }

        /// <summary>
        /// Speedover_TextChanged runs on every keystroke, so it also sees partial or empty text
        /// before the user has finished typing.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox Speedover
        {
            get { return _Speedover; }
            set
            {
                if (_Speedover != null)
                    _Speedover.TextChanged -= Speedover_TextChanged;
                _Speedover = value;
                if (_Speedover != null)
                    _Speedover.TextChanged += Speedover_TextChanged;
            }
        }

        internal virtual System.Windows.Forms.PictureBox ABWHEEL { get; set; }

        internal virtual System.Windows.Forms.Label Label126 { get; set; }

        /// <summary>
        /// Xpulsebackbuffer and Ypulsebackbuffer each have their own handler, so a change in one
        /// box never calls the other box's handler.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox Xpulsebackbuffer
        {
            get { return _Xpulsebackbuffer; }
            set
            {
                if (_Xpulsebackbuffer != null)
                    _Xpulsebackbuffer.TextChanged -= Xpulsebackbuffer_TextChanged;
                _Xpulsebackbuffer = value;
                if (_Xpulsebackbuffer != null)
                    _Xpulsebackbuffer.TextChanged += Xpulsebackbuffer_TextChanged;
            }
        }

        internal virtual System.Windows.Forms.TextBox Ypulsebackbuffer
        {
            get { return _Ypulsebackbuffer; }
            set
            {
                if (_Ypulsebackbuffer != null)
                    _Ypulsebackbuffer.TextChanged -= Ypulsebackbuffer_TextChanged;
                _Ypulsebackbuffer = value;
                if (_Ypulsebackbuffer != null)
                    _Ypulsebackbuffer.TextChanged += Ypulsebackbuffer_TextChanged;
            }
        }

        internal virtual System.Windows.Forms.Label Label129 { get; set; }

        internal virtual System.Windows.Forms.Label Label130 { get; set; }

        /// <summary>
        /// RichTextBox4 uses its own field and handler, separate from Sinmrichtextbox4; the two
        /// names differ only in prefix.
        /// </summary>
        internal virtual System.Windows.Forms.RichTextBox RichTextBox4
        {
            get { return _RichTextBox4; }
            set
            {
                if (_RichTextBox4 != null)
                    _RichTextBox4.TextChanged -= RichTextBox4_TextChanged;
                _RichTextBox4 = value;
                if (_RichTextBox4 != null)
                    _RichTextBox4.TextChanged += RichTextBox4_TextChanged;
            }
        }

        /// <summary>
        /// ReplyFreq_TextChanged receives every intermediate value typed, so an empty string is
        /// among the inputs it can see.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox ReplyFreq
        {
            get { return _ReplyFreq; }
            set
            {
                if (_ReplyFreq != null)
                    _ReplyFreq.TextChanged -= ReplyFreq_TextChanged;
                _ReplyFreq = value;
                if (_ReplyFreq != null)
                    _ReplyFreq.TextChanged += ReplyFreq_TextChanged;
            }
        }

        internal virtual System.Windows.Forms.Label Label133 { get; set; }

        internal virtual System.Windows.Forms.Label SinLabel95 { get; set; }

        internal virtual System.Windows.Forms.Label SinBETcompletedwindings { get; set; }

        internal virtual System.Windows.Forms.Button Button44
        {
            get { return _Button44; }
            set
            {
                if (_Button44 != null)
                    _Button44.Click -= Button44_Click;
                _Button44 = value;
                if (_Button44 != null)
                    _Button44.Click += Button44_Click;
            }
        }

        internal virtual System.Windows.Forms.Label Label134 { get; set; }

        internal virtual System.Windows.Forms.Label Label135 { get; set; }

        internal virtual System.Windows.Forms.CheckBox DebugOn { get; set; }

        internal virtual System.Windows.Forms.TextBox comments { get; set; }

        internal virtual System.Windows.Forms.Label Label89 { get; set; }

        internal virtual System.Windows.Forms.TextBox SWitout { get; set; }

        internal virtual System.Windows.Forms.Label Label94 { get; set; }

        /// <summary>
        /// The four SWcheck properties are wired independently: each checkbox calls only its own
        /// numbered CheckedChanged handler.
        /// </summary>
        internal virtual System.Windows.Forms.CheckBox SWcheck4
        {
            get { return _SWcheck4; }
            set
            {
                if (_SWcheck4 != null)
                    _SWcheck4.CheckedChanged -= SWcheck4_CheckedChanged;
                _SWcheck4 = value;
                if (_SWcheck4 != null)
                    _SWcheck4.CheckedChanged += SWcheck4_CheckedChanged;
            }
        }

        internal virtual System.Windows.Forms.CheckBox SWcheck3
        {
            get { return _SWcheck3; }
            set
            {
                if (_SWcheck3 != null)
                    _SWcheck3.CheckedChanged -= SWcheck3_CheckedChanged;
                _SWcheck3 = value;
                if (_SWcheck3 != null)
                    _SWcheck3.CheckedChanged += SWcheck3_CheckedChanged;
            }
        }

        internal virtual System.Windows.Forms.CheckBox SWcheck2
        {
            get { return _SWcheck2; }
            set
            {
                if (_SWcheck2 != null)
                    _SWcheck2.CheckedChanged -= SWcheck2_CheckedChanged;
                _SWcheck2 = value;
                if (_SWcheck2 != null)
                    _SWcheck2.CheckedChanged += SWcheck2_CheckedChanged;
            }
        }

        /// <summary>
        /// The old checkbox is detached before the new one is stored, so no stale
        /// SWcheck1_CheckedChanged subscription remains on a replaced control.
        /// </summary>
        internal virtual System.Windows.Forms.CheckBox SWcheck1
        {
            get { return _SWcheck1; }
            set
            {
                if (_SWcheck1 != null)
                    _SWcheck1.CheckedChanged -= SWcheck1_CheckedChanged;
                _SWcheck1 = value;
                if (_SWcheck1 != null)
                    _SWcheck1.CheckedChanged += SWcheck1_CheckedChanged;
            }
        }

        /// <summary>
        /// Framcount, FramSector and their "2" counterparts carry no handlers, so edits to them
        /// raise nothing handled here.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox Framcount { get; set; }

        internal virtual System.Windows.Forms.Label Label22 { get; set; }

        internal virtual System.Windows.Forms.Label Label95 { get; set; }

        internal virtual System.Windows.Forms.TextBox FramSector { get; set; }

        /// <summary>
        /// ResetEE follows the same swap pattern, so the handler is bound only to the button stored
        /// in _ResetEE.
        /// </summary>
        internal virtual System.Windows.Forms.Button ResetEE
        {
            get { return _ResetEE; }
            set
            {
                if (_ResetEE != null)
                    _ResetEE.Click -= ResetEE_Click;
                _ResetEE = value;
                if (_ResetEE != null)
                    _ResetEE.Click += ResetEE_Click;
            }
        }

        internal virtual System.Windows.Forms.Label Label98 { get; set; }

        internal virtual System.Windows.Forms.TextBox Framcount2 { get; set; }

        internal virtual System.Windows.Forms.Label Label125 { get; set; }

        internal virtual System.Windows.Forms.TextBox FramSector2 { get; set; }

        internal virtual System.Windows.Forms.CheckBox showerase { get; set; }

        internal virtual System.Windows.Forms.Label Absoscriptloaded { get; set; }

        internal virtual System.Windows.Forms.Label Label137 { get; set; }

        internal virtual System.Windows.Forms.Button LoadSample
        {
            get { return _LoadSample; }
            set
            {
                if (_LoadSample != null)
                    _LoadSample.Click -= LoadSample_Click;
                _LoadSample = value;
                if (_LoadSample != null)
                    _LoadSample.Click += LoadSample_Click;
            }
        }

        internal virtual System.Windows.Forms.Label Label132 { get; set; }

        internal virtual System.Windows.Forms.Label Label199 { get; set; }

        internal virtual System.Windows.Forms.Label Label197 { get; set; }

        internal virtual System.Windows.Forms.Label Label201 { get; set; }

        /// <summary>
        /// SelectedIndexChanged also fires when code sets SelectedIndex, including to -1 when the
        /// selection is cleared, so HomeAuxMap_SelectedIndexChanged can see "no selection".
        /// </summary>
        internal virtual System.Windows.Forms.ComboBox HomeAuxMap
        {
            get { return _HomeAuxMap; }
            set
            {
                if (_HomeAuxMap != null)
                    _HomeAuxMap.SelectedIndexChanged -= HomeAuxMap_SelectedIndexChanged;
                _HomeAuxMap = value;
                if (_HomeAuxMap != null)
                    _HomeAuxMap.SelectedIndexChanged += HomeAuxMap_SelectedIndexChanged;
            }
        }

        /// <summary>
        /// PauseAuxMap, StopAuxMap and StartAuxMap each route to their own handler; changing one
        /// combo box runs only that box's handler.
        /// </summary>
        internal virtual System.Windows.Forms.ComboBox PauseAuxMap
        {
            get { return _PauseAuxMap; }
            set
            {
                if (_PauseAuxMap != null)
                    _PauseAuxMap.SelectedIndexChanged -= PauseAuxMap_SelectedIndexChanged;
                _PauseAuxMap = value;
                if (_PauseAuxMap != null)
                    _PauseAuxMap.SelectedIndexChanged += PauseAuxMap_SelectedIndexChanged;
            }
        }

        internal virtual System.Windows.Forms.ComboBox StopAuxMap
        {
            get { return _StopAuxMap; }
            set
            {
                if (_StopAuxMap != null)
                    _StopAuxMap.SelectedIndexChanged -= StopAuxMap_SelectedIndexChanged;
                _StopAuxMap = value;
                if (_StopAuxMap != null)
                    _StopAuxMap.SelectedIndexChanged += StopAuxMap_SelectedIndexChanged;
            }
        }

        internal virtual System.Windows.Forms.ComboBox StartAuxMap
        {
            get { return _StartAuxMap; }
            set
            {
                if (_StartAuxMap != null)
                    _StartAuxMap.SelectedIndexChanged -= StartAuxMap_SelectedIndexChanged;
                _StartAuxMap = value;
                if (_StartAuxMap != null)
                    _StartAuxMap.SelectedIndexChanged += StartAuxMap_SelectedIndexChanged;
            }
        }

        /// <summary>
        /// Button35 and Button36 use separate fields and handlers even though their wiring is
        /// identical.
        /// </summary>
        internal virtual System.Windows.Forms.Button Button35
        {
            get { return _Button35; }
            set
            {
                if (_Button35 != null)
                    _Button35.Click -= Button35_Click;
                _Button35 = value;
                if (_Button35 != null)
                    _Button35.Click += Button35_Click;
            }
        }

        internal virtual System.Windows.Forms.Button Button36
        {
            get { return _Button36; }
            set
            {
                if (_Button36 != null)
                    _Button36.Click -= Button36_Click;
                _Button36 = value;
                if (_Button36 != null)
                    _Button36.Click += Button36_Click;
            }
        }

        internal virtual System.Windows.Forms.GroupBox GroupBox22 { get; set; }

        internal virtual System.Windows.Forms.Label Label131 { get; set; }

        /// <summary>
        /// RPMtoFREQ_TextChanged runs on each edit, so it can be given text that is not yet a
        /// complete number.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox RPMtoFREQ
        {
            get { return _RPMtoFREQ; }
            set
            {
                if (_RPMtoFREQ != null)
                    _RPMtoFREQ.TextChanged -= RPMtoFREQ_TextChanged;
                _RPMtoFREQ = value;
                if (_RPMtoFREQ != null)
                    _RPMtoFREQ.TextChanged += RPMtoFREQ_TextChanged;
            }
        }

        internal virtual System.Windows.Forms.Label Label203 { get; set; }

        /// <summary>
        /// BobbinJogFreq is wired for TextChanged, with the same detach-before-attach order as the
        /// other text boxes.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox BobbinJogFreq
        {
            get { return _BobbinJogFreq; }
            set
            {
                if (_BobbinJogFreq != null)
                    _BobbinJogFreq.TextChanged -= BobbinJogFreq_TextChanged;
                _BobbinJogFreq = value;
                if (_BobbinJogFreq != null)
                    _BobbinJogFreq.TextChanged += BobbinJogFreq_TextChanged;
            }
        }

        internal virtual System.Windows.Forms.Label Label202 { get; set; }

        /// <summary>
        /// HSfinaloffset_TextChanged fires on each change to the box's text, whether typed or
        /// assigned in code.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox HSfinaloffset
        {
            get { return _HSfinaloffset; }
            set
            {
                if (_HSfinaloffset != null)
                    _HSfinaloffset.TextChanged -= HSfinaloffset_TextChanged;
                _HSfinaloffset = value;
                if (_HSfinaloffset != null)
                    _HSfinaloffset.TextChanged += HSfinaloffset_TextChanged;
            }
        }

        internal virtual System.Windows.Forms.Label Label204 { get; set; }

        internal virtual System.Windows.Forms.Label Label205 { get; set; }

        /// <summary>
        /// HomeAspeed keeps the same invariant as every wired property here: at most one
        /// subscription, and it sits on the current control only.
        /// </summary>
        internal virtual System.Windows.Forms.TextBox HomeAspeed
        {
            get { return _HomeAspeed; }
            set
            {
                if (_HomeAspeed != null)
                    _HomeAspeed.TextChanged -= HomeAspeed_TextChanged;
                _HomeAspeed = value;
                if (_HomeAspeed != null)
                    _HomeAspeed.TextChanged += HomeAspeed_TextChanged;
            }
        }
    }
}
