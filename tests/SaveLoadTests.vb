' Save Query on step 4 and Load Query from the main menu, run as a user runs them: the save dialog
' and the description box are answered, the list is clicked.
Public Class SaveLoadTests
    ''' <summary>
    ''' Saved queries go here, kept apart from Scratch; StepFour deletes the folder on each call.
    ''' </summary>
    Private Shared ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "prirolix-saveload")

    ''' <summary>
    ''' Starts afresh (no saved files, the empty index as shipped, written by the program) and runs
    ''' a name search of Kingston's dissemination areas to step 4.
    ''' </summary>
    Private Shared Function StepFour() As frmNameSearch4
        ' Deleted recursively and then recreated, so no .dat file from an earlier test is listed.
        If IO.Directory.Exists(Folder) Then IO.Directory.Delete(Folder, True)
        IO.Directory.CreateDirectory(Folder)
        StartIn(CstEnglish)
        ' formLoad is replaced before Proc_updateTabQueries runs; LoadQueryList and ClickQuery
        ' later read formLoad's ListView2.
        formLoad = New frmLoad
        Proc_updateTabQueries()
        ' Kingston at CSD level with its DAs as the lower level gives the four DAs asserted below.
        SearchToStepThree(Function() Label_CSD, "Kingston", Function() Label_DA).cmdNext.PerformClick()
        Pump()
        Return Forms.frmNameSearch4
    End Function

    ''' <summary>Save Query, typing the file name in the save dialog and the description in the box that follows.</summary>
    Private Shared Sub Save(ByVal step4 As frmNameSearch4, ByVal name As String, ByVal description As String)
        Dim hidden As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim dialog As FileDialog = step4.CommonDialog1Save
        ' cmdSave blocks first in the modal save dialog and then in the Description box, so a
        ' timer polling every 100 ms answers whichever of the two is visible.
        Dim answer As New Timer With {.Interval = 100}
        AddHandler answer.Tick, Sub()
                                    ' The dialog's private form field is its window; it is visible
                                    ' only while the save dialog is open.
                                    Dim box As Form = CType(GetType(FileDialog).GetField("form", hidden).GetValue(dialog), Form)
                                    If box IsNot Nothing AndAlso box.Visible Then
                                        CType(GetType(FileDialog).GetField("fileNameComboBox", hidden).GetValue(dialog), ComboBox).Text = IO.Path.Combine(Folder, name)
                                        CType(GetType(FileDialog).GetField("openSaveButton", hidden).GetValue(dialog), Button).PerformClick()
                                    End If
                                    ' The Description box is found by its title; its first TextBox
                                    ' gets the text and its OK button closes it.
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Text = "Description").ToList()
                                        f.Controls.OfType(Of TextBox)().First().Text = description
                                        f.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                                    Next
                                End Sub
        answer.Start()
        step4.cmdSave.PerformClick()
        ' Stopped once cmdSave returns, after both boxes have closed, so later dialogs are left
        ' alone.
        answer.Stop()
        Pump()
    End Sub

    ''' <summary>Main menu, Load Query: the list shown, as name, description, path.</summary>
    Private Shared Function LoadQueryList() As List(Of String)
        StartIn(CstEnglish)
        Forms.frmMain.cmdLoadQuery.PerformClick()
        Pump()
        ' Each line reads name | description | path, taken from the item and its two subitems.
        Return formLoad.ListView2.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & " | " & i.SubItems(1).Text & " | " & i.SubItems(2).Text).ToList()
    End Function

    ''' <summary>Selects the saved query by a mouse click on its line, or opens it by a double-click.</summary>
    Private Shared Sub ClickQuery(ByVal name As String, ByVal handler As String)
        formLoad.ListView2.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = name).Selected = True
        ' Selected is set first, then the protected OnClick or OnDoubleClick handler of Control is
        ' invoked by name, raising the same event a mouse would.
        GetType(Control).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(formLoad.ListView2, {EventArgs.Empty})
        Pump()
    End Sub

    <Fact>
    Public Sub SavedQueryIsListedAndOpensStepFourWithTheSameRowsInItsLanguage()
        Run(Sub()
                Dim step4 As frmNameSearch4 = StepFour()
                Dim rows As New List(Of Object)
                For r As Integer = 0 To step4.datGridResult.RowCount - 1
                    rows.Add(step4.datGridResult.Item(0, r).Value)
                Next
                Assert.Equal({"35100001", "35100002", "35100003", "35100004"}, rows)
                Save(step4, "kingston", "DAs of Kingston")
                ' The file is named after the query with .dat added.
                Dim file As String = IO.Path.Combine(Folder, "kingston.dat")
                Assert.True(IO.File.Exists(file))

                StartIn(CstFrancais)
                Forms.frmMain.cmdLoadQuery.PerformClick()
                Pump()
                ' The Load form follows the language just picked.
                Assert.Equal("Charger une interrogation", formLoad.Text)
                Assert.Equal({"kingston | DAs of Kingston | " & file}, formLoad.ListView2.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & " | " & i.SubItems(1).Text & " | " & i.SubItems(2).Text))
                ClickQuery("kingston", "OnDoubleClick")

                Dim shown As frmNameSearch4 = Forms.frmNameSearch4
                ' Opening the query switches back to English, the language in force when it was
                ' saved.
                Assert.Equal(CstEnglish, Language)
                Assert.True(shown.Visible)
                Assert.Equal("Step 4 of 4: View Data", shown.Text)
                Dim loaded As New List(Of Object)
                For r As Integer = 0 To shown.datGridResult.RowCount - 1
                    loaded.Add(shown.datGridResult.Item(0, r).Value)
                Next
                ' The loaded step 4 shows the same DA IDs in the same order.
                Assert.Equal(rows, loaded)
            End Sub)
    End Sub

    <Fact>
    Public Sub DeletedQueryLeavesTheListTheIndexAndTheDisk()
        Run(Sub()
                Dim step4 As frmNameSearch4 = StepFour()
                Save(step4, "keep", "kept")
                Save(step4, "drop", "deleted")
                Assert.Equal(2, LoadQueryList().Count)

                ClickQuery("drop", "OnClick")
                formLoad.cmdDelete.PerformClick()
                formLoad.cmdOk.PerformClick()
                Pump()
                ' Delete followed by OK removes the file from disk.
                Assert.False(IO.File.Exists(IO.Path.Combine(Folder, "drop.dat")))
                ' OK with nothing selected leaves the list; the query chosen next opens.
                ClickQuery("keep", "OnClick")
                formLoad.cmdOk.PerformClick()
                Pump()
                Assert.True(CType(Forms.frmNameSearch4, frmNameSearch4).Visible)
                Assert.Equal({"keep | kept | " & IO.Path.Combine(Folder, "keep.dat")}, LoadQueryList())
                ' The index now holds keep in its first row, with an empty string in its second.
                Assert.Equal({"keep", ""}, {QueriesSave.TabQueries(0, 0), QueriesSave.TabQueries(1, 0)})
            End Sub)
    End Sub

    <Fact>
    Public Sub AQueryWhoseFileIsGoneHidesNoQueryListedAfterIt()
        Run(Sub()
                Dim step4 As frmNameSearch4 = StepFour()
                Save(step4, "gone", "moved away")
                Save(step4, "keep", "kept")
                ' The file is removed behind the program's back; its entry is still in the index.
                IO.File.Delete(IO.Path.Combine(Folder, "gone.dat"))
                Dim keep As String = "keep | kept | " & IO.Path.Combine(Folder, "keep.dat")
                ' Only keep is listed: the entry without a file is skipped, and the listing goes
                ' on after it.
                Assert.Equal({keep}, LoadQueryList())
                StartIn(CstEnglish)
                SearchToStepThree(Function() Label_CSD, "Kingston", Function() Label_DA).cmdNext.PerformClick()
                Pump()
                Save(Forms.frmNameSearch4, "new", "saved after")
                ' A query saved afterwards is listed after keep, not hidden by the missing entry.
                Assert.Equal({keep, "new | saved after | " & IO.Path.Combine(Folder, "new.dat")}, LoadQueryList())
            End Sub)
    End Sub
End Class
