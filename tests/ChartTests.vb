' Chart Search run as a user runs it: levels ticked on the chart, a row clicked in a grid, Export
' with a condition and chosen fields, the save dialog answered.
Public Class ChartTests
    ''' <summary>Ids (first column) of the rows of the options window's grid for TabCas row i.</summary>
    Private Shared Function Ids(ByVal i As Integer) As String()
        ' The grid is the control at position i of Panel1.Controls, and each cell goes through
        ' CStr, so the asserts compare codes as text in the grid's row order.
        Dim grid As DataGridView = CType(formOptionChart.Panel1.Controls(i), DataGridView)
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
    End Function

    ''' <summary>Clicks tab tab, then row row of its grid (TabCas row i), as the mouse does.</summary>
    Private Shared Sub ClickRow(ByVal tab As Integer, ByVal i As Integer, ByVal row As Integer)
        ' The tab is selected first so that its grid is the one shown. Tab and grid numbers
        ' differ: in these tests tab 1 (PR) goes with grid 0, tab 2 (CD) with grid 2 and tab 3
        ' (CSD) with grid 9.
        formOptionChart.tabOption.Tabs(tab).Selected = True
        Dim grid As DataGridView = CType(formOptionChart.Panel1.Controls(i), DataGridView)
        ' Setting CurrentCell moves the selection without raising mouse events, so the grid's
        ' MouseUp handlers have not run yet.
        grid.CurrentCell = grid.Item(0, row)
        ' OnMouseUp is Protected in Control, so it is found and invoked by reflection. The
        ' handlers then see a single left-button click at (5,5), as a real mouse-up would send it.
        GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        Pump()
    End Sub

    ''' <summary>Chart Search from the main menu with PR, CD and CSD ticked and Ontario clicked.</summary>
    Private Shared Sub ChartOnOntario()
        StartIn(CstEnglish)
        Forms.frmMain.cmdChartSearch.PerformClick()
        Pump()
        ' The Check1 indices 0, 2 and 9 are the levels that the first test finds as tabs PR, CD
        ' and CSD, filled into grids 0, 2 and 9.
        For Each level As Short In {0, 2, 9}
            formChart.Check1(level).CheckState = CheckState.Checked
            Pump()
        Next
        ' Tab 1 is PR and grid 0, and row 1 is the second row, which the next test's Ids(0) shows
        ' to be "35". That is Ontario.
        ClickRow(1, 0, 1)
    End Sub

    <Fact>
    Public Sub TickedLevelsListTheRowsUnderTheRowClickedAbove()
        Run(Sub()
                ChartOnOntario()
                ' Enumerable.Range(1, 3) yields tabs 1, 2 and 3, so tab 0 is not part of the
                ' check.
                Assert.Equal({"PR", "CD", "CSD"}, Enumerable.Range(1, 3).Select(Function(t) formOptionChart.tabOption.Tabs(t).Caption))
                Assert.Equal({"24", "35"}, Ids(0))
                Assert.Equal({"3510", "3511"}, Ids(2))
                ' After the PR click, the CSD grid lists only codes that begin with 3510, the
                ' first CD row, and not those under 3511.
                Assert.Equal({"3510010", "3510020", "3510045"}, Ids(9))
                ClickRow(2, 2, 1)
                ' Clicking CD row 1 (3511) narrows the CSD grid to its single subdivision.
                Assert.Equal({"3511015"}, Ids(9))
                formOptionChart.tabOption.Tabs(3).Selected = True
                Assert.True(formOptionChart.tabOption.Visible And formOptionChart.lblcount.Visible)
                ' The relative count of 1 matches the one CSD row left by the click on 3511.
                Assert.Equal("Relative: 1", formOptionChart.lblcountRel.Text)
                ' The column is keyed by the database field OFFNAME but headed "Name", the label
                ' that Find and Set Fields list.
                Assert.Equal("Name", CType(formOptionChart.Panel1.Controls(9), DataGridView).Columns("OFFNAME").HeaderText)
            End Sub)
    End Sub

    <Fact>
    Public Sub FindOnALowerLevelMatchesTheStartOfTheTextUnlessAskedToLookWithin()
        Run(Sub()
                ChartOnOntario()
                formOptionChart.tabOption.Tabs(3).Selected = True
                Pump()
                Forms.MDIMain.mnufind.PerformClick()
                Pump()
                Dim find As frmFind = Forms.frmFind
                find.cmbFields.SelectedIndex = find.cmbFields.Items.IndexOf("Name")
                find.txtCond.Text = "Front"
                ' Messages is cleared so that the assert sees only what this search reports.
                Messages.Clear()
                find.cmdFind.PerformClick()
                Pump()
                ' The CSD grid holds Kingston, South Frontenac and North Frontenac, and none of
                ' them starts with "Front", so a search from the start of the text fails.
                Assert.Equal({"Record not found!"}, Messages.ToArray())
                find.chkSearch.Checked = True
                find.cmdFind.PerformClick()
                Pump()
                ' With chkSearch ticked, "Front" is matched within the text, and row 1 (South
                ' Frontenac, 3510020) becomes current as the first match.
                Assert.Equal(1, CType(formOptionChart.Panel1.Controls(9), DataGridView).CurrentCell.RowIndex)
                find.cmdClose.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub ExportWithAConditionWritesTheChosenFieldsOfTheMatchingRows()
        Dim path As String = IO.Path.Combine(Scratch, "chart-export.txt")
        ' Any file left by an earlier run is removed, so the final read can only pass on what this
        ' export writes.
        If IO.File.Exists(path) Then IO.File.Delete(path)
        Run(Sub()
                ChartOnOntario()
                formOptionChart.tabOption.Tabs(3).Selected = True
                formOptionChart.cmdExport.PerformClick()
                Pump()
                Dim export As FrmPrintChart = Forms.FrmPrintChart
                export.CmdSetCondition.PerformClick()
                Pump()
                Dim condition As frmSetCond = Forms.frmSetCond
                condition.cmbFields.SelectedIndex = condition.cmbFields.Items.IndexOf("Pop2011")
                condition.cmbCriter.SelectedIndex = condition.cmbCriter.Items.IndexOf(">")
                ' The condition is Pop2011 > 500. Of the three CSD rows, only Kingston (3148) and
                ' South Frontenac (798) get through to the file.
                condition.txtValue.Text = "500"
                condition.cmdOK.PerformClick()
                export.cmdSetField.PerformClick()
                Pump()
                Dim fields As frmSetFieldsChart = Forms.frmSetFieldsChart
                For Each item As ListViewItem In fields.listAvaibleFields2.Items
                    ' Each item's Selected is set to True or False, so only the three wanted
                    ' fields are selected when cmdSelect moves them.
                    item.Selected = {"CSD_code", "Name", "Pop2011"}.Contains(item.Text)
                Next
                fields.cmdSelect.PerformClick()
                fields.cmdOk.PerformClick()
                export.Combo1.SelectedIndex = export.Combo1.Items.IndexOf("Comma")

                Dim hidden As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                Dim dialog As FileDialog = CType(Forms.MDIMain, MDIMain).cdlOneSave
                ' The save dialog opened by CmdOk blocks until it is answered. This timer's Tick
                ' runs every 100 ms while the dialog is waiting, and once the dialog's form is
                ' visible it types the path and presses Save, reading the dialog's private fields
                ' by reflection.
                Dim answer As New Timer With {.Interval = 100}
                AddHandler answer.Tick, Sub()
                                            Dim box As Form = CType(GetType(FileDialog).GetField("form", hidden).GetValue(dialog), Form)
                                            If box IsNot Nothing AndAlso box.Visible Then
                                                CType(GetType(FileDialog).GetField("fileNameComboBox", hidden).GetValue(dialog), ComboBox).Text = path
                                                CType(GetType(FileDialog).GetField("openSaveButton", hidden).GetValue(dialog), Button).PerformClick()
                                            End If
                                        End Sub
                answer.Start()
                export.CmdOk.PerformClick()
                ' The timer is stopped as soon as CmdOk returns, so it cannot answer a dialog
                ' opened later.
                answer.Stop()
                Pump()
            End Sub)
        ' The file is read after Run has finished. The header quotes the field names, text values
        ' are quoted ("010" keeps its leading zero) and numbers are written bare.
        Assert.Equal({"""CSD_code"",""Name"",""Pop2011""", """010"",""Kingston"",3148", """020"",""South Frontenac"",798"}, IO.File.ReadAllLines(path))
    End Sub
End Class
