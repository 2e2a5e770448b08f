Option Strict Off
Option Explicit On
Imports ADODB
Imports Microsoft.VisualBasic.Compatibility
''' <summary>
''' Shows the final step of a name-search wizard: it builds a SQL query from the fields, conditions
''' and order chosen on frmNameSearch3, runs it on the shared ADO connection and shows the rows in
''' datGridResult. On load it either reopens a saved query text (OpenQuery) or builds a new one in
''' proc_updateDataGrid, which takes its join clauses from Func_Add and its area filter from
''' gen_sql_code_NS. Proc_openQuery then copies the recordset RecFmNS4 into the grid, and only after
''' that are the labels set, because they show the row count. The query text and wizard state are
''' kept in the shared EnrSave record; proc_save writes it to a file and Proc_updatefrmLoad adds
''' that file to the list of saved queries. proc_back rebuilds step three from EnrSave and closes
''' this form, and Proc_FindAgain searches RecFmNS4 and moves the grid selection to the match.
''' </summary>
Friend Class frmNameSearch4
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set by proc_find_name_column and read right after the call by proc_updateDataGrid. If no
    ''' label matches, it keeps the column name from the previous lookup.
    ''' </summary>
    Dim strColumnName As String
    ''' <summary>
    ''' Loop counter shared by several methods (proc_updateDataGrid, Proc_updatefrmLoad, proc_back).
    ''' A method that uses it in a loop must not call another method that also uses it, or the outer
    ''' loop loses its place.
    ''' </summary>
    Dim intcomp As Short
    ''' <summary>
    ''' Name of the selected main table. The label methods compare it with "ct_pct".
    ''' </summary>
    Dim strname As String
    Dim strname1 As String

    ''' <summary>
    ''' Must run after the grid is filled, because the label starts with the current RowCount. The
    ''' table label normally comes from Func_Find_LabelName_Table; the "ct_pct" table uses Label_CT2
    ''' instead.
    ''' </summary>
    Public Sub Proc_LabelEnglish()

        strname = strSelectedName_niv2
        strname1 = strSelectedName_niv2

        lblRecSelct.Text = CStr(datGridResult.RowCount) & " Records - " & Func_Find_LabelName_Table(UCase(strname))
        If strname = "ct_pct" Then
            lblRecSelct.Text = CStr(datGridResult.RowCount) + " Records - " + Label_CT2
        End If

        ' At the "CAN" level only the selected name is added. At other levels the level name comes
        ' before it.
        If strSelectedName_niv1 = "CAN" Then
            lblRecSelct.Text = lblRecSelct.Text + " Data for " + strSelectedName
        Else
            lblRecSelct.Text = lblRecSelct.Text + " Data for the " + strSelectedName_niv1 + " " + strSelectedName
        End If

        cmdBack.Text = "Back"
        cmdSave.Text = "Save Query"
        Me.Text = "Step 4 of 4: View Data"

    End Sub

    ''' <summary>
    ''' French twin of Proc_LabelEnglish, with the same order of steps and the same "ct_pct" and
    ''' "CAN" cases.
    ''' </summary>
    Public Sub Proc_LabelFrancais()

        strname = strSelectedName_niv2
        lblRecSelct.Text = CStr(datGridResult.RowCount) & " Enreg. - " & Func_Find_LabelName_Table(UCase(strname))
        If strname = "ct_pct" Then
            lblRecSelct.Text = CStr(datGridResult.RowCount) + " Enreg. - " + Label_CT2
        End If
        If strSelectedName_niv1 = "CAN" Then
            lblRecSelct.Text = lblRecSelct.Text + " Données pour " + strSelectedName
        Else
            lblRecSelct.Text = lblRecSelct.Text + " Données pour " + strSelectedName_niv1 + " " + strSelectedName
        End If
        cmdBack.Text = "Précédent"
        cmdSave.Text = "Sauvegarder l'interrogation"
        Me.Text = "Étape 4 de 4: Visualisation des données"
    End Sub

    ''' <summary>
    ''' The Visible test keeps a second Back from running once proc_back has already hidden the
    ''' form.
    ''' </summary>
    Private Sub cmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBack.Click
        If Me.Visible Then proc_back()
    End Sub

    Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
        proc_save()
    End Sub

    ''' <summary>
    ''' Load handler: it builds or reopens the query, fills the grid, sets the fonts and captions,
    ''' and goes back to step three if the result is empty. Any error ends in Proc_error_fatal.
    ''' </summary>
    Private Sub frmNameSearch4_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            Dim position As Point

            ' The form stays hidden while the query runs and the grid fills, and is shown only
            ' once the captions are set.
            Me.Visible = False
            Me.MdiParent = MDIMain
            Me.Width = VB6.TwipsToPixelsX(7710)
            Me.Height = VB6.TwipsToPixelsY(6225)
            position = New Point

            position.X = 0
            position.Y = 0
            ' These lines replace the fixed twip size set just above: the form fills the MDI
            ' parent, less a margin of 130 by 30 pixels, at the top-left corner.
            Me.Height = MDIMain.Height - 130
            Me.Width = MDIMain.Width - 30

            Me.Location = position

            ' A saved query is opened from its stored SQL text as it stands. Otherwise
            ' proc_updateDataGrid builds the SQL and opens RecFmNS4 itself. Both paths then fill
            ' the grid from that recordset.
            If OpenQuery Then
                RecFmNS4 = New ADODB.Recordset
                RecFmNS4.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                RecFmNS4.Open(Trim(EnrSave.frmNM4_MyQery), ConnZensanix)
                Proc_openQuery()
            Else
                proc_updateDataGrid()
                Proc_openQuery()
            End If

            If BoolLargTxt Then
                lblRecSelct.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                cmdBack.Font = New System.Drawing.Font("Tahoma", 7, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
                cmdSave.Font = New System.Drawing.Font("Tahoma", 7, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
            End If

            If Language = CstFrancais Then
                Proc_LabelFrancais()
            Else
                Proc_LabelEnglish()
            End If
            MDIMain.StatusBar1.Panels(1).Text = ""
            Me.Visible = True

            ' An empty result is only checked after the labels are set, so the row count is
            ' already known.
            If datGridResult.RowCount = 0 Then
                Me.Hide()
                If Language = CstFrancais Then
                    MsgBox("Pas d'enregistrement pour cette requête!", MsgBoxStyle.Information)
                Else
                    MsgBox("There are no data for this query!", MsgBoxStyle.Information)
                End If
                ' Closed inside its own Load, the form takes Mono's main window with it: back
                ' to step 3 once Load is over.
                BeginInvoke(New MethodInvoker(AddressOf proc_back))
                Exit Sub
            End If
        Catch ex As Exception
            Call Proc_error_fatal()
        End Try

    End Sub

    ''' <summary>
    ''' Builds the SELECT list, FROM list and WHERE clauses from the step-three selections and the
    ''' global condition and order strings. It saves the SQL to a file and to EnrSave, then opens it
    ''' into RecFmNS4. Errors are shown in a message box rather than raised.
    ''' </summary>
    Public Sub proc_updateDataGrid()

        Call Proc_AfficheMessage_Wait()

        Dim result As Boolean
        Dim i As Short
        Dim table2 As String
        Dim strSelect As String
        Dim strFrom As String
        Dim strwhere As String
        Dim NumTable As Short
        Dim bolListed As Boolean
        ' Distinct lowercased table names, stored from index 1. Entry 1 is always the main table,
        ' and Func_Add joins every other table to it.
        Dim table(30) As String

        strFrom = ""
        strSelect = ""
        strwhere = ""
        ' Reset here so that, at level 1, Func_Add writes " Where " before the first join and "
        ' and " before the rest.
        FirstWhere = False
        Try
            RecFmNS4 = New ADODB.Recordset
            RecFmNS4.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            NumTable = 1
            table(1) = strSelectedName_niv2
            ' Each item in listselctfields2 has a column label as its text and a table label in
            ' SubItems(1). The table label is mapped to a table name, and the column label to a
            ' column name. The label is then used as the SQL alias, for example "cd.cdname as
            ' Name".
            For intcomp = 0 To frmNameSearch3.listselctfields2.Items.Count - 1
                table2 = LCase(Func_Find_Name_Table(frmNameSearch3.listselctfields2.Items.Item(intcomp).SubItems(1).Text))
                proc_find_name_column(frmNameSearch3.listselctfields2.Items.Item(intcomp).Text, LCase(table2))

                If strSelect = "" Then
                    strSelect = table2 + "." + strColumnName + " as " + frmNameSearch3.listselctfields2.Items.Item(intcomp).Text
                Else
                    strSelect = strSelect + ", " + table2 + "." + strColumnName + " as " + frmNameSearch3.listselctfields2.Items.Item(intcomp).Text
                End If
                ' Called again on the whole list after each new column is added, so a repeated
                ' alias is renamed before the next one is appended.
                Proc_VerifDuplicateAlias(strSelect)

                bolListed = False
                For i = 1 To NumTable
                    If table(i) = table2 Then bolListed = True
                Next
                If Not bolListed Then
                    NumTable = NumTable + 1
                    table(NumTable) = table2
                End If

            Next
            ' Adds the tables used by the step-three conditions, so the FROM list and the joins
            ' also cover tables that are not in the SELECT list.
            For intcomp = 0 To MAX_table
                bolListed = False
                For i = 1 To NumTable
                    If table(i) = LCase(tabNameCond(intcomp)) Then bolListed = True
                Next
                If Not bolListed Then
                    NumTable = NumTable + 1
                    table(NumTable) = LCase(tabNameCond(intcomp))
                End If
            Next intcomp

            For intcomp = 1 To NumTable
                If strFrom = "" Then
                    strFrom = table(intcomp)
                Else
                    ' Empty table names are skipped after the first entry, so blank entries in
                    ' tabNameCond add nothing to the FROM list.
                    If table(intcomp) <> "" Then strFrom = strFrom + ", " + table(intcomp)
                End If
            Next
            strname = strSelectedName_niv2

            If NumTable > 0 Then
                For intcomp = 1 To NumTable
                    If strwhere = "" Then
                        ' Func_Add returns nothing when the table is the main table itself, so the
                        ' first pass adds no text. Example at level 1 with tables da and cd: the
                        ' second pass gives " Where da.prcode +da.cdcode =cd.cd_uid".
                        strwhere = Func_Add(table(1), table(intcomp), strSelctedCode)
                    Else
                        strwhere = strwhere + Func_Add(table(1), table(intcomp), strSelctedCode)
                    End If
                Next
            End If
            If frmNameSearch3.chkDuplicate.CheckState = CheckState.Checked Then
                strQuer_NameSearsh = " Select Distinct "
            Else
                strQuer_NameSearsh = " Select  "
            End If

            ' At level 1 the only WHERE comes from the joins. At other levels gen_sql_code_NS
            ' starts the WHERE with the area filter, and the joins follow with " and ".
            If intSelectedLevel = 1 Then

                ' A refmaps query also needs the da table and the join on da_uid. InStr is a
                ' substring test that ignores case, so any table name containing "da" counts as da
                ' already being in the FROM list.
                If strname = "refmaps" Then
                    If InStr(1, strFrom, "da", CompareMethod.Text) = 0 Then


                        If strwhere <> "" Then
                            strQuer_NameSearsh = strQuer_NameSearsh + strSelect + " from " + strFrom + ", da "
                            strQuer_NameSearsh = strQuer_NameSearsh + strwhere + " and refmaps.da_uid=da.da_uid "
                        Else
                            strQuer_NameSearsh = strQuer_NameSearsh + strSelect + " from " + strFrom + ", da where  refmaps.da_uid=da.da_uid"
                        End If
                    Else
                        If strwhere <> "" Then
                            strQuer_NameSearsh = strQuer_NameSearsh + strSelect + " from " + strFrom
                            strQuer_NameSearsh = strQuer_NameSearsh + strwhere + " and refmaps.da_uid=da.da_uid "
                        Else
                            strQuer_NameSearsh = strQuer_NameSearsh + strSelect + " from " + strFrom + " where  refmaps.da_uid=da.da_uid"
                        End If


                    End If
                Else
                    strQuer_NameSearsh = strQuer_NameSearsh + strSelect + " from " + strFrom
                    If strwhere <> "" Then strQuer_NameSearsh = strQuer_NameSearsh + strwhere

                End If
            Else
                If strname = "refmaps" Then
                    If InStr(1, strFrom, "da", CompareMethod.Text) = 0 Then

                        ' strname is passed ByRef, so gen_sql_code_NS also changes it from
                        ' "refmaps" to "da". The filter it returns is written against the da
                        ' table.
                        strQuer_NameSearsh = strQuer_NameSearsh + strSelect + " from " + strFrom + ", da where " + gen_sql_code_NS(intSelectedLevel, strSelctedCode, strname) + " and refmaps.da_uid=da.da_uid"
                    Else
                        strQuer_NameSearsh = strQuer_NameSearsh + strSelect + " from " + strFrom + " where " + gen_sql_code_NS(intSelectedLevel, strSelctedCode, strname) + " and refmaps.da_uid=da.da_uid"
                    End If
                    If strwhere <> "" Then strQuer_NameSearsh = strQuer_NameSearsh + strwhere
                Else
                    strQuer_NameSearsh = strQuer_NameSearsh + strSelect + " from " + strFrom + " where " + gen_sql_code_NS(intSelectedLevel, strSelctedCode, strname)
                    If strwhere <> "" Then strQuer_NameSearsh = strQuer_NameSearsh + strwhere
                End If

            End If

            If strCondition <> "" Then
                ' The test looks for "where" anywhere in the SQL text, ignoring case. That decides
                ' whether the user condition opens the WHERE clause or is added with "and".
                If InStr(1, strQuer_NameSearsh, "where", CompareMethod.Text) = 0 Then
                    strQuer_NameSearsh = strQuer_NameSearsh + " where " + strCondition
                Else
                    strQuer_NameSearsh = strQuer_NameSearsh + " and " + strCondition
                End If
            End If

            ' strOrder is added as it stands. Without it, rows are sorted by the first selected
            ' column.
            If strOrder <> "" Then
                strQuer_NameSearsh = strQuer_NameSearsh + strOrder
            Else
                strQuer_NameSearsh = strQuer_NameSearsh + " order by 1"
            End If
            result = False

            ' Saved before the query is opened, so the SQL text is on disk even if running it
            ' fails.
            proc_Savequery()
            EnrSave.frmNM4_MyQery = strQuer_NameSearsh
            EnrSave.strLangue = Language

            RecFmNS4.Open(strQuer_NameSearsh, ConnZensanix)


            ' Step three is hidden only after the query opens. If opening fails, the Catch below
            ' is reached first and step three stays visible.
            frmNameSearch3.Hide()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try


    End Sub


    ''' <summary>
    ''' Turns a selected area code into a WHERE filter by cutting id into fixed-width parts per
    ''' level. Example, level 2 with id "1234567": prcode = '12' and cdcode = '34' and ccscode =
    ''' '567'. A level not listed returns Nothing. id is trimmed in place, which also changes the
    ''' caller's variable because it is ByRef.
    ''' </summary>
    Public Function gen_sql_code_NS(ByRef intLevel As Short, ByRef id As String, ByRef table2 As String) As String

        Dim tbl_id(4) As String
        id = Trim(id)

        ' Filters for refmaps are written against the da table. table2 is ByRef, so the caller's
        ' variable becomes "da" too.
        If table2 = "refmaps" Then
            table2 = "da"
            intLevel = intSelectedLevel

        End If

        Select Case intLevel

            Case 12
                gen_sql_code_NS = table2 + ".prcode = '" + id + "'"
            Case 8
                tbl_id(0) = Microsoft.VisualBasic.Left(id, 2)
                tbl_id(1) = Mid(id, 3, 2)
                gen_sql_code_NS = table2 + ".prcode = '" + tbl_id(0) + "' and " + table2 + ".ercode = '" + tbl_id(1) + "'"
            Case 3
                tbl_id(0) = Microsoft.VisualBasic.Left(id, 2)
                tbl_id(1) = Mid(id, 3, 2)
                gen_sql_code_NS = table2 + ".prcode = '" + tbl_id(0) + "' and " + table2 + ".cdcode = '" + tbl_id(1) + "'"

            ' Level 6 splits at a different width: the first 3 characters give met_nmet_code, and
            ' up to 7 characters from position 4 give ctname.
            Case 6
                tbl_id(0) = Microsoft.VisualBasic.Left(id, 3)
                tbl_id(1) = Mid(id, 4, 7)
                gen_sql_code_NS = table2 + ".met_nmet_code = '" + tbl_id(0) + "' and " + table2 + ".ctname = '" + tbl_id(1) + "'"
            Case 2
                tbl_id(0) = Microsoft.VisualBasic.Left(id, 2)
                tbl_id(1) = Mid(id, 3, 2)
                tbl_id(2) = Mid(id, 5, 3)
                gen_sql_code_NS = table2 + ".prcode = '" + tbl_id(0) + "' and " + table2 + ".cdcode = '" + tbl_id(1) + "' and " + table2 + ".ccscode = '" + tbl_id(2) + "'"
            Case 5
                tbl_id(0) = Microsoft.VisualBasic.Left(id, 2)
                tbl_id(1) = Mid(id, 3, 2)
                tbl_id(2) = Mid(id, 5, 3)
                gen_sql_code_NS = table2 + ".prcode = '" + tbl_id(0) + "' and " + table2 + ".cdcode = '" + tbl_id(1) + "' and " + table2 + ".csdcode = '" + tbl_id(2) + "'"
            Case 7
                tbl_id(0) = Microsoft.VisualBasic.Left(id, 2)
                tbl_id(1) = Mid(id, 3, 4)
                gen_sql_code_NS = table2 + ".prcode = '" + tbl_id(0) + "' and " + table2 + ".dplcode = '" + tbl_id(1) + "'"
            Case 9
                tbl_id(0) = Microsoft.VisualBasic.Left(id, 2)
                tbl_id(1) = Mid(id, 3, 3)
                gen_sql_code_NS = table2 + ".prcode = '" + tbl_id(0) + "' and " + table2 + ".fedcode = '" + tbl_id(1) + "'"

            Case 15
                tbl_id(0) = Microsoft.VisualBasic.Left(id, 2)
                tbl_id(1) = Mid(id, 3, 2)
                tbl_id(2) = Mid(id, 5, 4)
                gen_sql_code_NS = table2 + ".prcode = '" + tbl_id(0) + "' and " + table2 + ".cdcode = '" + tbl_id(1) + "' and " + table2 + ".dacode = '" + tbl_id(2) + "'"

            ' Only characters 3 to 5 are used. The first two characters are cut out but never
            ' added to the filter.
            Case 4
                tbl_id(0) = Microsoft.VisualBasic.Left(id, 2)
                tbl_id(1) = Mid(id, 3, 3)
                gen_sql_code_NS = table2 + ".MET_NMET_CODE = '" + tbl_id(1) + "'"
            Case 11
                tbl_id(0) = Microsoft.VisualBasic.Left(id, 2)
                tbl_id(1) = Mid(id, 3, 3)
                ' CDbl raises an error if characters 3 to 5 are not numeric. Example: "12996"
                ' gives both prcode = '12' and MET_NMET_CODE = '996', while "12123" gives only
                ' MET_NMET_CODE = '123'.
                If CDbl(tbl_id(1)) >= 996 Or tbl_id(1) = "000" Then
                    gen_sql_code_NS = table2 + ".prcode = '" + tbl_id(0) + "' and " + table2 + ".MET_NMET_CODE = '" + tbl_id(1) + "'"
                Else
                    gen_sql_code_NS = table2 + ".MET_NMET_CODE = '" + tbl_id(1) + "'"
                End If

            Case 13
                gen_sql_code_NS = table2 + ".popctr_ra_code = '" + id + "'"
            Case 14
                gen_sql_code_NS = table2 + ".popctr_ra_code = '" + id + "'"

            Case 10
                gen_sql_code_NS = table2 + ".loccode = '" + id + "'"
        End Select

    End Function
    ''' <summary>
    ''' Finds the column name for a column label in the current language within table tname. It
    ''' reads the whole columnname_labels table and stops at the first match; the table name is
    ''' compared in upper case. The result is stored in strColumnName instead of being returned.
    ''' </summary>
    Public Sub proc_find_name_column(ByRef HeadName As String, ByRef tname As String)


        Dim rec As ADODB.Recordset
        rec = New ADODB.Recordset
        rec.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        rec.Open("select * from columnname_labels", ConnZensanix)

        rec.MoveFirst()


        Do While Not rec.EOF
            If Language = CstFrancais Then
                If rec.Fields("FRENCHLABEL").Value = HeadName And rec.Fields("TABLENAME").Value = UCase(tname) Then
                    strColumnName = rec.Fields("COLUMNNAME").Value
                    Exit Do
                End If
            Else

                If rec.Fields("ENGLISHLABEL").Value = HeadName And rec.Fields("TABLENAME").Value = UCase(tname) Then
                    strColumnName = rec.Fields("COLUMNNAME").Value
                    Exit Do
                End If
            End If
            rec.MoveNext()
        Loop
        rec.Close()

    End Sub

    ''' <summary>
    ''' Returns the join clause that links table2 to the main table table1, or Nothing when they are
    ''' the same table or table2 has no case below. Select Case takes the first matching case, so a
    ''' table-name variable equal to one of the earlier literals never reaches its own case.
    ''' </summary>
    Public Function Func_Add(ByRef table1 As String, ByRef table2 As String, ByRef id As String) As String


        Dim tbl_id(2) As String
        Dim result As String
        Dim strJoin As String


        ' FirstWhere is a shared flag. Only at level 1 does the first join open the WHERE clause;
        ' at other levels gen_sql_code_NS has already opened it.
        If table1 <> table2 Then
            If intSelectedLevel = 1 And FirstWhere = False Then
                strJoin = " Where "
                FirstWhere = True
            Else
                strJoin = " and "
            End If

            ' table1 is ByRef and proc_updateDataGrid passes table(1), so this change also
            ' rewrites the caller's main-table entry to "da" for the later calls.
            If LCase(table1) = "refmaps" Then
                table1 = "da"
            End If
            Select Case table2

                Case "db"
                    Func_Add = strJoin + table1 + ".prcode= " + Table_Pr + ".prcode"

                Case Table_Pr

                    Func_Add = strJoin + table1 + ".prcode= " + Table_Pr + ".prcode"

                Case "fed"
                    ' The combined key is matched as text: the prcode and fedcode columns of
                    ' table1 are joined end to end and compared with the single uid column of fed.
                    ' Most of the cases below follow the same pattern.
                    Func_Add = strJoin + table1 + ".prcode +" + table1 + ".fedcode =fed.fed_uid"

                Case Table_Er
                    Func_Add = strJoin + table1 + ".prcode +" + table1 + ".ercode = " + Table_Er + ".er_uid"

                Case "cd"
                    Func_Add = strJoin + table1 + ".prcode +" + table1 + ".cdcode =cd.cd_uid"

                Case "ccs"
                    Func_Add = strJoin + table1 + ".prcode +" + table1 + ".cdcode+ " + table1 + ".ccscode =ccs.ccs_uid"

                Case "csd"
                    Func_Add = strJoin + table1 + ".prcode +" + table1 + ".cdcode+ " + table1 + ".csdcode =csd.csd_uid"

                ' "loc" has no join text, so the loc table is only limited by the main filter.
                Case "loc"

                Case "dpl"
                    Func_Add = strJoin + table1 + ".prcode +" + table1 + ".dplcode =dpl.dpl_uid"
                Case "da"
                    Func_Add = strJoin + table1 + ".prcode +" + table1 + ".cdcode+ " + table1 + ".dacode =da.da_uid"

                Case "cb"
                    Func_Add = strJoin + table1 + ".prcode +" + table1 + ".cdcode+ " + table1 + ".dacode+ " + table1 + ".cb_discode= cb.cb_id"
                Case "met"
                    Func_Add = strJoin + table1 + ".met_nmet_code= met.met_nmet_code"

                Case "met_p"
                    Func_Add = strJoin + table1 + ".prcode +" + table1 + ".met_nmet_code= met_p.met_nmet_uid"

                ' Uses the same test as level 11 in gen_sql_code_NS: for codes of 996 and above,
                ' or "000", the join also uses prcode through met_nmet_uid; otherwise it joins on
                ' met_nmet_code alone.
                Case Table_Nmet
                    tbl_id(0) = Microsoft.VisualBasic.Left(id, 2)
                    tbl_id(1) = Mid(id, 3, 3)
                    If CDbl(tbl_id(1)) >= 996 Or tbl_id(1) = "000" Then
                        Func_Add = strJoin + table1 + ".prcode +" + table1 + ".met_nmet_code= " + Table_Nmet + ".met_nmet_uid"
                    Else
                        Func_Add = strJoin + table1 + ".met_nmet_code=" + Table_Nmet + ".met_nmet_code"
                    End If

                Case Table_Nmet_p
                    Func_Add = strJoin + table1 + ".prcode +" + table1 + ".met_nmet_code= " + Table_Nmet_p + ".met_nmet_uid"

                Case "ct_pct"
                    Func_Add = strJoin + table1 + ".ct_pct_code= ct_pct.ct_pct_code"

                Case "popctr"
                    Func_Add = strJoin + table1 + ".popctr_ra_code= popctr.popctr_ra_code"

                Case "popctr_p"
                    Func_Add = strJoin + table1 + ".prcode +" + table1 + ".popctr_ra_code= popctr_p.popctr_ra_uid"

                Case Table_POPCTRRA
                    Func_Add = strJoin + table1 + ".popctr_ra_code= " + Table_POPCTRRA + ".popctr_ra_code"

                Case Table_POPCTRRA_p
                    Func_Add = strJoin + table1 + ".prcode +" + table1 + ".popctr_ra_code= " + Table_POPCTRRA_p + ".popctr_ra_uid"

            End Select

        End If
        result = strJoin + table1 + ".prcode +" + table1 + ".cdcode+ " + table1 + ".dacode =da.da_uid"


    End Function
    ''' <summary>
    ''' Writes the current SQL to query\queryFrm3.txt under the application folder. The file's
    ''' attributes are reset first, so CreateText can overwrite a read-only copy. Any error is
    ''' ignored.
    ''' </summary>
    Public Sub proc_Savequery()
        Dim fFD1 As Object
        Dim MonFichier As System.IO.StreamWriter
        Try
            fFD1 = CreateObject("Scripting.FileSystemObject")
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\query\queryFrm3.txt") Then
                SetAttr(My.Application.Info.DirectoryPath & "\query\queryFrm3.txt", FileAttribute.Normal)
            End If
            MonFichier = System.IO.File.CreateText(My.Application.Info.DirectoryPath & "\query\queryFrm3.txt")
            MonFichier.Write(strQuer_NameSearsh)

            MonFichier.Close()
        Catch Exc As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Renames repeated aliases in a "expr as alias, expr as alias" list and writes the list back
    ''' into strtext. Example: "a.x as Name, b.y as Name" is split into ("a.x ", " Name") and ("b.y
    ''' ", " Name"). The second alias gets one Chr(185) added, and the list is rebuilt with the same
    ''' spacing.
    ''' </summary>
    Public Sub Proc_VerifDuplicateAlias(ByRef strtext As String)

        Try
            Dim Tab(1000, 1) As String
            Dim FLST As Short
            Dim FLS As Short
            Dim strchr As String
            Dim Compx As Short
            Dim CompC As Short
            FLST = 1
            For Compx = 1 To Len(strtext)

                ' Only a lowercase "as " followed by a space marks an alias. A comma ends the
                ' current pair, and the last character ends the final pair.
                If Mid(strtext, Compx, 3) = "as " Then
                    Tab(CompC, 0) = Mid(strtext, FLST, Compx - FLST)
                    FLST = Compx + 2
                End If

                If Mid(strtext, Compx, 1) = "," Then
                    Tab(CompC, 1) = Mid(strtext, FLST, Compx - FLST)
                    FLST = Compx + 2
                    CompC = CompC + 1
                End If
                If Compx = Len(strtext) Then
                    Tab(CompC, 1) = Mid(strtext, FLST, (Compx - FLST) + 1)
                End If
            Next


            ' For each alias, every later repeat of it gets a longer run of Chr(185) added, so
            ' three equal aliases end with zero, one and two marks.
            For Compx = 0 To CompC

                strchr = Chr(185)
                For FLS = 0 To CompC
                    If Tab(Compx, 1) = Tab(FLS, 1) And FLS <> Compx Then
                        Tab(FLS, 1) = Tab(Compx, 1) + strchr
                        strchr = strchr + Chr(185)
                    End If
                Next

            Next

            strtext = Tab(0, 0) + "as" + Tab(0, 1)

            If CompC >= 1 Then
                For Compx = 1 To CompC
                    strtext = strtext + ", " + Tab(Compx, 0) + "as" + Tab(Compx, 1)
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Works in twips and converts back to pixels. The grid is kept 500 twips narrower and 2000
    ''' twips shorter than the form. Both buttons sit 1000 twips above the bottom edge, Back 5000
    ''' twips and Save 3200 twips from the right edge.
    ''' </summary>
    Private Sub frmNameSearch4_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        Try
            With datGridResult
                .Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) - 500)
                .Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 2000)
            End With
            With cmdBack
                .Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 1000)
                .Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) - 5000)
            End With
            With cmdSave
                .Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 1000)
                .Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) - 3200)
            End With
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' proc_back hides the form before it calls Close. Because of that, closing from proc_back does
    ''' not run proc_back a second time; only a close started by the user goes back to step three.
    ''' </summary>
    Private Sub frmNameSearch4_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If (Me.Visible) Then Call proc_back()
    End Sub

    ''' <summary>
    ''' Adds the file just saved to the saved-query list. The query name is the file name up to its
    ''' first dot, for example "C:\q\my.query.dat" gives "my". The method asks for a description,
    ''' reloads the query table from PathQuery, rebuilds ListView2 and then calls
    ''' Proc_updateTabQueries.
    ''' </summary>
    Public Sub Proc_updatefrmLoad(ByRef strChemin As String)
        Dim QueriesUpdate As Enregistrement1
        Dim BinFormat As System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim InStre As System.IO.FileStream
        Dim strDescription As String
        Dim item1 As ListViewItem
        Dim resultat As String
        Dim strQueryName As String

        strDescription = ""
        item1 = New ListViewItem
        resultat = ""

        For intcomp = Len(strChemin) To 1 Step -1
            If Mid(strChemin, intcomp, 1) <> "\" And Mid(strChemin, intcomp, 1) <> "/" Then
                resultat = Mid(strChemin, intcomp, 1) + resultat
            Else
                ' Setting the counter to 1 ends the backward scan at the last slash, so only the
                ' file name is left in resultat.
                intcomp = 1
            End If
        Next

        strQueryName = ""
        For intcomp = 1 To Len(resultat)
            If Mid(resultat, intcomp, 1) <> "." Then
                strQueryName = strQueryName + Mid(resultat, intcomp, 1)

            Else
                intcomp = Len(resultat)
            End If
        Next

        If strQueryName <> "" Then

            If Language = CstFrancais Then
                strDescription = InputBox("Entrer une description de l'interrogation " & strQueryName & ":", "Description")
            Else
                strDescription = InputBox("Enter an optional description for the query " + strQueryName + ":", "Description")
            End If
        End If

        QueriesSave.Initialize()

        For intcomp = 0 To 500
            If Trim(LCase(QueriesSave.TabQueries(intcomp, 0))) = Trim(LCase(strQueryName)) Then
                formLoad.ListView2.Items.RemoveAt(intcomp)
            End If
        Next
        formLoad.ListView2.Items.Clear()

        ' Open the file.
        InStre = New System.IO.FileStream(My.Application.Info.DirectoryPath & PathQuery, IO.FileMode.Open)

        ' Format the object as Binary.
        BinFormat = New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter

        QueriesUpdate = CType(BinFormat.Deserialize(InStre), Enregistrement1)

        'Close the file.

        QueriesSave = QueriesUpdate

        InStre.Close()

        ' Keeps the existing entries whose file still exists and that are not the path being
        ' saved. The new query is added at the first empty row, which ends the loop. If the table
        ' has no empty row, the new query is not listed.
        For intcomp = 0 To UBound(QueriesSave.TabQueries) - 1
            If QueriesSave.TabQueries(intcomp, 0) <> "" Then
                If QueriesSave.TabQueries(intcomp, 2) <> strChemin And System.IO.File.Exists(QueriesSave.TabQueries(intcomp, 2)) Then

                    item1 = formLoad.ListView2.Items.Add(QueriesSave.TabQueries(intcomp, 0))
                    item1.SubItems.Add(QueriesSave.TabQueries(intcomp, 1))
                    item1.SubItems.Add(QueriesSave.TabQueries(intcomp, 2))

                End If
            Else
                item1 = formLoad.ListView2.Items.Add(strQueryName)
                item1.SubItems.Add(strDescription)
                item1.SubItems.Add(strChemin)

                Exit For
            End If
        Next

        Call Proc_updateTabQueries()


    End Sub

    ''' <summary>
    ''' Copies the rows of RecFmNS4 into a new DataSet table named "Table" and binds the grid to it.
    ''' The old DataSource is cleared first, so the grid drops its earlier columns.
    ''' </summary>
    Public Sub Proc_openQuery()

        Dim DaFro As New System.Data.OleDb.OleDbDataAdapter
        Dim objData As New System.Data.DataSet

        StrFenCalculer = "recherche par nom"
        datGridResult.DataSource = Nothing
        DaFro.Fill(objData, RecFmNS4, "Table")
        datGridResult.DataSource = objData.Tables("Table")

    End Sub

    Public Sub Proc_PrintFRM_NS()

        strname = Trim(EnrSave.frmNM2_strName)
        proc_Print(RecFmNS4, UCase(strname), strSelectedName_niv1, strSelectedName, Intcopie)

    End Sub
    ''' <summary>
    ''' Rebuilds step three from EnrSave: the selected fields, the order and condition text, and the
    ''' enabled buttons. It then closes this form, clears RecFmNS4 and shows frmNameSearch3 again.
    ''' </summary>
    Public Sub proc_back()
        Dim frm As System.Windows.Forms.Form

        StrBack = True
        frmNameSearch3.listselctfields2.Items.Clear()


        For intcomp = 0 To MAX_ligne
            If EnrSave.FrmNS3_table_col(intcomp, 0) <> "" Then
                With frmNameSearch3.listselctfields2.Items.Add(EnrSave.FrmNS3_table_col(intcomp, 0))
                    .SubItems.Add(EnrSave.FrmNS3_table_col(intcomp, 1))
                End With
            End If

        Next intcomp


        frmNameSearch3.cmdDeSelect.Enabled = True
        frmNameSearch3.CmdDeSelectAll.Enabled = True
        frmNameSearch3.cmdNext.Enabled = True
        frmNameSearch3.CmdSetCondi.Enabled = True
        frmNameSearch3.cmdSetOrder.Enabled = True


        frmNameSearch3.txtOrder.Text = Trim(EnrSave.frmNM3_txtOrder)
        frmNameSearch3.TxtCondition.Text = Trim(EnrSave.frmNM3_txtCond)
        ' Hiding before Close makes the FormClosed handler skip its own call to proc_back.
        Me.Visible = False
        Me.Close()
        RecFmNS4 = Nothing

        frm = frmNameSearch3
        Call Proc_afficheFenêtre(frm)
        frmNameSearch3 = frm

    End Sub
    ''' <summary>
    ''' Searches RecFmNS4 forward for NameField_Find and selects the matching row in the grid. It
    ''' starts from the current bookmark and passes the previous match position as the number of
    ''' rows to skip. Numeric fields are matched with "="; text fields use LIKE, as a prefix or,
    ''' with Search_within, anywhere in the value.
    ''' </summary>
    Public Sub Proc_FindAgain()


        Dim NumBookmark As Short
        Dim TypeField As String

        ' The recordset is reopened before searching and closed afterward. An error here, for
        ' example when it is already open, is ignored.
        Try
            RecFmNS4.Open()
        Catch ex As Exception
        End Try

        NumBookmark = intPosition_Find
        intPosition_Find = RecFmNS4.Bookmark

        Try
            TypeField = Func_find_Type_column(RecFmNS4.Fields(NameField_Find).Name)

            If TypeField = "N" Then
                RecFmNS4.Find(RecFmNS4.Fields(NameField_Find).Name & " = " & textcondition_Find, NumBookmark, ADODB.SearchDirectionEnum.adSearchForward, intPosition_Find)
            Else
                If Search_within Then
                    RecFmNS4.Find(RecFmNS4.Fields(NameField_Find).Name & " like '%" & textcondition_Find & "%'", NumBookmark, ADODB.SearchDirectionEnum.adSearchForward, intPosition_Find)
                Else
                    RecFmNS4.Find(RecFmNS4.Fields(NameField_Find).Name & " like '" & textcondition_Find & "%'", NumBookmark, ADODB.SearchDirectionEnum.adSearchForward, intPosition_Find)
                End If
            End If

            intPosition_Find = RecFmNS4.AbsolutePosition
            ' AbsolutePosition is negative when Find reaches no record. The position is then put
            ' back to the previous match, and never below 1.
            If intPosition_Find < 0 Then

                If NumBookmark < 1 Then NumBookmark = 1
                Call Proc_messageNotFound()
                RecFmNS4.AbsolutePosition = NumBookmark
                RecFmNS4.Close()

                Exit Sub
            Else
                ' AbsolutePosition counts from 1 and grid rows from 0, so a match at record 7
                ' selects grid row 6.
                datGridResult.CurrentCell = datGridResult.Item(0, intPosition_Find - 1)
                datGridResult.FirstDisplayedScrollingRowIndex = intPosition_Find - 1

            End If
            RecFmNS4.Close()
        Catch ex As Exception

            Call Proc_messageNotFound()
            RecFmNS4.AbsolutePosition = NumBookmark

        End Try

    End Sub
    ''' <summary>
    ''' Asks for a .dat file name and writes the whole EnrSave record to it in binary form, then
    ''' adds the file to the saved-query list. Any error shows the unable-to-save message.
    ''' </summary>
    Public Sub proc_save()
        Dim path As String
        Dim BinSave As System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim OutFile As System.IO.FileStream

        Try
            CommonDialog1Save.FileName = ""
            If Language = CstFrancais Then
                CommonDialog1Save.Filter = " Fichier Prirolix|*.dat"
            Else
                CommonDialog1Save.Filter = " File Prirolix|*.dat"
            End If
            CommonDialog1Save.FilterIndex = 1
            CommonDialog1Save.OverwritePrompt = True
            CommonDialog1Save.ShowDialog()
            path = CommonDialog1Save.FileName

            ' An empty name, for example after Cancel, or a bare ".dat" with no name is refused
            ' before any file is created.
            If path = "" Or Microsoft.VisualBasic.Right(path, 5) = "\.dat" Then
                Call Proc_messageunableSaveQuery()
                Exit Sub
            End If

            ' Create a new file by using the FileStream class.
            OutFile = New System.IO.FileStream(path, IO.FileMode.Create)

            ' Format and Serialize the object
            BinSave = New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            BinSave.Serialize(OutFile, EnrSave)

            ' Dispose of the Stream
            OutFile.Close()
            ' Runs only after the stream is closed, so the new file exists when Proc_updatefrmLoad
            ' checks the saved paths.
            Call Proc_updatefrmLoad(path)


        Catch ex As Exception
            Call Proc_messageunableSaveQuery()
        End Try
    End Sub
End Class
