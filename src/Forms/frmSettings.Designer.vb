Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents trkConnectionCheckPriority As System.Windows.Forms.TrackBar
    Friend WithEvents labConnectionCheckPriority As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents trkConnectionThreads As System.Windows.Forms.TrackBar
    Friend WithEvents labThreads As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSettings))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.labConnectionCheckPriority = New System.Windows.Forms.Label
        Me.trkConnectionCheckPriority = New System.Windows.Forms.TrackBar
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.labThreads = New System.Windows.Forms.Label
        Me.trkConnectionThreads = New System.Windows.Forms.TrackBar
        Me.GroupBox1.SuspendLayout()
        CType(Me.trkConnectionCheckPriority, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.trkConnectionThreads, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.labConnectionCheckPriority)
        Me.GroupBox1.Controls.Add(Me.trkConnectionCheckPriority)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(7, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(264, 72)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Connection Check Priority"
        '
        'labConnectionCheckPriority
        '
        Me.labConnectionCheckPriority.AutoSize = True
        Me.labConnectionCheckPriority.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.labConnectionCheckPriority.Location = New System.Drawing.Point(178, 32)
        Me.labConnectionCheckPriority.Name = "labConnectionCheckPriority"
        Me.labConnectionCheckPriority.Size = New System.Drawing.Size(73, 17)
        Me.labConnectionCheckPriority.TabIndex = 1
        Me.labConnectionCheckPriority.Text = "Below Normal"
        '
        'trkConnectionCheckPriority
        '
        Me.trkConnectionCheckPriority.Enabled = False
        Me.trkConnectionCheckPriority.Location = New System.Drawing.Point(13, 20)
        Me.trkConnectionCheckPriority.Maximum = 4
        Me.trkConnectionCheckPriority.Name = "trkConnectionCheckPriority"
        Me.trkConnectionCheckPriority.Size = New System.Drawing.Size(152, 45)
        Me.trkConnectionCheckPriority.TabIndex = 0
        Me.trkConnectionCheckPriority.Value = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.labThreads)
        Me.GroupBox2.Controls.Add(Me.trkConnectionThreads)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(7, 85)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(264, 72)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Connection Threads"
        '
        'labThreads
        '
        Me.labThreads.AutoSize = True
        Me.labThreads.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.labThreads.Location = New System.Drawing.Point(178, 32)
        Me.labThreads.Name = "labThreads"
        Me.labThreads.Size = New System.Drawing.Size(60, 17)
        Me.labThreads.TabIndex = 1
        Me.labThreads.Text = "10 Threads"
        '
        'trkConnectionThreads
        '
        Me.trkConnectionThreads.Location = New System.Drawing.Point(13, 20)
        Me.trkConnectionThreads.Maximum = 40
        Me.trkConnectionThreads.Minimum = 2
        Me.trkConnectionThreads.Name = "trkConnectionThreads"
        Me.trkConnectionThreads.Size = New System.Drawing.Size(152, 45)
        Me.trkConnectionThreads.TabIndex = 0
        Me.trkConnectionThreads.Value = 10
        '
        'frmSettings
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(278, 164)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.trkConnectionCheckPriority, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.trkConnectionThreads, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
