' Runs an MDI child form whose check boxes choose which tables appear as tabs on formOptionChart,
' and continues a search inside the table of the selected tab. A box change goes through
' Proc_applyCheck. It first recomputes which boxes may be enabled from the tabValChek pattern
' table. Proc_Displ_Checked then flips the row's shown flag in TabCas, rebuilds the tab strip with
' add_tab and reloads grids with Add_table. TabCas rows are shared state: column 2 is the shown
' flag, columns 1 and 3 are the English and French captions, and a row's index also picks its grid
' in formOptionChart.Panel1.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmChart
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Loop counter shared by most methods here. A method must not call another that loops on it
	''' from inside its own loop, or the outer loop's position is overwritten.
	''' </summary>
	Dim intComp As Short
	Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged
		Dim Index As Short = Check1.GetIndex(eventSender)
		IntindexTable = Index
		' Recolours every box on each change, so checked and unchecked boxes always show different
		' colours.
		For intComp = 0 To MAX_Level
			If Check1(intComp).CheckState = System.Windows.Forms.CheckState.Checked Then
				Check1(intComp).ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF)
			Else
				Check1(intComp).ForeColor = System.Drawing.ColorTranslator.FromOle(&H80000007)
			End If
		Next 
		' Box 13 takes its own branch. Unchecking any other box re-enables box 13 only while at
		' least one tab is still shown.
		If Index <> 13 Then
			If Check1(Index).CheckState = System.Windows.Forms.CheckState.Checked Then
				Proc_applyCheck(1, Index)
				Check1(13).Enabled = True
			Else
				Proc_applyCheck(0, Index)
				If formOptionChart.tabOption.Tabs.Count > 1 Then
					Check1(13).Enabled = True
				End If
			End If
		ElseIf Index = 13 Then 
			' The wait message for box 13 is cleared from status bar panel 1 once the tab work is
			' done.
			Proc_AfficheMessage_Wait()
			If Check1(13).CheckState = System.Windows.Forms.CheckState.Checked Then
				Proc_applyCheck(1, 13)
				Check1(13).Enabled = True
			Else
				Proc_applyCheck(0, 13)
			End If
			MDIMain.StatusBar1.Panels(1).Text = ""
		End If
		' The tab count after the change drives the main menu. Find again is only disabled in this
		' branch and is not re-enabled in the other.
		If formOptionChart.tabOption.Tabs.Count = 0 Then
			MDIMain.mnufind.Enabled = False
			MDIMain.Toolbar1.Buttons(7).Image = 18
			MDIMain.mnufindAgain.Enabled = False
			MDIMain.mnuPrint.Enabled = False
			MDIMain.mnuExport.Enabled = False
			MDIMain.mnuCalculate.Enabled = False
		Else
			MDIMain.mnufind.Enabled = True
			MDIMain.Toolbar1.Buttons(7).Image = 17
			MDIMain.mnuPrint.Enabled = True
			MDIMain.mnuExport.Enabled = True
			MDIMain.mnuCalculate.Enabled = True
		End If
		
	End Sub
	
	Private Sub frmChart_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' The form stays hidden while fonts, captions and tables are set up, and is shown only at
		' the end.
		Me.Visible = False
		Me.MdiParent = MDIMain
		
		If BoolLargTxt = True Then
			For intComp = 0 To MAX_Level
				Check1(intComp).Font = New System.Drawing.Font("Tahoma", 6.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			Next 
		End If
		If Language = CstFrancais Then
			Proc_LabelFrancais()
		Else
			Proc_LabelEnglish()
		End If
		
        formOptionChart.lblcount.Visible = False
        formOptionChart.lblcountRel.Visible = False
		
		Me.Top = 32
		Me.Left = 0
		' Hides every grid and resets columns 2 and 6 of each TabCas row to "0", so the form opens
		' with no tabs shown.
		For intComp = 0 To maxTabCas
            formOptionChart.Panel1.Controls.Item(intComp).Visible = False
			TabCas(intComp, 6) = "0"
			TabCas(intComp, 2) = "0"
		Next
		Proc_Initial_TabValChek_TabCas()
		Call Proc_ActiveHelp(Me)
		Me.Visible = True
	   
        ' The options form is shown only after this form, so it appears alongside the chart form.
        formOptionChart.Show()
	End Sub
	
	
    ''' <summary>
    ''' Rebuilds the tab strip from scratch, adding one tab for each TabCas row flagged "1", in row
    ''' order, captioned in the current language. Tab positions are 1-based and shift whenever a row
    ''' is hidden or shown.
    ''' </summary>
    Sub add_tab()
        formOptionChart.lblcount.Visible = False
        formOptionChart.lblcountRel.Visible = False

        Dim Index As Short
        ' Grids 0 to 13 are hidden; the tab selection code is expected to show the right one
        ' again.
        For Index = 0 To 13
            formOptionChart.Panel1.Controls.Item(Index).Visible = False
        Next Index

        formOptionChart.tabOption.Tabs.Clear()

        For Index = 0 To maxTabCas
            If TabCas(Index, 2) = "1" Then
                formOptionChart.tabOption.Tabs.Add()
                If Language = CstFrancais Then
                    formOptionChart.tabOption.Tabs.Item(formOptionChart.tabOption.Tabs.Count).Caption = TabCas(Index, 3)
                Else
                    formOptionChart.tabOption.Tabs.Item(formOptionChart.tabOption.Tabs.Count).Caption = TabCas(Index, 1)
                End If
            End If
        Next Index

        ' With no tabs left, the strip is hidden and export is disabled.
        formOptionChart.tabOption.Visible = formOptionChart.tabOption.Tabs.Count > 0
        If formOptionChart.tabOption.Tabs.Count > 0 Then
            formOptionChart.cmdExport.Enabled = True
        Else
            formOptionChart.cmdExport.Enabled = False
        End If
    End Sub
	''' <summary>
	''' Shows (Value = 1) or hides (Value = 0) the table of TabCas row num. EtatTable entries from
	''' the table's tab position up to 6 are cleared before any grid is reloaded, and EtatTable(1)
	''' is always set again.
	''' </summary>
	Sub Proc_Displ_Checked(ByRef num As Short, ByRef Value As Short)
		' If the last tab is selected, the first tab is selected before the strip is rebuilt,
		' since that last position may no longer exist afterwards.
		If formOptionChart.tabOption.Tabs.Count > 0 Then
			If formOptionChart.tabOption.Tabs.Item(formOptionChart.tabOption.Tabs.Count).Selected = True Then
				formOptionChart.tabOption.Tabs.Item(1).Selected = True
			End If
		End If
		
		Dim i, intTabIndex As Short
		
		If Value = 1 Then
			
			TabCas(num, 2) = "1"
			Call Proc_GetNumber(num)
			add_tab()
			' The tab position is found only after add_tab, so it reflects the new order. For
			' example, with rows 2 and 5 shown, checking row 3 gives tabs [2, 3, 5] and
			' intTabIndex = 2.
			If formOptionChart.tabOption.Tabs.Count > 0 Then
				For i = 1 To formOptionChart.tabOption.Tabs.Count
					If Language = CstFrancais Then 
						' The last matching tab wins. intTabIndex stays 0 when no caption matches.
						If TabCas(num, 3) = formOptionChart.tabOption.Tabs.Item(i).Caption Then intTabIndex = i
					Else
						If TabCas(num, 1) = formOptionChart.tabOption.Tabs.Item(i).Caption Then intTabIndex = i
					End If
				Next i
			End If
			
			' With no caption match, intTabIndex is 0, so EtatTable(0) through EtatTable(6) are
			' all cleared.
			For Me.intComp = intTabIndex To 6
				EtatTable(intComp) = False
			Next 
			If intTabIndex = 1 Then Proc_disp_first_tab()
			EtatTable(1) = True
			Add_table(intTabIndex)
			
			If formOptionChart.tabOption.Tabs.Count > 0 Then
				formOptionChart.tabOption.Tabs.Item(intTabIndex).Selected = True
			End If
		Else
			
			TabCas(num, 2) = "0"
			' The tab position is read before add_tab, because the rebuild removes this row's
			' caption. The first match is used.
			If formOptionChart.tabOption.Tabs.Count > 0 Then
				For i = 1 To formOptionChart.tabOption.Tabs.Count
					If Language = CstFrancais Then 
						If TabCas(num, 3) = formOptionChart.tabOption.Tabs.Item(i).Caption Then
							intTabIndex = i
							Exit For
						End If
						
					Else
						If TabCas(num, 1) = formOptionChart.tabOption.Tabs.Item(i).Caption Then
							intTabIndex = i
							Exit For
						End If
						
					End If
				Next i
			End If
			' For example, unchecking the middle of three tabs gives intTabIndex = 2.
			' EtatTable(2..6) are cleared, and after the rebuild Add_table(2) loads the table that
			' moved into position 2.
			If intTabIndex > 0 Then
				For Me.intComp = intTabIndex To 6
					EtatTable(intComp) = False
				Next 
			End If
			
			add_tab()
			If intTabIndex = 1 Then Proc_disp_first_tab()
			EtatTable(1) = True
			
			
			If formOptionChart.tabOption.Tabs.Count > 0 Then
				For Me.intComp = 1 To formOptionChart.tabOption.Tabs.Count
					' A remaining tab captioned "DPL" or "LD" causes tab 2 to be reloaded,
					' whichever tab was removed.
					If formOptionChart.tabOption.Tabs.Item(intComp).Caption = "DPL" Or formOptionChart.tabOption.Tabs.Item(intComp).Caption = "LD" Then
						Add_table(2)
						Exit For
					End If
				Next
			End If
			
			If intTabIndex > 0 Then
				Add_table(intTabIndex)
                
				If formOptionChart.tabOption.Tabs.Count > 0 Then
					formOptionChart.tabOption.Tabs.Item(1).Selected = True
				End If
			End If
		End If
		
	End Sub
	''' <summary>
	''' Enables only the boxes allowed by the current set of checked boxes. The checked states are
	''' packed into a string with one character per box. With boxes 1 and 3 checked and MAX_Level =
	''' 13, the string is "01010000000000".
	''' </summary>
	Sub Proc_check_bouton()
		Dim chaine As String
		Dim NumCheck As Short
		chaine = ""
		For Me.intComp = 0 To MAX_Level
			If Check1(intComp).CheckState = System.Windows.Forms.CheckState.Checked Then
				chaine = chaine & "1"
			Else
				chaine = chaine & "0"
			End If
		Next 
		' Finds the tabValChek row whose column 0 equals that pattern. If no row matches, NumCheck
		' stays 0 and row 0's masks are used.
		For Me.intComp = 0 To MAX_optcheck
			If tabValChek(intComp, 0) = chaine Then
				NumCheck = intComp
				Exit For
			End If
		Next 
		' Column 1 is the enable mask. Boxes that are checked in the pattern stay enabled whatever
		' the mask says, so they can always be unchecked.
		For Me.intComp = 0 To MAX_Level
			If Mid(tabValChek(NumCheck, 1), intComp + 1, 1) = 1 Then
				Check1(intComp).Enabled = True
			Else
				Check1(intComp).Enabled = False
			End If
			If Mid(tabValChek(NumCheck, 0), intComp + 1, 1) = 1 Then
				Check1(intComp).Enabled = True
			End If
		Next 
	End Sub
	
	Private Sub frmChart_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		
		
		' Closing also hides the options form, which otherwise would stay visible without its
		' chart form.
		Me.Visible = False
        If formOptionChart.Visible Then formOptionChart.Visible = False
		
	End Sub
	Sub Proc_LabelEnglish()
		Me.Text = "Chart Search"
	End Sub
	
	
	''' <summary>
	''' Keeps box 13 consistent with boxes 0 to 12. If box 13 is unchecked, or none of 0 to 12 is
	''' checked, Number stays 0, box 13 is unchecked and its tab is hidden.
	''' </summary>
	Sub Proc_VeriTable_CB()
		Dim Number As Short
		Number = 0
		If Check1(13).CheckState = System.Windows.Forms.CheckState.Checked Then
			For Me.intComp = 0 To 12
				If Check1(intComp).CheckState = System.Windows.Forms.CheckState.Checked Then
					Number = Number + 1
				End If
			Next 
		End If
		If Number = 0 Then
			' Changing CheckState in code raises CheckStateChanged again when the state actually
			' changes, so the change handler runs for box 13.
			Check1(13).CheckState = System.Windows.Forms.CheckState.Unchecked
			Proc_Displ_Checked(13, 0)
		Else
			Check1(13).CheckState = System.Windows.Forms.CheckState.Checked
		End If
	End Sub
	
	''' <summary>
	''' CheckValue 1 shows the table of box Numbr and 0 hides it. Allowed boxes are always
	''' recomputed before the tabs change.
	''' </summary>
	Sub Proc_applyCheck(ByRef CheckValue As Short, ByRef Numbr As Short)
		bolChampsChoisie = False
		If CheckValue = 1 Then
			Proc_check_bouton()
			Proc_Displ_Checked(Numbr, 1)
		Else
			Proc_check_bouton()
			If Check1(13).CheckState = System.Windows.Forms.CheckState.Checked Then Proc_VeriTable_CB()
			Proc_Displ_Checked(Numbr, 0)

			' After hiding, the box's chart recordset is dropped, so it must be built again before
			' its next use.
			TabRecChart(Numbr) = Nothing
		End If
	End Sub
	Sub Proc_LabelFrancais()
		Check1(1).Text = "CÉF"
		Check1(2).Text = "DR"
		Check1(3).Text = "RÉ"
		Check1(4).Text = "RMR/AR"
		Check1(6).Text = "SRU"
		Check1(5).Text = "RMR/AR et non RMR/AR "
		Check1(7).Text = "CTRPOP"
		Check1(8).Text = "CTRPOP/RR"
		Check1(9).Text = "SDR"
		Check1(10).Text = "LD"
		Check1(11).Text = "SR"
		Check1(12).Text = "AD"
		Check1(13).Text = "ID"
		Me.Text = "Recherche par hiérarchie"
	End Sub
	
	''' <summary>
	''' Continues the last search on the selected tab, starting from the previous match, then moves
	''' that tab's grid to the new match. Search state is kept in intPosition_Find, NameField_Find,
	''' textcondition_Find and Search_within.
	''' </summary>
	Sub Proc_FindAgain()
		Dim CmptPosition, intPrevPosition, Comp As Short
		Dim fieldName As String
		
		Try
			
            CmptPosition = formOptionChart.tabOption.SelectedItem.Index
			' The selected tab's caption is matched against both language columns to find its
			' TabCas row. With no match, Comp stays 0.
			For intComp = 0 To maxTabCas
                If formOptionChart.tabOption.Tabs.Item(CmptPosition).Caption = TabCas(intComp, 1) Or formOptionChart.tabOption.Tabs.Item(CmptPosition).Caption = TabCas(intComp, 3) Then
					Comp = intComp
					Exit For
				End If
			Next intComp
			
            ' The first tab searches TablRec; every other tab searches TabRecChart.
            If formOptionChart.tabOption.SelectedItem.Index = 1 Then
				
				' An error from Open is ignored, so a recordset that is already open is searched
				' as it is.
				Try
					TablRec(Comp).Open()
				Catch ex As Exception
					
				End Try
				intPrevPosition = intPosition_Find
				intPosition_Find = TablRec(Comp).AbsolutePosition
				fieldName = TablRec(Comp).Fields(NameField_Find).Name
				fieldName = Func_Find_headName(fieldName, Func_Vrif_Name(TabCas(Comp, 0)))
				' Numeric columns use an equality test. Text columns use LIKE, matching anywhere
				' when Search_within is set and as a prefix otherwise. The previous match position
				' is passed as the rows to skip, and the current position as the start.
				If Func_find_Type_column(fieldName) = "N" Then
					TablRec(Comp).Find(TablRec(Comp).Fields(NameField_Find).Name & " = " & textcondition_Find, intPrevPosition, , intPosition_Find)
				ElseIf Search_within = True Then 
					TablRec(Comp).Find(TablRec(Comp).Fields(NameField_Find).Name & " like '%" & textcondition_Find & "%'", intPrevPosition, , intPosition_Find)
				Else
					TablRec(Comp).Find(TablRec(Comp).Fields(NameField_Find).Name & " like '" & textcondition_Find & "%'", intPrevPosition, , intPosition_Find)
				End If
				intPosition_Find = TablRec(Comp).AbsolutePosition
				' ADO reports BOF or EOF as a negative AbsolutePosition. A saved position below 1
				' (negative, or 0 before any match) is clamped to 1 before it is restored.
				If intPosition_Find < 0 Then
					If intPrevPosition < 1 Then
						intPrevPosition = 1
					End If
					Call Proc_messageNotFound()
					TablRec(Comp).AbsolutePosition = intPrevPosition
					TablRec(Comp).Close()
					Exit Sub
				End If
				TablRec(Comp).Close()
            Else
				Try
                    TabRecChart(Comp).Open()
				Catch ex As Exception
					
				End Try
                fieldName = TabRecChart(Comp).Fields(NameField_Find).Name
                fieldName = Func_Find_headName(fieldName, Func_Vrif_Name(TabCas(Comp, 0)))
                intPrevPosition = intPosition_Find
                intPosition_Find = TabRecChart(Comp).AbsolutePosition
                If Func_find_Type_column(fieldName) = "N" Then
                    TabRecChart(Comp).Find(TabRecChart(Comp).Fields(NameField_Find).Name & " = " & textcondition_Find, intPrevPosition, , intPosition_Find)
                ElseIf Search_within = True Then
                    TabRecChart(Comp).Find(TabRecChart(Comp).Fields(NameField_Find).Name & " like '%" & textcondition_Find & "%'", intPrevPosition, , intPosition_Find)
                Else
                    TabRecChart(Comp).Find(TabRecChart(Comp).Fields(NameField_Find).Name & " like '" & textcondition_Find & "%'", intPrevPosition, , intPosition_Find)
                End If
                intPosition_Find = TabRecChart(Comp).AbsolutePosition
                If intPosition_Find < 0 Then
                    If intPrevPosition < 1 Then
                        intPrevPosition = 1
                    End If
                    Call Proc_messageNotFound()
                    TabRecChart(Comp).AbsolutePosition = intPrevPosition
                    TabRecChart(Comp).Close()
                    Exit Sub
                End If
                TabRecChart(Comp).Close()
            End If
			

            ' AbsolutePosition is 1-based and grid rows are 0-based, so a match at position 7
            ' selects and scrolls to grid row 6.
            CType(formOptionChart.Panel1.Controls.Item(Comp), System.Windows.Forms.DataGridView).CurrentCell = CType(formOptionChart.Panel1.Controls.Item(Comp), System.Windows.Forms.DataGridView).Item(0, intPosition_Find - 1)
			CType(formOptionChart.Panel1.Controls.Item(Comp), System.Windows.Forms.DataGridView).FirstDisplayedScrollingRowIndex = intPosition_Find - 1
			formOptionChart.Proc_refrech_datGrd()
			
			
		Catch ex As Exception
			Call Proc_messageNotFound()
			If formOptionChart.tabOption.SelectedItem.Index = 1 Then
				TablRec(Comp).AbsolutePosition = intPrevPosition
			Else
                TabRecChart(Comp).AbsolutePosition = intPrevPosition
				
			End If
		End Try
	End Sub
End Class
