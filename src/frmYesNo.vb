Option Strict Off
Option Explicit On
Friend Class frmYesNo
    Inherits System.Windows.Forms.Form

    ' The caller reads ChooseYes once this modal form has closed.
    Private Sub cmdYes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdYes.Click
        ChooseYes = True
        Me.Close()
    End Sub

    Private Sub cmdNo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNo.Click
        ChooseYes = False
        Me.Close()
    End Sub
End Class
