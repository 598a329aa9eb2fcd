Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBrowser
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents picIE As System.Windows.Forms.PictureBox
    Friend WithEvents picFireFox As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBrowser))
        Me.picIE = New System.Windows.Forms.PictureBox
        Me.picFireFox = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'picIE
        '
        Me.picIE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picIE.Image = CType(resources.GetObject("picIE.Image"), System.Drawing.Image)
        Me.picIE.Location = New System.Drawing.Point(22, 45)
        Me.picIE.Name = "picIE"
        Me.picIE.Size = New System.Drawing.Size(128, 128)
        Me.picIE.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picIE.TabIndex = 0
        Me.picIE.TabStop = False
        Me.ToolTip.SetToolTip(Me.picIE, "Internet Explorer")
        '
        'picFireFox
        '
        Me.picFireFox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picFireFox.Image = CType(resources.GetObject("picFireFox.Image"), System.Drawing.Image)
        Me.picFireFox.Location = New System.Drawing.Point(211, 50)
        Me.picFireFox.Name = "picFireFox"
        Me.picFireFox.Size = New System.Drawing.Size(128, 128)
        Me.picFireFox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picFireFox.TabIndex = 1
        Me.picFireFox.TabStop = False
        Me.ToolTip.SetToolTip(Me.picFireFox, "FireFox")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(73, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(218, 22)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Please select your browser"
        '
        'frmBrowser
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(366, 192)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picFireFox)
        Me.Controls.Add(Me.picIE)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBrowser"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
