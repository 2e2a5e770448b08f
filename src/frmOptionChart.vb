' Shows query results as one grid per geography tab, in an MDI child placed beside formChart, with
' total and relative record counts above the grid. The form holds fifteen fixed grids,
' DataGridView0 to DataGridView14, in Panel1 and treats position n in Panel1.Controls as grid n,
' so outside code can bind, count, read and relabel a grid by number through the index helpers.
' Clicking a tab runs Proc_ActivetabOption, which hides every grid and shows the one for that tab.
' A mouse-up in a grid runs Proc_refrech_datGrd, which marks the selected tab in EtatTable, clears
' every later tab and rebuilds those tables through Init_GenTable. Load sets the language labels
' first, because they supply the prefixes of the count labels.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmOptionChart
	Inherits System.Windows.Forms.Form
    Dim strQuery, strCode As String
    ''' <summary>
    ''' Class-level loop counter shared by Resize, FormClosed, Proc_ActivetabOption and
    ''' Proc_refrech_datGrd; Proc_refrech_datGrd reads its value after the loop exits to know the
    ''' selected tab.
    ''' </summary>
    Dim intcomp As Short
    Dim strCodename As String
    Dim trapError As String
    ''' <summary>
    ''' Prefix for the total count label, set by Proc_LabelEnglish or Proc_LabelFrancais.
    ''' </summary>
    Dim TxtLblCount As String
    ''' <summary>
    ''' Prefix for the relative count label; like TxtLblCount, it is empty until a label procedure
    ''' has run.
    ''' </summary>
    Dim txtLblRel As String
    ''' <summary>
    ''' While this is True, Resize skips all of its layout.
    ''' </summary>
    Private IsInitializing As Boolean
    ''' <summary>
    ''' Resize, FormClosed and Proc_ActivetabOption each declare a local of this name, which hides
    ''' this field.
    ''' </summary>
    Dim DataGridView As DataGridView

    Private Sub cmdExport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExport.Click

        ' Export goes through the same checks as printing, so FrmPrintChart opens only when a
        ' grid's counts are showing and at least one tab exists.
        Export_Print = "export"
        Proc_printChart()

    End Sub

    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        Proc_ShowHelp(IntHelpContext)
    End Sub

    ''' <summary>
    ''' Shared by all fifteen grids. Releasing the mouse in a grid re-marks the table states and
    ''' regenerates the tabs after the selected one.
    ''' </summary>
    Private Sub DataGridView_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView0.MouseUp, DataGridView14.MouseUp, DataGridView13.MouseUp, DataGridView12.MouseUp, DataGridView11.MouseUp, DataGridView10.MouseUp, DataGridView9.MouseUp, DataGridView8.MouseUp, DataGridView7.MouseUp, DataGridView6.MouseUp, DataGridView5.MouseUp, DataGridView4.MouseUp, DataGridView3.MouseUp, DataGridView2.MouseUp, DataGridView1.MouseUp
        Dim index As Integer

        ' For any of the fifteen grids, index keeps its default of 0 and the refresh goes ahead;
        ' any other sender gets -1 and returns.
        If sender.Equals(DataGridView0) Or sender.Equals(DataGridView1) Or sender.Equals(DataGridView2) Or sender.Equals(DataGridView3) Or sender.Equals(DataGridView4) Or sender.Equals(DataGridView5) Or sender.Equals(DataGridView6) Or sender.Equals(DataGridView7) Or sender.Equals(DataGridView8) Or sender.Equals(DataGridView9) Or sender.Equals(DataGridView10) Or sender.Equals(DataGridView11) Or sender.Equals(DataGridView12) Or sender.Equals(DataGridView13) Or sender.Equals(DataGridView14) Then
        Else
            index = -1
        End If
        If index < 0 Then
            Exit Sub
        End If
        ' The wait message comes before the refresh. Proc_refrech_datGrd empties status bar panel
        ' 1 of MDIMain when it ends.
        Proc_AfficheMessage_Wait()
        Proc_refrech_datGrd()
    End Sub

    ''' <summary>
    ''' Clicking the form background reapplies the captions and count prefixes for the current
    ''' Language.
    ''' </summary>
    Private Sub frmOptionChart_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        If Language = CstFrancais Then
            Proc_LabelFrancais()
        Else
            Proc_LabelEnglish()
        End If
    End Sub

    Private Sub frmOptionChart_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' The form stays hidden while it is attached to MDIMain, resized and placed, and becomes
        ' visible once it has its first size.
        Me.Visible = False
        Me.MdiParent = MDIMain
        Proc_ActiveHelp(Me)


        ' With large text on, the three buttons get bold 8-point Tahoma.
        If (BoolLargTxt = True) Then

            Me.cmdMain.Font = New System.Drawing.Font("Tahoma", 8, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdHelp.Font = New System.Drawing.Font("Tahoma", 8, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdExport.Font = New System.Drawing.Font("Tahoma", 8, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End If
        ' The labels must be set before any tab is activated, because Proc_ActivetabOption
        ' prepends TxtLblCount and txtLblRel to the counts.
        If Language = CstFrancais Then
            Proc_LabelFrancais()
        Else
            Proc_LabelEnglish()

        End If

        ' Drops the tab at position 1 of the 1-based Tabs collection before any layout runs.
        tabOption.Tabs.Remove(1)
        ' Mono makes a bound grid's columns again, losing their headers, when its window is made:
        ' the windows are made now, the panel's first.
        Panel1.Handle.ToInt32()
        For Each grid As DataGridView In Panel1.Controls
            grid.Handle.ToInt32()
        Next


        Me.Top = 32
        Me.Left = formChart.Width + 5

        ' Export starts out disabled when the form loads.
        cmdExport.Enabled = False

        ' Twips become pixels; at the usual 15 twips per pixel, 4100 twips is about 273 pixels.
        Me.Height = (VB6.TwipsToPixelsY(4100))
        Me.Width = (VB6.TwipsToPixelsX(6050))
        Me.Visible = True

        ' Final placement fills MDIMain to the right of formChart. For example, with MDIMain 1200
        ' wide and formChart 400, the form sits at X 405 and is 795 - 30 = 765 wide, replacing the
        ' Top, Left and size set above.
        Dim point As Point
        point = New Point
        Dim width1, height1 As Integer
        width1 = MDIMain.Width - (formChart.Width + 5)
        height1 = MDIMain.Height
        point.X = formChart.Width + 5
        point.Y = 0
        Me.Height = height1 - 130
        Me.Width = width1 - 30
        Me.Location = point

    End Sub

    ''' <summary>
    ''' Each size change hides every grid, recomputes positions in twips and then shows only the
    ''' selected tab's grid.
    ''' </summary>
    Private Sub frmOptionChart_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

        Dim idTabsel As Short
        Dim DataGridView As DataGridView

        If Not IsInitializing Then

            intcomp = 0
            ' Hides panel controls 0 to maxTabCas, so Panel1 needs at least maxTabCas + 1
            ' controls.
            For intcomp = 0 To maxTabCas
                Panel1.Controls.Item(intcomp).Visible = False
            Next

            tabOption.Top = 0
            ' Both count labels sit 500 twips below tabOption.Top, which is 0 at this point, so
            ' about 33 pixels at 15 twips per pixel.
            lblcount.Top = CShort(VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(tabOption.Top) + 500))
            lblcountRel.Top = CShort(VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(tabOption.Top) + 500))

            tabOption.Width = CShort(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) - 400))
            tabOption.Height = CShort(VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 1150))
            tabOption.Left = CShort(VB6.TwipsToPixelsX(120))
            tabOption.Top = CShort(VB6.TwipsToPixelsY(120))


            If tabOption.Tabs.Count > 0 Then
                ' If no tab is selected, idTabsel stays 0, and that value is still passed to
                ' Func_det_tableName below.
                For intcomp = 1 To tabOption.Tabs.Count
                    If tabOption.Tabs.Item(intcomp).Selected = True Then
                        idTabsel = intcomp
                        Exit For
                    End If
                Next intcomp
                ' Every tab's grid is reinitialised for the new size, not only the visible one.
                For intcomp = 1 To tabOption.Tabs.Count
                    DataGridView = Panel1.Controls.Item(Func_det_tableName(intcomp))
                    Proc_init_dataGrid(DataGridView)
                Next
                Panel1.Controls.Item(Func_det_tableName(idTabsel)).Visible = True
            End If
            ' The buttons sit 160 twips below the tab control's height. From the tab width they
            ' are set back 1220 (Export), 3000 (Help) and 4780 (Main) twips, so they run right to
            ' left.
            cmdExport.Top = CShort(VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(tabOption.Height) + 160))
            cmdExport.Left = CShort(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(tabOption.Width) - 1220))
            cmdHelp.Top = CShort(VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(tabOption.Height) + 160))
            cmdHelp.Left = CShort(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(tabOption.Width) - 3000))
            cmdMain.Top = CShort(VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(tabOption.Height) + 160))
            cmdMain.Left = CShort(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(tabOption.Width) - 4780))
        End If

    End Sub


    ''' <summary>
    ''' Unbinds the grids, closes formChart if it is showing and brings back the main window with
    ''' its menu and toolbar.
    ''' </summary>
    Private Sub frmOptionChart_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Me.Visible = False

        intcomp = 0
        Dim DataGridView As DataGridView

        ' Each control in Panel1 is cast to DataGridView, so Panel1 must hold only the fifteen
        ' grids. Unbinding all of them releases their data sources before the main window is shown
        ' again. Mono has already disposed an MDI child, and emptied the panel, when this runs.
        For intcomp = 0 To Panel1.Controls.Count - 1

            DataGridView = Panel1.Controls.Item(intcomp)
            DataGridView.DataSource = Nothing

        Next intcomp

        If formChart.Visible Then
            formChart.Close()
        End If

        Proc_afficheFenêtre(frmMain)
        Proc_ActiveMenu(frmMain)
        Proc_ActiveToolBar(frmMain)

    End Sub
    ''' <summary>
    ''' Every tab click rebuilds the visible grid and its counts, and disables the find-again menu
    ''' item.
    ''' </summary>
    Private Sub tabOption_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tabOption.ClickEvent
        Proc_ActivetabOption()
        MDIMain.mnufindAgain.Enabled = False

    End Sub

    ''' <summary>
    ''' Chooses what the selected tab shows: a grid with its counts, or lblNodata. The first tab
    ''' reads grid row counts. A later tab needs the previous tab marked True in EtatTable and a
    ''' non-empty TabRecChart recordset.
    ''' </summary>
    Sub Proc_ActivetabOption()

        Dim idTabSel As Short

        ' FrmCalcul is closed because proc_calcul fills it for one specific tab.
        FrmCalcul.Close()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        lblNodata.Visible = False
        Panel1.Visible = False
        intcomp = 0
        ' Every grid is hidden first; getRowCount makes the chosen grid visible again.
        For intcomp = 0 To maxTabCas
            Panel1.Controls.Item(intcomp).Visible = False
        Next
        ' idTabSel stays 0 when no tab is selected.
        For intcomp = 1 To tabOption.Tabs.Count
            If tabOption.Tabs.Item(intcomp).Selected = True Then
                idTabSel = intcomp
                Exit For
            End If
        Next

        lblcount.Visible = False
        lblcountRel.Visible = False

        tabOption.TabIndex = 0

        Dim DataGridView As DataGridView

        If tabOption.Tabs.Count > 0 Then

            ' The first tab shows the grid of the first TabCas row whose column 2 is "1".
            If tabOption.Tabs.Item(1).Selected = True Then

                lblcountRel.Visible = False
                For intcomp = 0 To maxTabCas

                    If TabCas(intcomp, 2) = "1" Then
                        Panel1.Visible = True
                        DataGridView = Panel1.Controls.Item(intcomp)
                        Proc_init_dataGrid(DataGridView)

                        ' Both labels use the grid's row count here, and the getRowCount call also
                        ' shows that grid.
                        lblcount.Text = TxtLblCount & getRowCount(intcomp)
                        lblcountRel.Text = txtLblRel & getRowCount(intcomp)
                        lblcountRel.Visible = True
                        lblcount.Visible = True
                        Exit For

                    End If
                Next
            Else
                ' A tab's data counts as ready only when the tab before it is marked. For example,
                ' for tab 3 this reads EtatTable(2), which Proc_refrech_datGrd sets True when tab
                ' 2 was selected.
                If EtatTable(idTabSel - 1) = False Then
                    lblNodata.Visible = True
                    Panel1.Visible = False
                    If Language = CstFrancais Then
                        lblNodata.Text = "Pas d'enregistrement pour cette requête!"
                    Else
                        lblNodata.Text = "There are no data for this query!"
                    End If
                Else
                    lblcountRel.Visible = False
                    lblcount.Visible = False
                    For intcomp = 0 To maxTabCas
                        ' Finds the first TabCas row whose column 0 matches the row that
                        ' Func_det_tableName gives for the selected tab.
                        If TabCas(intcomp, 0) = TabCas(Func_det_tableName(idTabSel), 0) Then
                            Try
                                ' The recordset is opened only to test RecordCount and is closed
                                ' again below.
                                TabRecChart(intcomp).Open()
                                If TabRecChart(intcomp).RecordCount <> 0 Then
                                    Panel1.Visible = True
                                    DataGridView = Panel1.Controls.Item(intcomp)
                                    Proc_init_dataGrid(DataGridView)

                                    lblcountRel.Text = txtLblRel & getRowCount(intcomp)
                                    ' Here the total comes from TabCas column 5, while the
                                    ' relative count is the grid's row count.
                                    lblcount.Text = TxtLblCount & TabCas(intcomp, 5)
                                    lblcountRel.Visible = True
                                    lblcount.Visible = True
                                Else
                                    lblcount.Visible = False
                                    lblcountRel.Visible = False
                                    Panel1.Visible = False
                                    lblNodata.Visible = True

                                    If Language = CstFrancais Then
                                        lblNodata.Text = "Pas d'enregistrement pour cette requête!"
                                    Else
                                        lblNodata.Text = "There are no data for this query!"
                                    End If
                                End If
                                TabRecChart(intcomp).Close()
                            Catch
                                lblcount.Visible = False
                                lblcountRel.Visible = False
                                Panel1.Visible = False
                                lblNodata.Visible = True

                                If Language = CstFrancais Then
                                    lblNodata.Text = "Pas d'enregistrement pour cette requête!"
                                Else
                                    lblNodata.Text = "There are no data for this query!"
                                End If
                            End Try
                            ' Only the first matching TabCas row is used.
                            Exit For
                        End If
                    Next intcomp
                End If
            End If
            ' The arrow cursor comes back only when there is at least one tab.
            Me.Cursor = System.Windows.Forms.Cursors.Arrow
        End If
    End Sub

    ''' <summary>
    ''' Sets the English caption, button texts and count prefixes. Proc_LabelFrancais sets the same
    ''' members in French.
    ''' </summary>
    Sub Proc_LabelEnglish()

        Me.Text = "Geography Data"


        Me.cmdMain.Text = "Main Menu"
        Me.cmdHelp.Text = "Help"
        Me.cmdExport.Text = "Export"
        TxtLblCount = "Record counts Total:  "
        txtLblRel = "Relative: "
    End Sub

    Sub Proc_LabelFrancais()
        Me.Text = "Données géographiques"

        Me.cmdMain.Text = "Menu principal"
        Me.cmdHelp.Text = "Aide"
        Me.cmdExport.Text = "Exporter"
        TxtLblCount = "Nombre Total: "
        txtLblRel = "Nombre relatif: "
    End Sub
    ''' <summary>
    ''' Shared by Export and print. It does nothing unless a grid's counts are showing, warns when
    ''' there are no tabs, and otherwise shows FrmPrintChart at a height of 280.
    ''' </summary>
    Sub Proc_printChart()

        If Not lblcount.Visible Then
            Exit Sub
        End If

        If tabOption.Tabs.Count = 0 Then
            If Language = CstFrancais Then
                MsgBox("Un niveau géographique doit être sélectionné !", MsgBoxStyle.Information, "SVP Essayer une autre requête")
            Else
                MsgBox("A Geography Level must be selected ! ", MsgBoxStyle.Information, "Please try another query")
            End If

            Exit Sub
        End If

        Proc_afficheFenêtre(FrmPrintChart)
        FrmPrintChart.Height = 280


    End Sub
    ''' <summary>
    ''' Readies FrmCalcul for the selected tab: numRecorCalcul is its TabCas row, whose recordset
    ''' FrmCalcul reads from TabRecChart (the first tab's is in TablRec), and cmbField lists the
    ''' headers of the grid's non-text columns.
    ''' </summary>
    Public Sub proc_calcul()
        numRecorCalcul = Func_det_tableName(tabOption.SelectedItem.Index)
        ' For the first tab, TabRecChart takes the same TablRec entry, so FrmCalcul reads one
        ' recordset for every tab.
        If tabOption.SelectedItem.Index = 1 Then TabRecChart(numRecorCalcul) = TablRec(numRecorCalcul)
        FrmCalcul.cmbField.Items.Clear()
        For Each column As DataGridViewColumn In CType(Panel1.Controls.Item(numRecorCalcul), DataGridView).Columns
            ' Only String columns are left out, so a column whose ValueType is Nothing is listed
            ' too.
            If column.ValueType IsNot GetType(String) Then FrmCalcul.cmbField.Items.Add(column.HeaderText)
        Next
        ' With no numeric fields the list is left empty and nothing is selected.
        If FrmCalcul.cmbField.Items.Count > 0 Then FrmCalcul.cmbField.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Finds the selected tab in intcomp, marks it True in EtatTable and marks every later tab
    ''' False. Unless the last tab is selected, it then regenerates the later tabs. For example,
    ''' with 4 tabs and tab 2 selected, EtatTable(2) becomes True, EtatTable(3) and EtatTable(4)
    ''' become False, and Init_GenTable(3, 4) runs.
    ''' </summary>
    Public Sub Proc_refrech_datGrd()
        Dim i As Short
        Dim j As Short
        For intcomp = 1 To tabOption.Tabs.Count
            If tabOption.Tabs.Item(intcomp).Selected = True Then
                Exit For
            End If

        Next
        ' If no tab is selected, the loop leaves intcomp at Tabs.Count + 1, and that is the entry
        ' set True.
        EtatTable(intcomp) = True
        If intcomp < tabOption.Tabs.Count Then
            For i = intcomp + 1 To tabOption.Tabs.Count
                EtatTable(i) = False
            Next

        End If
        ' When the last tab is selected, there are no later tables to regenerate.
        If tabOption.Tabs.Item(tabOption.Tabs.Count).Selected <> True Then
            For intcomp = 1 To tabOption.Tabs.Count
                If tabOption.Tabs.Item(intcomp).Selected = True Then
                    Exit For
                End If
            Next
            ' The tables to regenerate start just after the selected tab and run to the last one.
            j = intcomp + 1
            Init_GenTable(j, tabOption.Tabs.Count)

        End If
        MDIMain.StatusBar1.Panels.Item(1).Text = ""

    End Sub
    ''' <summary>
    ''' Binds dgvRecords(index) to grid number index, then refreshes the panel control at that same
    ''' position and shows the panel.
    ''' </summary>
    Public Sub Proc_RefreshDGVs(ByVal index As Integer)

        Select Case index
            Case 0
                DataGridView0.DataSource = dgvRecords(index)
            Case 1
                DataGridView1.DataSource = dgvRecords(index)
            Case 2
                DataGridView2.DataSource = dgvRecords(index)
            Case 3
                DataGridView3.DataSource = dgvRecords(index)
            Case 4
                DataGridView4.DataSource = dgvRecords(index)
            Case 5
                DataGridView5.DataSource = dgvRecords(index)
            Case 6
                DataGridView6.DataSource = dgvRecords(index)
            Case 7
                DataGridView7.DataSource = dgvRecords(index)
            Case 8
                DataGridView8.DataSource = dgvRecords(index)
            Case 9
                DataGridView9.DataSource = dgvRecords(index)
            Case 10
                DataGridView10.DataSource = dgvRecords(index)
            Case 11
                DataGridView11.DataSource = dgvRecords(index)
            Case 12
                DataGridView12.DataSource = dgvRecords(index)
            Case 13
                DataGridView13.DataSource = dgvRecords(index)
            Case 14
                DataGridView14.DataSource = dgvRecords(index)
        End Select

        ' Refreshes by panel position, relying on position n being grid n.
        Panel1.Controls.Item(index).Refresh()
        Panel1.Visible = True
    End Sub

    ''' <summary>
    ''' Returns the row of the current cell in grid number index. It returns 0 for an index outside
    ''' 0 to 14.
    ''' </summary>
    Public Function GetRow(ByVal index As Integer) As Integer
        Dim row As Integer = 0

        Try
            Select Case index
                Case 0
                    row = DataGridView0.CurrentCell.RowIndex
                Case 1
                    row = DataGridView1.CurrentCell.RowIndex
                Case 2
                    row = DataGridView2.CurrentCell.RowIndex
                Case 3
                    row = DataGridView3.CurrentCell.RowIndex
                Case 4
                    row = DataGridView4.CurrentCell.RowIndex
                Case 5
                    row = DataGridView5.CurrentCell.RowIndex
                Case 6
                    row = DataGridView6.CurrentCell.RowIndex
                Case 7
                    row = DataGridView7.CurrentCell.RowIndex
                Case 8
                    row = DataGridView8.CurrentCell.RowIndex
                Case 9
                    row = DataGridView9.CurrentCell.RowIndex
                Case 10
                    row = DataGridView10.CurrentCell.RowIndex
                Case 11
                    row = DataGridView11.CurrentCell.RowIndex
                Case 12
                    row = DataGridView12.CurrentCell.RowIndex
                Case 13
                    row = DataGridView13.CurrentCell.RowIndex
                Case 14
                    row = DataGridView14.CurrentCell.RowIndex
            End Select
            Return row
        Catch ex As Exception
            ' When the grid has no current cell, the exception is caught and the function returns
            ' its default of 0.
            row = 0
        End Try

    End Function
    ''' <summary>
    ''' Returns grid number index's row count as a string and makes that grid visible as a side
    ''' effect. Proc_ActivetabOption relies on this to show the grid it hid.
    ''' </summary>
    Public Function getRowCount(ByVal index As Integer) As String
        ' An index outside 0 to 14 returns "0" and leaves every grid unchanged.
        Dim count = "0"

        Select Case index
            Case 0
                count = DataGridView0.RowCount.ToString
                DataGridView0.Visible = True
            Case 1
                count = DataGridView1.RowCount.ToString
                DataGridView1.Visible = True
            Case 2
                count = DataGridView2.RowCount.ToString
                DataGridView2.Visible = True
            Case 3
                count = DataGridView3.RowCount.ToString
                DataGridView3.Visible = True
            Case 4
                count = DataGridView4.RowCount.ToString
                DataGridView4.Visible = True
            Case 5
                count = DataGridView5.RowCount.ToString
                DataGridView5.Visible = True
            Case 6
                count = DataGridView6.RowCount.ToString
                DataGridView6.Visible = True
            Case 7
                count = DataGridView7.RowCount.ToString
                DataGridView7.Visible = True
            Case 8
                count = DataGridView8.RowCount.ToString
                DataGridView8.Visible = True
            Case 9
                count = DataGridView9.RowCount.ToString
                DataGridView9.Visible = True
            Case 10
                count = DataGridView10.RowCount.ToString
                DataGridView10.Visible = True
            Case 11
                count = DataGridView11.RowCount.ToString
                DataGridView11.Visible = True
            Case 12
                count = DataGridView12.RowCount.ToString
                DataGridView12.Visible = True
            Case 13
                count = DataGridView13.RowCount.ToString
                DataGridView13.Visible = True
            Case 14
                count = DataGridView14.RowCount.ToString
                DataGridView14.Visible = True
        End Select

        Return count
    End Function
    ''' <summary>
    ''' Returns the first-column value of the given row as text, or an empty string for an index
    ''' outside 0 to 14.
    ''' </summary>
    Public Function getIdCode(ByVal index As Integer, ByVal row As Integer) As String
        Dim id = ""
        Select Case index
            Case 0
                id = DataGridView0.Item(0, row).Value.ToString
            Case 1
                id = DataGridView1.Item(0, row).Value.ToString
            Case 2
                id = DataGridView2.Item(0, row).Value.ToString
            Case 3
                id = DataGridView3.Item(0, row).Value.ToString
            Case 4
                id = DataGridView4.Item(0, row).Value.ToString
            Case 5
                id = DataGridView5.Item(0, row).Value.ToString
            Case 6
                id = DataGridView6.Item(0, row).Value.ToString
            Case 7
                id = DataGridView7.Item(0, row).Value.ToString
            Case 8
                id = DataGridView8.Item(0, row).Value.ToString
            Case 9
                id = DataGridView9.Item(0, row).Value.ToString
            Case 10
                id = DataGridView10.Item(0, row).Value.ToString
            Case 11
                id = DataGridView11.Item(0, row).Value.ToString
            Case 12
                id = DataGridView12.Item(0, row).Value.ToString
            Case 13
                id = DataGridView13.Item(0, row).Value.ToString
            Case 14
                id = DataGridView14.Item(0, row).Value.ToString
        End Select
        Return id
    End Function
    ''' <summary>
    ''' Checks the table name with Func_Vrif_Name, then relabels every column header of grid number
    ''' index for that table.
    ''' </summary>
    Public Sub Proc_replace_headName_Grid(ByVal index As Integer, ByVal tableName As String)
        tableName = Func_Vrif_Name(tableName)

        Select Case index
            Case 0
                set_headName(DataGridView0, tableName)
            Case 1
                set_headName(DataGridView1, tableName)
            Case 2
                set_headName(DataGridView2, tableName)
            Case 3
                set_headName(DataGridView3, tableName)
            Case 4
                set_headName(DataGridView4, tableName)
            Case 5
                set_headName(DataGridView5, tableName)
            Case 6
                set_headName(DataGridView6, tableName)
            Case 7
                set_headName(DataGridView7, tableName)
            Case 8
                set_headName(DataGridView8, tableName)
            Case 9
                set_headName(DataGridView9, tableName)
            Case 10
                set_headName(DataGridView10, tableName)
            Case 11
                set_headName(DataGridView11, tableName)
            Case 12
                set_headName(DataGridView12, tableName)
            Case 13
                set_headName(DataGridView13, tableName)
            Case 14
                set_headName(DataGridView14, tableName)
        End Select
    End Sub

    ''' <summary>
    ''' Only HeaderText is changed; each column's Name stays the same, so Func_Find_headName can
    ''' look it up again on a later call.
    ''' </summary>
    Private Sub set_headName(ByRef dgv As DataGridView, ByRef tableName As String)
        Dim i As Integer
        For i = 0 To dgv.ColumnCount - 1
            Dim g As DataGridViewColumn = dgv.Columns.Item(i)
            g.HeaderText = Func_Find_headName(g.Name, tableName)
        Next
    End Sub

    Private Sub cmdMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMain.Click
        Proc_afficheFenêtre(frmMain)
        Proc_ActiveMenu(frmMain)
        Proc_ActiveToolBar(frmMain)
        ' Closing raises FormClosed, which unbinds the grids, closes formChart and again shows
        ' frmMain with its menu and toolbar.
        Me.Close()

    End Sub
End Class
