' Shows the product version, prefixed with v, when the form loads.
Namespace Forms
Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        labVersion.Text = "v" + Me.ProductVersion
        labVersion.BringToFront()
    End Sub
End Class
End Namespace
