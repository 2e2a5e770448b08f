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

    ''' <summary>The first column of the rows that Proc_Disp_query_grd shows for sql.</summary>
    Private Shared Function GridColumn(ByVal sql As String) As List(Of Object)
        Dim values As New List(Of Object)
        Run(Sub()
                StartIn(CstEnglish)
                Dim grid As New DataGridView
                Forms.frmMain.Controls.Add(grid)
                Proc_Disp_query_grd(sql, grid, 1000)
                For Each row As DataGridViewRow In grid.Rows
                    If Not row.IsNewRow Then values.Add(row.Cells(0).Value)
                Next
                Forms.frmMain.Controls.Remove(grid)
            End Sub)
        Return values
    End Function

    <Fact>
    Public Sub AQueryGridShowsTheRowsOfTheProgramsJetSql()
        ' A join on codes joined by +, and a condition as frmSetCond writes it: double quotes,
        ' another letter case and a trailing blank.
        Assert.Equal({"North Frontenac", "South Frontenac"}, GridColumn("select csd.offname from csd, cd where csd.prcode + csd.cdcode = cd.cd_uid and cd.offname = 'Frontenac' and csd.offname <> ""kingston "" order by 1"))
    End Sub

    <Fact>
    Public Sub LandAreasComeBackAsTheDoublesTheDatabaseHolds()
        Assert.Equal(2.87, CDbl(GridColumn("select landarea from csd where offname = 'Kingston'")(0)))
    End Sub
End Class
