' The program's own label lookups and query grids on the database, with the Jet SQL it writes.
Public Class DatabaseTests
    <Fact>
    Public Sub LabelLookupsAnswerInTheChosenLanguage()
        Run(Sub()
                StartIn(CstEnglish)
                Assert.Equal("CSD", Func_Find_LabelName_Table("csd"))
                Assert.Equal("PR", Func_Find_Name_Table("PR"))
                StartIn(CstFrancais)
                Assert.Equal("SDR", Func_Find_LabelName_Table("csd"))
                Assert.Equal("PR_F", Func_Find_Name_Table("pr"))
                ' No row: the lookup's empty recordset raises, caught as "" by one and passed on by the other.
                Assert.Equal("", Func_Find_LabelName_Table("nosuch"))
                Assert.ThrowsAny(Of Exception)(Sub() Func_Find_Name_Table("NOSUCH"))
            End Sub)
    End Sub

    <Fact>
    Public Sub AQueryGridShowsTheRowsOfTheProgramsJetSql()
        Dim names As New List(Of String)
        Run(Sub()
                StartIn(CstEnglish)
                Dim grid As New DataGridView
                Forms.frmMain.Controls.Add(grid)
                ' A join on codes joined by +, and a condition as frmSetCond writes it: double
                ' quotes, another letter case and a trailing blank.
                Proc_Disp_query_grd("select csd.offname from csd, cd where csd.prcode + csd.cdcode = cd.cd_uid and cd.offname = 'Frontenac' and csd.offname <> ""kingston "" order by 1", grid, 1000)
                For Each row As DataGridViewRow In grid.Rows
                    If Not row.IsNewRow Then names.Add(CStr(row.Cells(0).Value))
                Next
                Forms.frmMain.Controls.Remove(grid)
            End Sub)
        Assert.Equal({"North Frontenac", "South Frontenac"}, names)
    End Sub

    <Fact>
    Public Sub LandAreasComeBackAsTheDoublesTheDatabaseHolds()
        Dim area As Object = Nothing
        Run(Sub()
                StartIn(CstEnglish)
                Dim grid As New DataGridView
                Forms.frmMain.Controls.Add(grid)
                Proc_Disp_query_grd("select landarea from csd where offname = 'Kingston'", grid, 1000)
                area = grid.Item(0, 0).Value
                Forms.frmMain.Controls.Remove(grid)
            End Sub)
        Assert.Equal(2.87, CDbl(area))
    End Sub
End Class
