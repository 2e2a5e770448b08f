' Start-up form, shown inside MDIMain, where the user picks French or English. Each button sets
' the language, calls func_Connect and closes this form, then shows frmMain only when func_Connect
' returns False. Pressing Escape ends the program.
Option Strict Off
Option Explicit On
Friend Class frmStrt
	Inherits System.Windows.Forms.Form
	Dim intcomp As Short

    Private Sub cmdFrancais_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFrancais.Click

        Call Proc_changeLangueFrancais()
        If func_Connect() Then
            Me.Close()
        Else
            ' The form is closed before frmMain is shown.
            Me.Close()
            Call Proc_afficheFenêtre(frmMain)
        End If

    End Sub
    Private Sub CmdEnglish_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdEnglish.Click

        Call Proc_changeLangueEnglich()
        If func_Connect() Then
            Me.Close()
        Else
            Me.Close()
            Call Proc_afficheFenêtre(frmMain)
        End If
    End Sub
    Private Sub frmStrt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Key code 27 is Escape, and End stops the whole application at once.
        If KeyAscii = 27 Then End
        eventArgs.KeyChar = Chr(KeyAscii)
        ' A key code of zero is marked handled so the form does not process it.
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    Private Sub frmStrt_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' The form stays hidden while it is attached to MDIMain and its help is set up.
        Me.Visible = False
        Me.MdiParent = MDIMain

        Call Proc_ActiveHelp(Me)
        Me.Text = ""
        Me.Visible = True

        ' When BoolLargTxt is set, both labels switch to 16-point bold Tahoma.
        If BoolLargTxt = True Then
            Label2.Font = New System.Drawing.Font("Tahoma", 16, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Label5.Font = New System.Drawing.Font("Tahoma", 16, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End If

    End Sub
End Class
