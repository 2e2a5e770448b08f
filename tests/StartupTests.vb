''' <summary>
''' Choosing French opens the connection (ADO State 1, open) and shows the main menu with French
''' titles; starting again in English goes through StartIn's restart path and switches both titles
''' to English.
''' </summary>
Public Class StartupTests
    <Fact>
    Public Sub ChoosingALanguageConnectsAndShowsTheMainMenuInThatLanguage()
        Run(Sub()
                StartIn(CstFrancais)
                Assert.Equal(1, ConnZensanix.State)
                Assert.True(Forms.frmMain.Visible)
                Assert.Equal("GéoSuite 2011", Forms.MDIMain.Text)
                Assert.Equal("&Fichier", Forms.MDIMain.mnuFile.Text)
                StartIn(CstEnglish)
                Assert.True(Forms.frmMain.Visible)
                Assert.Equal("ZensaNix 2011", Forms.MDIMain.Text)
                Assert.Equal("&File", Forms.MDIMain.mnuFile.Text)
            End Sub)
    End Sub
End Class
