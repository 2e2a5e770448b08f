Option Strict Off
Option Explicit On
''' <summary>
''' Sets the About box's title and a three-line product label when it loads, taking the French text
''' when Language equals CstFrancais and the English text for any other value; the last label line
''' is the same in both. OK only closes the form.
''' </summary>
Friend Class frmSplash
    Inherits System.Windows.Forms.Form

    ' The About box names the program as the main window does for the chosen language.
    Private Sub frmSplash_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        If Language = CstFrancais Then
            Me.Text = "À propos de GéoSuite 2011"
            lblProduct.Text = "GéoSuite 2011" & vbCrLf & "Recensement de 2011" & vbCrLf & "92-150-XBB"
        Else
            Me.Text = "About ZensaNix 2011"
            lblProduct.Text = "ZensaNix 2011" & vbCrLf & "2011 Census" & vbCrLf & "92-150-XBB"
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
