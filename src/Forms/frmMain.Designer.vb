Namespace Forms
    Partial Class frmMain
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

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        Friend WithEvents cmdCheck As System.Windows.Forms.Button
        Friend WithEvents lvwResults As System.Windows.Forms.ListView
        Friend WithEvents colWebsite As System.Windows.Forms.ColumnHeader
        Friend WithEvents colResult As System.Windows.Forms.ColumnHeader
        Friend WithEvents colURL As System.Windows.Forms.ColumnHeader
        Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
        Friend WithEvents labHTotalLinks As System.Windows.Forms.Label
        Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
        Friend WithEvents labTotalLinks As System.Windows.Forms.Label
        Friend WithEvents lvwThreads As System.Windows.Forms.ListView
        Friend WithEvents colThreadNumber As System.Windows.Forms.ColumnHeader
        Friend WithEvents colThreadWebsite As System.Windows.Forms.ColumnHeader
        Friend WithEvents colThreadStatus As System.Windows.Forms.ColumnHeader
        Friend WithEvents tmrThreadStatus As System.Windows.Forms.Timer
        Friend WithEvents prgProgress As System.Windows.Forms.ProgressBar
        Friend WithEvents labProgress As System.Windows.Forms.Label
        Friend WithEvents labHProgress As System.Windows.Forms.Label
        Friend WithEvents ctxViewWebsite As System.Windows.Forms.MenuItem
        Friend WithEvents ctxDeleteBookmark As System.Windows.Forms.MenuItem
        Friend WithEvents ctxViewInformation As System.Windows.Forms.MenuItem
        Friend WithEvents ctxSeperator As System.Windows.Forms.MenuItem
        Friend WithEvents ctxResults As System.Windows.Forms.ContextMenu
        Friend WithEvents cmdRescan As System.Windows.Forms.Button
        Friend WithEvents cmdSettings As System.Windows.Forms.Button
        Friend WithEvents cmdAbout As System.Windows.Forms.Button
        Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
            Me.cmdRescan = New System.Windows.Forms.Button
            Me.cmdCheck = New System.Windows.Forms.Button
            Me.lvwResults = New System.Windows.Forms.ListView
            Me.colWebsite = New System.Windows.Forms.ColumnHeader
            Me.colURL = New System.Windows.Forms.ColumnHeader
            Me.colResult = New System.Windows.Forms.ColumnHeader
            Me.ctxResults = New System.Windows.Forms.ContextMenu
            Me.ctxViewWebsite = New System.Windows.Forms.MenuItem
            Me.ctxViewInformation = New System.Windows.Forms.MenuItem
            Me.ctxSeperator = New System.Windows.Forms.MenuItem
            Me.ctxDeleteBookmark = New System.Windows.Forms.MenuItem
            Me.GroupBox1 = New System.Windows.Forms.GroupBox
            Me.labProgress = New System.Windows.Forms.Label
            Me.labHProgress = New System.Windows.Forms.Label
            Me.prgProgress = New System.Windows.Forms.ProgressBar
            Me.labTotalLinks = New System.Windows.Forms.Label
            Me.labHTotalLinks = New System.Windows.Forms.Label
            Me.GroupBox2 = New System.Windows.Forms.GroupBox
            Me.cmdAbout = New System.Windows.Forms.Button
            Me.cmdSettings = New System.Windows.Forms.Button
            Me.lvwThreads = New System.Windows.Forms.ListView
            Me.colThreadNumber = New System.Windows.Forms.ColumnHeader
            Me.colThreadWebsite = New System.Windows.Forms.ColumnHeader
            Me.colThreadStatus = New System.Windows.Forms.ColumnHeader
            Me.tmrThreadStatus = New System.Windows.Forms.Timer(Me.components)
            Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
            Me.GroupBox1.SuspendLayout()
            Me.GroupBox2.SuspendLayout()
            Me.SuspendLayout()
            '
            'cmdRescan
            '
            Me.cmdRescan.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.cmdRescan.Location = New System.Drawing.Point(15, 19)
            Me.cmdRescan.Name = "cmdRescan"
            Me.cmdRescan.Size = New System.Drawing.Size(89, 25)
            Me.cmdRescan.TabIndex = 1
            Me.cmdRescan.Text = "Rescan"
            Me.ToolTip.SetToolTip(Me.cmdRescan, "Scan your favourites/bookmarks..")
            '
            'cmdCheck
            '
            Me.cmdCheck.Enabled = False
            Me.cmdCheck.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.cmdCheck.Location = New System.Drawing.Point(105, 19)
            Me.cmdCheck.Name = "cmdCheck"
            Me.cmdCheck.Size = New System.Drawing.Size(89, 25)
            Me.cmdCheck.TabIndex = 2
            Me.cmdCheck.Text = "Check"
            Me.ToolTip.SetToolTip(Me.cmdCheck, ".. and check them to see if they're still valid.")
            '
            'lvwResults
            '
            Me.lvwResults.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
            Me.lvwResults.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colWebsite, Me.colURL, Me.colResult})
            Me.lvwResults.ContextMenu = Me.ctxResults
            Me.lvwResults.FullRowSelect = True
            Me.lvwResults.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
            Me.lvwResults.Location = New System.Drawing.Point(7, 91)
            Me.lvwResults.Name = "lvwResults"
            Me.lvwResults.Size = New System.Drawing.Size(481, 304)
            Me.lvwResults.TabIndex = 3
            Me.lvwResults.View = System.Windows.Forms.View.Details
            '
            'colWebsite
            '
            Me.colWebsite.Text = "Website"
            Me.colWebsite.Width = 203
            '
            'colURL
            '
            Me.colURL.Text = "URL"
            Me.colURL.Width = 149
            '
            'colResult
            '
            Me.colResult.Text = "Result"
            Me.colResult.Width = 107
            '
            'ctxResults
            '
            Me.ctxResults.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctxViewWebsite, Me.ctxViewInformation, Me.ctxSeperator, Me.ctxDeleteBookmark})
            '
            'ctxViewWebsite
            '
            Me.ctxViewWebsite.Index = 0
            Me.ctxViewWebsite.Text = "View Website"
            '
            'ctxViewInformation
            '
            Me.ctxViewInformation.Index = 1
            Me.ctxViewInformation.Text = "View Information"
            '
            'ctxSeperator
            '
            Me.ctxSeperator.Index = 2
            Me.ctxSeperator.Text = "-"
            '
            'ctxDeleteBookmark
            '
            Me.ctxDeleteBookmark.Index = 3
            Me.ctxDeleteBookmark.Text = "Delete Bookmark from Disk"
            '
            'GroupBox1
            '
            Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.GroupBox1.Controls.Add(Me.labProgress)
            Me.GroupBox1.Controls.Add(Me.labHProgress)
            Me.GroupBox1.Controls.Add(Me.prgProgress)
            Me.GroupBox1.Controls.Add(Me.labTotalLinks)
            Me.GroupBox1.Controls.Add(Me.labHTotalLinks)
            Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.GroupBox1.Location = New System.Drawing.Point(222, 1)
            Me.GroupBox1.Name = "GroupBox1"
            Me.GroupBox1.Size = New System.Drawing.Size(266, 84)
            Me.GroupBox1.TabIndex = 4
            Me.GroupBox1.TabStop = False
            Me.GroupBox1.Text = "Statistics"
            '
            'labProgress
            '
            Me.labProgress.AutoSize = True
            Me.labProgress.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.labProgress.Location = New System.Drawing.Point(233, 16)
            Me.labProgress.Name = "labProgress"
            Me.labProgress.Size = New System.Drawing.Size(10, 17)
            Me.labProgress.TabIndex = 4
            Me.labProgress.Text = "0"
            '
            'labHProgress
            '
            Me.labHProgress.AutoSize = True
            Me.labHProgress.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.labHProgress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.labHProgress.Location = New System.Drawing.Point(174, 16)
            Me.labHProgress.Name = "labHProgress"
            Me.labHProgress.Size = New System.Drawing.Size(54, 17)
            Me.labHProgress.TabIndex = 3
            Me.labHProgress.Text = "Progress"
            Me.ToolTip.SetToolTip(Me.labHProgress, "Current check progress")
            '
            'prgProgress
            '
            Me.prgProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.prgProgress.Location = New System.Drawing.Point(6, 67)
            Me.prgProgress.Name = "prgProgress"
            Me.prgProgress.Size = New System.Drawing.Size(254, 16)
            Me.prgProgress.TabIndex = 2
            '
            'labTotalLinks
            '
            Me.labTotalLinks.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.labTotalLinks.Location = New System.Drawing.Point(79, 16)
            Me.labTotalLinks.Name = "labTotalLinks"
            Me.labTotalLinks.Size = New System.Drawing.Size(81, 14)
            Me.labTotalLinks.TabIndex = 1
            Me.labTotalLinks.Text = "0"
            '
            'labHTotalLinks
            '
            Me.labHTotalLinks.AutoSize = True
            Me.labHTotalLinks.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.labHTotalLinks.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.labHTotalLinks.Location = New System.Drawing.Point(10, 16)
            Me.labHTotalLinks.Name = "labHTotalLinks"
            Me.labHTotalLinks.Size = New System.Drawing.Size(66, 17)
            Me.labHTotalLinks.TabIndex = 0
            Me.labHTotalLinks.Text = "Total Links"
            Me.ToolTip.SetToolTip(Me.labHTotalLinks, "Total bookmarks found")
            '
            'GroupBox2
            '
            Me.GroupBox2.Controls.Add(Me.cmdAbout)
            Me.GroupBox2.Controls.Add(Me.cmdSettings)
            Me.GroupBox2.Controls.Add(Me.cmdCheck)
            Me.GroupBox2.Controls.Add(Me.cmdRescan)
            Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.GroupBox2.Location = New System.Drawing.Point(7, 1)
            Me.GroupBox2.Name = "GroupBox2"
            Me.GroupBox2.Size = New System.Drawing.Size(211, 84)
            Me.GroupBox2.TabIndex = 5
            Me.GroupBox2.TabStop = False
            Me.GroupBox2.Text = "Statistics"
            '
            'cmdAbout
            '
            Me.cmdAbout.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.cmdAbout.Location = New System.Drawing.Point(105, 45)
            Me.cmdAbout.Name = "cmdAbout"
            Me.cmdAbout.Size = New System.Drawing.Size(89, 25)
            Me.cmdAbout.TabIndex = 4
            Me.cmdAbout.Text = "About"
            Me.ToolTip.SetToolTip(Me.cmdAbout, "Display application information")
            '
            'cmdSettings
            '
            Me.cmdSettings.FlatStyle = System.Windows.Forms.FlatStyle.System
            Me.cmdSettings.Location = New System.Drawing.Point(15, 45)
            Me.cmdSettings.Name = "cmdSettings"
            Me.cmdSettings.Size = New System.Drawing.Size(89, 25)
            Me.cmdSettings.TabIndex = 3
            Me.cmdSettings.Text = "Settings"
            Me.ToolTip.SetToolTip(Me.cmdSettings, "Change application settings")
            '
            'lvwThreads
            '
            Me.lvwThreads.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
            Me.lvwThreads.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colThreadNumber, Me.colThreadWebsite, Me.colThreadStatus})
            Me.lvwThreads.FullRowSelect = True
            Me.lvwThreads.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
            Me.lvwThreads.Location = New System.Drawing.Point(7, 401)
            Me.lvwThreads.Name = "lvwThreads"
            Me.lvwThreads.Size = New System.Drawing.Size(481, 166)
            Me.lvwThreads.TabIndex = 6
            Me.lvwThreads.View = System.Windows.Forms.View.Details
            '
            'colThreadNumber
            '
            Me.colThreadNumber.Text = "Num"
            Me.colThreadNumber.Width = 37
            '
            'colThreadWebsite
            '
            Me.colThreadWebsite.Text = "Website"
            Me.colThreadWebsite.Width = 318
            '
            'colThreadStatus
            '
            Me.colThreadStatus.Text = "Status"
            Me.colThreadStatus.Width = 105
            '
            'tmrThreadStatus
            '
            Me.tmrThreadStatus.Interval = 25
            '
            'frmMain
            '
            Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
            Me.ClientSize = New System.Drawing.Size(495, 574)
            Me.Controls.Add(Me.lvwThreads)
            Me.Controls.Add(Me.GroupBox2)
            Me.Controls.Add(Me.GroupBox1)
            Me.Controls.Add(Me.lvwResults)
            Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
            Me.MaximizeBox = False
            Me.Name = "frmMain"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "Link Checker"
            Me.GroupBox1.ResumeLayout(False)
            Me.GroupBox2.ResumeLayout(False)
            Me.ResumeLayout(False)

        End Sub

    End Class
End Namespace
