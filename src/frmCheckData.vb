Option Strict Off
Option Explicit On
''' <summary>
''' Shows a child window of MDIMain whose title, message and button captions are French when
''' Language equals CstFrancais and English otherwise; the message names the file prirolix.mdb.
''' Locate closes this form first and then shows FrmUserPref through Proc_afficheFenêtre. Quit calls
''' Proc_error_fatal and then stops the whole program with End, so no code after it runs.
''' </summary>
Friend Class frmCheckData
    Inherits System.Windows.Forms.Form

    ' Shown when the data location cannot be opened: the user goes back to the preferences to
    ' locate the data, or quits.
    Private Sub frmCheckData_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MDIMain
        If Language = CstFrancais Then
            Me.Text = "Données introuvables"
            Label1.Text = "Le système ne peut pas trouver le fichier: ""prirolix.mdb"" !"
            cmdLocate.Text = "Localiser"
            cmdQuit.Text = "Quitter"
        Else
            Me.Text = "Data not found"
            Label1.Text = "The system can't find the file: ""prirolix.mdb"" !"
            cmdLocate.Text = "Locate"
            cmdQuit.Text = "Quit"
        End If
    End Sub

    Private Sub cmdLocate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLocate.Click
        Me.Close()
        Proc_afficheFenêtre(FrmUserPref)
    End Sub

    Private Sub cmdQuit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdQuit.Click
        Proc_error_fatal()
        End
    End Sub
End Class
