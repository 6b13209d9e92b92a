Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents opt_inform As System.Windows.Forms.RadioButton
    Friend WithEvents opt_infile As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.opt_inform = New System.Windows.Forms.RadioButton
        Me.opt_infile = New System.Windows.Forms.RadioButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(216, 40)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Minimum % in bins to consider during the Z calculations"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(248, 24)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(64, 20)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = "5"
        '
        'opt_inform
        '
        Me.opt_inform.Checked = True
        Me.opt_inform.Location = New System.Drawing.Point(16, 72)
        Me.opt_inform.Name = "opt_inform"
        Me.opt_inform.Size = New System.Drawing.Size(296, 24)
        Me.opt_inform.TabIndex = 2
        Me.opt_inform.Text = "Enter the sample on the data entry form"
        '
        'opt_infile
        '
        Me.opt_infile.Location = New System.Drawing.Point(16, 96)
        Me.opt_infile.Name = "opt_infile"
        Me.opt_infile.Size = New System.Drawing.Size(296, 24)
        Me.opt_infile.TabIndex = 3
        Me.opt_infile.Text = "Read the samples from a CSV file"
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Location = New System.Drawing.Point(200, 136)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(112, 32)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "OK"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(328, 184)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button1, Me.opt_infile, Me.opt_inform, Me.TextBox1, Me.Label1})
        Me.Name = "Form1"
        Me.Text = "MEP"
        Me.ResumeLayout(False)

    End Sub

End Class
