' A find dialog that searches either the name-search result grid or the recordset behind the
' selected chart tab, depending on StrFenCondition. Load picks the target, fills cmbFields with
' that target's field headings, and disables both the caller and the main form. Choosing a field
' enables or disables the search options based on the field's column type. Find stores the field,
' the text and the options in shared variables, then calls the target's Proc_FindAgain. Close
' enables the caller again.
Option Strict Off
Option Explicit On
Imports ADODB
Friend Class frmFind
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Index of the chart row in TabCas, TablRec and TabRecChart whose caption matches the selected
    ''' tab, set in Load; it stays 0 when no caption matches.
    ''' </summary>
    Dim numtab As Short
    Sub Proc_LabelEnglish()
        Me.Text = "Find"
        lblFields.Text = "Fields:"
        lblLookfor.Text = "Look For:"
        chkMatchCase.Text = "Match Case"
        chkSearch.Text = "Search Within Fields"
        cmdClose.Text = "Close"
        cmdFind.Text = "Find"
    End Sub

    Sub Proc_LabelFrancais()
        Me.Text = "Trouver"
        lblFields.Text = "Champs:"
        lblLookfor.Text = "Recherche de:"
        chkMatchCase.Text = "Correspandance majuscule/miniscule"
        chkSearch.Text = "Recherche à l'intérieur du champ"
        cmdClose.Text = "Fermer"
        cmdFind.Text = "Chercher"
    End Sub

    ''' <summary>
    ''' The combo index is used directly as a field index, so it relies on the items being in the
    ''' same order as the fields, as Load adds them.
    ''' </summary>
    Private Sub cmbFields_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbFields.SelectedIndexChanged

        Dim strn As String
        Dim hd As String
        txtCond.Text = ""
        If StrFenCondition = "NameSearch" Or StrFenCondition = "CodeSearch" Then
            hd = RecFmNS4.Fields(cmbFields.SelectedIndex).Name
            ' Field names from the name search are checked as they are, while chart field names go
            ' through Func_Find_headName first.
            If Func_find_Type_column(hd) = "N" Then
                chkMatchCase.Enabled = False
                chkSearch.Enabled = False
            Else
                chkMatchCase.Enabled = True
                chkSearch.Enabled = True
            End If
        Else
            ' Tab index 1 reads TablRec and every other tab reads TabRecChart, the same choice
            ' Load makes when filling the combo.
            If formOptionChart.tabOption.SelectedItem.Index = 1 Then
                strn = TablRec(numtab).Fields(cmbFields.SelectedIndex).Name
                hd = Func_Vrif_Name(TabCas(numtab, 0))
                strn = Func_Find_headName(strn, hd)
                If Func_find_Type_column(strn) = "N" Then
                    chkMatchCase.Enabled = False
                    chkSearch.Enabled = False
                Else
                    chkMatchCase.Enabled = True
                    chkSearch.Enabled = True
                End If
            Else
                strn = TabRecChart(numtab).Fields(cmbFields.SelectedIndex).Name
                hd = Func_Vrif_Name(TabCas(numtab, 0))
                strn = Func_Find_headName(strn, hd)
                If Func_find_Type_column(strn) = "N" Then
                    chkMatchCase.Enabled = False
                    chkSearch.Enabled = False
                Else
                    chkMatchCase.Enabled = True
                    chkSearch.Enabled = True
                End If
            End If

        End If
    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        ' The caller is chosen here by StrFenCalculer, while Load and Find use StrFenCondition.
        If StrFenCalculer = "recherche par nom" Then
            frmNameSearch4.Enabled = True
            Proc_ActiveHelp(frmNameSearch4)
        Else
            formOptionChart.Enabled = True
            formChart.Enabled = True
            Proc_ActiveHelp(formOptionChart)
        End If
        ' Re-enables the main form, which Load disabled.
        Proc_Active_desactive_FrmMain(True)
        Me.Close()
    End Sub

    Private Sub frmFind_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i, g, j As Short
        Proc_ActiveHelp(Me)
        Me.MdiParent = MDIMain
        ' With BoolLargTxt set, both buttons get a bold 8-point Tahoma font.
        If BoolLargTxt = True Then
            cmdFind.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            cmdClose.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End If
        If Language = CstFrancais Then
            Proc_LabelFrancais()
        Else
            Proc_LabelEnglish()
        End If
        ' An empty StrFenCondition, or any left over from a chart while step 4 is the caller (the
        ' window cmdClose_Click enables again), falls back to the saved function name, trimmed.
        If StrFenCondition = "" Or StrFenCalculer = "recherche par nom" Then StrFenCondition = Trim(EnrSave.strFonction)
        If StrFenCondition = "NameSearch" Or StrFenCondition = "CodeSearch" Then

            ' Items follow the grid's column order, so item i stands for column i.
            For i = 0 To frmNameSearch4.datGridResult.Columns.Count - 1
                cmbFields.Items.Add(frmNameSearch4.datGridResult.Columns(i).HeaderText)
            Next i
            frmNameSearch4.Enabled = False
        Else
            formOptionChart.Enabled = False
            formChart.Enabled = False

            ' The selected tab's caption is compared with TabCas columns 1 and 3 for each row from
            ' 0 to maxTabCas, and the first match sets numtab.
            If formOptionChart.tabOption.Tabs.Count > 0 Then
                j = formOptionChart.tabOption.SelectedItem.Index
                For g = 0 To maxTabCas
                    If formOptionChart.tabOption.Tabs(j).Caption = TabCas(g, 1) Or formOptionChart.tabOption.Tabs(j).Caption = TabCas(g, 3) Then
                        numtab = g
                        Exit For
                    End If
                Next g
            Else
                Me.Close()
            End If
            If formOptionChart.tabOption.SelectedItem.Index = 1 Then
                For i = 0 To TablRec(numtab).Fields.Count - 1
                    ' Each name is upper-cased before it is mapped to its heading, so the lookup
                    ' gets upper-case input.
                    cmbFields.Items.Add(Func_Find_headName(UCase(TablRec(numtab).Fields(i).Name), Func_Vrif_Name(TabCas(numtab, 0))))
                Next i
            Else
                For i = 0 To TabRecChart(numtab).Fields.Count - 1
                    cmbFields.Items.Add(Func_Find_headName(UCase(TabRecChart(numtab).Fields(i).Name), Func_Vrif_Name(TabCas(numtab, 0))))
                Next i
            End If
        End If
        Proc_Active_desactive_FrmMain(False)
        ' Setting the index raises SelectedIndexChanged, so the option check boxes are set for the
        ' first field before the user picks one.
        cmbFields.SelectedIndex = 0
        ' Match Case is hidden, but the selection handler still enables and disables it.
        chkMatchCase.Visible = False
    End Sub

    Private Sub cmdFind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFind.Click
        ' Sets what Find Again reads; position 0 makes the search start at the first row.
        NameField_Find = cmbFields.SelectedIndex
        textcondition_Find = txtCond.Text
        ' Any state other than Checked, including Indeterminate, counts as not searching within
        ' fields.
        Search_within = (chkSearch.CheckState = CheckState.Checked)
        intPosition_Find = 0
        If StrFenCondition = "NameSearch" Or StrFenCondition = "CodeSearch" Then
            frmNameSearch4.Proc_FindAgain()
        Else
            formChart.Proc_FindAgain()
        End If
        ' Find Again becomes usable only after a first search has filled the shared search
        ' variables.
        MDIMain.mnufindAgain.Enabled = True
    End Sub

    Private Sub txtCond_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtCond.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Pressing Enter (13) in the text box runs the same search as clicking Find.
        If KeyAscii = 13 Then cmdFind_Click(cmdFind, New System.EventArgs())
        eventArgs.KeyChar = Chr(KeyAscii)
        ' The key is written back unchanged, so it is marked handled only when its code is 0.
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
End Class
