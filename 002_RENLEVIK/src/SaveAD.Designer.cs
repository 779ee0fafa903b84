using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.CSharp;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
namespace RENLEVIK
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class SaveAD : System.Windows.Forms.Form
    {
        public SaveAD() : base()
        {
            this.Load += new System.EventHandler(this.SaveAD_Load);
            //This call is required by the designer.
            this.InitializeComponent();
        }

        //Form overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]

        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && this.components != null)
                {
                    this.components.Dispose();
                }
            }

            finally
            {
                base.Dispose(disposing);
            }

        }

        //Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;

        //NOTE: The following procedure is required by the Windows Form Designer
        //It can be modified using the Windows Form Designer.  
        //Do not modify it using the code editor.
        [System.Diagnostics.DebuggerStepThrough()]

        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(SaveAD));
            this.GroupBox1 = new System.Windows.Forms.GroupBox();
            this.Button2 = new System.Windows.Forms.Button();
            this.Button1 = new System.Windows.Forms.Button();
            this.TextBox1 = new System.Windows.Forms.TextBox();
            this.Label1 = new System.Windows.Forms.Label();
            this.GroupBox1.SuspendLayout();
            this.SuspendLayout();
            //
            //GroupBox1
            //
            this.GroupBox1.BackColor = System.Drawing.Color.White;
            this.GroupBox1.Controls.Add(this.Button2);
            this.GroupBox1.Controls.Add(this.Button1);
            this.GroupBox1.Controls.Add(this.TextBox1);
            this.GroupBox1.Controls.Add(this.Label1);
            this.GroupBox1.Location = new System.Drawing.Point(12, 12);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new System.Drawing.Size(420, 171);
            this.GroupBox1.TabIndex = 1;
            this.GroupBox1.TabStop = false;
            this.GroupBox1.Text = "Script Settings To Be Saved";
            //
            //Button2
            //
            this.Button2.BackColor = System.Drawing.SystemColors.ControlLight;
            this.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.Button2.Location = new System.Drawing.Point(207, 110);
            this.Button2.Name = "Button2";
            this.Button2.Size = new System.Drawing.Size(110, 34);
            this.Button2.TabIndex = 3;
            this.Button2.Text = "Cancel";
            this.Button2.UseVisualStyleBackColor = false;
            //
            //Button1
            //
            this.Button1.BackColor = System.Drawing.SystemColors.ControlLight;
            this.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup;
            this.Button1.Location = new System.Drawing.Point(88, 110);
            this.Button1.Name = "Button1";
            this.Button1.Size = new System.Drawing.Size(110, 34);
            this.Button1.TabIndex = 2;
            this.Button1.Text = "Save";
            this.Button1.UseVisualStyleBackColor = false;
            //
            //TextBox1
            //
            this.TextBox1.Font = new System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)(0));
            this.TextBox1.Location = new System.Drawing.Point(16, 70);
            this.TextBox1.Name = "TextBox1";
            this.TextBox1.Size = new System.Drawing.Size(383, 26);
            this.TextBox1.TabIndex = 1;
            this.TextBox1.Text = "Setup1";
            //
            //Label1
            //
            this.Label1.AutoSize = true;
            this.Label1.Font = new System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)(0));
            this.Label1.Location = new System.Drawing.Point(55, 47);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(300, 20);
            this.Label1.TabIndex = 0;
            this.Label1.Text = "Please Enter a Description for this Setup.";
            //
            //SaveAD
            //
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.DimGray;
            this.ClientSize = new System.Drawing.Size(438, 191);
            this.Controls.Add(this.GroupBox1);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D;
            this.Icon = (System.Drawing.Icon)resources.GetObject("$this.Icon");
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "SaveAD";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Save Settings";
            this.GroupBox1.ResumeLayout(false);
            this.GroupBox1.PerformLayout();
            this.ResumeLayout(false);

        }

        internal System.Windows.Forms.GroupBox GroupBox1;

        private System.Windows.Forms.Button _Button2;

        internal System.Windows.Forms.Button Button2
        {
            get
            {
                return _Button2;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
[MethodImpl(MethodImplOptions.Synchronized)]
set
{
                System.EventHandler handler = new System.EventHandler(Button2_Click);
                if (_Button2 != null)
                {
                    _Button2.Click -= handler;
                }
_Button2 = value;
                if (_Button2 != null)
                {
                    _Button2.Click += handler;
                }
            }
        }

        private System.Windows.Forms.Button _Button1;

        internal System.Windows.Forms.Button Button1
        {
            get
            {
                return _Button1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
[MethodImpl(MethodImplOptions.Synchronized)]
set
{
                System.EventHandler handler = new System.EventHandler(Button1_Click);
                if (_Button1 != null)
                {
                    _Button1.Click -= handler;
                }
_Button1 = value;
                if (_Button1 != null)
                {
                    _Button1.Click += handler;
                }
            }
        }

        internal System.Windows.Forms.TextBox TextBox1;
        internal System.Windows.Forms.Label Label1;
    }
}
