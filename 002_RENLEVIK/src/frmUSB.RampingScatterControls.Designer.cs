namespace RENLEVIK;

[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
public partial class frmUSB : global::System.Windows.Forms.Form
{
	internal virtual global::System.Windows.Forms.RichTextBox finaloutput
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Label Label232
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Label Label235
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.TextBox startRPM
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			global::System.EventHandler handler = startRPM_TextChanged;
			if (field != null)
			{
				field.TextChanged -= handler;
			}

			field = value;
			if (field != null)
			{
				field.TextChanged += handler;
			}
		}
	}

	internal virtual global::System.Windows.Forms.DataGridViewTextBoxColumn Line
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.DataGridViewTextBoxColumn TurnsperSegment
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.DataGridViewTextBoxColumn Traverse
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.DataGridViewTextBoxColumn DataGridViewTextBoxColumn1
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.DataGridViewTextBoxColumn PitchMachine
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Label Label241
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Label Label240
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Label Label242
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.RichTextBox firstconvert
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.GroupBox GroupBox37
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.CheckBox ABSpauseeachlayer
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			global::System.EventHandler handler = ABSpauseeachlayer_CheckedChanged;
			if (field != null)
			{
				field.CheckedChanged -= handler;
			}

			field = value;
			if (field != null)
			{
				field.CheckedChanged += handler;
			}
		}
	}

	internal virtual global::System.Windows.Forms.GroupBox GroupBox38
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Label Label246
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Label Label243
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.CheckBox PleaseAddturns
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			global::System.EventHandler handler = PleaseAddturns_CheckedChanged;
			if (field != null)
			{
				field.CheckedChanged -= handler;
			}

			field = value;
			if (field != null)
			{
				field.CheckedChanged += handler;
			}
		}
	}

	internal virtual global::System.Windows.Forms.Label Label244
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.TextBox ExtraTurnPitch
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			global::System.EventHandler handler = ExtraTurnPitch_TextChanged;
			if (field != null)
			{
				field.TextChanged -= handler;
			}

			field = value;
			if (field != null)
			{
				field.TextChanged += handler;
			}
		}
	}

	internal virtual global::System.Windows.Forms.TextBox AddTurnsatend
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			global::System.EventHandler handler = AddTurnsatend_TextChanged;
			if (field != null)
			{
				field.TextChanged -= handler;
			}

			field = value;
			if (field != null)
			{
				field.TextChanged += handler;
			}
		}
	}

	internal virtual global::System.Windows.Forms.Label Label245
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.RadioButton RadioButton4
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			global::System.EventHandler handler = RadioButton4_CheckedChanged;
			if (field != null)
			{
				field.CheckedChanged -= handler;
			}

			field = value;
			if (field != null)
			{
				field.CheckedChanged += handler;
			}
		}
	}

	internal virtual global::System.Windows.Forms.RadioButton AddTurnsLeft
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			global::System.EventHandler handler = AddTurnsLeft_CheckedChanged;
			if (field != null)
			{
				field.CheckedChanged -= handler;
			}

			field = value;
			if (field != null)
			{
				field.CheckedChanged += handler;
			}
		}
	}

	internal virtual global::System.Windows.Forms.TextBox slopeout
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Label Label247
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Button Button47
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			global::System.EventHandler handler = Button47_Click;
			if (field != null)
			{
				field.Click -= handler;
			}

			field = value;
			if (field != null)
			{
				field.Click += handler;
			}
		}
	}

	internal virtual global::System.Windows.Forms.Button Button48
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			global::System.EventHandler handler = Button48_Click_1;
			if (field != null)
			{
				field.Click -= handler;
			}

			field = value;
			if (field != null)
			{
				field.Click += handler;
			}
		}
	}

	internal virtual global::System.Windows.Forms.TextBox FEEDERspeedmultiplier
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Label Label248
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Button Resetlvr
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			global::System.EventHandler handler = Resetlvr_Click;
			if (field != null)
			{
				field.Click -= handler;
			}

			field = value;
			if (field != null)
			{
				field.Click += handler;
			}
		}
	}

	internal virtual global::System.Windows.Forms.Label Label253
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Label Label252
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Label Label251
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Label Label250
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Label Label249
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.GroupBox GroupBox39
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.RadioButton LVRighttoLEFT
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.RadioButton LVLefttoRIGHT
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.RichTextBox RichTextBox2
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			global::System.EventHandler handler = RichTextBox2_TextChanged;
			if (field != null)
			{
				field.TextChanged -= handler;
			}

			field = value;
			if (field != null)
			{
				field.TextChanged += handler;
			}
		}
	}

	internal virtual global::System.Windows.Forms.TextBox TextBox7
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.TextBox pulseresultback
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Panel ScatterPanel2
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.GroupBox SCAT3
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.TextBox SCATRPM
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Label SCATLabel96
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Label SCATscriptlinecount
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Label SCATLabel104
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.RichTextBox SCATRichTextBox2
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.RadioButton SCATRadioButton4
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.RadioButton SCATRadioButton3
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.RadioButton SCATRadioButton2
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.GroupBox SCAT2
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.CheckBox SCATallowduplicates
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Label SCATLabel125
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Label SCATLabel126
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.DataGridView SCATDataGridView2
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.DataGridViewTextBoxColumn DataGridViewTextBoxColumn2
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.DataGridViewTextBoxColumn Bobbinw
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.DataGridViewTextBoxColumn DataGridViewTextBoxColumn3
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.DataGridView SCATDataGridView1
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.DataGridViewTextBoxColumn Number
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.DataGridViewTextBoxColumn Winding
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.DataGridViewTextBoxColumn Feeder
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.GroupBox SCAT1
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Button SCATButton50
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			global::System.EventHandler handler = SCATButton50_Click;
			if (field != null)
			{
				field.Click -= handler;
			}

			field = value;
			if (field != null)
			{
				field.Click += handler;
			}
		}
	}

	internal virtual global::System.Windows.Forms.Label SCATcalculatedlayers
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Label SCATlayers
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Label SCATLabel129
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Label SCATcalculatedheight
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Label SCATLabel130
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Label SCATwindsperlayer
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.TextBox SCATwindings
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			global::System.EventHandler handler = SCATwindings_TextChanged;
			if (field != null)
			{
				field.TextChanged -= handler;
			}

			field = value;
			if (field != null)
			{
				field.TextChanged += handler;
			}
		}
	}

	internal virtual global::System.Windows.Forms.Label SCATLabel131
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Button SCATButton51
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			global::System.EventHandler handler = SCATButton51_Click;
			if (field != null)
			{
				field.Click -= handler;
			}

			field = value;
			if (field != null)
			{
				field.Click += handler;
			}
		}
	}

	internal virtual global::System.Windows.Forms.Label SCATLabel132
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Button SCATButton52
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			global::System.EventHandler handler = SCATButton52_Click;
			if (field != null)
			{
				field.Click -= handler;
			}

			field = value;
			if (field != null)
			{
				field.Click += handler;
			}
		}
	}

	internal virtual global::System.Windows.Forms.Label SCATwiresize
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Label Label254
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.TextBox SCATpickupheight
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			global::System.EventHandler handler = SCATpickupheight_TextChanged;
			if (field != null)
			{
				field.TextChanged -= handler;
			}

			field = value;
			if (field != null)
			{
				field.TextChanged += handler;
			}
		}
	}

	internal virtual global::System.Windows.Forms.Label SCATLabel134
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.Button SCATterButton50
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			global::System.EventHandler handler = SCATterButton50_Click;
			if (field != null)
			{
				field.Click -= handler;
			}

			field = value;
			if (field != null)
			{
				field.Click += handler;
			}
		}
	}

	internal virtual global::System.Windows.Forms.Button Scatcreate
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			global::System.EventHandler handler = Scatcreate_Click;
			if (field != null)
			{
				field.Click -= handler;
			}

			field = value;
			if (field != null)
			{
				field.Click += handler;
			}
		}
	}

	internal virtual global::System.Windows.Forms.Button ScatCancel
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			global::System.EventHandler handler = ScatCancel_Click;
			if (field != null)
			{
				field.Click -= handler;
			}

			field = value;
			if (field != null)
			{
				field.Click += handler;
			}
		}
	}

	internal virtual global::System.Windows.Forms.Button ScatFinished
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set
		{
			global::System.EventHandler handler = ScatFinished_Click;
			if (field != null)
			{
				field.Click -= handler;
			}

			field = value;
			if (field != null)
			{
				field.Click += handler;
			}
		}
	}

	internal virtual global::System.Windows.Forms.PictureBox ScatPictureBox1
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}

	internal virtual global::System.Windows.Forms.GroupBox GroupBox40
	{
		get => field;
		[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
		set;
	}
}
