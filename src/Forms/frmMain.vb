' Main window of a tool that lists Internet Explorer favourites and checks their links. Main runs
' this form, and Load registers it in LC.Common.Forms.Main. Rescan has LC.Core.Scanner load the
' favourites and fill the GUI. Check starts LC.Core.Checker, and the same button sets its Abort
' flag when its caption is not "Check". A timer copies the checker's count and each thread's URL
' and status into the form, while context-menu items open, describe or delete favourites through
' the FavouriteItem kept in each list row's Tag.
Imports Microsoft.Win32

Namespace Forms
    Public Class frmMain

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call

        End Sub

        ''' <summary>
        ''' Windows Forms needs a single-threaded apartment on its UI thread, and Application.Run
        ''' blocks until this form closes.
        ''' </summary>
        <STAThread()> _
        Public Shared Sub Main()
            Application.Run(New frmMain)
        End Sub

        Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            Me.Text = "Link Checker v0.60 - Alpha Release"
            LC.Common.Forms.Main = Me
            MessageBox.Show("Please note that this is a very rough alpha release of" + vbCrLf + _
                             "Link Checker and it has missing features, partial/unfinished" + vbCrLf + _
                             "features, and it does not provide a smooth user experience." + vbCrLf + vbCrLf + _
                             "This version also only currently works with Internet Explorer." + vbCrLf + vbCrLf + _
                             "Click the Rescan and Check buttons to begin.", "Notice", _
                             MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        Private Sub cmdSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSettings.Click
            ' A fresh dialog is built on every click and kept in the shared Forms slot; ShowDialog
            ' makes it modal and owned by this window.
            LC.Common.Forms.Settings = New frmSettings
            LC.Common.Forms.Settings.ShowDialog(Me)
        End Sub

        Private Sub cmdAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbout.Click
            LC.Common.Forms.About = New frmAbout
            LC.Common.Forms.About.ShowDialog(Me)
        End Sub

        Private Sub cmdRescan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRescan.Click
            ' Controls stay disabled while the scan and GUI refresh run, so no click can start a
            ' second scan part way through.
            Common.GUI.EnableControls(False)
            LC.Core.Scanner.LoadIE()

            LC.Core.Scanner.UpdateGUI()
            Common.GUI.EnableControls(True)

            ' This check runs after EnableControls(True), so disabling Check for an empty
            ' favourites folder is not undone straight away.
            If LC.Core.Scanner.Favourites.Count = 0 Then
                Me.cmdCheck.Enabled = False
                MessageBox.Show("Your Internet Explorer favourites folder appears empty." + vbCrLf + vbCrLf + "IE Folder: " + _
                                    LC.Core.Scanner.FavouritesFolder(), _
                                    "No IE Favourites Found", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        End Sub

        Private Sub cmdCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCheck.Click
            ' The caption chooses the action: "Check" starts a run, and any other caption is
            ' treated as a stop request.
            If cmdCheck.Text = "Check" Then
                Common.GUI.Checking(True)
                LC.Core.Checker.Start()
                Common.GUI.Checking(False)
            Else
                ' The checker only sees a flag here. Check is then disabled so no new run can
                ' start from this handler.
                LC.Core.Checker.Abort = True
                Common.GUI.Checking(False)
                cmdCheck.Enabled = False
            End If
        End Sub

        Private Sub lvwResults_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwResults.DoubleClick
            If lvwResults.SelectedItems.Count > 0 Then
                ' Only the first selected row is opened. Process.Start passes the URL to the
                ' shell, which opens it in the default handler.
                Dim LI As Core.FavouriteItem = CType(lvwResults.SelectedItems(0).Tag, Core.FavouriteItem)
                System.Diagnostics.Process.Start(LI.URL)
            End If
        End Sub

        Sub tmrThreadStatus_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrThreadStatus.Tick

            ' CheckCount is written straight to the progress bar, so it must stay within the bar's
            ' Minimum to Maximum range or the assignment throws.
            prgProgress.Value = LC.Core.Checker.CheckCount
            Me.labProgress.Text = LC.Core.Checker.CheckCount.ToString()

            Dim TI As Core.ThreadInfo

            For Each TI In LC.Core.Checker.Threads
                ' Sub-item 1 holds the URL and sub-item 2 the status. They are written only when
                ' one differs, which avoids repainting unchanged rows on every tick.
                If ((TI.ListItem.SubItems(1).Text <> TI.URL) Or (TI.ListItem.SubItems(2).Text <> TI.Status)) Then
                    TI.ListItem.SubItems(1).Text = TI.URL
                    TI.ListItem.SubItems(2).Text = TI.Status
                End If
            Next

        End Sub

        Private Sub ctxViewWebsite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxViewWebsite.Click
            If lvwResults.SelectedItems.Count > 0 Then
                Dim LI As Core.FavouriteItem = CType(lvwResults.SelectedItems(0).Tag, Core.FavouriteItem)
                System.Diagnostics.Process.Start(LI.URL)
            End If
        End Sub

        Private Sub ctxViewInformation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxViewInformation.Click
            If lvwResults.SelectedItems.Count > 0 Then
                Dim LI As Core.FavouriteItem = CType(lvwResults.SelectedItems(0).Tag, Core.FavouriteItem)
                ' The favourite's file name, without its folder or extension, serves as the site
                ' name, so "Example.url" shows as "Example". The result comes from the row's
                ' status column.
                Dim Info As String = "Website: " & System.IO.Path.GetFileNameWithoutExtension(LI.Filename) + vbCrLf & _
                                    "URL: " & LI.URL & vbCrLf & "Result: " & lvwResults.SelectedItems(0).SubItems(2).Text & vbCrLf & vbCrLf & _
                                    "Has Been Assigned a Processing Thread: " & LI.Assigned.ToString()
                MessageBox.Show(Info, "View Information", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If
        End Sub

        Private Sub ctxDeleteBookmark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctxDeleteBookmark.Click
            If lvwResults.SelectedItems.Count > 0 Then

                Dim LI As Core.FavouriteItem
                Dim Info As String
                Dim i As Integer

                ' One "name: URL" line is collected per selected row, so the user sees every file
                ' that would be removed.
                For i = 0 To lvwResults.SelectedItems.Count - 1
                    LI = CType(lvwResults.SelectedItems(i).Tag, Core.FavouriteItem)
                    Info = Info & System.IO.Path.GetFileNameWithoutExtension(LI.Filename) + ": " & LI.URL & vbCrLf
                Next

                If MessageBox.Show(Info & vbCrLf & "Are you sure you want to delete the above bookmarks?" & vbCrLf & _
                    "They will be deleted permanently from your harddrive.", "Delete Bookmarks", _
                                     MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                    ' Each selected favourite's file is deleted from disk only after the user
                    ' answers Yes.
                    For i = 0 To lvwResults.SelectedItems.Count - 1
                        LI = CType(lvwResults.SelectedItems(i).Tag, Core.FavouriteItem)
                        System.IO.File.Delete(LI.Filename)
                    Next
                End If

            End If
        End Sub
    End Class
End Namespace
