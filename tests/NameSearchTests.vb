Public Class NameSearchTests
    ''' <summary>
    ''' Name Search from the main menu: a text that matches nothing says so; part of a name at the
    ''' subdivision level lists the matches, the one selected shows its details and Next carries
    ''' it through steps 2 and 3 to a step-4 grid of its dissemination areas.
    ''' </summary>
    <Fact>
    Public Sub NameSearchFromStepOneReachesAFilledStepFourGrid()
        Run(Sub()
                StartIn(CstEnglish)
                Forms.frmMain.cmdNameSearch.PerformClick()
                Pump()
                Dim step1 As frmNameSearch1 = formNameSearch1
                Assert.True(step1.Visible)
                step1.cmbLevel.SelectedIndex = Func_ChangeOrdreIndex(Label_CSD) - 1

                Messages.Clear()
                step1.txtName.Text = "Nowhere"
                step1.cmdSearch.PerformClick()
                Pump()
                Assert.Contains("Record not found!", Messages)
                Assert.False(step1.cmdNext.Enabled)

                step1.txtName.Text = "fronten"
                step1.cmdSearch.PerformClick()
                Pump()
                Assert.Equal(2, step1.DataGridView1.RowCount)
                step1.DataGridView1.CurrentCell = step1.DataGridView1.Item(0, 1)
                Pump()
                Assert.Equal("South Frontenac", step1.DataGridView1.Item(0, 1).Value)
                Assert.Contains("Code: 3510020", step1.lblDetail.Text)
                Assert.Contains("Province: Ontario", step1.lblDetail.Text)

                step1.cmdNext.PerformClick()
                Pump()
                Assert.True(Forms.frmNameSearch2.Visible)
                Assert.Equal("South Frontenac, CSD in Ontario", Forms.frmNameSearch2.txtNameselected.Text)
                Assert.Equal("Prirolix", Trim(New String(EnrSave.strTitle)))

                Forms.frmNameSearch2.optLevel.Item(Forms.frmNameSearch2.func_indexOptLevel(Label_DA)).Checked = True
                Forms.frmNameSearch2.cmdNext.PerformClick()
                Pump()
                Forms.frmNameSearch3.cmdSelectAll.PerformClick()
                Forms.frmNameSearch3.cmdNext.PerformClick()
                Pump()
                Dim step4 As frmNameSearch4 = Forms.frmNameSearch4
                Assert.True(step4.Visible)
                Assert.Equal(2, step4.datGridResult.RowCount)
                Assert.Equal("35100005", step4.datGridResult.Item(0, 0).Value)
                Assert.Equal("35100006", step4.datGridResult.Item(0, 1).Value)
            End Sub)
    End Sub

    ''' <summary>Step 4 of a search from the Canada level, run twice: the second query is the first's.</summary>
    <Fact>
    Public Sub ASecondSearchFromCanadaShowsTheRowsOfTheFirst()
        Dim shown As New List(Of String)
        Run(Sub()
                For Each time As Integer In {1, 2}
                    If Forms.MDIMain.mnuMainMenu.Enabled Then Forms.MDIMain.mnuMainMenu.PerformClick()
                    StartIn(CstEnglish)
                    ' Fields of the CDs and of their province: the query joins two tables.
                    Dim step3 As frmNameSearch3 = SearchToStepThree(Function() Label_CAN, "Canada", Function() Label_CD)
                    step3.cmbLevel1.SelectedIndex = step3.cmbLevel1.Items.IndexOf(Label_PR)
                    step3.cmdSelectAll.PerformClick()
                    step3.cmdNext.PerformClick()
                    Pump()
                    Dim grid As DataGridView = CType(Forms.frmNameSearch4, frmNameSearch4).datGridResult
                    shown.Add(String.Join(",", Enumerable.Range(0, grid.RowCount).Select(Function(r) CStr(grid.Item(0, r).Value))))
                Next
            End Sub)
        Assert.Equal({"2466,3510,3511", "2466,3510,3511"}, shown)
    End Sub
End Class
