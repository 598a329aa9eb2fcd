Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
    Friend WithEvents labName As System.Windows.Forms.Label
    Friend WithEvents labVersion As System.Windows.Forms.Label
    Friend WithEvents lnkWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents labDisclaimer As System.Windows.Forms.Label
    Friend WithEvents labDate As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAbout))
        Me.labName = New System.Windows.Forms.Label
        Me.labVersion = New System.Windows.Forms.Label
        Me.lnkWebsite = New System.Windows.Forms.LinkLabel
        Me.labDisclaimer = New System.Windows.Forms.Label
        Me.labDate = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'labName
        '
        Me.labName.AutoSize = True
        Me.labName.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.labName.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labName.Location = New System.Drawing.Point(261, 7)
        Me.labName.Name = "labName"
        Me.labName.Size = New System.Drawing.Size(143, 28)
        Me.labName.TabIndex = 0
        Me.labName.Text = "Link Checker"
        '
        'labVersion
        '
        Me.labVersion.Location = New System.Drawing.Point(302, 27)
        Me.labVersion.Name = "labVersion"
        Me.labVersion.Size = New System.Drawing.Size(108, 17)
        Me.labVersion.TabIndex = 1
        '
        'lnkWebsite
        '
        Me.lnkWebsite.AutoSize = True
        Me.lnkWebsite.Location = New System.Drawing.Point(13, 13)
        Me.lnkWebsite.Name = "lnkWebsite"
        Me.lnkWebsite.Size = New System.Drawing.Size(158, 16)
        Me.lnkWebsite.TabIndex = 2
        Me.lnkWebsite.TabStop = True
        Me.lnkWebsite.Text = "http://www.sample-software.example"
        '
        'labDisclaimer
        '
        Me.labDisclaimer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.labDisclaimer.Location = New System.Drawing.Point(26, 59)
        Me.labDisclaimer.Name = "labDisclaimer"
        Me.labDisclaimer.Size = New System.Drawing.Size(357, 49)
        Me.labDisclaimer.TabIndex = 3
        Me.labDisclaimer.Text = "Neither Contoso Software or Jane Doe takes any re- sponsibility for any" & _
            " direct or indirect damage that this software may cause to either your PC or software."
        '
        'labDate
        '
        Me.labDate.AutoSize = True
        Me.labDate.Location = New System.Drawing.Point(13, 27)
        Me.labDate.Name = "labDate"
        Me.labDate.Size = New System.Drawing.Size(99, 16)
        Me.labDate.TabIndex = 4
        Me.labDate.Text = "20th August, 2005."
        '
        'frmAbout
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(405, 123)
        Me.Controls.Add(Me.labDate)
        Me.Controls.Add(Me.lnkWebsite)
        Me.Controls.Add(Me.labName)
        Me.Controls.Add(Me.labDisclaimer)
        Me.Controls.Add(Me.labVersion)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
