Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Module ModChart
	'   Les zones sont grisées au fur et à mesure des sélections
	'   On ne peut cocher un niveau que lorsqu'il n'y a plus de données issues des niveaux précedents
	'   si 1 niveau est incomplet, les niveaux du dessus sont interdits ainsi que la table 4 "Icône de tracé Graphique"
	'   si 1 niveau est complet, les niveaux du dessous sont à 0 et le numéro de la table suivante est activé
	Public Const maxTabCas As Short = 14
	''' <summary>
	''' One row per level table, 0 to 14. Columns: 0 is the table name, 1 and 3 are the captions in
	''' the two languages, 2 is "1" for the first chosen table, 4 holds the key fields, 5 the record
	''' count as text, 6 is "1" once the table is loaded, and 7 the last filter query.
	''' </summary>
	Public TabCas(maxTabCas, 7) As String
	''' <summary>
	''' Indexed by TabCas row. Gen_table_tab opens each recordset and closes it once its count has
	''' been read.
	''' </summary>
	Public TabRecChart(maxTabCas) As ADODB.Recordset
	Public TabCancelSetOrder(,) As String
	Public numRecorCalcul As Short
	''' <summary>
	''' EtatTable(i) is True when tab level i produced rows; indexes run from 0 to 6.
	''' </summary>
	Public EtatTable(6) As Boolean
	''' <summary>
	''' TablRec and TablRecDatSet are indexed by TabCas row.
	''' </summary>
	Public TablRec(25) As ADODB.Recordset
	Public TablRecDatSet(25) As DataSet
	Public strFenetre As String
	Public StrQueryChart As String
	Public StrQueryChartFirtTable As String
	Public tabValChek(MAX_optcheck, 1) As String
	''' <summary>
	''' The upper bound of tabValChek.
	''' </summary>
	Public Const MAX_optcheck As Short = 226
	Public Const MAX_Level As Short = 13
	Public Export_Print As String
	Public IntindexTable


	Public strCondChart As String
	Public bolChampsChoisie As Boolean

	''' <summary>
	''' Rebuilds tab levels num through CountTab in order. Each level filters on the row chosen at
	''' the one before and reads the EtatTable(i-1) written by the previous step, so the order
	''' cannot change. When num is past the last tab, only that single level is attempted.
	''' </summary>
	Sub Init_GenTable(ByRef num As Short, ByVal CountTab As Short)
		Dim i As Short
		If num > CountTab Then
			Gen_table_tab(num)
		Else
			For i = num To CountTab
				Gen_table_tab(i)
			Next
		End If
	End Sub
	''' <summary>
	''' Tab 1 has no level before it to filter on, so regeneration starts at tab 2. Any other num
	''' starts at num itself.
	''' </summary>
	Sub Add_table(ByRef num As Short)
		If num = 1 Then
			Call Init_GenTable(2, formOptionChart.tabOption.Tabs.Count)
		Else
			Init_GenTable(num, formOptionChart.tabOption.Tabs.Count)
		End If
	End Sub

	''' <summary>
	''' Sets each column header to the label for its column name in the resolved table. tableName is
	''' ByVal, so the caller's value is unchanged, but resolving it still runs the count query in
	''' Func_Vrif_Name.
	''' </summary>
	Sub Proc_replace_headName_Grid(ByRef datGrid As DataGridView, ByVal tableName As String)
		Dim i As Short
		Dim strHeadName As String
		tableName = Func_Vrif_Name(tableName)
		For i = 0 To datGrid.Columns.Count - 1
			strHeadName = datGrid.Columns(i).Name
			datGrid.Columns(i).HeaderText = Func_Find_headName(strHeadName, tableName)
		Next
		datGrid.Refresh()
	End Sub

	''' <summary>
	''' Turns the id of the row selected in Table into a WHERE condition for the next level. The id
	''' is the key fields of TabCas column 4 joined together, and each case below slices it at fixed
	''' widths. An empty id returns the text "vide" instead of a condition, and a table not listed
	''' returns Nothing. Case labels are compared exactly as written, so Table must be spelled the
	''' way Func_Vrif_Name returns it.
	''' </summary>
	Function gen_sql_code(ByRef Table As String, ByRef id As String) As String
		Dim strTab(4) As String
		If id = "" Then
			gen_sql_code = "vide"
			Exit Function
		End If

		Select Case Table
			Case Table_Pr
				gen_sql_code = "prcode = '" & id & "'"
				Exit Function
			Case Table_Er
				' Two characters of province, then two of region. Example: "3524" gives prcode
				' '35' and ercode '24'.
				strTab(0) = Left(id, 2)
				strTab(1) = Mid(id, 3, 2)
				gen_sql_code = "prcode = '" & strTab(0) & "' and ercode = '" & strTab(1) & "'"
			Case "cd"
				strTab(0) = Left(id, 2)
				strTab(1) = Mid(id, 3, 2)
				gen_sql_code = "prcode = '" & strTab(0) & "' and cdcode = '" & strTab(1) & "'"
				Exit Function
			Case "ct_pct"
				' Three characters of met code, then up to seven of name. Example: "5350001234"
				' gives met_nmet_code '535' and ctname '0001234'; anything after the tenth
				' character is dropped.
				strTab(0) = Left(id, 3)
				strTab(1) = Mid(id, 4, 7)
				gen_sql_code = "met_nmet_code = '" & strTab(0) & "' and ctname = '" & strTab(1) & "'"
				Exit Function
			Case "ccs"
				' Widths are 2, 2 and 3. Example: "3520005" gives prcode '35', cdcode '20' and
				' ccscode '005'.
				strTab(0) = Left(id, 2)
				strTab(1) = Mid(id, 3, 2)
				strTab(2) = Mid(id, 5, 3)
				gen_sql_code = "prcode = '" & strTab(0) & "' and cdcode = '" & strTab(1) & "' and ccscode = '" & strTab(2) & "'"
				Exit Function
			Case "csd"
				' Same widths as CCS: "3520005" gives prcode '35', cdcode '20' and csdcode '005'.
				strTab(0) = Left(id, 2)
				strTab(1) = Mid(id, 3, 2)
				strTab(2) = Mid(id, 5, 3)
				gen_sql_code = "prcode = '" & strTab(0) & "' and cdcode = '" & strTab(1) & "' and csdcode = '" & strTab(2) & "'"
				Exit Function
			Case "dpl"
				' Widths are 2 and 4. Example: "350123" gives prcode '35' and dplcode '0123'.
				strTab(0) = Left(id, 2)
				strTab(1) = Mid(id, 3, 4)
				gen_sql_code = "prcode = '" & strTab(0) & "' and dplcode = '" & strTab(1) & "'"
				Exit Function
			Case "dpl_p"
				' An 11-character id with widths 2, 2, 3 and 4. Example: "35200050123" gives '35',
				' '20', '005' and '0123'.
				strTab(0) = Left(id, 2)
				strTab(1) = Mid(id, 3, 2)
				strTab(2) = Mid(id, 5, 3)
				strTab(3) = Mid(id, 8, 4)
				gen_sql_code = "prcode = '" & strTab(0) & "' and cdcode = '" & strTab(1) & "' and csdcode = '" & strTab(2) & "' and dplcode = '" & strTab(3) & "'"
				Exit Function
			Case "fed"
				' Widths are 2 and 3. Example: "35001" gives prcode '35' and fedcode '001'.
				strTab(0) = Left(id, 2)
				strTab(1) = Mid(id, 3, 3)
				gen_sql_code = "prcode = '" & strTab(0) & "' and fedcode = '" & strTab(1) & "'"
				Exit Function
			Case "da"
				' Widths are 2, 2 and 4. Example: "35200123" gives prcode '35', cdcode '20' and
				' dacode '0123'.
				strTab(0) = Left(id, 2)
				strTab(1) = Mid(id, 3, 2)
				strTab(2) = Mid(id, 5, 4)
				gen_sql_code = "prcode = '" & strTab(0) & "' and cdcode = '" & strTab(1) & "' and dacode = '" & strTab(2) & "'"
				Exit Function
			Case "met"
				' The province part is sliced but not used: "35535" matches on MET_NMET_CODE '535'
				' alone.
				strTab(0) = Left(id, 2)
				strTab(1) = Mid(id, 3, 3)
				gen_sql_code = " MET_NMET_CODE = '" & strTab(1) & "'"
			Case "met_p"
				strTab(0) = Left(id, 2)
				strTab(1) = Mid(id, 3, 3)
				gen_sql_code = "prcode = '" & strTab(0) & "' and MET_NMET_CODE = '" & strTab(1) & "'"
				Exit Function
			Case Table_Nmet
				strTab(0) = Left(id, 2)
				strTab(1) = Mid(id, 3, 3)
				' Codes of 996 and above, and "000", are matched together with prcode; every other
				' code matches on MET_NMET_CODE alone. Example: "35997" gives prcode '35' and code
				' '997', while "35535" gives only code '535'. CDbl throws if the three characters
				' are not numeric.
				If CDbl(strTab(1)) >= 996 Or strTab(1) = "000" Then
					gen_sql_code = "prcode = '" & strTab(0) & "' and MET_NMET_CODE = '" & strTab(1) & "'"
				Else
					gen_sql_code = " MET_NMET_CODE = '" & strTab(1) & "'"
				End If
				Exit Function
			Case Table_Nmet_p
				strTab(0) = Left(id, 2)
				strTab(1) = Mid(id, 3, 3)
				gen_sql_code = "prcode = '" & strTab(0) & "' and MET_NMET_CODE = '" & strTab(1) & "'"
				Exit Function
			Case "popctr"
				' Only the first four characters are used and no province is added. Example:
				' "1234XY" gives popctr_ra_code '1234'.
				strTab(0) = Left(id, 4)
				gen_sql_code = " popctr_ra_code = '" & strTab(0) & "'"
				Exit Function
			Case "popctr_p"
				' Widths are 2 and 4. Example: "351234" gives prcode '35' and popctr_ra_code
				' '1234'.
				strTab(0) = Left(id, 2)
				strTab(1) = Mid(id, 3, 4)
				gen_sql_code = "prcode = '" & strTab(0) & "' and popctr_ra_code = '" & strTab(1) & "'"
				Exit Function
			Case Table_POPCTRRA
				strTab(0) = Left(id, 4)
				gen_sql_code = " popctr_ra_code = '" & strTab(0) & "'"
				Exit Function
			Case Table_POPCTRRA_p
				strTab(0) = Left(id, 2)
				strTab(1) = Mid(id, 3, 4)
				gen_sql_code = "prcode = '" & strTab(0) & "' and popctr_ra_code = '" & strTab(1) & "'"
				Exit Function
		End Select
	End Function

	''' <summary>
	''' Loads and shows the table of the first TabCas row flagged "1" in column 2, then stops; the
	''' later levels come from Gen_table_tab. If no row is flagged, nothing is shown.
	''' </summary>
	Sub Proc_disp_first_tab()
		Dim dataGridTemp As DataGridView
		formOptionChart.Activate()
		For I As Short = 0 To maxTabCas
			If TabCas(I, 2) = "1" Then
				add_first_recordset(I, LCase(TabCas(I, 0)))
				' When add_first_recordset skips the load, this reuses the DataSet from the
				' earlier one.
				dgvRecords(I) = TablRecDatSet(I).Tables("Table")
				formOptionChart.Proc_RefreshDGVs(I)
				dataGridTemp = formOptionChart.Panel1.Controls(I)
				Call Proc_init_dataGrid(dataGridTemp)
				Call formOptionChart.Proc_replace_headName_Grid(I, Func_Vrif_Name((TabCas(I, 0))))
				Exit For
			End If
		Next
	End Sub

	'==============================================================================
	'   Msg "11144 à 11146"
	'   Création du recordset de la table premiere vide tableCas(numRecord, 0)
	'==============================================================================
	Sub add_first_recordset(ByRef comp As Short, ByRef Table As String)
		' Loads the first level's table into TablRec(comp) and into TablRecDatSet(comp) under the
		' DataTable name "Table". Table is ByRef, so the caller's string is replaced by the
		' resolved name.
		Dim DadFill As OleDbDataAdapter = New OleDbDataAdapter
		formChart.Cursor = Cursors.WaitCursor
		Table = Func_Vrif_Name(Table)
		' Column 6 marks a table as already loaded, so it is read only once. Row 10 (DPL) is
		' reloaded on every call; its name can resolve to dpl or dpl_p depending on the current
		' tabs.
		If TabCas(comp, 6) = "0" Or comp = 10 Then
			TablRec(comp) = New ADODB.Recordset()
			TablRec(comp).CursorLocation = ADODB.CursorLocationEnum.adUseClient
			TablRec(comp).Open("select * from " & Table & " order by 1", ConnZensanix, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
			TablRecDatSet(comp) = New DataSet
			DadFill.Fill(TablRecDatSet(comp), TablRec(comp), "Table")
			TabCas(comp, 6) = "1"
			' Kept without the ORDER BY used in the query just opened.
			StrQueryChartFirtTable = "select * from  " & Table
		End If
		formChart.Cursor = Cursors.Arrow
	End Sub

	Sub Gen_table_tab(ByRef numb As Short)
		Dim strid, strPrevTable, strTable, strQuery As String
		Dim comp, compPrec As Short
		Dim intRow As Integer
		Dim table_grid As DataGridView

		Try
			' Both calls map a tab position to a TabCas row by caption. Tab numb-1 must exist,
			' which is why Add_table never starts below 2.
			comp = Func_det_tableName(numb)
			compPrec = Func_det_tableName(numb - 1)

			' A level is filled only when the level before it produced rows. Otherwise it is
			' marked as having none, and when Init_GenTable walks the tabs in order, every later
			' level then stops too.
			If (EtatTable(numb - 1) = True) Then
				strTable = LCase(TabCas(comp, 0))
				strPrevTable = LCase(TabCas(compPrec, 0))

				strTable = Func_Vrif_Name(strTable)
				strPrevTable = Func_Vrif_Name(strPrevTable)
				intRow = formOptionChart.GetRow(compPrec)
				strid = formOptionChart.getIdCode(compPrec, intRow)

				' The condition comes from the row selected at the previous level, so this grid
				' lists only rows under that choice. The previous table's name goes through LCase
				' and Func_Vrif_Name so it matches the case labels in gen_sql_code.
				strQuery = "Select * from " & strTable & "  where " & gen_sql_code(strPrevTable, strid)
				' Column 7 keeps the query without the ORDER BY that is added for display.
				TabCas(comp, 7) = strQuery
				Call proc_disp_grid_chart(strQuery & "  order by 1 ", comp, TabRecChart(comp))
				table_grid = FuncCurrentDataGrid(comp)
				Call Proc_replace_headName_Grid(table_grid, strTable)
				' With a client-side cursor the record count is known right after Open.
				' EtatTable(numb) is True only when rows came back.
				EtatTable(numb) = TabRecChart(comp).RecordCount > 0
				' This recordset was opened by proc_disp_grid_chart and handed back through its
				' ByRef argument. It is closed here once the count has been read, including when
				' that routine returned early on an empty result.
				TabRecChart(comp).Close()

			Else
				EtatTable(numb) = False
			End If

		Catch ex As Exception
		End Try
	End Sub


	''' <summary>
	''' Returns the grid for TabCas row intcomp. Values outside 0 to 14 return Nothing.
	''' </summary>
	Private Function FuncCurrentDataGrid(ByVal intcomp As Short) As DataGridView
		Select Case intcomp
			Case 0
				Return formOptionChart.DataGridView0
			Case 1
				Return formOptionChart.DataGridView1
			Case 2
				Return formOptionChart.DataGridView2
			Case 3
				Return formOptionChart.DataGridView3
			Case 4
				Return formOptionChart.DataGridView4
			Case 5
				Return formOptionChart.DataGridView5
			Case 6
				Return formOptionChart.DataGridView6
			Case 7
				Return formOptionChart.DataGridView7
			Case 8
				Return formOptionChart.DataGridView8
			Case 9
				Return formOptionChart.DataGridView9
			Case 10
				Return formOptionChart.DataGridView10
			Case 11
				Return formOptionChart.DataGridView11
			Case 12
				Return formOptionChart.DataGridView12
			Case 13
				Return formOptionChart.DataGridView13
			Case 14
				Return formOptionChart.DataGridView14
		End Select
	End Function

	''' <summary>
	''' Opens strSql, copies the rows into dgvRecords(index) and refreshes that grid. rec is ByRef
	''' and is left open for the caller to read and close. An empty result returns before the fill,
	''' so the grid keeps its earlier rows.
	''' </summary>
	Sub proc_disp_grid_chart(ByRef strSql As String, ByRef index As Integer, ByRef rec As ADODB.Recordset)
		Dim DadFill As OleDbDataAdapter = New OleDbDataAdapter
		Dim DataTabl As DataTable = New DataTable
		rec = New ADODB.Recordset
		rec.CursorLocation = ADODB.CursorLocationEnum.adUseClient
		rec.Open(strSql, ConnZensanix, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
		' EOF and BOF both true means the query returned no rows.
		If rec.EOF And rec.BOF Then Exit Sub

		DadFill.Fill(DataTabl, rec)
		dgvRecords(index) = DataTabl
		formOptionChart.Proc_RefreshDGVs(index)
	End Sub

	''' <summary>
	''' Maps a base table name to the table that is actually queried. When tab 1 is captioned "PR",
	''' the levels below switch to their "_p" variant. Every resolution also runs a count query
	''' through Proc_GetNumber_p and rewrites TabCas column 5, so each call costs a database round
	''' trip. Names not listed here come back unchanged, in their original case.
	''' </summary>
	Function Func_Vrif_Name(ByVal strname As String) As String
		Select Case LCase(strname)
			Case "dpl"
				' For DPL the tab count matters as well. With exactly 3 tabs, plain dpl is used
				' only when tab 1 is PR and tab 3 is DB or ID; with more than 3 tabs it is always
				' dpl_p. With 2 tabs it is dpl when tab 1 is PR or tab 2 is DB or ID, and with
				' fewer tabs it is dpl. DB and ID are the two captions of TabCas row 13.
				If formOptionChart.tabOption.Tabs.Count > 2 Then
					If formOptionChart.tabOption.Tabs.Count = 3 Then
						If formOptionChart.tabOption.Tabs(1).Caption = "PR" And (formOptionChart.tabOption.Tabs(3).Caption = "DB" Or formOptionChart.tabOption.Tabs(3).Caption = "ID") Then

							Func_Vrif_Name = "dpl"
							' The count of the chosen variant is stored in the base row: 10 for
							' DPL, 4 for met, 5 for Table_Nmet, 8 for Table_POPCTRRA and 7 for
							' popctr. That row therefore holds the count of whichever table was
							' resolved last.
							Call Proc_GetNumber_p("dpl", 10)
						Else
							Func_Vrif_Name = "dpl_p"
							Call Proc_GetNumber_p("dpl_p", 10)
						End If
					Else
						Func_Vrif_Name = "dpl_p"
						Call Proc_GetNumber_p("dpl_p", 10)
					End If
				Else
					If formOptionChart.tabOption.Tabs.Count = 2 Then
						If formOptionChart.tabOption.Tabs(1).Caption = "PR" Or formOptionChart.tabOption.Tabs(2).Caption = "DB" Or formOptionChart.tabOption.Tabs(2).Caption = "ID" Then
							Func_Vrif_Name = "dpl"
							Call Proc_GetNumber_p("dpl", 10)
						Else
							Func_Vrif_Name = "dpl_p"
							Call Proc_GetNumber_p("dpl_p", 10)
						End If
					Else
						Func_Vrif_Name = "dpl"
						Call Proc_GetNumber_p("dpl", 10)
					End If
				End If
			Case "met"
				If formOptionChart.tabOption.Tabs.Count > 1 Then
					If formOptionChart.tabOption.Tabs(1).Caption = "PR" Then
						Func_Vrif_Name = "met_p"
						Call Proc_GetNumber_p("met_p", 4)
					Else
						Func_Vrif_Name = "met"
						Call Proc_GetNumber_p("met", 4)
					End If
				Else
					Func_Vrif_Name = "met"
					Call Proc_GetNumber_p("met", 4)
				End If
			Case Table_Nmet
				If formOptionChart.tabOption.Tabs.Count > 1 Then
					If formOptionChart.tabOption.Tabs(1).Caption = "PR" Then
						Func_Vrif_Name = Table_Nmet_p
						Call Proc_GetNumber_p(Table_Nmet_p, 5)
					Else
						Func_Vrif_Name = Table_Nmet
						Call Proc_GetNumber_p(Table_Nmet, 5)
					End If
				Else
					Func_Vrif_Name = Table_Nmet
					Call Proc_GetNumber_p(Table_Nmet, 5)
				End If
			Case Table_POPCTRRA
				If formOptionChart.tabOption.Tabs.Count > 1 Then
					If formOptionChart.tabOption.Tabs(1).Caption = "PR" Then
						Func_Vrif_Name = Table_POPCTRRA_p
						Call Proc_GetNumber_p(Table_POPCTRRA_p, 8)
					Else
						Func_Vrif_Name = Table_POPCTRRA
						Call Proc_GetNumber_p(Table_POPCTRRA, 8)
					End If
				Else
					Func_Vrif_Name = Table_POPCTRRA
					Call Proc_GetNumber_p(Table_POPCTRRA, 8)
				End If
			Case "popctr"
				If formOptionChart.tabOption.Tabs.Count > 1 Then
					If formOptionChart.tabOption.Tabs(1).Caption = "PR" Then
						Func_Vrif_Name = "popctr_p"
						Call Proc_GetNumber_p("popctr_p", 7)
					Else
						Func_Vrif_Name = "popctr"
						Call Proc_GetNumber_p("popctr", 7)
					End If
				Else
					Func_Vrif_Name = "popctr"
					Call Proc_GetNumber_p("popctr", 7)
				End If
			Case Else
				Func_Vrif_Name = strname
		End Select
	End Function

	''' <summary>
	''' Returns the TabCas row whose caption in column 1 or column 3 equals the caption of tab comp,
	''' and the first match wins. If nothing matches, the result is 0, the PR row. Tabs are numbered
	''' from 1, as in the ComctlLib Tabs collection.
	''' </summary>
	Function Func_det_tableName(ByRef comp As Short) As Short
		Dim I As Short
		For I = 0 To maxTabCas
			If formOptionChart.tabOption.Tabs(comp).Caption = TabCas(I, 1) Or formOptionChart.tabOption.Tabs(comp).Caption = TabCas(I, 3) Then
				Func_det_tableName = I
				Exit For
			End If
		Next
	End Function

	''' <summary>
	''' Maps a displayed label back to its column name through columnname_labels, comparing without
	''' regard to case in the current Language. Quotes in HeadName are doubled so the label stays a
	''' single SQL literal. If no row matches, reading Fields(0) at end of file raises an error.
	''' </summary>
	Function Func_find_name_column(ByRef HeadName As String) As String
		Dim rstTemp As New ADODB.Recordset
		Dim strSql As String
		strSql = "select COLUMNNAME from columnname_labels where UCASE("
		strSql = strSql & IIf(Language = CstFrancais, "FRENCHLABEL", "ENGLISHLABEL") & ") = UCASE('" & Replace(HeadName, "'", "''") & "')"
		rstTemp.CursorLocation = ADODB.CursorLocationEnum.adUseClient
		rstTemp.Open(strSql, ConnZensanix)
		Func_find_name_column = rstTemp.Fields(0).Value
		rstTemp.Close()
	End Function

	''' <summary>
	''' Same lookup, restricted to one TABLENAME, so the same label in two tables resolves
	''' separately.
	''' </summary>
	Function Func_find_name_column2(ByRef HeadName As String, ByRef TableName As String) As String
		Dim rstTemp As New ADODB.Recordset
		Dim strSql As String
		strSql = "select COLUMNNAME from columnname_labels where UCASE("
		strSql = strSql & IIf(Language = CstFrancais, "FRENCHLABEL", "ENGLISHLABEL") & ") = UCASE('" & Replace(HeadName, "'", "''") & "') AND TABLENAME = '" & Replace(TableName, "'", "''") & "'"
		rstTemp.CursorLocation = ADODB.CursorLocationEnum.adUseClient
		rstTemp.Open(strSql, ConnZensanix)
		Func_find_name_column2 = rstTemp.Fields(0).Value
		rstTemp.Close()
	End Function

	''' <summary>
	''' This lookup has no UCASE on either side, so the label is matched as the database compares
	''' it, not case-folded as in the two lookups above.
	''' </summary>
	Function Func_find_Type_column(ByRef HeadName As String) As String
		Dim rstTemp As New ADODB.Recordset
		Dim strSql As String
		strSql = "select TYPE from columnname_labels where "
		strSql = strSql & IIf(Language = CstFrancais, "FRENCHLABEL", "ENGLISHLABEL") & " = '" & Replace(Replace(HeadName, Chr(185), ""), "'", "''") & "'"
		rstTemp.CursorLocation = ADODB.CursorLocationEnum.adUseClient
		rstTemp.Open(strSql, ConnZensanix)
		Func_find_Type_column = rstTemp.Fields(0).Value
		rstTemp.Close()
	End Function

	''' <summary>
	''' Must run before any count or name lookup, because it sets column 5 to "0" for every row and
	''' Proc_GetNumber reads that column with CDbl. Rows 0 to 13 carry a caption in each language in
	''' columns 1 and 3. Row 14 ("dpl_p") has no caption of its own. tabValChek rows 0 to 223 are
	''' set below, each pairing two 14-character strings of 0s and 1s. Rows from 224 up to
	''' MAX_optcheck stay Nothing.
	''' </summary>
	Sub Proc_Initial_TabValChek_TabCas()
		'*******************   Valeurs à cocher ********************
		TabCas(0, 0) = UCase(Table_Pr)
		TabCas(0, 1) = "PR"
		TabCas(0, 3) = "PR"
		' Column 4 lists the key fields in the same order gen_sql_code slices a selected id, for
		' example "prcode+cdcode+csdcode" for CSD.
		TabCas(0, 4) = "prcode"
		TabCas(0, 5) = "0"
		TabCas(1, 0) = "FED"
		TabCas(1, 1) = "FED"
		TabCas(1, 3) = "CÉF"
		TabCas(1, 4) = "prcode+fedcode"
		TabCas(1, 5) = "0"
		TabCas(2, 0) = "CD"
		TabCas(2, 1) = "CD"
		TabCas(2, 3) = "DR"
		TabCas(2, 4) = "prcode+cdcode"
		TabCas(2, 5) = "0"
		TabCas(3, 0) = UCase(Table_Er)
		TabCas(3, 1) = "ER"
		TabCas(3, 3) = "RÉ"
		TabCas(3, 4) = "prcode+ercode"
		TabCas(3, 5) = "0"
		TabCas(4, 0) = "met"
		TabCas(4, 1) = "CMA/CA"
		TabCas(4, 3) = "RMR/AR"
		TabCas(4, 4) = "prcode+met_nmet_code"
		TabCas(4, 5) = "0"
		TabCas(5, 0) = Table_Nmet
		TabCas(5, 1) = "CMA/CA and Non CMA/CA"
		TabCas(5, 3) = "RMR/AR et non RMR/AR"
		TabCas(5, 4) = "prcode+met_nmet_code"
		TabCas(5, 5) = "0"
		TabCas(6, 0) = "CCS"
		TabCas(6, 1) = "CCS"
		TabCas(6, 3) = "SRU"
		TabCas(6, 4) = "prcode+cdcode+ccscode"
		TabCas(6, 5) = "0"
		TabCas(7, 0) = "POPCTR"
		TabCas(7, 1) = "POPCTR"
		TabCas(7, 3) = "CTRPOP"
		TabCas(7, 4) = "popctr_ra_code"
		TabCas(7, 5) = "0"
		TabCas(8, 0) = Table_POPCTRRA
		TabCas(8, 1) = "POPCTR/RA"
		TabCas(8, 3) = "CTRPOP/RR"
		TabCas(8, 4) = "popctr_ra_code"
		TabCas(8, 5) = "0"
		TabCas(9, 0) = "CSD"
		TabCas(9, 1) = "CSD"
		TabCas(9, 3) = "SDR"
		TabCas(9, 4) = "prcode+cdcode+csdcode"
		TabCas(9, 5) = "0"
		TabCas(10, 0) = "DPL"
		TabCas(10, 1) = "DPL"
		TabCas(10, 3) = "LD"
		TabCas(10, 4) = "prcode+dplcode"
		TabCas(10, 5) = "0"
		TabCas(11, 0) = "CT_PCT"
		TabCas(11, 1) = "CT"
		TabCas(11, 3) = "SR"
		TabCas(11, 4) = "met_nmet_code+ctname"
		TabCas(11, 5) = "0"
		TabCas(12, 0) = "DA"
		TabCas(12, 1) = "DA"
		TabCas(12, 3) = "AD"
		TabCas(12, 4) = "prcode+cdcode+dacode"
		TabCas(12, 5) = "0"
		TabCas(13, 0) = "DB"
		TabCas(13, 1) = "DB"
		TabCas(13, 3) = "ID"
		TabCas(13, 4) = "prcode+cdcode+dacode+cb_discode"
		TabCas(13, 5) = "0"
		TabCas(14, 0) = "dpl_p"
		TabCas(14, 3) = ""
		TabCas(14, 4) = ""
		TabCas(14, 5) = "0"

		'********************************************************************
		'*************  valeurs des Checkbox a griser (grosCase) *************
		'********************************************************************
		tabValChek(0, 0) = "00000000000000" 'Le 1er 0 = la table Pr, le deuxième 0 = la table Gr
		tabValChek(0, 1) = "11111111111110" 'Le 1er 1 =Checkbox c0.r0 est décochable la table Pr,
		'Le deuxième 1 = Checkbox c0.r1 est décochable la table Gr
		'---------------------------------------------------------------------------------------------------------
		tabValChek(1, 0) = "10000000000000" 'Le 2e 1 = la table Er
		tabValChek(1, 1) = "01111111111111" 'Le 2e 0 = Checkbox c0.r1 est decochable la table Er même la chekbox du 1er niveau de la table Pr
		'Le 2e 1 = Checkbox incochable c0.r2 la table Er
		'---------------------------------------------------------------------------------------------------------
		tabValChek(2, 0) = "11000000000000" 'Le 3e 1 = la table FEd
		tabValChek(2, 1) = "00000000000001" 'Le 3e 1 = Checkbox c0.r3 est decochable la table Fed
		'Le 4e 0 = tout les Checkbox apres c0.r2 incochables donc celle du 2e niveau de la table Er
		'---------------------------------------------------------------------------------------------------------
		tabValChek(3, 0) = "11000000000001" 'Le 4e 1 = la table Cd
		tabValChek(3, 1) = "00000000000000" 'Le 4e 1 = Checkbox c0.r4 est decochable la table CD
		'---------------------------------------------------------------------------------------------------------
		tabValChek(4, 0) = "10100000000000" 'Le 7e 1 = la table Met
		tabValChek(4, 1) = "00000010010011" 'Le 7e 1 = Checkbox c0.r7 est decochable la table Met
		'Le 8e 0 = Checkbox incochable c0.r8 la colonne Nmet
		'---------------------------------------------------------------------------------------------------------
		tabValChek(5, 0) = "10100010000000" 'Le 9e 1 = la table Ccs
		tabValChek(5, 1) = "00000000010011" 'Le 9e 1 = Checkbox c0.r9 est decochable la table Ccs
		'Le 12e = 0 Checkbox incochable c0.r12 la table Csd
		'---------------------------------------------------------------------------------------------------------
		tabValChek(6, 0) = "10100010010000" 'Le 12e 1 = la table Csd
		tabValChek(6, 1) = "00000000000011" 'Le 12e 1 = Checkbox c0.r12 est decochable la table Csd
		'Le 13e 0 = Checkbox incochable c0.r13 dpl_p
		'---------------------------------------------------------------------------------------------------------
		tabValChek(7, 0) = "10100010011000" 'Le 13e 1 = la table DPL ou dpl_p
		tabValChek(7, 1) = "00000000000001" 'Le 13e 1 = Checkbox c0.r13 est decochable la table DPL ou Dpl_p
		'Le 14e 0 = Checkbox incochable c0.r14 la table Da
		'---------------------------------------------------------------------------------------------------------
		tabValChek(8, 0) = "10100010011001" 'Le 14e 1 = la table Da
		tabValChek(8, 1) = "00000000000000" 'Le 14e 1 = Checkbox c0.r14 est decochable la table Da
		'---------------------------------------------------------------------------------------------------------
		tabValChek(9, 0) = "10100010010010" 'Le XXe 1 = la table Db
		tabValChek(9, 1) = "00000000000001" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'Le XXe 0 = Checkbox incochable c0.rXX
		'---------------------------------------------------------------------------------------------------------
		tabValChek(10, 0) = "10100010010011" 'Le XXe 1 = la table Db
		tabValChek(10, 1) = "00000000000000" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'Le XXe 0 = Checkbox incochable c0.rXX
		'---------------------------------------------------------------------------------------------------------
		'*************************************************************************************
		'*                                   colonne n° 1
		'*************************************************************************************
		tabValChek(11, 0) = "10010000000000" 'Le 4e 1 = la table Cd
		tabValChek(11, 1) = "00000000010011" 'Le 4e 1 = Checkbox c0.r4 est decochable la table CD
		'---------------------------------------------------------------------------------------------------------
		tabValChek(12, 0) = "10010000010000" 'Le 7e 1 = la table Met
		tabValChek(12, 1) = "00000000000011" 'Le 7e 1 = Checkbox c0.r7 est decochable la table Met
		'Le 8e 0 = Checkbox incochable c0.r8 la colonne Nmet
		'---------------------------------------------------------------------------------------------------------
		tabValChek(13, 0) = "10010000011000" 'Le 9e 1 = la table Ccs
		tabValChek(13, 1) = "00000000000001" 'Le 9e 1 = Checkbox c0.r9 est decochable la table Ccs
		'Le 12e = 0 Checkbox incochable c0.r12 la table Csd
		'---------------------------------------------------------------------------------------------------------
		tabValChek(14, 0) = "10010000011001" 'Le 12e 1 = la table Csd
		tabValChek(14, 1) = "00000000000000" 'Le 12e 1 = Checkbox c0.r12 est decochable la table Csd
		'Le 13e 0 = Checkbox incochable c0.r13 dpl_p
		'---------------------------------------------------------------------------------------------------------
		tabValChek(15, 0) = "10010000010010" 'Le 13e 1 = la table DPL ou dpl_p
		tabValChek(15, 1) = "00000000000001" 'Le 13e 1 = Checkbox c0.r13 est decochable la table DPL ou Dpl_p
		'Le 14e 0 = Checkbox incochable c0.r14 la table Da
		'---------------------------------------------------------------------------------------------------------
		tabValChek(16, 0) = "10010000010011" 'Le 14e 1 = la table Da
		tabValChek(16, 1) = "00000000000000" 'Le 14e 1 = Checkbox c0.r14 est decochable la table Da
		'---------------------------------------------------------------------------------------------------------
		tabValChek(17, 0) = "10001000000000" 'Le 17e 1 = la table CT
		tabValChek(17, 1) = "00000001110111" 'Le 18e 1 = Checkbox c0.r17 est decochable la table CT
		'Le 19e 0 = Checkbox incochable c0.r18 la colonne PCT
		'Le 20e 0= Checkbox incochable c0.r19 Nmet_p
		'Le 21e 0= Checkbox incochable c0.r20 Ctr_pop
		'Le 22e 0= Checkbox incochable c0.r21 Ctr_pop_p
		'Le 23e 0= Checkbox incochable c0.r22 la table Da
		'---------------------------------------------------------------------------------------------------------
		tabValChek(18, 0) = "10001000010000" 'Le 12e 1 = la table Csd
		tabValChek(18, 1) = "00000000000011" 'Le 12e 1 = Checkbox c0.r12 est decochable la table Csd
		'Le 13e 0 = Checkbox incochable c0.r13 dpl_p
		'---------------------------------------------------------------------------------------------------------
		tabValChek(19, 0) = "10001000011000" 'Le 13e 1 = la table DPL ou dpl_p
		tabValChek(19, 1) = "00000000000001" 'Le 13e 1 = Checkbox c0.r13 est decochable la table DPL ou Dpl_p
		'Le 14e 0 = Checkbox incochable c0.r14 la table Da
		'---------------------------------------------------------------------------------------------------------
		tabValChek(20, 0) = "10001000011001" 'Le 14e 1 = la table Da
		tabValChek(20, 1) = "00000000000000" 'Le 14e 1 = Checkbox c0.r14 est decochable la table Da
		'---------------------------------------------------------------------------------------------------------
		tabValChek(21, 0) = "10001000010010" 'Le XXe 1 = la table Db
		tabValChek(21, 1) = "00000000000001" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'Le XXe 0 = Checkbox incochable c0.rXX
		'---------------------------------------------------------------------------------------------------------
		tabValChek(22, 0) = "10001000010011" 'Le XXe 1 = la table Db
		tabValChek(22, 1) = "00000000000000" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'Le XXe 0 = Checkbox incochable c0.rXX
		'---------------------------------------------------------------------------------------------------------
		tabValChek(23, 0) = "10000100000000" 'Le 24e 1 = la table PctCt
		tabValChek(23, 1) = "00000001110111" 'Le 24e 1 = Checkbox c0.r24 est decochable la table PCT
		'Le 25e 0 = Checkbox incochable c0.r25 Nmet_p
		'Le 26e 0= Checkbox incochable c0.r26 Ctr_pop
		'Le 27e 0= Checkbox incochable c0.r27 Ctr_pop_p
		'Le 28e 0= Checkbox incochable c0.r28 la table Da
		'---------------------------------------------------------------------------------------------------------
		tabValChek(24, 0) = "10000100010000" 'Le 12e 1 = la table Csd
		tabValChek(24, 1) = "00000000000011" 'Le 12e 1 = Checkbox c0.r12 est decochable la table Csd
		'Le 13e 0 = Checkbox incochable c0.r13 dpl_p
		'---------------------------------------------------------------------------------------------------------
		tabValChek(25, 0) = "10000100011000" 'Le 13e 1 = la table DPL ou dpl_p
		tabValChek(25, 1) = "00000000000001" 'Le 13e 1 = Checkbox c0.r13 est decochable la table DPL ou Dpl_p
		'Le 14e 0 = Checkbox incochable c0.r14 la table Da
		'---------------------------------------------------------------------------------------------------------
		tabValChek(26, 0) = "10000100011001" 'Le 14e 1 = la table Da
		tabValChek(26, 1) = "00000000000000" 'Le 14e 1 = Checkbox c0.r14 est decochable la table Da
		'---------------------------------------------------------------------------------------------------------
		tabValChek(27, 0) = "10000100010010" 'Le XXe 1 = la table Db
		tabValChek(27, 1) = "00000000000001" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'Le XXe 0 = Checkbox incochable c0.rXX
		'---------------------------------------------------------------------------------------------------------
		tabValChek(28, 0) = "10000100010011" 'Le XXe 1 = la table Db
		tabValChek(28, 1) = "00000000000000" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'Le XXe 0 = Checkbox incochable c0.rXX
		'---------------------------------------------------------------------------------------------------------
		tabValChek(29, 0) = "10001001000000" 'Le 29e 1 = la table PctCt
		tabValChek(29, 1) = "00000000000001" 'Le 29e 1 = Checkbox c0.r29 est decochable la table PCT
		'Le 30e 0 = Checkbox incochable c0.r30 Ctr_pop_p
		'---------------------------------------------------------------------------------------------------------
		tabValChek(30, 0) = "10001001000001" 'Le XXe 1 = la table Db
		tabValChek(30, 1) = "00000000000000" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'Le XXe 0 = Checkbox incochable c0.rXX
		'---------------------------------------------------------------------------------------------------------
		tabValChek(31, 0) = "10001000100000" 'Le 31X 1 = la table PctCt
		tabValChek(31, 1) = "00000000000001" 'Le 31X 1 = Checkbox c0.r29 est decochable la table PCT
		'Le 32X 0 = Checkbox incochable c0.r30 Ctr_pop_p
		'---------------------------------------------------------------------------------------------------------
		tabValChek(32, 0) = "10001000100001" 'Le XXe 1 = la table Db
		tabValChek(32, 1) = "00000000000000" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'Le XXe 0 = Checkbox incochable c0.rXX
		'---------------------------------------------------------------------------------------------------------
		tabValChek(33, 0) = "10000101000000" 'Le 31X 1 = la table PctCt
		tabValChek(33, 1) = "00000000000001" 'Le 31X 1 = Checkbox c0.r29 est decochable la table PCT
		'Le 32X 0 = Checkbox incochable c0.r30 Ctr_pop_p
		'---------------------------------------------------------------------------------------------------------
		tabValChek(34, 0) = "10000101000001" 'Le XXe 1 = la table Db
		tabValChek(34, 1) = "00000000000000" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'Le XXe 0 = Checkbox incochable c0.rXX
		'---------------------------------------------------------------------------------------------------------
		tabValChek(35, 0) = "10000100100000" 'Le 31X 1 = la table PctCt
		tabValChek(35, 1) = "00000000000001" 'Le 31X 1 = Checkbox c0.r29 est decochable la table PCT
		'Le 32X 0 = Checkbox incochable c0.r30 Ctr_pop_p
		'---------------------------------------------------------------------------------------------------------
		tabValChek(36, 0) = "10000100100001" 'Le XXe 1 = la table Db
		tabValChek(36, 1) = "00000000000000" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'Le XXe 0 = Checkbox incochable c0.rXX
		'---------------------------------------------------------------------------------------------------------
		tabValChek(37, 0) = "10001000000100" 'Le 15e 1 = la table Ddi
		tabValChek(37, 1) = "00000000000011"
		'---------------------------------------------------------------------------------------------------------
		tabValChek(38, 0) = "10001000000110" 'Le 15e 1 = la table Ddi
		tabValChek(38, 1) = "00000000000001"
		'---------------------------------------------------------------------------------------------------------
		tabValChek(39, 0) = "10001000000111" 'Le 15e 1 = la table Ddi
		tabValChek(39, 1) = "00000000000000"
		'---------------------------------------------------------------------------------------------------------
		tabValChek(40, 0) = "10000100000100"
		tabValChek(40, 1) = "00000000000011"
		'---------------------------------------------------------------------------------------------------------
		tabValChek(41, 0) = "10000100000110"
		tabValChek(41, 1) = "00000000000001"
		'---------------------------------------------------------------------------------------------------------
		tabValChek(42, 0) = "10000100000111"
		tabValChek(42, 1) = "00000000000000"
		'---------------------------------------------------------------------------------------------------------
		tabValChek(43, 0) = "10000100000000" 'Le 24e 1 = la table PctCt
		tabValChek(43, 1) = "00100000011011" 'Le 33e 1 = Checkbox c0.r32 est decochable la table PCT_p
		'---------------------------------------------------------------------------------------------------------
		tabValChek(44, 0) = "10000010010000" 'Le XXe 1 = la table Csd
		tabValChek(44, 1) = "00100000000011" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Csd
		'Le XXe 0 = Checkbox incochable c0.rXX dpl_p
		'---------------------------------------------------------------------------------------------------------
		tabValChek(45, 0) = "10000010011000" 'Le XXe 1 = la table DPL ou dpl_p
		tabValChek(45, 1) = "00100000000001" 'Le XXe 1 = Checkbox c0.rXX est decochable la table DPL ou Dpl_p
		'Le XXe 0 = Checkbox incochable c0.rXX la table Da
		'---------------------------------------------------------------------------------------------------------
		tabValChek(46, 0) = "10000010011001" 'Le XXe 1 = la table Da
		tabValChek(46, 1) = "00100000000000" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Da
		'---------------------------------------------------------------------------------------------------------
		tabValChek(47, 0) = "10000010010010" 'Le XXe 1 = la table Db
		tabValChek(47, 1) = "00100000000001" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'--------------------------------------------------------------------------------------
		'Le XXe 0 = Checkbox incochable c0.rXX la table  Db
		'------------------------------------------------------------------------------------------
		tabValChek(48, 0) = "10000010010011"
		tabValChek(48, 1) = "00100000000000"
		'--------------------------------------------------------------------------------------
		tabValChek(49, 0) = "10000001000000" 'Le 39e 1 = la table Ddi
		tabValChek(49, 1) = "00001100000001" 'Le 32e 1 = Checkbox c0.r38 est decochable la table Ddi_p
		'---------------------------------------------------------------------------
		tabValChek(50, 0) = "10000001000001"
		tabValChek(50, 1) = "00001100000000"
		'-----------------------------------------------
		tabValChek(51, 0) = "10000000100000" 'Le 39e 1 = la table Ddi
		tabValChek(51, 1) = "00001100000001" 'Le 32e 1 = Checkbox c0.r38 est decochable la table Ddi_p
		'---------------------------------------------------------------------------
		tabValChek(52, 0) = "10000000100001"
		tabValChek(52, 1) = "00001100000000"
		'-----------------------------------------------
		tabValChek(53, 0) = "10000000010000"
		tabValChek(53, 1) = "00111110000011"
		'---------------------------------------------------------------------------
		tabValChek(54, 0) = "10000000011000"
		tabValChek(54, 1) = "00111110000001"
		'-----------------------------------------------
		tabValChek(55, 0) = "10100000011001" 'Le 39e 1 = la table Ddi
		tabValChek(55, 1) = "00000010000000" 'Le 32e 1 = Checkbox c0.r38 est decochable la table Ddi_p
		'---------------------------------------------------------------------------
		tabValChek(56, 0) = "10000000010010"
		tabValChek(56, 1) = "00111110000001"
		'-----------------------------------------------
		tabValChek(57, 0) = "10000000010011"
		tabValChek(57, 1) = "00111110000000"
		'------------------------------------------------
		tabValChek(58, 0) = "10000000001000"
		tabValChek(58, 1) = "00000000000001"
		'-----------------------------------------------
		tabValChek(59, 0) = "10000000011001" 'Le 39e 1 = la table Ddi
		tabValChek(59, 1) = "00111110000000" 'Le 32e 1 = Checkbox c0.r38 est decochable la table Ddi_p
		'--------------------------------------------------------------------------------------
		tabValChek(60, 0) = "10000000000100"
		tabValChek(60, 1) = "00001100000011"
		'-----------------------------------------------------------------------------------
		tabValChek(61, 0) = "10000000000110"
		tabValChek(61, 1) = "00001100000001"
		'---------------------------------------------------------------------------
		tabValChek(62, 0) = "10000000000111"
		tabValChek(62, 1) = "00001100000000"
		'------------------------------------------------------------------------------------
		tabValChek(63, 0) = "10000000000101"
		tabValChek(63, 1) = "00001100000010"
		'---------------------------------------------------------------------------------------
		tabValChek(64, 0) = "10000000000010"
		tabValChek(64, 1) = "00111110010101"
		'-----------------------------------------------------------------------------------------------
		tabValChek(65, 0) = "10000000000011"
		tabValChek(65, 1) = "00111110010100"
		'--------------------------------------------------------------------------------------------
		tabValChek(66, 0) = "10000000000001" 'Le 58e 1 = la table Ddi
		tabValChek(66, 1) = "01111111111110" 'Le 58e 1 = Checkbox c0.r49 est decochable la table Ddi valeurs -1 (on ne prend pas en compte )
		'***********************************************************************************************
		'                            index de 67 a 163 pour la table POPCTR_RA
		'***********************************************************************************************
		'Le 34e 1 = la table Pct
		tabValChek(67, 0) = "01000000000000"
		tabValChek(67, 1) = "10000000000001" 'Le 34e 0 = les checkbox c1.r31 a  c1.r36 prend -1 donc decochable
		'*************************************************************************************************
		tabValChek(68, 0) = "01000000000001"
		tabValChek(68, 1) = "10000000000000" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Da
		'*************************************************************************************************
		'colonne 2
		'Le 5e 1 = la table Ctr_pop
		tabValChek(69, 0) = "00100000000000"
		tabValChek(69, 1) = "10000010010011" 'Le 5e 0= Tout les checkbox jusqu'a c.r31 prend -1
		'*************************************************************************************************
		tabValChek(70, 0) = "00100010000000" 'Le 7e 1 = la table Met
		tabValChek(70, 1) = "10000000010011" 'Le 7e 1 = Checkbox c1.r7 est decochable la table Met
		'*************************************************************************************************
		'Le 12e = 1 Checkbox décochable c1.r12 la table Csd
		tabValChek(71, 0) = "00100010010000"
		tabValChek(71, 1) = "10000000000011"
		'*************************************************************************************************
		'Le 13e 1 = la table DPL ou dpl_p
		tabValChek(72, 0) = "00100010011000"
		tabValChek(72, 1) = "10000000000001" 'Le 13e 1 = Checkbox c1.r13 est decochable la table DPL ou Dpl_p
		'*************************************************************************************************
		'Le 14e 1 = la table Da
		tabValChek(73, 0) = "00100010011001"
		tabValChek(73, 1) = "10000000000000"
		'*************************************************************************************************
		tabValChek(74, 0) = "00100010010010" 'Le XXe 1 = la table Db
		tabValChek(74, 1) = "10000000000001" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'*************************************************************************************************
		tabValChek(75, 0) = "00100010010011" 'Le XXe 1 = la table Db
		tabValChek(75, 1) = "10000000000000" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'*************************************************************************************************
		tabValChek(76, 0) = "00100000010000" 'Le 12e 1 = la table Csd
		tabValChek(76, 1) = "10000010000011" 'Le 12e 1 = Checkbox c0.r12 est decochable la table Csd
		'------------------------------------------------------
		'Le XXe 0 = Checkbox incochable c0.rXX la table Csd_p
		'------------------------------------------------------
		tabValChek(77, 0) = "00100000011000" 'Le 12e 1 = la table Csd
		tabValChek(77, 1) = "10000010000001" 'Le 12e 1 = Checkbox c0.r12 est decochable la table Csd
		'------------------------------------------------------
		'Le XXe 0 = Checkbox incochable c0.rXX la table Csd_p
		'------------------------------------------------------
		tabValChek(78, 0) = "00100000011001" 'Le XXe 1 = la table Da
		tabValChek(78, 1) = "10000010000000" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Da
		'------------------------------------------------------
		tabValChek(79, 0) = "00100000010010" 'Le XXe 1 = la table Db
		tabValChek(79, 1) = "10000010000001" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------------
		tabValChek(80, 0) = "00100000010011" 'Le XXe 1 = la table Db
		tabValChek(80, 1) = "10000010000000" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------------
		tabValChek(81, 0) = "00100000001000" 'Le XXe 1 = la table Db
		tabValChek(81, 1) = "10000010010001" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------------
		tabValChek(82, 0) = "00100000001001" 'Le XXe 1 = la table Db
		tabValChek(82, 1) = "10000010010000" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------------
		tabValChek(83, 0) = "00100000000010" 'Le XXe 1 = la table Db
		tabValChek(83, 1) = "10000010010001" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------------
		tabValChek(84, 0) = "00100000000011" 'Le XXe 1 = la table Db
		tabValChek(84, 1) = "10000010010000" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------------
		tabValChek(85, 0) = "00100000000001" 'Le XXe 1 = la table Db
		tabValChek(85, 1) = "10000010010010" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'##########################################################################
		'------------------------------------------------------
		tabValChek(86, 0) = "00010000000000" 'Le 5e 1 = la table Ctr_pop
		tabValChek(86, 1) = "10000000010011" 'Le 5e 0= Tout les checkbox jusqu'a c.r31 prend -1
		'******************************************************
		'Le 7e 1 = la table Met
		tabValChek(87, 0) = "00010000010000"
		tabValChek(87, 1) = "10000000000011" 'Le 7e 1 = Checkbox c1.r7 est decochable la table Met
		'******************************************************
		tabValChek(88, 0) = "00010000011000" 'Le 12e = 1 Checkbox décochable c1.r12 la table Csd
		tabValChek(88, 1) = "10000000000001"
		'******************************************************
		'Le 13e 1 = la table DPL ou dpl_p
		tabValChek(89, 0) = "00010000011001"
		tabValChek(89, 1) = "10000000000000" 'Le 13e 1 = Checkbox c1.r13 est decochable la table DPL ou Dpl_p
		'******************************************************
		'Le 14e 1 = la table Da
		tabValChek(90, 0) = "00010000010010"
		tabValChek(90, 1) = "10000000000001"
		'********************************************************
		tabValChek(91, 0) = "00010000010011" 'Le XXe 1 = la table Db
		tabValChek(91, 1) = "10000000000000" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'******************************************************
		tabValChek(92, 0) = "00010000001000" 'Le XXe 1 = la table Db
		tabValChek(92, 1) = "10000000010001" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'********************************************************
		tabValChek(93, 0) = "00010000001001" 'Le XXe 1 = la table Db
		tabValChek(93, 1) = "10000000010000" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'******************************************************
		tabValChek(94, 0) = "00010000000010" 'Le XXe 1 = la table Db
		tabValChek(94, 1) = "10000000010001" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'********************************************************
		tabValChek(95, 0) = "00010000000011" 'Le XXe 1 = la table Db
		tabValChek(95, 1) = "10000000010000" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'********************************************************
		tabValChek(96, 0) = "00010000000001" 'Le XXe 1 = la table Db
		tabValChek(96, 1) = "10000000010010" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------------
		'Le 6e 1 = la table Pct
		tabValChek(97, 0) = "00001000000000"
		tabValChek(97, 1) = "10000001110111" 'Le 6e 0 = les checkbox c1.r12 a c1.r30 prend -1 donc decochable
		'------------------------------------------------------
		tabValChek(98, 0) = "00001000010000" 'Le 12e 1 = la table Csd
		tabValChek(98, 1) = "10000000000011" 'Le 12e 1 = Checkbox c0.r12 est decochable la table Csd
		'------------------------------------------------------
		tabValChek(99, 0) = "00001000011000" 'Le 13e 1 = la table DPL ou dpl_p
		tabValChek(99, 1) = "10000000000001" 'Le 13e 1 = Checkbox c0.r13 est decochable la table DPL ou Dpl_p
		'------------------------------------------------------
		tabValChek(100, 0) = "00001000011001" 'Le 14e 1 = la table Da
		tabValChek(100, 1) = "10000000000000" 'Le 14e 1 = Checkbox c0.r14 est decochable la table Da
		'------------------------------------------------------
		tabValChek(101, 0) = "00001000010010" 'Le XXe 1 = la table Db
		tabValChek(101, 1) = "10000000000001" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------------
		tabValChek(102, 0) = "00001000010011" 'Le XXe 1 = la table Db
		tabValChek(102, 1) = "10000000000000" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------------
		tabValChek(103, 0) = "00001000000100" 'Le 15e 1 = la table Ddi
		tabValChek(103, 1) = "10000000000011"
		'------------------------------------------------------
		tabValChek(104, 0) = "00001000000110" 'Le 15e 1 = la table Ddi
		tabValChek(104, 1) = "10000000000001"
		'------------------------------------------------------
		tabValChek(105, 0) = "00001000000111" 'Le 15e 1 = la table Ddi
		tabValChek(105, 1) = "10000000000000"
		'------------------------------------------------------
		tabValChek(106, 0) = "00001000001000" 'Le XXe 1 = la table Db
		tabValChek(106, 1) = "10000000010001" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------------
		tabValChek(107, 0) = "00001000001001" 'Le XXe 1 = la table Db
		tabValChek(107, 1) = "10000000010000" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------------
		tabValChek(108, 0) = "00001000000010" 'Le XXe 1 = la table Db
		tabValChek(108, 1) = "10000000010101" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------------
		tabValChek(109, 0) = "00001000000011" 'Le XXe 1 = la table Db
		tabValChek(109, 1) = "10000000010100" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------------
		tabValChek(110, 0) = "00001000000001" 'Le XXe 1 = la table Db
		tabValChek(110, 1) = "10000001110110" 'Le XXe 0 = les checkbox c1.r8a c1.r30 prend -1 donc decochable
		'------------------------------------------------
		tabValChek(111, 0) = "00001001000000" 'Le XXe 1 = la table Db
		tabValChek(111, 1) = "10000000000001" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------
		tabValChek(112, 0) = "00001001000001" 'Le XXe 1 = la table Db
		tabValChek(112, 1) = "10000000000000" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------
		tabValChek(113, 0) = "00001000100000" 'Le XXe 1 = la table Db
		tabValChek(113, 1) = "10000000000001" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'-------------------------------------------------------
		tabValChek(114, 0) = "00000100010001" 'Le 24e 1 = la table PctCt
		tabValChek(114, 1) = "10000000000010" 'Le 24e 1 = Checkbox c1.r30 est decochable la table PCT
		'-------------------------------------------------------
		tabValChek(115, 0) = "00000100000000" 'le 24e 1 = la table Pct
		tabValChek(115, 1) = "10000001110111" 'le 24e 1 = Checkbox c1.r24 est decochable la table PCT Les colonnes c1.r25 à c1.29 sont grisés
		'-------------------------------------------------------
		tabValChek(116, 0) = "00000100010000" 'Le 12e 1 = la table Csd
		tabValChek(116, 1) = "10000000000011" 'Le 12e 1 = Checkbox c0.r12 est decochable la table Csd
		'-------------------------------------------------------
		tabValChek(117, 0) = "00000100011000" 'Le 13e 1 = la table DPL ou dpl_p
		tabValChek(117, 1) = "10000000000001" 'Le 13e 1 = Checkbox c0.r13 est decochable la table DPL ou Dpl_p
		'-------------------------------------------------------
		tabValChek(118, 0) = "00000100011001" 'Le 14e 1 = la table Da
		tabValChek(118, 1) = "10000000000000" 'Le 14e 1 = Checkbox c0.r14 est decochable la table Da
		'-------------------------------------------------------
		tabValChek(119, 0) = "00000100010010" 'Le XXe 1 = la table Db
		tabValChek(119, 1) = "10000000000001" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------------
		tabValChek(120, 0) = "00000100010011" 'Le XXe 1 = la table Db
		tabValChek(120, 1) = "10000000000000" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------------
		tabValChek(121, 0) = "00000100000100" 'Le 15e 1 = la table Ddi
		tabValChek(121, 1) = "10000000000011"
		'------------------------------------------------------
		tabValChek(122, 0) = "00000100000110" 'Le 15e 1 = la table Ddi
		tabValChek(122, 1) = "10000000000001"
		'------------------------------------------------------
		tabValChek(123, 0) = "00000100000111" 'Le 15e 1 = la table Ddi
		tabValChek(123, 1) = "10000000000000"
		'------------------------------------------------------
		tabValChek(124, 0) = "00000100001000" 'Le XXe 1 = la table Db
		tabValChek(124, 1) = "10000000010001" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------------
		tabValChek(125, 0) = "00000100001001" 'Le XXe 1 = la table Db
		tabValChek(125, 1) = "10000000010000" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------------
		tabValChek(126, 0) = "00000100000010" 'Le XXe 1 = la table Db
		tabValChek(126, 1) = "10000000010101" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------------
		tabValChek(127, 0) = "00000100000011" 'Le XXe 1 = la table Db
		tabValChek(127, 1) = "00000000010100" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------------
		tabValChek(128, 0) = "00000100000001" 'Le XXe 1 = la table Db
		tabValChek(128, 1) = "10000001110110" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------
		tabValChek(129, 0) = "00000101000000" 'Le XXe 1 = la table Db
		tabValChek(129, 1) = "10000000000001" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------
		tabValChek(130, 0) = "00000101000001" 'Le XXe 1 = la table Db
		tabValChek(130, 1) = "10000000000000" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------
		tabValChek(131, 0) = "00000100100000" 'Le XXe 1 = la table Db
		tabValChek(131, 1) = "10000000000001" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'------------------------------------------------
		tabValChek(132, 0) = "00000100100001"
		tabValChek(132, 1) = "10000000000000"
		'-------------------------------------------------------
		'Le 7e 1 = la table Met
		tabValChek(133, 0) = "00000010000000"
		tabValChek(133, 1) = "10100000010011" 'Le 7e 1 = Checkbox c1.r7 est decochable la table Met
		'-------------------------------------------------------
		'Le 12e = 1 Checkbox décochable c1.r12 la table Csd
		tabValChek(134, 0) = "00000010010000"
		tabValChek(134, 1) = "10100000000011"
		'-------------------------------------------------------
		'Le 13e = 1 Checkbox décochable c1.r13 la table dpl
		tabValChek(135, 0) = "00000010011000"
		tabValChek(135, 1) = "10100000000001"
		'-------------------------------------------------------
		'Le 14e 1 = la table Da
		tabValChek(136, 0) = "00000010010010"
		tabValChek(136, 1) = "10100000000001" 'Le 13e 1 = Checkbox c1.r13 est decochable la table DPL ou Dpl_p
		'------------------------------------------------------
		tabValChek(137, 0) = "00000010010011" 'Le XXe 1 = la table Db
		tabValChek(137, 1) = "10100000000000" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'-------------------------------------------------------
		tabValChek(138, 0) = "00000010001000" 'Le 33e 1 = la table PctCt_p
		tabValChek(138, 1) = "10100000010001" 'Le 33e 1 = Checkbox 0.r31 est decochable la table PctCt_p
		'-------------------------------------------------------
		tabValChek(139, 0) = "00000010001001" 'Le 31e 1 = la table PctCt_p
		tabValChek(139, 1) = "10100000010000" 'Le 31e 1 = Checkbox 0.r31 est decochable la table PctCt_p
		'-------------------------------------------------------
		tabValChek(140, 0) = "00000010000010" 'Le 31e 1 = la table PctCt_p
		tabValChek(140, 1) = "10100000010001" 'Le 31e 1 = Checkbox c0.r31 est decochable la table PctCt_p
		'-------------------------------------------------------
		'Le 31e = 1 Checkbox décochable c0.r66 la table Ddi
		tabValChek(141, 0) = "00000010000011"
		tabValChek(141, 1) = "10100000010000"
		'-------------------------------------------------------
		'Le 31e = 1 Checkbox décochable c0.r66 la table Ddi
		tabValChek(142, 0) = "00000010000001"
		tabValChek(142, 1) = "10100000010010"
		'************************************************************************************************
		'Le 6e 1 = la table Pct
		tabValChek(143, 0) = "00000001000000"
		tabValChek(143, 1) = "10001100000001" 'Le 6e 0 = les checkbox c1.r12 a c1.r30 prend -1 donc decochable
		'------------------------------------------------------
		tabValChek(144, 0) = "00000001000001" 'Le 12e 1 = la table Csd
		tabValChek(144, 1) = "10001100000000" 'Le 12e 1 = Checkbox c0.r12 est decochable la table Csd
		'-------------------------------------------------------------------------------------------------------
		tabValChek(145, 0) = "00000000100000"
		tabValChek(145, 1) = "10001100000001"
		'------------------------------------------------------
		tabValChek(146, 0) = "00000000100001"
		tabValChek(146, 1) = "10001100000000"
		'------------------------------------------------------
		tabValChek(147, 0) = "00000000010000"
		tabValChek(147, 1) = "10111110000011"
		'------------------------------------------------------
		tabValChek(148, 0) = "00000010000000"
		tabValChek(148, 1) = "10111110000001"
		'------------------------------------------------------
		tabValChek(149, 0) = "00000000011001"
		tabValChek(149, 1) = "10111110000000"
		'------------------------------------------------------
		tabValChek(150, 0) = "00000000010010"
		tabValChek(150, 1) = "10111110000001"
		'------------------------------------------------------
		tabValChek(151, 0) = "00000000010011"
		tabValChek(151, 1) = "10111110000000"
		'------------------------------------------------------
		tabValChek(152, 0) = "00000000010001"
		tabValChek(152, 1) = "10111110000010"
		'------------------------------------------------------
		tabValChek(153, 0) = "00000000000100"
		tabValChek(153, 1) = "10001100000011"
		'-----------------------------------------------------------------------------------
		tabValChek(154, 0) = "00000000000110"
		tabValChek(154, 1) = "10001100000001"
		'------------------------------------------------------
		tabValChek(155, 0) = "00000000000111"
		tabValChek(155, 1) = "10001100000000"
		'------------------------------------------------------
		tabValChek(156, 0) = "00000000000101"
		tabValChek(156, 1) = "10001100000010"
		'--------------------------------------------------------------------
		tabValChek(157, 0) = "00000000001000" 'Le XXe 1 = la table Db
		tabValChek(157, 1) = "10000000000001" 'Le XXe 1 = Checkbox c0.rXX est decochable la table Db
		'---------------------------------------------------------------------
		tabValChek(158, 0) = "00000000001001"
		tabValChek(158, 1) = "10000000000000"
		'--------------------------------------------------------------------------------------------------------------------------
		tabValChek(159, 0) = "00000000000010"
		tabValChek(159, 1) = "10111110010101"
		'--------------------------------------------------------------------------------------------------------------------------
		tabValChek(160, 0) = "00000000000011"
		tabValChek(160, 1) = "10111110010100"
		'-----------------------------------------------------------
		'Le 7e 0 = Column 1 grisée Met_p
		tabValChek(161, 0) = "10100000000001"
		tabValChek(161, 1) = "00000010010010" 'c0.r59 On ne peut refaire son choix
		'--------------------------------------------------------------------------------------------------------------------
		'Le 7e 0 = Column 1 grisée Met_p
		tabValChek(162, 0) = "10100000000011"
		tabValChek(162, 1) = "00000010010000"
		'Le 7e 0 = Column 1 grisée Met_p

		tabValChek(163, 0) = "10100010000011"
		tabValChek(163, 1) = "00000000010000"
		'Le 7e 0 = Column 1 grisée Met_p
		tabValChek(164, 0) = "10100010010001"
		tabValChek(164, 1) = "00000000000010"
		'--------------------------------------------------------------------------------------------------
		tabValChek(165, 0) = "10001000000001"
		tabValChek(165, 1) = "00000001110110"
		'--------------------------------------------------------------------------------------------------
		tabValChek(166, 0) = "10001000000101"
		tabValChek(166, 1) = "00000000000010"
		'--------------------------------------------------
		tabValChek(167, 0) = "10000100000001"
		tabValChek(167, 1) = "00000001110110"
		'-----------------------------------------------------------------------------------------------------
		tabValChek(168, 0) = "10010000001000"
		tabValChek(168, 1) = "00000000010001"
		'-----------------------------------------------------------------------------------
		tabValChek(169, 0) = "10000100010001"
		tabValChek(169, 1) = "00000000000010"
		'-----------------------------------------------------------------------------------------------------
		tabValChek(170, 0) = "10010000001001"
		tabValChek(170, 1) = "00000000010000"
		'-----------------------------------------------------------------------------------

		tabValChek(171, 0) = "10010000000010"
		tabValChek(171, 1) = "00000000010001"
		'--------------------------------------------------------------------------------------------------

		'-----------------------------------------------------------------------------------------------------
		tabValChek(172, 0) = "10010000000011"
		tabValChek(172, 1) = "00000000010000"
		'-----------------------------------------------------------------------------------
		'-----------------------------------------------------------------------------------------------------
		tabValChek(173, 0) = "10010000000001"
		tabValChek(173, 1) = "00000000010010" 'On ne peut refaire son choix sur la colonne 1
		'-----------------------------------------------------------------------------------
		tabValChek(174, 0) = "10001000000101"
		tabValChek(174, 1) = "00000000000010"
		'----------------------------------------------------------
		'-----------------------------------------------------------------------------------------------------
		tabValChek(175, 0) = "10001000000010"
		tabValChek(175, 1) = "00000000010101"
		'-----------------------------------------------------------------------------------
		tabValChek(176, 0) = "10001000000011"
		tabValChek(176, 1) = "00000000010100"
		'-----------------------------------------------------------------------------------
		tabValChek(177, 0) = "10001000010001"
		tabValChek(177, 1) = "00000000000010"
		'-----------------------------------------------------------------------------------
		tabValChek(178, 0) = "10000100000101"
		tabValChek(178, 1) = "00000000000010"
		'-----------------------------------------------------------------------------------
		tabValChek(179, 0) = "10000100000010"
		tabValChek(179, 1) = "00000000010101"
		'-----------------------------------------------------------------------------------
		tabValChek(180, 0) = "10000100000011"
		tabValChek(180, 1) = "00000000010100"
		'-----------------------------------------------------------------------------------
		tabValChek(181, 0) = "10000000001001"
		tabValChek(181, 1) = "00000000001000"
		'-----------------------------------------------------------------------------------
		tabValChek(182, 0) = "00001000000101"
		tabValChek(182, 1) = "10000000000010"
		'-----------------------------------------------------------------------------------
		tabValChek(183, 0) = "00000100000101"
		tabValChek(183, 1) = "10000000000010"
		'-----------------------------------------------------------------------------------
		tabValChek(184, 0) = "00100010000001"
		tabValChek(184, 1) = "10000000010010" 'On ne peut refaire son choix sur la colonne 1
		'-----------------------------------------------------------------------
		tabValChek(185, 0) = "10100010000001"
		tabValChek(185, 1) = "00000000010010"
		'-----------------------------------------------------------------------------------
		tabValChek(186, 0) = "10100010001000"
		tabValChek(186, 1) = "00000000010011"
		'-----------------------------------------------------------------------------------
		tabValChek(187, 0) = "10100010001001"
		tabValChek(187, 1) = "00000000010010"
		'-----------------------------------------------------------------------------------
		tabValChek(188, 0) = "00100010010001"
		tabValChek(188, 1) = "10000000000010"
		'-----------------------------------------------------------------------------------
		tabValChek(189, 0) = "00100010001000"
		tabValChek(189, 1) = "10000000010001"
		'-----------------------------------------------------------------------------------
		tabValChek(190, 0) = "00100010001001"
		tabValChek(190, 1) = "10000000010010"
		'-----------------------------------------------------------------------------------
		tabValChek(191, 0) = "10000010000000"
		tabValChek(191, 1) = "00100000010011"
		'-----------------------------------------------------------------------------------
		tabValChek(192, 0) = "10000010001000"
		tabValChek(192, 1) = "00100000010001"
		'-----------------------------------------------------------------------------------
		tabValChek(193, 0) = "10000010001001" 'Le 31e = 1 Checkbox décochable c0.r66 la table Ddi
		tabValChek(193, 1) = "00100000010000"
		'-----------------------------------------------------------------------------------
		tabValChek(194, 0) = "10000010000010" 'Le 33e 1 = la table PctCt_p
		tabValChek(194, 1) = "00100000010001" 'Le 33e 1 = Checkbox 0.r31 est decochable la table PctCt_p
		'-----------------------------------------------------------------------------------
		tabValChek(195, 0) = "10100000010000"
		tabValChek(195, 1) = "00000010000011"
		'-----------------------------------------------------------------------------------
		tabValChek(196, 0) = "10100000011000"
		tabValChek(196, 1) = "00000010000001"
		'-----------------------------------------------------------------------------------
		tabValChek(197, 0) = "10100000010001" 'Le 33e 1 = la table PctCt_p
		tabValChek(197, 1) = "00000010000010" 'Le 33e 1 = Checkbox 0.r31 est decochable la table PctCt_p
		'-----------------------------------------------------------------------------------
		tabValChek(198, 0) = "10100000010010"
		tabValChek(198, 1) = "00000010000001"
		'-----------------------------------------------------------------------------------
		tabValChek(199, 0) = "10100000010011"
		tabValChek(199, 1) = "00000010000000"
		'-----------------------------------------------------------------------------------
		tabValChek(200, 0) = "10100000001000"
		tabValChek(200, 1) = "00000010010001" 'Le 31e 1 = Checkbox 0.r31 est decochable la table PctCt_p
		'-----------------------------------------------------------------------------------
		tabValChek(201, 0) = "10100000001001"
		tabValChek(201, 1) = "00000010010000" 'Le 33e 1 = Checkbox 0.r31 est decochable la table PctCt_p
		'-----------------------------------------------------------------------------------

		tabValChek(202, 0) = "10100000000010"
		tabValChek(202, 1) = "00000010010001"
		'-----------------------------------------------------------------------------------

		tabValChek(203, 0) = "10100000000011"
		tabValChek(203, 1) = "00000010010000"
		'----------------------------------------------------------------------------------------------------
		'Grisé won't change choice L: SM ET L: GM
		'----------------------------------------------------------------------------------------------------
		tabValChek(204, 0) = "10100000000001"
		tabValChek(204, 1) = "00000010011010"
		'----------------------------------------------------------------------------------------------------
		tabValChek(205, 0) = "10000010000001"
		tabValChek(205, 1) = "00100000010010"
		'-----------------------------------------------------------------------------------
		'Do not change my choice L : SM & GM
		tabValChek(206, 0) = "00000000011000"
		tabValChek(206, 1) = "10111110000001"
		'------------------------------------------------------------------------------------
		tabValChek(207, 0) = "00000010010001"
		tabValChek(207, 1) = "10100000000000"
		'------------------------------------------------------------------------------------
		tabValChek(208, 0) = "00000010011001"
		tabValChek(208, 1) = "10100000000000"
		'----------------------------------------------------------------------------------------------------
		tabValChek(209, 0) = "10010000010001"
		tabValChek(209, 1) = "00000000000010"
		'------------------------------------------------------------------------------------
		'Grise c3.r29
		tabValChek(210, 0) = "00001000100001"
		tabValChek(210, 1) = "10000000000000"
		'----------------------------------------------------------------------------------------------------
		tabValChek(211, 0) = "10001000001001"
		tabValChek(211, 1) = "00000000010000"
		'----------------------------------------------------------------------------------------------------
		tabValChek(212, 0) = "00010000010001"
		tabValChek(212, 1) = "10000000000010" 'Gris for Le 7e 0 = Column 1 grisée Met_p
		'---------------------------------------------------------------------------------------------------

		tabValChek(213, 0) = "10000000010001"
		tabValChek(213, 1) = "00111110000010"
		'---------------------------------------------------------------------------------------------------
		tabValChek(214, 0) = "10001000001000"
		tabValChek(214, 1) = "00000000010001"
		'---------------------------------------------------------------------------------------------------
		tabValChek(215, 0) = "10000100001000"
		tabValChek(215, 1) = "00000000010001" 'On ne peut refaire son choix sur la colonne 1
		'---------------------------------------------------------------------------------------------------
		tabValChek(216, 0) = "10000100001001"
		tabValChek(216, 1) = "00000000010000" 'On ne peut refaire son choix sur la colonne 1
		'---------------------------------------------------------------------------------------------------
		tabValChek(217, 0) = "00100000010001"
		tabValChek(217, 1) = "10000010000010"
		'---------------------------------------------------------------------------------------------------
		tabValChek(218, 0) = "00001000010001"
		tabValChek(218, 1) = "10000000000010" 'On ne peut refaire son choix sur la colonne 1
		'---------------------------------------------------------------------------------------------------
		tabValChek(219, 0) = "10100010000010"
		tabValChek(219, 1) = "10000000010001" 'Le 32e 1 = la table PctCt_p
		'---------------------------------------------------------------------------------------------------
		tabValChek(220, 0) = "00100010000010"
		tabValChek(220, 1) = "10000000010001" 'Le 31e = 1 Checkbox décochable c0.r66 la table Ddi
		'---------------------------------------------------------------------------------------------------
		tabValChek(221, 0) = "00100010000011"
		tabValChek(221, 1) = "10000000010001" 'Le 31e = 1 Checkbox décochable c0.r66 la table Ddi
		'---------------------------------------------------------------------------------------------------
		tabValChek(222, 0) = "10000010000011"
		tabValChek(222, 1) = "00100000010000" 'Le 33e 1 = la table PctCt_p
		'*************************************************************************************************
		tabValChek(223, 0) = "10000010010001" 'Le 5e 1 = la table Ctr_pop
		tabValChek(223, 1) = "00100000000010" 'Le 5e 0= Tout les checkbox jusqu'a c.r31 prend -1
		'*************************************************************************************************
	End Sub

	'   Proc donnant la valeur numerique du nombre d'enregistrements
	'   dans les tables concernées....
	'*******************************************************************
	Sub Proc_GetNumber(ByRef IntNum As Short)
		' Fills TabCas column 5 with the row count of the resolved table for row IntNum. "0" means
		' not yet counted, so a table that really has no rows is counted again on every call.
		' Column 5 must hold a number, which Proc_Initial_TabValChek_TabCas guarantees by setting
		' "0", or CDbl throws.
		If CDbl(TabCas(IntNum, 5)) = 0 Then
			Dim rstGetNum As New ADODB.Recordset
			rstGetNum.CursorLocation = ADODB.CursorLocationEnum.adUseClient
			' Resolving the name through Func_Vrif_Name may already have written a count into
			' column 5. The assignment below overwrites it with the count of the same table.
			rstGetNum.Open("Select count(*) from " & Func_Vrif_Name(TabCas(IntNum, 0)), ConnZensanix, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
			TabCas(IntNum, 5) = rstGetNum.Fields(0).Value
			rstGetNum.Close()
		End If
	End Sub

	''' <summary>
	''' Counts name_table_p every time, with no check of what is already stored, and writes the
	''' result into row IntNum.
	''' </summary>
	Sub Proc_GetNumber_p(ByRef name_table_p As String, ByRef IntNum As Short)
		Dim rstGetNum As New ADODB.Recordset
		rstGetNum.CursorLocation = ADODB.CursorLocationEnum.adUseClient
		rstGetNum.Open("Select count(*) from " & name_table_p, ConnZensanix, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
		TabCas(IntNum, 5) = rstGetNum.Fields(0).Value
		rstGetNum.Close()
	End Sub

End Module
