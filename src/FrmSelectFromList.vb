' Lets the user pick a value from the first column of a grid and hands it back to frmSetCond.
' Typing in txtField moves the current row to the first row whose first-column text starts with
' the typed text, ignoring case. OK then copies that row's first-column value into
' frmSetCond.txtValue. OK and Cancel both close the form and call Proc_ActiveHelp with frmSetCond,
' while loading calls it with this form.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class FrmSelectFromList
	Inherits System.Windows.Forms.Form
	Dim varBokmark As Object
	Dim varBookmark As Object
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
		Proc_ActiveHelp(frmSetCond)
	End Sub
	
	Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
		' The Finally block closes the form and calls Proc_ActiveHelp with frmSetCond even when
		' the early Exit Sub is taken or reading the cell throws; an exception is discarded and
		' txtValue keeps its old text.
		Try
            If DataGridView1.CurrentCell.RowIndex < 0 Then
                Exit Sub
            End If
            frmSetCond.txtValue.Text = DataGridView1.Item(0, DataGridView1.CurrentCell.RowIndex).Value.ToString
        Catch ex As Exception
        Finally
            Me.Close()
            Proc_ActiveHelp(frmSetCond)
        End Try
	End Sub
	
    Private Sub FrmSelectFromList_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = MDIMain

        If Language = CstFrancais Then
            Me.Text = "Choisir dans la liste "
            Me.cmdCancel.Text = "Annuler"
            Me.cmdOk.Text = "OK"
            Me.lblfield.Text = "Champ:"
        Else
            Me.Text = "Select From List"
            Me.cmdCancel.Text = "Cancel"
            Me.cmdOk.Text = "OK"
            Me.lblfield.Text = "Field:"
        End If
        Proc_ActiveHelp(Me)
    End Sub
	Private Sub FrmSelectFromList_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        DataGridView1.DataSource = Nothing
	End Sub

    Private Sub txtField_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtField.TextChanged
        Dim I As Short
        Dim J As Integer
        Dim strEscaped As String
        Dim strLook4 As String
        Dim lngIndex As Integer


        strEscaped = ""
        strLook4 = txtField.Text

        ' Each apostrophe is doubled, so O'Neil becomes O''Neil; the escaped string only decides
        ' whether the search runs, while matching uses the raw typed text.
        For I = 1 To Len(strLook4)
            If Mid(strLook4, I, 1) = "'" Then
                strEscaped = strEscaped + "''"
            Else
                strEscaped = strEscaped + Mid(strLook4, I, 1)
            End If
        Next
        'Search for text into column 1 of the grid
        If strEscaped <> "" Then
            For J = 0 To DataGridView1.Rows.Count - 1
                ' The prefix match ignores case, so typing "ab" matches a row reading "Abc". The
                ' loop stops at the first match; if no row matches, the last pass keeps the
                ' current row.
                If DataGridView1.Item(0, J).Value.ToString.ToLower.StartsWith(strLook4.ToLower) Then
                    lngIndex = J
                    Exit For
                ElseIf J = DataGridView1.Rows.Count - 1 Then
                    lngIndex = DataGridView1.CurrentCell.RowIndex 'If no match, then return current cell index
                End If
            Next J
            DataGridView1.CurrentCell = DataGridView1.Item(0, lngIndex)
            DataGridView1.FirstDisplayedScrollingRowIndex = lngIndex
        Else
            ' Cleared text sends the selection and the scroll position back to the first row.
            DataGridView1.CurrentCell = DataGridView1.Item(0, 0)
            DataGridView1.FirstDisplayedScrollingRowIndex = 0
        End If
    End Sub
End Class
