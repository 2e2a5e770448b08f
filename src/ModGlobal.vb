' Holds the state shared by the application's windows and the helpers they call: ADO lookups of
' table and column labels, grid filling, text export and printing of recordsets, bilingual menu,
' toolbar and help settings per window, and the database connection. Most routines read the
' module-wide Language and ConnZensanix, so func_Connect has to open the connection before any
' lookup runs, and a Language other than CstFrancais acts as English. A language switch sets
' Language, passes six language-specific table names to Proc_ChangeNameTable, which rebuilds
' tabTableName, and then sets tooltips and menu captions. Proc_labelTable_Eng or
' Proc_labelTable_Fra fill the Label_* texts that func_FindNameTable and Func_ChangeOrdreIndex
' match against. Proc_afficheFenêtre shows a window as an MDI child and applies the toolbar, menu
' and help context chosen by the window's Name. Export and print read a Clone of the recordset
' they are given.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports ADODB
Imports ADODB.LockTypeEnum
Imports ADODB.DataTypeEnum
Imports ADODB.ParameterDirectionEnum
Imports ADODB.CursorTypeEnum
Module ModGlobal
    'Define type to save the Queries
    <Serializable()> _
    Public Structure Enregistrement1
        ''' <summary>
        ''' After Initialize this is 501 rows by 3 columns (indexes 0 to 500 and 0 to 2), and
        ''' Proc_updateTabQueries fills row i from item i of formLoad.ListView2. The VBFixedArray
        ''' attribute only describes fixed bounds to the VB file I/O functions. A new structure
        ''' leaves the array Nothing, so indexing it before Initialize raises.
        ''' </summary>
        <VBFixedArray(500, 2)> Dim TabQueries(,) As String
        ''' <summary>
        ''' ReDim without Preserve drops any rows already held and leaves every element Nothing.
        ''' </summary>
        Sub Initialize()
            ReDim TabQueries(500, 2)
        End Sub
    End Structure
    <Serializable()> _
       Public Structure Enregistrement
        <VBFixedString(13), MarshalAs(UnmanagedType.ByValArray, SizeConst:=13)> Dim strTitle() As Char
        <VBFixedString(31), MarshalAs(UnmanagedType.ByValArray, SizeConst:=31)> Dim strFonction() As Char

        Dim FrmNS1_index As Short
        Dim FrmNS1_strSelectedLevel As Short
        <VBFixedString(31), MarshalAs(UnmanagedType.ByValArray, SizeConst:=31)> Dim FrmNS1_strSelectedName_niv1() As Char
        <VBFixedString(51), MarshalAs(UnmanagedType.ByValArray, SizeConst:=51)> Dim FrmNS1_strSelectedName() As Char
        <VBFixedString(51), MarshalAs(UnmanagedType.ByValArray, SizeConst:=51)> Dim FrmNS1_strSelectedProv() As Char
        <VBFixedString(51), MarshalAs(UnmanagedType.ByValArray, SizeConst:=51)> Dim FrmNS1_strSelctedCode() As Char
        '-------------------------------------------------
        Dim FrmNs1_offname As String
        '-------------------------------------------------
        Dim FrmNs2_optSel As Short
        '--------------------------------------------
        ' frmNameSearch3
        <VBFixedString(51), MarshalAs(UnmanagedType.ByValArray, SizeConst:=51)> Dim frmNM2_strSelectTableName() As Char
        <VBFixedString(51), MarshalAs(UnmanagedType.ByValArray, SizeConst:=51)> Dim frmNM2_strName() As Char
        '--------------------------------------------
        'frmNameSearch3
        <VBFixedArray(MAX_ligne, 1)> Dim FrmNS3_table_col(,) As String 'This field to save the order   '
        <VBFixedString(1001), MarshalAs(UnmanagedType.ByValArray, SizeConst:=1001)> Dim frmNM3_txtOrder() As Char
        <VBFixedString(1001), MarshalAs(UnmanagedType.ByValArray, SizeConst:=1001)> Dim frmNM3_txtCond() As Char
        <VBFixedString(1001), MarshalAs(UnmanagedType.ByValArray, SizeConst:=1001)> Dim frmNM3_Order() As Char
        <VBFixedString(1001), MarshalAs(UnmanagedType.ByValArray, SizeConst:=1001)> Dim frmNM3_cond() As Char
        '--------------------------------------------
        ' frmNameSearch4

        <VBFixedString(1001), MarshalAs(UnmanagedType.ByValArray, SizeConst:=1001)> Dim frmNM4_MyQery() As Char
        '-------------------------------------------
        'frmSetCond
        <VBFixedArray(MAX_condition, 6)> Dim frmSetCond_Tabcond(,) As String
        <VBFixedString(11), MarshalAs(UnmanagedType.ByValArray, SizeConst:=11)> Dim strLangue() As Char
        ''' <summary>
        ''' Sizes FrmNS3_table_col to 501 by 2 (MAX_ligne 500, second bound 1) and
        ''' frmSetCond_Tabcond to 51 by 6 (MAX_condition 50, second bound 5). It leaves the Char
        ''' arrays alone, and calling it again wipes both tables.
        ''' </summary>
        Sub Initialize()
            ReDim FrmNS3_table_col(MAX_ligne, 1)

            ReDim frmSetCond_Tabcond(MAX_condition, 5)
        End Sub
    End Structure
    ''' <summary>
    ''' Lets the binary formatter make a saved query's structure and nothing else, so a file
    ''' holding any other type fails to load before any of its code can run.
    ''' </summary>
    Public Class QueryFileBinder
        Inherits System.Runtime.Serialization.SerializationBinder
        ''' <summary>
        ''' Matches on the type's full name only and ignores assemblyName. Any other type throws,
        ''' with the rejected name as the exception message, so deserialization stops at the first
        ''' foreign type it meets.
        ''' </summary>
        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            If typeName = GetType(Enregistrement).FullName Then Return GetType(Enregistrement)
            Throw New System.Runtime.Serialization.SerializationException(typeName)
        End Function
    End Class
    '/=============================================================
    Public VerifTabRecordeset(25) As Boolean ' will be used to cheak the datagrid filed .
    Public TabDataSet(25) As DataSet
    Public TabRecordset(25) As ADODB.Recordset
    ''' <summary>
    ''' Dim x(MAX_table) gives 26 entries, indexes 0 to 25, the same count as the recordset slots
    ''' above.
    ''' </summary>
    Public tabNameCond(MAX_table) As String ' We use this array to define the name of fields in the sql
    '==============================================================================================
    'Call window
    Public tabTableName(MAX_table, 5) As String  'Take the name table of each level
    Public TabCancelCond(20, 5) As String  'Save all condition that we want remove (delete)
    'In this array
    Public formStart As New frmStrt
    ''' <summary>
    ''' Each form here is created once, when the module is first touched, and the same instance is
    ''' reused. Proc_updateTabQueries reads formLoad.ListView2, and Proc_init_dataGrid resizes
    ''' formOptionChart.Panel1.
    ''' </summary>
    Public formLoad As New frmLoad
    Public formNameSearch1 As New frmNameSearch1
    Public formOptionChart As New frmOptionChart
    Public formCalcul As New FrmCalcul
    Public formSelectCMA As New FrmSelectCMA
    Public formChart As New frmChart

    Public dgvRecords(maxTabCas) As DataTable ' This table will be used to display datagrid in option component.
    ''' <summary>
    ''' Filled and written to disk by Proc_updateTabQueries, which calls QueriesSave.Initialize
    ''' first.
    ''' </summary>
    Public QueriesSave As Enregistrement1
    ''' <summary>
    ''' Its two string tables stay Nothing until EnrSave.Initialize runs.
    ''' </summary>
    Public EnrSave As Enregistrement ' will be used to define the type Save. 
    Private strQuery As String
    '***************************************************************
    'Variables used on the Athentifier des niveauX geographiques select CMA
    Public SelectCMA As Boolean
    Public StrPrcodeCMA As String
    Public StrMetCodeCMA As String

    Public RecSelctField As ADODB.Recordset
    Public RecReport As ADODB.Recordset
    Public RecFmNS4 As ADODB.Recordset


    Public strCodeNS1 As String
    Public strOrder As String

    Public strSqlCondiCancel As String
    Public tabNameCondCancel(MAX_table) As String
    Public strCondiCancel As String

    Public textcondition_Find As String
    ''' <summary>
    ''' Opened by func_Connect. Func_Find_Name_Table, Func_Find_LabelName_Table, Func_Find_headName
    ''' and Proc_Disp_query_grd all query through it.
    ''' </summary>
    Public ConnZensanix As ADODB.Connection
    Public DisableTooltips As Boolean

    Public ChoixMenu As String
    Public strOS_version As String
    Public StrFenCondition As String
    Public StrFenCalculer As String

    Public strQuer_NameSearsh As String
    Public strReport As String ' this variable to know who colled the report 
    '(by the selection of record or sql querey )

    Public strSelectedName As String
    Public strSelectedNameLoc As String
    Public strSelectedName_niv1 As String

    Public strSelectedName_niv2 As String 'Used to find the name of the level Upper (If find More Field)
    Public strSelctedCode As String
    Public intSelectedLevel As Short
    Public intSelectedLowerLevel As Short

    Public strSelectedProv As String

    Public StrExportSeparateur As String
    Public NameField_Find As Short
    Public IntHelpContext As Short
    Public strCondition As String
    Public Search_within As Boolean
    Public ChooseYes As Boolean
    Public intPosition_Find As Object
    Public FirstWhere As Boolean
    Public TypeRecherche_find As Short
    Public bolTextQualifier As Boolean
    Public Intcopie As Short = 1 ' copies set in File > Print Setup
    Public Const CstFrancais As String = "francais"
    Public Const CstEnglish As String = "english"
    ''' <summary>
    ''' Every test in this module is Language = CstFrancais, so Nothing or any other text takes the
    ''' English branch.
    ''' </summary>
    Public Language As String
    Public OpenQuery As Boolean
    Public StrBack As Boolean

    Public Const MAX_Grid_NS1 As Short = 15
    ''' <summary>
    ''' Arrays declared with these bounds hold one more element than the number, because VB arrays
    ''' start at 0: MAX_ligne 500 gives rows 0 to 500.
    ''' </summary>
    Public Const MAX_ligne As Short = 500
    Public Const MAX_table As Short = 25
    Public Const MAX_condition As Short = 50
    Public Const MAX_optionFNS2 As Short = 15
    ''' <summary>
    ''' Appended to My.Application.Info.DirectoryPath, so the leading backslash is what separates
    ''' folder and file name.
    ''' </summary>
    Public Const PathQuery As String = "\Queries_Geo.dat"

    ''' <summary>
    ''' These captions carry English and French in one string, mostly split by " / ", so they do not
    ''' change with Language.
    ''' </summary>
    Public Const lab_pop As String = "Population:"
    Public Const lab_pop1 As String = "Population:"
    Public Const lab_dwel As String = "Dwellings / Logements:"
    Public Const lab_dwel1 As String = "Dwellings / Logements:"
    Public Const lab_land As String = "Land Area / Superficie (Km2):"
    Public Const lab_provPart As String = "Provincial Metropolitan Part / Partie metropolitaine (prov):"
    Public Const lab_lat As String = "Latitude:"
    Public Const lab_long As String = "Longitude:"
    Public Const lab_LambX As String = "Lambert X:"
    Public Const lab_LambY As String = "Lambert Y:"
    Public Const lab_Reserve As String = "Incompletely Enumerated Indian Reserve / Dénombrement partiel de reserve Indienne:"
    Public Const lab_Reserve1 As String = "Incompletely Enumerated Indian Reserve / Dénombrement partiel de reserve Indienne:"
    Public Const lab_partFlag As String = "Part Flag / indicateur de partie:"
    Public Const lab_06pop2011 As String = "2006 Population on 2011 Boundaries / Population de 2006 selon les limites de 2011:"
    Public Const lab_Flag As String = "Adjusted Population Flag / Indicateur de la population ajustée:"
    Public Const lab_06pop06 As String = "2006 Population on 2006 Boundaries / Population de 2006 selon les limites de 2006:"
    Public Const lab_prov As String = "Province:"
    Public Const lab_type As String = "Type / Genre:"
    Public Const lab_code As String = "Code:"
    Public Const lab_Sac As String = "SAC Type / Genre CSS:"
    Public Const lab_er As String = "ER / RÉ:"
    Public Const lab_cd As String = "CD / DR:"
    Public Const lab_ccs As String = "CCS / SRU:"
    Public Const lab_cma As String = "CMA/CA / RMR/AR:"
    Public Const lab_xpov As String = "XProvince:"
    Public Const lab_disolve As String = "Dissolved GA / AG dissoute:"
    Public Const lab_locateur As String = "Locator Source / Locateur source:"
    Public Const lab_csd As String = "CSD / SDR:"
    Public Const lab_da As String = "DA / AD:"
    Public Const lab_cb As String = "DB / ID:"
    Public Const lab_popctr As String = "POPCTR/RA / CTRPOP/RR:"
    Public Const lab_fed As String = "FED / CÉF:"
    Public Const lab_dpl As String = "DPL / LD:"
    Public Const lab_ct As String = "CT / SR:"

    ''' <summary>
    ''' Set by Proc_labelTable_Eng or Proc_labelTable_Fra and Nothing before that.
    ''' func_FindNameTable and Func_ChangeOrdreIndex compare against them by value, and
    ''' Proc_labelTable_Eng's summary gives the rule this places on them.
    ''' </summary>
    Public Label_ALL As String
    Public Label_CAN As String
    Public Label_CCS As String
    Public Label_CD As String
    Public Label_MET As String
    Public Label_NMET As String
    Public Label_CSD As String
    Public Label_CT As String
    Public Label_DPL As String
    Public Label_ER As String
    Public Label_FED As String
    Public Label_LOC As String
    Public Label_PR As String
    Public Label_POPCTR As String
    Public Label_POPCTR_RA As String
    Public Label_CB As String
    Public Label_DA As String
    Public Label_REFMAPS As String
    Public Label_UID As String
    Public Label_NAME As String

    ''' <summary>
    ''' Set by Proc_ChangeNameTable to the English or French table names. tabTableName rows 8, 11,
    ''' 12, 13, 19 and 20 take copies of these values.
    ''' </summary>
    Public Table_Pr As String
    Public Table_Er As String
    Public Table_Nmet As String
    Public Table_Nmet_p As String
    Public Table_POPCTRRA_p As String
    Public Table_POPCTRRA As String

    ''' <summary>
    ''' Filled from TABLENAME_LABELS by the language label routines, in the column chosen by
    ''' Language. A failed lookup leaves "".
    ''' </summary>
    Public Label_Can2 As String
    Public Label_Ccs2 As String
    Public Label_Cd2 As String
    Public Label_met2 As String
    Public Label_Csd2 As String
    Public Label_CT2 As String
    Public Label_Dpl2 As String
    Public Label_Er2 As String
    Public Label_Fed2 As String
    Public Label_Loc2 As String
    Public Label_nmet2 As String
    Public Label_Pr2 As String
    Public Label_PopCtr2 As String
    Public Label_PopCtr_Ra2 As String
    Public Label_DA2 As String
    '*****************************************************
    ' the following variables are used in  the component chart 
    Public BolBack As Boolean
    Public BoolXPLargTxt As Boolean = False
    Public BoolLargTxt As Boolean = False
    Public intDPIdisplay As Integer = 0

    ''' <summary>
    ''' Reverse of Func_Find_LabelName_Table: it finds the table whose short label in the current
    ''' language equals tableLabel, compared in upper case, and returns the first column of the
    ''' first row. With no matching row, reading Fields(0) raises, and the error goes to the caller.
    ''' </summary>
    Public Function Func_Find_Name_Table(ByRef tableLabel As String) As Object
        Dim strSql As String
        Dim recloc As ADODB.Recordset
        recloc = New ADODB.Recordset
        strSql = "select TABLENAME from TABLENAME_LABELS where "
        ' Doubling each apostrophe keeps the value inside the SQL string literal: a label A'B
        ' becomes 'A''B'.
        strSql = strSql & IIf(Language = CstFrancais, "FRENCHLABEL_SHORT", "ENGLISHLABEL_SHORT") & " = '" & Replace(UCase(tableLabel), "'", "''") & "'"
        recloc.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        recloc.Open(strSql, ConnZensanix)
        Func_Find_Name_Table = recloc.Fields(0).Value
        recloc.Close()
    End Function
    ''' <summary>
    ''' Maps Environment.OSVersion to a short name. A combination no Case covers returns Nothing
    ''' rather than "Unknown", for example NT 5.3 or a Unix platform.
    ''' </summary>
    Public Function Func_GetOSVersion() As String
        Dim version As String
        Dim pid As PlatformID = Environment.OSVersion.Platform
        Select Case pid
            Case PlatformID.Win32NT
                ' Only the major number counts from 6 on: 6.1 and 6.2 both give
                ' "Vista/Win2008Server", and 10.0 gives "Unknown".
                Select Case Environment.OSVersion.Version.Major
                    Case 3 : version = "NT 3.51"
                    Case 4 : version = "NT 4.0"
                    Case 5
                        Select Case Environment.OSVersion.Version.Minor
                            Case 0 : version = "Win2000"
                            Case 1 : version = "WinXP"
                            Case 2 : version = "Win2003"
                        End Select
                    Case 6 : version = "Vista/Win2008Server"
                    Case Else : version = "Unknown"
                End Select
            Case PlatformID.Win32Windows
                Select Case Environment.OSVersion.Version.Minor
                    Case 0 : version = "Win95"
                    Case 10 : version = "Win98"
                    Case 90 : version = "WinME"
                    Case Else : version = "Unknown"
                End Select
            Case PlatformID.Win32S : version = "Win 3.1"
            Case PlatformID.WinCE : version = "Win CE"
        End Select
        Return version
    End Function
    ''' <summary>
    ''' Returns the short label of tableName in the current language. Any failure gives "", whether
    ''' no row matches, ConnZensanix is closed or Nothing, or the query fails. This is why the
    ''' Label_*2 fields end up empty instead of raising.
    ''' </summary>
    Public Function Func_Find_LabelName_Table(ByRef tableName As String) As Object
        Dim strSql As String
        Dim recloc As ADODB.Recordset
        Try
            recloc = New ADODB.Recordset
            ' The label column is chosen by Language, while the TABLENAME match uses the
            ' upper-cased tableName, so "PopCtr" and "Popctr" find the same row.
            strSql = "select " & IIf(Language = CstFrancais, " FRENCHLABEL_SHORT ", " ENGLISHLABEL_SHORT ")
            strSql = strSql & " from TABLENAME_LABELS where TABLENAME = '" & Replace(UCase(tableName), "'", "''") & "'"
            recloc.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            recloc.Open(strSql, ConnZensanix)
            Func_Find_LabelName_Table = recloc.Fields(0).Value
            recloc.Close()
        Catch ex As Exception
            Func_Find_LabelName_Table = ""

        End Try

    End Function
    ''' <summary>
    ''' intIndex 1000 takes a separate path: the query fills RecReport and a new DataTable with no
    ''' row limit, and it runs on every call. Any other value must be 0 to 25, because it selects
    ''' one slot of TabRecordset, TabDataSet and VerifTabRecordeset.
    ''' </summary>
    Public Sub Proc_Disp_query_grd(ByRef strSql As String, ByRef datgrd As DataGridView, ByRef intIndex As Short)
        ' The adapter has no connection of its own. It is used only through its Fill overloads
        ' that copy rows out of an ADO Recordset.
        Dim adapter As New System.Data.OleDb.OleDbDataAdapter
        Dim dt As New DataTable
        ' RecReport stays open and set after the call, and other windows may read it as the report
        ' source.
        If intIndex = 1000 Then
            RecReport = New ADODB.Recordset
            RecReport.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            RecReport.Open(strSql, ConnZensanix, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)

            ' BOF and EOF are both True only when the result has no rows. The grid's DataSource
            ' then stays as it was.
            If RecReport.EOF And RecReport.BOF Then
                Exit Sub
            Else
                adapter.Fill(dt, RecReport)
                datgrd.DataSource = dt
            End If
        Else
            ' With the flag already True the call does nothing: strSql is ignored and the grid
            ' keeps the DataSet bound before.
            If VerifTabRecordeset(intIndex) = False Then
                TabRecordset(intIndex) = New ADODB.Recordset
                TabRecordset(intIndex).CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' MaxRecords caps the fetch, so a slot grid shows at most 10 rows however many
                ' match.
                TabRecordset(intIndex).MaxRecords = 10 'MAX_RECORD
                TabRecordset(intIndex).Open(strSql, ConnZensanix, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
                TabDataSet(intIndex) = New DataSet
                ' An empty result leaves the flag False, so the next call runs the query again.
                ' TabDataSet(intIndex) has already been replaced by an empty DataSet at this
                ' point.
                If TabRecordset(intIndex).EOF And TabRecordset(intIndex).BOF Then
                    Exit Sub
                Else
                    ' The rows go into a table named "Table" inside the slot's DataSet, and the
                    ' grid binds to that table by name.
                    adapter.Fill(TabDataSet(intIndex), TabRecordset(intIndex), "Table")
                    datgrd.DataSource = TabDataSet(intIndex).Tables.Item("Table")
                    datgrd.Refresh()
                    VerifTabRecordeset(intIndex) = True
                End If

            Else 'charge DataSet
            End If

        End If

    End Sub
    ''' <summary>
    ''' Returns the named field of the current row as a String. Any failure returns "", such as an
    ''' unknown field name, no current row, or a value that cannot convert to String.
    ''' </summary>
    Public Function fun_GetValField(ByRef strfield As String, ByRef rec As ADODB.Recordset) As String

        Dim strValue As String = ""
        Try
            strValue = rec.Fields(strfield).Value
        Catch ex As Exception
            strValue = ""
        End Try
        Return strValue

    End Function
    ' This procedure display the message warning fot the user 
    Public Sub Proc_AfficheMessage_Wait()
        If Language = CstFrancais Then
            MDIMain.StatusBar1.Panels(1).Text = " SVP Attendre le chargement des données (peut prendre quelques secondes)!"
        Else
            MDIMain.StatusBar1.Panels(1).Text = " Please Wait, Data Loading (can take a few seconds)!"
        End If
    End Sub
    ''' <summary>
    ''' Places formOptionChart.Panel1 inside tabOption, with offsets in twips: 800 twips shorter,
    ''' 250 narrower, 100 to the right and 700 lower. At 96 DPI a pixel is 15 twips, so 800 twips is
    ''' about 53 pixels. Any error is ignored.
    ''' </summary>
    Public Sub Proc_init_dataGrid(ByRef dataGrid As System.Windows.Forms.DataGridView)
        Try
            With formOptionChart.Panel1
                .Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(formOptionChart.tabOption.Height) - 800)
                .Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(formOptionChart.tabOption.Width) - 250)
                .Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(formOptionChart.tabOption.Left) + 100)
                .Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(formOptionChart.tabOption.Top) + 700)
            End With
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Writes rec to a text file the user picks: a header line of field names, then one line per
    ''' row, joined by StrExportSeparateur and optionally quoted. Cancelling the dialog writes
    ''' nothing. Proc_messageSuccess runs only after the last row is written.
    ''' </summary>
    Public Sub Proc_export_rec(ByRef rec As ADODB.Recordset)
        Dim RecProcedure As ADODB.Recordset
        Dim i As Object
        Dim t As String
        Dim StrExp As String
        Dim StrJoin As Object
        Dim strCell As Object

        StrExp = ""
        Try
            ' Clone raises on a closed recordset. The Catch opens rec just long enough to clone it
            ' and closes it again, leaving the caller's recordset closed as it was.
            RecProcedure = rec.Clone(LockTypeEnum.adLockUnspecified)
        Catch ex As Exception
            rec.Open()
            RecProcedure = rec.Clone(LockTypeEnum.adLockUnspecified)
            rec.Close()
        End Try

        Try
            ' Clearing FileName first makes a cancelled dialog return "", which is how the check
            ' below tells a cancel from a choice.
            MDIMain.cdlOneSave.FileName = ""
            If Language = CstFrancais Then MDIMain.cdlOneSave.Filter = " Fichier Prirolix (.txt)|*.txt" Else MDIMain.cdlOneSave.Filter = " File Prirolix  (.txt)|*.txt"
            MDIMain.cdlOneSave.FilterIndex = 1
            MDIMain.cdlOneSave.OverwritePrompt = True

            MDIMain.cdlOneSave.ShowDialog()
            t = MDIMain.cdlOneSave.FileName

            If t = "" Then
                Exit Sub
            End If
            ' The clone keeps its own position, so moving it does not move the caller's cursor in
            ' rec.
            RecProcedure.MoveFirst()

            ' File number 2 is opened for output, so an existing file of that name is overwritten.
            ' The dialog's OverwritePrompt has already asked the user.
            FileOpen(2, t, OpenMode.Output)

            ' Each name is followed by the separator except the last. With fields A, B, C,
            ' separator "," and bolTextQualifier on, the header is "A","B","C".
            For i = 0 To RecProcedure.Fields.Count - 1
                strCell = " "

                StrJoin = StrExportSeparateur
                strCell = RecProcedure.Fields(i).Name
                ' A field with an empty name contributes only the separator, or nothing if it is
                ' the last field.
                If strCell <> "" Then
                    If i = RecProcedure.Fields.Count - 1 Then
                        If bolTextQualifier = True Then
                            StrJoin = Chr(34) & strCell & Chr(34)
                        Else
                            StrJoin = strCell
                        End If
                    Else
                        If bolTextQualifier = True Then
                            StrJoin = Chr(34) & strCell & Chr(34) & StrJoin
                        Else
                            StrJoin = strCell & StrJoin
                        End If
                    End If
                End If
                StrExp = StrExp & StrJoin

            Next i

            PrintLine(2, StrExp)

            ' Each pass rebuilds StrExp from the current row and writes it as one line, until EOF.
            Do While Not RecProcedure.EOF
                StrExp = ""
                For i = 0 To RecProcedure.Fields.Count - 1
                    strCell = ""
                    StrJoin = StrExportSeparateur
                    strCell = RecProcedure.Fields(i).Value

                    ' A Null value is written as two quote characters whatever bolTextQualifier
                    ' says, so missing values stay visible in the columns.
                    If strCell.GetType.ToString = "System.DBNull" Then
                        If i = RecProcedure.Fields.Count - 1 Then
                            StrJoin = Chr(34) & Chr(34)
                        Else
                            StrJoin = Chr(34) & Chr(34) & StrJoin
                        End If

                    Else
                        ' An empty value keeps StrJoin as the bare separator. An empty last field
                        ' therefore leaves the line ending in a separator.
                        If strCell.ToString <> "" Then
                            If i = RecProcedure.Fields.Count - 1 Then
                                If bolTextQualifier Then
                                    ' Only adVarWChar fields are quoted. With the qualifier on, a
                                    ' row (text x, number 5, Null) becomes "x",5,"".
                                    If RecProcedure.Fields(i).Type = DataTypeEnum.adVarWChar Then
                                        StrJoin = Chr(34) & strCell & Chr(34)
                                    Else
                                        StrJoin = strCell
                                    End If
                                Else
                                    StrJoin = strCell

                                End If

                            Else
                                If bolTextQualifier Then
                                    If RecProcedure.Fields(i).Type = DataTypeEnum.adVarWChar Then
                                        StrJoin = Chr(34) & strCell & Chr(34) & StrJoin
                                    Else
                                        StrJoin = strCell & StrJoin
                                    End If

                                Else
                                    StrJoin = strCell & StrJoin
                                End If

                            End If
                        End If
                    End If
                    StrExp = StrExp & StrJoin

                Next i

                PrintLine(2, StrExp)
                RecProcedure.MoveNext()
            Loop
            FileClose(2)
            RecProcedure.MoveFirst()
            Call Proc_messageSuccess()
        Catch
            ' Any error after the dialog ends here: the file and the clone are closed, and no
            ' message is shown.
            FileClose(2)
            RecProcedure.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Same output as Proc_export_rec, except that the header uses Func_Find_headName to give each
    ''' column its label from columnname_labels for table NameTab. rec must be closed and openable
    ''' on entry, because it is opened outside the Try.
    ''' </summary>
    Public Sub Proc_export_rec_chart(ByRef rec As ADODB.Recordset, ByRef NameTab As String)
        Dim RecProcedure As ADODB.Recordset
        Dim i As Object

        Dim strCell As Object
        Dim StrJoin As Object
        Dim StrExp As String = ""
        ' Opening an already open recordset raises here, before the Try, so the error goes to the
        ' caller.
        rec.Open()
        RecProcedure = rec.Clone(LockTypeEnum.adLockUnspecified)
        rec.Close()
        Try
            MDIMain.cdlOneSave.OverwritePrompt = True
            MDIMain.cdlOneSave.FileName = ""
            If Language = CstFrancais Then MDIMain.cdlOneSave.Filter = " Fichier Prirolix (.txt)|*.txt" Else MDIMain.cdlOneSave.Filter = " File Prirolix  (.txt)|*.txt"
            MDIMain.cdlOneSave.FilterIndex = 1
            MDIMain.cdlOneSave.ShowDialog()
            Dim t As String = MDIMain.cdlOneSave.FileName
            If t = "" Then Exit Sub
            RecProcedure.MoveFirst()

            FileOpen(2, t, OpenMode.Output)

            For i = 0 To RecProcedure.Fields.Count - 1
                strCell = " "

                StrJoin = StrExportSeparateur
                strCell = RecProcedure.Fields(i).Name
                ' Func_Find_headName upper-cases its ByRef arguments, so after this loop the
                ' caller's NameTab holds the upper-case name. A column with no label is written as
                ' its upper-cased field name.
                strCell = Func_Find_headName(strCell, NameTab)
                If strCell <> "" Then
                    If i = RecProcedure.Fields.Count - 1 Then
                        If bolTextQualifier = True Then
                            StrJoin = Chr(34) & strCell & Chr(34)
                        Else
                            StrJoin = strCell
                        End If
                    Else
                        If bolTextQualifier = True Then
                            StrJoin = Chr(34) & strCell & Chr(34) & StrJoin
                        Else
                            StrJoin = strCell & StrJoin
                        End If
                    End If
                End If
                StrExp = StrExp & StrJoin

            Next i

            PrintLine(2, StrExp)
            Do While Not RecProcedure.EOF
                StrExp = ""
                For i = 0 To RecProcedure.Fields.Count - 1
                    strCell = Nothing

                    StrJoin = StrExportSeparateur
                    strCell = RecProcedure.Fields(i).Value

                    If strCell.GetType.ToString = "System.DBNull" Then
                        If i = RecProcedure.Fields.Count - 1 Then
                            StrJoin = Chr(34) & Chr(34)
                        Else
                            StrJoin = Chr(34) & Chr(34) & StrJoin
                        End If

                    Else
                        If strCell.ToString <> "" Then
                            If i = RecProcedure.Fields.Count - 1 Then
                                If bolTextQualifier Then
                                    If RecProcedure.Fields(i).Type = DataTypeEnum.adVarWChar Then
                                        StrJoin = Chr(34) & strCell & Chr(34)
                                    Else
                                        StrJoin = strCell
                                    End If
                                Else
                                    StrJoin = strCell

                                End If

                            Else
                                If bolTextQualifier Then
                                    If RecProcedure.Fields(i).Type = DataTypeEnum.adVarWChar Then
                                        StrJoin = Chr(34) & strCell & Chr(34) & StrJoin
                                    Else
                                        StrJoin = strCell & StrJoin
                                    End If

                                Else
                                    StrJoin = strCell & StrJoin
                                End If

                            End If
                        End If
                    End If
                    StrExp = StrExp & StrJoin

                Next i

                PrintLine(2, StrExp)
                RecProcedure.MoveNext()
            Loop
            FileClose(2)
            RecProcedure.MoveFirst()
            Call Proc_messageSuccess()
        Catch ex As Exception
            FileClose(2)
            RecProcedure.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Prints the rows of rs under a title made of strLevel, strName and strCode and a line of
    ''' field names, one line per row in columns, on the printer chosen in File > Print Setup,
    ''' copies times. Like Proc_export_rec it reads a Clone, opening a closed rs for the time of
    ''' the clone.
    ''' </summary>
    Public Sub Proc_Print(ByRef rs As ADODB.Recordset, ByVal strLevel As String, ByVal strName As String, ByVal strCode As String, ByVal copies As Short)
        Dim rec As ADODB.Recordset
        Dim rows As New List(Of String())
        Dim cells() As String
        Dim lines As New List(Of String)
        Dim widths() As Integer
        Dim i As Integer
        Dim n As Integer = 0
        Try
            rec = rs.Clone(LockTypeEnum.adLockUnspecified)
        Catch ex As Exception
            rs.Open()
            rec = rs.Clone(LockTypeEnum.adLockUnspecified)
            rs.Close()
        End Try
        ' The arrays are sized from the clone's field count. Row 0 of rows is the header, so the
        ' column widths also cover the field names.
        ReDim widths(rec.Fields.Count - 1)
        ReDim cells(rec.Fields.Count - 1)
        For i = 0 To rec.Fields.Count - 1
            cells(i) = rec.Fields(i).Name
        Next
        rows.Add(cells)
        Do While Not rec.EOF
            ReDim cells(rec.Fields.Count - 1)
            For i = 0 To rec.Fields.Count - 1
                ' Nulls and values that cannot convert come back as "" from fun_GetValField, so
                ' every cell is a string.
                cells(i) = fun_GetValField(rec.Fields(i).Name, rec)
            Next
            rows.Add(cells)
            rec.MoveNext()
        Loop
        rec.Close()
        ' Each column is as wide as its widest text, so every line has the same length.
        For Each cells In rows
            For i = 0 To cells.Length - 1
                widths(i) = Math.Max(widths(i), Len(cells(i)))
            Next
        Next
        For Each cells In rows
            ' Each cell is padded to its column width and joined with two spaces. Widths 3 and 5
            ' turn ("ab", "c") into "ab   c    ".
            lines.Add(String.Join("  ", cells.Select(Function(c, j) c.PadRight(widths(j)))))
        Next
        Dim doc As New System.Drawing.Printing.PrintDocument
        doc.PrinterSettings = MDIMain.cdlOnePrint.PrinterSettings
        ' The number of copies comes from the caller, while printer and page setup come from the
        ' File > Print Setup dialog's settings.
        doc.PrinterSettings.Copies = copies
        doc.DefaultPageSettings.Landscape = True
        ' The title is the three parts joined by spaces and trimmed, so an empty strCode leaves no
        ' trailing space.
        doc.DocumentName = Join(New String() {strLevel, strName, strCode}, " ").Trim()
        AddHandler doc.PrintPage, Sub(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
                                      ' Drawn in points (Mono prints text in points whatever the unit); the margins
                                      ' come in hundredths of an inch. The font shrinks from 8 points until a line
                                      ' fits between them.
                                      e.Graphics.PageUnit = GraphicsUnit.Point
                                      Dim fnt As New Font(FontFamily.GenericMonospace, 8)
                                      ' 0.72 turns hundredths of an inch into points (72 per
                                      ' inch): a margin width of 1000 becomes 720 points. A row of
                                      ' zeros as long as the first padded line stands in for every
                                      ' line, since all lines have that length in a monospace
                                      ' font.
                                      Do While e.Graphics.MeasureString(New String("0"c, lines(0).Length), fnt).Width > e.MarginBounds.Width * 0.72F And fnt.Size > 1
                                          fnt = New Font(fnt.FontFamily, fnt.Size - 0.5F)
                                      Loop
                                      Dim y As Single = e.MarginBounds.Top * 0.72F
                                      ' n is captured by the handler and survives between pages.
                                      ' Only the first page gets the bold title, and each page
                                      ' goes on from the next unprinted line.
                                      If n = 0 Then
                                          e.Graphics.DrawString(doc.DocumentName, New Font(fnt, FontStyle.Bold), Brushes.Black, e.MarginBounds.Left * 0.72F, y)
                                          y = y + 2 * fnt.GetHeight(e.Graphics)
                                      End If
                                      ' Lines are drawn until the next one would pass the bottom
                                      ' margin. HasMorePages then asks for another page while
                                      ' lines remain.
                                      Do While n < lines.Count And y + fnt.GetHeight(e.Graphics) <= e.MarginBounds.Bottom * 0.72F
                                          e.Graphics.DrawString(lines(n), fnt, Brushes.Black, e.MarginBounds.Left * 0.72F, y)
                                          y = y + fnt.GetHeight(e.Graphics)
                                          n = n + 1
                                      Loop
                                      e.HasMorePages = n < lines.Count
                                  End Sub
        Try
            doc.Print()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ' This function give go back the title where we find the name of table .
    Public Function Func_Find_headName(ByRef HeadName As String, ByRef tableName As String) As String
        Dim strSql As String
        Dim recloc As ADODB.Recordset
        Dim StrName As String
        recloc = New ADODB.Recordset

        ' These upper-case the caller's own variables, because both parameters are ByRef.
        HeadName = UCase(HeadName)
        tableName = UCase(tableName)
        strSql = "select " & IIf(Language = CstFrancais, "FRENCHLABEL", "ENGLISHLABEL")
        strSql = strSql & " from columnname_labels where ucase(tablename) = ucase('" & Replace(tableName, "'", "''") & "') And ucase(COLUMNNAME) = ucase('" & Replace(HeadName, "'", "''") & "')"
        recloc = New ADODB.Recordset
        recloc.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        recloc.Open(strSql, ConnZensanix, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
        ' With no matching row, Fields(0) raises and the column's upper-cased name is returned, so
        ' "prcode" with no label comes back as "PRCODE".
        Try
            StrName = recloc.Fields(0).Value
        Catch ex As Exception
            StrName = HeadName
        End Try
        recloc.Close()
        recloc = Nothing
        Return StrName
    End Function

    ''' <summary>
    ''' French captions for the main window's menus, with &amp; marking each access key.
    ''' Proc_mnuEnglish sets the same items in English.
    ''' </summary>
    Public Sub Proc_mnuFrancais()
        MDIMain.mnuFile.Text = "&Fichier"
        MDIMain.mnuTools.Text = "&Outils"
        MDIMain.mnuHelp.Text = "&Aide"
        MDIMain.mnuPrintSetup.Text = "&Configurer l'imprimante..."
        MDIMain.mnuPrint.Text = "&Imprimer..."
        MDIMain.mnuExit.Text = "&Quitter"
        MDIMain.mnuMainMenu.Text = "&Menu principal..."
        MDIMain.mnuCalculate.Text = "&Calculer..."
        MDIMain.mnuExport.Text = "&Exporter..."
        MDIMain.mnufind.Text = "C&hercher..."
        MDIMain.mnufindAgain.Text = "Chercher &suivant"
        MDIMain.mnuToggleWindow.Text = "&Basculer vers..."
        MDIMain.mnuUsePerference.Text = "&Préférences..."
        MDIMain.mnuContents.Text = "S&ommaire de l'aide"
        MDIMain.mnuSearch.Text = "Ai&de sur..."
        MDIMain.mnuaboutZensaNix.Text = "&À propos de GéoSuite"
        MDIMain.mnuSampleSession.Text = "&Séances échantillon"
        MDIMain.mnuGlossary.Text = "&Glossaire"

    End Sub
    Public Sub Proc_mnuEnglish()
        MDIMain.mnuFile.Text = "&File"
        MDIMain.mnuTools.Text = "&Tools"
        MDIMain.mnuHelp.Text = "&Help"
        MDIMain.mnuPrintSetup.Text = "Print Set&up..."
        MDIMain.mnuPrint.Text = "&Print..."
        MDIMain.mnuExit.Text = "E&xit"
        MDIMain.mnuMainMenu.Text = "&Main Menu..."
        MDIMain.mnuCalculate.Text = "&Calculate..."
        MDIMain.mnuExport.Text = "&Export..."
        MDIMain.mnufind.Text = "&Find..."
        MDIMain.mnufindAgain.Text = "Find  &Again"
        MDIMain.mnuToggleWindow.Text = "&Toggle Windows..."
        MDIMain.mnuUsePerference.Text = "&User Preferences..."
        MDIMain.mnuContents.Text = "&Contents"
        MDIMain.mnuSearch.Text = "&Search for Help on..."
        MDIMain.mnuaboutZensaNix.Text = "&About ZensaNix"
        MDIMain.mnuSampleSession.Text = "S&ample Sessions"
        MDIMain.mnuGlossary.Text = "&Glossary"

    End Sub
    ''' <summary>
    ''' Sets visibility and enabled state of every main menu item for the window named frm.Name.
    ''' Names match case-sensitively, and any name not listed, such as frmOptionChart, leaves the
    ''' menus unchanged.
    ''' </summary>
    Public Sub Proc_ActiveMenu(ByRef frm As System.Windows.Forms.Form)
        Select Case frm.Name
            Case "frmMain"
                With MDIMain
                    .MainMenu1.Visible = True
                    .mnuFile.Visible = True
                    .mnuTools.Visible = True
                    .mnuHelp.Visible = True
                    .mnuFile.Enabled = True
                    .mnuTools.Enabled = True
                    .mnuHelp.Enabled = True
                    .mnuPrintSetup.Enabled = True
                    .mnuPrint.Enabled = False
                    .mnuExit.Enabled = True
                    ' Main Menu is disabled only for frmMain, frmSetOrd and frmSetCond. User
                    ' Preferences is enabled only here, in the frmMain case.
                    .mnuMainMenu.Enabled = False
                    .mnuCalculate.Enabled = False
                    .mnuExport.Enabled = False
                    .mnufind.Enabled = False
                    .mnufindAgain.Enabled = False
                    .mnuToggleWindow.Enabled = False
                    .mnuUsePerference.Enabled = True
                    .mnuContents.Enabled = True
                    .mnuSearch.Enabled = True
                    .mnuSampleSession.Enabled = True
                    .mnuaboutZensaNix.Enabled = True
                    .mnuGlossary.Enabled = True

                End With
            Case "frmNameSearch1"
                With MDIMain

                    .MainMenu1.Visible = True
                    .mnuFile.Visible = True
                    .mnuTools.Visible = True
                    .mnuHelp.Visible = True
                    .mnuFile.Enabled = True
                    .mnuTools.Enabled = True
                    .mnuHelp.Enabled = True
                    .mnuPrintSetup.Enabled = True
                    .mnuPrint.Enabled = True
                    .mnuExit.Enabled = True
                    .mnuMainMenu.Enabled = True
                    .mnuCalculate.Enabled = False
                    .mnuExport.Enabled = False
                    .mnufind.Enabled = False
                    .mnufindAgain.Enabled = False
                    .mnuToggleWindow.Enabled = False
                    .mnuUsePerference.Enabled = False
                    .mnuContents.Enabled = True
                    .mnuSearch.Enabled = True
                    .mnuSampleSession.Enabled = True
                    .mnuaboutZensaNix.Enabled = True
                    .mnuGlossary.Enabled = True

                End With


            Case "frmNameSearch2"
                With MDIMain

                    .MainMenu1.Visible = True
                    .mnuFile.Visible = True
                    .mnuTools.Visible = True
                    .mnuHelp.Visible = True
                    .mnuFile.Enabled = True
                    .mnuTools.Enabled = True
                    .mnuHelp.Enabled = True
                    .mnuPrintSetup.Enabled = True
                    .mnuPrint.Enabled = False
                    .mnuExit.Enabled = True
                    .mnuMainMenu.Enabled = True
                    .mnuCalculate.Enabled = False
                    .mnuExport.Enabled = False
                    .mnufind.Enabled = False
                    .mnufindAgain.Enabled = False
                    .mnuToggleWindow.Enabled = False
                    .mnuUsePerference.Enabled = False
                    .mnuContents.Enabled = True
                    .mnuSearch.Enabled = True
                    .mnuSampleSession.Enabled = True
                    .mnuaboutZensaNix.Enabled = True
                    .mnuGlossary.Enabled = True

                End With

            Case "frmNameSearch3"
                With MDIMain

                    .MainMenu1.Visible = True
                    .mnuFile.Visible = True
                    .mnuTools.Visible = True
                    .mnuHelp.Visible = True
                    .mnuFile.Enabled = True
                    .mnuTools.Enabled = True
                    .mnuHelp.Enabled = True
                    .mnuPrintSetup.Enabled = True
                    .mnuPrint.Enabled = False
                    .mnuExit.Enabled = True
                    .mnuMainMenu.Enabled = True
                    .mnuCalculate.Enabled = False
                    .mnuExport.Enabled = False
                    .mnufind.Enabled = False
                    .mnufindAgain.Enabled = False
                    .mnuToggleWindow.Enabled = False
                    .mnuUsePerference.Enabled = False
                    .mnuContents.Enabled = True
                    .mnuSearch.Enabled = True
                    .mnuSampleSession.Enabled = True
                    .mnuaboutZensaNix.Enabled = True
                    .mnuGlossary.Enabled = True

                End With

            Case "frmNameSearch4"
                With MDIMain

                    .MainMenu1.Visible = True
                    .mnuFile.Visible = True
                    .mnuTools.Visible = True
                    .mnuHelp.Visible = True
                    .mnuFile.Enabled = True
                    .mnuTools.Enabled = True
                    .mnuHelp.Enabled = True
                    .mnuPrintSetup.Enabled = True
                    .mnuPrint.Enabled = True
                    .mnuExit.Enabled = True
                    .mnuMainMenu.Enabled = True
                    ' frmNameSearch4 is the only window that enables Calculate, Export and Find.
                    ' No case enables Find Again.
                    .mnuCalculate.Enabled = True
                    .mnuExport.Enabled = True
                    .mnufind.Enabled = True
                    .mnufindAgain.Enabled = False
                    .mnuToggleWindow.Enabled = False
                    .mnuUsePerference.Enabled = False
                    .mnuContents.Enabled = True
                    .mnuSearch.Enabled = True
                    .mnuSampleSession.Enabled = True
                    .mnuaboutZensaNix.Enabled = True
                    .mnuGlossary.Enabled = True

                End With

            Case "frmSetOrd"
                With MDIMain

                    .MainMenu1.Visible = True
                    .mnuFile.Visible = True
                    .mnuTools.Visible = True
                    .mnuHelp.Visible = True
                    .mnuFile.Enabled = True
                    .mnuTools.Enabled = True
                    .mnuHelp.Enabled = True
                    ' frmSetOrd and frmSetCond leave only the three top menus and Contents and
                    ' Search enabled, so Exit is unavailable while they are active.
                    .mnuPrintSetup.Enabled = False
                    .mnuPrint.Enabled = False
                    .mnuExit.Enabled = False
                    .mnuMainMenu.Enabled = False
                    .mnuCalculate.Enabled = False
                    .mnuExport.Enabled = False
                    .mnufind.Enabled = False
                    .mnufindAgain.Enabled = False
                    .mnuToggleWindow.Enabled = False
                    .mnuUsePerference.Enabled = False
                    .mnuContents.Enabled = True
                    .mnuSearch.Enabled = True
                    .mnuSampleSession.Enabled = False
                    .mnuaboutZensaNix.Enabled = False
                    .mnuGlossary.Enabled = False

                End With

            Case "frmSetCond"
                With MDIMain

                    .MainMenu1.Visible = True
                    .mnuFile.Visible = True
                    .mnuTools.Visible = True
                    .mnuHelp.Visible = True
                    .mnuFile.Enabled = True
                    .mnuTools.Enabled = True
                    .mnuHelp.Enabled = True
                    .mnuPrintSetup.Enabled = False
                    .mnuPrint.Enabled = False
                    .mnuExit.Enabled = False
                    .mnuMainMenu.Enabled = False
                    .mnuCalculate.Enabled = False
                    .mnuExport.Enabled = False
                    .mnufind.Enabled = False
                    .mnufindAgain.Enabled = False
                    .mnuToggleWindow.Enabled = False
                    .mnuUsePerference.Enabled = False
                    .mnuContents.Enabled = True
                    .mnuSearch.Enabled = True
                    .mnuSampleSession.Enabled = False
                    .mnuaboutZensaNix.Enabled = False
                    .mnuGlossary.Enabled = False

                End With

            Case "FrmUserPref"
                With MDIMain

                    .MainMenu1.Visible = True
                    .mnuFile.Visible = True
                    .mnuTools.Visible = True
                    .mnuHelp.Visible = True
                    ' For FrmUserPref the File and Tools menus themselves are disabled, so their
                    ' enabled items cannot be reached.
                    .mnuFile.Enabled = False
                    .mnuTools.Enabled = False
                    .mnuHelp.Enabled = True
                    .mnuPrintSetup.Enabled = True
                    .mnuPrint.Enabled = True
                    .mnuExit.Enabled = True
                    .mnuMainMenu.Enabled = True
                    .mnuCalculate.Enabled = False
                    .mnuExport.Enabled = False
                    .mnufind.Enabled = False
                    .mnufindAgain.Enabled = False
                    .mnuToggleWindow.Enabled = False
                    .mnuUsePerference.Enabled = False
                    .mnuContents.Enabled = True
                    .mnuSearch.Enabled = True
                    .mnuSampleSession.Enabled = False
                    .mnuaboutZensaNix.Enabled = False
                    .mnuGlossary.Enabled = False

                End With
            Case "frmChart"

                With MDIMain

                    .MainMenu1.Visible = True
                    .mnuFile.Visible = True
                    .mnuTools.Visible = True
                    .mnuHelp.Visible = True
                    .mnuFile.Enabled = True
                    .mnuTools.Enabled = True
                    .mnuHelp.Enabled = True
                    .mnuPrintSetup.Enabled = True
                    .mnuPrint.Enabled = False
                    .mnuExit.Enabled = True
                    .mnuMainMenu.Enabled = True
                    .mnuCalculate.Enabled = False
                    .mnuExport.Enabled = False
                    .mnufind.Enabled = False
                    .mnufindAgain.Enabled = False
                    ' frmChart is the only window that enables Toggle Windows.
                    .mnuToggleWindow.Enabled = True
                    .mnuUsePerference.Enabled = False
                    .mnuContents.Enabled = True
                    .mnuSearch.Enabled = True
                    .mnuSampleSession.Enabled = True
                    .mnuaboutZensaNix.Enabled = True
                    .mnuGlossary.Enabled = True
                End With
            Case "frmSltReport"
                With MDIMain

                    .MainMenu1.Visible = True
                    .mnuFile.Visible = True
                    .mnuTools.Visible = True
                    .mnuHelp.Visible = True
                    .mnuFile.Enabled = True
                    .mnuTools.Enabled = True
                    .mnuHelp.Enabled = True
                    .mnuPrintSetup.Enabled = True
                    .mnuPrint.Enabled = False
                    .mnuExit.Enabled = True
                    .mnuMainMenu.Enabled = True
                    .mnuCalculate.Enabled = False
                    .mnuExport.Enabled = False
                    .mnufind.Enabled = False
                    .mnufindAgain.Enabled = False
                    .mnuToggleWindow.Enabled = False
                    .mnuUsePerference.Enabled = False
                    .mnuContents.Enabled = True
                    .mnuSearch.Enabled = True
                    .mnuSampleSession.Enabled = True
                    .mnuaboutZensaNix.Enabled = True
                    .mnuGlossary.Enabled = True

                End With
            Case "frmReport"
                With MDIMain

                    .MainMenu1.Visible = True
                    .mnuFile.Visible = True
                    .mnuTools.Visible = True
                    .mnuHelp.Visible = True
                    .mnuFile.Enabled = True
                    .mnuTools.Enabled = True
                    .mnuHelp.Enabled = True
                    .mnuPrintSetup.Enabled = True
                    .mnuPrint.Enabled = False
                    .mnuExit.Enabled = True
                    .mnuMainMenu.Enabled = True
                    .mnuCalculate.Enabled = False
                    .mnuExport.Enabled = False
                    .mnufind.Enabled = False
                    .mnufindAgain.Enabled = False
                    .mnuToggleWindow.Enabled = False
                    .mnuUsePerference.Enabled = False
                    .mnuContents.Enabled = True
                    .mnuSearch.Enabled = True
                    .mnuSampleSession.Enabled = True
                    .mnuaboutZensaNix.Enabled = True
                    .mnuGlossary.Enabled = True

                End With
            Case "frmLoad"
                With MDIMain

                    .MainMenu1.Visible = True
                    .mnuFile.Visible = True
                    .mnuTools.Visible = True
                    .mnuHelp.Visible = True
                    .mnuFile.Enabled = True
                    .mnuTools.Enabled = True
                    .mnuHelp.Enabled = True
                    .mnuPrintSetup.Enabled = True
                    .mnuPrint.Enabled = False
                    .mnuExit.Enabled = True
                    .mnuMainMenu.Enabled = True
                    .mnuCalculate.Enabled = False
                    .mnuExport.Enabled = False
                    .mnufind.Enabled = False
                    .mnufindAgain.Enabled = False
                    .mnuToggleWindow.Enabled = False
                    .mnuUsePerference.Enabled = False
                    .mnuContents.Enabled = True
                    .mnuSearch.Enabled = True
                    .mnuSampleSession.Enabled = True
                    .mnuaboutZensaNix.Enabled = True
                    .mnuGlossary.Enabled = True

                End With
            Case "FrmCalcul"
                With MDIMain

                    .MainMenu1.Visible = True
                    .mnuFile.Visible = True
                    .mnuTools.Visible = True
                    .mnuHelp.Visible = True
                    .mnuFile.Enabled = True
                    .mnuTools.Enabled = True
                    .mnuHelp.Enabled = True
                    .mnuPrintSetup.Enabled = False
                    .mnuPrint.Enabled = False
                    .mnuExit.Enabled = True
                    .mnuMainMenu.Enabled = True
                    .mnuCalculate.Enabled = False
                    .mnuExport.Enabled = False
                    .mnufind.Enabled = False
                    .mnufindAgain.Enabled = False
                    .mnuToggleWindow.Enabled = False
                    .mnuUsePerference.Enabled = False
                    .mnuContents.Enabled = True
                    .mnuSearch.Enabled = True
                    .mnuSampleSession.Enabled = False
                    .mnuaboutZensaNix.Enabled = False
                    .mnuGlossary.Enabled = False

                End With

        End Select
    End Sub
    ''' <summary>
    ''' Sets IntHelpContext, the number Proc_ShowHelp receives, from the window's Name. Some cases
    ''' depend on other state; the numbers are used as given.
    ''' </summary>
    Public Sub Proc_ActiveHelp(ByRef frm As System.Windows.Forms.Form)
        Select Case frm.Name

            Case "frmMain"
                IntHelpContext = 9000


            Case "frmNameSearch1"
                ' frmNameSearch1 serves two menu choices, and ChoixMenu picks its help context.
                If ChoixMenu = "NameSearch" Then
                    IntHelpContext = 1000 ' NameSearch 
                Else
                    IntHelpContext = 2000 'AdvanceSearch 
                End If

            Case "frmNameSearch2"
                IntHelpContext = 1020

            Case "frmNameSearch3"
                IntHelpContext = 1030

            Case "frmNameSearch4"
                IntHelpContext = 1040
            Case "frmSetOrd"
                IntHelpContext = 6010

            Case "frmSetCond"
                IntHelpContext = 6020

            Case "FrmUserPref"
                IntHelpContext = 8000
            Case "frmChart"
                IntHelpContext = 3000

            Case "frmSltReport"
                IntHelpContext = 4000
            Case "frmReport"
                IntHelpContext = 4000
            Case "frmOptionChart"
                IntHelpContext = 3000
            Case "frmLoad"

                IntHelpContext = 5000
            Case "FrmSelectType"
                IntHelpContext = 27
            Case "frmSetFieldsChart"
                IntHelpContext = 27
            Case "FrmPrintChart"

                ' FrmPrintChart's context depends on ModChart.Export_Print being exactly "print",
                ' compared case-sensitively.
                If ModChart.Export_Print = "print" Then
                    IntHelpContext = 5
                Else
                    IntHelpContext = 27
                End If
            Case "FrmCalcul"
                IntHelpContext = 7010
            Case "frmFind"
                IntHelpContext = 7020
            Case "FrmUserPref"
                IntHelpContext = 8000
            ' Any window not listed gets the same context as frmMain.
            Case Else
                IntHelpContext = 9000

        End Select
    End Sub

    ''' <summary>
    ''' Shows or hides the main toolbar and sets the image index of buttons 1, 3 to 7, 9, 10 and 12
    ''' for the window's Name. Buttons 2, 8 and 11 are never changed here, and an unlisted name
    ''' leaves the toolbar as it was.
    ''' </summary>
    Public Sub Proc_ActiveToolBar(ByRef frm As System.Windows.Forms.Form)
        Select Case frm.Name

            Case "frmMain"
                MDIMain.Toolbar1.Visible = False

            Case "frmNameSearch1"
                MDIMain.Toolbar1.Visible = True
                MDIMain.Toolbar1.Buttons(1).Image = 1
                MDIMain.Toolbar1.Buttons(3).Image = 3
                MDIMain.Toolbar1.Buttons(4).Image = 6
                MDIMain.Toolbar1.Buttons(5).Image = 8
                MDIMain.Toolbar1.Buttons(6).Image = 10
                MDIMain.Toolbar1.Buttons(7).Image = 18
                MDIMain.Toolbar1.Buttons(9).Image = 11
                MDIMain.Toolbar1.Buttons(10).Image = 13
                MDIMain.Toolbar1.Buttons(12).Image = 15

            Case "frmNameSearch2"
                MDIMain.Toolbar1.Visible = True
                MDIMain.Toolbar1.Buttons(1).Image = 1
                MDIMain.Toolbar1.Buttons(3).Image = 4
                MDIMain.Toolbar1.Buttons(4).Image = 6
                MDIMain.Toolbar1.Buttons(5).Image = 8
                MDIMain.Toolbar1.Buttons(6).Image = 10
                MDIMain.Toolbar1.Buttons(7).Image = 18
                MDIMain.Toolbar1.Buttons(9).Image = 11
                MDIMain.Toolbar1.Buttons(10).Image = 13
                MDIMain.Toolbar1.Buttons(12).Image = 15


            Case "frmNameSearch3"
                MDIMain.Toolbar1.Visible = True
                MDIMain.Toolbar1.Buttons(1).Image = 1
                MDIMain.Toolbar1.Buttons(3).Image = 4
                MDIMain.Toolbar1.Buttons(4).Image = 6
                MDIMain.Toolbar1.Buttons(5).Image = 8
                MDIMain.Toolbar1.Buttons(6).Image = 10
                MDIMain.Toolbar1.Buttons(7).Image = 18
                MDIMain.Toolbar1.Buttons(9).Image = 11
                MDIMain.Toolbar1.Buttons(10).Image = 13
                MDIMain.Toolbar1.Buttons(12).Image = 15

            Case "frmNameSearch4"
                MDIMain.Toolbar1.Visible = True
                MDIMain.Toolbar1.Buttons(1).Image = 1
                MDIMain.Toolbar1.Buttons(3).Image = 3
                MDIMain.Toolbar1.Buttons(4).Image = 5
                MDIMain.Toolbar1.Buttons(5).Image = 7
                MDIMain.Toolbar1.Buttons(6).Image = 10
                MDIMain.Toolbar1.Buttons(7).Image = 17
                MDIMain.Toolbar1.Buttons(9).Image = 11
                MDIMain.Toolbar1.Buttons(10).Image = 13
                MDIMain.Toolbar1.Buttons(12).Image = 15

            Case "FrmUserPref"
                MDIMain.Toolbar1.Visible = False

            ' The match is case-sensitive, so this case fires only for a Name spelled exactly
            ' "MDImain".
            Case "MDImain"
                MDIMain.Toolbar1.Visible = False

            Case "frmChart"
                MDIMain.Toolbar1.Visible = True
                MDIMain.Toolbar1.Buttons(1).Image = 1
                MDIMain.Toolbar1.Buttons(3).Image = 3
                MDIMain.Toolbar1.Buttons(4).Image = 5
                MDIMain.Toolbar1.Buttons(5).Image = 7
                MDIMain.Toolbar1.Buttons(6).Image = 9
                MDIMain.Toolbar1.Buttons(7).Image = 18
                MDIMain.Toolbar1.Buttons(9).Image = 11
                MDIMain.Toolbar1.Buttons(10).Image = 13
                MDIMain.Toolbar1.Buttons(12).Image = 15

            Case "frmReport"
                MDIMain.Toolbar1.Visible = True
                MDIMain.Toolbar1.Buttons(1).Image = 1
                MDIMain.Toolbar1.Buttons(3).Image = 4
                MDIMain.Toolbar1.Buttons(4).Image = 6
                MDIMain.Toolbar1.Buttons(5).Image = 8
                MDIMain.Toolbar1.Buttons(6).Image = 10
                MDIMain.Toolbar1.Buttons(7).Image = 18
                MDIMain.Toolbar1.Buttons(9).Image = 11
                MDIMain.Toolbar1.Buttons(10).Image = 13
                MDIMain.Toolbar1.Buttons(12).Image = 15

            Case "frmSltReport"
                MDIMain.Toolbar1.Visible = True
                MDIMain.Toolbar1.Buttons(1).Image = 1
                MDIMain.Toolbar1.Buttons(3).Image = 4
                MDIMain.Toolbar1.Buttons(4).Image = 6
                MDIMain.Toolbar1.Buttons(5).Image = 8
                MDIMain.Toolbar1.Buttons(6).Image = 10
                MDIMain.Toolbar1.Buttons(7).Image = 18
                MDIMain.Toolbar1.Buttons(9).Image = 11
                MDIMain.Toolbar1.Buttons(10).Image = 13
                MDIMain.Toolbar1.Buttons(12).Image = 15

            Case "frmLoad"
                MDIMain.Toolbar1.Visible = True
                MDIMain.Toolbar1.Buttons(1).Image = 1
                MDIMain.Toolbar1.Buttons(3).Image = 4
                MDIMain.Toolbar1.Buttons(4).Image = 6
                MDIMain.Toolbar1.Buttons(5).Image = 8
                MDIMain.Toolbar1.Buttons(6).Image = 10
                MDIMain.Toolbar1.Buttons(7).Image = 18
                MDIMain.Toolbar1.Buttons(9).Image = 11
                MDIMain.Toolbar1.Buttons(10).Image = 13
                MDIMain.Toolbar1.Buttons(12).Image = 15

            Case "FrmCalcul"
                MDIMain.Toolbar1.Visible = True
                MDIMain.Toolbar1.Buttons(1).Image = 2
                MDIMain.Toolbar1.Buttons(3).Image = 4
                MDIMain.Toolbar1.Buttons(4).Image = 6
                MDIMain.Toolbar1.Buttons(5).Image = 8
                MDIMain.Toolbar1.Buttons(6).Image = 10
                MDIMain.Toolbar1.Buttons(7).Image = 18
                MDIMain.Toolbar1.Buttons(9).Image = 11
                MDIMain.Toolbar1.Buttons(10).Image = 13
                MDIMain.Toolbar1.Buttons(12).Image = 15

        End Select
    End Sub
    ''' <summary>
    ''' Copies formLoad.ListView2 into QueriesSave and writes QueriesSave, with the binary
    ''' formatter, to PathQuery in the application folder. Any error shows a message and hides
    ''' formLoad.
    ''' </summary>
    Public Sub Proc_updateTabQueries()
        Try
            Dim intRow As Short
            QueriesSave.Initialize()
            ' After Initialize every cell is Nothing. Setting them to "" makes rows beyond the
            ' list serialize as empty strings.
            For intRow = 0 To UBound(QueriesSave.TabQueries)
                QueriesSave.TabQueries(intRow, 0) = ""
                QueriesSave.TabQueries(intRow, 1) = ""
                QueriesSave.TabQueries(intRow, 2) = ""
            Next intRow

            ' Each ListView2 item fills one TabQueries row and must have at least two subitems.
            ' More than 501 items, or an item with fewer columns, raises before the file is
            ' opened. The Catch then shows the error and hides formLoad, so nothing is saved.
            For intRow = 0 To formLoad.ListView2.Items.Count() - 1
                QueriesSave.TabQueries(intRow, 0) = formLoad.ListView2.Items(intRow).Text
                QueriesSave.TabQueries(intRow, 1) = formLoad.ListView2.Items(intRow).SubItems(1).Text
                QueriesSave.TabQueries(intRow, 2) = formLoad.ListView2.Items(intRow).SubItems(2).Text
            Next intRow

            ' FileMode.Create replaces any existing file, so the saved file always holds exactly
            ' the current list.
            Dim MyStream As System.IO.FileStream = New System.IO.FileStream(My.Application.Info.DirectoryPath & PathQuery, System.IO.FileMode.Create)

            Dim myFormatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            myFormatter.Serialize(MyStream, QueriesSave)
            MyStream.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            formLoad.Visible = False

        End Try
    End Sub
    ''' <summary>
    ''' Maps a level label from the Label_* set to its table name. Four levels switch to their "_p"
    ''' tables when intSelectedLevel is 12, the index Func_ChangeOrdreIndex gives Label_PR. An
    ''' unmatched label returns Nothing, and so do Label_ALL and Label_CAN.
    ''' </summary>
    Public Function func_FindNameTable(ByVal levelLabel As String) As String

        ' Cases compare by value, top to bottom. Before the labels are set they are all Nothing,
        ' which VB treats as equal to "", so an empty levelLabel would then match Label_CD and
        ' return "cd".
        Select Case levelLabel
            Case Label_CD
                func_FindNameTable = "cd"

            Case Label_MET

                If intSelectedLevel = 12 Then
                    func_FindNameTable = "met_p"
                Else
                    func_FindNameTable = "met"
                End If

            Case Label_NMET

                If intSelectedLevel = 12 Then
                    func_FindNameTable = Table_Nmet_p
                Else
                    func_FindNameTable = Table_Nmet
                End If

            Case Label_CSD
                func_FindNameTable = "csd"

            Case Label_CT
                func_FindNameTable = "ct_pct"
            Case Label_DA
                func_FindNameTable = "da"
            Case Label_DPL
                func_FindNameTable = "dpl"
            Case Label_NMET
                If intSelectedLevel = 12 Then
                    func_FindNameTable = Table_Nmet_p
                Else
                    func_FindNameTable = Table_Nmet
                End If
            Case Label_PR
                func_FindNameTable = Table_Pr
            Case Label_REFMAPS
                func_FindNameTable = "refmaps"
            Case Label_POPCTR

                If intSelectedLevel = 12 Then
                    func_FindNameTable = "popctr_p"
                Else
                    func_FindNameTable = "popctr"
                End If

            Case Label_POPCTR_RA
                If intSelectedLevel = 12 Then
                    func_FindNameTable = Table_POPCTRRA_p
                Else
                    func_FindNameTable = Table_POPCTRRA
                End If

            Case Label_LOC
                func_FindNameTable = "loc"
            Case Label_CCS
                func_FindNameTable = "ccs"
            Case Label_ER
                func_FindNameTable = Table_Er
            Case Label_CB
                func_FindNameTable = "db"
            Case Label_FED
                func_FindNameTable = "fed"
        End Select
    End Function
    ''' <summary>
    ''' Turns a level label into its position in the level list, 0 to 15. An unmatched label,
    ''' including Label_CB and Label_REFMAPS, also returns 0, the same as Label_ALL. For 0 to 12 and
    ''' for 15 the result is the tabTableName row of the same level: Label_CSD gives 5, and
    ''' tabTableName(5, 0) is "csd".
    ''' </summary>
    Public Function Func_ChangeOrdreIndex(ByRef strtext As String) As Short
        Select Case strtext
            Case Label_ALL
                Func_ChangeOrdreIndex = 0
            Case Label_CAN
                Func_ChangeOrdreIndex = 1
            Case Label_CCS
                Func_ChangeOrdreIndex = 2
            Case Label_CD
                Func_ChangeOrdreIndex = 3
            Case Label_MET
                Func_ChangeOrdreIndex = 4

            Case Label_CSD
                Func_ChangeOrdreIndex = 5
            Case Label_CT
                Func_ChangeOrdreIndex = 6

            Case Label_DPL
                Func_ChangeOrdreIndex = 7

            Case Label_ER
                Func_ChangeOrdreIndex = 8
            Case Label_FED
                Func_ChangeOrdreIndex = 9
            Case Label_LOC
                Func_ChangeOrdreIndex = 10
            Case Label_NMET
                Func_ChangeOrdreIndex = 11
            Case Label_PR
                Func_ChangeOrdreIndex = 12

            Case Label_POPCTR
                Func_ChangeOrdreIndex = 13
            Case Label_POPCTR_RA
                Func_ChangeOrdreIndex = 14
            Case Label_DA
                Func_ChangeOrdreIndex = 15


        End Select
    End Function
    ''' <summary>
    ''' Switches only the toolbar and the three top menus. Each item's own enabled state stays as
    ''' Proc_ActiveMenu left it and comes back when boolStatue is True again.
    ''' </summary>
    Public Sub Proc_Active_desactive_FrmMain(ByRef boolStatue As Boolean)
        MDIMain.Toolbar1.Enabled = boolStatue
        MDIMain.mnuFile.Enabled = boolStatue
        MDIMain.mnuTools.Enabled = boolStatue
        MDIMain.mnuHelp.Enabled = boolStatue
    End Sub
    ''' <summary>
    ''' The Label_* texts are matched by value in func_FindNameTable and Func_ChangeOrdreIndex, so
    ''' each must stay distinct and equal to the text shown in the lists. The Label_*2 lookups need
    ''' ConnZensanix open and Language already set; a missing row gives "".
    ''' </summary>
    Public Sub Proc_labelTable_Eng()
        Label_ALL = "All"
        Label_CAN = "CAN (Canada)"
        Label_CCS = "CCS (Census Consolidated Subdivision)"
        Label_CD = "CD (Census Division)"
        Label_MET = "CMA/CA (Metropolitan Area)"
        Label_NMET = "CMA/CA and Non CMA/CA (Met. and non Met. Area)"
        Label_CSD = "CSD (Census Subdivision)"
        Label_CT = "CT (Census Tract)"
        Label_DPL = "DPL (Designated Place)"
        Label_ER = "ER (Economic Region)"
        Label_FED = "FED (Federal Electoral District)"
        Label_LOC = "PN (Place Name)"
        Label_PR = "PR (Province/Territory)"
        Label_POPCTR = "POPCTR (Pop Centre)"
        Label_POPCTR_RA = "POPCTR/RA (Pop Centre/Rural Area)"
        Label_DA = "DA (Dissemination Area)"
        Label_CB = "DB (Dissemination Block)"
        Label_REFMAPS = "DAMaps (DA Reference Maps)"
        Label_UID = "UID"
        Label_NAME = "NAME"

        ' Func_Find_LabelName_Table upper-cases these names before matching, so their mixed case
        ' does not matter.
        Label_Can2 = Func_Find_LabelName_Table("CAN")
        Label_Ccs2 = Func_Find_LabelName_Table("CCS")
        Label_Cd2 = Func_Find_LabelName_Table("CD")
        Label_met2 = Func_Find_LabelName_Table("met")
        Label_Csd2 = Func_Find_LabelName_Table("CSD")
        Label_CT2 = Func_Find_LabelName_Table("CT_pct")
        Label_Dpl2 = Func_Find_LabelName_Table("DPL")
        Label_Er2 = Func_Find_LabelName_Table("ER")
        Label_Fed2 = Func_Find_LabelName_Table("FED")
        Label_Loc2 = Func_Find_LabelName_Table("LOC")
        Label_nmet2 = Func_Find_LabelName_Table("met_nmet")
        Label_Pr2 = Func_Find_LabelName_Table("PR")
        Label_PopCtr2 = Func_Find_LabelName_Table("PopCtr")
        Label_PopCtr_Ra2 = Func_Find_LabelName_Table("PopCtr_RA")
        Label_DA2 = Func_Find_LabelName_Table("DA")
    End Sub

    ''' <summary>
    ''' French counterpart of Proc_labelTable_Eng, with the same rule for the Label_* texts. Its
    ''' lookups read the French column only when Language is already CstFrancais.
    ''' </summary>
    Public Sub Proc_labelTable_Fra()
        Label_ALL = "Tous"
        Label_CAN = "CAN (Canada)"
        Label_CCS = "SRU (Subdivision de recensement unifiée)"
        Label_CD = "DR (Division de recensement)"
        Label_MET = "RMR/AR (Région mét. de recensement)"
        Label_NMET = "RMR/AR et non RMR/AR "
        Label_CSD = "SDR (Subdivision de recensement)"
        Label_CT = "SR (Secteur de recensement)"
        Label_DPL = "LD (Localité désignée)"
        Label_ER = "RÉ (Region Économique)"
        Label_FED = "CÉF (Circonscription électoral fédérale)"

        Label_LOC = "NL (Nom de Localité)"
        Label_PR = "PR (Province/Territoire)"
        Label_POPCTR = "CTRPOP (Centre Population)"
        Label_POPCTR_RA = "CTRPOP/RR (Centre Population/Région rurale)"
        Label_DA = "AD (Aire de diffusion)"
        Label_CB = "ID (Îlot de diffusion)"
        Label_REFMAPS = "ADCartes (AD Cartes de références)"
        Label_UID = "IDU"
        Label_NAME = "Nom"
        Label_Can2 = Func_Find_LabelName_Table("CAN")
        Label_Ccs2 = Func_Find_LabelName_Table("CCS")
        Label_Cd2 = Func_Find_LabelName_Table("CD")
        Label_met2 = Func_Find_LabelName_Table("met")
        Label_Csd2 = Func_Find_LabelName_Table("CSD")
        Label_CT2 = Func_Find_LabelName_Table("CT_pct")
        Label_Dpl2 = Func_Find_LabelName_Table("DPL")
        ' ER, met_nmet, PR and PopCtr_RA are looked up under their "_F" table names, the same
        ' tables Proc_changeLangueFrancais hands to Proc_ChangeNameTable.
        Label_Er2 = Func_Find_LabelName_Table("ER_F")
        Label_Fed2 = Func_Find_LabelName_Table("FED")
        Label_Loc2 = Func_Find_LabelName_Table("LOC")
        Label_nmet2 = Func_Find_LabelName_Table("met_nmet_F")
        Label_Pr2 = Func_Find_LabelName_Table("PR_F")
        Label_PopCtr2 = Func_Find_LabelName_Table("Popctr")
        Label_PopCtr_Ra2 = Func_Find_LabelName_Table("PopCtr_RA_F")
        Label_DA2 = Func_Find_LabelName_Table("DA")


    End Sub
    ''' <summary>
    ''' Rebuilds the level table from constants and the current Table_* names, so
    ''' Proc_ChangeNameTable must set those first. Rows not assigned here keep their old values.
    ''' </summary>
    Public Sub Proc_affectetabTableName()
        'toutes ces onglets seront utilicé pou la recher avancé
        ' by this procedure we mentionne the name of field for each level in function of his code.
        'the column (0) represent the title os each level and column (5) represent the lenght of code concrenant  level.
        ' For exemple the level ccs we need to mention in 4 columns variable the name each field concern the level 
        ' therefor this field in the different table location varies from level to another.

        tabTableName(0, 0) = "ALL_LEVELS"

        tabTableName(1, 0) = "can"

        tabTableName(2, 0) = "ccs"
        tabTableName(2, 1) = "prcode"
        tabTableName(2, 2) = "cdcode"
        tabTableName(2, 3) = "ccscode"
        tabTableName(2, 5) = 3 ' because three
        ' as in the level ccs = ("prcode") + ("cdcode") + ("ccscode") 
        ' the code ccs caracretise by 7 lettres ================================>> ( pr-dr-ccs ) = 2 + 2 + 3

        tabTableName(3, 0) = "cd"
        ' Column 5 is a String column, so under Option Strict Off the number 2 is stored as the
        ' text "2".
        tabTableName(3, 1) = "prcode"
        tabTableName(3, 2) = "cdcode"
        tabTableName(3, 5) = 2

        tabTableName(4, 0) = "met"
        tabTableName(4, 1) = "met_nmet_code"
        tabTableName(4, 5) = 2

        tabTableName(5, 0) = "csd"
        tabTableName(5, 1) = "prcode"
        tabTableName(5, 2) = "cdcode"
        tabTableName(5, 3) = "csdcode"
        tabTableName(5, 5) = 4


        tabTableName(6, 0) = "ct_pct"
        tabTableName(6, 1) = "met_nmet_code"
        tabTableName(6, 2) = "ctname"
        tabTableName(6, 5) = 4

        tabTableName(7, 0) = "dpl"
        tabTableName(7, 1) = "prcode"
        tabTableName(7, 2) = "dplcode"
        tabTableName(7, 5) = 5

        tabTableName(8, 0) = Table_Er
        tabTableName(8, 1) = "prcode"
        tabTableName(8, 2) = "ercode"
        tabTableName(8, 5) = 2

        tabTableName(9, 0) = "fed"
        tabTableName(9, 1) = "prcode"
        tabTableName(9, 2) = "fedcode"
        tabTableName(9, 5) = 2

        tabTableName(10, 0) = "loc"
        tabTableName(10, 1) = "loccode"
        tabTableName(10, 5) = 5

        tabTableName(11, 0) = Table_Nmet
        tabTableName(11, 1) = "prcode"
        tabTableName(11, 2) = "met_nmet_code"
        tabTableName(11, 5) = 2


        tabTableName(12, 0) = Table_Pr
        tabTableName(12, 1) = "prcode"
        tabTableName(12, 5) = 1

        tabTableName(13, 0) = Table_POPCTRRA
        tabTableName(13, 1) = "popctr_ra_code"
        tabTableName(13, 5) = 3

        tabTableName(14, 0) = "popctr"
        tabTableName(14, 1) = "popctr_ra_code"
        tabTableName(14, 5) = 3

        ' Rows 15 and 16 are filled out of order, which does not change the result. Row 16 is the
        ' only row that uses column 4.
        tabTableName(16, 0) = "db"
        tabTableName(16, 1) = "prcode"
        tabTableName(16, 2) = "cdcode"
        tabTableName(16, 3) = "dacode"
        tabTableName(16, 4) = "cb_discode"
        tabTableName(16, 5) = 8

        tabTableName(15, 0) = "da"
        tabTableName(15, 1) = "prcode"
        tabTableName(15, 2) = "cdcode"
        tabTableName(15, 3) = "dacode"
        tabTableName(15, 5) = 6

        tabTableName(17, 0) = "refmaps"
        tabTableName(17, 1) = "da_uid"
        tabTableName(17, 5) = 7

        ' Rows 18 to 21 hold the "_p" tables that func_FindNameTable returns when intSelectedLevel
        ' is 12.
        tabTableName(18, 0) = "met_p"
        tabTableName(18, 1) = "prcode"
        tabTableName(18, 2) = "met_nmet_code"
        tabTableName(18, 5) = 2

        tabTableName(19, 0) = Table_Nmet_p
        tabTableName(19, 1) = "prcode"
        tabTableName(19, 2) = "met_nmet_code"
        tabTableName(19, 5) = 2

        tabTableName(20, 0) = Table_POPCTRRA_p
        tabTableName(20, 1) = "prcode"
        tabTableName(20, 2) = "popctr_ra_code"
        tabTableName(20, 5) = 3

        tabTableName(21, 0) = "popctr_p"
        tabTableName(21, 1) = "prcode"
        tabTableName(21, 2) = "popctr_ra_code"
        tabTableName(21, 5) = 3
    End Sub
    ''' <summary>
    ''' tabTableName takes copies of the Table_* strings, so it has to be rebuilt after they change.
    ''' Without the rebuild, rows 8, 11, 12, 13, 19 and 20 would keep the other language's names.
    ''' </summary>
    Public Sub Proc_ChangeNameTable(ByRef TabPr As String, ByRef TabEr As String, ByRef TabNmet As String, ByRef TabNmet_p As String, ByRef TabPOPCTRRA As String, ByRef TabPOPCTRRA_p As String)
        Table_Pr = TabPr
        Table_Er = TabEr
        Table_Nmet = TabNmet
        Table_Nmet_p = TabNmet_p
        Table_POPCTRRA = TabPOPCTRRA
        Table_POPCTRRA_p = TabPOPCTRRA_p

        Proc_affectetabTableName()
    End Sub

    ''' <summary>
    ''' Switches the main window to French: title, Language, the six "_f" table names with
    ''' tabTableName, tooltips and menu captions. The Label_* texts are not changed here.
    ''' </summary>
    Public Sub Proc_changeLangueFrancais()
        Dim intCompteur As Short
        MDIMain.Text = "GéoSuite 2011"
        Language = CstFrancais
        Call Proc_ChangeNameTable("pr_f", "er_f", "met_nmet_f", "met_nmet_p_f", "popctr_ra_f", "popctr_ra_p_f")
        ' With tooltips on, buttons 2, 8 and 11 get no text. The loop below also clears those, so
        ' it needs the toolbar to have at least 12 buttons.
        If DisableTooltips = False Then
            MDIMain.Toolbar1.Buttons(1).ToolTipText = "Menu principal"
            MDIMain.Toolbar1.Buttons(3).ToolTipText = "Imprimer"
            MDIMain.Toolbar1.Buttons(4).ToolTipText = "Calculer"
            MDIMain.Toolbar1.Buttons(5).ToolTipText = "Exporter"
            MDIMain.Toolbar1.Buttons(6).ToolTipText = "Basculer vers..." 'basculer entre fenêtre
            MDIMain.Toolbar1.Buttons(7).ToolTipText = "Trouver"
            MDIMain.Toolbar1.Buttons(9).ToolTipText = "Aide"
            MDIMain.Toolbar1.Buttons(10).ToolTipText = "Glossaire"

            MDIMain.Toolbar1.Buttons(12).ToolTipText = "Quitter"

        Else
            For intCompteur = 1 To 12
                MDIMain.Toolbar1.Buttons(intCompteur).ToolTipText = ""
            Next

        End If

        Proc_mnuFrancais()
    End Sub
    ''' <summary>
    ''' English mirror of Proc_changeLangueFrancais, with the base table names and English captions.
    ''' </summary>
    Public Sub Proc_changeLangueEnglich()
        Dim intCompteur As Short
        MDIMain.Text = "ZensaNix 2011"
        Language = CstEnglish
        Call Proc_ChangeNameTable("pr", "er", "met_nmet", "met_nmet_p", "popctr_ra", "popctr_ra_p")
        If DisableTooltips = False Then
            MDIMain.Toolbar1.Buttons(1).ToolTipText = "Main Menu"
            MDIMain.Toolbar1.Buttons(3).ToolTipText = "Print"
            MDIMain.Toolbar1.Buttons(4).ToolTipText = "Calculate"
            MDIMain.Toolbar1.Buttons(5).ToolTipText = "Export"
            MDIMain.Toolbar1.Buttons(6).ToolTipText = "Toggle Windows" 'Toggle Windows
            MDIMain.Toolbar1.Buttons(7).ToolTipText = "Find"
            MDIMain.Toolbar1.Buttons(9).ToolTipText = "Help"
            MDIMain.Toolbar1.Buttons(10).ToolTipText = "Glossary"
            MDIMain.Toolbar1.Buttons(12).ToolTipText = "Exit"
        Else
            For intCompteur = 1 To 12
                MDIMain.Toolbar1.Buttons(intCompteur).ToolTipText = ""
            Next
        End If
        Proc_mnuEnglish()
    End Sub
    ''' <summary>
    ''' Shows frm as a child of MDIMain, centred horizontally and placed vertically in the space
    ''' left after 1750 twips, then applies the toolbar, menus and help context for its Name. Errors
    ''' are ignored.
    ''' </summary>
    Public Sub Proc_afficheFenêtre(ByRef frm As System.Windows.Forms.Form)
        Try

            frm.Visible = False
            ' The windows make themselves MDI children on Load; they are made so before they are
            ' created, because set on a created window MdiParent makes Mono create it again.
            frm.MdiParent = MDIMain
            ' Positions are worked out in twips and only X and Y are applied. With MDIMain 700 px
            ' high and frm 400 px at 15 twips per pixel, Y is (10500 - 1750 - 6000) / 2 = 1375
            ' twips, about 92 px.
            frm.SetBounds(VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(MDIMain.Width) - VB6.PixelsToTwipsX(frm.Width)) / 2), VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(MDIMain.Height) - 1750 - VB6.PixelsToTwipsY(frm.Height)) / 2), 0, 0, System.Windows.Forms.BoundsSpecified.X Or System.Windows.Forms.BoundsSpecified.Y)
            ' Toolbar, menu and help run while the window is still hidden, so it appears with
            ' matching commands.
            Proc_ActiveToolBar(frm)
            Proc_ActiveMenu(frm)

            Proc_ActiveHelp(frm)
            frm.Visible = True
            frm.Show()
        Catch ex As Exception

        End Try

    End Sub
    Public Sub Proc_verifDatalocation()
        If Language = CstFrancais Then
            MsgBox("Le système ne peut pas trouver le fichier: ""prirolix.mdb"" !" & vbLf & vbCr & "Cliquer sur OK pour localiser les données.", MsgBoxStyle.Information)
        Else
            MsgBox("The system can't find the file: ""prirolix.mdb"" !" & vbLf & vbCr & "Click OK to specify the location of the data.", MsgBoxStyle.Information)
        End If
    End Sub
    Public Sub Proc_error_fatal()
        If Language = CstFrancais Then
            MsgBox("L'application GéoSuite 2011 ne peut pas trouver le fichier: ""prirolix.mdb"" L'application va être fermée", MsgBoxStyle.Critical)
        Else
            MsgBox("The ZensaNix 2011 application can not find the file ""prirolix.mdb""  The application will close.", MsgBoxStyle.Critical)

        End If
    End Sub
    ''' <summary>
    ''' Opens ConnZensanix on the Access file named in DataLocation.txt, falling back to
    ''' Data\Prirolix.mdb under the application folder. It returns False when the connection opens,
    ''' and True when it fails and the preferences window has been shown so the user can pick the
    ''' file.
    ''' </summary>
    Public Function func_Connect() As Boolean
        Dim intnumfile As Short
        Dim strchPath As String
        Dim objFS As Object
        Dim objFichier As Object
        intnumfile = FreeFile()
        ' All attempts to connect to the Access database are in a Try...Catch block, so we can
        ' handle a failed attempt (and ask the user for a new path to the database).
        Try
            ' A missing DataLocation.txt raises here and goes straight to the Catch, without
            ' trying the fallback path.
            FileOpen(intnumfile, My.Application.Info.DirectoryPath & "\DataLocation.txt", OpenMode.Input)
            strchPath = LineInput(intnumfile)
            FileClose(intnumfile)

            ' If the listed path is gone but the default file exists, DataLocation.txt is
            ' rewritten to name the default. If neither exists, the open below fails on the
            ' default path.
            If Not File.Exists(strchPath) Then
                strchPath = My.Application.Info.DirectoryPath & "\Data\Prirolix.mdb"
                If File.Exists(strchPath) Then
                    objFS = CreateObject("Scripting.FileSystemObject")
                    objFichier = CreateObject("Scripting.FileSystemObject")
                    If File.Exists(My.Application.Info.DirectoryPath & "\DataLocation.txt") Then
                        ' Setting the attributes to normal clears a read-only flag, which would
                        ' otherwise block CreateTextFile from overwriting the file.
                        SetAttr(My.Application.Info.DirectoryPath & "\DataLocation.txt", vbNormal)
                    End If
                    objFichier = objFS.CreateTextFile(My.Application.Info.DirectoryPath & "\DataLocation.txt", True)
                    objFichier.Write(strchPath)
                    objFichier.Close()
                End If
            End If


            ConnZensanix = New ADODB.Connection
            ' Opens the file through the Jet 4.0 OLE DB provider, with the path inserted unquoted
            ' into Data Source.
            ConnZensanix.Open("Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Data Source=" & strchPath & "  ;Extended Properties=';COUNTRY=0;CP=1252;LANGID=0x0409';Jet OLEDB:System database='';Jet OLEDB:Registry Path='';Jet OLEDB:Database Password='';Jet OLEDB:Global Partial Bulk Ops=2")

            func_Connect = False
        Catch ex As Exception
            Proc_verifDatalocation()

            Proc_afficheFenêtre(FrmUserPref)
            Proc_ActiveToolBar(FrmUserPref)
            Proc_ActiveMenu(FrmUserPref)
            FrmUserPref.Show()
            func_Connect = True
        End Try
    End Function
    ''' <summary>
    ''' Opens the help file for the current language from the application folder. NumHelp 1 shows
    ''' the index; any other value opens the topic with that id, so 1040 opens topic "1040".
    ''' </summary>
    Public Sub Proc_ShowHelp(ByRef NumHelp As Short)
        Dim strTopicId As String
        strTopicId = NumHelp.ToString
        If Language = CstFrancais Then
            If NumHelp = 1 Then
                Help.ShowHelp(Nothing, My.Application.Info.DirectoryPath & "\GEOHLF.chm", HelpNavigator.Index, "") 'Ok
            Else
                Help.ShowHelp(Nothing, My.Application.Info.DirectoryPath & "\GEOHLF.chm", HelpNavigator.TopicId, strTopicId)
            End If
        Else
            If NumHelp = 1 Then
                Help.ShowHelp(Nothing, My.Application.Info.DirectoryPath & "\GEOHLE.chm", HelpNavigator.Index, "") 'Ok
            Else
                Help.ShowHelp(Nothing, My.Application.Info.DirectoryPath & "\GEOHLE.chm", HelpNavigator.TopicId, strTopicId)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows the save dialog and returns the chosen path. Because FileName is cleared first, a
    ''' cancel returns "", and so does any error.
    ''' </summary>
    Public Function func_openFrmExport() As String
        Try
            MDIMain.cdlOneSave.OverwritePrompt = True
            MDIMain.cdlOneSave.FileName = ""
            If Language = CstFrancais Then MDIMain.cdlOneSave.Filter = " Fichier Prirolix (.txt)|*.txt" Else MDIMain.cdlOneSave.Filter = " File Prirolix  (.txt)|*.txt"
            MDIMain.cdlOneSave.FilterIndex = 1
            MDIMain.cdlOneSave.ShowDialog()

            func_openFrmExport = MDIMain.cdlOneSave.FileName
        Catch ex As Exception
            func_openFrmExport = ""
        End Try
    End Function
    ''' <summary>
    ''' Called by both export routines after the last line is written and the file is closed.
    ''' </summary>
    Public Sub Proc_messageSuccess()
        If Language = CstFrancais Then
            MsgBox("L'exportation des données est complétée avec succès.", MsgBoxStyle.Information, "Info")
        Else
            MsgBox("The data has been exported successfully.", MsgBoxStyle.Information, "Info")
        End If
    End Sub
    ''' <summary>
    ''' Process.Start with a document path opens it in the program the shell associates with .pdf.
    ''' Errors, such as a missing guide, go to the caller.
    ''' </summary>
    Public Sub ProcRefGuide()
        Dim strGuidePath As String
        If Language = CstFrancais Then
            strGuidePath = My.Application.Info.DirectoryPath & "\freguide.pdf"
        Else
            strGuidePath = My.Application.Info.DirectoryPath & "\engguide.pdf"
        End If
        Process.Start(strGuidePath)
    End Sub

    ''' <summary>
    ''' Each of these message routines beeps, then shows an information box in the current language.
    ''' </summary>
    Public Sub Proc_messageNoCT()
        Beep()
        If Language = CstFrancais Then
            MsgBox("Il n'y a pas de secteur de recencement pour cette sélection!", MsgBoxStyle.Information, "Info")
        Else
            MsgBox("There are no Census Tracts for this selection!", MsgBoxStyle.Information, "Info")
        End If
    End Sub
    Public Sub Proc_messageNotFound()
        Beep()
        If Language = CstFrancais Then
            MsgBox("Enregistrement non trouvé!", MsgBoxStyle.Information, "Info")
        Else
            MsgBox("Record not found!", MsgBoxStyle.Information, "Info")
        End If
    End Sub
    Public Sub Proc_messageListNotFound()
        Beep()
        If Language = CstFrancais Then
            MsgBox("Liste non disponible!", MsgBoxStyle.Information, "Info")

        Else
            MsgBox("A list is not available for this field!", MsgBoxStyle.Information, "Info")
        End If

    End Sub
    Public Sub Proc_messageunableSaveQuery()
        Beep()
        If Language = CstFrancais Then
            MsgBox("Incapable d'enregistrer la requête!", MsgBoxStyle.Critical, "Info")
        Else
            MsgBox("Unable to save query!", MsgBoxStyle.Critical, "Info")
        End If
    End Sub

    ''' <summary>
    ''' Writes to the same status panel as Proc_AfficheMessage_Wait, in a version that warns of
    ''' minutes rather than seconds.
    ''' </summary>
    Public Sub Proc_AfficheMessage_WaitMinutes()
        If Language = CstFrancais Then
            MDIMain.StatusBar1.Panels(1).Text = " SVP Attendre........Chargement des données (peut prendre quelques minutes)!"
        Else
            MDIMain.StatusBar1.Panels(1).Text = " Please Wait........Data Loading (can take a few minutes)!"
        End If
    End Sub
End Module
