' Holds the shared form references, the settings the checker reads, and helpers that switch the
' main window's buttons between idle and checking states. Startup.Main creates the main form and
' stores it in Forms.Main before running it, so the GUI helpers work only once that field is set.
Namespace Common
	Public Class Forms
		Public Shared Main As LC.Forms.frmMain
		Public Shared Settings As LC.Forms.frmSettings
		Public Shared Browser As LC.Forms.frmBrowser
		Public Shared About As LC.Forms.frmAbout
	End Class

	Public Class GUI
		''' <summary>
		''' True relabels the check button to Stop and locks the other buttons during a run; False
		''' restores Check and unlocks them.
		''' </summary>
		Public Shared Sub Checking(ByVal Value As Boolean)
			If Value Then
				Forms.Main.cmdCheck.Text = "Stop"
				Forms.Main.cmdRescan.Enabled = False
				Forms.Main.cmdSettings.Enabled = False
				Forms.Main.cmdAbout.Enabled = False
			Else
				Forms.Main.cmdCheck.Text = "Check"
				Forms.Main.cmdRescan.Enabled = True
				Forms.Main.cmdSettings.Enabled = True
				Forms.Main.cmdAbout.Enabled = True
			End If
		End Sub

		Public Shared Sub EnableControls(ByVal Enable As Boolean)
			Forms.Main.cmdRescan.Enabled = Enable
			Forms.Main.cmdCheck.Enabled = Enable
			Forms.Main.cmdSettings.Enabled = Enable
			Forms.Main.cmdAbout.Enabled = Enable
			Forms.Main.Refresh()
		End Sub
	End Class

	Public Class Connection
		Public Threads As Integer = 10
	End Class

	Public Class Settings
		Public Shared Connection As New Connection
		Public Enum ENumBrowser
			InternetExplorer
			FireFox
		End Enum

		Public Shared Browser As ENumBrowser = ENumBrowser.InternetExplorer
	End Class

	Public Class Startup
		Public Sub Main()
			Forms.Main = New LC.Forms.frmMain
			Application.Run(Forms.Main)
		End Sub
	End Class
End Namespace
