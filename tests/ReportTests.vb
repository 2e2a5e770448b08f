''' <summary>
''' The five reports run as a user runs them (Reports, a report, Select Area, a name typed, View
''' data), checked by what frmReport hands the viewer: the report's text objects, then its rows in
''' the report's columns.
''' </summary>
Public Class ReportTests
    ''' <summary>
    ''' Report n is chosen as option n-1. The result lists the report's text objects, then one line
    ''' per data row with the report's columns joined by "|".
    ''' </summary>
    Private Shared Function ViewReport(ByVal n As Integer, ByVal area As String) As String()
        Dim lines As New List(Of String)
        Run(Sub()
                StartIn(CstEnglish)
                Forms.frmMain.cmdReports.PerformClick() : Pump()
                Forms.frmSltReport.opbChoix(n - 1).Checked = True
                Forms.frmSltReport.cmdSelect.PerformClick() : Pump()
                Dim list As frmReport = Forms.frmReport
                ' The typed text is part of a name. For example, "Montr" finds Montréal and
                ' "North" finds North Frontenac.
                list.txtName.Text = area
                list.CmdPreview.PerformClick() : Pump()
                Dim viewer As FrmRepViewer = Forms.FrmRepViewer
                Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = viewer.CrystalRepViewer.ReportSource
                ' When no report reaches the viewer, the result stays empty, which the tests for
                ' areas without tracts expect.
                If rpt Is Nothing Then Exit Sub
                ' The report class must match the choice, for example CrystalReport3 for n = 3.
                Assert.Equal("CrystalReport" & n, rpt.GetType().Name)
                For Each o In rpt.ReportDefinition.ReportObjects
                    lines.Add(o.Text)
                Next
                For Each r As DataRow In rpt.DataSource.Rows
                    ' Each cell goes through ToString, so a column empty for a repeated group
                    ' shows as nothing between the bars, as in "|||||35100002|001, 002".
                    lines.Add(String.Join("|", rpt.Columns.Select(Function(c) r(c).ToString())))
                Next
                viewer.Close()
            End Sub)
        Return lines.ToArray()
    End Function

    <Fact>
    Public Sub CmaBlocksByTract()
        Assert.Equal({"35521        Kingston",
                      "0001.00|Kingston|CY|35 10 010|4|35100001|001-003",
                      "|||||35100002|001, 002",
                      "0002.00|Kingston|CY|35 10 010|4|35100003|001, 002, 004",
                      "0100.00|Kingston|CY|35 10 010|4|35100004|001",
                      "0100.00|South Frontenac|TP|35 10 020|3|35100005|001, 002",
                      "|||||35100006|001",
                      "0200.00|Loyalist|TP|35 11 015|1|35110001|001, 002",
                      "0200.00|Loyalist|TP|35 11 015|3|35110002|001"}, ViewReport(1, "Kingston"))
        Run(Sub()
                ' frmReport is still open after ViewReport's Run, so Back can be pressed in a
                ' second Run.
                CType(Forms.frmReport, frmReport).CmdBack.PerformClick() : Pump()
                Assert.True(Forms.frmSltReport.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub CmaBlocksBySubdivision()
        Assert.Equal({"24462        Montréal",
                      "24 66 007|Montréal-Est|V|4|24660003|001",
                      "24 66 023|Montréal|V|4|24660001|001, 002",
                      "||||24660002|001"}, ViewReport(2, "Montr"))
    End Sub

    <Fact>
    Public Sub CdBlocksBySubdivisionNamesTheRuralArea()
        ' Kingston keeps its own code 0428, while the two township rows fall under 9935, the
        ' Ontario Rural Area.
        Assert.Equal({"3510        Frontenac",
                      "010|010|Kingston|CY|0428|Kingston|0001|001-003",
                      "||||||0002|001, 002",
                      "||||||0003|001, 002, 004",
                      "||||||0004|001",
                      "020|020|South Frontenac|TP|9935|Ontario Rural Area|0005|001, 002",
                      "||||||0006|001",
                      "045|045|North Frontenac|TP|9935|Ontario Rural Area|0007|001"}, ViewReport(3, "Frontenac"))
    End Sub

    <Fact>
    Public Sub FedSubdivisionsMarkThePartialOnes()
        ' The seventh column is T only on the Kingston row and F on the others.
        Assert.Equal({"35046        Lanark--Frontenac--Lennox and Addington",
                      "35|10|010|Kingston|9|1|T|CY",
                      "35|10|020|South Frontenac|3|3|F|TP",
                      "35|10|045|North Frontenac|1|1|F|TP",
                      "35|11|015|Loyalist|3|3|F|TP"}, ViewReport(4, "Lanark"))
        Run(Sub()
                CType(Forms.frmReport, frmReport).CmdMainmenu.PerformClick() : Pump()
                Assert.True(Forms.frmMain.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub CsdTractsWithTotals()
        ' The eight header values come first, then section headings whose unused columns print
        ' "-", each followed by its tracts.
        Assert.Equal({"010        Kingston", "3510010", "CY", "521", "Kingston", "3", "2", "1",
                      "Complete CTs / SRs Complet|-|-|-|              -",
                      "0001.00|0001|2|2|Kingston, CY",
                      "0002.00|0002|1|1|Kingston, CY",
                      "Partial CTs / SRs Partiel |-|-|-|              -",
                      "0100.00|0100|3|1|Kingston, CY",
                      "Other CSDs Partial CTs/|-|-|-|              -",
                      "SR Partiels et autre(s) SDR|-|-|-|              -",
                      "0100.00|0100|3|2|South Frontenac, TP"}, ViewReport(5, "Kingston"))
        Messages.Clear()
        ' North Frontenac has no census tracts, so report 5 shows nothing and says so.
        Assert.Empty(ViewReport(5, "North"))
        Assert.Contains("There are no Census Tracts for this selection!", Messages)
    End Sub

    <Fact>
    Public Sub AnAreaWithNoBlocksSaysSoOrShowsNoRows()
        ' Sherbrooke has no blocks, so reports 1 and 2 show nothing and give the message. Report 4
        ' still shows its heading line, but no rows.
        For Each n As Integer In {1, 2}
            Messages.Clear()
            Assert.Empty(ViewReport(n, "Sherbrooke"))
            Assert.Contains("There are no Census Tracts for this selection!", Messages)
        Next
        Assert.Equal({"24067        Sherbrooke"}, ViewReport(4, "Sherbrooke"))
    End Sub
End Class
