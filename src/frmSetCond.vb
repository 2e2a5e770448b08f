Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports System.Globalization
''' <summary>
''' Lets the user build a list of search conditions in a grid and turns them into a SQL condition
''' string for the name search or the chart search. Each grid row (row 0 is the header) holds a
''' marker, an And/Or connector, a field label, a criterion, a value and a table label. The field,
''' criterion and connector combos and the value box write straight into the selected row through
''' their change handlers. cmdOk_Click walks the rows, maps labels to TABLENAME.COLUMNNAME through
''' the columnname_labels table and stores the result in strCondition or strCondChart.
''' cmdClear_Click and cmdCancel_Click work with snapshot variables so that Cancel can restore an
''' earlier grid and condition.
''' </summary>
Friend Class frmSetCond
	Inherits System.Windows.Forms.Form
	'*************************************************************
	'* Form: FrmSetCond                                    *
	'*    Sets the conditions                                    *
	'* 		Parameters:                                        *
	'*   Input                                                 *
	'*      None                                                 *
	'*                                                           *
	'*                                                           *
	'*   Output                                                *
	'*      None                                                 *
	'*                                                           *
	'*************************************************************
	
	'*************************************************************
	'* Module Level Data                                         *
	'*************************************************************
	Dim intcomp As Short
	Dim strFieldSel As String
	''' <summary>
	''' Field list kept in step with cmbFields: entry i holds the table name (column 0) and the TYPE
	''' code (column 1) of the i-th combo item, so cmbFields.SelectedIndex indexes it directly. It
	''' holds up to 501 fields. The chart branch of Proc_updateFields fills only column 0.
	''' </summary>
	Dim TablFields(500, 1) As String
	''' <summary>
	''' Next free slot in tabNameCond for Proc_AddTable. cmdClear_Click resets it to 0 when it
	''' empties that table list.
	''' </summary>
	Dim intLigne2 As Short
	''' <summary>
	''' TYPE code of the current field, taken from columnname_labels by proc_FindType. "T" makes
	''' cmdOk_Click quote the value as text, and "N" makes txtValue_KeyPress accept only digits and
	''' '.'.
	''' </summary>
	Dim TypeChamp As String
	
	''' <summary>
	''' Localized criterion and connector words, set by Proc_LabelEnglish or Proc_LabelFrancais. The
	''' same strings fill the combos and are compared against grid text, so a row saved in one
	''' language only matches the operators when the form is loaded in that language.
	''' </summary>
	Dim strEquale As String
	Dim strNonEquale As String
	Dim strNotNull As String
	Dim strNull As String
	Dim StrContient As String
	Dim strAnd As String
	Dim strOr As String
	
	''' <summary>
	''' Sets English captions and grid headers (columns 1 to 5 of row 0), and the English operator
	''' words that the combos and cmdOk_Click compare against. It must run before the combos are
	''' filled, because frmSetCond_Load adds these strings as combo items.
	''' </summary>
	Public Sub Proc_LabelEnglish()
		LblAddCond.Text = "Some fields have pick lists available"
		lblCriter.Text = "Criterion:"
		lblFields.Text = "Fields:"
		lblValue.Text = "Value:"
		cmdCancel.Text = "Cancel"
		cmdOK.Text = "OK"
		cmdClear.Text = "Remove"
		cmdSelectfromList.Text = "Select from list"
		Me.Text = "Set Conditions"
		lblAndOr.Text = "And/Or"
		MSFlexGrid1.Col = 1
		MSFlexGrid1.Row = 0
		MSFlexGrid1.Text = "And/Or"
		MSFlexGrid1.Col = 2
		MSFlexGrid1.Row = 0
		MSFlexGrid1.Text = "Fields"
		MSFlexGrid1.Col = 3
		MSFlexGrid1.Row = 0
		MSFlexGrid1.Text = "Criterion"
		MSFlexGrid1.Col = 4
		MSFlexGrid1.Row = 0
		MSFlexGrid1.Text = "Value"
		MSFlexGrid1.Col = 5
		MSFlexGrid1.Row = 0
		MSFlexGrid1.Text = "Table"
		MSFlexGrid1.ColAlignment(1) = 3
		MSFlexGrid1.ColAlignment(2) = 3
		MSFlexGrid1.ColAlignment(3) = 3
		MSFlexGrid1.ColAlignment(4) = 3
		MSFlexGrid1.ColAlignment(5) = 3
		cmdAdd.Text = "Add"
		' The null criteria also serve as placeholder text in the value column, and the trimmed
		' form is compared in cmdOk_Click, so their spacing differs harmlessly between the two
		' languages.
		strEquale = "Equals"
		strAnd = "And"
		strOr = "Or"
		strNonEquale = "Not Equals"
		StrContient = "Contains"
		strNotNull = "is not null "
		strNull = "is  null "
	End Sub
	
	''' <summary>
	''' French counterpart of Proc_LabelEnglish. It sets the same controls and operator variables,
	''' so either one fully defines the words used by the combos and by the clause builder.
	''' </summary>
	Public Sub Proc_LabelFrancais()
		LblAddCond.Text = "Ajouter des conditions dans le tableau:"
		lblCriter.Text = "Critère:"
		lblFields.Text = "Champs:"
		lblValue.Text = "Valeur:"
		cmdCancel.Text = "Annuler"
		cmdOK.Text = "OK"
		cmdClear.Text = "Enlever"
		cmdSelectfromList.Text = "Choisir dans la liste"
		Me.Text = "Conditions"
		lblAndOr.Text = "Et/ou"
		MSFlexGrid1.Col = 1
		MSFlexGrid1.Row = 0
		MSFlexGrid1.Text = "Et/ou"
		MSFlexGrid1.Col = 2
		MSFlexGrid1.Row = 0
		MSFlexGrid1.Text = "Champs"
		MSFlexGrid1.Col = 3
		MSFlexGrid1.Row = 0
		MSFlexGrid1.Text = "Critère"
		MSFlexGrid1.Col = 4
		MSFlexGrid1.Row = 0
		MSFlexGrid1.Text = "Valeur"
		MSFlexGrid1.Col = 5
		MSFlexGrid1.Row = 0
		MSFlexGrid1.Text = "Table"
		MSFlexGrid1.ColAlignment(1) = 3
		MSFlexGrid1.ColAlignment(2) = 3
		MSFlexGrid1.ColAlignment(3) = 3
		MSFlexGrid1.ColAlignment(4) = 3
		MSFlexGrid1.ColAlignment(5) = 3
		cmdAdd.Text = "Ajouter"
		strEquale = "Égal à"
		strNonEquale = "Non égal à"
		StrContient = "Contient"
		strNotNull = "est non nulle"
		strNull = "est nulle"
		strAnd = "Et"
		strOr = "Ou"
	End Sub
	
	''' <summary>
	''' Writes the chosen connector into column 1 of the selected row. Row 1 is excluded because the
	''' first condition never has a connector, and the header row is left alone.
	''' </summary>
	Private Sub cmbAndOr_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbAndOr.SelectedIndexChanged
		If MSFlexGrid1.RowSel > 1 Then
			MSFlexGrid1.Col = 1
			MSFlexGrid1.Row = MSFlexGrid1.RowSel
			MSFlexGrid1.Text = cmbAndOr.Text
		End If
	End Sub
	
	''' <summary>
	''' Writes the chosen criterion into column 3 of the selected row, or of row 1 when the header
	''' is selected. For the two null criteria, value entry is disabled and the criterion text is
	''' put into the value column. This lets the "value required" checks in cmdAdd_Click and
	''' cmdOk_Click pass without a typed value.
	''' </summary>
	Private Sub cmbCriter_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbCriter.SelectedIndexChanged
		Dim intRow As Short
		If MSFlexGrid1.RowSel = 0 Then
			intRow = 1
		Else
			intRow = CShort(MSFlexGrid1.RowSel)
		End If
		MSFlexGrid1.Col = 3
		MSFlexGrid1.Row = intRow
		MSFlexGrid1.Text = cmbCriter.Text
		If cmbCriter.Text = strNotNull Then
			MSFlexGrid1.Col = 4
			MSFlexGrid1.Row = intRow
			cmdSelectfromList.Enabled = False
			' Clearing txtValue raises txtValue_TextChanged, which blanks column 4 of the selected
			' row. The placeholder is written afterwards, so this order must be kept.
			txtValue.Text = ""
			txtValue.Enabled = False
			MSFlexGrid1.Text = strNotNull
		ElseIf cmbCriter.Text = strNull Then
			MSFlexGrid1.Col = 4
			MSFlexGrid1.Row = intRow
			cmdSelectfromList.Enabled = False
			txtValue.Text = ""
			txtValue.Enabled = False
			MSFlexGrid1.Text = strNull
		Else
			MSFlexGrid1.Col = 4
			MSFlexGrid1.Row = intRow
			txtValue.Enabled = True
			cmdSelectfromList.Enabled = True
			' When switching from a null criterion to a normal one, the placeholder left in the
			' value cell is removed, so that a real value has to be entered.
			If MSFlexGrid1.Text = strNull Or MSFlexGrid1.Text = strNotNull Then
				MSFlexGrid1.Text = ""
			End If
		End If
		MSFlexGrid1.Col = 2
		MSFlexGrid1.Row = intRow
		MSFlexGrid1.Col = 5
	End Sub
	
	''' <summary>
	''' Writes the chosen field label into column 2 of the selected row (row 1 when the header is
	''' selected). It also writes the label of that field's table into column 5, then refreshes
	''' TypeChamp for the row.
	''' </summary>
	Private Sub cmbFields_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbFields.SelectedIndexChanged
		Dim intRow As Short
		If MSFlexGrid1.RowSel = 0 Then
			intRow = 1
		Else
			intRow = CShort(MSFlexGrid1.RowSel)
		End If
		MSFlexGrid1.Col = 2
		MSFlexGrid1.Row = intRow
		MSFlexGrid1.Text = cmbFields.Text
		MSFlexGrid1.Col = 5
		' The table comes from TablFields at the same index as the combo item. Fields with
		' identical labels from different tables are therefore told apart by position, not by
		' text.
		MSFlexGrid1.Text = Func_Find_LabelName_Table(UCase(TablFields(cmbFields.SelectedIndex, 0)))
		cmdSelectfromList.Enabled = True
		Call proc_FindType()
	End Sub
	
	''' <summary>
	''' Appends a new condition row, but only when the last row has a value, a criterion and a
	''' field. The checks run in that order and stop at the first empty one. Earlier rows are not
	''' re-checked here.
	''' </summary>
	Private Sub cmdAdd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdd.Click
		'===================verifications
		MSFlexGrid1.Col = 4
		MSFlexGrid1.Row = MSFlexGrid1.Rows - 1
		If MSFlexGrid1.Text = "" Then
			If Language = CstFrancais Then
				MsgBox("SVP. Ajouter une valeur !", MsgBoxStyle.Information)
			Else
				MsgBox("Please add a Value ! ", MsgBoxStyle.Information)
			End If
			Exit Sub
		End If
		
		MSFlexGrid1.Col = 3
		MSFlexGrid1.Row = MSFlexGrid1.Rows - 1
		If MSFlexGrid1.Text = "" Then
			If Language = CstFrancais Then
				MsgBox("SVP. Compléter la condition !", MsgBoxStyle.Information)
			Else
				MsgBox("Please complete the Condition ! ", MsgBoxStyle.Information)
			End If
			Exit Sub
		End If
		
		MSFlexGrid1.Col = 2
		MSFlexGrid1.Row = MSFlexGrid1.Rows - 1
		If MSFlexGrid1.Text = "" Then
			If Language = CstFrancais Then
				MsgBox("SVP. Compléter la condition !", MsgBoxStyle.Information)
			Else
				MsgBox("Please complete the condition ! ", MsgBoxStyle.Information)
			End If
			Exit Sub
		End If
		
		' Moves the "»" marker: it is cleared from every row, then placed on the new last row.
		MSFlexGrid1.Col = 0
		For intcomp = 0 To MSFlexGrid1.Rows - 1
			MSFlexGrid1.Row = intcomp
			MSFlexGrid1.Text = ""
		Next intcomp
		MSFlexGrid1.HighLight = MSFlexGridLib.HighLightSettings.flexHighlightWithFocus
		' The new row gets the current connector at once. Its field, criterion and value stay
		' empty until the combos or the value box change.
		MSFlexGrid1.Rows = MSFlexGrid1.Rows + 1
		cmbAndOr.Enabled = True
		MSFlexGrid1.Col = 1
		MSFlexGrid1.Row = MSFlexGrid1.Rows - 1
		MSFlexGrid1.Text = cmbAndOr.Text
		MSFlexGrid1.Col = 0
		MSFlexGrid1.Text = "»"
		' Clearing the box raises txtValue_TextChanged, which writes an empty value into the
		' selected row.
		txtValue.Text = ""
		MSFlexGrid1.Refresh()
	End Sub
	
	''' <summary>
	''' Restores the grid from the TabCancelCond snapshot. In the name-search case it also restores
	''' the condition text, the SQL condition and the table list that cmdClear_Click saved, then
	''' returns to the calling window.
	''' </summary>
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		' Only saved rows 1 to 20 with a field in column 2 are restored. Rows is reset on each
		' one, so the grid ends sized to the last non-empty saved row. For example, saved rows 1
		' and 2 give Rows = 3.
		For intcomp = 1 To 20
			If TabCancelCond(intcomp, 2) <> "" Then
				MSFlexGrid1.Rows = intcomp + 1
				MSFlexGrid1.Row = intcomp
				MSFlexGrid1.Col = 1
				MSFlexGrid1.Text = TabCancelCond(intcomp, 1)
				MSFlexGrid1.Col = 2
				MSFlexGrid1.Text = TabCancelCond(intcomp, 2)
				MSFlexGrid1.Col = 3
				MSFlexGrid1.Text = TabCancelCond(intcomp, 3)
				MSFlexGrid1.Col = 4
				MSFlexGrid1.Text = TabCancelCond(intcomp, 4)
				MSFlexGrid1.Col = 5
				MSFlexGrid1.Text = TabCancelCond(intcomp, 5)
			End If
		Next intcomp
		If StrFenCondition = "NameSearch" Then
			frmNameSearch3.TxtCondition.Text = strCondiCancel
			strCondition = strSqlCondiCancel
			' tabNameCond gets a copy of the saved table list, so later edits do not alter the
			' snapshot.
			tabNameCond = tabNameCondCancel.Clone()
			Proc_ActiveMenu(frmNameSearch3)
			Proc_ActiveHelp(frmNameSearch3)
			frmNameSearch3.Show()
			Me.Close()
		Else
			Proc_ActiveMenu(frmChart)
			Proc_ActiveHelp(frmChart)
			Me.Close()
		End If
	End Sub
	
	''' <summary>
	''' Removes the selected condition row and resets the built condition. It then reloads the
	''' editors from the new last row. Any previously built SQL condition and table list are
	''' discarded, so OK must be pressed again to rebuild them.
	''' </summary>
	Private Sub cmdClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClear.Click
		Dim intLastRow As Short
		
		' The current search text and SQL condition are saved first, so that cmdCancel_Click can
		' bring them back.
		If StrFenCondition = "NameSearch" Then
			strCondiCancel = frmNameSearch3.TxtCondition.Text
			strSqlCondiCancel = strCondition
		End If
		' Every table list slot is emptied and the Proc_AddTable cursor returns to 0.
		For intcomp = 0 To MAX_table
			tabNameCond(intcomp) = ""
		Next intcomp
		txtValue.Text = ""
		strCondition = ""
		intLigne2 = 0
		' With more than one data row, the selected row is removed. If row 1 is now selected, its
		' connector is blanked because the first condition has none.
		If MSFlexGrid1.Rows > 2 Then
			MSFlexGrid1.RemoveItem(MSFlexGrid1.RowSel)
			If MSFlexGrid1.RowSel = 1 Then
				MSFlexGrid1.Col = 1
				MSFlexGrid1.Row = 1
				MSFlexGrid1.Text = ""
			End If
		Else
			' With a single data row, the grid keeps its header plus one row, so the cells of row
			' 1 are blanked instead of removed.
			If MSFlexGrid1.RowSel = 1 Then
				MSFlexGrid1.Col = 0
				MSFlexGrid1.Row = 1
				MSFlexGrid1.Text = ""
				MSFlexGrid1.Col = 1
				MSFlexGrid1.Row = 1
				MSFlexGrid1.Text = ""
				MSFlexGrid1.Col = 2
				MSFlexGrid1.Row = 1
				MSFlexGrid1.Text = ""
				MSFlexGrid1.Col = 3
				MSFlexGrid1.Row = 1
				MSFlexGrid1.Text = ""
				MSFlexGrid1.Col = 4
				MSFlexGrid1.Row = 1
				MSFlexGrid1.Text = ""
				MSFlexGrid1.Col = 5
				MSFlexGrid1.Row = 1
				MSFlexGrid1.Text = ""
			End If
		End If
		' Reloads the editors from the last row. Setting txtValue.Text and the combos'
		' SelectedIndex raises their change handlers, which write back into the selected row of
		' the grid.
		intLastRow = CShort(MSFlexGrid1.Rows - 1)
		MSFlexGrid1.Row = intLastRow
		MSFlexGrid1.Col = 4
		' A null placeholder in the value cell is shown as an empty box rather than as the
		' criterion word.
		If MSFlexGrid1.Text = strNull Or MSFlexGrid1.Text = strNotNull Then
			txtValue.Text = ""
		Else
			txtValue.Text = MSFlexGrid1.Text
		End If
		MSFlexGrid1.Col = 1
		' The connector combo is usable only when the last row is not the first condition.
		If intLastRow > 1 Then
			cmbAndOr.Enabled = True
			For intcomp = 0 To cmbAndOr.Items.Count - 1
				If VB6.GetItemString(cmbAndOr, intcomp) = MSFlexGrid1.Text Then
					cmbAndOr.SelectedIndex = intcomp
					Exit For
				End If
			Next intcomp
		Else
			cmbAndOr.Enabled = False
		End If
		MSFlexGrid1.Col = 2
		' The combos are matched by display text, so with duplicate labels the first matching item
		' is selected.
		For intcomp = 0 To cmbFields.Items.Count - 1
			If VB6.GetItemString(cmbFields, intcomp) = MSFlexGrid1.Text Then
				cmbFields.SelectedIndex = intcomp
				Exit For
			End If
		Next intcomp
		MSFlexGrid1.Col = 3
		For intcomp = 0 To cmbCriter.Items.Count - 1
			If VB6.GetItemString(cmbCriter, intcomp) = MSFlexGrid1.Text Then
				cmbCriter.SelectedIndex = intcomp
				Exit For
			End If
		Next intcomp
		' If the last row has no criterion, picking from a list is disabled. Otherwise a lone row
		' loses its connector and the marker moves to the last row.
		MSFlexGrid1.Col = 3
		MSFlexGrid1.Row = MSFlexGrid1.Rows - 1
		If MSFlexGrid1.Text = "" Then
			cmdSelectfromList.Enabled = False
		Else
			If MSFlexGrid1.Rows = 2 Then
				MSFlexGrid1.Col = 1
				MSFlexGrid1.Row = 1
				MSFlexGrid1.Text = ""
			End If
			
			If MSFlexGrid1.Rows > 1 Then
				MSFlexGrid1.Col = 0
				MSFlexGrid1.Row = MSFlexGrid1.Rows - 1
				MSFlexGrid1.Text = "»"
			End If
		End If
		
	End Sub
	
	''' <summary>
	''' Validates the grid and builds the SQL condition row by row, mapping each label to
	''' TABLENAME.COLUMNNAME through columnname_labels. It stores the result and a readable summary
	''' for the calling window (name search) or in strCondChart (chart search).
	''' </summary>
	Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Dim Clause2 As String
		Dim rsFieldFind As ADODB.Recordset
		Dim strItemValue As Object
		Dim strFieldValue As Object
		Dim strSqlValue As String
		Dim strNumValue As String
		Dim strField2, strTableName As String
		Dim Clause As String
		Dim strOperator As String
		Dim intcompmax, intRow As Short
		
		'===================condition button Ok ===========================
		
		If MSFlexGrid1.Rows = 2 Then
			' A single row with no criterion means "no condition". In the name-search case the
			' empty row is saved to EnrSave and the search text is cleared. In either case the
			' form returns to the caller without building SQL.
			MSFlexGrid1.Row = 1
			MSFlexGrid1.Col = 3
			If MSFlexGrid1.Text = "" Then
				If StrFenCondition = "NameSearch" Then
					If StrFenCondition = "NameSearch" Then
						intcompmax = CShort(MSFlexGrid1.Rows - 1)
						For intcomp = 1 To intcompmax
							MSFlexGrid1.Row = intcomp
							MSFlexGrid1.Col = 1
							EnrSave.frmSetCond_Tabcond(intcomp, 1) = MSFlexGrid1.Text
							MSFlexGrid1.Col = 2
							EnrSave.frmSetCond_Tabcond(intcomp, 2) = MSFlexGrid1.Text
							MSFlexGrid1.Col = 3
							EnrSave.frmSetCond_Tabcond(intcomp, 3) = MSFlexGrid1.Text
							MSFlexGrid1.Col = 4
							EnrSave.frmSetCond_Tabcond(intcomp, 4) = MSFlexGrid1.Text
							MSFlexGrid1.Col = 5
							EnrSave.frmSetCond_Tabcond(intcomp, 5) = MSFlexGrid1.Text
						Next intcomp
					End If
					frmNameSearch3.Show()
					frmNameSearch3.TxtCondition.Text = ""
					frmNameSearch3.TxtCondition.Text = ""
					' The saved summary is set to an empty character array.
					EnrSave.frmNM3_txtCond = CType("", Char())
					Proc_ActiveMenu(frmNameSearch3)
					Proc_ActiveHelp(frmNameSearch3)
					' The name-search form is hidden rather than closed, so its grid can be shown
					' again.
					Me.Hide()
				Else
					Proc_ActiveMenu(frmChart)
					Proc_ActiveHelp(frmChart)
					Me.Close()
				End If
				Exit Sub
			End If
		End If
		
		
		' Only the last row is checked here, in the order value, criterion, field, matching the
		' checks in cmdAdd_Click.
		MSFlexGrid1.Col = 4
		MSFlexGrid1.Row = MSFlexGrid1.Rows - 1
		'This will check to make sure that a value is typed in so not to have invalid sql
		If MSFlexGrid1.Text = "" Then
			If Language = CstFrancais Then
				MsgBox("SVP. Ajouter une valeur !", MsgBoxStyle.Information)
			Else
				MsgBox("Please add a Value ! ", MsgBoxStyle.Information)
			End If
			Exit Sub
		End If
		
		MSFlexGrid1.Col = 3
		MSFlexGrid1.Row = MSFlexGrid1.Rows - 1
		'This will check to make sure that the rest of the line is completed
		If MSFlexGrid1.Text = "" Then
			If Language = CstFrancais Then
				MsgBox("SVP. Compléter la condition !", MsgBoxStyle.Information)
			Else
				MsgBox("Please complete the Condition ! ", MsgBoxStyle.Information)
			End If
			Exit Sub
		End If
		
		MSFlexGrid1.Col = 2
		MSFlexGrid1.Row = MSFlexGrid1.Rows - 1
		'This will check to make sure that the rest of the line is completed
		If MSFlexGrid1.Text = "" Then
			If Language = CstFrancais Then
				MsgBox("SVP. Compléter la condition !", MsgBoxStyle.Information)
			Else
				MsgBox("Please complete the condition ! ", MsgBoxStyle.Information)
			End If
			Exit Sub
		End If
		
		
		
		' Clause accumulates the SQL and strItemValue the readable text. Each row wraps everything
		' built so far in parentheses, so the grouping nests to the left. For example, rows "Age
		' Equals 5" (type N) and "And Name Contains x" give roughly (( T.AGE = 5) and T.NAME like
		' "%x%").
		Clause = ""
		strItemValue = ""
		rsFieldFind = New ADODB.Recordset
		' The whole label table is opened once and rewound for every row.
		rsFieldFind.Open("select * from columnname_labels", ConnZensanix)
		rsFieldFind.MoveFirst()
		For intRow = 1 To MSFlexGrid1.Rows - 1
			MSFlexGrid1.Row = intRow
			' proc_FindType sets TypeChamp from the row at RowSel. Row has just been set to
			' intRow, and the quoting below depends on the type found.
			Call proc_FindType()
			MSFlexGrid1.Col = 4
			strFieldValue = MSFlexGrid1.Text & " "
			' The trailing space makes an empty cell read as " ". An empty value in any row
			' abandons the build with an empty condition and hides the form.
			If strFieldValue = " " Then
				strCondition = ""
				Me.Hide()
				rsFieldFind.Close()
				Exit Sub
			End If
			' Double quotes inside the value are doubled for text literals. For example, O"Neil
			' becomes O""Neil.
			strSqlValue = Replace(MSFlexGrid1.Text, Chr(34), Chr(34) & Chr(34))
			' Gives the value unquoted when it parses as an invariant-culture number, and quoted
			' otherwise. For example, "12.5" stays 12.5, while "1,5" becomes "1,5" in quotes.
			strNumValue = Func_NumericLiteral(CStr(strFieldValue))
			'Get the and~or
			MSFlexGrid1.Col = 1
			' French connectors are translated, so the SQL always gets and/or. Row 1 has an empty
			' connector, which leaves only spaces.
			Clause2 = LCase(MSFlexGrid1.Text)
			If Clause2 = "et" Then
				Clause2 = "and"
			ElseIf Clause2 = "ou" Then 
				Clause2 = "or"
			End If
			Clause = Clause & " " & Clause2 & " "
			' The readable summary keeps the connector as displayed, not the translated SQL
			' keyword.
			strItemValue = strItemValue & MSFlexGrid1.Text & " "
			'Get the Fields
			'gives Table Name
			MSFlexGrid1.Col = 5
			strField2 = MSFlexGrid1.Text
			' Turns the table label from column 5 into a table name.
			strTableName = Func_Find_Name_Table(strField2)
			
			' When neither the level-2 table nor the level-1 label belongs to the met family, a
			' field of met or Table_Nmet is looked up under met_p or Table_Nmet_p.
			If strSelectedName_niv2 <> "met" And strSelectedName_niv2 <> Table_Nmet Then
				If strSelectedName_niv1 <> Label_met2 And strSelectedName_niv1 <> Label_nmet2 Then
					If strTableName = "met" Then
						strTableName = "met_p"
					Else
						If strTableName = Table_Nmet Then
							strTableName = Table_Nmet_p
						End If
					End If
				End If
			End If

			' The same substitution for popctr and Table_POPCTRRA, which are looked up under their
			' _p names when neither level selection is of that family.
			If strSelectedName_niv2 <> "popctr" And strSelectedName_niv2 <> Table_POPCTRRA Then
				If strSelectedName_niv1 <> Label_PopCtr2 And strSelectedName_niv1 <> Label_PopCtr_Ra2 Then
					If strTableName = "popctr" Then
						strTableName = "popctr_p"
					Else
						If strTableName = Table_POPCTRRA Then
							strTableName = Table_POPCTRRA_p
						End If
					End If
				End If
			End If
			
			
			'Get the fields
			MSFlexGrid1.Col = 2
			
			rsFieldFind.MoveFirst()
			
			' Finds the label (French or English, by Language) together with the resolved table.
			' On a match it appends TABLENAME.COLUMNNAME and records the table for the join list.
			' Without a match, nothing is appended for the column.
			Do Until rsFieldFind.EOF
				If Language = CstFrancais Then
					If rsFieldFind.Fields("FRENCHLABEL").Value = MSFlexGrid1.Text And rsFieldFind.Fields("TABLENAME").Value = strTableName Then
						Clause = Clause & rsFieldFind.Fields("TABLENAME").Value & "." & rsFieldFind.Fields("COLUMNNAME").Value & " "
						'check all headers if a table has been select
						Call Proc_AddTable(rsFieldFind.Fields("TABLENAME").Value)
						Exit Do
					End If
				Else
					If rsFieldFind.Fields("ENGLISHLABEL").Value = MSFlexGrid1.Text And rsFieldFind.Fields("TABLENAME").Value = strTableName Then
						Clause = Clause & rsFieldFind.Fields("TABLENAME").Value & "." & rsFieldFind.Fields("COLUMNNAME").Value & " "
						'check all headers if a table has been select
						Call Proc_AddTable(rsFieldFind.Fields("TABLENAME").Value)
						Exit Do
					End If
				End If
				rsFieldFind.MoveNext()
			Loop 
			'gives operator
			
			strItemValue = strItemValue & MSFlexGrid1.Text & " "
			MSFlexGrid1.Col = 3
			strOperator = MSFlexGrid1.Text
			' Comparison operators wrap the accumulated clause in parentheses. Text fields
			' (TypeChamp "T") get the doubled-quote value in double quotes, and other types get
			' Func_NumericLiteral's form.
			If strOperator = strEquale Then
				If TypeChamp = "T" Then
					Clause = " (" & Clause & " = " & Chr(34) & strSqlValue & Chr(34) & ")"
				Else
					Clause = "  (" & Clause & " = " & strNumValue & ")"
				End If
			ElseIf strOperator = strNonEquale Then 
				If TypeChamp = "T" Then
					Clause = "  (" & Clause & " <> " & Chr(34) & strSqlValue & Chr(34) & ")"
				Else
					Clause = "  (" & Clause & " <> " & strNumValue & ")"
				End If
			ElseIf strOperator = ">" Then 
				If TypeChamp <> "T" Then
					Clause = "  (" & Clause & " > " & strNumValue & ")"
				Else
					Clause = "  (" & Clause & " > " & Chr(34) & strSqlValue & Chr(34) & ")"
				End If
			ElseIf strOperator = "<" Then 
				If TypeChamp <> "T" Then
					Clause = "  (" & Clause & " < " & strNumValue & ")"
				Else
					Clause = "  (" & Clause & " < " & Chr(34) & strSqlValue & Chr(34) & ")"
				End If
			ElseIf strOperator = "<=" Then 
				If TypeChamp <> "T" Then
					Clause = "  (" & Clause & " <= " & strNumValue & ")"
				Else
					Clause = "  (" & Clause & " <= " & Chr(34) & strSqlValue & Chr(34) & ")"
				End If
			ElseIf strOperator = ">=" Then 
				If TypeChamp <> "T" Then
					Clause = "  (" & Clause & " >= " & strNumValue & ")"
				Else
					Clause = "  (" & Clause & " >= " & Chr(34) & strSqlValue & Chr(34) & ")"
				End If
			ElseIf strOperator = StrContient Then 
				' Contains matches the trimmed value anywhere, using % wildcards, and adds no
				' parentheses.
				Clause = Clause & " like " & Chr(34) & "%" & Trim(strSqlValue) & "%" & Chr(34)
			ElseIf strOperator = strNotNull Then 
				' The null tests ignore the value cell, which only holds the placeholder.
				Clause = Clause & " is not null "
			ElseIf strOperator = strNull Then 
				Clause = Clause & " is  null "
			End If
			' Column 3 is current here, so the criterion is added to the summary. The value
			' follows only when it is not a null placeholder, which would repeat the criterion.
			If Trim(strFieldValue) <> Trim(strNotNull) And Trim(strFieldValue) <> Trim(strNull) Then
				strItemValue = strItemValue & MSFlexGrid1.Text & " " & strFieldValue & " "
			Else
				strItemValue = strItemValue & MSFlexGrid1.Text & " "
			End If
		Next intRow
		If StrFenCondition = "NameSearch" Then
			' The name-search condition wraps the whole clause once more.
			strCondition = " (" & Clause & ")"
			'Save the condition in enrsave forsearch except frmnamesearch3_cmdsearch
			'********condition de recherche 1
			For intcomp = 0 To MAX_condition
				' Saved conditions are cleared first, then rows 1 onward are copied from the grid,
				' columns 1 to 5.
				If Not EnrSave.frmSetCond_Tabcond(intcomp, 2) = "" Then
					EnrSave.frmSetCond_Tabcond(intcomp, 0) = ""
					EnrSave.frmSetCond_Tabcond(intcomp, 1) = ""
					EnrSave.frmSetCond_Tabcond(intcomp, 2) = ""
					EnrSave.frmSetCond_Tabcond(intcomp, 3) = ""
					EnrSave.frmSetCond_Tabcond(intcomp, 4) = ""
					EnrSave.frmSetCond_Tabcond(intcomp, 5) = ""
				End If
			Next intcomp
			intcompmax = CShort(MSFlexGrid1.Rows - 1)
			For intcomp = 1 To intcompmax
				MSFlexGrid1.Row = intcomp
				MSFlexGrid1.Col = 1
				EnrSave.frmSetCond_Tabcond(intcomp, 1) = MSFlexGrid1.Text
				MSFlexGrid1.Col = 2
				EnrSave.frmSetCond_Tabcond(intcomp, 2) = MSFlexGrid1.Text
				MSFlexGrid1.Col = 3
				EnrSave.frmSetCond_Tabcond(intcomp, 3) = MSFlexGrid1.Text
				MSFlexGrid1.Col = 4
				EnrSave.frmSetCond_Tabcond(intcomp, 4) = MSFlexGrid1.Text
				MSFlexGrid1.Col = 5
				EnrSave.frmSetCond_Tabcond(intcomp, 5) = MSFlexGrid1.Text
			Next intcomp
			' When row 1 has no field, the condition, summary, table list and saved rows are all
			' reset. The saved-row clearing stops at the first entry whose field is empty.
			MSFlexGrid1.Col = 2
			MSFlexGrid1.Row = 1
			If MSFlexGrid1.Text = "" Then
				strCondition = ""
				strItemValue = ""
				For intcomp = 0 To MAX_table
					tabNameCond(intcomp) = ""
				Next intcomp
				For intcomp = 0 To MAX_condition
					If Not EnrSave.frmSetCond_Tabcond(intcomp, 2) = "" Then
						EnrSave.frmSetCond_Tabcond(intcomp, 0) = ""
						EnrSave.frmSetCond_Tabcond(intcomp, 1) = ""
						EnrSave.frmSetCond_Tabcond(intcomp, 2) = ""
						EnrSave.frmSetCond_Tabcond(intcomp, 3) = ""
						EnrSave.frmSetCond_Tabcond(intcomp, 4) = ""
						EnrSave.frmSetCond_Tabcond(intcomp, 5) = ""
					Else
						Exit For
					End If
				Next intcomp
			End If
			' The condition and summary are stored as character arrays in EnrSave and the summary
			' is shown on the name-search form.
			EnrSave.frmNM3_cond = CType(strCondition, Char())
			EnrSave.frmNM3_txtCond = CType(strItemValue, Char())
			frmNameSearch3.TxtCondition.Text = CStr(strItemValue)
			frmNameSearch3.Show()
			Proc_ActiveMenu(frmNameSearch3)
			Proc_ActiveHelp(frmNameSearch3)
			If MSFlexGrid1.Rows > 1 Then
				MSFlexGrid1.Col = 0
				MSFlexGrid1.Row = MSFlexGrid1.Rows - 1
				MSFlexGrid1.Text = "»"
			End If
			Me.Hide()
		ElseIf StrFenCondition = "ChartSearch" Then 
			' The chart condition gets one pair of parentheses and is emptied when row 1 has no
			' field.
			strCondChart = "(" & Clause & ")"
			MSFlexGrid1.Col = 2
			MSFlexGrid1.Row = 1
			If MSFlexGrid1.Text = "" Then
				strCondChart = ""
			End If
			Me.Close()
		End If
		rsFieldFind.Close()
	End Sub
	
	''' <summary>
	''' Opens a pick list of the distinct values that the selected row's field holds in its table.
	''' For some lookup columns a description column is joined in from the matching type table. The
	''' list is shown in FrmSelectFromList, centred in the main window.
	''' </summary>
	Private Sub cmdSelectfromList_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelectfromList.Click
		Dim DBData As New System.Data.OleDb.OleDbDataAdapter
		Dim dt As New System.Data.DataTable
		Dim strTableLabel As String
		Dim strFieldName As String
		Dim strTableName As String
		Dim rsSelectlist As ADODB.Recordset
		
		MSFlexGrid1.Col = 3
		MSFlexGrid1.Row = MSFlexGrid1.Rows - 1
		
		MSFlexGrid1.Col = 2
		MSFlexGrid1.Row = MSFlexGrid1.Rows - 1
		' Nothing is listed while the last row has no field.
		If MSFlexGrid1.Text = "" Then
			Exit Sub
		End If
		strFieldName = ""
		rsSelectlist = New ADODB.Recordset
		
		MSFlexGrid1.Row = MSFlexGrid1.RowSel
		MSFlexGrid1.Col = 5
		strTableLabel = MSFlexGrid1.Text
		strTableName = Func_Find_Name_Table(strTableLabel)
		
		MSFlexGrid1.Col = 2
		' Finds the column name for the label and table. It keeps a trailing space, which is why
		' the column tests below trim it.
		rsSelectlist.Open("select * from columnname_labels", ConnZensanix)
		rsSelectlist.MoveFirst()
		While Not rsSelectlist.EOF
			If Language = CstFrancais Then
				If rsSelectlist.Fields("FRENCHLABEL").Value = MSFlexGrid1.Text And rsSelectlist.Fields("TABLENAME").Value = strTableName Then
					strFieldName = rsSelectlist.Fields("COLUMNNAME").Value & " "
					Exit While
				End If
			Else
				If rsSelectlist.Fields("ENGLISHLABEL").Value = MSFlexGrid1.Text And rsSelectlist.Fields("TABLENAME").Value = strTableName Then
					strFieldName = rsSelectlist.Fields("COLUMNNAME").Value & " "
					Exit While
				End If
			End If
			rsSelectlist.MoveNext()
		End While
		rsSelectlist.Close()
		
		RecSelctField = New ADODB.Recordset
		RecSelctField.CursorLocation = ADODB.CursorLocationEnum.adUseClient
		' Each known lookup column is joined to its type table on its type key. Most use FDESC for
		' French and DESC otherwise, while cdtype and csdtype always use DESC.
		If Trim(LCase(strFieldName)) = "cdtype" Then
			RecSelctField.Open("Select Distinct " & strFieldName & ", " & "cdtype.DESC as description from " & strTableName & "," & "cdtype where " & strTableName & ".cdtype=cdtype.type order by 1", ConnZensanix, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
			
			' The ADODB recordset is copied into a DataTable so the DataGridView can bind to it.
			DBData.Fill(dt, RecSelctField)
			FrmSelectFromList.DataGridView1.DataSource = dt
			FrmSelectFromList.DataGridView1.Columns(0).HeaderText = cmbFields.Text
			' Column widths are derived from the grid width in twips minus a fixed amount, then
			' converted back to pixels.
			FrmSelectFromList.DataGridView1.Columns(0).Width = CInt(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(FrmSelectFromList.DataGridView1.Width) - 4250))
			FrmSelectFromList.DataGridView1.Columns(1).Width = CInt(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(FrmSelectFromList.DataGridView1.Width) - 1250))
			
		ElseIf Trim(LCase(strFieldName)) = "csdtype" Then 
			RecSelctField.Open("Select Distinct " & strFieldName & ", " & "csdtype.DESC as description from " & strTableName & ",csdtype where " & strTableName & ".csdtype=csdtype.type order by 1", ConnZensanix, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)

			DBData.Fill(dt, RecSelctField)
			FrmSelectFromList.DataGridView1.DataSource = dt
			FrmSelectFromList.DataGridView1.Columns(0).HeaderText = cmbFields.Text
			FrmSelectFromList.DataGridView1.Columns(0).Width = CInt(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(FrmSelectFromList.DataGridView1.Width) - 4250))
			FrmSelectFromList.DataGridView1.Columns(1).Width = CInt(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(FrmSelectFromList.DataGridView1.Width) - 1250))
			
		ElseIf Trim(LCase(strFieldName)) = "popctr_ra_type" Then 
			If Language = CstFrancais Then
				RecSelctField.Open("Select Distinct " & strFieldName & ", " & "POPCTR_RA_TYPE.FDESC" & " as description from " & strTableName & "," & "POPCTR_RA_TYPE where " & strTableName & ".POPCTR_RA_TYPE=POPCTR_RA_TYPE.type order by 1", ConnZensanix, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
			Else
				RecSelctField.Open("Select Distinct " & strFieldName & ", " & "POPCTR_RA_TYPE.DESC as description from " & strTableName & "," & "POPCTR_RA_TYPE where " & strTableName & ".POPCTR_RA_TYPE=POPCTR_RA_TYPE.type order by 1", ConnZensanix, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
			End If
			DBData.Fill(dt, RecSelctField)
			FrmSelectFromList.DataGridView1.DataSource = dt
			FrmSelectFromList.DataGridView1.Columns(0).HeaderText = cmbFields.Text
			FrmSelectFromList.DataGridView1.Columns(0).Width = CInt(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(FrmSelectFromList.DataGridView1.Width) - 4250))
			FrmSelectFromList.DataGridView1.Columns(1).Width = CInt(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(FrmSelectFromList.DataGridView1.Width) + 2000))
			
		ElseIf Trim(LCase(strFieldName)) = "sactype" Then 
			If Language = CstFrancais Then
				RecSelctField.Open("Select Distinct " & strFieldName & ", " & "sactype.FDESC as description from " & strTableName & ",sactype where " & strTableName & ".sactype=sactype.type order by 1", ConnZensanix, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
			Else
				RecSelctField.Open("Select Distinct " & strFieldName & ", " & "sactype.DESC as description from " & strTableName & ",sactype where " & strTableName & ".sactype=sactype.type order by 1", ConnZensanix, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
			End If
			DBData.Fill(dt, RecSelctField)
			FrmSelectFromList.DataGridView1.DataSource = dt
			FrmSelectFromList.DataGridView1.Columns(0).HeaderText = cmbFields.Text
			FrmSelectFromList.DataGridView1.Columns(0).Width = CInt(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(FrmSelectFromList.DataGridView1.Width) - 4250))
			FrmSelectFromList.DataGridView1.Columns(1).Width = CInt(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(FrmSelectFromList.DataGridView1.Width) + 2000))
			
		ElseIf Trim(UCase(strFieldName)) = "LOCATOR_SOURCE" Then 
			If Language = CstFrancais Then
				RecSelctField.Open("Select Distinct " & strTableName & "." & strFieldName & ", " & "LOCATOR_SOURCE_TYPE.FDESC as description from " & strTableName & ",LOCATOR_SOURCE_TYPE where " & strTableName & ".LOCATOR_SOURCE=LOCATOR_SOURCE_TYPE.LOCATOR_SOURCE order by 1", ConnZensanix, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
			Else
				RecSelctField.Open("Select Distinct " & strTableName & "." & strFieldName & ", " & "LOCATOR_SOURCE_TYPE.DESC as description from " & strTableName & ",LOCATOR_SOURCE_TYPE where " & strTableName & ".LOCATOR_SOURCE=LOCATOR_SOURCE_TYPE.LOCATOR_SOURCE order by 1", ConnZensanix, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
			End If
			DBData.Fill(dt, RecSelctField)
			FrmSelectFromList.DataGridView1.DataSource = dt
			FrmSelectFromList.DataGridView1.Columns(0).HeaderText = cmbFields.Text
			FrmSelectFromList.DataGridView1.Columns(0).Width = CInt(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(FrmSelectFromList.DataGridView1.Width) - 3750))
			FrmSelectFromList.DataGridView1.Columns(1).Width = CInt(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(FrmSelectFromList.DataGridView1.Width) + 2000))
			
		ElseIf Trim(UCase(strFieldName)) = "DISSOLVED_GA" Then 
			If Language = CstFrancais Then
				RecSelctField.Open("Select Distinct " & strTableName & "." & strFieldName & ", " & "DISSOLVED_GA_TYPE.FDESC as description from " & strTableName & ",DISSOLVED_GA_TYPE where " & strTableName & ".DISSOLVED_GA=DISSOLVED_GA_TYPE.DISSOLVED_GA order by 1", ConnZensanix, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
			Else
				RecSelctField.Open("Select Distinct " & strTableName & "." & strFieldName & ", " & "DISSOLVED_GA_TYPE.DESC as description from " & strTableName & ",DISSOLVED_GA_TYPE where " & strTableName & ".DISSOLVED_GA=DISSOLVED_GA_TYPE.DISSOLVED_GA order by 1", ConnZensanix, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
			End If
			DBData.Fill(dt, RecSelctField)
			FrmSelectFromList.DataGridView1.DataSource = dt
			FrmSelectFromList.DataGridView1.Columns(0).HeaderText = cmbFields.Text
			FrmSelectFromList.DataGridView1.Columns(0).Width = CInt(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(FrmSelectFromList.DataGridView1.Width) - 3750))
			FrmSelectFromList.DataGridView1.Columns(1).Width = CInt(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(FrmSelectFromList.DataGridView1.Width) + 2000))
			
		ElseIf Trim(UCase(strFieldName)) = "DPLTYPE" Then 
			If Language = CstFrancais Then
				RecSelctField.Open("Select Distinct " & strTableName & "." & strFieldName & ", " & "DPLTYPE.FDESC as description from " & strTableName & ",DPLTYPE" & " where " & strTableName & ".DPLTYPE=DPLTYPE.TYPE order by 1", ConnZensanix, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
			Else
				RecSelctField.Open("Select Distinct " & strTableName & "." & strFieldName & ", " & "DPLTYPE.DESC as description from " & strTableName & ",DPLTYPE" & " where " & strTableName & ".DPLTYPE=DPLTYPE.TYPE order by 1", ConnZensanix, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
			End If
			DBData.Fill(dt, RecSelctField)
			FrmSelectFromList.DataGridView1.DataSource = dt
			FrmSelectFromList.DataGridView1.Columns(0).HeaderText = cmbFields.Text
			FrmSelectFromList.DataGridView1.Columns(0).Width = CInt(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(FrmSelectFromList.DataGridView1.Width) - 3750))
			FrmSelectFromList.DataGridView1.Columns(1).Width = CInt(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(FrmSelectFromList.DataGridView1.Width) + 2000))
		Else
			' Columns without a type table get a single column of distinct values.
			RecSelctField.Open("Select Distinct " & strFieldName & " from " & strTableName & " order by 1 ", ConnZensanix, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
			DBData.Fill(dt, RecSelctField)
			FrmSelectFromList.DataGridView1.DataSource = dt
			FrmSelectFromList.DataGridView1.Columns(0).HeaderText = cmbFields.Text
			FrmSelectFromList.DataGridView1.Columns(0).Width = CInt(VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(FrmSelectFromList.DataGridView1.Width) - 550))
			
		End If
		FrmSelectFromList.DataGridView1.Refresh()
		' Centres the list on MDIMain before showing it as an MDI child.
		FrmSelectFromList.SetBounds(CInt(VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(MDIMain.Width) - VB6.PixelsToTwipsX(FrmSelectFromList.Width)) / 2)), CInt(VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(MDIMain.Height) - VB6.PixelsToTwipsY(FrmSelectFromList.Height)) / 2)), 0, 0, BoundsSpecified.Location)
		FrmSelectFromList.MdiParent = MDIMain
		FrmSelectFromList.Show()
	End Sub
	
	''' <summary>
	''' Sets up the form: labels in the current language, criterion and connector combos, the field
	''' list, and a first condition row built from the combos' initial selections.
	''' </summary>
	Private Sub frmSetCond_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Width = CInt(VB6.TwipsToPixelsX(9720))
		Width = 702
		Me.MdiParent = MDIMain
		' With BoolLargTxt set, the buttons and grid use a smaller bold font and the grid and form
		' are narrowed.
		If BoolLargTxt = True Then
			cmdSelectfromList.Font = New System.Drawing.Font("Tahoma", 7, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			cmdAdd.Font = New System.Drawing.Font("Tahoma", 7, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			cmdClear.Font = New System.Drawing.Font("Tahoma", 7, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			cmdOK.Font = New System.Drawing.Font("Tahoma", 7, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			cmdCancel.Font = New System.Drawing.Font("Tahoma", 7, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			MSFlexGrid1.Font = New System.Drawing.Font("Tahoma", 7, FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			MSFlexGrid1.Width = 600
			MSFlexGrid1.Height = 127
			Width = 650
		End If
		
		' Labels must be set before the combos are filled, because the combo items are the
		' localized operator words.
		If Language = CstFrancais Then
			Call Proc_LabelFrancais()
		Else
			Call Proc_LabelEnglish()
		End If
		' Setting SelectedIndex to 0 raises cmbCriter_SelectedIndexChanged, which writes the first
		' criterion into row 1.
		With cmbCriter
			'********parameters add texts
			.Items.Add(strEquale)
			.Items.Add(strNonEquale)
			.Items.Add(">")
			.Items.Add("<")
			.Items.Add(">=")
			.Items.Add("<=")
			.Items.Add(StrContient)
			.Items.Add(strNotNull)
			.Items.Add(strNull)
			.SelectedIndex = 0
		End With
		With cmbAndOr
			.Items.Add(strAnd)
			.Items.Add(strOr)
			.SelectedIndex = 0
		End With
		' Fills cmbFields and TablFields and selects the first field. This raises
		' cmbFields_SelectedIndexChanged for row 1.
		Call Proc_updateFields()
		' Row 1 starts with the marker, no connector (it is the first condition), the selected
		' field and criterion, and that field's table label.
		MSFlexGrid1.Row = 1
		MSFlexGrid1.Col = 0
		MSFlexGrid1.Text = "»"
		MSFlexGrid1.Col = 1
		MSFlexGrid1.Row = 1
		MSFlexGrid1.Text = ""
		MSFlexGrid1.Col = 2
		MSFlexGrid1.Row = 1
		MSFlexGrid1.Text = cmbFields.Text
		MSFlexGrid1.Col = 3
		MSFlexGrid1.Row = 1
		MSFlexGrid1.Text = cmbCriter.Text
		MSFlexGrid1.Col = 4
		MSFlexGrid1.Row = 1
		MSFlexGrid1.Col = 5
		MSFlexGrid1.Row = 1
		MSFlexGrid1.Text = Func_Find_LabelName_Table(UCase(TablFields(cmbFields.SelectedIndex, 0)))
		MSFlexGrid1.ColWidth(0) = 300
		MSFlexGrid1.ColWidth(1) = 1000
		MSFlexGrid1.ColWidth(2) = 2000
		MSFlexGrid1.ColWidth(3) = 1500
		MSFlexGrid1.ColWidth(4) = 2500
		MSFlexGrid1.ColWidth(5) = 2000
		
		Proc_ActiveHelp(Me)
	End Sub
	
	''' <summary>
	''' Rebuilds the criterion list without the two null criteria and selects Equals (or its French
	''' form). This raises cmbCriter_SelectedIndexChanged.
	''' </summary>
	Public Sub Proc_updateCmbCriter()
		cmbCriter.Items.Clear()
		With cmbCriter
			.Items.Add(strEquale)
			.Items.Add(strNonEquale)
			.Items.Add(">")
			.Items.Add("<")
			.Items.Add(">=")
			.Items.Add("<=")
			.Items.Add(StrContient)
			.SelectedIndex = 0
		End With
	End Sub

	''' <summary>
	''' Fills cmbFields with labels from COLUMNNAME_LABELS in DISPLAY_ORDER, writing each field's
	''' table and type to TablFields at the same index. Name search lists the level-2 table first,
	''' then every other table offered by frmNameSearch3.cmbLevel1. Chart search lists the table of
	''' the current option tab.
	''' </summary>
	Public Sub Proc_updateFields()
		Dim rs As ADODB.Recordset
		Dim z, i, intFieldRow, intSavedLevel As Short
		Dim intTabIndex As Short


		Dim ColNameFields As String
		If StrFenCondition = "NameSearch" Then
			ColNameFields = strSelectedName_niv2
			For i = 0 To MAX_table
				If tabTableName(i, 0) = ColNameFields Then
					z = i
					Exit For
				End If
			Next i
			' A name whose third character is a space is cut to its first two characters, for
			' example "AB xyz" becomes "AB".
			If Mid(ColNameFields, 3, 1) = " " Then
				ColNameFields = Microsoft.VisualBasic.Left(ColNameFields, 2)
			End If
			rs = New ADODB.Recordset
			rs.CursorLocation = ADODB.CursorLocationEnum.adUseClient
			rs.Open(" Select * from  COLUMNNAME_LABELS where TABLENAME= '" & UCase(ColNameFields) & "' order by DISPLAY_ORDER", ConnZensanix, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
			rs.MoveFirst()
			Do Until rs.EOF
				If Language = CstFrancais Then
					Me.cmbFields.Items.Add(rs.Fields("FRENCHLABEL").Value)
					' TablFields is written at the same position as the combo item just added.
					' This keeps the two in step for cmbFields_SelectedIndexChanged.
					TablFields(intFieldRow, 0) = ColNameFields
					TablFields(intFieldRow, 1) = rs.Fields("TYPE").Value
					intFieldRow = intFieldRow + 1
				Else
					Me.cmbFields.Items.Add(rs.Fields("ENGLISHLABEL").Value)
					TablFields(intFieldRow, 0) = ColNameFields
					TablFields(intFieldRow, 1) = rs.Fields("TYPE").Value
					intFieldRow = intFieldRow + 1
				End If
				rs.MoveNext()
			Loop
			rs.Close()
			' Remembers the current level-1 selection so it can be restored after the loop below
			' changes it.
			For intcomp = 0 To frmNameSearch3.cmbLevel1.Items.Count - 1
				If frmNameSearch3.cmbLevel1.SelectedIndex = intcomp Then
					intSavedLevel = intcomp
					Exit For
				End If
			Next intcomp
			' Each level-1 entry is selected in turn to read its table name. Tables equal to the
			' level-2 table are skipped because their fields are already listed.
			For intcomp = 0 To frmNameSearch3.cmbLevel1.Items.Count - 1
				frmNameSearch3.cmbLevel1.SelectedIndex = intcomp
				ColNameFields = func_FindNameTable(frmNameSearch3.cmbLevel1.Text)
				If ColNameFields <> strSelectedName_niv2 Then
					For i = 0 To MAX_table
						If tabTableName(i, 0) = ColNameFields Then
							z = i
							Exit For
						End If
					Next i
					If Mid(ColNameFields, 3, 1) = " " Then
						ColNameFields = Microsoft.VisualBasic.Left(ColNameFields, 2)
					End If
					rs = New ADODB.Recordset
					rs.CursorLocation = ADODB.CursorLocationEnum.adUseClient
					rs.Open(" Select * from  COLUMNNAME_LABELS where TABLENAME= '" & UCase(ColNameFields) & "' order by DISPLAY_ORDER", ConnZensanix, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
					rs.MoveFirst()
					Do Until rs.EOF
						If Language = CstFrancais Then
							Me.cmbFields.Items.Add(rs.Fields("FRENCHLABEL").Value)
							TablFields(intFieldRow, 0) = ColNameFields
							TablFields(intFieldRow, 1) = rs.Fields("TYPE").Value
							intFieldRow = intFieldRow + 1
						Else
							Me.cmbFields.Items.Add(rs.Fields("ENGLISHLABEL").Value)
							TablFields(intFieldRow, 0) = ColNameFields
							TablFields(intFieldRow, 1) = rs.Fields("TYPE").Value
							intFieldRow = intFieldRow + 1
						End If
						rs.MoveNext()
					Loop
					rs.Close()
				End If
			Next intcomp
			Me.cmbFields.SelectedIndex = 0
			' Restores the level-1 selection that was changed while collecting the other tables.
			frmNameSearch3.cmbLevel1.SelectedIndex = intSavedLevel
		ElseIf StrFenCondition = "ChartSearch" Then
			'if it is chartSearch
			intTabIndex = formOptionChart.tabOption.SelectedItem.Index
			' Finds the TabCas entry whose caption (column 1 or 3) matches the selected option
			' tab. Its column 0 gives the table.
			For i = 0 To maxTabCas
				If formOptionChart.tabOption.Tabs(intTabIndex).Caption = TabCas(i, 1) Or formOptionChart.tabOption.Tabs(intTabIndex).Caption = TabCas(i, 3) Then
					Exit For
				End If
			Next
			rs = New ADODB.Recordset
			rs.CursorLocation = ADODB.CursorLocationEnum.adUseClient
			rs.Open(" Select * from  COLUMNNAME_LABELS where TABLENAME= '" & UCase(Func_Vrif_Name(TabCas(i, 0))) & "' order by DISPLAY_ORDER", ConnZensanix, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
			rs.MoveFirst()
			Do Until rs.EOF
				If Language = CstFrancais Then
					Me.cmbFields.Items.Add(rs.Fields("FRENCHLABEL").Value)
					' Only the table name is kept for chart fields. Their type is read later by
					' proc_FindType.
					TablFields(intFieldRow, 0) = Func_Vrif_Name(TabCas(i, 0))
					intFieldRow = intFieldRow + 1
				Else
					Me.cmbFields.Items.Add(rs.Fields("ENGLISHLABEL").Value)
					TablFields(intFieldRow, 0) = Func_Vrif_Name(TabCas(i, 0))
					intFieldRow = intFieldRow + 1
				End If
				rs.MoveNext()
			Loop
			rs.Close()
			cmbFields.SelectedIndex = 0
		End If
	End Sub
	
	''' <summary>
	''' Gives the SQL literal for a non-text comparison value.
	''' </summary>
	Private Function Func_NumericLiteral(ByVal strValue As String) As String
		Dim dblValue As Double
		' Parsing uses the invariant culture, so only '.' counts as the decimal point. For
		' example, "3.5" and "1e3" stay bare.
		If Double.TryParse(Trim(strValue), NumberStyles.Float, CultureInfo.InvariantCulture, dblValue) Then
			Return Trim(strValue)
		End If
		' Anything else becomes a double-quoted string with inner quotes doubled, so a non-numeric
		' entry still yields a valid literal.
		Return Chr(34) & Replace(Trim(strValue), Chr(34), Chr(34) & Chr(34)) & Chr(34)
	End Function
	
	''' <summary>
	''' Adds a table to the list of tables used by the condition, once only.
	''' </summary>
	Public Sub Proc_AddTable(ByRef strTab As String)
		Dim Add_ok As Boolean
		Add_ok = False
		For intcomp = 0 To MAX_table
			' Every slot up to MAX_table is scanned, so a table already present anywhere is not
			' added twice.
			If tabNameCond(intcomp) = strTab Then Add_ok = True
		Next intcomp
		' New tables go to the slot at intLigne2, which then moves forward.
		If Add_ok = False Then
			tabNameCond(intLigne2) = strTab
			intLigne2 = intLigne2 + 1
		End If
	End Sub
	
	''' <summary>
	''' Moves the marker to the clicked row and loads its connector, field, criterion and value into
	''' the editors. This happens only when the last row is complete.
	''' </summary>
	Private Sub MSFlexGrid1_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MSFlexGrid1.ClickEvent
		Dim tmpRow As Short
		' The clicked row is captured before the checks below move Row to the last row.
		tmpRow = MSFlexGrid1.RowSel
		'===================verifications
		MSFlexGrid1.Col = 4
		' A new row cannot be left while incomplete: the last row's value, criterion and field are
		' checked in that order.
		MSFlexGrid1.Row = MSFlexGrid1.Rows - 1
		If MSFlexGrid1.Text = "" Then
			If Language = CstFrancais Then
				MsgBox("SVP. Ajouter une valeur !", MsgBoxStyle.Information)
			Else
				MsgBox("Please add a Value ! ", MsgBoxStyle.Information)
			End If
			Exit Sub
		End If
		
		MSFlexGrid1.Col = 3
		If MSFlexGrid1.Text = "" Then
			If Language = CstFrancais Then
				MsgBox("SVP. Compléter la condition !", MsgBoxStyle.Information)
			Else
				MsgBox("Please complete the Condition ! ", MsgBoxStyle.Information)
			End If
			Exit Sub
		End If
		
		MSFlexGrid1.Col = 2
		If MSFlexGrid1.Text = "" Then
			If Language = CstFrancais Then
				MsgBox("SVP. Compléter la condition !", MsgBoxStyle.Information)
			Else
				MsgBox("Please complete the condition ! ", MsgBoxStyle.Information)
			End If
			Exit Sub
		End If
		
		'============================
		MSFlexGrid1.Col = 0
		' The marker is cleared from every row, then set on the clicked row.
		For intcomp = 0 To MSFlexGrid1.Rows - 1
			MSFlexGrid1.Row = intcomp
			MSFlexGrid1.Text = ""
		Next intcomp
		
		MSFlexGrid1.Row = tmpRow
		MSFlexGrid1.Text = "»"
		
		
		MSFlexGrid1.Col = 4
		' A null placeholder is shown as an empty value box.
		If MSFlexGrid1.Text = strNull Or MSFlexGrid1.Text = strNotNull Then
			txtValue.Text = ""
		Else
			txtValue.Text = MSFlexGrid1.Text
		End If
		MSFlexGrid1.Col = 1
		' The connector combo is disabled for row 1, which never has a connector.
		If tmpRow > 1 Then
			cmbAndOr.Enabled = True
			For intcomp = 0 To cmbAndOr.Items.Count - 1
				If VB6.GetItemString(cmbAndOr, intcomp) = MSFlexGrid1.Text Then
					cmbAndOr.SelectedIndex = intcomp
					Exit For
				End If
			Next intcomp
		Else
			cmbAndOr.Enabled = False
		End If
		MSFlexGrid1.Col = 2
		' The combos are selected by text, and their change handlers then write those texts back
		' into the selected row.
		For intcomp = 0 To cmbFields.Items.Count - 1
			If VB6.GetItemString(cmbFields, intcomp) = MSFlexGrid1.Text Then
				cmbFields.SelectedIndex = intcomp
				Exit For
			End If
		Next intcomp
		MSFlexGrid1.Col = 3
		For intcomp = 0 To cmbCriter.Items.Count - 1
			If VB6.GetItemString(cmbCriter, intcomp) = MSFlexGrid1.Text Then
				cmbCriter.SelectedIndex = intcomp
				Exit For
			End If
		Next intcomp
		' TypeChamp is refreshed for the clicked row only when the last row has a criterion.
		MSFlexGrid1.Col = 3
		MSFlexGrid1.Row = MSFlexGrid1.Rows - 1
		If MSFlexGrid1.Text = "" Then
			Exit Sub
		End If
		MSFlexGrid1.Row = tmpRow
		Call proc_FindType()
		
	End Sub
	
	''' <summary>
	''' When the last row has a criterion, copies the selected row's value into the box, moves the
	''' marker to that row and refreshes TypeChamp.
	''' </summary>
	Private Sub MSFlexGrid1_Click_reserve()
		Dim t As Short
		
		MSFlexGrid1.Col = 3
		MSFlexGrid1.Row = MSFlexGrid1.Rows - 1
		If MSFlexGrid1.Text = "" Then
			Exit Sub
		End If
		
		MSFlexGrid1.Row = MSFlexGrid1.RowSel
		t = MSFlexGrid1.RowSel
		
		MSFlexGrid1.Col = 4
		txtValue.Text = MSFlexGrid1.Text
		MSFlexGrid1.Col = 0
		For intcomp = 0 To MSFlexGrid1.Rows - 1
			MSFlexGrid1.Row = intcomp
			MSFlexGrid1.Text = ""
		Next intcomp
		MSFlexGrid1.Row = MSFlexGrid1.RowSel
		MSFlexGrid1.Text = "»"
		Call proc_FindType()
		
	End Sub
	
	''' <summary>
	''' Mirrors the value box into column 4 of the selected row. This also happens when code sets
	''' txtValue.Text.
	''' </summary>
	Private Sub txtValue_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtValue.TextChanged
		' A header selection is moved to row 1, so the header is never overwritten.
		If MSFlexGrid1.RowSel = 0 Then
			MSFlexGrid1.RowSel = 1
		End If
		If MSFlexGrid1.RowSel > 0 Then
			MSFlexGrid1.Col = 4
			MSFlexGrid1.Row = MSFlexGrid1.RowSel
			MSFlexGrid1.Text = txtValue.Text
		End If
	End Sub
	
	''' <summary>
	''' For fields of type "N", only digits, '.' and backspace (code 8) are accepted. Other keys,
	''' such as '-' or ',', beep and are marked handled so they are not entered.
	''' </summary>
	Private Sub txtValue_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtValue.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If TypeChamp = "N" Then
			'the value entered in the number field is between 0 and 9 or a .
			If KeyAscii <> 8 Then
				If InStr("0123456789.", Chr(KeyAscii)) = 0 Then
					Beep()
					KeyAscii = 0
				End If
			End If
		Else
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		' Setting Handled is what actually drops the refused key.
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Sets TypeChamp to the TYPE of the field in the selected row. It finds it by matching the
	''' row's field label (French or English, by Language) and the table named by column 5.
	''' </summary>
	Sub proc_FindType()
		'trouver le type du champ ou de la rangé active(rowsel)
		Dim strTableName, strTableLabel As String
		Dim rsFieldFind As ADODB.Recordset
		
		'---Find the  TABLE name----
		MSFlexGrid1.Row = MSFlexGrid1.RowSel
		MSFlexGrid1.Col = 5
		strTableLabel = MSFlexGrid1.Text
		strTableName = Func_Find_Name_Table(strTableLabel)
		'------Find the type -------------
		MSFlexGrid1.Col = 2
		rsFieldFind = New ADODB.Recordset
		rsFieldFind.CursorLocation = ADODB.CursorLocationEnum.adUseClient
		rsFieldFind.Open("select * from columnname_labels", ConnZensanix)
		rsFieldFind.MoveFirst()
		' The whole label table is scanned until a match. If none matches, TypeChamp keeps its
		' previous value.
		Do Until rsFieldFind.EOF
			If Language = CstFrancais Then
				If rsFieldFind.Fields("FRENCHLABEL").Value = MSFlexGrid1.Text And rsFieldFind.Fields("TABLENAME").Value = strTableName Then
					TypeChamp = rsFieldFind.Fields("TYPE").Value
					Exit Do
				End If
			Else
				If rsFieldFind.Fields("ENGLISHLABEL").Value = MSFlexGrid1.Text And rsFieldFind.Fields("TABLENAME").Value = strTableName Then
					TypeChamp = (rsFieldFind.Fields("TYPE").Value).ToString
					Exit Do
				End If
			End If
			rsFieldFind.MoveNext()
		Loop
		rsFieldFind.Close()
	End Sub
End Class
