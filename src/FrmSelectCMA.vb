' Lets the user pick a CMA name from a grid and then fills the shared name-search form with the
' matching ct_pct rows. Load opens the RecSelctField recordset of distinct met names that have
' ct_pct rows and binds it to the grid. Typing in txtField jumps to the first name with that
' prefix. OK looks up the met code and prcode for the chosen name and stores them in the shared
' StrMetCodeCMA, StrPrcodeCMA and SelectCMA. It then rebinds formNameSearch1's grid and reruns its
' selected option tab. FormClosed closes RecSelctField, so Load must have opened it first.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class FrmSelectCMA
	Inherits System.Windows.Forms.Form
	
    Dim varBokmark As Object
    Dim varBookmark As Object

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        '********************************************************************
        '* CA VA FAIRE DISPARAITRE CETTE FENETRE. C'est une bonne habitude   *
        '* de mettre ça partout afin qu'il n'y ait pas 36 solutions quand    *
        '* l'utilisateur quitte la fenêtre par l'ALT-F4 ou par le bouton X   *
        '********************************************************************

        Call Proc_ActiveHelp(formNameSearch1)
        ' Hands help back to formNameSearch1, the reverse of the Proc_ActiveHelp(Me) call at the
        ' end of Load.
        Me.Close()
    End Sub


    Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click

        ' A negative row index means no row is chosen, so nothing is looked up.
        If DataGridView1.CurrentCell.RowIndex < 0 Then Exit Sub

        Try

            Dim varRS As ADODB.Recordset
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim ds As New System.Data.DataSet
            varRS = New ADODB.Recordset
            varRS.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Quotes are doubled so that names with apostrophes still match, e.g. O'Brien becomes
            ' O''Brien. Only the first returned row is read. If no row comes back, reading Fields
            ' throws, and the Catch and Finally just close the form.
            varRS.Open("Select MET_NMET_CODE, prcode from met where offname = '" & Replace(Convert.ToString(DataGridView1.Item(0, DataGridView1.CurrentCell.RowIndex).Value), "'", "''") & "'", ConnZensanix, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)

            StrMetCodeCMA = CStr(varRS.Fields("MET_NMET_CODE").Value)
            StrPrcodeCMA = CStr(varRS.Fields("prcode").Value)
            ' SelectCMA is set before the ct_pct query, so it stays True even when that query
            ' returns nothing.
            SelectCMA = True
            formNameSearch1.DataGridView1.Visible = False
            varRS.Close()

            varRS = New ADODB.Recordset
            varRS.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            ' The two queries differ only in column order. In NameSearch mode, column 0 of the
            ' target grid is offname; otherwise it is CT_PCT_UID.
            If ChoixMenu = "NameSearch" Then
                varRS.Open("Select offname, CT_PCT_UID from ct_pct where prcode = '" & Replace(StrPrcodeCMA, "'", "''") & "' and MET_NMET_CODE = '" & Replace(StrMetCodeCMA, "'", "''") & "' order by offname", ConnZensanix, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
            Else
                varRS.Open("Select CT_PCT_UID, offname from ct_pct where prcode = '" & Replace(StrPrcodeCMA, "'", "''") & "' and MET_NMET_CODE = '" & Replace(StrMetCodeCMA, "'", "''") & "' order by offname", ConnZensanix, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
            End If

            ' An empty result leaves the target grid hidden, as set above, and Finally still
            ' closes this form.
            If varRS.EOF And varRS.BOF Then Exit Sub

            formNameSearch1.DataGridView1.DataSource = Nothing
            formNameSearch1.DataGridView1.Visible = False
            DataAdapter = New System.Data.OleDb.OleDbDataAdapter
            ds = New System.Data.DataSet
            DataAdapter.Fill(ds, varRS, "TableCMA")

            formNameSearch1.DataGridView1.DataSource = ds.Tables("TableCMA")
            formNameSearch1.DataGridView1.Refresh()

            formNameSearch1.Proc_Affiche_DataGrid(6)

            ' Only tabs 1 to 3 are checked. If none of them is selected, no option procedure runs.
            If formNameSearch1.tabOption.Tabs.ControlDefault(1).Selected = True Then
                Call formNameSearch1.Proc_option01()
            ElseIf formNameSearch1.tabOption.Tabs.ControlDefault(2).Selected = True Then
                Call formNameSearch1.Proc_option02()
            ElseIf formNameSearch1.tabOption.Tabs.ControlDefault(3).Selected = True Then
                Call formNameSearch1.Proc_option03()
            End If

            formNameSearch1.cmdAllCMA.Enabled = True

        Catch ex As Exception
        Finally
            ' Runs on every path, including the Exit Sub above and any swallowed exception, so OK
            ' always closes the form.
            Me.Close()
        End Try

    End Sub


    Private Sub FrmSelectCMA_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        If BoolLargTxt = True Then
            ' With BoolLargTxt set, both buttons drop to 7-point bold Tahoma.
            Me.cmdOk.Font = New System.Drawing.Font("Tahoma", 7, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdCancel.Font = New System.Drawing.Font("Tahoma", 7, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End If
        Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
        Dim DataTable As New System.Data.DataTable
        Me.MdiParent = MDIMain

        RecSelctField = New ADODB.Recordset
        RecSelctField.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Kept open in the RecSelctField field until FormClosed rather than closed after filling
        ' the table.
        RecSelctField.Open(" Select Distinct met.offname from met, ct_pct where met.MET_NMET_CODE=ct_pct.MET_NMET_CODE order by met.offname", ConnZensanix, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        DataAdapter.Fill(DataTable, RecSelctField)
        DataGridView1.DataSource = DataTable

        ' The width is the grid width in twips minus 550, converted back to pixels. At 15 twips
        ' per pixel, a 300-pixel grid gives 4500 − 550 = 3950 twips, about 263 pixels.
        DataGridView1.Columns(0).Width = CInt(Microsoft.VisualBasic.Compatibility.VB6.Support.TwipsToPixelsX(Microsoft.VisualBasic.Compatibility.VB6.Support.PixelsToTwipsX(DataGridView1.Width) - 550))
        DataGridView1.Refresh()

        ' Any language other than CstFrancais gets the English captions.
        If Language = CstFrancais Then
            DataGridView1.Columns(0).HeaderText = "Choisir une RMR"
            Me.Text = "Choisir une RMR de la liste"
            cmdCancel.Text = "Annuler"
            cmdOk.Text = "OK"
            lblfield.Text = "RMR:"
        Else
            DataGridView1.Columns(0).HeaderText = "Select the CMA"
            Me.Text = "Select CMA From List"
            cmdCancel.Text = "Cancel"
            cmdOk.Text = "OK"
            lblfield.Text = "CMA:"
        End If

        Call Proc_ActiveHelp(Me)

    End Sub


    Private Sub FrmSelectCMA_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        DataGridView1.DataSource = Nothing
        ' Releases the recordset opened in Load.
        RecSelctField.Close()
    End Sub

    Private Sub txtField_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtField.TextChanged

        ' Matching is a case-insensitive prefix test on column 0. Typing "mon" selects the first
        ' name starting with "Mon", and with no match the current row stays selected.
        If txtField.Text <> "" Then
            varBookmark = RecSelctField.Bookmark
            Dim intI, i As Integer
            For intI = 0 To DataGridView1.RowCount - 1
                If DataGridView1.Item(0, intI).Value.ToString.ToLower.StartsWith(txtField.Text.ToLower) Then
                    i = intI
                    Exit For
                ElseIf intI = DataGridView1.RowCount - 1 Then
                    i = DataGridView1.CurrentCell.RowIndex
                End If
            Next intI
            DataGridView1.CurrentCell = DataGridView1(0, i)
            DataGridView1.FirstDisplayedScrollingRowIndex = i
        Else
            ' Cleared text returns the selection and scroll position to the first row.
            DataGridView1.CurrentCell = DataGridView1.Item(0, 0)
            DataGridView1.FirstDisplayedScrollingRowIndex = 0
        End If

    End Sub


End Class
