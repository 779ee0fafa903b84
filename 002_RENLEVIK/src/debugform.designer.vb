Namespace RENLEVIK
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class debugform
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.debugout = New System.Windows.Forms.RichTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.debugin = New System.Windows.Forms.RichTextBox
        Me.outcount = New System.Windows.Forms.Label
        Me.incount = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.convertback = New System.Windows.Forms.RichTextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.VerifyScript = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'debugout
        '
        Me.debugout.BackColor = System.Drawing.Color.White
        Me.debugout.Location = New System.Drawing.Point(12, 32)
        Me.debugout.Name = "debugout"
        Me.debugout.Size = New System.Drawing.Size(562, 91)
        Me.debugout.TabIndex = 0
        Me.debugout.Text = "If Flash Memory Verify detects an error then the original packet will appear her" & _
            "e."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "64 byte packet sent out"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "64 byte packet Verify back"
        '
        'debugin
        '
        Me.debugin.BackColor = System.Drawing.Color.White
        Me.debugin.Location = New System.Drawing.Point(12, 175)
        Me.debugin.Name = "debugin"
        Me.debugin.Size = New System.Drawing.Size(562, 91)
        Me.debugin.TabIndex = 2
        Me.debugin.Text = "If Flash Memory Verify detects an error then the read back packet will appear he" & _
            "re."
        '
        'outcount
        '
        Me.outcount.AutoSize = True
        Me.outcount.Location = New System.Drawing.Point(155, 16)
        Me.outcount.Name = "outcount"
        Me.outcount.Size = New System.Drawing.Size(34, 13)
        Me.outcount.TabIndex = 4
        Me.outcount.Text = "count"
        '
        'incount
        '
        Me.incount.AutoSize = True
        Me.incount.Location = New System.Drawing.Point(149, 146)
        Me.incount.Name = "incount"
        Me.incount.Size = New System.Drawing.Size(34, 13)
        Me.incount.TabIndex = 5
        Me.incount.Text = "count"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(379, 269)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "count"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 269)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(364, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Check Outgoing command calculations match each line of the original script"
        '
        'convertback
        '
        Me.convertback.BackColor = System.Drawing.Color.White
        Me.convertback.Location = New System.Drawing.Point(12, 308)
        Me.convertback.Name = "convertback"
        Me.convertback.Size = New System.Drawing.Size(562, 81)
        Me.convertback.TabIndex = 6
        Me.convertback.Text = "If Script commands do not match they will be appear here."
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(13, 285)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(215, 20)
        Me.TextBox1.TabIndex = 9
        '
        'VerifyScript
        '
        Me.VerifyScript.AutoSize = True
        Me.VerifyScript.Enabled = False
        Me.VerifyScript.Location = New System.Drawing.Point(273, 288)
        Me.VerifyScript.Name = "VerifyScript"
        Me.VerifyScript.Size = New System.Drawing.Size(81, 17)
        Me.VerifyScript.TabIndex = 10
        Me.VerifyScript.Text = "CheckBox1"
        Me.VerifyScript.UseVisualStyleBackColor = True
        '
        'debugform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 405)
        Me.Controls.Add(Me.VerifyScript)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.convertback)
        Me.Controls.Add(Me.incount)
        Me.Controls.Add(Me.outcount)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.debugin)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.debugout)
        Me.Name = "debugform"
        Me.Text = "Debug Absolute download"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents debugout As System.Windows.Forms.RichTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents debugin As System.Windows.Forms.RichTextBox
    Friend WithEvents outcount As System.Windows.Forms.Label
    Friend WithEvents incount As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents convertback As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents VerifyScript As System.Windows.Forms.CheckBox
End Class
End Namespace
