' Shows the shared connection thread count on a trackbar and label when the form loads, and writes
' each trackbar change straight back to that setting.
Namespace Forms
Public Class frmSettings

    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' TrackBar.Value throws if the stored count lies outside the bar's Minimum to Maximum
        ' range.
        Me.trkConnectionThreads.Value = LC.Common.Settings.Connection.Threads
        Me.labThreads.Text = LC.Common.Settings.Connection.Threads.ToString() & " Threads"
    End Sub

    Private Sub trkConnectionThreads_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkConnectionThreads.Scroll
        Me.labThreads.Text = Me.trkConnectionThreads.Value.ToString() & " Threads"
        ' The shared setting changes on every scroll step, not when the form closes.
        LC.Common.Settings.Connection.Threads = Me.trkConnectionThreads.Value
    End Sub
End Class
End Namespace
