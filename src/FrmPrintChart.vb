Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports ComctlLib
Friend Class FrmPrintChart
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index of the TabCas row matched to the selected tab, set by cmdOk_Click or cmdSetField_Click
    ''' and read later by Func_RecChart and Proc_Export_chart. If the tab strip has no tabs it keeps
    ''' its previous value.
    ''' </summary>
    Private intcomp As Short
    Private VerifNumPages As Boolean
    ''' <summary>
    ''' Index of the tab selected when OK is pressed. It is used only to read that tab's caption.
    ''' </summary>
    Private intIndex As Short
    Private lenChamp As Short
    ''' <summary>
    ''' Copy of the first tab's query, taken in Load, so that field and condition edits here leave
    ''' the shared StrQueryChartFirtTable unchanged.
    ''' </summary>
    Private StrQueryChartFirtTable_exp_imp As String
    ''' <summary>
    ''' TabCas row chosen on OK. Func_Rebuild_Query reads it to apply its row 11 column
    ''' substitution.
    ''' </summary>
    Private RowTable As Short

    ''' <summary>
    ''' Sets the dialog's English texts. In print mode the separator and qualifier controls are
    ''' hidden; in export mode the separator combo is filled and defaults to Tab.
    ''' </summary>
    Public Sub Proc_LabelEnglish()
        If Export_Print = "print" Then
            Me.Text = "Print"
            Label1.Text = "The records in the current data window will be printed."
            Label2.Text = "Please note the number of records to be printed, it could  require a lot of pages. "
            LblChoose.Visible = False
            Combo1.Visible = False
            Check1.Visible = False
        Else

            Me.Text = "Export"
            Label1.Text = "The records in the current data window will be exported."
            Label2.Text = ""
            LblChoose.Visible = True
            Combo1.Visible = True
            LblChoose.Text = "Select delimeter: "
            With Combo1
                .Items.Add("Tab")
                .Items.Add("Comma")
                .Items.Add("Semi-Colon")
                .SelectedIndex = 0
            End With
            Check1.Text = "Add double quotes to text fields " & vbLf & vbCr & "as the Text Qualifier"
            Check1.Visible = True

        End If
        CmdOk.Text = "OK"
        CmdCancel.Text = "Cancel"
        CmdSetCondition.Text = "Set Condition..."
        cmdSetField.Text = "Set Fields..."
    End Sub

    ''' <summary>
    ''' French twin of Proc_LabelEnglish. The combo lists semicolon before comma, which is harmless
    ''' because cmdOk_Click maps the separator by its text, not its index.
    ''' </summary>
    Public Sub Proc_LabelFrancais()
        If Export_Print = "print" Then
            Me.Text = "Imprimer"
            Label1.Text = "Les enregistrements dans la fenêtre courante vont être imprimés."
            Label2.Text = "Veuillez noter que selon le nombre d'enregistrements plusiurs pages pourront s'imprimer. "
            LblChoose.Visible = False
            Combo1.Visible = False
            Check1.Visible = False
        Else
            Me.Text = "Exporter"
            Label1.Text = "Les enregistrements dans la fenêtre courante vont être exportés."
            Label2.Text = ""
            LblChoose.Visible = True
            Combo1.Visible = True
            LblChoose.Text = "Choisir un séparateur: "
            With Combo1
                .Items.Add("Tabulation")
                .Items.Add("Point-virgule")
                .Items.Add("Virgule")
                .SelectedIndex = 0
            End With
            Check1.Text = "Ajouter des doubles guillemets aux champs textuels" & vbLf & vbCr & "comme indicateur de texte"
            Check1.Visible = True
        End If
        CmdOk.Text = "OK"
        CmdCancel.Text = "Annuler"
        CmdSetCondition.Text = "Condition..."
        cmdSetField.Text = "Choisir des champs..."
    End Sub

    ''' <summary>
    ''' Cancel re-enables the chart forms and the main window that Load disabled, so the dialog
    ''' stops blocking them.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdCancel.Click
        formOptionChart.Enabled = True
        formChart.Enabled = True
        Proc_ActiveHelp(frmChart)
        Proc_Active_desactive_FrmMain(True)
        Me.Close()
    End Sub

    Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdOk.Click
        ' Finds the TabCas row whose caption column matches the selected tab's caption. The loop
        ' exits with intcomp on that row.
        If formOptionChart.tabOption.Tabs.Count > 0 Then
            intIndex = formOptionChart.tabOption.SelectedItem.Index
            intcomp = 0
            For intcomp = 0 To maxTabCas
                If Language = CstFrancais Then
                    If formOptionChart.tabOption.Tabs.Item(intIndex).Caption = TabCas(intcomp, 3) Or formOptionChart.tabOption.Tabs.Item(intIndex).Caption = TabCas(intcomp, 3) Then
                        Exit For
                    End If
                Else
                    If formOptionChart.tabOption.Tabs.Item(intIndex).Caption = TabCas(intcomp, 1) Or formOptionChart.tabOption.Tabs.Item(intIndex).Caption = TabCas(intcomp, 3) Then
                        Exit For
                    End If

                End If

            Next
        End If
        ' Row values are read only after the search, so with no tabs they come from the intcomp
        ' left by an earlier search.
        Dim Str_prop_table As String = UCase(TabCas(intcomp, 0))
        StrQueryChart = TabCas(intcomp, 7)
        RowTable = intcomp
        ' The field list is rebuilt before any condition is appended, so the "*" being replaced is
        ' the one in the stored query. The list is read from frmSetFieldsChart, which must still
        ' be open at this point.
        If bolChampsChoisie Then
            If formOptionChart.tabOption.SelectedItem.Index = 1 Then
                StrQueryChartFirtTable_exp_imp = Func_Rebuild_Query(StrQueryChartFirtTable_exp_imp, Str_prop_table)
            Else
                StrQueryChart = Func_Rebuild_Query(StrQueryChart, Str_prop_table)
            End If
        End If
        ' The first tab's query gets a new where clause, while other tabs' queries get the
        ' condition joined with " and ". Both add "order by 1", so the condition must be the last
        ' thing appended.
        If strCondChart <> "" Then
            If formOptionChart.tabOption.SelectedItem.Index = 1 Then
                StrQueryChartFirtTable_exp_imp = StrQueryChartFirtTable_exp_imp & " where " & strCondChart & "  order by 1 "
            Else
                StrQueryChart = StrQueryChart & " and " & strCondChart & "  order by 1 "
            End If

        End If
 
        ' The dialog closes before printing or exporting begins. The export settings are stored in
        ' shared variables that Proc_Export_chart and the routines it calls read.
        If Export_Print = "print" Then
            Me.Close()
            Proc_Print_Chart()
        Else
            Dim Separateur As String
            Separateur = Combo1.Text
            ' Either language's label maps to the same character. A text matching neither leaves
            ' Separateur as the combo text itself.
            If Separateur = "Tab" Or Separateur = "Tabulation" Then
                Separateur = Chr(9)
            Else
                If Separateur = "Comma" Or Separateur = "Virgule" Then
                    Separateur = ","
                Else
                    If Separateur = "Semi-Colon" Or Separateur = "Point-virgule" Then
                        Separateur = ";"
                    End If
                End If

            End If
            StrExportSeparateur = Separateur
            If Check1.CheckState = CheckState.Checked Then
                bolTextQualifier = True
            Else
                bolTextQualifier = False
            End If
            Me.Close()
            Proc_Export_chart()

        End If
        ' Runs after printing or exporting. It closes the helper dialogs and undoes the disabling
        ' done in Load.
        frmSetCond.Close()
        frmSetFieldsChart.Close()
        formOptionChart.Enabled = True
        formChart.Enabled = True
        Proc_ActiveHelp(frmChart)
        Proc_Active_desactive_FrmMain(True)
    End Sub

    ''' <summary>
    ''' Tags the condition window with "ChartSearch" before showing it, so the condition it builds
    ''' belongs to this chart dialog.
    ''' </summary>
    Private Sub CmdSetCondition_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdSetCondition.Click
        StrFenCondition = "ChartSearch"
        Proc_afficheFenêtre(frmSetCond)

    End Sub

    ''' <summary>
    ''' Fills frmSetFieldsChart's available list with every column header of the grid behind the
    ''' selected tab. Each row carries the table's label name as a subitem, and the selected list
    ''' starts empty.
    ''' </summary>
    Private Sub cmdSetField_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetField.Click

        Dim Str_find As String
        If formOptionChart.tabOption.Tabs.Count > 0 Then
            Dim IntcompA As Short
            IntcompA = formOptionChart.tabOption.SelectedItem.Index
            intcomp = 0
            For intcomp = 0 To maxTabCas
                ' Unlike cmdOk_Click, this compares against columns 1 and 3 in both languages.
                If formOptionChart.tabOption.Tabs.Item(IntcompA).Caption = TabCas(intcomp, 1) Or formOptionChart.tabOption.Tabs.Item(IntcompA).Caption = TabCas(intcomp, 3) Then
                    Exit For
                End If
            Next
            Str_find = Func_Find_LabelName_Table(Func_Vrif_Name(TabCas(intcomp, 0)))
            Proc_afficheFenêtre(frmSetFieldsChart)
            frmSetFieldsChart.listAvaibleFields2.Items.Clear()
            frmSetFieldsChart.listSelctFields2.Items.Clear()
            Dim DataGrdAct As DataGridView = FuncCurrentDataGrid(intcomp)
            Dim lngX As Short
            Dim TotalCol As Short = DataGrdAct.ColumnCount
            Dim Llist As ListViewItem
            ' Columns are listed in grid order, using header text rather than database column
            ' names. Func_Rebuild_Query later turns those headers back into column names through
            ' Func_find_name_column2.
            For lngX = 0 To TotalCol - 1
                Llist = frmSetFieldsChart.listAvaibleFields2.Items.Add(DataGrdAct.Columns.Item(lngX).HeaderText)
                Llist.SubItems.Add(Str_find)
            Next lngX
            ' Preselects the first field so the list has a current item when it opens.
            If frmSetFieldsChart.listAvaibleFields2.Items.Count > 0 Then
                frmSetFieldsChart.listAvaibleFields2.Items.Item(0).Selected = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Maps a TabCas row index to the grid of the same number on formOptionChart. Any index outside
    ''' 0 to 14 matches no case and returns Nothing.
    ''' </summary>
    Private Function FuncCurrentDataGrid(ByVal intcomp As Short) As DataGridView
        Select Case intcomp
            Case 0
                FuncCurrentDataGrid = formOptionChart.DataGridView0
            Case 1
                FuncCurrentDataGrid = formOptionChart.DataGridView1

            Case 2
                FuncCurrentDataGrid = formOptionChart.DataGridView2
            Case 3
                FuncCurrentDataGrid = formOptionChart.DataGridView3

            Case 4
                FuncCurrentDataGrid = formOptionChart.DataGridView4
            Case 5
                FuncCurrentDataGrid = formOptionChart.DataGridView5

            Case 6
                FuncCurrentDataGrid = formOptionChart.DataGridView6
            Case 7
                FuncCurrentDataGrid = formOptionChart.DataGridView7

            Case 8
                FuncCurrentDataGrid = formOptionChart.DataGridView8
            Case 9
                FuncCurrentDataGrid = formOptionChart.DataGridView9

            Case 10
                FuncCurrentDataGrid = formOptionChart.DataGridView10
            Case 11
                FuncCurrentDataGrid = formOptionChart.DataGridView11

            Case 12
                FuncCurrentDataGrid = formOptionChart.DataGridView12
            Case 13
                FuncCurrentDataGrid = formOptionChart.DataGridView13
            Case 14
                FuncCurrentDataGrid = formOptionChart.DataGridView14
        End Select
    End Function

    ''' <summary>
    ''' Opening the dialog clears any previous condition, snapshots the first tab's query, and
    ''' disables the chart forms and the main window until OK or Cancel re-enables them.
    ''' </summary>
    Private Sub FrmPrintChart_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MDIMain
        strCondChart = ""
        StrQueryChartFirtTable_exp_imp = StrQueryChartFirtTable
        formOptionChart.Enabled = False
        formChart.Enabled = False
        Proc_Active_desactive_FrmMain(False)
        If Language = CstFrancais Then
            Proc_LabelFrancais()
        Else
            Proc_LabelEnglish()
        End If
        Proc_ActiveHelp(Me)
    End Sub

    ''' <summary>
    ''' Replaces the first "*" in strQuery with the selected fields' column names, joined by ", ".
    ''' If the query has no "*" within its first Len - 1 characters, NewStrQuery is never assigned
    ''' and Nothing is returned.
    ''' </summary>
    Public Function Func_Rebuild_Query(ByRef strQuery As String, ByRef StrProper_table As String) As String
        Dim intX As Short
        Dim NewStrQuery As String
        Dim strNewChamp As String
        Dim strChamp As String = ""
        Dim strFieldName As String
        Dim lngX As Short
        ' Worked example: for "select * from T" (length 15), "*" is at 8. Left(7) gives "select ",
        ' and Right(15 - 8 - 1 = 6) gives "from T", so the character after "*" is dropped. The two
        ' spaces appended to each column name keep the words apart.
        For intX = 1 To Len(strQuery) - 1
            If Mid(strQuery, intX, 1) = "*" Then
                NewStrQuery = VB.Left(strQuery, intX - 1)
                ' Each field comes from the selected list in its displayed order, so the output
                ' column order follows that list.
                For lngX = 0 To frmSetFieldsChart.listSelctFields2.Items.Count - 1
                    strFieldName = frmSetFieldsChart.listSelctFields2.Items.Item(lngX).Text
                    strNewChamp = Func_find_name_column2(strFieldName, StrProper_table) & "  "
                    ' Only for TabCas row 11, a field resolving to CTNAME is replaced by " offname
                    ' ".
                    If RowTable = 11 And Trim(strNewChamp) = "CTNAME" Then
                        strNewChamp = " offname "
                    End If
                    If strChamp = "" Then
                        strChamp = strNewChamp
                    Else
                        strChamp = strChamp & ", " & strNewChamp
                    End If
                Next lngX
                ' strChamp is built once, at the first "*". Exit For then stops the search so no
                ' later "*" is touched.
                NewStrQuery = NewStrQuery & strChamp & Microsoft.VisualBasic.Right(strQuery, Len(strQuery) - intX - 1)

                Exit For
            End If
        Next intX
        Return NewStrQuery
    End Function


    Public Sub Proc_Print_Chart()

        ' Func_RecChart reports an empty result itself and returns Nothing, so there is nothing
        ' further to do here.
        Dim RecSet As Recordset = Func_RecChart()
        If RecSet Is Nothing Then Exit Sub
        Proc_Print(RecSet, "", "", "", Intcopie)
        ' Only a recordset opened by Func_RecChart for chosen fields or a condition is closed
        ' here. A recordset taken from TablRec or TabRecChart stays open for its tab.
        If bolChampsChoisie = True Or strCondChart <> "" Then RecSet.Close()
        ' Clears the field and condition choices so the next print or export starts from the full
        ' stored query.
        strCondChart = ""
        bolChampsChoisie = False
    End Sub

    ''' <summary>
    ''' Export's twin of Proc_Print_Chart: the same rows go to Proc_export_rec_chart closed, with
    ''' the table that labels its header.
    ''' </summary>
    Public Sub Proc_Export_chart()
        Dim RecSet As Recordset = Func_RecChart()
        If RecSet Is Nothing Then Exit Sub
        If bolChampsChoisie = True Or strCondChart <> "" Then RecSet.Close()
        Proc_export_rec_chart(RecSet, Func_Vrif_Name(TabCas(intcomp, 0)))
        strCondChart = ""
        bolChampsChoisie = False
    End Sub

    ''' <summary>
    ''' The rows to print or export: the query rebuilt with the chosen fields or condition, opened
    ''' (Nothing, after saying so, when it finds no row), or else the selected tab's recordset.
    ''' </summary>
    Private Function Func_RecChart() As Recordset
        Dim RecSet As Recordset
        ' A fresh client-side, forward-only, read-only recordset is opened only when fields or a
        ' condition have been chosen. Otherwise the tab's existing recordset is reused.
        If bolChampsChoisie = True Or strCondChart <> "" Then
            RecSet = New Recordset
            RecSet.CursorLocation = CursorLocationEnum.adUseClient
            If formOptionChart.tabOption.SelectedItem.Index = 1 Then
                RecSet.Open(StrQueryChartFirtTable_exp_imp, ConnZensanix, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
            Else
                RecSet.Open(StrQueryChart, ConnZensanix, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
            End If
            ' EOF and BOF both true means no rows. The recordset is closed and the choices are
            ' reset before returning Nothing, so callers skip their own cleanup.
            If RecSet.EOF And RecSet.BOF Then
                If Language = CstFrancais Then
                    MsgBox("Pas d'enregistrement pour cette requête!", MsgBoxStyle.Information)
                Else
                    MsgBox("There are no data for this query!", MsgBoxStyle.Information)
                End If
                RecSet.Close()
                strCondChart = ""
                bolChampsChoisie = False
                Return Nothing
            End If
        ElseIf formOptionChart.tabOption.Tabs(1).Selected Then
            RecSet = TablRec(intcomp)
        Else
            RecSet = TabRecChart(intcomp)
        End If
        ' The fields window closes only after the rebuilt query has been used, because
        ' Func_Rebuild_Query reads its list.
        frmSetFieldsChart.Close()
        Return RecSet
    End Function

End Class
