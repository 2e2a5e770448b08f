' Exit, About, and the preferences with the data location (the start falls back on them).
Public Class PreferencesTests
    ''' <summary>
    ''' The program directory is that of the assembly holding ModGlobal. The tests rewrite
    ''' DataLocation.txt there, so each test that does saves it first and restores it in Finally.
    ''' </summary>
    Private ReadOnly ProgramDir As String = IO.Path.GetDirectoryName(GetType(ModGlobal).Assembly.Location)
    Private ReadOnly LocationFile As String = IO.Path.Combine(ProgramDir, "DataLocation.txt")

    <Fact>
    Public Sub ExitAsksAndNoKeepsTheProgram()
        Run(Sub()
                StartIn(CstEnglish)
                ' The answer to frmYesNo is arranged before proc_exit is called, so the No click
                ' is in place when the question appears.
                OnWindow("frmYesNo", Sub(f) f.cmdNo.PerformClick())
                Forms.MDIMain.proc_exit()
                Assert.False(ChooseYes)
                Assert.Equal(1, ConnZensanix.State)
                ' A frmYesNo shown directly checks Yes alone: it sets ChooseYes and disposes the
                ' form.
                Dim ask As New frmYesNo
                ask.Show()
                ask.cmdYes.PerformClick()
                Assert.True(ChooseYes)
                Assert.True(ask.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutNamesTheProgramInTheChosenLanguage()
        Dim shown As String = ""
        Run(Sub()
                StartIn(CstFrancais)
                OnWindow("frmSplash", Sub(f)
                                          shown = f.lblProduct.Text
                                          f.cmdOK.PerformClick()
                                      End Sub)
                Forms.MDIMain.mnuaboutZensaNix_Click(Nothing, EventArgs.Empty)
            End Sub)
        ' The caption is captured inside the callback and checked after Run, once the About window
        ' has been closed with OK.
        Assert.StartsWith("GéoSuite 2011", shown)
    End Sub

    <Fact>
    Public Sub OkTakesTheDatabaseAndLanguageAndRefusesAnotherFile()
        Dim saved As String = IO.File.ReadAllText(LocationFile)
        Try
            Run(Sub()
                    StartIn(CstEnglish)
                    Forms.MDIMain.mnuUsePerference_Click(Nothing, EventArgs.Empty)
                    Dim pref As Object = Forms.FrmUserPref
                    ' other.mdb does not exist, and OK must refuse it with exactly one message and
                    ' clear the box.
                    pref.txtLocation.Text = IO.Path.Combine(ProgramDir, "Data", "other.mdb")
                    Messages.Clear()
                    pref.cmdOk.PerformClick()
                    Pump()
                    Assert.Contains("can't find the file", Messages.Single())
                    Assert.Equal("", pref.txtLocation.Text)

                    Dim good As String = IO.Path.Combine(ProgramDir, "Data", "Prirolix.mdb")
                    pref.txtLocation.Text = good
                    pref.OptFrancais.Checked = True
                    pref.cmdOk.PerformClick()
                    Pump()
                    ' OK writes the path as the whole file content, with nothing added, then
                    ' applies French to the main menu and the MDI menus.
                    Assert.Equal(good, IO.File.ReadAllText(LocationFile))
                    Assert.True(Forms.frmMain.Visible)
                    Assert.Equal("Menu principal", Forms.frmMain.Text)
                    Assert.Equal("&Fichier", Forms.MDIMain.mnuFile.Text)
                End Sub)
        Finally
            IO.File.WriteAllText(LocationFile, saved)
        End Try
    End Sub

    <Fact>
    Public Sub CancelOnALocationThatCannotBeOpenedSaysTheDataIsMissing()
        Dim saved As String = IO.File.ReadAllText(LocationFile)
        Try
            Run(Sub()
                    StartIn(CstEnglish)
                    Forms.MDIMain.mnuUsePerference_Click(Nothing, EventArgs.Empty)
                    ' The location file is changed after the preferences window opened and before
                    ' Cancel, so Cancel's check of the data reads the unopenable path and opens
                    ' frmCheckData.
                    IO.File.WriteAllText(LocationFile, "/nowhere/Prirolix.mdb")
                    Forms.FrmUserPref.cmdCancel.PerformClick()
                    Pump()
                    Dim check As Object = Forms.frmCheckData
                    Assert.True(check.Visible)
                    Assert.Contains("can't find", check.Label1.Text)
                    check.Close()
                End Sub)
        Finally
            ' The saved location is put back even when an assert fails, so later tests start on
            ' the real database.
            IO.File.WriteAllText(LocationFile, saved)
        End Try
    End Sub
End Class
