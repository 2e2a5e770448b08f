' Asks the user for the delimiter and text-qualifier option used in an export, then starts the
' export. Load fills the labels and the delimiter list in French or English. OK turns the chosen
' item into a tab, comma or semicolon and stores it in StrExportSeparateur, with the checkbox
' state in bolTextQualifier. It then closes the form and calls Proc_export_rec with RecFmNS4, so
' both globals are set before that call.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class FrmSelectType
	Inherits System.Windows.Forms.Form
	
	Sub Proc_LabelEnglish()
		LblChoose.Text = "Select delimiter: "
		cmdOk.Text = "OK"
		cmdCancel.Text = "Cancel"
		Me.Text = "Select Delimiter"
		With Combo1
			.Items.Add("Tab")
			.Items.Add("Comma")
			.Items.Add("Semi-Colon")
			.SelectedIndex = 0
		End With
		Check1.Text = "Add double quotes to text fields " & vbLf & vbCr & "as the Text Qualifier"
	End Sub
	
	Sub Proc_LabelFrancais()
		LblChoose.Text = "Choisir un séparateur: "
		cmdOk.Text = "OK"
		cmdCancel.Text = "Annuler"
		Me.Text = "Choisir un séparateur"
		With Combo1
			.Items.Add("Tabulation")
			.Items.Add("Point-virgule")
			.Items.Add("Virgule")
			.SelectedIndex = 0
		End With
		Check1.Text = "Ajouter des doubles guillemets aux champs textuels" & vbLf & vbCr & "comme indicateur de texte"
	End Sub
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Proc_Active_desactive_FrmMain(True)
		Me.Close()
	End Sub
	
	Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdOk.Click
		
		
		Dim strDelimieter As String
		strDelimieter = Combo1.Text
		' The item is matched by its text, not its index, because the French list puts
		' Point-virgule before Virgule while the English list puts Comma before Semi-Colon.
		If strDelimieter = "Tab" Or strDelimieter = "Tabulation" Then
			strDelimieter = vbTab
		ElseIf strDelimieter = "Comma" Or strDelimieter = "Virgule" Then 
			strDelimieter = ","
		ElseIf strDelimieter = "Semi-Colon" Or strDelimieter = "Point-virgule" Then 
			strDelimieter = ";"
		End If
		
		StrExportSeparateur = strDelimieter
		If Check1.CheckState = System.Windows.Forms.CheckState.Checked Then
			bolTextQualifier = True
		Else
			bolTextQualifier = False
		End If
		Me.Close()
		Proc_export_rec(RecFmNS4)
		
		Proc_ActiveHelp(frmNameSearch4)

	End Sub
	
    Private Sub FrmSelectType_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MDIMain
        If Language = CstFrancais Then
            Proc_LabelFrancais()
        Else
            Proc_LabelEnglish()
        End If
        Proc_ActiveHelp(Me)
    End Sub
End Class
