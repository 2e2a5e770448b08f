Option Strict Off
Option Explicit On
Imports ADODB
Friend Class frmMisegarde
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Highest scroll position reached so far; only a position above it counts as scrolling forward
	''' in VScroll1_Change.
	''' </summary>
	Dim vsValue As Short
	''' <summary>
	''' Gates cmdAccept: the main window opens only once this is True.
	''' </summary>
	Dim read As Boolean
	Dim strChemin As Object
    Dim ErrorTrap As String
    Dim CheckEroor As Boolean
	
    ''' <summary>
    ''' A True result from func_Connect closes the form without any licence check. Otherwise the
    ''' form closes and frmMain is shown only when read is True and CheckEroor is False.
    ''' </summary>
    Private Sub cmdAccept_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAccept.Click
        If func_Connect() = True Then Me.Close() : Exit Sub

        If read = True Then
            If CheckEroor = True Then Exit Sub
            Me.Close()
            Proc_afficheFenêtre(frmMain)
        Else
            If Language = CstFrancais Then
                MsgBox("SVP Lisez les termes de la  licence", MsgBoxStyle.Information)
            Else
                MsgBox("Please read the licence agreement", MsgBoxStyle.Information)
            End If
        End If

    End Sub

    Private Sub cmdRefusal_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRefusal.Click
        MDIMain.Close()
    End Sub

	
    ''' <summary>
    ''' Escape ends the whole program through End rather than just closing this form. Other keys
    ''' pass through unchanged.
    ''' </summary>
    Private Sub frmMisegarde_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = System.Windows.Forms.Keys.Escape Then
            End
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub



    ''' <summary>
    ''' The form stays hidden while the licence loads, and the language picks LicenceFr.rtf or
    ''' LicenceEng.rtf from the application directory.
    ''' </summary>
    Private Sub frmMisegarde_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim strPath As String

        Me.Visible = False
        Proc_ActiveHelp(Me)
        Me.Text = ""

        Me.MdiParent = MDIMain

        Try
            If Language = CstFrancais Then
                Me.cmdAccept.Text = "Accepter"
                Me.cmdRefusal.Text = " Refuser"
                strPath = My.Application.Info.DirectoryPath
                strPath = strPath & "\LicenceFr.rtf"
                txtMisegarde.LoadFile(strPath, RichTextBoxStreamType.RichText)
            Else
                Me.cmdAccept.Text = "Accept"
                Me.cmdRefusal.Text = " Do Not Accept"
                strPath = My.Application.Info.DirectoryPath
                strPath = strPath & "\LicenceEng.rtf"
                txtMisegarde.LoadFile(strPath, RichTextBoxStreamType.RichText)
            End If

            vsValue = 0
            read = False

            ' Once the file has loaded, read becomes True and the scrollbar is hidden, so Accept
            ' works without any scrolling.
            read = True
            VScroll1.Visible = False

        Catch eX As Exception
            Me.Visible = True
        End Try


    End Sub

    Private Sub VScroll1_Change(ByVal newScrollValue As Integer)

        VScroll1.Minimum = 1
        VScroll1.Maximum = 100 + VScroll1.LargeChange - 1
        VScroll1.SmallChange = 30

        ' Example: with vsValue 0, a new value of 80 deletes the first "_" found, stores 80 and,
        ' being over 75, marks the licence read. A value at or below vsValue also marks it read.
        If newScrollValue > vsValue Then
            txtMisegarde.Find("_")
            txtMisegarde.SelectedText = ""
            vsValue = newScrollValue
            If newScrollValue > 75 Then
                read = True
                VScroll1.Visible = False

            End If
        Else
            read = True
            'On fait disparaitre le ascenseur vertical
            VScroll1.Visible = False
            txtMisegarde.SelectionStart = 1
        End If

        If newScrollValue = 100 Then
            txtMisegarde.SelectionStart = 0
            Beep()
        End If

    End Sub


    ''' <summary>
    ''' Only EndScroll calls VScroll1_Change, so it runs once per finished scroll action, not on
    ''' every intermediate move.
    ''' </summary>
    Private Sub VScroll1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles VScroll1.Scroll
        Dim newScrollValue As Integer = eventArgs.NewValue
        Select Case eventArgs.Type
            Case System.Windows.Forms.ScrollEventType.EndScroll
                VScroll1_Change(newScrollValue)
        End Select
    End Sub

End Class
