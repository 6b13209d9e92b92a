Partial Public Class DataInput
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

    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lab_sus1 As System.Windows.Forms.Label
    Friend WithEvents lab_sus2 As System.Windows.Forms.Label
    Friend WithEvents lab_sus3 As System.Windows.Forms.Label
    Friend WithEvents lab_sus4 As System.Windows.Forms.Label
    Friend WithEvents lab_sus5 As System.Windows.Forms.Label
    Friend WithEvents lab_sus6 As System.Windows.Forms.Label
    Friend WithEvents lab_sus7 As System.Windows.Forms.Label
    Friend WithEvents lab_sus8 As System.Windows.Forms.Label
    Friend WithEvents lab_sus9 As System.Windows.Forms.Label
    Friend WithEvents lab_sus10 As System.Windows.Forms.Label
    Friend WithEvents txt_sus1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_sus2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_sus3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_sus4 As System.Windows.Forms.TextBox
    Friend WithEvents txt_sus5 As System.Windows.Forms.TextBox
    Friend WithEvents txt_sus6 As System.Windows.Forms.TextBox
    Friend WithEvents txt_sus7 As System.Windows.Forms.TextBox
    Friend WithEvents txt_sus8 As System.Windows.Forms.TextBox
    Friend WithEvents txt_sus9 As System.Windows.Forms.TextBox
    Friend WithEvents txt_sus10 As System.Windows.Forms.TextBox
    Friend WithEvents lab_bed1 As System.Windows.Forms.Label
    Friend WithEvents lab_bed2 As System.Windows.Forms.Label
    Friend WithEvents lab_bed3 As System.Windows.Forms.Label
    Friend WithEvents lab_bed4 As System.Windows.Forms.Label
    Friend WithEvents lab_bed5 As System.Windows.Forms.Label
    Friend WithEvents lab_bed6 As System.Windows.Forms.Label
    Friend WithEvents lab_bed7 As System.Windows.Forms.Label
    Friend WithEvents lab_bed8 As System.Windows.Forms.Label
    Friend WithEvents lab_bed9 As System.Windows.Forms.Label
    Friend WithEvents txt_bed1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_bed2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_bed3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_bed4 As System.Windows.Forms.TextBox
    Friend WithEvents txt_bed5 As System.Windows.Forms.TextBox
    Friend WithEvents txt_bed6 As System.Windows.Forms.TextBox
    Friend WithEvents txt_bed7 As System.Windows.Forms.TextBox
    Friend WithEvents txt_bed8 As System.Windows.Forms.TextBox
    Friend WithEvents txt_bed9 As System.Windows.Forms.TextBox
    Friend WithEvents txt_bed10 As System.Windows.Forms.TextBox
    Friend WithEvents lab_bed10 As System.Windows.Forms.Label
    Public WithEvents rch_gravity As System.Windows.Forms.RichTextBox
    Public WithEvents rch_gammas As System.Windows.Forms.RichTextBox
    Public WithEvents rch_gammaw As System.Windows.Forms.RichTextBox
    Friend WithEvents rch_h As System.Windows.Forms.RichTextBox
    Friend WithEvents rch_W As System.Windows.Forms.RichTextBox
    Friend WithEvents rch_Vavg As System.Windows.Forms.RichTextBox
    Public WithEvents rch_Q As System.Windows.Forms.RichTextBox
    Friend WithEvents rch_ds As System.Windows.Forms.RichTextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents rch_d35 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents rch_d65 As System.Windows.Forms.RichTextBox
    Friend WithEvents rch_T As System.Windows.Forms.RichTextBox
    Friend WithEvents rch_dn As System.Windows.Forms.RichTextBox
    Friend WithEvents rch_Cs As System.Windows.Forms.RichTextBox
    Friend WithEvents txt_ds As System.Windows.Forms.TextBox
    Friend WithEvents txt_d35 As System.Windows.Forms.TextBox
    Friend WithEvents txt_d65 As System.Windows.Forms.TextBox
    Friend WithEvents txt_Cs As System.Windows.Forms.TextBox
    Friend WithEvents txt_dn As System.Windows.Forms.TextBox
    Friend WithEvents txt_T As System.Windows.Forms.TextBox
    Friend WithEvents txt_W As System.Windows.Forms.TextBox
    Friend WithEvents txt_h As System.Windows.Forms.TextBox
    Friend WithEvents txt_Vavg As System.Windows.Forms.TextBox
    Friend WithEvents txt_Q As System.Windows.Forms.TextBox
    Friend WithEvents txt_gammas As System.Windows.Forms.TextBox
    Friend WithEvents txt_gammaw As System.Windows.Forms.TextBox
    Public WithEvents txt_gravity As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_trans1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_trans2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_trans3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_trans4 As System.Windows.Forms.TextBox
    Friend WithEvents txt_trans5 As System.Windows.Forms.TextBox
    Friend WithEvents txt_trans6 As System.Windows.Forms.TextBox
    Friend WithEvents txt_trans7 As System.Windows.Forms.TextBox
    Friend WithEvents txt_trans8 As System.Windows.Forms.TextBox
    Friend WithEvents txt_trans9 As System.Windows.Forms.TextBox
    Friend WithEvents txt_trans10 As System.Windows.Forms.TextBox
    Friend WithEvents lab_trans1 As System.Windows.Forms.Label
    Friend WithEvents lab_trans2 As System.Windows.Forms.Label
    Friend WithEvents lab_trans3 As System.Windows.Forms.Label
    Friend WithEvents lab_trans4 As System.Windows.Forms.Label
    Friend WithEvents lab_trans5 As System.Windows.Forms.Label
    Friend WithEvents lab_trans6 As System.Windows.Forms.Label
    Friend WithEvents lab_trans7 As System.Windows.Forms.Label
    Friend WithEvents lab_trans8 As System.Windows.Forms.Label
    Friend WithEvents lab_trans9 As System.Windows.Forms.Label
    Friend WithEvents lab_trans10 As System.Windows.Forms.Label
    Friend WithEvents txt_totalload As System.Windows.Forms.TextBox
    Friend WithEvents lab_totalload As System.Windows.Forms.Label
    Friend WithEvents but_altsizes As System.Windows.Forms.Button
    Friend WithEvents txt_title As System.Windows.Forms.TextBox
    Friend WithEvents lab_title As System.Windows.Forms.Label
    Friend WithEvents txt_sampledate As System.Windows.Forms.TextBox
    Friend WithEvents rch_sampledate As System.Windows.Forms.RichTextBox
    Friend WithEvents txt_sampletime As System.Windows.Forms.TextBox
    Friend WithEvents rch_sampletime As System.Windows.Forms.RichTextBox
    Friend WithEvents txt_energyslope As System.Windows.Forms.TextBox
    Friend WithEvents rch_energyslope As System.Windows.Forms.RichTextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.rch_ds = New System.Windows.Forms.RichTextBox
        Me.rch_d35 = New System.Windows.Forms.RichTextBox
        Me.rch_d65 = New System.Windows.Forms.RichTextBox
        Me.rch_h = New System.Windows.Forms.RichTextBox
        Me.rch_W = New System.Windows.Forms.RichTextBox
        Me.rch_T = New System.Windows.Forms.RichTextBox
        Me.rch_dn = New System.Windows.Forms.RichTextBox
        Me.rch_Cs = New System.Windows.Forms.RichTextBox
        Me.rch_Vavg = New System.Windows.Forms.RichTextBox
        Me.rch_Q = New System.Windows.Forms.RichTextBox
        Me.rch_gammas = New System.Windows.Forms.RichTextBox
        Me.rch_gammaw = New System.Windows.Forms.RichTextBox
        Me.rch_gravity = New System.Windows.Forms.RichTextBox
        Me.txt_ds = New System.Windows.Forms.TextBox
        Me.txt_d35 = New System.Windows.Forms.TextBox
        Me.txt_d65 = New System.Windows.Forms.TextBox
        Me.txt_Cs = New System.Windows.Forms.TextBox
        Me.txt_dn = New System.Windows.Forms.TextBox
        Me.txt_T = New System.Windows.Forms.TextBox
        Me.txt_W = New System.Windows.Forms.TextBox
        Me.txt_h = New System.Windows.Forms.TextBox
        Me.txt_Vavg = New System.Windows.Forms.TextBox
        Me.txt_Q = New System.Windows.Forms.TextBox
        Me.txt_gammas = New System.Windows.Forms.TextBox
        Me.txt_gammaw = New System.Windows.Forms.TextBox
        Me.txt_gravity = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txt_sus1 = New System.Windows.Forms.TextBox
        Me.txt_sus2 = New System.Windows.Forms.TextBox
        Me.txt_sus3 = New System.Windows.Forms.TextBox
        Me.txt_sus4 = New System.Windows.Forms.TextBox
        Me.txt_sus5 = New System.Windows.Forms.TextBox
        Me.txt_sus6 = New System.Windows.Forms.TextBox
        Me.txt_sus7 = New System.Windows.Forms.TextBox
        Me.txt_sus8 = New System.Windows.Forms.TextBox
        Me.txt_sus9 = New System.Windows.Forms.TextBox
        Me.txt_sus10 = New System.Windows.Forms.TextBox
        Me.lab_sus10 = New System.Windows.Forms.Label
        Me.lab_sus9 = New System.Windows.Forms.Label
        Me.lab_sus8 = New System.Windows.Forms.Label
        Me.lab_sus7 = New System.Windows.Forms.Label
        Me.lab_sus6 = New System.Windows.Forms.Label
        Me.lab_sus5 = New System.Windows.Forms.Label
        Me.lab_sus4 = New System.Windows.Forms.Label
        Me.lab_sus3 = New System.Windows.Forms.Label
        Me.lab_sus2 = New System.Windows.Forms.Label
        Me.lab_sus1 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txt_bed1 = New System.Windows.Forms.TextBox
        Me.txt_bed2 = New System.Windows.Forms.TextBox
        Me.txt_bed3 = New System.Windows.Forms.TextBox
        Me.txt_bed4 = New System.Windows.Forms.TextBox
        Me.txt_bed5 = New System.Windows.Forms.TextBox
        Me.txt_bed6 = New System.Windows.Forms.TextBox
        Me.txt_bed7 = New System.Windows.Forms.TextBox
        Me.txt_bed8 = New System.Windows.Forms.TextBox
        Me.txt_bed9 = New System.Windows.Forms.TextBox
        Me.txt_bed10 = New System.Windows.Forms.TextBox
        Me.lab_bed1 = New System.Windows.Forms.Label
        Me.lab_bed2 = New System.Windows.Forms.Label
        Me.lab_bed3 = New System.Windows.Forms.Label
        Me.lab_bed4 = New System.Windows.Forms.Label
        Me.lab_bed5 = New System.Windows.Forms.Label
        Me.lab_bed6 = New System.Windows.Forms.Label
        Me.lab_bed7 = New System.Windows.Forms.Label
        Me.lab_bed8 = New System.Windows.Forms.Label
        Me.lab_bed9 = New System.Windows.Forms.Label
        Me.lab_bed10 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lab_totalload = New System.Windows.Forms.Label
        Me.txt_totalload = New System.Windows.Forms.TextBox
        Me.txt_trans1 = New System.Windows.Forms.TextBox
        Me.txt_trans2 = New System.Windows.Forms.TextBox
        Me.txt_trans3 = New System.Windows.Forms.TextBox
        Me.txt_trans4 = New System.Windows.Forms.TextBox
        Me.txt_trans5 = New System.Windows.Forms.TextBox
        Me.txt_trans6 = New System.Windows.Forms.TextBox
        Me.txt_trans7 = New System.Windows.Forms.TextBox
        Me.txt_trans8 = New System.Windows.Forms.TextBox
        Me.txt_trans9 = New System.Windows.Forms.TextBox
        Me.txt_trans10 = New System.Windows.Forms.TextBox
        Me.lab_trans1 = New System.Windows.Forms.Label
        Me.lab_trans2 = New System.Windows.Forms.Label
        Me.lab_trans3 = New System.Windows.Forms.Label
        Me.lab_trans4 = New System.Windows.Forms.Label
        Me.lab_trans5 = New System.Windows.Forms.Label
        Me.lab_trans6 = New System.Windows.Forms.Label
        Me.lab_trans7 = New System.Windows.Forms.Label
        Me.lab_trans8 = New System.Windows.Forms.Label
        Me.lab_trans9 = New System.Windows.Forms.Label
        Me.lab_trans10 = New System.Windows.Forms.Label
        Me.but_altsizes = New System.Windows.Forms.Button
        Me.txt_title = New System.Windows.Forms.TextBox
        Me.lab_title = New System.Windows.Forms.Label
        Me.txt_sampledate = New System.Windows.Forms.TextBox
        Me.rch_sampledate = New System.Windows.Forms.RichTextBox
        Me.txt_sampletime = New System.Windows.Forms.TextBox
        Me.rch_sampletime = New System.Windows.Forms.RichTextBox
        Me.txt_energyslope = New System.Windows.Forms.TextBox
        Me.rch_energyslope = New System.Windows.Forms.RichTextBox
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'rch_ds
        '
        Me.rch_ds.BackColor = System.Drawing.SystemColors.Control
        Me.rch_ds.Location = New System.Drawing.Point(32, 344)
        Me.rch_ds.Name = "rch_ds"
        Me.rch_ds.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rch_ds.Size = New System.Drawing.Size(96, 24)
        Me.rch_ds.TabIndex = 38
        Me.rch_ds.Text = "RichTextBox13"
        '
        'rch_d35
        '
        Me.rch_d35.BackColor = System.Drawing.SystemColors.Control
        Me.rch_d35.Location = New System.Drawing.Point(32, 320)
        Me.rch_d35.Name = "rch_d35"
        Me.rch_d35.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rch_d35.Size = New System.Drawing.Size(96, 24)
        Me.rch_d35.TabIndex = 37
        Me.rch_d35.Text = "RichTextBox12"
        '
        'rch_d65
        '
        Me.rch_d65.BackColor = System.Drawing.SystemColors.Control
        Me.rch_d65.Location = New System.Drawing.Point(32, 296)
        Me.rch_d65.Name = "rch_d65"
        Me.rch_d65.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rch_d65.Size = New System.Drawing.Size(96, 24)
        Me.rch_d65.TabIndex = 36
        Me.rch_d65.Text = "RichTextBox11"
        '
        'rch_h
        '
        Me.rch_h.BackColor = System.Drawing.SystemColors.Control
        Me.rch_h.Location = New System.Drawing.Point(32, 176)
        Me.rch_h.Name = "rch_h"
        Me.rch_h.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rch_h.Size = New System.Drawing.Size(96, 24)
        Me.rch_h.TabIndex = 35
        Me.rch_h.Text = "RichTextBox6"
        '
        'rch_W
        '
        Me.rch_W.BackColor = System.Drawing.SystemColors.Control
        Me.rch_W.Location = New System.Drawing.Point(32, 200)
        Me.rch_W.Name = "rch_W"
        Me.rch_W.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rch_W.Size = New System.Drawing.Size(96, 24)
        Me.rch_W.TabIndex = 34
        Me.rch_W.Text = "RichTextBox7"
        '
        'rch_T
        '
        Me.rch_T.BackColor = System.Drawing.SystemColors.Control
        Me.rch_T.Location = New System.Drawing.Point(32, 224)
        Me.rch_T.Name = "rch_T"
        Me.rch_T.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rch_T.Size = New System.Drawing.Size(96, 24)
        Me.rch_T.TabIndex = 33
        Me.rch_T.Text = "RichTextBox8"
        '
        'rch_dn
        '
        Me.rch_dn.BackColor = System.Drawing.SystemColors.Control
        Me.rch_dn.Location = New System.Drawing.Point(32, 248)
        Me.rch_dn.Name = "rch_dn"
        Me.rch_dn.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rch_dn.Size = New System.Drawing.Size(96, 24)
        Me.rch_dn.TabIndex = 32
        Me.rch_dn.Text = "RichTextBox9"
        '
        'rch_Cs
        '
        Me.rch_Cs.BackColor = System.Drawing.SystemColors.Control
        Me.rch_Cs.Location = New System.Drawing.Point(32, 272)
        Me.rch_Cs.Name = "rch_Cs"
        Me.rch_Cs.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rch_Cs.Size = New System.Drawing.Size(96, 24)
        Me.rch_Cs.TabIndex = 31
        Me.rch_Cs.Text = "RichTextBox10"
        '
        'rch_Vavg
        '
        Me.rch_Vavg.BackColor = System.Drawing.SystemColors.Control
        Me.rch_Vavg.Location = New System.Drawing.Point(32, 152)
        Me.rch_Vavg.Name = "rch_Vavg"
        Me.rch_Vavg.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rch_Vavg.Size = New System.Drawing.Size(96, 24)
        Me.rch_Vavg.TabIndex = 30
        Me.rch_Vavg.Text = "RichTextBox5"
        '
        'rch_Q
        '
        Me.rch_Q.BackColor = System.Drawing.SystemColors.Control
        Me.rch_Q.Location = New System.Drawing.Point(32, 128)
        Me.rch_Q.Name = "rch_Q"
        Me.rch_Q.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rch_Q.Size = New System.Drawing.Size(96, 24)
        Me.rch_Q.TabIndex = 29
        Me.rch_Q.Text = "RichTextBox4"
        '
        'rch_gammas
        '
        Me.rch_gammas.BackColor = System.Drawing.SystemColors.Control
        Me.rch_gammas.Location = New System.Drawing.Point(32, 104)
        Me.rch_gammas.Name = "rch_gammas"
        Me.rch_gammas.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rch_gammas.Size = New System.Drawing.Size(96, 24)
        Me.rch_gammas.TabIndex = 28
        Me.rch_gammas.Text = "RichTextBox3"
        '
        'rch_gammaw
        '
        Me.rch_gammaw.BackColor = System.Drawing.SystemColors.Control
        Me.rch_gammaw.Location = New System.Drawing.Point(32, 80)
        Me.rch_gammaw.Name = "rch_gammaw"
        Me.rch_gammaw.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rch_gammaw.Size = New System.Drawing.Size(96, 24)
        Me.rch_gammaw.TabIndex = 27
        Me.rch_gammaw.Text = "RichTextBox2"
        '
        'rch_gravity
        '
        Me.rch_gravity.BackColor = System.Drawing.SystemColors.Control
        Me.rch_gravity.ImeMode = System.Windows.Forms.ImeMode.On
        Me.rch_gravity.Location = New System.Drawing.Point(32, 56)
        Me.rch_gravity.Name = "rch_gravity"
        Me.rch_gravity.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rch_gravity.Size = New System.Drawing.Size(96, 24)
        Me.rch_gravity.TabIndex = 26
        Me.rch_gravity.Text = "g (ft2/s)"
        '
        'txt_ds
        '
        Me.txt_ds.Location = New System.Drawing.Point(136, 344)
        Me.txt_ds.Name = "txt_ds"
        Me.txt_ds.Size = New System.Drawing.Size(64, 20)
        Me.txt_ds.TabIndex = 25
        Me.txt_ds.Text = "TextBox13"
        '
        'txt_d35
        '
        Me.txt_d35.Location = New System.Drawing.Point(136, 320)
        Me.txt_d35.Name = "txt_d35"
        Me.txt_d35.Size = New System.Drawing.Size(64, 20)
        Me.txt_d35.TabIndex = 24
        Me.txt_d35.Text = "TextBox12"
        '
        'txt_d65
        '
        Me.txt_d65.Location = New System.Drawing.Point(136, 296)
        Me.txt_d65.Name = "txt_d65"
        Me.txt_d65.Size = New System.Drawing.Size(64, 20)
        Me.txt_d65.TabIndex = 23
        Me.txt_d65.Text = "TextBox11"
        '
        'txt_Cs
        '
        Me.txt_Cs.Location = New System.Drawing.Point(136, 272)
        Me.txt_Cs.Name = "txt_Cs"
        Me.txt_Cs.Size = New System.Drawing.Size(64, 20)
        Me.txt_Cs.TabIndex = 22
        Me.txt_Cs.Text = "TextBox10"
        '
        'txt_dn
        '
        Me.txt_dn.Location = New System.Drawing.Point(136, 248)
        Me.txt_dn.Name = "txt_dn"
        Me.txt_dn.Size = New System.Drawing.Size(64, 20)
        Me.txt_dn.TabIndex = 21
        Me.txt_dn.Text = "TextBox9"
        '
        'txt_T
        '
        Me.txt_T.Location = New System.Drawing.Point(136, 224)
        Me.txt_T.Name = "txt_T"
        Me.txt_T.Size = New System.Drawing.Size(64, 20)
        Me.txt_T.TabIndex = 20
        Me.txt_T.Text = "TextBox8"
        '
        'txt_W
        '
        Me.txt_W.Location = New System.Drawing.Point(136, 200)
        Me.txt_W.Name = "txt_W"
        Me.txt_W.Size = New System.Drawing.Size(64, 20)
        Me.txt_W.TabIndex = 19
        Me.txt_W.Text = "TextBox7"
        '
        'txt_h
        '
        Me.txt_h.Location = New System.Drawing.Point(136, 176)
        Me.txt_h.Name = "txt_h"
        Me.txt_h.Size = New System.Drawing.Size(64, 20)
        Me.txt_h.TabIndex = 18
        Me.txt_h.Text = "TextBox6"
        '
        'txt_Vavg
        '
        Me.txt_Vavg.Location = New System.Drawing.Point(136, 152)
        Me.txt_Vavg.Name = "txt_Vavg"
        Me.txt_Vavg.Size = New System.Drawing.Size(64, 20)
        Me.txt_Vavg.TabIndex = 17
        Me.txt_Vavg.Text = "TextBox5"
        '
        'txt_Q
        '
        Me.txt_Q.Location = New System.Drawing.Point(136, 128)
        Me.txt_Q.Name = "txt_Q"
        Me.txt_Q.Size = New System.Drawing.Size(64, 20)
        Me.txt_Q.TabIndex = 16
        Me.txt_Q.Text = "TextBox4"
        '
        'txt_gammas
        '
        Me.txt_gammas.Location = New System.Drawing.Point(136, 104)
        Me.txt_gammas.Name = "txt_gammas"
        Me.txt_gammas.Size = New System.Drawing.Size(64, 20)
        Me.txt_gammas.TabIndex = 15
        Me.txt_gammas.Text = "TextBox3"
        '
        'txt_gammaw
        '
        Me.txt_gammaw.Location = New System.Drawing.Point(136, 80)
        Me.txt_gammaw.Name = "txt_gammaw"
        Me.txt_gammaw.Size = New System.Drawing.Size(64, 20)
        Me.txt_gammaw.TabIndex = 14
        Me.txt_gammaw.Text = "TextBox2"
        '
        'txt_gravity
        '
        Me.txt_gravity.Location = New System.Drawing.Point(136, 56)
        Me.txt_gravity.Name = "txt_gravity"
        Me.txt_gravity.Size = New System.Drawing.Size(64, 20)
        Me.txt_gravity.TabIndex = 13
        Me.txt_gravity.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.txt_sus1, Me.txt_sus2, Me.txt_sus3, Me.txt_sus4, Me.txt_sus5, Me.txt_sus6, Me.txt_sus7, Me.txt_sus8, Me.txt_sus9, Me.txt_sus10, Me.lab_sus10, Me.lab_sus9, Me.lab_sus8, Me.lab_sus7, Me.lab_sus6, Me.lab_sus5, Me.lab_sus4, Me.lab_sus3, Me.lab_sus2, Me.lab_sus1})
        Me.GroupBox2.Location = New System.Drawing.Point(224, 56)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(192, 296)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Suspended Load Percentages"
        '
        'txt_sus1
        '
        Me.txt_sus1.Location = New System.Drawing.Point(112, 32)
        Me.txt_sus1.Name = "txt_sus1"
        Me.txt_sus1.Size = New System.Drawing.Size(64, 20)
        Me.txt_sus1.TabIndex = 32
        Me.txt_sus1.Text = ""
        '
        'txt_sus2
        '
        Me.txt_sus2.Location = New System.Drawing.Point(112, 56)
        Me.txt_sus2.Name = "txt_sus2"
        Me.txt_sus2.Size = New System.Drawing.Size(64, 20)
        Me.txt_sus2.TabIndex = 31
        Me.txt_sus2.Text = ""
        '
        'txt_sus3
        '
        Me.txt_sus3.Location = New System.Drawing.Point(112, 80)
        Me.txt_sus3.Name = "txt_sus3"
        Me.txt_sus3.Size = New System.Drawing.Size(64, 20)
        Me.txt_sus3.TabIndex = 30
        Me.txt_sus3.Text = ""
        '
        'txt_sus4
        '
        Me.txt_sus4.Location = New System.Drawing.Point(112, 104)
        Me.txt_sus4.Name = "txt_sus4"
        Me.txt_sus4.Size = New System.Drawing.Size(64, 20)
        Me.txt_sus4.TabIndex = 29
        Me.txt_sus4.Text = ""
        '
        'txt_sus5
        '
        Me.txt_sus5.Location = New System.Drawing.Point(112, 128)
        Me.txt_sus5.Name = "txt_sus5"
        Me.txt_sus5.Size = New System.Drawing.Size(64, 20)
        Me.txt_sus5.TabIndex = 28
        Me.txt_sus5.Text = ""
        '
        'txt_sus6
        '
        Me.txt_sus6.Location = New System.Drawing.Point(112, 152)
        Me.txt_sus6.Name = "txt_sus6"
        Me.txt_sus6.Size = New System.Drawing.Size(64, 20)
        Me.txt_sus6.TabIndex = 27
        Me.txt_sus6.Text = ""
        '
        'txt_sus7
        '
        Me.txt_sus7.Location = New System.Drawing.Point(112, 176)
        Me.txt_sus7.Name = "txt_sus7"
        Me.txt_sus7.Size = New System.Drawing.Size(64, 20)
        Me.txt_sus7.TabIndex = 26
        Me.txt_sus7.Text = ""
        '
        'txt_sus8
        '
        Me.txt_sus8.Location = New System.Drawing.Point(112, 200)
        Me.txt_sus8.Name = "txt_sus8"
        Me.txt_sus8.Size = New System.Drawing.Size(64, 20)
        Me.txt_sus8.TabIndex = 25
        Me.txt_sus8.Text = ""
        '
        'txt_sus9
        '
        Me.txt_sus9.Location = New System.Drawing.Point(112, 224)
        Me.txt_sus9.Name = "txt_sus9"
        Me.txt_sus9.Size = New System.Drawing.Size(64, 20)
        Me.txt_sus9.TabIndex = 24
        Me.txt_sus9.Text = ""
        '
        'txt_sus10
        '
        Me.txt_sus10.Location = New System.Drawing.Point(112, 248)
        Me.txt_sus10.Name = "txt_sus10"
        Me.txt_sus10.Size = New System.Drawing.Size(64, 20)
        Me.txt_sus10.TabIndex = 23
        Me.txt_sus10.Text = ""
        '
        'lab_sus10
        '
        Me.lab_sus10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_sus10.Location = New System.Drawing.Point(8, 248)
        Me.lab_sus10.Name = "lab_sus10"
        Me.lab_sus10.Size = New System.Drawing.Size(96, 23)
        Me.lab_sus10.TabIndex = 9
        Me.lab_sus10.Text = "16.0 - 32.0"
        '
        'lab_sus9
        '
        Me.lab_sus9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_sus9.Location = New System.Drawing.Point(8, 224)
        Me.lab_sus9.Name = "lab_sus9"
        Me.lab_sus9.Size = New System.Drawing.Size(96, 23)
        Me.lab_sus9.TabIndex = 8
        Me.lab_sus9.Text = "8.0 - 16.0"
        '
        'lab_sus8
        '
        Me.lab_sus8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_sus8.Location = New System.Drawing.Point(8, 200)
        Me.lab_sus8.Name = "lab_sus8"
        Me.lab_sus8.Size = New System.Drawing.Size(96, 23)
        Me.lab_sus8.TabIndex = 7
        Me.lab_sus8.Text = "4.0 - 8.0"
        '
        'lab_sus7
        '
        Me.lab_sus7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_sus7.Location = New System.Drawing.Point(8, 176)
        Me.lab_sus7.Name = "lab_sus7"
        Me.lab_sus7.Size = New System.Drawing.Size(96, 23)
        Me.lab_sus7.TabIndex = 6
        Me.lab_sus7.Text = "2.0 - 4.0"
        '
        'lab_sus6
        '
        Me.lab_sus6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_sus6.Location = New System.Drawing.Point(8, 152)
        Me.lab_sus6.Name = "lab_sus6"
        Me.lab_sus6.Size = New System.Drawing.Size(96, 23)
        Me.lab_sus6.TabIndex = 5
        Me.lab_sus6.Text = "1.0 - 2.0"
        '
        'lab_sus5
        '
        Me.lab_sus5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_sus5.Location = New System.Drawing.Point(8, 128)
        Me.lab_sus5.Name = "lab_sus5"
        Me.lab_sus5.Size = New System.Drawing.Size(96, 23)
        Me.lab_sus5.TabIndex = 4
        Me.lab_sus5.Text = "0.5 - 1.0"
        '
        'lab_sus4
        '
        Me.lab_sus4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_sus4.Location = New System.Drawing.Point(8, 104)
        Me.lab_sus4.Name = "lab_sus4"
        Me.lab_sus4.Size = New System.Drawing.Size(96, 23)
        Me.lab_sus4.TabIndex = 3
        Me.lab_sus4.Text = "0.25 - 0.5"
        '
        'lab_sus3
        '
        Me.lab_sus3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_sus3.Location = New System.Drawing.Point(8, 80)
        Me.lab_sus3.Name = "lab_sus3"
        Me.lab_sus3.Size = New System.Drawing.Size(96, 23)
        Me.lab_sus3.TabIndex = 2
        Me.lab_sus3.Text = "0.125 - 0.25"
        '
        'lab_sus2
        '
        Me.lab_sus2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_sus2.Location = New System.Drawing.Point(8, 56)
        Me.lab_sus2.Name = "lab_sus2"
        Me.lab_sus2.Size = New System.Drawing.Size(96, 23)
        Me.lab_sus2.TabIndex = 1
        Me.lab_sus2.Text = "0.062 - 0.125"
        '
        'lab_sus1
        '
        Me.lab_sus1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_sus1.Location = New System.Drawing.Point(8, 32)
        Me.lab_sus1.Name = "lab_sus1"
        Me.lab_sus1.Size = New System.Drawing.Size(96, 23)
        Me.lab_sus1.TabIndex = 0
        Me.lab_sus1.Text = "0.001 - 0.062"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.txt_bed1, Me.txt_bed2, Me.txt_bed3, Me.txt_bed4, Me.txt_bed5, Me.txt_bed6, Me.txt_bed7, Me.txt_bed8, Me.txt_bed9, Me.txt_bed10, Me.lab_bed1, Me.lab_bed2, Me.lab_bed3, Me.lab_bed4, Me.lab_bed5, Me.lab_bed6, Me.lab_bed7, Me.lab_bed8, Me.lab_bed9, Me.lab_bed10})
        Me.GroupBox3.Location = New System.Drawing.Point(424, 56)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(192, 296)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Bed Load Percentages"
        '
        'txt_bed1
        '
        Me.txt_bed1.Location = New System.Drawing.Point(112, 32)
        Me.txt_bed1.Name = "txt_bed1"
        Me.txt_bed1.Size = New System.Drawing.Size(64, 20)
        Me.txt_bed1.TabIndex = 42
        Me.txt_bed1.Text = ""
        '
        'txt_bed2
        '
        Me.txt_bed2.Location = New System.Drawing.Point(112, 56)
        Me.txt_bed2.Name = "txt_bed2"
        Me.txt_bed2.Size = New System.Drawing.Size(64, 20)
        Me.txt_bed2.TabIndex = 41
        Me.txt_bed2.Text = ""
        '
        'txt_bed3
        '
        Me.txt_bed3.Location = New System.Drawing.Point(112, 80)
        Me.txt_bed3.Name = "txt_bed3"
        Me.txt_bed3.Size = New System.Drawing.Size(64, 20)
        Me.txt_bed3.TabIndex = 40
        Me.txt_bed3.Text = ""
        '
        'txt_bed4
        '
        Me.txt_bed4.Location = New System.Drawing.Point(112, 104)
        Me.txt_bed4.Name = "txt_bed4"
        Me.txt_bed4.Size = New System.Drawing.Size(64, 20)
        Me.txt_bed4.TabIndex = 39
        Me.txt_bed4.Text = ""
        '
        'txt_bed5
        '
        Me.txt_bed5.Location = New System.Drawing.Point(112, 128)
        Me.txt_bed5.Name = "txt_bed5"
        Me.txt_bed5.Size = New System.Drawing.Size(64, 20)
        Me.txt_bed5.TabIndex = 38
        Me.txt_bed5.Text = ""
        '
        'txt_bed6
        '
        Me.txt_bed6.Location = New System.Drawing.Point(112, 152)
        Me.txt_bed6.Name = "txt_bed6"
        Me.txt_bed6.Size = New System.Drawing.Size(64, 20)
        Me.txt_bed6.TabIndex = 37
        Me.txt_bed6.Text = ""
        '
        'txt_bed7
        '
        Me.txt_bed7.Location = New System.Drawing.Point(112, 176)
        Me.txt_bed7.Name = "txt_bed7"
        Me.txt_bed7.Size = New System.Drawing.Size(64, 20)
        Me.txt_bed7.TabIndex = 36
        Me.txt_bed7.Text = ""
        '
        'txt_bed8
        '
        Me.txt_bed8.Location = New System.Drawing.Point(112, 200)
        Me.txt_bed8.Name = "txt_bed8"
        Me.txt_bed8.Size = New System.Drawing.Size(64, 20)
        Me.txt_bed8.TabIndex = 35
        Me.txt_bed8.Text = ""
        '
        'txt_bed9
        '
        Me.txt_bed9.Location = New System.Drawing.Point(112, 224)
        Me.txt_bed9.Name = "txt_bed9"
        Me.txt_bed9.Size = New System.Drawing.Size(64, 20)
        Me.txt_bed9.TabIndex = 34
        Me.txt_bed9.Text = ""
        '
        'txt_bed10
        '
        Me.txt_bed10.Location = New System.Drawing.Point(112, 248)
        Me.txt_bed10.Name = "txt_bed10"
        Me.txt_bed10.Size = New System.Drawing.Size(64, 20)
        Me.txt_bed10.TabIndex = 33
        Me.txt_bed10.Text = ""
        '
        'lab_bed1
        '
        Me.lab_bed1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_bed1.Location = New System.Drawing.Point(8, 32)
        Me.lab_bed1.Name = "lab_bed1"
        Me.lab_bed1.Size = New System.Drawing.Size(96, 23)
        Me.lab_bed1.TabIndex = 19
        Me.lab_bed1.Text = "0.001 - 0.062"
        '
        'lab_bed2
        '
        Me.lab_bed2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_bed2.Location = New System.Drawing.Point(8, 56)
        Me.lab_bed2.Name = "lab_bed2"
        Me.lab_bed2.Size = New System.Drawing.Size(96, 23)
        Me.lab_bed2.TabIndex = 18
        Me.lab_bed2.Text = "0.062 - 0.125"
        '
        'lab_bed3
        '
        Me.lab_bed3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_bed3.Location = New System.Drawing.Point(8, 80)
        Me.lab_bed3.Name = "lab_bed3"
        Me.lab_bed3.Size = New System.Drawing.Size(96, 23)
        Me.lab_bed3.TabIndex = 17
        Me.lab_bed3.Text = "0.125 - 0.25"
        '
        'lab_bed4
        '
        Me.lab_bed4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_bed4.Location = New System.Drawing.Point(8, 104)
        Me.lab_bed4.Name = "lab_bed4"
        Me.lab_bed4.Size = New System.Drawing.Size(96, 23)
        Me.lab_bed4.TabIndex = 16
        Me.lab_bed4.Text = "0.25 - 0.5"
        '
        'lab_bed5
        '
        Me.lab_bed5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_bed5.Location = New System.Drawing.Point(8, 128)
        Me.lab_bed5.Name = "lab_bed5"
        Me.lab_bed5.Size = New System.Drawing.Size(96, 23)
        Me.lab_bed5.TabIndex = 15
        Me.lab_bed5.Text = "0.5 - 1.0"
        '
        'lab_bed6
        '
        Me.lab_bed6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_bed6.Location = New System.Drawing.Point(8, 152)
        Me.lab_bed6.Name = "lab_bed6"
        Me.lab_bed6.Size = New System.Drawing.Size(96, 23)
        Me.lab_bed6.TabIndex = 14
        Me.lab_bed6.Text = "1.0 - 2.0"
        '
        'lab_bed7
        '
        Me.lab_bed7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_bed7.Location = New System.Drawing.Point(8, 176)
        Me.lab_bed7.Name = "lab_bed7"
        Me.lab_bed7.Size = New System.Drawing.Size(96, 23)
        Me.lab_bed7.TabIndex = 13
        Me.lab_bed7.Text = "2.0 - 4.0"
        '
        'lab_bed8
        '
        Me.lab_bed8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_bed8.Location = New System.Drawing.Point(8, 200)
        Me.lab_bed8.Name = "lab_bed8"
        Me.lab_bed8.Size = New System.Drawing.Size(96, 23)
        Me.lab_bed8.TabIndex = 12
        Me.lab_bed8.Text = "4.0 - 8.0"
        '
        'lab_bed9
        '
        Me.lab_bed9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_bed9.Location = New System.Drawing.Point(8, 224)
        Me.lab_bed9.Name = "lab_bed9"
        Me.lab_bed9.Size = New System.Drawing.Size(96, 23)
        Me.lab_bed9.TabIndex = 11
        Me.lab_bed9.Text = "8.0 - 16.0"
        '
        'lab_bed10
        '
        Me.lab_bed10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_bed10.Location = New System.Drawing.Point(8, 248)
        Me.lab_bed10.Name = "lab_bed10"
        Me.lab_bed10.Size = New System.Drawing.Size(96, 23)
        Me.lab_bed10.TabIndex = 10
        Me.lab_bed10.Text = "16.0 - 32.0"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(312, 360)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 40)
        Me.Button1.TabIndex = 39
        Me.Button1.Text = "Exit"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(448, 360)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(120, 40)
        Me.Button2.TabIndex = 40
        Me.Button2.Text = "Calculate"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(8, 8)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(16, 16)
        Me.Button3.TabIndex = 41
        Me.Button3.Text = "Button3"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.lab_totalload, Me.txt_totalload, Me.txt_trans1, Me.txt_trans2, Me.txt_trans3, Me.txt_trans4, Me.txt_trans5, Me.txt_trans6, Me.txt_trans7, Me.txt_trans8, Me.txt_trans9, Me.txt_trans10, Me.lab_trans1, Me.lab_trans2, Me.lab_trans3, Me.lab_trans4, Me.lab_trans5, Me.lab_trans6, Me.lab_trans7, Me.lab_trans8, Me.lab_trans9, Me.lab_trans10})
        Me.GroupBox1.Location = New System.Drawing.Point(632, 56)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(192, 336)
        Me.GroupBox1.TabIndex = 42
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Calculated Sediment Transport (Tons/Day)"
        '
        'lab_totalload
        '
        Me.lab_totalload.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_totalload.Location = New System.Drawing.Point(8, 304)
        Me.lab_totalload.Name = "lab_totalload"
        Me.lab_totalload.Size = New System.Drawing.Size(96, 24)
        Me.lab_totalload.TabIndex = 44
        Me.lab_totalload.Text = "Total Load"
        '
        'txt_totalload
        '
        Me.txt_totalload.Location = New System.Drawing.Point(112, 304)
        Me.txt_totalload.Name = "txt_totalload"
        Me.txt_totalload.Size = New System.Drawing.Size(72, 20)
        Me.txt_totalload.TabIndex = 43
        Me.txt_totalload.Text = "TextBox1"
        '
        'txt_trans1
        '
        Me.txt_trans1.Location = New System.Drawing.Point(112, 32)
        Me.txt_trans1.Name = "txt_trans1"
        Me.txt_trans1.Size = New System.Drawing.Size(64, 20)
        Me.txt_trans1.TabIndex = 42
        Me.txt_trans1.Text = ""
        '
        'txt_trans2
        '
        Me.txt_trans2.Location = New System.Drawing.Point(112, 56)
        Me.txt_trans2.Name = "txt_trans2"
        Me.txt_trans2.Size = New System.Drawing.Size(64, 20)
        Me.txt_trans2.TabIndex = 41
        Me.txt_trans2.Text = ""
        '
        'txt_trans3
        '
        Me.txt_trans3.Location = New System.Drawing.Point(112, 80)
        Me.txt_trans3.Name = "txt_trans3"
        Me.txt_trans3.Size = New System.Drawing.Size(64, 20)
        Me.txt_trans3.TabIndex = 40
        Me.txt_trans3.Text = ""
        '
        'txt_trans4
        '
        Me.txt_trans4.Location = New System.Drawing.Point(112, 104)
        Me.txt_trans4.Name = "txt_trans4"
        Me.txt_trans4.Size = New System.Drawing.Size(64, 20)
        Me.txt_trans4.TabIndex = 39
        Me.txt_trans4.Text = ""
        '
        'txt_trans5
        '
        Me.txt_trans5.Location = New System.Drawing.Point(112, 128)
        Me.txt_trans5.Name = "txt_trans5"
        Me.txt_trans5.Size = New System.Drawing.Size(64, 20)
        Me.txt_trans5.TabIndex = 38
        Me.txt_trans5.Text = ""
        '
        'txt_trans6
        '
        Me.txt_trans6.Location = New System.Drawing.Point(112, 152)
        Me.txt_trans6.Name = "txt_trans6"
        Me.txt_trans6.Size = New System.Drawing.Size(64, 20)
        Me.txt_trans6.TabIndex = 37
        Me.txt_trans6.Text = ""
        '
        'txt_trans7
        '
        Me.txt_trans7.Location = New System.Drawing.Point(112, 176)
        Me.txt_trans7.Name = "txt_trans7"
        Me.txt_trans7.Size = New System.Drawing.Size(64, 20)
        Me.txt_trans7.TabIndex = 36
        Me.txt_trans7.Text = ""
        '
        'txt_trans8
        '
        Me.txt_trans8.Location = New System.Drawing.Point(112, 200)
        Me.txt_trans8.Name = "txt_trans8"
        Me.txt_trans8.Size = New System.Drawing.Size(64, 20)
        Me.txt_trans8.TabIndex = 35
        Me.txt_trans8.Text = ""
        '
        'txt_trans9
        '
        Me.txt_trans9.Location = New System.Drawing.Point(112, 224)
        Me.txt_trans9.Name = "txt_trans9"
        Me.txt_trans9.Size = New System.Drawing.Size(64, 20)
        Me.txt_trans9.TabIndex = 34
        Me.txt_trans9.Text = ""
        '
        'txt_trans10
        '
        Me.txt_trans10.Location = New System.Drawing.Point(112, 248)
        Me.txt_trans10.Name = "txt_trans10"
        Me.txt_trans10.Size = New System.Drawing.Size(64, 20)
        Me.txt_trans10.TabIndex = 33
        Me.txt_trans10.Text = ""
        '
        'lab_trans1
        '
        Me.lab_trans1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_trans1.Location = New System.Drawing.Point(8, 32)
        Me.lab_trans1.Name = "lab_trans1"
        Me.lab_trans1.Size = New System.Drawing.Size(96, 23)
        Me.lab_trans1.TabIndex = 19
        Me.lab_trans1.Text = "0.001 - 0.062"
        '
        'lab_trans2
        '
        Me.lab_trans2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_trans2.Location = New System.Drawing.Point(8, 56)
        Me.lab_trans2.Name = "lab_trans2"
        Me.lab_trans2.Size = New System.Drawing.Size(96, 23)
        Me.lab_trans2.TabIndex = 18
        Me.lab_trans2.Text = "0.062 - 0.125"
        '
        'lab_trans3
        '
        Me.lab_trans3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_trans3.Location = New System.Drawing.Point(8, 80)
        Me.lab_trans3.Name = "lab_trans3"
        Me.lab_trans3.Size = New System.Drawing.Size(96, 23)
        Me.lab_trans3.TabIndex = 17
        Me.lab_trans3.Text = "0.125 - 0.25"
        '
        'lab_trans4
        '
        Me.lab_trans4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_trans4.Location = New System.Drawing.Point(8, 104)
        Me.lab_trans4.Name = "lab_trans4"
        Me.lab_trans4.Size = New System.Drawing.Size(96, 23)
        Me.lab_trans4.TabIndex = 16
        Me.lab_trans4.Text = "0.25 - 0.5"
        '
        'lab_trans5
        '
        Me.lab_trans5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_trans5.Location = New System.Drawing.Point(8, 128)
        Me.lab_trans5.Name = "lab_trans5"
        Me.lab_trans5.Size = New System.Drawing.Size(96, 23)
        Me.lab_trans5.TabIndex = 15
        Me.lab_trans5.Text = "0.5 - 1.0"
        '
        'lab_trans6
        '
        Me.lab_trans6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_trans6.Location = New System.Drawing.Point(8, 152)
        Me.lab_trans6.Name = "lab_trans6"
        Me.lab_trans6.Size = New System.Drawing.Size(96, 23)
        Me.lab_trans6.TabIndex = 14
        Me.lab_trans6.Text = "1.0 - 2.0"
        '
        'lab_trans7
        '
        Me.lab_trans7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_trans7.Location = New System.Drawing.Point(8, 176)
        Me.lab_trans7.Name = "lab_trans7"
        Me.lab_trans7.Size = New System.Drawing.Size(96, 23)
        Me.lab_trans7.TabIndex = 13
        Me.lab_trans7.Text = "2.0 - 4.0"
        '
        'lab_trans8
        '
        Me.lab_trans8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_trans8.Location = New System.Drawing.Point(8, 200)
        Me.lab_trans8.Name = "lab_trans8"
        Me.lab_trans8.Size = New System.Drawing.Size(96, 23)
        Me.lab_trans8.TabIndex = 12
        Me.lab_trans8.Text = "4.0 - 8.0"
        '
        'lab_trans9
        '
        Me.lab_trans9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_trans9.Location = New System.Drawing.Point(8, 224)
        Me.lab_trans9.Name = "lab_trans9"
        Me.lab_trans9.Size = New System.Drawing.Size(96, 23)
        Me.lab_trans9.TabIndex = 11
        Me.lab_trans9.Text = "8.0 - 16.0"
        '
        'lab_trans10
        '
        Me.lab_trans10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_trans10.Location = New System.Drawing.Point(8, 248)
        Me.lab_trans10.Name = "lab_trans10"
        Me.lab_trans10.Size = New System.Drawing.Size(96, 23)
        Me.lab_trans10.TabIndex = 10
        Me.lab_trans10.Text = "16.0 - 32.0"
        '
        'but_altsizes
        '
        Me.but_altsizes.Location = New System.Drawing.Point(320, 32)
        Me.but_altsizes.Name = "but_altsizes"
        Me.but_altsizes.Size = New System.Drawing.Size(184, 24)
        Me.but_altsizes.TabIndex = 43
        Me.but_altsizes.Text = "Use Alternative Grain Sizes"
        '
        'txt_title
        '
        Me.txt_title.Location = New System.Drawing.Point(144, 8)
        Me.txt_title.Name = "txt_title"
        Me.txt_title.Size = New System.Drawing.Size(496, 20)
        Me.txt_title.TabIndex = 44
        Me.txt_title.Text = ""
        '
        'lab_title
        '
        Me.lab_title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_title.Location = New System.Drawing.Point(40, 8)
        Me.lab_title.Name = "lab_title"
        Me.lab_title.Size = New System.Drawing.Size(96, 24)
        Me.lab_title.TabIndex = 45
        Me.lab_title.Text = "TITLE"
        '
        'txt_sampledate
        '
        Me.txt_sampledate.Location = New System.Drawing.Point(136, 368)
        Me.txt_sampledate.Name = "txt_sampledate"
        Me.txt_sampledate.Size = New System.Drawing.Size(64, 20)
        Me.txt_sampledate.TabIndex = 46
        Me.txt_sampledate.Text = "TextBox13"
        '
        'rch_sampledate
        '
        Me.rch_sampledate.BackColor = System.Drawing.SystemColors.Control
        Me.rch_sampledate.Location = New System.Drawing.Point(32, 368)
        Me.rch_sampledate.Name = "rch_sampledate"
        Me.rch_sampledate.ReadOnly = True
        Me.rch_sampledate.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rch_sampledate.Size = New System.Drawing.Size(96, 24)
        Me.rch_sampledate.TabIndex = 47
        Me.rch_sampledate.Text = "RichTextBox13"
        '
        'txt_sampletime
        '
        Me.txt_sampletime.Location = New System.Drawing.Point(136, 392)
        Me.txt_sampletime.Name = "txt_sampletime"
        Me.txt_sampletime.Size = New System.Drawing.Size(64, 20)
        Me.txt_sampletime.TabIndex = 48
        Me.txt_sampletime.Text = "TextBox13"
        '
        'rch_sampletime
        '
        Me.rch_sampletime.BackColor = System.Drawing.SystemColors.Control
        Me.rch_sampletime.Location = New System.Drawing.Point(32, 392)
        Me.rch_sampletime.Name = "rch_sampletime"
        Me.rch_sampletime.ReadOnly = True
        Me.rch_sampletime.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rch_sampletime.Size = New System.Drawing.Size(96, 24)
        Me.rch_sampletime.TabIndex = 49
        Me.rch_sampletime.Text = "RichTextBox13"
        '
        'txt_energyslope
        '
        Me.txt_energyslope.Location = New System.Drawing.Point(136, 416)
        Me.txt_energyslope.Name = "txt_energyslope"
        Me.txt_energyslope.Size = New System.Drawing.Size(64, 20)
        Me.txt_energyslope.TabIndex = 50
        Me.txt_energyslope.Text = "TextBox13"
        '
        'rch_energyslope
        '
        Me.rch_energyslope.BackColor = System.Drawing.SystemColors.Control
        Me.rch_energyslope.Location = New System.Drawing.Point(32, 416)
        Me.rch_energyslope.Name = "rch_energyslope"
        Me.rch_energyslope.ReadOnly = True
        Me.rch_energyslope.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rch_energyslope.Size = New System.Drawing.Size(96, 24)
        Me.rch_energyslope.TabIndex = 51
        Me.rch_energyslope.Text = "RichTextBox13"
        '
        'DataInput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(848, 454)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txt_energyslope, Me.rch_energyslope, Me.txt_sampletime, Me.rch_sampletime, Me.txt_sampledate, Me.rch_sampledate, Me.lab_title, Me.txt_title, Me.but_altsizes, Me.GroupBox1, Me.Button3, Me.Button2, Me.Button1, Me.GroupBox3, Me.GroupBox2, Me.rch_Cs, Me.txt_d65, Me.txt_Vavg, Me.rch_T, Me.txt_d35, Me.txt_T, Me.rch_W, Me.txt_ds, Me.rch_h, Me.rch_d65, Me.txt_Cs, Me.txt_Q, Me.rch_gravity, Me.rch_d35, Me.txt_gravity, Me.txt_dn, Me.txt_h, Me.rch_gammas, Me.txt_W, Me.rch_Q, Me.rch_dn, Me.rch_Vavg, Me.rch_ds, Me.rch_gammaw, Me.txt_gammaw, Me.txt_gammas})
        Me.Name = "DataInput"
        Me.Text = "DataInput"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
