Partial Class AlternativeSizes
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lab_to1 As System.Windows.Forms.Label
    Friend WithEvents txt_size0_low As System.Windows.Forms.TextBox
    Friend WithEvents txt_size0_high As System.Windows.Forms.TextBox
    Friend WithEvents txt_size5_high As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lab_mm0 As System.Windows.Forms.Label
    Friend WithEvents lab_mm1 As System.Windows.Forms.Label
    Friend WithEvents lab_mm2 As System.Windows.Forms.Label
    Friend WithEvents lab_mm3 As System.Windows.Forms.Label
    Friend WithEvents lab_mm4 As System.Windows.Forms.Label
    Friend WithEvents txt_size1_high As System.Windows.Forms.TextBox
    Friend WithEvents lab_to2 As System.Windows.Forms.Label
    Friend WithEvents txt_size1_low As System.Windows.Forms.TextBox
    Friend WithEvents lab_to3 As System.Windows.Forms.Label
    Friend WithEvents txt_size2_low As System.Windows.Forms.TextBox
    Friend WithEvents lab_mm5 As System.Windows.Forms.Label
    Friend WithEvents txt_size2_high As System.Windows.Forms.TextBox
    Friend WithEvents txt_size6_low As System.Windows.Forms.TextBox
    Friend WithEvents lab_to7 As System.Windows.Forms.Label
    Friend WithEvents txt_size3_high As System.Windows.Forms.TextBox
    Friend WithEvents txt_size7_low As System.Windows.Forms.TextBox
    Friend WithEvents lab_to8 As System.Windows.Forms.Label
    Friend WithEvents lab_mm6 As System.Windows.Forms.Label
    Friend WithEvents txt_size8_low As System.Windows.Forms.TextBox
    Friend WithEvents lab_to9 As System.Windows.Forms.Label
    Friend WithEvents txt_size9_low As System.Windows.Forms.TextBox
    Friend WithEvents lab_to10 As System.Windows.Forms.Label
    Friend WithEvents txt_size3_low As System.Windows.Forms.TextBox
    Friend WithEvents lab_to4 As System.Windows.Forms.Label
    Friend WithEvents txt_size4_low As System.Windows.Forms.TextBox
    Friend WithEvents lab_to5 As System.Windows.Forms.Label
    Friend WithEvents txt_size5_low As System.Windows.Forms.TextBox
    Friend WithEvents txt_size9_high As System.Windows.Forms.TextBox
    Friend WithEvents lab_to6 As System.Windows.Forms.Label
    Friend WithEvents txt_size8_high As System.Windows.Forms.TextBox
    Friend WithEvents lab_mm7 As System.Windows.Forms.Label
    Friend WithEvents txt_size7_high As System.Windows.Forms.TextBox
    Friend WithEvents txt_size6_high As System.Windows.Forms.TextBox
    Friend WithEvents txt_size4_high As System.Windows.Forms.TextBox
    Friend WithEvents lab_mm9 As System.Windows.Forms.Label
    Friend WithEvents lab_mm8 As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txt_size0_low = New System.Windows.Forms.TextBox()
        Me.lab_to1 = New System.Windows.Forms.Label()
        Me.txt_size0_high = New System.Windows.Forms.TextBox()
        Me.txt_size1_high = New System.Windows.Forms.TextBox()
        Me.lab_to2 = New System.Windows.Forms.Label()
        Me.txt_size1_low = New System.Windows.Forms.TextBox()
        Me.txt_size2_high = New System.Windows.Forms.TextBox()
        Me.lab_to3 = New System.Windows.Forms.Label()
        Me.txt_size2_low = New System.Windows.Forms.TextBox()
        Me.txt_size5_high = New System.Windows.Forms.TextBox()
        Me.lab_to6 = New System.Windows.Forms.Label()
        Me.txt_size5_low = New System.Windows.Forms.TextBox()
        Me.txt_size4_high = New System.Windows.Forms.TextBox()
        Me.lab_to5 = New System.Windows.Forms.Label()
        Me.txt_size4_low = New System.Windows.Forms.TextBox()
        Me.txt_size3_high = New System.Windows.Forms.TextBox()
        Me.lab_to4 = New System.Windows.Forms.Label()
        Me.txt_size3_low = New System.Windows.Forms.TextBox()
        Me.txt_size9_high = New System.Windows.Forms.TextBox()
        Me.lab_to10 = New System.Windows.Forms.Label()
        Me.txt_size9_low = New System.Windows.Forms.TextBox()
        Me.txt_size8_high = New System.Windows.Forms.TextBox()
        Me.lab_to9 = New System.Windows.Forms.Label()
        Me.txt_size8_low = New System.Windows.Forms.TextBox()
        Me.txt_size7_high = New System.Windows.Forms.TextBox()
        Me.lab_to8 = New System.Windows.Forms.Label()
        Me.txt_size7_low = New System.Windows.Forms.TextBox()
        Me.txt_size6_high = New System.Windows.Forms.TextBox()
        Me.lab_to7 = New System.Windows.Forms.Label()
        Me.txt_size6_low = New System.Windows.Forms.TextBox()
        Me.lab_mm9 = New System.Windows.Forms.Label()
        Me.lab_mm8 = New System.Windows.Forms.Label()
        Me.lab_mm7 = New System.Windows.Forms.Label()
        Me.lab_mm6 = New System.Windows.Forms.Label()
        Me.lab_mm5 = New System.Windows.Forms.Label()
        Me.lab_mm4 = New System.Windows.Forms.Label()
        Me.lab_mm3 = New System.Windows.Forms.Label()
        Me.lab_mm2 = New System.Windows.Forms.Label()
        Me.lab_mm1 = New System.Windows.Forms.Label()
        Me.lab_mm0 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txt_size0_low
        '
        Me.txt_size0_low.Location = New System.Drawing.Point(24, 40)
        Me.txt_size0_low.Name = "txt_size0_low"
        Me.txt_size0_low.Size = New System.Drawing.Size(64, 20)
        Me.txt_size0_low.TabIndex = 0
        Me.txt_size0_low.Text = ""
        '
        'lab_to1
        '
        Me.lab_to1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_to1.Location = New System.Drawing.Point(104, 40)
        Me.lab_to1.Name = "lab_to1"
        Me.lab_to1.Size = New System.Drawing.Size(48, 24)
        Me.lab_to1.TabIndex = 1
        Me.lab_to1.Text = "to"
        Me.lab_to1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_size0_high
        '
        Me.txt_size0_high.Location = New System.Drawing.Point(168, 40)
        Me.txt_size0_high.Name = "txt_size0_high"
        Me.txt_size0_high.Size = New System.Drawing.Size(72, 20)
        Me.txt_size0_high.TabIndex = 2
        Me.txt_size0_high.Text = ""
        '
        'txt_size1_high
        '
        Me.txt_size1_high.Location = New System.Drawing.Point(168, 72)
        Me.txt_size1_high.Name = "txt_size1_high"
        Me.txt_size1_high.Size = New System.Drawing.Size(72, 20)
        Me.txt_size1_high.TabIndex = 5
        Me.txt_size1_high.Text = ""
        '
        'lab_to2
        '
        Me.lab_to2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_to2.Location = New System.Drawing.Point(104, 72)
        Me.lab_to2.Name = "lab_to2"
        Me.lab_to2.Size = New System.Drawing.Size(48, 24)
        Me.lab_to2.TabIndex = 4
        Me.lab_to2.Text = "to"
        Me.lab_to2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_size1_low
        '
        Me.txt_size1_low.Location = New System.Drawing.Point(24, 72)
        Me.txt_size1_low.Name = "txt_size1_low"
        Me.txt_size1_low.ReadOnly = True
        Me.txt_size1_low.Size = New System.Drawing.Size(64, 20)
        Me.txt_size1_low.TabIndex = 3
        Me.txt_size1_low.Text = ""
        '
        'txt_size2_high
        '
        Me.txt_size2_high.Location = New System.Drawing.Point(168, 104)
        Me.txt_size2_high.Name = "txt_size2_high"
        Me.txt_size2_high.Size = New System.Drawing.Size(72, 20)
        Me.txt_size2_high.TabIndex = 8
        Me.txt_size2_high.Text = ""
        '
        'lab_to3
        '
        Me.lab_to3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_to3.Location = New System.Drawing.Point(104, 104)
        Me.lab_to3.Name = "lab_to3"
        Me.lab_to3.Size = New System.Drawing.Size(48, 24)
        Me.lab_to3.TabIndex = 7
        Me.lab_to3.Text = "to"
        Me.lab_to3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_size2_low
        '
        Me.txt_size2_low.Location = New System.Drawing.Point(24, 104)
        Me.txt_size2_low.Name = "txt_size2_low"
        Me.txt_size2_low.ReadOnly = True
        Me.txt_size2_low.Size = New System.Drawing.Size(64, 20)
        Me.txt_size2_low.TabIndex = 6
        Me.txt_size2_low.Text = ""
        '
        'txt_size5_high
        '
        Me.txt_size5_high.Location = New System.Drawing.Point(168, 200)
        Me.txt_size5_high.Name = "txt_size5_high"
        Me.txt_size5_high.Size = New System.Drawing.Size(72, 20)
        Me.txt_size5_high.TabIndex = 17
        Me.txt_size5_high.Text = ""
        '
        'lab_to6
        '
        Me.lab_to6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_to6.Location = New System.Drawing.Point(104, 200)
        Me.lab_to6.Name = "lab_to6"
        Me.lab_to6.Size = New System.Drawing.Size(48, 24)
        Me.lab_to6.TabIndex = 16
        Me.lab_to6.Text = "to"
        Me.lab_to6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_size5_low
        '
        Me.txt_size5_low.Location = New System.Drawing.Point(24, 200)
        Me.txt_size5_low.Name = "txt_size5_low"
        Me.txt_size5_low.ReadOnly = True
        Me.txt_size5_low.Size = New System.Drawing.Size(64, 20)
        Me.txt_size5_low.TabIndex = 15
        Me.txt_size5_low.Text = ""
        '
        'txt_size4_high
        '
        Me.txt_size4_high.Location = New System.Drawing.Point(168, 168)
        Me.txt_size4_high.Name = "txt_size4_high"
        Me.txt_size4_high.Size = New System.Drawing.Size(72, 20)
        Me.txt_size4_high.TabIndex = 14
        Me.txt_size4_high.Text = ""
        '
        'lab_to5
        '
        Me.lab_to5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_to5.Location = New System.Drawing.Point(104, 168)
        Me.lab_to5.Name = "lab_to5"
        Me.lab_to5.Size = New System.Drawing.Size(48, 24)
        Me.lab_to5.TabIndex = 13
        Me.lab_to5.Text = "to"
        Me.lab_to5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_size4_low
        '
        Me.txt_size4_low.Location = New System.Drawing.Point(24, 168)
        Me.txt_size4_low.Name = "txt_size4_low"
        Me.txt_size4_low.ReadOnly = True
        Me.txt_size4_low.Size = New System.Drawing.Size(64, 20)
        Me.txt_size4_low.TabIndex = 12
        Me.txt_size4_low.Text = ""
        '
        'txt_size3_high
        '
        Me.txt_size3_high.Location = New System.Drawing.Point(168, 136)
        Me.txt_size3_high.Name = "txt_size3_high"
        Me.txt_size3_high.Size = New System.Drawing.Size(72, 20)
        Me.txt_size3_high.TabIndex = 11
        Me.txt_size3_high.Text = ""
        '
        'lab_to4
        '
        Me.lab_to4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_to4.Location = New System.Drawing.Point(104, 136)
        Me.lab_to4.Name = "lab_to4"
        Me.lab_to4.Size = New System.Drawing.Size(48, 24)
        Me.lab_to4.TabIndex = 10
        Me.lab_to4.Text = "to"
        Me.lab_to4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_size3_low
        '
        Me.txt_size3_low.Location = New System.Drawing.Point(24, 136)
        Me.txt_size3_low.Name = "txt_size3_low"
        Me.txt_size3_low.ReadOnly = True
        Me.txt_size3_low.Size = New System.Drawing.Size(64, 20)
        Me.txt_size3_low.TabIndex = 9
        Me.txt_size3_low.Text = ""
        '
        'txt_size9_high
        '
        Me.txt_size9_high.Location = New System.Drawing.Point(168, 328)
        Me.txt_size9_high.Name = "txt_size9_high"
        Me.txt_size9_high.Size = New System.Drawing.Size(72, 20)
        Me.txt_size9_high.TabIndex = 29
        Me.txt_size9_high.Text = ""
        '
        'lab_to10
        '
        Me.lab_to10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_to10.Location = New System.Drawing.Point(104, 328)
        Me.lab_to10.Name = "lab_to10"
        Me.lab_to10.Size = New System.Drawing.Size(48, 24)
        Me.lab_to10.TabIndex = 28
        Me.lab_to10.Text = "to"
        Me.lab_to10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_size9_low
        '
        Me.txt_size9_low.Location = New System.Drawing.Point(24, 328)
        Me.txt_size9_low.Name = "txt_size9_low"
        Me.txt_size9_low.ReadOnly = True
        Me.txt_size9_low.Size = New System.Drawing.Size(64, 20)
        Me.txt_size9_low.TabIndex = 27
        Me.txt_size9_low.Text = ""
        '
        'txt_size8_high
        '
        Me.txt_size8_high.Location = New System.Drawing.Point(168, 296)
        Me.txt_size8_high.Name = "txt_size8_high"
        Me.txt_size8_high.Size = New System.Drawing.Size(72, 20)
        Me.txt_size8_high.TabIndex = 26
        Me.txt_size8_high.Text = ""
        '
        'lab_to9
        '
        Me.lab_to9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_to9.Location = New System.Drawing.Point(104, 296)
        Me.lab_to9.Name = "lab_to9"
        Me.lab_to9.Size = New System.Drawing.Size(48, 24)
        Me.lab_to9.TabIndex = 25
        Me.lab_to9.Text = "to"
        Me.lab_to9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_size8_low
        '
        Me.txt_size8_low.Location = New System.Drawing.Point(24, 296)
        Me.txt_size8_low.Name = "txt_size8_low"
        Me.txt_size8_low.ReadOnly = True
        Me.txt_size8_low.Size = New System.Drawing.Size(64, 20)
        Me.txt_size8_low.TabIndex = 24
        Me.txt_size8_low.Text = ""
        '
        'txt_size7_high
        '
        Me.txt_size7_high.Location = New System.Drawing.Point(168, 264)
        Me.txt_size7_high.Name = "txt_size7_high"
        Me.txt_size7_high.Size = New System.Drawing.Size(72, 20)
        Me.txt_size7_high.TabIndex = 23
        Me.txt_size7_high.Text = ""
        '
        'lab_to8
        '
        Me.lab_to8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_to8.Location = New System.Drawing.Point(104, 264)
        Me.lab_to8.Name = "lab_to8"
        Me.lab_to8.Size = New System.Drawing.Size(48, 24)
        Me.lab_to8.TabIndex = 22
        Me.lab_to8.Text = "to"
        Me.lab_to8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_size7_low
        '
        Me.txt_size7_low.Location = New System.Drawing.Point(24, 264)
        Me.txt_size7_low.Name = "txt_size7_low"
        Me.txt_size7_low.ReadOnly = True
        Me.txt_size7_low.Size = New System.Drawing.Size(64, 20)
        Me.txt_size7_low.TabIndex = 21
        Me.txt_size7_low.Text = ""
        '
        'txt_size6_high
        '
        Me.txt_size6_high.Location = New System.Drawing.Point(168, 232)
        Me.txt_size6_high.Name = "txt_size6_high"
        Me.txt_size6_high.Size = New System.Drawing.Size(72, 20)
        Me.txt_size6_high.TabIndex = 20
        Me.txt_size6_high.Text = ""
        '
        'lab_to7
        '
        Me.lab_to7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_to7.Location = New System.Drawing.Point(104, 232)
        Me.lab_to7.Name = "lab_to7"
        Me.lab_to7.Size = New System.Drawing.Size(48, 24)
        Me.lab_to7.TabIndex = 19
        Me.lab_to7.Text = "to"
        Me.lab_to7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_size6_low
        '
        Me.txt_size6_low.Location = New System.Drawing.Point(24, 232)
        Me.txt_size6_low.Name = "txt_size6_low"
        Me.txt_size6_low.ReadOnly = True
        Me.txt_size6_low.Size = New System.Drawing.Size(64, 20)
        Me.txt_size6_low.TabIndex = 18
        Me.txt_size6_low.Text = ""
        '
        'lab_mm9
        '
        Me.lab_mm9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_mm9.Location = New System.Drawing.Point(256, 328)
        Me.lab_mm9.Name = "lab_mm9"
        Me.lab_mm9.Size = New System.Drawing.Size(48, 24)
        Me.lab_mm9.TabIndex = 39
        Me.lab_mm9.Text = "mm"
        Me.lab_mm9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lab_mm8
        '
        Me.lab_mm8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_mm8.Location = New System.Drawing.Point(256, 296)
        Me.lab_mm8.Name = "lab_mm8"
        Me.lab_mm8.Size = New System.Drawing.Size(48, 24)
        Me.lab_mm8.TabIndex = 38
        Me.lab_mm8.Text = "mm"
        Me.lab_mm8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lab_mm7
        '
        Me.lab_mm7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_mm7.Location = New System.Drawing.Point(256, 264)
        Me.lab_mm7.Name = "lab_mm7"
        Me.lab_mm7.Size = New System.Drawing.Size(48, 24)
        Me.lab_mm7.TabIndex = 37
        Me.lab_mm7.Text = "mm"
        Me.lab_mm7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lab_mm6
        '
        Me.lab_mm6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_mm6.Location = New System.Drawing.Point(256, 232)
        Me.lab_mm6.Name = "lab_mm6"
        Me.lab_mm6.Size = New System.Drawing.Size(48, 24)
        Me.lab_mm6.TabIndex = 36
        Me.lab_mm6.Text = "mm"
        Me.lab_mm6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lab_mm5
        '
        Me.lab_mm5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_mm5.Location = New System.Drawing.Point(256, 200)
        Me.lab_mm5.Name = "lab_mm5"
        Me.lab_mm5.Size = New System.Drawing.Size(48, 24)
        Me.lab_mm5.TabIndex = 35
        Me.lab_mm5.Text = "mm"
        Me.lab_mm5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lab_mm4
        '
        Me.lab_mm4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_mm4.Location = New System.Drawing.Point(256, 168)
        Me.lab_mm4.Name = "lab_mm4"
        Me.lab_mm4.Size = New System.Drawing.Size(48, 24)
        Me.lab_mm4.TabIndex = 34
        Me.lab_mm4.Text = "mm"
        Me.lab_mm4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lab_mm3
        '
        Me.lab_mm3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_mm3.Location = New System.Drawing.Point(256, 136)
        Me.lab_mm3.Name = "lab_mm3"
        Me.lab_mm3.Size = New System.Drawing.Size(48, 24)
        Me.lab_mm3.TabIndex = 33
        Me.lab_mm3.Text = "mm"
        Me.lab_mm3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lab_mm2
        '
        Me.lab_mm2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_mm2.Location = New System.Drawing.Point(256, 104)
        Me.lab_mm2.Name = "lab_mm2"
        Me.lab_mm2.Size = New System.Drawing.Size(48, 24)
        Me.lab_mm2.TabIndex = 32
        Me.lab_mm2.Text = "mm"
        Me.lab_mm2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lab_mm1
        '
        Me.lab_mm1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_mm1.Location = New System.Drawing.Point(256, 72)
        Me.lab_mm1.Name = "lab_mm1"
        Me.lab_mm1.Size = New System.Drawing.Size(48, 24)
        Me.lab_mm1.TabIndex = 31
        Me.lab_mm1.Text = "mm"
        Me.lab_mm1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lab_mm0
        '
        Me.lab_mm0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_mm0.Location = New System.Drawing.Point(256, 40)
        Me.lab_mm0.Name = "lab_mm0"
        Me.lab_mm0.Size = New System.Drawing.Size(48, 24)
        Me.lab_mm0.TabIndex = 30
        Me.lab_mm0.Text = "mm"
        Me.lab_mm0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(208, 368)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(112, 32)
        Me.Button1.TabIndex = 40
        Me.Button1.Text = "Done"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(72, 368)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(112, 32)
        Me.Button2.TabIndex = 41
        Me.Button2.Text = "Exit"
        '
        'AlternativeSizes
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(344, 406)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button2, Me.Button1, Me.lab_mm9, Me.lab_mm8, Me.lab_mm7, Me.lab_mm6, Me.lab_mm5, Me.lab_mm4, Me.lab_mm3, Me.lab_mm2, Me.lab_mm1, Me.lab_mm0, Me.txt_size9_high, Me.lab_to10, Me.txt_size9_low, Me.txt_size8_high, Me.lab_to9, Me.txt_size8_low, Me.txt_size7_high, Me.lab_to8, Me.txt_size7_low, Me.txt_size6_high, Me.lab_to7, Me.txt_size6_low, Me.txt_size5_high, Me.lab_to6, Me.txt_size5_low, Me.txt_size4_high, Me.lab_to5, Me.txt_size4_low, Me.txt_size3_high, Me.lab_to4, Me.txt_size3_low, Me.txt_size2_high, Me.lab_to3, Me.txt_size2_low, Me.txt_size1_high, Me.lab_to2, Me.txt_size1_low, Me.txt_size0_high, Me.lab_to1, Me.txt_size0_low})
        Me.Name = "AlternativeSizes"
        Me.Text = "AlternativeSizes"
        Me.ResumeLayout(False)

    End Sub

End Class
