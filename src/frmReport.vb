' Shows a searchable grid of geographic units for the report kind held in strReport, then builds
' the matching Crystal report for the row the user selects. Load fills DataGridView1 from one
' table per report kind and sets its headers. Typing in txtName moves the current cell to the
' first name with that prefix, and Preview dispatches on the same strReport to one of five
' Proc_GenReport methods. Each generator reads the selected row's UID from the grid and runs a
' chain of ADODB queries on ConnZensanix. It gathers report lines in the shared TabValRep array,
' copies them into an in-memory ADODB recordset, fills a DataSet from that recordset and hands it
' to FrmRepViewer. The grid column order set in Load must match the column each generator reads
' its UID from.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class frmReport
	Inherits System.Windows.Forms.Form
	Dim intcomp As Short
	Dim varBookmark As Object
	Dim varBokmark As Object
	Dim strCode As String
	Dim strname As String
	Dim strReq As String
	Dim trpError As String
	Dim rec As ADODB.Recordset
	Dim tabCt() As String
	''' <summary>
	''' Shared buffer for report lines. Every Proc_GenReport method ReDims it before filling it,
	''' which discards the previous report's contents. A ReDim of (n, 8) gives n + 1 rows and 9
	''' columns, because VB bounds are inclusive.
	''' </summary>
	Dim TabValRep(,) As String
	
	
	''' <summary>
	''' Returns to frmSltReport and re-enables its toolbar and menu before this form closes, so the
	''' selection form is usable again.
	''' </summary>
	Private Sub cmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdBack.Click
		
		Proc_afficheFenêtre(frmSltReport)
		Proc_ActiveToolBar(frmSltReport)
		Proc_ActiveMenu(frmSltReport)
		Me.Close()
		
		
	End Sub
	
	''' <summary>
	''' Unlike Back, this only shows frmMain. No toolbar or menu activation is called before
	''' closing.
	''' </summary>
	Private Sub CmdMainmenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdMainmenu.Click
		
		Proc_afficheFenêtre(frmMain)
		Me.Close()
		
	End Sub
	
	Private Sub CmdPreview_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdPreview.Click
		
		' strReport is the same value Load used to fill the grid, so each generator finds its UID
		' in the column layout it expects. A value outside these five cases does nothing.
		Select Case strReport
			Case "report01": Proc_GenReport01()
			Case "report02": Proc_GenReport02()
			Case "report03": Proc_GenReport03()
			Case "report04": Proc_GenReport04()
			Case "report05": Proc_GenReport05()
		End Select
		
	End Sub
	
	Private Sub frmReport_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' The form is attached to MDIMain as an MDI child before any captions or data are set.
		MdiParent = MDIMain
		' In large-text mode the three buttons get a smaller 7 pt bold Tahoma font.
		If BoolLargTxt = True Then
			CmdBack.Font = New System.Drawing.Font("Tahoma", 7, FontStyle.Bold, GraphicsUnit.Point, 0)
			CmdMainmenu.Font = New System.Drawing.Font("Tahoma", 7, FontStyle.Bold, GraphicsUnit.Point, 0)
			CmdPreview.Font = New System.Drawing.Font("Tahoma", 7, FontStyle.Bold, GraphicsUnit.Point, 0)
		End If
		If Language = CstFrancais Then
			Proc_LabelFrancais()
		Else
			Proc_LabelEnglish()
		End If
		
		Try
			' Every case puts offname in column 0, which the name search depends on. report01 to
			' report04 put the UID in column 1, which Proc_GenReport01 to 04 read. report05 adds
			' the CSD type, so its UID lands in column 2, which Proc_GenReport05 reads.
			Select Case strReport
				Case "report01"
					Me.Text = frmSltReport.opbChoix(0).Text
					Proc_Disp_query_grd("Select offname, MET_NMET_UID from met order by offname", DataGridView1, 1000)
				Case "report02"
					Proc_Disp_query_grd("Select offname, MET_NMET_UID from met order by offname", DataGridView1, 1000)
					Me.Text = frmSltReport.opbChoix(1).Text
				Case "report03"
					Proc_Disp_query_grd("Select offname, cd_uid from cd order by offname", DataGridView1, 1000)
					Me.Text = frmSltReport.opbChoix(2).Text
				Case "report04"
					Proc_Disp_query_grd("Select offname, fed_uid from fed order by offname", DataGridView1, 1000)
					Me.Text = frmSltReport.opbChoix(3).Text
				Case "report05"
					Proc_Disp_query_grd("Select offname, off_csdtype, csd_uid from csd order by offname", DataGridView1, 1000)
					Me.Text = frmSltReport.opbChoix(4).Text
			End Select
			' Headers are set only after the query, so the columns they index already exist. Any
			' exception in loading or header setup goes to Proc_error_fatal.
			Int_DataGrid1()
			Proc_ActiveHelp(Me)
		Catch e As Exception
			Proc_error_fatal()
		End Try
	End Sub
	
	Private Sub frmReport_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		' Detaches the grid from its data when the form closes.
		DataGridView1.DataSource = Nothing
	End Sub
	
	
	
	''' <summary>
	''' Moves the current cell to the first row whose column 0 text starts with the typed text,
	''' ignoring case, and scrolls that row to the top. For example, typing "sa" over rows Barrie,
	''' Saint John, Sarnia selects Saint John at index 1. When nothing matches, the selection stays
	''' where it was. Clearing the box returns to row 0.
	''' </summary>
	Private Sub txtName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtName.TextChanged
		
		Dim NewSearchText As String
		Dim charLoop As Short
		Dim intLoop As Integer
		Dim IntResult As Integer
		
		NewSearchText = ""
		
		'Building search text from text typed.
		For charLoop = 1 To Len(txtName.Text)
			If Mid(txtName.Text, charLoop, 1) = "'" Then
				NewSearchText = NewSearchText & "'"
			Else
				NewSearchText = NewSearchText & Mid(txtName.Text, charLoop, 1)
			End If
		Next charLoop
		
		If NewSearchText <> "" Then
			
			'Store the value of the current bookmark.
            varBokmark = RecReport.Bookmark
			
			'Loop through the rows until the first row
			'that has a value in the first column that
			'begins with the search string is found,
			'or until the end of the table is reached.
			For intLoop = 0 To DataGridView1.Rows.Count - 1
				' Both sides are lowercased, so case is ignored. Exit For keeps the first matching
				' row rather than the last.
				If DataGridView1.Rows(intLoop).Cells(0).Value.ToString.ToLower.StartsWith(NewSearchText.ToLower) Then
					IntResult = intLoop
					Exit For
				ElseIf intLoop = DataGridView1.Rows.Count - 1 Then
					' Reached only on the last pass when no row matched, so IntResult falls back
					' to the row already selected and the grid does not jump.
					IntResult = DataGridView1.CurrentCell.RowIndex
				End If
			Next
			
			'----------Set current cell to one having value----------
			DataGridView1.CurrentCell = DataGridView1.Rows(IntResult).Cells(0)
			
			'---set first display row to the row with the value typed---
			DataGridView1.FirstDisplayedScrollingRowIndex = IntResult
			
		Else
			' With an empty search box the selection and the scroll position go back to the first
			' row.
			DataGridView1.CurrentCell = DataGridView1.Rows(0).Cells(0)
			'---set first display row to the first row if nothing typed---
			DataGridView1.FirstDisplayedScrollingRowIndex = 0
		End If
		
	End Sub
	''' <summary>
	''' Sets bilingual headers for the columns Load queried, then widens column 0 to take the space
	''' the other columns leave. Widths are worked out in twips through the VB6 helpers and
	''' converted back to pixels.
	''' </summary>
	Sub Int_DataGrid1()
        Select Case strReport
            Case "report05"
                If Language = CstFrancais Then
                    DataGridView1.Columns.Item(0).HeaderText = "Nom"
                    DataGridView1.Columns.Item(1).HeaderText = "Genre"
                    DataGridView1.Columns.Item(2).HeaderText = "IDU"
                Else
                    DataGridView1.Columns.Item(0).HeaderText = "Name"
                    DataGridView1.Columns.Item(1).HeaderText = "Type"
                    DataGridView1.Columns.Item(2).HeaderText = "UID"
                End If
                ' For report05, column 0 gets the grid width minus columns 1 and 2 minus 550
                ' twips. On a 96 DPI screen, where a pixel is 15 twips: grid 500 px = 7500 twips,
                ' columns 1 and 2 at 80 px = 1200 twips each, so 7500 - (2400 + 550) = 4550 twips,
                ' about 303 px.
                DataGridView1.Columns.Item(0).Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(DataGridView1.Width) - (VB6.PixelsToTwipsX(DataGridView1.Columns.Item(1).Width) + VB6.PixelsToTwipsX(DataGridView1.Columns.Item(2).Width) + 550))
            Case Else
                If Language = CstFrancais Then
                    DataGridView1.Columns.Item(0).HeaderText = "Nom"
                    DataGridView1.Columns.Item(1).HeaderText = "IDU"
                Else
                    DataGridView1.Columns.Item(0).HeaderText = "Name"
                    DataGridView1.Columns.Item(1).HeaderText = "UID"
                End If
                ' For the two-column layouts only column 1 is subtracted. At 96 DPI: a 400 px grid
                ' = 6000 twips and a 100 px column 1 = 1500 twips, so 6000 - (1500 + 550) = 3950
                ' twips, about 263 px for column 0.
                DataGridView1.Columns.Item(0).Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(DataGridView1.Width) - (VB6.PixelsToTwipsX(DataGridView1.Columns.Item(1).Width) + 550))
        End Select

        DataGridView1.Refresh()
    End Sub
	''' <summary>
	''' Builds CrystalReport1 for the MET_NMET unit selected in the grid. It lists each distinct
	''' PR/CD/CSD/pop-centre/DA/ctname combination from db, ordered by ctname. Each line carries the
	''' CSD name and type, a pop-centre type, a packed PR+CD+DA code and a compressed list of
	''' cb_discode values. A line that repeats the previous printed ctname, CSD name and pop-centre
	''' type has its descriptive columns blanked, so the report shows them once per group.
	''' </summary>
	Sub Proc_GenReport01()
		
		Dim rptReport As CrystalReport1
		
		Dim strcsdName As String
		Dim strCsdtype As String
		Dim tabCb1() As String
		
		Dim rec As ADODB.Recordset
		Dim rec1 As ADODB.Recordset
        Dim strPrcode As String = ""
		
		proc_play()
		
		Proc_AfficheMessage_WaitMinutes()

		Dim strPRCSDName As String
        Dim StrCdCsdName As String
		Dim strCBDiscr As String
		
		Dim RecCsd As ADODB.Recordset

        Dim strMetcode As String
        Dim strMetName As String
        Dim intnumret As Short
        Dim intnumCb As Short
        Dim tabCbDisc() As String
        Dim strsql5 As String
        Dim intRow As Short
        Dim intCol As Short
        Dim rec5 As ADODB.Recordset
        Dim rec00 As ADODB.Recordset
        Dim strPop As String

        Dim DataRep As System.Data.DataSet
        Dim adapter As System.Data.OleDb.OleDbDataAdapter

        ' Disconnected recordset used only to carry the rows into a DataSet; it is never tied to
        ' ConnZensanix.
        RecCsd = New ADODB.Recordset
        With RecCsd
            .Fields.Append("Ctname", ADODB.DataTypeEnum.adVarChar, 10)
            .Fields.Append("CsdOffname", ADODB.DataTypeEnum.adVarChar, 500)
            .Fields.Append("CsdType", ADODB.DataTypeEnum.adVarChar, 3)
            .Fields.Append("CSD", ADODB.DataTypeEnum.adVarChar, 10)
            .Fields.Append("CB_POPCTR_RA", ADODB.DataTypeEnum.adVarChar, 10)
            .Fields.Append("CbDaCode", ADODB.DataTypeEnum.adVarChar, 10)
            .Fields.Append("CBCBDiscode", ADODB.DataTypeEnum.adVarChar, 150)
            .Open()
        End With

        ' The selected row identifies the unit. Column 1 holds the MET_NMET_UID that Load queried.
        intRow = DataGridView1.CurrentCell.RowIndex
        If intRow < 0 Then
            Exit Sub
        End If
        ' Turns the UID into the MET_NMET_CODE used to filter db and the offname shown in the
        ' report header and viewer title.
        strsql5 = " Select MET_NMET_CODE, Offname " & " from met where MET_NMET_UID = " & "'" & SqlValue(DataGridView1(1, intRow).Value) & "'"
        rec5 = New ADODB.Recordset
        rec5.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        rec5.Open(strsql5, ConnZensanix)

        strMetcode = rec5.Fields("MET_NMET_CODE").Value
        strMetName = rec5.Fields("Offname").Value
        rec5.Close()

        ' Ordering by ctname keeps lines of the same ctname next to each other, which the repeat
        ' test below depends on.
        strsql5 = " Select distinct PRCODE, CDCODE, CSDCODE, POPCTR_RA_code, DACODE, ctname " & _
            " from db where MET_NMET_CODE = " & "'" & SqlValue(strMetcode) & "' order by ctname"
        rec00 = New ADODB.Recordset
        rec00.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        rec00.Open(strsql5, ConnZensanix)

        ' The count is kept because the copy loop at the end runs over exactly these rows.
        intnumret = rec00.RecordCount
        If rec00.RecordCount = 0 Then
            Proc_messageNoCT()
        Else
            rec00.MoveFirst()

            ' One TabValRep row per db row plus a spare row that is never copied out.
            ReDim TabValRep(intnumret, 8)
            strPRCSDName = ""
            strcsdName = ""
            StrCdCsdName = ""
            strPop = ""

            intRow = 0
            While Not rec00.EOF
                rec = New ADODB.Recordset
                rec.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' csd_uid is the three codes joined with no separator. For example, "35", "20" and
                ' "005" give "3520005".
                rec.Open("select offname, OFF_CSDTYPE from csd where csd_uid = " & "'" & SqlValue(rec00.Fields("prcode").Value) & SqlValue(rec00.Fields("cdcode").Value) & SqlValue(rec00.Fields("csdcode").Value) & "'", ConnZensanix)

                strcsdName = rec.Fields("offname").Value
                strCsdtype = rec.Fields("OFF_CSDTYPE").Value
                rec.Close()

                rec1 = New ADODB.Recordset
                rec1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' Fetches the pop-centre type from the table named by Table_POPCTRRA for this
                ' row's POPCTR_RA_code.
                rec1.Open("select POPCTR_RA_TYPE from " & Table_POPCTRRA & _
                    " where POPCTR_RA_code = '" & SqlValue(rec00.Fields("POPCTR_RA_code").Value) & "'", ConnZensanix)

                ' The first line is always printed in full and seeds the trackers used by the
                ' repeat test.
                If intRow = 0 Then
                    ' strPrcode is taken from the first row only. It is reused as the PRCODE
                    ' in the report header.
                    strPrcode = rec00.Fields("PRCODE").Value
                    TabValRep(intRow, 0) = rec00.Fields("ctname").Value
                    TabValRep(intRow, 1) = strcsdName
                    TabValRep(intRow, 2) = strCsdtype
                    TabValRep(intRow, 3) = rec00.Fields("PRCODE").Value & " " & rec00.Fields("CDCODE").Value & " " & rec00.Fields("CSDCODE").Value
                    TabValRep(intRow, 4) = rec1.Fields("POPCTR_RA_TYPE").Value.ToString

                    ' An empty type is printed as "3", with the integer turned into text. strPop
                    ' below still keeps the raw empty value, and the repeat test compares against
                    ' that raw value.
                    If TabValRep(intRow, 4) = "" Then
                        TabValRep(intRow, 4) = 3
                    End If

                    strPRCSDName = rec00.Fields("ctname").Value
                    StrCdCsdName = strcsdName
                    strPop = rec1.Fields("POPCTR_RA_TYPE").Value.ToString
                Else
                    ' The trackers change only when a line is printed in full, so each line is
                    ' compared with the last full line, not merely with the line before. For
                    ' example, three lines with ctname 0001, the same CSD name and the same pop
                    ' type print the first line in full and blank the next two.
                    If strPRCSDName = rec00.Fields("ctname").Value And StrCdCsdName = strcsdName And strPop = rec1.Fields("POPCTR_RA_TYPE").Value.ToString Then
                        TabValRep(intRow, 0) = ""
                        TabValRep(intRow, 1) = ""
                        TabValRep(intRow, 2) = ""
                        TabValRep(intRow, 3) = ""
                        TabValRep(intRow, 4) = ""
                        TabValRep(intRow, 5) = ""
                    Else
                        TabValRep(intRow, 0) = rec00.Fields("ctname").Value
                        TabValRep(intRow, 1) = strcsdName
                        TabValRep(intRow, 2) = strCsdtype
                        TabValRep(intRow, 3) = rec00.Fields("PRCODE").Value & " " & rec00.Fields("CDCODE").Value & " " & rec00.Fields("CSDCODE").Value
                        TabValRep(intRow, 4) = rec1.Fields("POPCTR_RA_TYPE").Value.ToString
                        If TabValRep(intRow, 4) = "" Then
                            TabValRep(intRow, 4) = 3
                        End If
                        strPRCSDName = rec00.Fields("ctname").Value
                        StrCdCsdName = strcsdName
                        strPop = rec1.Fields("POPCTR_RA_TYPE").Value.ToString
                    End If
                End If
                ' Column 6 is PRCODE, CDCODE and DACODE joined with no separator. It is filled
                ' even on blanked lines, so every line shows its DA.
                TabValRep(intRow, 6) = rec00.Fields("PRCODE").Value & rec00.Fields("CDCODE").Value & rec00.Fields("DACODE").Value
                rec1.Close()
                rec = New ADODB.Recordset
                rec.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' Sorting by cb_discode puts consecutive numbers side by side, which the run
                ' detection below needs.
                rec.Open("select distinct cb_discode from db where POPCTR_RA_code = '" & SqlValue(rec00.Fields("POPCTR_RA_code").Value) & "' and ctname = '" & SqlValue(rec00.Fields("ctname").Value) & "' and cdcode = '" & SqlValue(rec00.Fields("cdcode").Value) & "' and csdcode = '" & SqlValue(rec00.Fields("csdcode").Value) & "' and dacode = '" & SqlValue(rec00.Fields("dacode").Value) & "' order by cb_discode", ConnZensanix)

                intnumCb = rec.RecordCount
                ' Both arrays get intnumCb + 1 slots. The recordset fills only 0 to intnumCb - 1,
                ' so the empty last slot ends every run and keeps the lookahead at intCol + 1 in
                ' range.
                ReDim tabCbDisc(intnumCb)
                ReDim tabCb1(intnumCb)
                intCol = 0
                rec.MoveFirst()

                While Not rec.EOF
                    tabCbDisc(intCol) = rec.Fields("cb_discode").Value
                    intCol = intCol + 1
                    rec.MoveNext()
                End While

                rec.Close()

                For intCol = 0 To intnumCb
                    tabCb1(intCol) = ""
                Next
                ' tabCb1 starts as a copy of the codes. The loops below then replace inner members
                ' of runs with "-" or "".
                For intCol = 0 To intnumCb
                    If tabCbDisc(intCol) <> "" Then
                        tabCb1(intCol) = tabCbDisc(intCol)
                    End If
                Next


                ' A code whose neighbours are exactly one below and one above is an inner member
                ' of a run and becomes "-". For example, codes 1, 2, 3, 4, 6 give 1, -, -, 4, 6: 4
                ' stays because its next value is 6, and 6 stays because the empty end slot fails
                ' the non-empty test.
                For intCol = 1 To intnumCb - 1
                    If tabCbDisc(intCol) <> "" And tabCbDisc(intCol - 1) <> "" And tabCbDisc(intCol + 1) <> "" Then
                        Dim intCbCur, intCbPrev, intCbNext As Short
                        ' The string codes are converted to Short for the arithmetic, so every
                        ' code reaching this point must be numeric and within Short range.
                        intCbCur = tabCbDisc(intCol)
                        intCbPrev = tabCbDisc(intCol - 1)
                        intCbNext = tabCbDisc(intCol + 1)
                        If intCbCur = intCbPrev + 1 And intCbCur = intCbNext - 1 Then
                            tabCb1(intCol) = "-"
                        Else
                            tabCb1(intCol) = tabCbDisc(intCol)
                        End If
                    End If
                Next
                ' Keeps one "-" per run. A "-" after another "-", or after a "-" already cleared
                ' to "", becomes "". For example, 1, -, -, -, 5 becomes 1, -, "", "", 5.
                For intCol = 1 To intnumCb
                    If tabCb1(intCol - 1) = "-" And tabCb1(intCol) = "-" Then
                        tabCb1(intCol) = ""
                    ElseIf tabCb1(intCol - 1) = "" And tabCb1(intCol) = "-" Then
                        tabCb1(intCol) = ""
                    End If
                Next
                strCBDiscr = ""

                ' Joins the kept entries. A "-" is appended directly, a code after a "-" closes
                ' the range, and any other code is added after ", ". For example, 1, -, "", 4, 6
                ' gives "1-4, 6".
                For intCol = 0 To intnumCb
                    If tabCb1(intCol) <> "" Then
                        If strCBDiscr = "" Then
                            strCBDiscr = tabCb1(intCol)
                        ElseIf tabCb1(intCol) = "-" Then
                            strCBDiscr = strCBDiscr & tabCb1(intCol)
                        ElseIf tabCb1(intCol) <> "-" Then
                            If Mid(strCBDiscr, Len(strCBDiscr), 1) = "-" Then
                                strCBDiscr = strCBDiscr & tabCb1(intCol)
                            Else
                                strCBDiscr = strCBDiscr & ", " & tabCb1(intCol)
                            End If
                        End If

                    End If
                Next

                TabValRep(intRow, 7) = strCBDiscr

                intRow = intRow + 1
                rec00.MoveNext()
            End While
            rec00.Close()

            DataRep = New System.Data.DataSet
            adapter = New System.Data.OleDb.OleDbDataAdapter
            ' Copies rows 0 to intnumret - 1 into the recordset, leaving out the spare row. Column
            ' 5 of TabValRep is not copied.
            For intRow = 0 To intnumret - 1
                With RecCsd
                    .AddNew(New Object() {"CtName", "CsdOffname", "CSDTYPE", "CSD", "CB_POPCTR_RA", "CbDaCode", "CBCBDiscode"}, _
                            New Object() {TabValRep(intRow, 0), TabValRep(intRow, 1), TabValRep(intRow, 2), TabValRep(intRow, 3), TabValRep(intRow, 4), _
                            TabValRep(intRow, 6), TabValRep(intRow, 7)})

                End With
            Next

            ' OleDbDataAdapter.Fill accepts an ADO recordset. The table name given here must be
            ' the one SetDataSource reads next.
            adapter.Fill(DataRep, RecCsd, "DataTable0")

            rptReport = New CrystalReport1
            rptReport.SetDataSource(DataRep.Tables("DataTable0"))
            Dim txtObject As CrystalDecisions.CrystalReports.Engine.TextObject
            ' lblCodeOffname is a text object in the report layout. Its text is the first row's
            ' PRCODE, the MET_NMET code, eight spaces and the unit name.
            txtObject = rptReport.ReportDefinition.ReportObjects.Item("lblCodeOffname")
            txtObject.Text = strPrcode & strMetcode & "        " & strMetName

            ' The viewer shows the report under the unit name. The animation started by proc_play
            ' is stopped and the status panel cleared only on this path.
            FrmRepViewer.CrystalRepViewer.ReportSource = rptReport
            FrmRepViewer.Text = strMetName
            FrmRepViewer.Show()
            proc_stop()
            MDIMain.StatusBar1.Panels(1).Text = ""
        End If

	End Sub
	''' <summary>
	''' Builds CrystalReport2 for the selected MET_NMET unit in the same way as Proc_GenReport01,
	''' but groups lines by CSD instead of ctname. Lines are ordered by csdcode, and the repeat test
	''' keys on the "PR CD CSD" string and the pop-centre type. The cb_discode lists are gathered
	''' without a ctname filter, and the line layout has one field fewer (no ctname).
	''' </summary>
	Sub Proc_GenReport02()
		
		proc_play()
		
		Proc_AfficheMessage_WaitMinutes()

        Dim rptReport As CrystalReport2
		Dim strPrcode As String
		Dim tabCb1() As String
		
		Dim rec As ADODB.Recordset
		Dim rec1 As ADODB.Recordset

        Dim strPRCSDName As String
        Dim StrCdCsdName As String
        Dim strPop As String
		Dim strCBDiscr As String
		
		Dim RecCsd As ADODB.Recordset
		
		
		RecCsd = New ADODB.Recordset
		
		With RecCsd
			.Fields.Append("CSD", ADODB.DataTypeEnum.adVarChar, 10)
			.Fields.Append("CsdOffname", ADODB.DataTypeEnum.adVarChar, 500)
			.Fields.Append("CsdType", ADODB.DataTypeEnum.adVarChar, 3)
			.Fields.Append("CB_POPCTR_RA", ADODB.DataTypeEnum.adVarChar, 10)
			.Fields.Append("CbDaCode", ADODB.DataTypeEnum.adVarChar, 10)
			.Fields.Append("CBCBDiscode", ADODB.DataTypeEnum.adVarChar, 150)
			.Open()
		End With

        Dim intRow As Short
        intRow = DataGridView1.CurrentCell.RowIndex
        If intRow < 0 Then
            Exit Sub
        End If
        Dim strsql5 As String
        ' Column 1 of the selected row holds the MET_NMET_UID, which is turned into the code used
        ' to filter db.
        strsql5 = " Select MET_NMET_CODE, Offname " & " from met where MET_NMET_UID = " & "'" & SqlValue(DataGridView1(1, intRow).Value) & "'"
        Dim rec5 As ADODB.Recordset
        rec5 = New ADODB.Recordset
        rec5.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        rec5.Open(strsql5, ConnZensanix)

        Dim strMetcode As String
        Dim strMetName As String
        strMetcode = rec5.Fields("MET_NMET_CODE").Value
        strMetName = rec5.Fields("Offname").Value
        rec5.Close()

        ' Ordering by csdcode keeps the lines of one CSD adjacent for the repeat test.
        strsql5 = " Select  distinct PRCODE, CDCODE, CSDCODE, POPCTR_RA_code, DACODE " & " from db where MET_NMET_CODE = " & "'" & SqlValue(strMetcode) & "' order by csdcode"
        Dim rec00 As ADODB.Recordset
        rec00 = New ADODB.Recordset
        rec00.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        rec00.Open(strsql5, ConnZensanix)
        Dim intnumret As Short
        Dim intnumCb As Short

        intnumret = rec00.RecordCount
        If rec00.RecordCount = 0 Then
            Proc_messageNoCT()
        Else
            ' The header PRCODE is read from the first row.
            strPrcode = rec00.Fields("PRCODE").Value
            ' With a client-side cursor a non-empty recordset is already on its first row after
            ' Open, so PRCODE was readable above. MoveFirst only makes that position explicit.
            rec00.MoveFirst()

            ReDim TabValRep(intnumret, 8)
            Dim strcsdName As String
            Dim strCsdtype As String
            strPRCSDName = ""
            strPop = ""

            intRow = 0
            While Not rec00.EOF
                rec = New ADODB.Recordset
                rec.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                rec.Open("select offname, OFF_CSDTYPE from csd where csd_uid = " & "'" & SqlValue(rec00.Fields("prcode").Value) & SqlValue(rec00.Fields("cdcode").Value) & SqlValue(rec00.Fields("csdcode").Value) & "'", ConnZensanix)

                strcsdName = rec.Fields("offname").Value
                strCsdtype = rec.Fields("OFF_CSDTYPE").Value
                rec.Close()

                rec1 = New ADODB.Recordset
                rec1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                rec1.Open("select POPCTR_RA_TYPE from " & Table_POPCTRRA & _
                    " where POPCTR_RA_code = '" & SqlValue(rec00.Fields("POPCTR_RA_code").Value) & "'", ConnZensanix)

                If intRow = 0 Then
                    ' Column 0 is the three codes separated by spaces, for example "35 20 005".
                    ' The same string is stored in strPRCSDName for the repeat test.
                    TabValRep(intRow, 0) = rec00.Fields("PRCODE").Value & " " & rec00.Fields("CDCODE").Value & " " & rec00.Fields("CSDCODE").Value
                    TabValRep(intRow, 1) = strcsdName
                    TabValRep(intRow, 2) = strCsdtype
                    TabValRep(intRow, 4) = rec1.Fields("POPCTR_RA_TYPE").Value.ToString

                    If TabValRep(intRow, 4) = "" Then
                        TabValRep(intRow, 4) = 3
                    End If


                    ' Column 5 holds CDCODE, but the copy loop below does not pass it to the
                    ' recordset.
                    TabValRep(intRow, 5) = rec00.Fields("CDCODE").Value
                    strPRCSDName = rec00.Fields("PRCODE").Value & " " & rec00.Fields("CDCODE").Value & " " & rec00.Fields("CSDCODE").Value
                    StrCdCsdName = strcsdName
                    strPop = rec1.Fields("POPCTR_RA_TYPE").Value.ToString

                Else
                    ' Only the "PR CD CSD" string and the raw pop-centre type are compared here;
                    ' the CSD name is not. Because the trackers change only on full lines, each
                    ' line is compared with the last line printed in full.
                    If strPRCSDName = rec00.Fields("PRCODE").Value & " " & rec00.Fields("CDCODE").Value & " " & rec00.Fields("CSDCODE").Value And strPop = rec1.Fields("POPCTR_RA_TYPE").Value.ToString Then
                        TabValRep(intRow, 0) = ""
                        TabValRep(intRow, 1) = ""
                        TabValRep(intRow, 2) = ""
                        TabValRep(intRow, 4) = ""
                        TabValRep(intRow, 5) = ""
                    Else
                        TabValRep(intRow, 0) = rec00.Fields("PRCODE").Value & " " & rec00.Fields("CDCODE").Value & " " & rec00.Fields("CSDCODE").Value
                        TabValRep(intRow, 1) = strcsdName
                        TabValRep(intRow, 2) = strCsdtype
                        TabValRep(intRow, 4) = rec1.Fields("POPCTR_RA_TYPE").Value.ToString
                        If TabValRep(intRow, 4) = "" Then
                            TabValRep(intRow, 4) = 3
                        End If
                        TabValRep(intRow, 5) = rec00.Fields("CDCODE").Value
                        strPRCSDName = rec00.Fields("PRCODE").Value & " " & rec00.Fields("CDCODE").Value & " " & rec00.Fields("CSDCODE").Value
                        StrCdCsdName = strcsdName
                        strPop = rec1.Fields("POPCTR_RA_TYPE").Value.ToString

                    End If
                End If
                ' Column 6 joins PRCODE, CDCODE and DACODE with no separator and is filled on
                ' blanked lines too.
                TabValRep(intRow, 6) = rec00.Fields("PRCODE").Value & rec00.Fields("CDCODE").Value & rec00.Fields("DACODE").Value
                rec1.Close()
                rec = New ADODB.Recordset
                rec.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' Gathers the cb_discode values for this pop centre, CSD, CD and DA. Sorting keeps
                ' consecutive codes adjacent for the run detection below.
                rec.Open("select distinct cb_discode from db" & _
                    " where POPCTR_RA_code = '" & SqlValue(rec00.Fields("POPCTR_RA_code").Value) & _
                    "' and csdcode = '" & SqlValue(rec00.Fields("csdcode").Value) & _
                    "' and cdcode = '" & SqlValue(rec00.Fields("cdcode").Value) & _
                    "' and dacode = '" & SqlValue(rec00.Fields("dacode").Value) & "' order by cb_discode", ConnZensanix)

                intnumCb = rec.RecordCount
                Dim tabCbDisc() As String
                ' One extra slot beyond the recordset rows stays empty and ends every run, so the
                ' lookahead at intCol + 1 stays in range.
                ReDim tabCbDisc(intnumCb)
                ReDim tabCb1(intnumCb)
                Dim intCol As Short
                intCol = 0
                rec.MoveFirst()

                While Not rec.EOF
                    tabCbDisc(intCol) = rec.Fields("cb_discode").Value
                    intCol = intCol + 1
                    rec.MoveNext()
                End While

                rec.Close()

                For intCol = 0 To intnumCb
                    tabCb1(intCol) = ""
                Next
                For intCol = 0 To intnumCb
                    If tabCbDisc(intCol) <> "" Then
                        tabCb1(intCol) = tabCbDisc(intCol)
                    End If
                Next

                ' Same run compression as in Proc_GenReport01: codes 1, 2, 3, 4, 6 end up as "1-4,
                ' 6".
                For intCol = 1 To intnumCb - 1
                    If tabCbDisc(intCol) <> "" And tabCbDisc(intCol - 1) <> "" And tabCbDisc(intCol + 1) <> "" Then
                        Dim intCbCur, intCbPrev, intCbNext As Short
                        intCbCur = tabCbDisc(intCol)
                        intCbPrev = tabCbDisc(intCol - 1)
                        intCbNext = tabCbDisc(intCol + 1)
                        If intCbCur = intCbPrev + 1 And intCbCur = intCbNext - 1 Then
                            tabCb1(intCol) = "-"
                        Else
                            tabCb1(intCol) = tabCbDisc(intCol)
                        End If
                    End If
                Next
                For intCol = 1 To intnumCb
                    If tabCb1(intCol - 1) = "-" And tabCb1(intCol) = "-" Then
                        tabCb1(intCol) = ""
                    ElseIf tabCb1(intCol - 1) = "" And tabCb1(intCol) = "-" Then
                        tabCb1(intCol) = ""
                    End If
                Next
                strCBDiscr = ""

                For intCol = 0 To intnumCb
                    If tabCb1(intCol) <> "" Then
                        If strCBDiscr = "" Then
                            strCBDiscr = tabCb1(intCol)
                        ElseIf tabCb1(intCol) = "-" Then
                            strCBDiscr = strCBDiscr & tabCb1(intCol)
                        ElseIf tabCb1(intCol) <> "-" Then
                            If Mid(strCBDiscr, Len(strCBDiscr), 1) = "-" Then
                                strCBDiscr = strCBDiscr & tabCb1(intCol)
                            Else
                                strCBDiscr = strCBDiscr & ", " & tabCb1(intCol)
                            End If
                        End If

                    End If
                Next

                TabValRep(intRow, 7) = strCBDiscr
                intRow = intRow + 1
                rec00.MoveNext()
            End While
            rec00.Close()

            Dim DataRep As System.Data.DataSet
            DataRep = New System.Data.DataSet
            Dim adapter As System.Data.OleDb.OleDbDataAdapter
            adapter = New System.Data.OleDb.OleDbDataAdapter


            For intRow = 0 To intnumret - 1
                With RecCsd
                    ' Maps TabValRep columns 0, 1, 2, 4, 6 and 7 onto the six recordset fields.
                    ' Columns 3 and 5 are left out.
                    .AddNew(New Object() {"CSD", "CsdOffname", "CSDTYPE", "CB_POPCTR_RA", "CbDaCode", "CBCBDiscode"}, _
                            New Object() {TabValRep(intRow, 0), TabValRep(intRow, 1), TabValRep(intRow, 2), TabValRep(intRow, 4), TabValRep(intRow, 6), TabValRep(intRow, 7)})

                End With
            Next

            ' The table is named "Table" here and read under the same name by SetDataSource.
            adapter.Fill(DataRep, RecCsd, "Table")
            rptReport = New CrystalReport2
            rptReport.SetDataSource(DataRep.Tables("Table"))
            Dim txtObject As CrystalDecisions.CrystalReports.Engine.TextObject
            txtObject = rptReport.ReportDefinition.ReportObjects.Item("lblCodeOffname")
            txtObject.Text = strPrcode & strMetcode & "        " & strMetName

            FrmRepViewer.CrystalRepViewer.ReportSource = rptReport
            FrmRepViewer.Text = strMetName
            FrmRepViewer.Show()
            proc_stop()
            MDIMain.StatusBar1.Panels(1).Text = ""
        End If
		
	End Sub
    ''' <summary>
    ''' Builds CrystalReport3 for the CD selected in the grid. It lists each distinct
    ''' CSD/CCS/pop-centre/DA combination in that CD, ordered by csdcode, with the pop-centre name
    ''' and a compressed cb_discode list. The pop-centre name comes from Table_POPCTRRA_p, except
    ''' that codes starting with "99" are shown as the English or French rural-area name for the
    ''' row's PRCODE, taken from the parallel arrays. Lines repeating the previous full line's
    ''' PR/CD/CSD and pop-centre code have their descriptive columns blanked.
    ''' </summary>
    Sub Proc_GenReport03()

        Dim rptReport As CrystalReport3
        ' Parallel arrays. The PRCODE at an index of tabPrCode selects the English and French
        ' rural-area names at the same index of strcdranname and strcdfranname. All three must
        ' keep the same order and 13 entries.
        Dim tabPrCode(13) As String
        Dim strcdranname(13) As String
        Dim strcdfranname(13) As String
        ' Integers assigned to String elements are stored as text, so "10" and so on are compared
        ' against the PRCODE field below.
        tabPrCode(0) = 10
        tabPrCode(1) = 11
        tabPrCode(2) = 12
        tabPrCode(3) = 13
        tabPrCode(4) = 24
        tabPrCode(5) = 35
        tabPrCode(6) = 46
        tabPrCode(7) = 47
        tabPrCode(8) = 48
        tabPrCode(9) = 59
        tabPrCode(10) = 60
        tabPrCode(11) = 61
        tabPrCode(12) = 62
        strcdranname(0) = "Newfoundland and Labrador Rural Area"
        strcdranname(1) = "Prince Edward Island Rural Area"
        strcdranname(2) = "Nova Scotia Rural Area"
        strcdranname(3) = "New Brunswick Rural Area"
        strcdranname(4) = "Quebec Rural Area"
        strcdranname(5) = "Ontario Rural Area"
        strcdranname(6) = "Manitoba Rural Area"
        strcdranname(7) = "Saskatchewan Rural Area"
        strcdranname(8) = "Alberta Rural Area"
        strcdranname(9) = "British Columbia Rural Area"
        strcdranname(10) = "Yukon Rural Area"
        strcdranname(11) = "Northwest Territories Rural Area"
        strcdranname(12) = "Nunavut Rural Area"
        strcdfranname(0) = "Région rurale: Terre-Neuve-et-Labrador"
        strcdfranname(1) = "Région rurale: Île-du-Prince-Édouard"
        strcdfranname(2) = "Région rurale: Nouvelle-Écosse"
        strcdfranname(3) = "Région rurale: Nouveau-Brunswick"
        strcdfranname(4) = "Région rurale: Québec"
        strcdfranname(5) = "Région rurale: Ontario"
        strcdfranname(6) = "Région rurale: Manitoba"
        strcdfranname(7) = "Région rurale: Saskatchewan"
        strcdfranname(8) = "Région rurale: Alberta"
        strcdfranname(9) = "Région rurale: Colombie-Britannique"
        strcdfranname(10) = "Région rurale: Territoire du Yukon"
        strcdfranname(11) = "Région rurale: Territoires du Nord-Ouest"
        strcdfranname(12) = "Région rurale: Nunavut"

        Dim tabCb1() As String
        Dim tabCbDisc() As String

        Dim rec As ADODB.Recordset
        Dim rec1 As ADODB.Recordset

        Dim strPRCSDName As String

        Dim strsql5 As String
        Dim strCBDiscr As String


        Dim RecCsd As ADODB.Recordset
        Dim DataRep As System.Data.DataSet
        Dim adapter As System.Data.OleDb.OleDbDataAdapter

        proc_play()
        Proc_AfficheMessage_WaitMinutes()
        RecCsd = New ADODB.Recordset
        With RecCsd
            .Fields.Append("CCS", ADODB.DataTypeEnum.adVarChar, 10)
            .Fields.Append("CSD", ADODB.DataTypeEnum.adVarChar, 10)
            .Fields.Append("CsdOffname", ADODB.DataTypeEnum.adVarChar, 500)
            .Fields.Append("CsdType", ADODB.DataTypeEnum.adVarChar, 3)
            .Fields.Append("CB_POPCTR_RA", ADODB.DataTypeEnum.adVarChar, 10)
            .Fields.Append("PopCtrName", ADODB.DataTypeEnum.adVarChar, 500)
            .Fields.Append("CbDaCode", ADODB.DataTypeEnum.adVarChar, 10)
            .Fields.Append("CBCBDiscode", ADODB.DataTypeEnum.adVarChar, 150)
            .Open()
        End With
        Dim intRow As Short
        intRow = DataGridView1.CurrentCell.RowIndex
        If intRow < 0 Then
            Exit Sub
        End If
        ' Column 1 of the selected row holds the cd_uid. It is turned into the PR and CD codes
        ' that filter db, plus the CD name for the header.
        strsql5 = " Select cdcode, Offname, prcode " & _
            " from cd where cd_uid = " & "'" & SqlValue(DataGridView1(1, intRow).Value) & "'"
        Dim rec5 As ADODB.Recordset
        rec5 = New ADODB.Recordset
        rec5.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        rec5.Open(strsql5, ConnZensanix)

        Dim strPrv As String
        Dim strCdCode As String
        Dim strCdName As String
        strPrv = rec5.Fields("prcode").Value
        strCdCode = rec5.Fields("cdCODE").Value
        strCdName = rec5.Fields("Offname").Value
        rec5.Close()

        Dim intnumret As Short
        Dim intnumCb As Short
        Dim intCol As Short

        ' The CD code is filtered together with PRCODE. Ordering by csdcode keeps the lines of
        ' each CSD adjacent for the repeat test.
        strsql5 = " Select  distinct PRCODE, CDCODE, CSDCODE, CCScode, POPCTR_RA_code, DACODE " & " from db where cdcode = " & "'" & SqlValue(strCdCode) & "' and prcode =" & "'" & SqlValue(strPrv) & "' order by csdcode"
        Dim rec00 As ADODB.Recordset
        rec00 = New ADODB.Recordset
        rec00.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        rec00.Open(strsql5, ConnZensanix)
        intnumret = rec00.RecordCount
        If rec00.RecordCount = 0 Then
            Proc_messageNoCT()
        Else
            rec00.MoveFirst()

            ReDim TabValRep(intnumret, 8)
            Dim strcsdName As String
            Dim strCsdtype As String
            Dim strOffname As String
            Dim strPrevPopCtrCode, strOffFrançais As String
            strPRCSDName = ""
            strPrevPopCtrCode = ""

            If Language = CstFrancais Then
                strOffname = "FRENAME"
            Else
                strOffname = "ENGNAME"
            End If



            intRow = 0
            While Not rec00.EOF
                rec = New ADODB.Recordset
                rec.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                rec.Open("select offname, OFF_CSDTYPE from csd where csd_uid = " & "'" & SqlValue(rec00.Fields("prcode").Value) & SqlValue(rec00.Fields("cdcode").Value) & SqlValue(rec00.Fields("csdcode").Value) & "'", ConnZensanix)

                strcsdName = rec.Fields("offname").Value
                strCsdtype = rec.Fields("OFF_CSDTYPE").Value

                rec.Close()

                rec1 = New ADODB.Recordset
                rec1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                Dim pass As Integer
                pass = 0
                ' Finds the index whose PRCODE matches this row's PRCODE and opens rec1 with that
                ' index's name. Setting pass to 12 makes Next step it to 13, so the loop ends
                ' right after the first match.
                For pass = 0 To 12
                    If tabPrCode(pass) = rec00.Fields("prcode").Value Then
                        If Language = CstFrancais Then
                            ' The iif in the query returns the supplied rural-area name when the
                            ' first two characters of POPCTR_RA_code are "99", and the table's
                            ' offname otherwise. Both branches come back as a column named
                            ' offname.
                            rec1.Open("select iif(MID(POPCTR_RA_code,1,2)= '99', '" & strcdfranname(pass) & "',offname) as offname from " & Table_POPCTRRA_p & _
                                " where POPCTR_RA_code = '" & SqlValue(rec00.Fields("POPCTR_RA_code").Value) & "'", ConnZensanix)
                        Else
                            rec1.Open("select iif(MID(POPCTR_RA_code,1,2)= '99', '" & strcdranname(pass) & "',offname) as offname from " & Table_POPCTRRA_p & _
                                " where POPCTR_RA_code = '" & SqlValue(rec00.Fields("POPCTR_RA_code").Value) & "'", ConnZensanix)
                        End If
                        pass = 12
                    End If
                Next

                If intRow = 0 Then
                    ' Line layout: CCS code, CSD code, CSD name, CSD type, pop-centre code,
                    ' pop-centre name, DA code and cb list.
                    TabValRep(intRow, 0) = rec00.Fields("CCSCODE").Value
                    TabValRep(intRow, 1) = rec00.Fields("CSDCODE").Value
                    TabValRep(intRow, 2) = strcsdName
                    TabValRep(intRow, 3) = strCsdtype
                    TabValRep(intRow, 4) = rec00.Fields("POPCTR_RA_code").Value
                    TabValRep(intRow, 5) = rec1.Fields("offname").Value.ToString
                    strPRCSDName = rec00.Fields("PRCODE").Value & " " & rec00.Fields("CDCODE").Value & " " & rec00.Fields("CSDCODE").Value
                    strOffFrançais = strcsdName
                    ' strPrevPopCtrCode holds the previous row's POPCTR_RA_code and strPRCSDName its
                    ' "PR CD CSD" string. Both drive the repeat test below.
                    strPrevPopCtrCode = rec00.Fields("POPCTR_RA_code").Value

                Else
                    ' A line is blanked when both its "PR CD CSD" string and its pop-centre code
                    ' equal those of the last line printed in full.
                    If strPRCSDName = rec00.Fields("PRCODE").Value & " " & rec00.Fields("CDCODE").Value & " " & rec00.Fields("CSDCODE").Value And strPrevPopCtrCode = rec00.Fields("POPCTR_RA_code").Value Then
                        TabValRep(intRow, 0) = ""
                        TabValRep(intRow, 1) = ""
                        TabValRep(intRow, 3) = ""
                        TabValRep(intRow, 2) = ""
                        TabValRep(intRow, 4) = ""
                        TabValRep(intRow, 5) = ""
                    Else
                        TabValRep(intRow, 0) = rec00.Fields("CCSCODE").Value
                        TabValRep(intRow, 1) = rec00.Fields("CSDCODE").Value
                        TabValRep(intRow, 2) = strcsdName
                        TabValRep(intRow, 3) = strCsdtype
                        TabValRep(intRow, 4) = rec00.Fields("POPCTR_RA_code").Value
                        TabValRep(intRow, 5) = rec1.Fields("offname").Value.ToString

                        strPRCSDName = rec00.Fields("PRCODE").Value & " " & rec00.Fields("CDCODE").Value & " " & rec00.Fields("CSDCODE").Value
                        strOffFrançais = strcsdName
                        strPrevPopCtrCode = rec00.Fields("POPCTR_RA_code").Value
                    End If
                End If
                ' Column 6 holds DACODE alone, unlike the joined codes in reports 1 and 2.
                TabValRep(intRow, 6) = rec00.Fields("DACODE").Value
                rec1.Close()
                rec = New ADODB.Recordset
                rec.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' This cb_discode query also filters by prcode, so equal CD/CSD/DA codes from
                ' another PR are not mixed in.
                rec.Open("select distinct cb_discode from db" & _
                    " where POPCTR_RA_code = '" & SqlValue(rec00.Fields("POPCTR_RA_code").Value) & _
                    "' and csdcode = '" & SqlValue(rec00.Fields("csdcode").Value) & _
                    "' and cdcode = '" & SqlValue(rec00.Fields("cdcode").Value) & _
                    "' and dacode = '" & SqlValue(rec00.Fields("dacode").Value) & _
                    "' and prcode = '" & SqlValue(rec00.Fields("prcode").Value) & "'", ConnZensanix)

                intnumCb = rec.RecordCount
                ReDim tabCbDisc(intnumCb)
                ReDim tabCb1(intnumCb)
                ' Every slot starts as "", including slot intnumCb, which the recordset never
                ' fills and which ends every run in the lookahead test.
                For intCol = 0 To UBound(tabCbDisc)
                    tabCbDisc(intCol) = ""
                Next
                intCol = 0
                rec.MoveFirst()

                While Not rec.EOF
                    tabCbDisc(intCol) = rec.Fields("cb_discode").Value
                    intCol = intCol + 1
                    rec.MoveNext()
                End While

                rec.Close()

                For intCol = 0 To UBound(tabCb1)
                    tabCb1(intCol) = ""
                Next
                For intCol = 0 To intnumCb
                    If tabCbDisc(intCol) <> "" Then
                        tabCb1(intCol) = tabCbDisc(intCol)
                    End If
                Next

                ' Same run compression as in the other reports: codes 7, 8, 9, 12 end up as "7-9,
                ' 12".
                For intCol = 1 To intnumCb - 1
                    If tabCbDisc(intCol) <> "" And tabCbDisc(intCol - 1) <> "" And tabCbDisc(intCol + 1) <> "" Then
                        Dim intCbCur, intCbPrev, intCbNext As Short
                        intCbCur = tabCbDisc(intCol)
                        intCbPrev = tabCbDisc(intCol - 1)
                        intCbNext = tabCbDisc(intCol + 1)
                        If intCbCur = intCbPrev + 1 And intCbCur = intCbNext - 1 Then
                            tabCb1(intCol) = "-"
                        Else
                            tabCb1(intCol) = tabCbDisc(intCol)
                        End If
                    End If
                Next
                For intCol = 1 To intnumCb
                    If tabCb1(intCol - 1) = "-" And tabCb1(intCol) = "-" Then
                        tabCb1(intCol) = ""
                    ElseIf tabCb1(intCol - 1) = "" And tabCb1(intCol) = "-" Then
                        tabCb1(intCol) = ""
                    End If
                Next
                strCBDiscr = ""

                For intCol = 0 To intnumCb
                    If tabCb1(intCol) <> "" Then
                        If strCBDiscr = "" Then
                            strCBDiscr = tabCb1(intCol)
                        ElseIf tabCb1(intCol) = "-" Then
                            strCBDiscr = strCBDiscr & tabCb1(intCol)
                        ElseIf tabCb1(intCol) <> "-" Then
                            If Mid(strCBDiscr, Len(strCBDiscr), 1) = "-" Then
                                strCBDiscr = strCBDiscr & tabCb1(intCol)
                            Else
                                strCBDiscr = strCBDiscr & ", " & tabCb1(intCol)
                            End If
                        End If

                    End If
                Next

                TabValRep(intRow, 7) = strCBDiscr
                intRow = intRow + 1
                rec00.MoveNext()
            End While
            rec00.Close()
            DataRep = New System.Data.DataSet
            adapter = New System.Data.OleDb.OleDbDataAdapter
            ' All eight columns are copied for rows 0 to intnumret - 1. The spare row from the
            ' ReDim is left out.
            For intRow = 0 To intnumret - 1
                With RecCsd
                    .AddNew(New Object() {"CCS", "CSD", "CsdOffname", "CSDTYPE", "CB_POPCTR_RA", "PopctrName", "CbDaCode", "CBCBDiscode"}, _
                            New Object() {TabValRep(intRow, 0), TabValRep(intRow, 1), TabValRep(intRow, 2), TabValRep(intRow, 3), TabValRep(intRow, 4), TabValRep(intRow, 5), TabValRep(intRow, 6), TabValRep(intRow, 7)})

                End With
            Next

            adapter.Fill(DataRep, RecCsd, "Table")
            rptReport = New CrystalReport3
            rptReport.SetDataSource(DataRep.Tables("Table"))
            Dim txtObject As CrystalDecisions.CrystalReports.Engine.TextObject
            txtObject = rptReport.ReportDefinition.ReportObjects.Item("lblCodeOffname")
            ' The header shows the PR and CD codes joined, eight spaces and the CD name.
            txtObject.Text = strPrv & strCdCode & "        " & strCdName

            FrmRepViewer.CrystalRepViewer.ReportSource = rptReport
            FrmRepViewer.Text = strCdName
            FrmRepViewer.Show()
            proc_stop()
            MDIMain.StatusBar1.Panels(1).Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Plays Download.avi from the application folder while a report is built. Any exception, such
    ''' as a missing file, is swallowed so report generation goes on without the animation.
    ''' </summary>
    Private Sub proc_play()
        Try
            Anim.Open(My.Application.Info.DirectoryPath & "\Download.avi")
            Anim.Visible = True
            Anim.Play()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Hides the animation started by proc_play. Errors are ignored for the same reason.
    ''' </summary>
    Private Sub proc_stop()
        Try
            Anim.Stop()
            Anim.Visible = False
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Turns a field or cell value into text that can sit inside a quoted SQL literal. Nothing and
    ''' DBNull give "". Otherwise each single quote is doubled, so L'Ile becomes L''Ile.
    ''' </summary>
    Private Function SqlValue(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then
            Return ""
        End If
        Return Replace(CStr(value), "'", "''")
    End Function
    ''' <summary>
    ''' Builds CrystalReport4 for the FED selected in the grid. It lists every distinct PR/CD/CSD in
    ''' db within that FED's PRCODE and FEDCODE, together with the CSD name and type. Each line also
    ''' carries two db row counts, one for the whole CSD and one for the part inside the FED, plus a
    ''' T/F flag saying whether those counts differ.
    ''' </summary>
    Sub Proc_GenReport04()

        proc_play()
        Proc_AfficheMessage_WaitMinutes()

        Dim rptReport As CrystalReport4

        Dim rec As ADODB.Recordset

        Dim strsql5 As String


        Dim RecCsd As ADODB.Recordset
        Dim DataRep As System.Data.DataSet
        Dim adapter As System.Data.OleDb.OleDbDataAdapter

        RecCsd = New ADODB.Recordset
        With RecCsd
            .Fields.Append("PR", ADODB.DataTypeEnum.adVarChar, 2)
            .Fields.Append("CD", ADODB.DataTypeEnum.adVarChar, 2)
            .Fields.Append("CSD", ADODB.DataTypeEnum.adVarChar, 3)
            .Fields.Append("CSDNAME", ADODB.DataTypeEnum.adVarChar, 200)
            .Fields.Append("CSDTYPE", ADODB.DataTypeEnum.adVarChar, 3)
            .Fields.Append("Nbcsd", ADODB.DataTypeEnum.adInteger)
            .Fields.Append("NbCsdFed", ADODB.DataTypeEnum.adInteger)
            .Fields.Append("Partial", ADODB.DataTypeEnum.adVarChar, 1)
            .Open()
        End With
        Dim rec00 As ADODB.Recordset
        Dim rec5 As ADODB.Recordset
        Dim rec10 As ADODB.Recordset
        Dim strFedCode As String
        Dim strFedName As String
        Dim strPrcode As String


        Dim intRow As Short
        intRow = DataGridView1.CurrentCell.RowIndex
        If intRow < 0 Then
            Exit Sub
        End If
        ' Column 1 of the selected row holds the FED_UID. It is turned into the FED code, name and
        ' PRCODE used below.
        strsql5 = " Select fedcode, Offname, prcode " & _
            " from fed where FED_UID = " & "'" & SqlValue(DataGridView1(1, intRow).Value) & "'"

        rec5 = New ADODB.Recordset
        rec5.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        rec5.Open(strsql5, ConnZensanix)

        strFedCode = rec5.Fields("fedcode").Value
        strFedName = rec5.Fields("Offname").Value
        strPrcode = rec5.Fields("PRCODE").Value
        rec5.Close()

        strsql5 = " Select distinct PRCODE, CDCODE, CSDCODE" & _
            " from db where prcode ='" & SqlValue(strPrcode) & "' and fedcode = '" & SqlValue(strFedCode) & "'"

        rec00 = New ADODB.Recordset
        rec00.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        rec00.Open(strsql5, ConnZensanix)
        ' An empty result skips MoveFirst. The loops then add no rows and the report opens with no
        ' data lines; no Proc_messageNoCT is shown here.
        If Not rec00.EOF Then rec00.MoveFirst()
        ' One row per CSD plus a spare row, with eight columns.
        ReDim TabValRep(rec00.RecordCount, 7)
        intRow = 0
        While Not rec00.EOF
            TabValRep(intRow, 0) = rec00.Fields("PRCODE").Value
            TabValRep(intRow, 1) = rec00.Fields("CDCODE").Value
            TabValRep(intRow, 2) = rec00.Fields("CSDCODE").Value
            rec = New ADODB.Recordset
            rec.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            rec.Open("select offname, off_csdtype from csd where csd_uid = " & "'" & SqlValue(rec00.Fields("prcode").Value) & SqlValue(rec00.Fields("cdcode").Value) & SqlValue(rec00.Fields("csdcode").Value) & "'", ConnZensanix)
            TabValRep(intRow, 3) = rec.Fields("offname").Value
            TabValRep(intRow, 4) = rec.Fields("off_csdtype").Value
            rec.Close()

            rec10 = New ADODB.Recordset
            rec10.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Counts all db rows for this CSD. The CSD came from db, so the grouped query returns
            ' exactly one row.
            rec10.Open("select count(csdcode) from db " & "where prcode = '" & SqlValue(rec00.Fields("prcode").Value) & "' and cdcode = '" & SqlValue(rec00.Fields("cdcode").Value) & "' and csdcode =" & "'" & SqlValue(rec00.Fields("csdcode").Value) & "' group by csdcode", ConnZensanix)

            TabValRep(intRow, 5) = rec10.Fields(0).Value
            rec10.Close()
            rec10 = New ADODB.Recordset
            rec10.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Counts only the db rows for this CSD that also carry the selected FEDCODE. At least
            ' one exists, because rec00 was drawn from that FED.
            rec10.Open("select count(csdcode) from db " & _
                "where prcode = '" & SqlValue(rec00.Fields("prcode").Value) & "' and cdcode = '" & SqlValue(rec00.Fields("cdcode").Value) & "' and csdcode =" & "'" & SqlValue(rec00.Fields("csdcode").Value) & "' and fedcode = '" & SqlValue(strFedCode) & "' group by csdcode", ConnZensanix)

            TabValRep(intRow, 6) = rec10.Fields(0).Value
            rec10.Close()
            ' "T" when the CSD has db rows outside the FED. For example, 12 rows in total against
            ' 7 inside the FED gives "T", and 7 against 7 gives "F". The counts are compared as
            ' the strings stored in TabValRep.
            TabValRep(intRow, 7) = IIf(TabValRep(intRow, 5) <> TabValRep(intRow, 6), "T", "F")

            intRow = intRow + 1
            rec00.MoveNext()
        End While
        ' With a client-side cursor RecordCount is still available after the loop reached EOF.
        ' rec00 stays open until the end of the method.
        For intRow = 0 To rec00.RecordCount - 1
            With RecCsd
                ' The counts in columns 5 and 6 are text and are converted into the adInteger
                ' fields Nbcsd and NbCsdFed by AddNew.
                .AddNew(New Object() {"PR", "CD", "CSD", "CSDNAME", "CSDTYPE", "Nbcsd", "NbCsdFed", "Partial"}, _
                        New Object() {TabValRep(intRow, 0), TabValRep(intRow, 1), TabValRep(intRow, 2), TabValRep(intRow, 3), TabValRep(intRow, 4), TabValRep(intRow, 5), TabValRep(intRow, 6), TabValRep(intRow, 7)})

            End With
        Next
        DataRep = New System.Data.DataSet
        adapter = New System.Data.OleDb.OleDbDataAdapter

        adapter.Fill(DataRep, RecCsd, "Table")
        rptReport = New CrystalReport4
        rptReport.SetDataSource(DataRep.Tables("Table"))
        Dim txtObject As CrystalDecisions.CrystalReports.Engine.TextObject
        txtObject = rptReport.ReportDefinition.ReportObjects.Item("lblCodeOffname")
        ' The header shows the PRCODE and FED code joined, eight spaces and the FED name.
        txtObject.Text = strPrcode & strFedCode & "        " & strFedName

        FrmRepViewer.CrystalRepViewer.ReportSource = rptReport
        FrmRepViewer.Text = strFedName
        FrmRepViewer.Show()
        proc_stop()
        MDIMain.StatusBar1.Panels(1).Text = ""
        rec00.Close()

    End Sub

    ''' <summary>
    ''' Builds CrystalReport5 for the CSD selected in the grid. It sorts the CSD's ct_pct_code
    ''' values into three blocks, each under its own label rows: codes found in this CSD only, codes
    ''' this CSD shares, and the other CSDs that share them. For each entry it counts DA codes in da
    ''' for the CSD's MET_NMET code, once for the whole ctname and once for the CSD. Two passes over
    ''' the codes come first: one to size the buffers, one to classify.
    ''' </summary>
    Sub Proc_GenReport05()

        Dim rptReport As CrystalReport5
        Dim intnumret As Short

        Dim strsql5 As String


        Dim RecCsd As ADODB.Recordset
        Dim DataRep As System.Data.DataSet
        Dim adapter As System.Data.OleDb.OleDbDataAdapter

        RecCsd = New ADODB.Recordset
        With RecCsd
            .Fields.Append("CTname", ADODB.DataTypeEnum.adVarChar, 50)
            .Fields.Append("CT", ADODB.DataTypeEnum.adVarChar, 4)
            .Fields.Append("TotalCt", ADODB.DataTypeEnum.adVarChar, 6)
            .Fields.Append("TotCtCsd", ADODB.DataTypeEnum.adVarChar, 6)
            .Fields.Append("CSDType", ADODB.DataTypeEnum.adVarChar, 150)
            .Open()
        End With
        Dim intRow As Short
        ' For report05 Load puts the CSD_UID in column 2, so that column is read here instead of
        ' column 1.
        intRow = DataGridView1.CurrentCell.RowIndex
        If intRow < 0 Then
            Exit Sub
        End If

        Dim strCsdName As String
        Dim strPrcode As String
        Dim strMetCode As String
        Dim strcdcode As String
        Dim strcsdcode As String
        Dim strcsduid As String
        Dim strsdtype As String
        Dim rec5 As ADODB.Recordset
        Dim rec00 As ADODB.Recordset
        Dim rec4 As ADODB.Recordset
        Dim rec10 As ADODB.Recordset
        strsql5 = " Select met_nmet_code, csd_uid, csdcode, Offname, prcode, cdcode, off_csdtype " & _
            " from csd where CSD_UID = " & "'" & SqlValue(DataGridView1(2, intRow).Value) & "'"

        rec5 = New ADODB.Recordset
        rec5.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        rec5.Open(strsql5, ConnZensanix)

        strMetCode = rec5.Fields("met_nmet_code").Value
        strcsdcode = rec5.Fields("csdcode").Value
        strCsdName = rec5.Fields("Offname").Value
        strPrcode = rec5.Fields("PRCODE").Value
        strcsduid = rec5.Fields("CSD_UID").Value
        strcdcode = rec5.Fields("cdcode").Value
        strsdtype = rec5.Fields("off_csdtype").Value
        rec5.Close()
        Dim strNameColumn As String
        ' Table_Nmet decides which name column is read: engname for the table named "met_nmet",
        ' frename for any other table name.
        If Table_Nmet = "met_nmet" Then strNameColumn = "engname" Else strNameColumn = "frename"
        strsql5 = " Select " & strNameColumn & " from " & Table_Nmet & " where MET_NMET_CODE = '" & SqlValue(strMetCode) & "'"


        Dim strnmet As String
        rec5 = New ADODB.Recordset
        rec5.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        rec5.Open(strsql5, ConnZensanix)

        strnmet = rec5.Fields(strNameColumn).Value.ToString
        rec5.Close()
        ' Lists the distinct ctname and ct_pct_code pairs of this CSD, excluding code "0000". An
        ' empty list shows Proc_messageNoCT and builds no report.
        strsql5 = " Select distinct ctname, CT_PCT_CODE from db " & _
            "where prcode ='" & SqlValue(strPrcode) & "' and cdcode = '" & SqlValue(strcdcode) & _
            "' and csdcode = '" & SqlValue(strcsdcode) & "' and ct_pct_code <> '0000'"

        rec00 = New ADODB.Recordset
        rec00.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        rec00.Open(strsql5, ConnZensanix)
        intnumret = rec00.RecordCount

        If intnumret = 0 Then
            Proc_messageNoCT()
        Else

            ' Unlike the other generators, the animation and wait message start only after the CSD
            ' is known to have codes.
            proc_play()
            Proc_AfficheMessage_WaitMinutes()

            Dim MaxCtBimpl As Integer
            Dim NumCTBimpl As Short
            Dim NumCTTotCSD As Short
            Dim NumCTOtherCSD As Short
            MaxCtBimpl = 0
            ' First pass: MaxCtBimpl becomes the largest number of distinct (ct_pct_code, csdcode,
            ' ctname) rows found in db for any one of these codes. It sizes the buffer for the
            ' third block.
            While Not rec00.EOF
                rec4 = New ADODB.Recordset
                rec4.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                rec4.Open("select distinct ct_pct_code, csdcode, ctname from db where ct_pct_code = '" & SqlValue(rec00.Fields("ct_pct_code").Value) & "'", ConnZensanix)
                If rec4.RecordCount > MaxCtBimpl Then
                    MaxCtBimpl = rec4.RecordCount
                End If
                rec4.Close()
                rec00.MoveNext()
            End While
            ' strtabCTCsd and strTabCTSDR get at most one entry per tract, so intnumret + 1 rows
            ' hold them all; each tract adds at most MaxCtBimpl - 1 rows of other CSDs.
            Dim strtabCTCsd(intnumret + 1, 2), strTabCTSDR(intnumret + 1, 2), strTabCtBimplWithCsdOthe(intnumret * MaxCtBimpl, 2) As String

            NumCTBimpl = 0
            NumCTTotCSD = 0
            NumCTOtherCSD = 0
            ' Second pass over the same codes after rewinding. Each code's db rows go into one of
            ' the three buffers.
            rec00.MoveFirst()
            While Not rec00.EOF
                rec4 = New ADODB.Recordset
                rec4.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                rec4.Open("select distinct ct_pct_code, csdcode, ctname from db where ct_pct_code= '" & SqlValue(rec00.Fields("ct_pct_code").Value) & "'", ConnZensanix)

                rec4.MoveFirst()
                Do While Not rec4.EOF
                    ' A code with a single distinct row goes to the first block. With several
                    ' rows, the row of this CSD goes to the partial block and the rows of other
                    ' CSDs go to the third block. For example, a code with rows for CSDs 005 and
                    ' 010, with 005 selected, adds one partial entry and one other-CSD entry.
                    If rec4.RecordCount = 1 Then
                        ' ct bimplémentés d'un seul CSD
                        strtabCTCsd(NumCTBimpl, 0) = rec4.Fields("ctname").Value
                        strtabCTCsd(NumCTBimpl, 1) = rec4.Fields("ct_pct_code").Value
                        strtabCTCsd(NumCTBimpl, 2) = rec4.Fields("csdcode").Value
                        NumCTBimpl = NumCTBimpl + 1

                    Else
                        If rec4.Fields("csdcode").Value = strcsdcode Then
                            ' ct bimplémentés de ce Csd et d'autre(s) csd(s)
                            strTabCTSDR(NumCTTotCSD, 0) = rec4.Fields("ctname").Value
                            strTabCTSDR(NumCTTotCSD, 1) = rec4.Fields("ct_pct_code").Value
                            strTabCTSDR(NumCTTotCSD, 2) = rec4.Fields("csdcode").Value
                            NumCTTotCSD = NumCTTotCSD + 1
                        Else
                            ' Codes starting with "99" are left out of the third block only; the
                            ' first two blocks still take them.
                            If Mid(rec4.Fields("ct_pct_code").Value, 1, 2) <> "99" Then
                                strTabCtBimplWithCsdOthe(NumCTOtherCSD, 0) = rec4.Fields("ctname").Value
                                strTabCtBimplWithCsdOthe(NumCTOtherCSD, 1) = rec4.Fields("ct_pct_code").Value
                                strTabCtBimplWithCsdOthe(NumCTOtherCSD, 2) = rec4.Fields("csdcode").Value
                                NumCTOtherCSD = NumCTOtherCSD + 1
                            End If
                        End If

                    End If
                    rec4.MoveNext()
                Loop
                rec4.Close()

                rec00.MoveNext()


            End While
            ' Layout: a label row, the complete entries, a label row, the partial entries, two
            ' label rows, then the other-CSD entries. With 2, 1 and 2 entries, rows 0, 3, 5 and 6
            ' are labels and the last index is 2 + 1 + 2 + 3 = 8, so the ReDim bound reaches
            ' exactly the last entry.
            ReDim TabValRep(NumCTBimpl + NumCTTotCSD + NumCTOtherCSD + 3, 4)
            For intRow = 1 To NumCTBimpl

                ' The label row is written inside the loop, so it is set only when at least one
                ' complete entry exists. Otherwise row 0 stays unset.
                TabValRep(0, 0) = "Complete CTs / SRs Complet"
                TabValRep(0, 1) = "-"
                TabValRep(0, 2) = "-"
                TabValRep(0, 3) = "-"
                TabValRep(0, 4) = "              -"


                TabValRep(intRow, 0) = strtabCTCsd(intRow - 1, 0)
                TabValRep(intRow, 1) = strtabCTCsd(intRow - 1, 1)
                rec10 = New ADODB.Recordset
                rec10.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                ' Counts DA codes in da for this MET_NMET code and ctname. Grouping by ctname
                ' gives one row whose first field is the count.
                rec10.Open("select distinct count(dacode) from da " & _
                    "where met_nmet_code ='" & SqlValue(strMetCode) & "' and ctname" & _
                     " ='" & SqlValue(strtabCTCsd(intRow - 1, 0)) & "' group by ctname", ConnZensanix)

                TabValRep(intRow, 2) = rec10.Fields(0).Value
                rec10.Close()

                ' The closed rec10 is reopened for the second query, which narrows the count to
                ' the selected CD and CSD.
                rec10.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                rec10.Open("select distinct count(dacode) from da " & _
                    "where met_nmet_code ='" & SqlValue(strMetCode) & "' and cdcode = '" & SqlValue(strcdcode) & _
                    "' and csdcode = '" & SqlValue(strcsdcode) & "' and ctname ='" & SqlValue(strtabCTCsd(intRow - 1, 0)) & "' group by ctname", ConnZensanix)
                TabValRep(intRow, 3) = rec10.Fields(0).Value
                rec10.Close()
                ' Column 4 shows the selected CSD as "name, type", because first-block entries
                ' belong to this CSD.
                TabValRep(intRow, 4) = strCsdName & ", " & strsdtype
            Next
            If NumCTTotCSD > 0 Then
                ' Partial entries fill rows NumCTBimpl + 2 onward. Row NumCTBimpl + 1 is their
                ' label row, and intRow - NumCTBimpl - 2 maps each row back to index 0 of
                ' strTabCTSDR.
                For intRow = NumCTBimpl + 2 To NumCTTotCSD + NumCTBimpl + 1
                    TabValRep(NumCTBimpl + 1, 0) = "Partial CTs / SRs Partiel "
                    TabValRep(NumCTBimpl + 1, 1) = "-"
                    TabValRep(NumCTBimpl + 1, 2) = "-"
                    TabValRep(NumCTBimpl + 1, 3) = "-"
                    TabValRep(NumCTBimpl + 1, 4) = "              -"
                    TabValRep(intRow, 0) = strTabCTSDR(intRow - NumCTBimpl - 2, 0)
                    TabValRep(intRow, 1) = strTabCTSDR(intRow - NumCTBimpl - 2, 1)
                    rec10 = New ADODB.Recordset
                    rec10.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    rec10.Open("select distinct count(dacode) from da " & _
                        "where met_nmet_code ='" & _
                        SqlValue(strMetCode) & "' and ctname ='" & SqlValue(strTabCTSDR(intRow - NumCTBimpl - 2, 0)) & "' group by ctname", ConnZensanix)
                    TabValRep(intRow, 2) = rec10.Fields(0).Value
                    rec10.Close()
                    rec10.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                    rec10.Open("select distinct count(dacode) from da " & _
                        "where met_nmet_code ='" & SqlValue(strMetCode) & "' and cdcode = '" & SqlValue(strcdcode) & _
                        "' and csdcode = '" & SqlValue(strcsdcode) & "' and ctname ='" & SqlValue(strTabCTSDR(intRow - NumCTBimpl - 2, 0)) & "' group by ctname", ConnZensanix)
                    TabValRep(intRow, 3) = rec10.Fields(0).Value
                    rec10.Close()
                    TabValRep(intRow, 4) = strCsdName & ", " & strsdtype
                Next
            End If

            If NumCTOtherCSD > 0 Then

                ' Other-CSD entries start at NumCTBimpl + NumCTTotCSD + 4, after the two label
                ' rows. The offset of 4 maps each row back to index 0 of strTabCtBimplWithCsdOthe.
                For intRow = NumCTBimpl + NumCTTotCSD + 4 To NumCTBimpl + NumCTOtherCSD + NumCTTotCSD + 3

                    TabValRep(NumCTBimpl + NumCTTotCSD + 2, 0) = "Other CSDs Partial CTs/"
                    TabValRep(NumCTBimpl + NumCTTotCSD + 3, 0) = "SR Partiels et autre(s) SDR"
                    TabValRep(NumCTBimpl + NumCTTotCSD + 2, 1) = "-"
                    TabValRep(NumCTBimpl + NumCTTotCSD + 2, 2) = "-"
                    TabValRep(NumCTBimpl + NumCTTotCSD + 2, 3) = "-"
                    TabValRep(NumCTBimpl + NumCTTotCSD + 2, 4) = "              -"
                    TabValRep(NumCTBimpl + NumCTTotCSD + 3, 1) = "-"
                    TabValRep(NumCTBimpl + NumCTTotCSD + 3, 2) = "-"
                    TabValRep(NumCTBimpl + NumCTTotCSD + 3, 3) = "-"
                    TabValRep(NumCTBimpl + NumCTTotCSD + 3, 4) = "              -"

                    TabValRep(intRow, 0) = strTabCtBimplWithCsdOthe(intRow - NumCTBimpl - NumCTTotCSD - 4, 0)
                    TabValRep(intRow, 1) = strTabCtBimplWithCsdOthe(intRow - NumCTBimpl - NumCTTotCSD - 4, 1)
                    rec10 = New ADODB.Recordset
                    rec10.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                    rec10.Open("select distinct count(dacode) from da " & _
                            "where met_nmet_code ='" & SqlValue(strMetCode) & "' and ctname ='" & _
                            SqlValue(strTabCtBimplWithCsdOthe(intRow - NumCTBimpl - NumCTTotCSD - 4, 0)) & "' group by ctname", ConnZensanix)

                    ' An empty result here means no da rows matched, so "0" is shown instead of a
                    ' count.
                    If rec10.EOF And rec10.BOF Then
                        TabValRep(intRow, 2) = "0"
                    Else
                        TabValRep(intRow, 2) = rec10.Fields(0).Value
                    End If

                    rec10.Close()

                    rec10.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                    ' This count uses the other CSD's code, not the selected one, so it measures
                    ' the entry's own share of the ctname.
                    rec10.Open("select distinct count(dacode) from da " & _
                      "where met_nmet_code ='" & SqlValue(strMetCode) & "' and cdcode = '" & SqlValue(strcdcode) & _
                      "' and csdcode = '" & SqlValue(strTabCtBimplWithCsdOthe(intRow - NumCTBimpl - NumCTTotCSD - 4, 2)) & "' and ctname ='" & _
                      SqlValue(strTabCtBimplWithCsdOthe(intRow - NumCTBimpl - NumCTTotCSD - 4, 0)) & "' group by ctname", ConnZensanix)

                    If rec10.EOF And rec10.BOF Then
                        TabValRep(intRow, 3) = "0"
                    Else
                        TabValRep(intRow, 3) = rec10.Fields(0).Value.ToString
                    End If

                    rec10.Close()

                    rec10 = New ADODB.Recordset
                    rec10.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                    ' The other CSD is looked up under the selected CSD's PRCODE and CDCODE. If no
                    ' row matches, column 4 is left as a single space.
                    rec10.Open("select offname, off_csdtype from csd where prcode ='" & SqlValue(strPrcode) & "' and cdcode = '" & SqlValue(strcdcode) & "' and csdcode = '" & SqlValue(strTabCtBimplWithCsdOthe(intRow - NumCTBimpl - NumCTTotCSD - 4, 2)) & "'", ConnZensanix)
                    If rec10.EOF And rec10.BOF Then
                        TabValRep(intRow, 4) = " "
                    Else
                        TabValRep(intRow, 4) = rec10.Fields(0).Value & ", " & rec10.Fields(1).Value
                    End If

                    rec10.Close()

                Next

            End If
            ' Every row from 0 to the last index is added, label rows included. Rows of a block
            ' with no entries were never written and go in unset.
            For intRow = 0 To NumCTBimpl + NumCTTotCSD + NumCTOtherCSD + 3
                With RecCsd
                    .AddNew(New Object() {"CTname", "CT", "TotalCt", "TotCtCsd", "CSDType"}, _
                            New Object() {TabValRep(intRow, 0), TabValRep(intRow, 1), TabValRep(intRow, 2), TabValRep(intRow, 3), TabValRep(intRow, 4)})
                End With
            Next


            DataRep = New System.Data.DataSet
            adapter = New System.Data.OleDb.OleDbDataAdapter

            adapter.Fill(DataRep, RecCsd, "Table")
            rptReport = New CrystalReport5
            rptReport.SetDataSource(DataRep.Tables("Table"))
            Dim txtObject As CrystalDecisions.CrystalReports.Engine.TextObject
            txtObject = rptReport.ReportDefinition.ReportObjects.Item("lblCodeOffname")
            ' Fills the report header objects: the CSD code and name, its UID, the MET_NMET code
            ' and name, the CSD type, and three counts.
            txtObject.Text = strcsdcode & "        " & strCsdName
            txtObject = rptReport.ReportDefinition.ReportObjects.Item("Label8")
            txtObject.Text = strcsduid
            txtObject = rptReport.ReportDefinition.ReportObjects.Item("Label9")
            txtObject.Text = strMetCode
            txtObject = rptReport.ReportDefinition.ReportObjects.Item("Label12")
            txtObject.Text = strnmet
            txtObject = rptReport.ReportDefinition.ReportObjects.Item("Label11")
            txtObject.Text = strsdtype
            txtObject = rptReport.ReportDefinition.ReportObjects.Item("Label16")
            ' The numeric counts are turned into text for the text objects: the distinct codes of
            ' this CSD, the complete entries and the partial entries.
            txtObject.Text = intnumret
            txtObject = rptReport.ReportDefinition.ReportObjects.Item("Label17")
            txtObject.Text = NumCTBimpl
            txtObject = rptReport.ReportDefinition.ReportObjects.Item("Label18")
            txtObject.Text = NumCTTotCSD

            FrmRepViewer.CrystalRepViewer.ReportSource = rptReport
            FrmRepViewer.Text = strCsdName
            FrmRepViewer.Show()
            proc_stop()
            MDIMain.StatusBar1.Panels(1).Text = ""

            ' rec00 stays open through both passes and is closed only after the report is shown.
            rec00.Close()

        End If

    End Sub
	''' <summary>
	''' Sets the French captions. Load calls this or Proc_LabelEnglish depending on Language, before
	''' any data is loaded.
	''' </summary>
	Sub Proc_LabelFrancais()
		
		CmdBack.Text = "Précédent"
		CmdPreview.Text = "Visualiser les données"
		CmdMainmenu.Text = "Menu principal"
		
		
		lblName.Text = "Entrer un nom: "
		
		
	End Sub
	Sub Proc_LabelEnglish()
		
		CmdBack.Text = "Back"
		CmdPreview.Text = "View data"
		CmdMainmenu.Text = "Main Menu"
		
		
		
		lblName.Text = "Enter Name:"
		
	End Sub
End Class
