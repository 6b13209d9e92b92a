Partial Public Class MEPstatus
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

    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents pnl1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents pnl2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents lab_file As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.pnl1 = New System.Windows.Forms.StatusBarPanel
        Me.pnl2 = New System.Windows.Forms.StatusBarPanel
        Me.lab_file = New System.Windows.Forms.Label
        CType(Me.pnl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 56)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.pnl1, Me.pnl2})
        Me.StatusBar1.Size = New System.Drawing.Size(424, 24)
        Me.StatusBar1.TabIndex = 0
        '
        'pnl1
        '
        Me.pnl1.Width = 240
        '
        'pnl2
        '
        Me.pnl2.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        '
        'lab_file
        '
        Me.lab_file.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lab_file.Location = New System.Drawing.Point(8, 16)
        Me.lab_file.Name = "lab_file"
        Me.lab_file.Size = New System.Drawing.Size(408, 24)
        Me.lab_file.TabIndex = 1
        Me.lab_file.Text = ""
        '
        'MEPstatus
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(424, 80)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lab_file, Me.StatusBar1})
        Me.Name = "MEPstatus"
        Me.Text = "MEP Status"
        CType(Me.pnl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
