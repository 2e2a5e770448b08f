' Lets the user pick fields from an available list into a selected list, then turns that selection
' into an ORDER BY clause for frmNameSearch3. Select buttons and double-clicks copy items into
' ListSelctFields, and deselect buttons remove them. Cancel restores the list from
' TabCancelSetOrder. OK maps each selected item to a table and column through the lookup
' functions, writes a readable summary into frmNameSearch3.txtOrder, and stores the clause in
' strOrder and EnrSave.frmNM3_Order. Every exit path hides or closes this form and shows
' frmNameSearch3 again.
Option Strict Off
Option Explicit On
Friend Class frmSetOrd
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shared loop counter reused by every loop in this form's methods, so its value carries no
    ''' meaning between calls.
    ''' </summary>
    Dim intComp As Short
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		
		' Cancel discards the current picks and rebuilds the list from TabCancelSetOrder, so the
		' dialog shows the saved selection rather than the edited one.
		ListSelctFields.ListItems.Clear()
		
		
		Try
			
			
			' Rows start at 1, so row 0 of TabCancelSetOrder is never shown; column 0 supplies the
			' field text and column 1 the table label.
			For intComp = 1 To UBound(TabCancelSetOrder)
				Dim List_Setorder As ComctlLib.ListItem
				List_Setorder = ListSelctFields.ListItems.Add()
				List_Setorder.Text = TabCancelSetOrder(intComp, 0)
				List_Setorder.Icon = 1
				List_Setorder.SmallIcon = 1
				List_Setorder.SubItems(1) = TabCancelSetOrder(intComp, 1)
				
			Next 
			
			
			Me.Hide()
            frmNameSearch3.Show()
			Call Proc_ActiveHelp(frmNameSearch3)
			
		Catch Err As Exception
			' If rebuilding fails, the form is closed rather than hidden, but control still
			' returns to frmNameSearch3.
			Me.Close()
            frmNameSearch3.Show()
			Call Proc_ActiveHelp(frmNameSearch3)
			
		End Try
		
		
		
	End Sub
	
	Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
        Dim strColumnName, strTableName As String
        Dim strDirection As String
		strDirection = ""
		strTableName = ""
		
		frmNameSearch3.txtOrder.Text = ""
		strOrder = ""
		
		For intComp = 1 To ListSelctFields.ListItems.Count
			
			' The table label in the second column decides which column lookup is used: when no
			' table name is found, the column is looked up from the item alone.
			strTableName = Func_Find_Name_Table(ListSelctFields.ListItems.Item(intComp).SubItems(1))
			If strTableName = "" Then
                strColumnName = Func_find_name_column(ListSelctFields.ListItems.Item(intComp).Default)
            Else
                strColumnName = Func_find_name_column2(ListSelctFields.ListItems.Item(intComp).Default, strTableName)
            End If

            ' For the Label_CT2 table, CTNAME is replaced by offname in the clause.
            If ListSelctFields.ListItems.Item(intComp).SubItems(1) = Label_CT2 And strColumnName = "CTNAME" Then
                strColumnName = "offname"
            End If

            ' The option is read inside the loop, so every column in the clause gets the same
            ' direction.
            If optDescend.Checked = True Then
                strDirection = " Desc"
            Else
                strDirection = ""
            End If
			
			
			' The first item starts both strings, and later items are appended after a comma. For
			' items A and B with Descending checked, txtOrder ends as "A, B desc" and strOrder as
			' " order by t1.c1 Desc, t2.c2 Desc", where t and c are the looked-up names.
			If frmNameSearch3.txtOrder.Text = "" Then
                frmNameSearch3.txtOrder.Text = ListSelctFields.ListItems.Item(intComp).Default
                strOrder = strTableName & "." & strColumnName & strDirection
            Else
                frmNameSearch3.txtOrder.Text = frmNameSearch3.txtOrder.Text & ", " & ListSelctFields.ListItems.Item(intComp).Default
                strOrder = strOrder & ", " & strTableName & "." & strColumnName & strDirection
            End If
			
		Next 
		
		' With an empty selection, strOrder and txtOrder stay empty and EnrSave.frmNM3_Order keeps
		' its previous value.
		If ListSelctFields.ListItems.Count > 0 Then
			If OptAscend.Checked = True Then
				frmNameSearch3.txtOrder.Text = frmNameSearch3.txtOrder.Text & " Asc"
				strOrder = " order by " & strOrder
            Else
                frmNameSearch3.txtOrder.Text = frmNameSearch3.txtOrder.Text & " desc"
                strOrder = " order by " & strOrder
            End If
            EnrSave.frmNM3_Order = strOrder
        End If
		Me.Hide()
        frmNameSearch3.Show()
        Call Proc_ActiveMenu(frmNameSearch3)
        Call Proc_ActiveHelp(frmNameSearch3)
		
	End Sub
	
	Private Sub cmdDeSelect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDeSelect.Click
		
		Proc_DeSelect()
		
	End Sub
	
	Private Sub CmdDeSelectAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdDeSelectAll.Click
		ListSelctFields.ListItems.Clear()
	End Sub
	
	Private Sub cmdSelect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelect.Click
		
		Proc_select()
		
	End Sub
	
	Public Sub Proc_select()
        Dim List_Setorder As ComctlLib.ListItem
		Dim Tab() As String, i As Short
		If listAvaibleFields.ListItems.Count > 0 Then
			
			i = listAvaibleFields.ListItems.Count + 1
			ReDim Tab(i)
			For intComp = 0 To i
				Tab(intComp) = 0
            Next
			
            ' Selected items are copied, not moved: the available list keeps them, and selecting
            ' the same item again adds a second copy.
            For intComp = 1 To listAvaibleFields.ListItems.Count

                If listAvaibleFields.ListItems(intComp).Selected = True Then
                    List_Setorder = ListSelctFields.ListItems.Add()
                    List_Setorder.Text = listAvaibleFields.ListItems(intComp).Text
                    List_Setorder.Icon = 1
                    List_Setorder.SmallIcon = 1
                    List_Setorder.SubItems(1) = listAvaibleFields.ListItems(intComp).SubItems(1)
                    Tab(intComp) = listAvaibleFields.ListItems.Item(intComp).Default
                End If
				
            Next

            For i = 0 To i - 1
                For intComp = 1 To listAvaibleFields.ListItems.Count

                    If Tab(i) = listAvaibleFields.ListItems.Item(intComp).Default Then
                        Exit For
                    End If

                Next
            Next
		End If
		
	End Sub
	
	Private Sub cmdSelectAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelectAll.Click
		Dim List_Setorder As ComctlLib.ListItem
		' Copies every available item regardless of selection and appends it to what is already
		' selected, so repeated use duplicates entries.
		For intComp = 1 To listAvaibleFields.ListItems.Count
			
			List_Setorder = ListSelctFields.ListItems.Add()
            List_Setorder.Text = listAvaibleFields.ListItems(intComp).Text
            List_Setorder.Icon = 1
            List_Setorder.SmallIcon = 1
            List_Setorder.SubItems(1) = listAvaibleFields.ListItems(intComp).SubItems(1)
			
		Next 
	End Sub
	
	Public Sub Proc_LabelEnglish()
		
		Me.lblSelectfield.Text = "Selected Fields:"
		Me.lblSorted.Text = "Sort by:"
		Me.cmdOk.Text = "OK"
		Me.cmdCancel.Text = "Cancel"
		Me.frmOrder.Text = "Order Option:"
		Me.OptAscend.Text = "Ascending"
		Me.optDescend.Text = "Descending"
		Me.Text = "Set Sort Order"
		
	End Sub
	
	Public Sub Proc_LabelFrancais()
		
		Me.lblSelectfield.Text = "Champs sélectionnés:"
		Me.lblSorted.Text = "Trier par:"
		Me.cmdOk.Text = "OK"
		Me.cmdCancel.Text = "Annuler"
		Me.frmOrder.Text = "Ordre de tri:"
		Me.OptAscend.Text = "Croissant"
		Me.optDescend.Text = "Décroissant"
		Me.Text = "Ordre de tri"
        ' Only the French labels rename the column headers of both lists.
        listAvaibleFields.ColumnHeaders(1).Text = "Champs"
        listAvaibleFields.ColumnHeaders(2).Text = "Table"
        ListSelctFields.ColumnHeaders(1).Text = "Champs"
        ListSelctFields.ColumnHeaders(2).Text = "Table"
		
	End Sub
	
	Private Sub frmSetOrd_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' BoolLargTxt switches the OK and Cancel captions to 7-point bold Tahoma.
		If BoolLargTxt = True Then
			cmdOk.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			cmdCancel.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		End If
		
		If Language = CstFrancais Then
			Call Proc_LabelFrancais()
		Else
			Call Proc_LabelEnglish()
		End If
        Call Proc_ActiveHelp(Me)
		
	End Sub
	
	Private Sub listAvaibleFields_DblClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles listAvaibleFields.DblClick
		
		Call Proc_select()
		
	End Sub
	
	
	Private Sub ListSelctFields_DblClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ListSelctFields.DblClick
		Call Proc_DeSelect()
	End Sub
	
	Public Sub Proc_DeSelect()
		Dim i As Short
        Dim TabSelect() As String
		
		
		If ListSelctFields.ListItems.Count > 0 Then
			' Creation du tableau TabSelect()
            i = ListSelctFields.ListItems.Count + 1
            ' TabSelect is indexed by 1-based list position, and slots for unselected items hold
            ' "0" through implicit conversion under Option Strict Off.
            ReDim TabSelect(i)

            For intComp = 0 To i
                TabSelect(intComp) = 0
            Next
            For intComp = 1 To ListSelctFields.ListItems.Count
                If ListSelctFields.ListItems(intComp).Selected = True Then
                    TabSelect(intComp) = ListSelctFields.ListItems.Item(intComp).Default
                End If
            Next
		
			' Removal matches on the Default value instead of on position, so index shifts caused
			' by earlier removals do not matter. With three items and items 1 and 3 selected, slot
			' 1 removes the first item, then slot 3's value is found at position 2. When two
			' entries share a value, the first match is removed.
			For i = 0 To UBound(TabSelect) - 1 ' Supprime les enregistrement
				For intComp = 1 To ListSelctFields.ListItems.Count
					
					If TabSelect(i) = ListSelctFields.ListItems.Item(intComp).Default Then
						ListSelctFields.ListItems.Remove(intComp)
						Exit For
					End If
				Next 
			Next 
		End If
	End Sub
End Class
