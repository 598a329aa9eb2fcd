<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class FormsTests
    ''' <summary>
    ''' Each designer reads its art through a ResourceManager, so a missing or misnamed .resx
    ''' fails here as the form is created.
    ''' </summary>
    <Fact>
    Public Sub EachFormIsCreatedWithItsResources()
        Using Main As New LC.Forms.frmMain, Settings As New LC.Forms.frmSettings, About As New LC.Forms.frmAbout, Browser As New LC.Forms.frmBrowser
            Assert.NotNull(Main.Icon)
            Assert.NotNull(Settings.Icon)
            Assert.NotNull(About.Icon)
            Assert.NotNull(Browser.picIE.Image)
            Assert.NotNull(Browser.picFireFox.Image)
        End Using
    End Sub
End Class
