Option Strict Off
Option Explicit On
''' <summary>
''' Step 1 of the name search and of the code search: finds a geography by its name or code at
''' the chosen level, shows its details and hands it on to frmNameSearch2.
''' </summary>
Friend Class frmNameSearch1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Level index (Func_ChangeOrdreIndex) of the rows in DataGridView1, and the table, code
    ''' column and name column of that level.
    ''' </summary>
    Dim intLevel As Short
    Dim strTable As String
    Dim strUid As String
    Dim strNameCol As String
    ''' <summary>
    ''' The geography of the selected row: its name, code, province and row of its table.
    ''' </summary>
    Dim strName As String
    Dim strCode As String
    Dim strProv As String
    Dim RecDetail As ADODB.Recordset

    Public Sub Proc_LabelEnglish()

        If ChoixMenu = "NameSearch" Then
            Me.Text = "Step 1 of 4: Name Search"
            lblName.Text = "Enter a name or part of a name:"
        Else
            Me.Text = "Step 1 of 4: Code Search"
            lblName.Text = "Enter a code or its first digits:"
        End If
        lblLevel.Text = "Select the Geography Level:"
        cmdSearch.Text = "Search"
        cmdNext.Text = "Next"
        cmdSelectCMA.Text = "Select CMA..."
        cmdAllCMA.Text = "All CMAs"
        tabOption.Tabs.Item(1).Caption = "General"
        tabOption.Tabs.Item(2).Caption = "Codes"
        tabOption.Tabs.Item(3).Caption = "Location"
        Proc_LevelList()

    End Sub

    Public Sub Proc_LabelFrancais()

        If ChoixMenu = "NameSearch" Then
            Me.Text = "Étape 1 de 4: Recherche par nom"
            lblName.Text = "Entrer un nom ou une partie du nom:"
        Else
            Me.Text = "Étape 1 de 4: Recherche par code"
            lblName.Text = "Entrer un code ou ses premiers chiffres:"
        End If
        lblLevel.Text = "Choisir le niveau géographique:"
        cmdSearch.Text = "Rechercher"
        cmdNext.Text = "Suivant"
        cmdSelectCMA.Text = "Choisir une RMR..."
        cmdAllCMA.Text = "Toutes les RMR"
        tabOption.Tabs.Item(1).Caption = "Général"
        tabOption.Tabs.Item(2).Caption = "Codes"
        tabOption.Tabs.Item(3).Caption = "Localisation"
        Proc_LevelList()

    End Sub

    ''' <summary>
    ''' Lists the level labels in the order of Func_ChangeOrdreIndex, so item i is level i + 1.
    ''' </summary>
    Sub Proc_LevelList()
        With cmbLevel
            .Items.Clear()
            .Items.Add(Label_CAN)
            .Items.Add(Label_CCS)
            .Items.Add(Label_CD)
            .Items.Add(Label_MET)
            .Items.Add(Label_CSD)
            .Items.Add(Label_CT)
            .Items.Add(Label_DPL)
            .Items.Add(Label_ER)
            .Items.Add(Label_FED)
            .Items.Add(Label_LOC)
            .Items.Add(Label_NMET)
            .Items.Add(Label_PR)
            .Items.Add(Label_POPCTR)
            .Items.Add(Label_POPCTR_RA)
            .Items.Add(Label_DA)
        End With
    End Sub

    Private Sub frmNameSearch1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Me.MdiParent = MDIMain
        ' A new search starts with empty saved fields and conditions (steps 2 to 4 write them);
        ' a return keeps them.
        If BolBack = False Then EnrSave.Initialize()

        If BoolLargTxt = True Then
            lblName.Font = New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0)
            lblLevel.Font = New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0)
            cmdSearch.Font = New System.Drawing.Font("Tahoma", 7, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0)
            cmdSelectCMA.Font = New System.Drawing.Font("Tahoma", 7, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0)
            cmdAllCMA.Font = New System.Drawing.Font("Tahoma", 7, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0)
            cmdNext.Font = New System.Drawing.Font("Tahoma", 7, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 0)
        End If

        ' Three detail pages: general, codes and location.
        tabOption.Tabs.Clear()
        tabOption.Tabs.Add()
        tabOption.Tabs.Add()
        tabOption.Tabs.Add()

        If Language = CstFrancais Then
            Proc_labelTable_Fra()
            Proc_LabelFrancais()
        Else
            Proc_labelTable_Eng()
            Proc_LabelEnglish()
        End If
        tabOption.Tabs.Item(1).Selected = True

        ' Coming back from step 2 of a loaded query, the level of that query is chosen again;
        ' otherwise the list starts on the subdivisions.
        If BolBack = True And EnrSave.FrmNS1_strSelectedLevel > 0 Then
            cmbLevel.SelectedIndex = EnrSave.FrmNS1_strSelectedLevel - 1
        Else
            cmbLevel.SelectedIndex = Func_ChangeOrdreIndex(Label_CSD) - 1
        End If

    End Sub

    ''' <summary>
    ''' Table, code column and name column of level intIndex. The code is the column step 4 cuts
    ''' by level (frmNameSearch4.gen_sql_code_NS), the first column of each table; an area (da)
    ''' has no name but its code.
    ''' </summary>
    Sub Proc_TableLevel(ByVal intIndex As Short)
        strNameCol = "offname"
        Select Case intIndex
            Case 1 : strTable = "can" : strUid = "cancode"
            Case 2 : strTable = "ccs" : strUid = "ccs_uid"
            Case 3 : strTable = "cd" : strUid = "cd_uid"
            Case 4 : strTable = "met" : strUid = "met_nmet_uid"
            Case 5 : strTable = "csd" : strUid = "csd_uid"
            Case 6 : strTable = "ct_pct" : strUid = "ct_pct_uid"
            Case 7 : strTable = "dpl" : strUid = "dpl_uid"
            Case 8 : strTable = Table_Er : strUid = "er_uid"
            Case 9 : strTable = "fed" : strUid = "fed_uid"
            Case 10 : strTable = "loc" : strUid = "loccode"
            Case 11 : strTable = Table_Nmet : strUid = "met_nmet_uid"
            Case 12 : strTable = Table_Pr : strUid = "prcode"
            Case 13 : strTable = "popctr" : strUid = "popctr_ra_code"
            Case 14 : strTable = Table_POPCTRRA : strUid = "popctr_ra_code"
            Case 15 : strTable = "da" : strUid = "da_uid" : strNameCol = "da_uid"
        End Select
    End Sub

    Private Sub cmbLevel_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbLevel.SelectedIndexChanged
        ' The rows of another level are dropped. Tracts can also be listed by metropolitan area.
        intLevel = Func_ChangeOrdreIndex(cmbLevel.Text)
        DataGridView1.DataSource = Nothing
        DataGridView1.Visible = False
        cmdSelectCMA.Visible = (intLevel = 6)
        cmdAllCMA.Visible = (intLevel = 6)
        cmdAllCMA.Enabled = False
    End Sub

    Private Sub cmdSearch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSearch.Click
        proc_Search()
    End Sub

    Private Sub txtName_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtName.KeyPress
        If eventArgs.KeyChar = Chr(13) Then
            eventArgs.Handled = True
            proc_Search()
        End If
    End Sub

    ''' <summary>
    ''' Lists the geographies whose name holds the text (name search) or whose
    ''' code starts with it (code search).
    ''' </summary>
    Sub proc_Search()
        Dim strSql As String
        Dim strText As String
        Dim rs As ADODB.Recordset
        Dim dt As New DataTable

        strText = Trim(txtName.Text)
        DataGridView1.DataSource = Nothing
        DataGridView1.Visible = False
        cmdAllCMA.Enabled = False
        SelectCMA = False
        If strText = "" Then
            Proc_messageNotFound()
            Exit Sub
        End If

        Proc_TableLevel(intLevel)
        If ChoixMenu = "NameSearch" Then
            strSql = "select " & strNameCol & " as offname, " & strUid & " from " & strTable & " where " & strNameCol & " like ? order by 1"
            strText = "%" & strText & "%"
        Else
            strSql = "select " & strUid & ", " & strNameCol & " as offname from " & strTable & " where " & strUid & " like ? order by 1"
            strText = strText & "%"
        End If

        Proc_AfficheMessage_Wait()
        rs = Func_OpenRec(strSql, strText)
        MDIMain.StatusBar1.Panels(1).Text = ""
        If rs.EOF Then
            rs.Close()
            Proc_messageNotFound()
            Exit Sub
        End If
        Call New System.Data.OleDb.OleDbDataAdapter().Fill(dt, rs)
        rs.Close()
        DataGridView1.DataSource = dt
        Proc_Affiche_DataGrid(intLevel)
        Proc_ActiveOption()

    End Sub

    ''' <summary>
    ''' Shows the grid as the rows of level intIndex: the name column first for a name search, the
    ''' code column first for a code search (FrmSelectCMA fills it the same way).
    ''' </summary>
    Public Sub Proc_Affiche_DataGrid(ByVal intIndex As Short)
        intLevel = intIndex
        DataGridView1.Visible = True
        If ChoixMenu = "NameSearch" Then
            DataGridView1.Columns(0).HeaderText = Label_NAME
            DataGridView1.Columns(1).HeaderText = Label_UID
        Else
            DataGridView1.Columns(0).HeaderText = Label_UID
            DataGridView1.Columns(1).HeaderText = Label_NAME
        End If
    End Sub

    Private Sub cmdSelectCMA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelectCMA.Click
        ' FrmSelectCMA fills the grid with the tracts of the area chosen there.
        formSelectCMA = New FrmSelectCMA
        Proc_afficheFenêtre(formSelectCMA)
    End Sub

    Private Sub cmdAllCMA_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAllCMA.Click
        ' Back to the tracts of every area that match the text.
        proc_Search()
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        Proc_ActiveOption()
    End Sub

    Private Sub tabOption_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tabOption.ClickEvent
        Proc_ActiveOption()
    End Sub

    Sub Proc_ActiveOption()
        ' The grid also reports a change while the form is disposed, once its tabs are gone.
        If tabOption.Tabs.Count < 3 Then Exit Sub
        If tabOption.Tabs.Item(1).Selected = True Then
            Proc_option01()
        ElseIf tabOption.Tabs.Item(2).Selected = True Then
            Proc_option02()
        ElseIf tabOption.Tabs.Item(3).Selected = True Then
            Proc_option03()
        End If
    End Sub

    ''' <summary>
    ''' Takes the name and code of the selected row and reads that geography's row and province.
    ''' With no row selected nothing is chosen and Next stays disabled.
    ''' </summary>
    Sub Proc_SelectRow()
        Dim intRow As Integer
        Dim RecProv As ADODB.Recordset

        strName = ""
        strCode = ""
        strProv = ""
        RecDetail = Nothing
        cmdNext.Enabled = False
        If DataGridView1.CurrentRow Is Nothing Or DataGridView1.ColumnCount < 2 Then Exit Sub

        intRow = DataGridView1.CurrentRow.Index
        If ChoixMenu = "NameSearch" Then
            strName = Convert.ToString(DataGridView1.Item(0, intRow).Value)
            strCode = Convert.ToString(DataGridView1.Item(1, intRow).Value)
        Else
            strCode = Convert.ToString(DataGridView1.Item(0, intRow).Value)
            strName = Convert.ToString(DataGridView1.Item(1, intRow).Value)
        End If

        Proc_TableLevel(intLevel)
        RecDetail = Func_OpenRec("select * from " & strTable & " where " & strUid & " = ?", strCode)
        If intLevel = 12 Then
            strProv = strName
        ElseIf fun_GetValField("prcode", RecDetail) <> "" Then
            RecProv = Func_OpenRec("select offname from " & Table_Pr & " where prcode = ?", fun_GetValField("prcode", RecDetail))
            strProv = fun_GetValField("offname", RecProv)
            RecProv.Close()
        End If
        cmdNext.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens strSql with its one ? taken as the text strValue.
    ''' </summary>
    Function Func_OpenRec(ByVal strSql As String, ByVal strValue As String) As ADODB.Recordset
        Dim rs As ADODB.Recordset
        Dim cmd As New ADODB.Command
        rs = New ADODB.Recordset
        rs.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        cmd.ActiveConnection = ConnZensanix
        cmd.CommandText = strSql
        cmd.Parameters.Append(cmd.CreateParameter("VALUE", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, strValue))
        rs.Open(cmd, , ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        Return rs
    End Function

    ''' <summary>
    ''' One line per caption and field pair of tabField (caption, field, caption, field...), for
    ''' the fields of the selected row that hold a value.
    ''' </summary>
    Function Func_DetailLines(ByVal tabField() As String) As String
        Dim intcomp As Short
        Dim strValue As String
        Dim strLines As String = ""
        For intcomp = 0 To UBound(tabField) Step 2
            strValue = fun_GetValField(tabField(intcomp + 1), RecDetail)
            If strValue <> "" Then strLines = strLines & tabField(intcomp) & " " & strValue & vbCrLf
        Next
        Return strLines
    End Function

    ' General: code, province, type, population, dwellings and area.
    Public Sub Proc_option01()
        Proc_SelectRow()
        If RecDetail Is Nothing Then
            lblDetail.Text = ""
            Exit Sub
        End If
        lblDetail.Text = strName & vbCrLf & vbCrLf & lab_code & " " & strCode & vbCrLf
        If strProv <> "" Then lblDetail.Text = lblDetail.Text & lab_prov & " " & strProv & vbCrLf
        lblDetail.Text = lblDetail.Text & Func_DetailLines(New String() {lab_type, "cdtype", lab_type, "csdtype", lab_type, "dpltype", lab_type, "popctr_ra_type", lab_Sac, "sactype", lab_pop, "pop2011", lab_dwel, "dwell2011", lab_land, "landarea"})
    End Sub

    ' Codes of the levels the geography belongs to.
    Public Sub Proc_option02()
        Proc_SelectRow()
        If RecDetail Is Nothing Then
            lblDetail.Text = ""
            Exit Sub
        End If
        lblDetail.Text = strName & vbCrLf & vbCrLf & Func_DetailLines(New String() {lab_er, "ercode", lab_cd, "cdcode", lab_ccs, "ccscode", lab_csd, "csdcode", lab_cma, "met_nmet_code", lab_ct, "ctname", lab_da, "dacode", lab_dpl, "dplcode", lab_fed, "fedcode", lab_popctr, "popctr_ra_code"})
    End Sub

    ' Location of a place name.
    Public Sub Proc_option03()
        Proc_SelectRow()
        If RecDetail Is Nothing Then
            lblDetail.Text = ""
            Exit Sub
        End If
        lblDetail.Text = strName & vbCrLf & vbCrLf & Func_DetailLines(New String() {lab_lat, "latitude", lab_long, "longitude", lab_LambX, "lamx", lab_LambY, "lamy", lab_locateur, "locator_source", lab_disolve, "dissolved_ga"})
    End Sub

    ''' <summary>
    ''' File > Print: the row of the selected geography, titled with its level, name and code.
    ''' </summary>
    Public Sub Proc_ImpRapport()
        If RecDetail Is Nothing Then Exit Sub
        Proc_Print(RecDetail, UCase(Func_Find_LabelName_Table(strTable)), strName, strCode, Intcopie)
    End Sub

    Private Sub cmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click

        ' The chosen geography is stored, for step 2 and for a saved query, before step 2 opens.
        intSelectedLevel = intLevel
        strSelctedCode = strCode
        strSelectedName = strName
        strSelectedProv = strProv
        strSelectedName_niv1 = Func_Find_LabelName_Table(strTable)

        EnrSave.strTitle = "Prirolix"
        EnrSave.FrmNS1_strSelectedLevel = intSelectedLevel
        EnrSave.FrmNS1_strSelctedCode = strSelctedCode
        EnrSave.FrmNS1_strSelectedName = strSelectedName
        EnrSave.FrmNS1_strSelectedProv = strSelectedProv
        EnrSave.FrmNS1_strSelectedName_niv1 = strSelectedName_niv1
        EnrSave.FrmNs1_offname = txtName.Text

        ' A new choice is not a return, so step 2 names the level afresh.
        BolBack = False
        Me.Hide()
        Proc_afficheFenêtre(frmNameSearch2)

    End Sub
End Class
