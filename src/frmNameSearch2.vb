' Runs step two of a four-step name search. It shows the place picked in step one and lists lower
' geography levels as an array of options, enabling only those that the picked level allows. On
' load it sets the level label (unless arriving through Back) and captions in the current
' language, then enables options by looking up their captions. Checking an option turns its
' caption into a table name and, when that table changes, clears the saved conditions and order
' and closes the forms that depend on them. Next records the checked index and opens step three;
' Back reopens step one and closes this form.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frmNameSearch2
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Shared loop counter for Proc_ShowOption, optLevel_CheckedChanged and proc_next;
	''' func_indexOptLevel declares its own local of the same name, so its lookups leave this field
	''' untouched.
	''' </summary>
	Dim intComp As Short
	Dim optLevelClik As Boolean
	
    Public Sub Proc_ShowOption()

        ' First every option from 0 to MAX_optionFNS2 is disabled and set bold, so only the cases
        ' below decide which are usable; a level outside 1 to 15 leaves all of them disabled.
        intComp = 0
        Do Until intComp > MAX_optionFNS2
            optLevel(intComp).Enabled = False
            optLevel(intComp).Font = VB6.FontChangeBold(optLevel(intComp).Font, True)
            intComp = intComp + 1
        Loop
        ' Cases run from intSelectedLevel minus 1, so level 1 is case 0 and level 12 is case 11.
        ' Lookups go by caption text, so Proc_LabelEnglish or Proc_LabelFrancais must already have
        ' run.
        Select Case intSelectedLevel - 1
            Case 0 'CAN
                intComp = 0
                Do Until intComp > MAX_optionFNS2
                    optLevel(intComp).Enabled = True
                    intComp = intComp + 1
                Loop
            Case 1 'CCS
                ' func_indexOptLevel returns 0 when no caption matches, the same result as a match
                ' at index 0.
                optLevel(func_indexOptLevel(Label_CB)).Enabled = True
                optLevel(func_indexOptLevel(Label_CSD)).Enabled = True
                optLevel(func_indexOptLevel(Label_DA)).Enabled = True
                optLevel(func_indexOptLevel(Label_REFMAPS)).Enabled = True
            Case 2 'CD
                optLevel(func_indexOptLevel(Label_CB)).Enabled = True
                optLevel(func_indexOptLevel(Label_CCS)).Enabled = True
                optLevel(func_indexOptLevel(Label_CSD)).Enabled = True
                optLevel(func_indexOptLevel(Label_LOC)).Enabled = True
                optLevel(func_indexOptLevel(Label_REFMAPS)).Enabled = True
                optLevel(func_indexOptLevel(Label_DA)).Enabled = True
            Case 3 'MET
                optLevel(func_indexOptLevel(Label_CB)).Enabled = True
                optLevel(func_indexOptLevel(Label_CSD)).Enabled = True
                optLevel(func_indexOptLevel(Label_CT)).Enabled = True
                optLevel(func_indexOptLevel(Label_DA)).Enabled = True
                optLevel(func_indexOptLevel(Label_REFMAPS)).Enabled = True
                optLevel(func_indexOptLevel(Label_POPCTR_RA)).Enabled = True
                optLevel(func_indexOptLevel(Label_POPCTR)).Enabled = True
            Case 4
                optLevel(func_indexOptLevel(Label_CB)).Enabled = True
                optLevel(func_indexOptLevel(Label_DA)).Enabled = True
                optLevel(func_indexOptLevel(Label_LOC)).Enabled = True
                optLevel(func_indexOptLevel(Label_REFMAPS)).Enabled = True
            Case 5
                optLevel(func_indexOptLevel(Label_CB)).Enabled = True
                optLevel(func_indexOptLevel(Label_DA)).Enabled = True
                optLevel(func_indexOptLevel(Label_REFMAPS)).Enabled = True
            Case 6
                optLevel(func_indexOptLevel(Label_CB)).Enabled = True
            Case 7
                optLevel(func_indexOptLevel(Label_CB)).Enabled = True
                optLevel(func_indexOptLevel(Label_CSD)).Enabled = True
                optLevel(func_indexOptLevel(Label_DA)).Enabled = True
                optLevel(func_indexOptLevel(Label_REFMAPS)).Enabled = True
            Case 8
                optLevel(func_indexOptLevel(Label_CB)).Enabled = True
            Case 9
                optLevel(func_indexOptLevel(Label_CB)).Enabled = False
                optLevel(func_indexOptLevel(Label_LOC)).Enabled = True
            Case 10
                optLevel(func_indexOptLevel(Label_CB)).Enabled = True
                optLevel(func_indexOptLevel(Label_CSD)).Enabled = True
                optLevel(func_indexOptLevel(Label_CT)).Enabled = True
                optLevel(func_indexOptLevel(Label_DA)).Enabled = True
                optLevel(func_indexOptLevel(Label_POPCTR_RA)).Enabled = True
                optLevel(func_indexOptLevel(Label_POPCTR)).Enabled = True
                optLevel(func_indexOptLevel(Label_REFMAPS)).Enabled = True
            Case 11 'Pr
                ' Level 12 enables every option except the one captioned Label_PR, so it cannot be
                ' paired with its own level.
                intComp = 0
                Do Until intComp > MAX_optionFNS2
                    optLevel(intComp).Enabled = True
                    intComp = intComp + 1
                Loop

                optLevel(func_indexOptLevel(Label_PR)).Enabled = False
            Case 12 'POPCTR
                ' Cases 12 to 14 handle levels 13 to 15.
                optLevel(func_indexOptLevel(Label_CB)).Enabled = True
            Case 13 'POPCTR_RA
                optLevel(func_indexOptLevel(Label_CB)).Enabled = True
            Case 14 'DA
                optLevel(func_indexOptLevel(Label_CB)).Enabled = True
                optLevel(func_indexOptLevel(Label_LOC)).Enabled = True
                optLevel(func_indexOptLevel(Label_REFMAPS)).Enabled = True
        End Select
    End Sub
	Public Sub Proc_LabelEnglish()
		
		cmdNext.Text = "Next"
		cmdBack.Text = "Back"
		
		' The text box shows level 1 as the trimmed name only, level 12 as the province followed
		' by a fixed phrase, and any other level as name, level label and province, each trimmed
		' and joined as "name, label in province".
		If intSelectedLevel = 1 Then
			lblLoc.Visible = False
			txtLoc.Visible = False
			txtNameselected.Text = Trim(strSelectedName)
		ElseIf intSelectedLevel = 12 Then 
			lblLoc.Visible = False
			txtLoc.Visible = False
			txtNameselected.Text = Trim(strSelectedProv) & ", a Province/Territory in Canada"
		Else
			' All three branches hide the location label and text box, so lblLoc's caption set
			' below is never shown by this procedure.
			lblLoc.Visible = False
			txtLoc.Visible = False
			txtNameselected.Text = Trim(strSelectedName) & ", " & Trim(strSelectedName_niv1) & " in " & Trim(strSelectedProv)
			
		End If
		
		Me.Text = "Step 2 of 4: Select Lower Geography Level "
		lblSelected.Text = "You have selected:"
		lblLevel.Text = "What Level of Geography data do you want to see for this area?"
		lblLoc.Text = "CSD this place is found in:"
		
		' Next stays disabled until optLevel_CheckedChanged sees an option become checked.
		cmdNext.Enabled = False
		optLevel(0).Text = Label_CCS
		optLevel(1).Text = Label_CD
		optLevel(2).Text = Label_MET
		optLevel(3).Text = Label_NMET
		optLevel(4).Text = Label_CSD
		optLevel(5).Text = Label_CT
		optLevel(6).Text = Label_DA
		optLevel(7).Text = Label_REFMAPS
		' The caption order here differs from the French order. A given index therefore names a
		' different level in each language, and intSelectedLowerLevel depends on the language in
		' use.
		optLevel(8).Text = Label_CB
		
		optLevel(9).Text = Label_DPL
		optLevel(10).Text = Label_ER
		optLevel(11).Text = Label_FED
		optLevel(12).Text = Label_LOC
		optLevel(13).Text = Label_POPCTR
		optLevel(14).Text = Label_POPCTR_RA
		optLevel(15).Text = Label_PR
		
	End Sub
	
	
	Public Sub Proc_LabelFrancais()
		
		cmdNext.Text = "Suivant"
		cmdBack.Text = "Précédent"
		
		If intSelectedLevel = 1 Then
			lblLoc.Visible = False
			txtLoc.Visible = False
			txtNameselected.Text = Trim(strSelectedName)
			
		ElseIf intSelectedLevel = 12 Then 
			lblLoc.Visible = False
			txtLoc.Visible = False
			txtNameselected.Text = Trim(strSelectedProv) & ", une Province/Territoire du Canada"
			
		Else
			lblLoc.Visible = False
			txtLoc.Visible = False
			txtNameselected.Text = Trim(strSelectedName) & ", " & Trim(strSelectedName_niv1) & " dans " & Trim(strSelectedProv)
		End If
		Me.Text = "Étape 2 de 4: Sélection d'un niveau géographique inférieur "
		lblSelected.Text = "Vous avez choisi:"
		lblLevel.Text = "Quel niveau géographique désirez-vous visualiser pour cette région ?"
		lblLoc.Text = "SDR correspondant à cet endroit:"
		
		cmdNext.Enabled = False
		' These French captions reach the same sixteen indices as the English ones, but in another
		' order; for example index 0 is Label_CCS in English and Label_DA here.
		optLevel(0).Text = Label_DA
		optLevel(1).Text = Label_REFMAPS
		optLevel(2).Text = Label_FED
		optLevel(3).Text = Label_POPCTR
		optLevel(4).Text = Label_POPCTR_RA
		optLevel(5).Text = Label_CD
		optLevel(6).Text = Label_CB
		optLevel(7).Text = Label_DPL
		optLevel(8).Text = Label_LOC
		optLevel(9).Text = Label_PR
		optLevel(10).Text = Label_ER
		optLevel(11).Text = Label_MET
		
		optLevel(12).Text = Label_NMET
		optLevel(13).Text = Label_CSD
		optLevel(14).Text = Label_CT
		
		optLevel(15).Text = Label_CCS
		
	End Sub
	
	
	Private Sub cmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBack.Click
		' Setting BolBack tells this form's Load, the next time it runs, to keep
		' strSelectedName_niv1 as it is.
		Proc_AfficheMessage_Wait()
		ChoixMenu = Trim(EnrSave.strFonction)
		BolBack = True
		
		Proc_afficheFenêtre(formNameSearch1)
		
		' Writing the saved name and then clearing it leaves the box empty; each assignment that
		' changes the text still raises the box's TextChanged event.
		If OpenQuery = True Then
			formNameSearch1.txtName.Text = EnrSave.FrmNs1_offname
			OpenQuery = False
			formNameSearch1.txtName.Text = ""
		End If
		
		MDIMain.StatusBar1.Panels(1).Text = ""
		Me.Close()
    End Sub

    Private Sub cmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click

        ' The selection is recorded before the form hides. Hiding rather than closing keeps this
        ' form's state for a later return.
        proc_next()
        Me.Hide()

        Proc_afficheFenêtre(frmNameSearch3)


    End Sub
	
	Private Sub frmNameSearch2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Proc_ActiveHelp(Me)


		Me.MdiParent = MDIMain
		
		' The larger-text setting swaps in bold Tahoma, 9 points for labels and the name box and 7
		' points for the two buttons.
		If BoolLargTxt = True Then
			lblLevel.Font = New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0)
			txtNameselected.Font = New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0)
			lblSelected.Font = New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0)
			lblLoc.Font = New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0)
			cmdBack.Font = New System.Drawing.Font("Tahoma", 7, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0)
			cmdNext.Font = New System.Drawing.Font("Tahoma", 7, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0)
		End If
		
		' On a fresh visit the level label comes from intSelectedLevel, using the same zero-based
		' cases as Proc_ShowOption; returning through Back keeps the label already chosen.
		If BolBack <> True Then
			Select Case intSelectedLevel - 1
				Case 0
					strSelectedName_niv1 = Label_Can2
				Case 1
					strSelectedName_niv1 = Label_Ccs2
				Case 2
					strSelectedName_niv1 = Label_Cd2
				Case 3
					strSelectedName_niv1 = Label_met2
				Case 4
					strSelectedName_niv1 = Label_Csd2
				Case 5
					strSelectedName_niv1 = Label_CT2
				Case 6
					strSelectedName_niv1 = Label_Dpl2
				Case 7
					strSelectedName_niv1 = Label_Er2
				Case 8
					strSelectedName_niv1 = Label_Fed2
				Case 9
					strSelectedName_niv1 = Label_Loc2
				Case 10
					strSelectedName_niv1 = Label_nmet2
				Case 11
					strSelectedName_niv1 = Label_Pr2
				Case 12
					strSelectedName_niv1 = Label_PopCtr2
				Case 13
					strSelectedName_niv1 = Label_PopCtr_Ra2
				Case 14
					strSelectedName_niv1 = Label_DA2
			End Select
		End If
		If Language = CstFrancais Then
			Proc_labelTable_Fra()
			Proc_LabelFrancais()
			
		Else
			Proc_labelTable_Eng()
			Proc_LabelEnglish()
			
		End If
		
		If Language = CstFrancais Then
			Proc_LabelFrancais()
		Else
			Proc_LabelEnglish()
		End If
		
		' Runs last because the captions it searches for were only just assigned.
		Proc_ShowOption()
		
	End Sub
	Private Sub optLevel_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optLevel.CheckedChanged
		
		' CheckedChanged also fires when an option loses its check, so only the newly checked
		' option is handled.
		If eventSender.Checked Then
			Dim Index As Short = optLevel.GetIndex(eventSender)
			
			cmdNext.Enabled = True
			
			' The table name is derived from the caption, not the index, so it is the same
			' whichever language ordered the options.
			strSelectedName_niv2 = func_FindNameTable((optLevel(Index).Text))
			
			' Checking an option whose table matches the saved one keeps every saved condition and
			' order; only a change of table clears them.
			If Trim(EnrSave.frmNM2_strSelectTableName) <> strSelectedName_niv2 Then
				'Selon le cas tout réinitialiser
				
				EnrSave.frmNM2_strSelectTableName = strSelectedName_niv2
				EnrSave.FrmNS1_strSelectedName_niv1 = strSelectedName_niv1
				' The step-three condition and order text is cleared both in the saved record and
				' in strCondition and strOrder, and frmNameSearch3 is closed so it is rebuilt from
				' the empty values.
				EnrSave.frmNM3_cond = ""
				EnrSave.frmNM3_Order = ""
				EnrSave.frmNM3_txtCond = ""
				EnrSave.frmNM3_txtOrder = ""
				strCondition = ""
				strOrder = ""
				frmNameSearch3.Close()
				
				intComp = 0
				' Clears all six columns of each condition row from 0 to MAX_condition, then every
				' tabNameCond entry from 0 to MAX_table, before closing the condition and order
				' forms.
				Do Until intComp > MAX_condition
					EnrSave.frmSetCond_Tabcond(intComp, 0) = ""
					EnrSave.frmSetCond_Tabcond(intComp, 1) = ""
					EnrSave.frmSetCond_Tabcond(intComp, 2) = ""
					EnrSave.frmSetCond_Tabcond(intComp, 3) = ""
					EnrSave.frmSetCond_Tabcond(intComp, 4) = ""
					EnrSave.frmSetCond_Tabcond(intComp, 5) = ""
					intComp = intComp + 1
				Loop
				intComp = 0
				Do Until intComp > MAX_table
					tabNameCond(intComp) = ""
					intComp = intComp + 1
				Loop
				frmSetCond.Close()
				frmSetOrd.Close()
				optLevelClik = True
			End If
		End If
	End Sub
	
	Sub proc_next()
        intComp = 0

        ' Scans every option for the checked one and stores its index in intSelectedLowerLevel. If
        ' no option is checked, the previous value stays.
        Do Until intComp > MAX_optionFNS2
            If optLevel(intComp).Checked = True Then
                intSelectedLowerLevel = intComp

                ' A new index is saved and empties step three's selected-field list. An unchanged
                ' index keeps that list, and the loop carries on scanning instead of exiting.
                If EnrSave.FrmNs2_optSel <> intComp Then
                    EnrSave.FrmNs2_optSel = intComp
                    frmNameSearch3.listselctfields2.Items.Clear()
                    Exit Do
                End If
            End If
            intComp = intComp + 1
        Loop
    End Sub
	
	
    ''' <summary>
    ''' Linear search for the first option whose caption exactly equals strCaption. The argument is
    ''' passed ByRef but never changed.
    ''' </summary>
    Function func_indexOptLevel(ByRef strCaption As String) As Short
        Dim intComp As Short
        Dim intCompTemp As Short


        intCompTemp = 0
        intComp = 0
        Do Until intComp > MAX_optionFNS2
            If optLevel(intComp).Text = strCaption Then
                intCompTemp = intComp
                Exit Do
            End If
            intComp = intComp + 1
        Loop

        func_indexOptLevel = intCompTemp
    End Function
End Class
