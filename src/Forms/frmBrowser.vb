' Lets the user choose the browser setting by clicking one of two pictures. Each click stores the
' choice in Common.Settings.Browser and closes the form. The form paints a one-pixel black border
' inside its edges and asks for a drop shadow through its creation parameters.
Namespace Forms
Public Class frmBrowser
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Return BiQubic.GUI.Common.GetCreateParamsForDropShadow(MyBase.CreateParams)
        End Get
    End Property

    Private Sub frmBrowser_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        e.Graphics.DrawRectangle(Pens.Black, 0, 0, Me.Width - 1, Me.Height - 1)
    End Sub

    Private Sub picIE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picIE.Click
        Common.Settings.Browser = Common.Settings.ENumBrowser.InternetExplorer
        Me.Close()
    End Sub

    Private Sub picFireFox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picFireFox.Click
        Common.Settings.Browser = Common.Settings.ENumBrowser.FireFox
        Me.Close()
    End Sub

End Class
End Namespace
