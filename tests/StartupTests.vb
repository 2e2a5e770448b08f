Public Class StartupTests
    <Fact>
    Public Sub ChoosingALanguageConnectsAndShowsTheMainMenuInThatLanguage()
        Run(Sub()
                StartIn(CstFrancais)
                Assert.Equal(1, ConnZensanix.State)
                Assert.True(frmMain.Visible)
                Assert.Equal("GéoSuite 2011", MDIMain.Text)
                Assert.Equal("&Fichier", MDIMain.mnuFile.Text)
                StartIn(CstEnglish)
                Assert.True(frmMain.Visible)
                Assert.Equal("ZensaNix 2011", MDIMain.Text)
                Assert.Equal("&File", MDIMain.mnuFile.Text)
            End Sub)
    End Sub
End Class
