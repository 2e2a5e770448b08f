' Step three of a search wizard: the user picks a geographic level, sees the fields stored for
' that level's table, and builds the list of fields to include. On load, the labels are set in the
' current language and cmbLevel1 is filled. Setting the combo's SelectedIndex raises
' SelectedIndexChanged, so UpdateFields loads the available fields from COLUMNNAME_LABELS.
' Proc_select and proc_DesSelect move fields between the two lists, tagging each one with the
' table label in strSelectTableName. Back restores the step-one globals from EnrSave and reopens
' frmNameSearch2; Next writes the selection into EnrSave and opens frmNameSearch4, while the
' condition and sort buttons hand the selection to frmSetCond and frmSetOrd and keep copies for a
' cancel.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6

Friend Class frmNameSearch3
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Loop counter shared by almost every loop in this form, including event handlers. Because it
	''' is a field, a loop must not call another procedure of this form that also loops on it, or
	''' the outer loop's position is overwritten.
	''' </summary>
	Dim intcomp As Short
	Dim intLigne As Short
	''' <summary>
	''' Table name that UpdateFields resolves from the level combo, after the met and ua
	''' substitutions. Proc_select and cmdSelectAll_Click read it to tag each field they add, so a
	''' field keeps the table label of the level shown when it was picked.
	''' </summary>
	Dim strSelectTableName As String
	
	''' <summary>
	''' Builds the summary sentence from the table chosen earlier (strSelectedName_niv2) and the
	''' place chosen (niv1 plus name). The label found for the table is stored in
	''' EnrSave.frmNM2_strName before the substitutions below, so the saved value is the label
	''' exactly as found.
	''' </summary>
	Sub Proc_LabelEnglish()
		lblAvaField.Text = "Available Fields:"
		lblSelctField.Text = "Selected Fields:"
		cmdBack.Text = "Back"
		cmdNext.Text = "Next"
		cmdSetOrder.Text = "Set Sort Order..."
		CmdSetCondi.Text = "Set Conditions..."
		
		Dim strTableLabel As String
		strTableLabel = strSelectedName_niv2
		strTableLabel = Func_Find_LabelName_Table(UCase(strTableLabel))
		EnrSave.frmNM2_strName = strTableLabel
		
		' Two labels are replaced for display only: "CMA" shows Label_met2 and "DAM" shows
		' "REFMAPS". Any other label is shown as found.
		If strTableLabel = "CMA" Then
			strTableLabel = Label_met2
		ElseIf strTableLabel = "DAM" Then 
			strTableLabel = "REFMAPS"
		End If
		
		lblChose.Text = "You have chosen to view " & strTableLabel
		lblChose.Text = lblChose.Text & " Data for the " & Trim(strSelectedName_niv1) & " " & Trim(strSelectedName)
		lblChose.Text = lblChose.Text & ". Please select fields you wish to include:"
		lblTable.Text = "Select fields from table:"
		chkDuplicate.Text = "No duplicates"
		Me.Text = "Step 3 of 4: Select Data"
		ColumnHeader2.Text = "Field"
		ColumnHeader3.Text = "Table"
		
	End Sub
	''' <summary>
	''' French counterpart of Proc_LabelEnglish, with the same steps; the labels replaced for
	''' display here are "RMR" and "ADC".
	''' </summary>
	Sub Proc_LabelFrancais()
		lblAvaField.Text = "Champs disponibles:"
		lblSelctField.Text = "Champs sélectionnés:"
		cmdBack.Text = "Précédent"
		cmdNext.Text = "Suivant"
		cmdSetOrder.Text = "Ordre de tri..."
		CmdSetCondi.Text = "Conditions..."
		Dim strTableLabel As String
		
		strTableLabel = strSelectedName_niv2
		strTableLabel = Func_Find_LabelName_Table(UCase(strTableLabel))
		EnrSave.frmNM2_strName = strTableLabel
		
		If strTableLabel = "RMR" Then
			strTableLabel = Label_met2
		ElseIf strTableLabel = "ADC" Then 
			strTableLabel = "ADCartes"
		End If
		
		lblChose.Text = "Vous avez choisi de voir les données des " & strTableLabel
		lblChose.Text = lblChose.Text & " pour " & Trim(strSelectedName_niv1) & " " & Trim(strSelectedName)
		lblChose.Text = lblChose.Text & ". Veuillez sélectionner les champs que vous désirez inclure:"
		lblTable.Text = "Sélectionner les champs du tableau:"
		chkDuplicate.Text = "Éliminer les doubles"
		Me.Text = "Étape 3 de 4: Sélection des données"
		ColumnHeader2.Text = "Champs"
		ColumnHeader3.Text = "Table"
	End Sub
	''' <summary>
	''' Fills cmbLevel1 with the levels offered for the chosen table, matched in lower case. Each
	''' branch preselects the entry for the chosen table itself: "csd" adds seven levels, and index
	''' 4 is Label_CSD. Setting SelectedIndex runs UpdateFields. A name that matches no Case leaves
	''' the combo empty, so no fields are loaded.
	''' </summary>
	Sub Proc_showLevel_english()
		Select Case LCase(strSelectedName_niv2)
			Case "db"
				With cmbLevel1
					.Items.Add(Label_CB) 
					.Items.Add(Label_CD) 
					.Items.Add(Label_CCS) 
					.Items.Add(Label_MET) 
					.Items.Add(Label_NMET) 
					.Items.Add(Label_CSD)
					.Items.Add(Label_CT)
					.Items.Add(Label_DA) 
					.Items.Add(Label_DPL) 
					.Items.Add(Label_ER) 
					.Items.Add(Label_FED) 
					.Items.Add(Label_PR)
                    .Items.Add(Label_POPCTR)
                    .Items.Add(Label_POPCTR_RA)
					.SelectedIndex = 0
				End With
			Case "ccs"
				With cmbLevel1
					.Items.Add(Label_CD) 
					.Items.Add(Label_CCS) 
					.Items.Add(Label_PR)
					.SelectedIndex = 1
				End With
			Case "cd"
				With cmbLevel1
					.Items.Add(Label_CD) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 0
				End With
			Case "met"
				With cmbLevel1
					.Items.Add(Label_MET) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 0
				End With
			Case "met_p"
				With cmbLevel1
					.Items.Add(Label_MET) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 0
				End With
			Case "csd"
				With cmbLevel1
					.Items.Add(Label_CD) 
					.Items.Add(Label_CCS) 
					.Items.Add(Label_MET) 
					.Items.Add(Label_NMET) 
					.Items.Add(Label_CSD) 
					.Items.Add(Label_ER) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 4
				End With
			Case "ct_pct"
				With cmbLevel1
					.Items.Add(Label_MET) 
					.Items.Add(Label_NMET) 
					.Items.Add(Label_CT) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 2
				End With
			Case "da"
				With cmbLevel1
					.Items.Add(Label_CD) 
					.Items.Add(Label_CCS) 
					.Items.Add(Label_MET) 
					.Items.Add(Label_NMET) 
					.Items.Add(Label_CSD) 
					.Items.Add(Label_CT) 
					.Items.Add(Label_DA) 
					.Items.Add(Label_ER) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 6
				End With
			Case "dpl"
				With cmbLevel1
					.Items.Add(Label_DPL) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 0
				End With
			' These constants are compared with the lower-cased name, so they match only when
			' their values are lower case.
			Case Table_Er
				With cmbLevel1
					.Items.Add(Label_ER) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 0
				End With
			Case "fed"
				With cmbLevel1
					.Items.Add(Label_FED) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 0
				End With
			Case "loc"
				With cmbLevel1
					.Items.Add(Label_CD) 
					.Items.Add(Label_CSD) 
					.Items.Add(Label_DPL) 
					.Items.Add(Label_LOC) 
                    .Items.Add(Label_PR)
                    .Items.Add(Label_POPCTR) 
                    .Items.Add(Label_POPCTR_RA) 
					.SelectedIndex = 3
				End With
			Case Table_Nmet
				With cmbLevel1
					.Items.Add(Label_NMET) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 0
				End With
			Case Table_Nmet_p
				With cmbLevel1
					.Items.Add(Label_NMET) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 0
				End With
			Case Table_Pr
				With cmbLevel1
					.Items.Add(Label_PR) 
					.SelectedIndex = 0
				End With
			Case "refmaps"
				With cmbLevel1
					.Items.Add(Label_CD) 
					.Items.Add(Label_CCS) 
					.Items.Add(Label_MET) 
					.Items.Add(Label_NMET) 
					.Items.Add(Label_CSD) 
					.Items.Add(Label_CT) 
					.Items.Add(Label_DA) 
					.Items.Add(Label_ER) 
					.Items.Add(Label_PR) 
					.Items.Add(Label_REFMAPS) 
					
					' With ten items, index 9 is the last one, Label_REFMAPS, which is the chosen
					' table.
					.SelectedIndex = 9
				End With
			Case "popctr"
				With cmbLevel1
				.Items.Add(Label_MET)
				.Items.Add(Label_NMET)
				.Items.Add(Label_PR)
				.Items.Add(Label_POPCTR)
				.SelectedIndex = 3
				End With
			Case "popctr_p"
				With cmbLevel1
				.Items.Add(Label_MET)
				.Items.Add(Label_NMET)
				.Items.Add(Label_PR)
				.Items.Add(Label_POPCTR)
				.SelectedIndex = 3
				End With
			Case Table_POPCTRRA
				With cmbLevel1
				.Items.Add(Label_MET)
				.Items.Add(Label_NMET)
				.Items.Add(Label_PR)
				.Items.Add(Label_POPCTR_RA)
				.SelectedIndex = 3
				End With
			Case Table_POPCTRRA_p
				With cmbLevel1
				.Items.Add(Label_MET)
				.Items.Add(Label_NMET)
				.Items.Add(Label_PR)
				.Items.Add(Label_POPCTR_RA)
				.SelectedIndex = 3
				End With
		End Select
	End Sub
	''' <summary>
	''' Same job with the French ordering, and with a "ct" case that the English list lacks. The
	''' name is compared as stored, without LCase, so the literal cases match only lower-case input.
	''' The preselected index still points at the chosen table: for "db", index 3 is Label_CB, after
	''' DA, FED and CD.
	''' </summary>
	Sub Proc_showLevel_Francais()
		Select Case strSelectedName_niv2
			Case "db"
				With cmbLevel1
					.Items.Add(Label_DA) 
					.Items.Add(Label_FED) 
					.Items.Add(Label_CD) 
					.Items.Add(Label_CB) 
					.Items.Add(Label_DPL) 
					.Items.Add(Label_PR) 
					.Items.Add(Label_ER) 
					.Items.Add(Label_MET) 
					.Items.Add(Label_NMET) 
                    .Items.Add(Label_POPCTR)
                    .Items.Add(Label_POPCTR_RA)
					.Items.Add(Label_CSD) 
					.Items.Add(Label_CT)
					.Items.Add(Label_CCS)
					.SelectedIndex = 3
				End With
			Case "ct_pct"
				With cmbLevel1
					.Items.Add(Label_MET) 
					.Items.Add(Label_NMET) 
					.Items.Add(Label_CT) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 2
				End With
			Case "ccs"
				With cmbLevel1
					.Items.Add(Label_CD) 
					.Items.Add(Label_PR) 
					.Items.Add(Label_CCS) 
					.SelectedIndex = 2
				End With
			Case "cd"
				With cmbLevel1
					.Items.Add(Label_CD) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 0
				End With
			Case "met"
				With cmbLevel1
					.Items.Add(Label_PR) 
					.Items.Add(Label_MET) 
					.SelectedIndex = 1
				End With
			Case "met_p"
				With cmbLevel1
					.Items.Add(Label_PR) 
					.Items.Add(Label_MET) 
					.SelectedIndex = 1
				End With
			Case "csd"
				With cmbLevel1
					.Items.Add(Label_CD) 
					.Items.Add(Label_PR) 
					.Items.Add(Label_ER) 
					.Items.Add(Label_MET) 
					.Items.Add(Label_NMET) 
					.Items.Add(Label_CSD) 
					.Items.Add(Label_CCS) 
					.SelectedIndex = 5
				End With
			Case "ct"
				With cmbLevel1
					.Items.Add(Label_PR) 
					.Items.Add(Label_MET) 
					.Items.Add(Label_NMET) 
					.Items.Add(Label_CT)
					.SelectedIndex = 3
				End With
			Case "da"
				With cmbLevel1
					.Items.Add(Label_DA) 
					.Items.Add(Label_CD) 
					.Items.Add(Label_PR) 
					.Items.Add(Label_ER) 
					.Items.Add(Label_MET) 
					.Items.Add(Label_NMET) 
					.Items.Add(Label_CSD) 
					.Items.Add(Label_CT) 
					.Items.Add(Label_CCS) 
					.SelectedIndex = 0
				End With
			Case "dpl"
				With cmbLevel1
					.Items.Add(Label_DPL) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 0
				End With
			Case Table_Er
				With cmbLevel1
					.Items.Add(Label_PR) 
					.Items.Add(Label_ER) 
					.SelectedIndex = 1
				End With
			Case "fed"
				With cmbLevel1
					.Items.Add(Label_FED) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 0
				End With
			Case "loc"
				With cmbLevel1
					.Items.Add(Label_CD) 
					.Items.Add(Label_DPL) 
					.Items.Add(Label_LOC) 
					.Items.Add(Label_PR) 
                    .Items.Add(Label_POPCTR)
                    .Items.Add(Label_POPCTR_RA)
					.Items.Add(Label_CSD) 
					.SelectedIndex = 2
				End With
			Case Table_Nmet
				With cmbLevel1
					.Items.Add(Label_PR) 
					.Items.Add(Label_NMET) 
					.SelectedIndex = 1
				End With
			Case Table_Nmet_p
				With cmbLevel1
					.Items.Add(Label_PR) 
					.Items.Add(Label_NMET) 
					.SelectedIndex = 1
				End With
			Case Table_Pr
				With cmbLevel1
					.Items.Add(Label_PR) 
					.SelectedIndex = 0
				End With
			Case "refmaps"
				With cmbLevel1
					.Items.Add(Label_DA) 
					.Items.Add(Label_REFMAPS) 
					.Items.Add(Label_CD) 
					.Items.Add(Label_PR) 
					.Items.Add(Label_ER) 
					.Items.Add(Label_MET) 
					.Items.Add(Label_NMET) 
					.Items.Add(Label_CSD) 
					.Items.Add(Label_CT) 
					.Items.Add(Label_CCS) 
					
					.SelectedIndex = 1
				End With
			Case "popctr"
				With cmbLevel1
					.Items.Add(Label_PR) 
					.Items.Add(Label_MET) 
					.Items.Add(Label_NMET) 
					.Items.Add(Label_POPCTR)
					.SelectedIndex = 3
				End With
			Case "popctr_p"
				With cmbLevel1
					.Items.Add(Label_PR) 
					.Items.Add(Label_MET) 
					.Items.Add(Label_NMET) 
					.Items.Add(Label_POPCTR)
					.SelectedIndex = 3
				End With
			Case Table_POPCTRRA
				With cmbLevel1
					.Items.Add(Label_PR) 
					.Items.Add(Label_MET) 
					.Items.Add(Label_NMET) 
					.Items.Add(Label_POPCTR_RA)
					.SelectedIndex = 3
				End With
			Case Table_POPCTRRA_p
				With cmbLevel1
					.Items.Add(Label_PR) 
					.Items.Add(Label_MET) 
					.Items.Add(Label_NMET) 
					.Items.Add(Label_POPCTR_RA)
					.SelectedIndex = 3
				End With
		End Select
	End Sub
	' Show next lower level to search by
	Sub Proc_showLevel1()
		
		' Same job, keyed on the number in intSelectedLowerLevel instead of a table name. Each
		' branch preselects one entry: case 6 lists CCS, CD, MET, CSD, CT, DA and more, and index
		' 5 picks Label_DA; case 10 index 5 picks Label_LOC. A number outside 0 to 15 adds nothing
		' and selects nothing.
		Select Case intSelectedLowerLevel
			Case 0 ' Lowest level available
				With cmbLevel1
					.Items.Add(Label_CB) 
					.Items.Add(Label_CCS) 
					.Items.Add(Label_CD) 
					.Items.Add(Label_MET) 
					.Items.Add(Label_CSD) 
					.Items.Add(Label_CT) 
					.Items.Add(Label_DA) 
					.Items.Add(Label_DPL) 
					.Items.Add(Label_ER) 
					.Items.Add(Label_FED) 
					.Items.Add(Label_NMET) 
					.Items.Add(Label_PR) 
					.Items.Add(Label_REFMAPS) 
                    .Items.Add(Label_POPCTR)
                    .Items.Add(Label_POPCTR_RA)
					.SelectedIndex = 0
				End With
				
			Case 2
				With cmbLevel1
					.Items.Add(Label_CCS) 
					.Items.Add(Label_CD) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 0
				End With
				
			Case 1
				With cmbLevel1
					.Items.Add(Label_CD) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 0
				End With
				
			Case 3
				With cmbLevel1
					.Items.Add(Label_MET) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 0
				End With
				
			Case 4
				With cmbLevel1
					.Items.Add(Label_CCS) 
					.Items.Add(Label_CD) 
					.Items.Add(Label_MET) 
					.Items.Add(Label_CSD) 
					.Items.Add(Label_ER) 
					.Items.Add(Label_NMET) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 3
				End With
				
			Case 5
				With cmbLevel1
					.Items.Add(Label_MET) 
					.Items.Add(Label_CT) 
					.Items.Add(Label_NMET) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 1
				End With
				
			Case 6
				With cmbLevel1
					.Items.Add(Label_CCS) 
					.Items.Add(Label_CD) 
					.Items.Add(Label_MET) 
					.Items.Add(Label_CSD) 
					.Items.Add(Label_CT) 
					.Items.Add(Label_DA) 
					.Items.Add(Label_NMET) 
					.Items.Add(Label_ER) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 5
				End With
				
			Case 7
				With cmbLevel1
					.Items.Add(Label_DPL) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 0
				End With
				
			Case 8
				With cmbLevel1
					.Items.Add(Label_ER) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 0
				End With
				
			Case 9
				With cmbLevel1
					.Items.Add(Label_FED) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 0
				End With
				
			Case 10
				With cmbLevel1
					.Items.Add(Label_CB) 
					.Items.Add(Label_CD) 
					.Items.Add(Label_CSD) 
					.Items.Add(Label_DA) 
					.Items.Add(Label_DPL) 
					.Items.Add(Label_LOC) 
					.Items.Add(Label_PR) 
                    .Items.Add(Label_POPCTR)
                    .Items.Add(Label_POPCTR_RA)
					.SelectedIndex = 5
				End With
				
			Case 11
				With cmbLevel1
					.Items.Add(Label_NMET) 
					.Items.Add(Label_PR) 
					.SelectedIndex = 0
				End With
				
			Case 12
				With cmbLevel1
					.Items.Add(Label_PR) 
					.SelectedIndex = 0
				End With
				
			Case 13
				With cmbLevel1
					.Items.Add(Label_CCS) 
					.Items.Add(Label_CD) 
					.Items.Add(Label_MET) 
					.Items.Add(Label_CSD) 
					.Items.Add(Label_CT) 
					.Items.Add(Label_DA) 
					.Items.Add(Label_NMET) 
					.Items.Add(Label_ER) 
					.Items.Add(Label_PR) 
					.Items.Add(Label_REFMAPS) 
					.SelectedIndex = 9
				End With
			Case 14
				With cmbLevel1
                .Items.Add(Label_MET)
                .Items.Add(Label_NMET)
                .Items.Add(Label_PR)
                .Items.Add(Label_POPCTR)
                .SelectedIndex = 3
				End With
			Case 15
				With cmbLevel1
                .Items.Add(Label_MET)
                .Items.Add(Label_NMET)
                .Items.Add(Label_PR)
                .Items.Add(Label_POPCTR_RA)
				.SelectedIndex = 3
				End With
				
		End Select
		
	End Sub
	''' <summary>
	''' Any change of level reloads the available list. Fields already in the selected list keep the
	''' table label they were added with.
	''' </summary>
	Private Sub cmbLevel_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbLevel1.SelectedIndexChanged, cmbLevel1.SelectedIndexChanged
		UpdateFields()
	End Sub
	' CANCEL
	' Go back to params form
	Private Sub cmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBack.Click
		' The globals are reset from the EnrSave copies, so frmNameSearch2 reopens with the
		' earlier code, name, province and level. Its option button at the saved index is checked
		' before the form is shown.
		Me.Close()
		BolBack = True
		strSelctedCode = EnrSave.FrmNS1_strSelctedCode
		strSelectedName = EnrSave.FrmNS1_strSelectedName
		strSelectedProv = EnrSave.FrmNS1_strSelectedProv
		intSelectedLevel = EnrSave.FrmNS1_strSelectedLevel
        frmNameSearch2.optLevel.Item(EnrSave.FrmNs2_optSel).Checked = True
		Proc_afficheFenêtre(frmNameSearch2)
		
	End Sub
	' SELECT DESELECT
	Private Sub cmdDeSelect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDeSelect.Click
		proc_DesSelect()
	End Sub
	Private Sub CmdDeSelectAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdDeSelectAll.Click
		Dim intCpt As Integer
		
		' The loop bound is fixed when the loop starts, and the last item is removed on each pass.
		' With 3 items, RemoveAt runs for indexes 2, 1 and 0, which empties the list.
		intCpt = listselctfields2.Items.Count - 1
		
		For intcomp = 0 To intCpt
			listselctfields2.Items.RemoveAt((intCpt))
			intCpt = intCpt - 1
		Next 
		
		listselctfields2.Items.Clear()
		' With nothing selected, every button that works on the selection is disabled. The typed
		' order and condition, the sort form and strOrder are also discarded, so a new selection
		' starts with no order.
		cmdNext.Enabled = False
		CmdSetCondi.Enabled = False
		cmdSetOrder.Enabled = False
		CmdDeSelectAll.Enabled = False
		cmdDeSelect.Enabled = False
		txtOrder.Text = ""
		TxtCondition.Text = ""
		frmSetOrd.Close()
		strOrder = ""
	End Sub
	' NEXT
	' Open frmNameSearch4 to select a name and preview data
	' RESULT
	Private Sub cmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click
		
		' proc_next saves the selection and opens step four. The query string and the status-bar
		' panel are cleared after it returns.
		Proc_AfficheMessage_Wait()
		proc_next()
		strQuer_NameSearsh = ""
		MDIMain.StatusBar1.Panels(1).Text = ""
	End Sub
	' SELECT DESELECT
	Private Sub cmdSelect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelect.Click
		Proc_select()
	End Sub
	Private Sub cmdSelectAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelectAll.Click
		
		Dim Itm As System.Windows.Forms.ListViewItem
		For intcomp = 0 To listavaiblefields2.Items.Count - 1
			' Every available field is appended with the current table's label in column 1,
			' whatever is already in the selected list.
			Itm = listselctfields2.Items.Add(listavaiblefields2.Items.Item(intcomp).Text)
			Itm.SubItems.Add(Func_Find_LabelName_Table(strSelectTableName))
		Next 
		
		cmdNext.Enabled = True
		CmdSetCondi.Enabled = True
		cmdSetOrder.Enabled = True
		CmdDeSelectAll.Enabled = True
		cmdDeSelect.Enabled = True
		
		If listselctfields2.Items.Count > 0 Then listselctfields2.Items.Item(0).Selected = True
		
	End Sub
	'Set Conditions
	Private Sub CmdSetCondi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdSetCondi.Click
		Dim Ligne As Short
		
		' Hides this form and shows frmSetCond. It then reloads the form's grid from the
		' conditions kept in EnrSave.frmSetCond_Tabcond and copies the grid into TabCancelCond.
		' Finally, the editing controls are set from the grid's last row.
		Proc_AfficheMessage_Wait()
		
		StrFenCondition = "NameSearch"
		
		Me.Hide()
		' The final size comes from the pixel values that follow: a 702 by 437 form with a 600 by
		' 127 grid.
		frmSetCond.Width = VB6.TwipsToPixelsX(9720)
		frmSetCond.Height = VB6.TwipsToPixelsY(5910)
		frmSetCond.Width = 702
		frmSetCond.Height = 437
		frmSetCond.MSFlexGrid1.Width = 600
		frmSetCond.MSFlexGrid1.Height = 127
		
		Proc_afficheFenêtre(frmSetCond)
		
		' Row 0 of the grid is the header, so saved conditions fill rows from 1 and stop at the
		' first one whose field (column 2) is blank. Rows grows to intcomp + 1 on each pass; two
		' saved conditions leave Rows at 3. With none saved, Rows is left as frmSetCond had it.
		For intcomp = 1 To MAX_condition
			If Trim(EnrSave.frmSetCond_Tabcond(intcomp, 2)) = "" Then Exit For
			frmSetCond.MSFlexGrid1.Rows = intcomp + 1
			frmSetCond.MSFlexGrid1.Row = intcomp
			frmSetCond.MSFlexGrid1.Col = 1
			frmSetCond.MSFlexGrid1.Text = EnrSave.frmSetCond_Tabcond(intcomp, 1)
			frmSetCond.MSFlexGrid1.Col = 2
			frmSetCond.MSFlexGrid1.Text = EnrSave.frmSetCond_Tabcond(intcomp, 2)
			frmSetCond.MSFlexGrid1.Col = 3
			frmSetCond.MSFlexGrid1.Text = EnrSave.frmSetCond_Tabcond(intcomp, 3)
			frmSetCond.MSFlexGrid1.Col = 4
			frmSetCond.MSFlexGrid1.Text = EnrSave.frmSetCond_Tabcond(intcomp, 4)
			frmSetCond.MSFlexGrid1.Col = 5
			frmSetCond.MSFlexGrid1.Text = EnrSave.frmSetCond_Tabcond(intcomp, 5)
			
		Next 
		If frmSetCond.MSFlexGrid1.Rows > 1 Then
			For intcomp = 1 To frmSetCond.MSFlexGrid1.Rows - 1
				frmSetCond.MSFlexGrid1.Row = intcomp
				frmSetCond.MSFlexGrid1.Col = 1
				TabCancelCond(intcomp, 1) = frmSetCond.MSFlexGrid1.Text
				frmSetCond.MSFlexGrid1.Col = 2
				TabCancelCond(intcomp, 2) = frmSetCond.MSFlexGrid1.Text
				frmSetCond.MSFlexGrid1.Col = 3
				TabCancelCond(intcomp, 3) = frmSetCond.MSFlexGrid1.Text
				frmSetCond.MSFlexGrid1.Col = 4
				TabCancelCond(intcomp, 4) = frmSetCond.MSFlexGrid1.Text
				frmSetCond.MSFlexGrid1.Col = 5
				TabCancelCond(intcomp, 5) = frmSetCond.MSFlexGrid1.Text
			Next 
			' Ligne is the last condition row. Its value (column 4) goes into txtValue, and its
			' connector, field and criterion are matched by text in the three combos. A combo with
			' no matching item keeps its current selection.
			Ligne = frmSetCond.MSFlexGrid1.Rows - 1
			
			frmSetCond.MSFlexGrid1.Row = Ligne
			frmSetCond.MSFlexGrid1.Col = 4
			frmSetCond.txtValue.Text = frmSetCond.MSFlexGrid1.Text
			frmSetCond.MSFlexGrid1.Col = 1
			' Only conditions after the first carry an And/Or connector, so cmbAndOr is enabled
			' only when two or more rows exist.
			If Ligne > 1 Then
				frmSetCond.cmbAndOr.Enabled = True
				For intcomp = 0 To frmSetCond.cmbAndOr.Items.Count - 1
					If GetItemString(frmSetCond.cmbAndOr, intcomp) = frmSetCond.MSFlexGrid1.Text Then
						frmSetCond.cmbAndOr.SelectedIndex = intcomp
						Exit For
					End If
				Next 
			Else
				frmSetCond.cmbAndOr.Enabled = False
			End If
			
			frmSetCond.MSFlexGrid1.Col = 2
			For intcomp = 0 To frmSetCond.cmbFields.Items.Count - 1
				If GetItemString(frmSetCond.cmbFields, intcomp) = frmSetCond.MSFlexGrid1.Text Then
					frmSetCond.cmbFields.SelectedIndex = intcomp
					Exit For
				End If
			Next 
			
			frmSetCond.MSFlexGrid1.Col = 3
			For intcomp = 0 To frmSetCond.cmbCriter.Items.Count - 1
				If GetItemString(frmSetCond.cmbCriter, intcomp) = frmSetCond.MSFlexGrid1.Text Then
					frmSetCond.cmbCriter.SelectedIndex = intcomp
					Exit For
				End If
			Next 
		End If
		' Column 0 is a marker column: it is blanked on every row, then "»" marks the last row,
		' whose values were just loaded into the editing controls.
		If frmSetCond.MSFlexGrid1.Rows > 1 Then
			For intcomp = 1 To frmSetCond.MSFlexGrid1.Rows - 1
				frmSetCond.MSFlexGrid1.Col = 0
				frmSetCond.MSFlexGrid1.Row = intcomp
				frmSetCond.MSFlexGrid1.Text = ""
			Next 
			
			frmSetCond.MSFlexGrid1.Col = 0
			frmSetCond.MSFlexGrid1.Row = frmSetCond.MSFlexGrid1.Rows - 1
			frmSetCond.MSFlexGrid1.Text = "»"
		End If
		
		' The condition text, the SQL condition and its tables are saved so a cancel in frmSetCond
		' can put them back.
		strCondiCancel = TxtCondition.Text
		strSqlCondiCancel = strCondition
		tabNameCondCancel = tabNameCond.Clone()
		MDIMain.StatusBar1.Panels(1).Text = ""
	End Sub
	Private Sub cmdSetOrder_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSetOrder.Click
		Dim intlist As Short
		Dim bolfind As Boolean
		Dim nd As ComctlLib.ListItem
		
		' Each selected field is added to frmSetOrd's available list unless an item with the same
		' text is already there. The match is on text only, so one label coming from two tables is
		' added once. The ComctlLib lists are 1-based, unlike this form's ListView.
		For intcomp = 0 To listselctfields2.Items.Count - 1
			bolfind = False
			For intlist = 1 To frmSetOrd.listAvaibleFields.ListItems.Count
				If listselctfields2.Items(intcomp).Text = frmSetOrd.listAvaibleFields.ListItems(intlist).Text Then
					bolfind = True
				End If
			Next 
			
			If bolfind = False Then
				nd = frmSetOrd.listAvaibleFields.ListItems.Add()
				nd.Text = listselctfields2.Items(intcomp).Text
				nd.Icon = 1
				nd.SmallIcon = 1
				nd.SubItems(1) = listselctfields2.Items(intcomp).SubItems(1).Text
			End If
		Next 
		' frmSetOrd is shown inside MDIMain, as an MDI child: Mono draws a child control's caption
		' over its lower edge, where the OK and Cancel buttons are.
		frmSetOrd.MdiParent = MDIMain
		If frmSetOrd.ListSelctFields.ListItems.Count > 0 Then
			' The current sort fields are copied into TabCancelSetOrder, text in column 0 and
			' SubItems(1) in column 1, rows 1 to count, with row 0 unused. With no sort fields,
			' the array keeps its previous contents.
			ReDim TabCancelSetOrder(frmSetOrd.ListSelctFields.ListItems.Count, 2)
			For intcomp = 1 To frmSetOrd.ListSelctFields.ListItems.Count
				TabCancelSetOrder(intcomp, 0) = frmSetOrd.ListSelctFields.ListItems(intcomp).Text
				TabCancelSetOrder(intcomp, 1) = frmSetOrd.ListSelctFields.ListItems(intcomp).SubItems(1)
			Next 
		End If
		If frmSetOrd.listAvaibleFields.ListItems.Count > 0 Then
			frmSetOrd.listAvaibleFields.ListItems(1).Selected = True
		End If
		' Hide keeps this form and its selected fields in memory while frmSetOrd is shown.
		Me.Hide()
		Proc_afficheFenêtre(frmSetOrd)
		MDIMain.StatusBar1.Panels(1).Text = ""
	End Sub
	''' <summary>
	''' Larger bold Tahoma fonts apply when BoolLargTxt is set. The labels are set before the level
	''' combo is filled, and filling the combo runs UpdateFields, so the available list is already
	''' loaded when its first item is highlighted below.
	''' </summary>
	Private Sub frmNameSearch3_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		MdiParent = MDIMain
		
		If BoolLargTxt = True Then
			lblChose.Font = New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0)
			lblTable.Font = New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0)
			lblAvaField.Font = New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0)
			lblSelctField.Font = New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0)
			cmdSetOrder.Font = New System.Drawing.Font("Tahoma", 7, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0)
			CmdSetCondi.Font = New System.Drawing.Font("Tahoma", 7, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0)
			cmdBack.Font = New System.Drawing.Font("Tahoma", 7, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0)
			cmdNext.Font = New System.Drawing.Font("Tahoma", 7, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0)
		End If
		If Language = CstFrancais Then
			Proc_LabelFrancais()
			Proc_showLevel_Francais()
		Else
			Proc_LabelEnglish()
			Proc_showLevel_english()
		End If
		
		' Set help context
		Proc_ActiveHelp(Me)
		' No field is selected yet, so the buttons that act on the selection start disabled;
		' Proc_select or cmdSelectAll_Click enables them.
		cmdNext.Enabled = False
		CmdSetCondi.Enabled = False
		cmdSetOrder.Enabled = False
		CmdDeSelectAll.Enabled = False
		cmdDeSelect.Enabled = False
		If listavaiblefields2.Items.Count > 0 Then
			listavaiblefields2.Items(0).Selected = True
		End If
		
	End Sub
	''' <summary>
	''' Reloads listavaiblefields2 for the level shown in cmbLevel1 and leaves the resolved table
	''' name in strSelectTableName for later selections.
	''' </summary>
	Private Sub UpdateFields()
		Dim intcpt As Short
		Dim rs As ADODB.Recordset
		Dim itm As System.Windows.Forms.ListViewItem
		
		listavaiblefields2.Items.Clear()
		strSelectTableName = func_FindNameTable(cmbLevel1.Text)
		
		' Some table names are swapped for their "_p" variants. If the level resolves to "met" but
		' neither the chosen table nor niv1 refers to met, the "met_p" columns are loaded instead;
		' Table_Nmet is handled the same way.
		If strSelectedName_niv2 <> "met" And strSelectedName_niv2 <> Table_Nmet Then
			If strSelectedName_niv1 <> Label_met2 And strSelectedName_niv1 <> Label_nmet2 Then
				If strSelectTableName = "met" Then
					strSelectTableName = "met_p"
				ElseIf strSelectTableName = Table_Nmet Then 
					strSelectTableName = Table_Nmet_p
				End If
			End If
		End If
		' Same swap for "ua" and Table_POPCTRRA, unless the chosen table or niv1 is one of the
		' population-centre entries.
		If strSelectedName_niv2 <> "ua" And strSelectedName_niv2 <> Table_POPCTRRA Then
			If strSelectedName_niv1 <> Label_PopCtr2 And strSelectedName_niv1 <> Label_PopCtr_Ra2 Then
				If strSelectTableName = "ua" Then
					strSelectTableName = "ua_p"
				ElseIf strSelectTableName = Table_POPCTRRA Then 
					strSelectTableName = Table_POPCTRRA_p
				End If
			End If
		End If
		' Finds the tabTableName row whose column 0 equals the resolved name. intcpt starts at 0,
		' so a name that is not found queries the table in row 0.
		For intcomp = 0 To MAX_table
			If tabTableName(intcomp, 0) = strSelectTableName Then
				intcpt = intcomp
				Exit For
			End If
		Next 
		
		rs = New ADODB.Recordset
		rs.CursorLocation = ADODB.CursorLocationEnum.adUseClient
		Dim cmd As New ADODB.Command
		cmd.ActiveConnection = ConnZensanix
		' The table name is bound as an upper-cased parameter, and DISPLAY_ORDER sets the list
		' order. Only label text is listed; the table label is added as a subitem when a field is
		' selected.
		cmd.CommandText = " Select * from  COLUMNNAME_LABELS where TABLENAME= ? order by DISPLAY_ORDER"
		cmd.Parameters.Append(cmd.CreateParameter("TABLENAME", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, UCase(tabTableName(intcpt, 0))))
		rs.Open(cmd, , ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
		
		rs.MoveFirst()
		
		Do While Not rs.EOF
			
			If Language = CstFrancais Then
				itm = listavaiblefields2.Items.Add(rs.Fields("FRENCHLABEL").Value)
				
			Else
				itm = listavaiblefields2.Items.Add(rs.Fields("ENGLISHLABEL").Value)
			End If
			rs.MoveNext()
		Loop 
		rs.Close()
		
	End Sub
	Private Sub listavaiblefields2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles listavaiblefields2.DoubleClick
		Proc_select()
	End Sub
	Private Sub listselctfields2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles listselctfields2.DoubleClick
		proc_DesSelect()
	End Sub
	''' <summary>
	''' Blanks all MAX_ligne + 1 rows of EnrSave.FrmNS3_table_col, then writes the selected fields:
	''' field text in column 0, table label in column 1. With 3 fields, rows 0 to 2 are filled and
	''' the rest stay "", so the first blank row ends the list. The sort text is saved before
	''' frmNameSearch4 is shown.
	''' </summary>
	Sub proc_next()
		OpenQuery = False
		' The animation runs only while frmNameSearch4 is being opened.
		proc_play() ' -- forms Animation
		
		For intcomp = 0 To MAX_ligne
			EnrSave.FrmNS3_table_col(intcomp, 0) = ""
			EnrSave.FrmNS3_table_col(intcomp, 1) = ""
		Next 
		
		For intcomp = 0 To listselctfields2.Items.Count - 1
			EnrSave.FrmNS3_table_col(intcomp, 0) = listselctfields2.Items(intcomp).Text
			EnrSave.FrmNS3_table_col(intcomp, 1) = listselctfields2.Items(intcomp).SubItems(1).Text
		Next 
		EnrSave.frmNM3_txtOrder = txtOrder.Text
		Proc_afficheFenêtre(frmNameSearch4)
		proc_stop() ' -- Forms Animation
	End Sub
	Private Sub proc_play()
		' Plays Download.avi from the application folder only when the file exists; otherwise
		' nothing is shown.
		If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Download.avi") Then
			Anim.Open(My.Application.Info.DirectoryPath & "\Download.avi")
			Anim.Visible = True
			Anim.Play()
		End If
	End Sub
	Private Sub proc_stop()
		' Any exception while stopping the animation is ignored, so proc_next always finishes.
		Try
			Anim.Stop()
			Anim.Visible = False
		Catch ex As Exception
		End Try
	End Sub
	''' <summary>
	''' Appends every highlighted available field with the current table label. The first selected
	''' item is highlighted, and the action buttons are enabled only when the selected list is not
	''' empty.
	''' </summary>
	Sub Proc_select()
		Dim Drapeau As Boolean
		Dim Itm As System.Windows.Forms.ListViewItem
		For intcomp = 0 To listavaiblefields2.Items.Count - 1
			Drapeau = listavaiblefields2.Items.Item(intcomp).Selected
			If Drapeau = True Then
				Itm = listselctfields2.Items.Add(listavaiblefields2.Items.Item(intcomp).Text)
				Itm.SubItems.Add(Func_Find_LabelName_Table(strSelectTableName))
			End If
		Next 
		
		If listselctfields2.Items.Count > 0 Then
			listselctfields2.Items.Item(0).Selected = True
			CmdDeSelectAll.Enabled = True
			cmdDeSelect.Enabled = True
			cmdNext.Enabled = True
			CmdSetCondi.Enabled = True
			cmdSetOrder.Enabled = True
		End If
	End Sub
	''' <summary>
	''' Removes the highlighted fields from the selected list, then sets the buttons by whether any
	''' fields remain. If some remain, the first one is highlighted again.
	''' </summary>
	Sub proc_DesSelect()
		Try
			' Removal is by index, from the last item back, so no item shifts before its turn. Any
			' exception lands in the Catch below, which discards the whole sort order.
			For intcomp = listselctfields2.Items.Count - 1 To 0 Step -1
				If intcomp <= listselctfields2.Items.Count Then
					If listselctfields2.Items.Item(intcomp).Selected Then
						If InStr(1, txtOrder.Text, listselctfields2.Items.Item(intcomp).Text, CompareMethod.Text) = 1 Then
							
						End If
						
						listselctfields2.Items.RemoveAt((intcomp))
					End If
				End If
			Next 
			' Emptying the list also clears the condition text, but txtOrder is kept unless an
			' exception occurs.
			If listselctfields2.Items.Count = 0 Then
				cmdNext.Enabled = False
				CmdSetCondi.Enabled = False
				cmdSetOrder.Enabled = False
				CmdDeSelectAll.Enabled = False
				cmdDeSelect.Enabled = False
				TxtCondition.Text = ""
			Else
				cmdNext.Enabled = True
				CmdSetCondi.Enabled = True
				cmdSetOrder.Enabled = True
				listselctfields2.Items.Item(0).Selected = True
			End If
			
			
			' Blanks the sort snapshot taken by cmdSetOrder_Click for as many rows as frmSetOrd
			' currently lists, so a later cancel there does not bring back the earlier order.
			For intcomp = 1 To frmSetOrd.ListSelctFields.ListItems.Count
				TabCancelSetOrder(intcomp, 0) = ""
				TabCancelSetOrder(intcomp, 1) = ""
			Next 
		Catch ex As Exception
			frmSetOrd.Close()
			txtOrder.Text = ""
			strOrder = ""
		End Try
		
	End Sub
End Class
