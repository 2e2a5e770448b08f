' Lets the user pick one of five reports with option buttons and records the choice as "report01"
' to "report05" in the shared strReport, which starts as "report01" on load. Select passes
' frmReport to the window, toolbar and menu routines and Cancel passes frmMain; each then closes
' this form.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Drawing.Printing

Friend Class frmSltReport
	Inherits System.Windows.Forms.Form
	
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdCancel.Click
        ' strReport keeps whatever the last checked option set; cancelling does not reset it.
        Proc_afficheFenêtre(frmMain)
        Me.Close()
	End Sub
	
	Private Sub cmdSelect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelect.Click
		
        ' strReport already holds a value here, from the load default or the last checked option,
        ' before frmReport is passed on.
        Proc_afficheFenêtre(frmReport)
        'Affichage de la barre d'outil correspondante
        Proc_ActiveToolBar(frmReport)
        'Affichage du menu correspondant
        Proc_ActiveMenu(frmReport)
		Me.Close()
		
	End Sub
	
	Private Sub frmSltReport_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Visible = False 'pour ne pas voir la mise en page du formulaire
		Me.MdiParent = MDIMain
		
		' When BoolLargTxt is true, both buttons get the same 7-point bold Tahoma font.
		If BoolLargTxt = True Then
			cmdSelect.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			CmdCancel.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		End If
		
		' Any Language value other than CstFrancais gets the English labels.
		If Language = CstFrancais Then
			Call Proc_LabelFrancais()
		Else
			Call Proc_LabelEnglish()
		End If
		opbChoix(0).Select()
		strReport = "report01" 'valeur par défaut pour affichage des toolbar/menu
		
		Call Proc_ActiveHelp(Me)
		Me.Visible = True
		
	End Sub
	
	Private Sub opbChoix_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles opbChoix.CheckedChanged
		' CheckedChanged fires for the button losing its check as well; the Checked test keeps
		' only the newly checked one. Index 2, for example, gives "report03", and an index outside
		' 0 to 4 leaves strReport unchanged.
		If eventSender.Checked Then
			Select Case opbChoix.GetIndex(eventSender)
				Case 0
					strReport = "report01"
				Case 1
					strReport = "report02"
				Case 2
					strReport = "report03"
				Case 3
					strReport = "report04"
				Case 4
					strReport = "report05"
			End Select
		End If
	End Sub
	
	
	''' <summary>
	''' Both label routines must keep opbChoix indices in the same order as the index-to-report
	''' mapping.
	''' </summary>
	Public Sub Proc_LabelEnglish()
		opbChoix(0).Text = "CMA/CA: Block Reference list by CT"
		opbChoix(1).Text = "CMA/CA: Block Reference list by CSD"
		opbChoix(2).Text = "CD: Block Reference list by CSD"
		opbChoix(3).Text = "FED: CSD Reference list"
		opbChoix(4).Text = "CSD: CT Reference list"
		Frame1.Text = "Select one of the reports"
		cmdSelect.Text = "Select Area..."
		CmdCancel.Text = "Cancel"
		Me.Text = "Reports"
	End Sub
	
	Public Sub Proc_LabelFrancais()
		opbChoix(0).Text = "RMR/AR: liste de référence des îlots par SR"
		opbChoix(1).Text = "RMR/AR: liste de référence des îlots par SDR"
		opbChoix(2).Text = "DR: liste de référence des îlots par SDR"
		opbChoix(3).Text = "CÉF: Liste de référence des SDR"
		opbChoix(4).Text = "SDR: Liste de référence des SR"
		Frame1.Text = "Choisir un des rapports: "
		cmdSelect.Text = "Choisir une région..."
		CmdCancel.Text = "Annuler"
		Me.Text = "Rapports"
	End Sub
End Class
