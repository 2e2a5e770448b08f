' Step 4 of the name search (frmNameSearch4) and its jobs: conditions and sort order, export,
' calculate, find, find again and print, each run as a user runs it; then the rules they rest on.
Public Class ResultsTests
    ''' <summary>Name search of Ontario, its subdivisions (CSD) with every field: step 3 showing.</summary>
    Private Shared Function StepThree(ByVal language As String) As frmNameSearch3
        ' Main Menu is clicked only while its item is enabled, so a screen left open by an earlier
        ' test is first left through the menu, as a user would, before the language screen is
        ' shown again.
        If Forms.MDIMain.mnuMainMenu.Enabled Then Forms.MDIMain.mnuMainMenu.PerformClick()
        StartIn(language)
        ' The level labels are passed as functions, so Label_PR and Label_CSD are read only once
        ' step 1 is open; read here, they could still hold the previous language's text.
        Return SearchToStepThree(Function() Label_PR, "Ontario", Function() Label_CSD)
    End Function

    ''' <summary>
    ''' Adds a condition row in Set Conditions: field (the first of that label, or the first after
    ''' the label after), criterion and value.
    ''' </summary>
    Private Shared Sub Condition(ByVal field As String, ByVal criterion As String, ByVal value As String, Optional ByVal after As String = Nothing)
        Dim cond As frmSetCond = Forms.frmSetCond
        Dim fields As List(Of String) = cond.cmbFields.Items.Cast(Of String)().ToList()
        ' The search for field starts at the index of after. With after Nothing, IndexOf gives -1
        ' and Math.Max turns it into 0, so the first "Name" is taken. With after "CD_UID" at, say,
        ' index 9, the search starts there and finds the second "Name". A field that is not listed
        ' gives -1, which clears the selection.
        cond.cmbFields.SelectedIndex = fields.IndexOf(field, Math.Max(0, fields.IndexOf(after)))
        cond.cmbCriter.SelectedIndex = cond.cmbCriter.Items.IndexOf(criterion)
        ' Nothing leaves the value box untouched, for a value that the pick list
        ' (cmdSelectfromList) fills, as in StepFour's type condition.
        If value IsNot Nothing Then cond.txtValue.Text = value
    End Sub

    ''' <summary>
    ''' Step 3 with the conditions Pop2011 &gt; 500 And type Not Equals the first type of the pick
    ''' list (CY, City), sorted by name descending; Next shows step 4.
    ''' </summary>
    Private Shared Function StepFour(Optional ByVal language As String = CstEnglish) As frmNameSearch4
        ' Field labels, criterion texts, the sort field and the expected texts all differ by
        ' language, so this flag chooses each of them.
        Dim fr As Boolean = (language = CstFrancais)
        Dim step3 As frmNameSearch3 = StepThree(language)
        step3.CmdSetCondi.PerformClick()
        ' Pump after each click lets the dialog that was just opened show, so the default instance
        ' read next is that live form.
        Pump()
        Condition("Pop2011", ">", "500")
        ' Add commits the first row and starts a second; the second row gets its value from the
        ' pick list and is committed by OK.
        Forms.frmSetCond.cmdAdd.PerformClick()
        Condition(If(fr, "Genre_SDR", "CSD_type"), If(fr, "Non égal à", "Not Equals"), Nothing)
        Forms.frmSetCond.cmdSelectfromList.PerformClick()
        Pump()
        Dim list As FrmSelectFromList = Forms.FrmSelectFromList
        ' The first row of the pick list must be CY / City before OK takes it; the condition text
        ' checked below depends on it ("Not Equals CY").
        Assert.Equal({"CY", "City / Cité"}, {list.DataGridView1.Item(0, 0).Value, list.DataGridView1.Item(1, 0).Value})
        list.cmdOk.PerformClick()
        Pump()
        Forms.frmSetCond.cmdOK.PerformClick()
        Pump()

        step3.cmdSetOrder.PerformClick()
        Pump()
        Dim order As frmSetOrd = Forms.frmSetOrd
        ' ListItems is indexed from 1. Every item's Selected is set, not just Name's, so Select
        ' moves only Name (Nom) into the sort order.
        For i As Integer = 1 To order.listAvaibleFields.ListItems.Count
            order.listAvaibleFields.ListItems(i).Selected = (order.listAvaibleFields.ListItems(i).Text = If(fr, "Nom", "Name"))
        Next
        order.cmdSelect.PerformClick()
        ' Descending on Name is what puts South Frontenac before Loyalist in the grids the tests
        ' read.
        order.optDescend.Checked = True
        order.cmdOk.PerformClick()
        Pump()
        ' The double space before And/Et is how the program joins conditions; Trim removes only
        ' the padding at the ends.
        Assert.Equal(If(fr, "Pop2011 > 500  Et Genre_SDR Non égal à CY", "Pop2011 > 500  And CSD_type Not Equals CY"), Trim(step3.TxtCondition.Text))
        Assert.Equal(If(fr, "Nom desc", "Name desc"), step3.txtOrder.Text)
        ' Next runs the query with both conditions and the order, and step 4 is then read through
        ' the default form instance.
        step3.cmdNext.PerformClick()
        Pump()
        Return Forms.frmNameSearch4
    End Function

    Private Shared Function Rows(ByVal grid As DataGridView, ByVal column As String) As String
        ' Joins one column's cell values in grid order, e.g. rows South Frontenac and Loyalist
        ' give "South Frontenac,Loyalist".
        Return String.Join(",", Enumerable.Range(0, grid.RowCount).Select(Function(r) CStr(grid.Item(column, r).Value)))
    End Function

    ''' <summary>Next on step 3: the CSD_UIDs step 4 shows.</summary>
    Private Shared Function NextShowsCsds(ByVal step3 As frmNameSearch3) As String
        step3.cmdNext.PerformClick()
        Pump()
        ' Forms returns Object, so the form is late bound; the cast gives typed access to
        ' datGridResult.
        Return Rows(CType(Forms.frmNameSearch4, frmNameSearch4).datGridResult, "CSD_UID")
    End Function

    ''' <summary>
    ''' Answers the next file or print dialog the program opens (Mono's own form): answer gets a
    ''' reader of the dialog's private controls (declaring type, field name).
    ''' </summary>
    Private Shared Sub WhenDialogOpens(ByVal answer As Action(Of Func(Of Type, String, Object)))
        ' The dialog runs modally inside the PerformClick that opens it, which blocks the test
        ' code, so the answer has to come from a timer that polls the UI thread every 200 ms; it
        ' must be set up before that click.
        Dim t As New Timer With {.Interval = 200}
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   ' Mono shows a common dialog in a form whose type is named
                                   ' DialogForm; its private owner field holds the FileDialog or
                                   ' PrintDialog whose controls answer reads.
                                   If f.GetType().Name = "DialogForm" AndAlso f.Visible Then
                                       ' Stopped before answering, so a later tick cannot answer
                                       ' the same dialog again while it is closing; each call
                                       ' answers one dialog.
                                       t.Stop()
                                       Dim owner As Object = f.GetType().GetField("owner", flags).GetValue(f)
                                       ' The field is looked up on the declaring type that was
                                       ' passed in, because private fields of a base class such as
                                       ' FileDialog are not found through the runtime subclass.
                                       answer(Function(declaring, name) declaring.GetField(name, flags).GetValue(owner))
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    Private Shared Sub SaveAs(ByVal path As String)
        WhenDialogOpens(Sub(part)
                            ' The full path typed into the name box, then the Save button, saves
                            ' there without browsing folders.
                            CType(part(GetType(FileDialog), "fileNameComboBox"), ComboBox).Text = path
                            CType(part(GetType(FileDialog), "openSaveButton"), Button).PerformClick()
                        End Sub)
    End Sub

    <Fact>
    Public Sub ConditionsAndSortOrderGiveTheMatchingRowsInThatOrder()
        Run(Sub()
                Dim step4 As frmNameSearch4 = StepFour()
                ' Both rows pass the conditions (798 and 1128 are above 500), and the descending
                ' name order puts South Frontenac first.
                Assert.Equal("South Frontenac,Loyalist", Rows(step4.datGridResult, "Name"))
                Assert.Equal("798,1128", Rows(step4.datGridResult, "Pop2011"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ConditionsThatMatchNothingSaySoAndGoBackToStepThree()
        Run(Sub()
                Dim step3 As frmNameSearch3 = StepThree(CstEnglish)
                step3.CmdSetCondi.PerformClick()
                Pump()
                ' 999999 is above every population in the results these tests show, so the query
                ' returns no rows.
                Condition("Pop2011", ">", "999999")
                Forms.frmSetCond.cmdOK.PerformClick()
                Pump()
                ' Cleared just before Next, so only the message raised by Next is compared.
                Messages.Clear()
                step3.cmdNext.PerformClick()
                Pump()
                Assert.Equal({"There are no data for this query!"}, Messages.ToArray())
                ' An empty result leaves step 3 as the active child instead of showing step 4, and
                ' Main Menu stays enabled.
                Assert.Same(step3, CType(Forms.MDIMain, Form).ActiveMdiChild)
                Assert.True(Forms.MDIMain.mnuMainMenu.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub ExportWritesAHeaderAndTheGridRows()
        Run(Sub()
                StepFour()
                ' A random name in Scratch means an export left by an earlier run is never read as
                ' this one's.
                Dim path As String = IO.Path.Combine(Scratch, IO.Path.GetRandomFileName())
                Forms.MDIMain.mnuExport.PerformClick()
                Pump()
                Dim type As FrmSelectType = Forms.FrmSelectType
                type.Combo1.SelectedIndex = type.Combo1.Items.IndexOf("Tab")
                ' With Check1 unchecked, the expected lines carry no quotes, unlike the qualifier
                ' test further down.
                type.Check1.Checked = False
                Messages.Clear()
                ' Registered before OK, which is the click that opens the save dialog.
                SaveAs(path)
                type.cmdOk.PerformClick()
                Pump()
                ' The header gives every field in grid order. Codes keep their leading zeros (e.g.
                ' "020"), and Land_area is written as the grid holds it (23, 9.99).
                Assert.Equal({"CSD_UID" & vbTab & "PR_code" & vbTab & "CD_code" & vbTab & "CSD_code" & vbTab & "CCS_code" & vbTab & "ER_code" & vbTab & "CMA_code" & vbTab & "Name" & vbTab & "CSD_type" & vbTab & "Official_CSD_type" & vbTab & "SAC_type" & vbTab & "Pop2011" & vbTab & "Dwellings2011" & vbTab & "Land_area",
                              "3510020" & vbTab & "35" & vbTab & "10" & vbTab & "020" & vbTab & "020" & vbTab & "15" & vbTab & "521" & vbTab & "South Frontenac" & vbTab & "TP" & vbTab & "TP" & vbTab & "1" & vbTab & "798" & vbTab & "331" & vbTab & "23",
                              "3511015" & vbTab & "35" & vbTab & "11" & vbTab & "015" & vbTab & "015" & vbTab & "15" & vbTab & "521" & vbTab & "Loyalist" & vbTab & "TP" & vbTab & "TP" & vbTab & "1" & vbTab & "1128" & vbTab & "446" & vbTab & "9.99"},
                             IO.File.ReadAllLines(path))
                Assert.Contains("The data has been exported successfully.", Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub CalculateGivesTheFiguresOfTheChosenField()
        Run(Sub()
                StepFour()
                Forms.MDIMain.mnuCalculate.PerformClick()
                Pump()
                Dim calc As FrmCalcul = Forms.frmCalcul
                calc.cmbField.SelectedIndex = calc.cmbField.Items.IndexOf("Pop2011")
                Pump()
                ' Worked through: count 2, sum 798+1128=1926, min 798, max 1128, mean
                ' 1926/2=963.00; the deviations are ±165, so sqrt((165²+165²)/2)=165.00, a
                ' standard deviation that divides by the count.
                Assert.Equal({"2", "1926", "798", "963.00", "1128", "165.00"}, {calc.txtCount.Text, calc.txtSum.Text, calc.txtMin.Text, calc.txtAve.Text, calc.txtMax.Text, calc.txtStdDiv.Text})
                calc.cmdDone.PerformClick()
            End Sub)
    End Sub

    ''' <summary>Opens Find on step 4 and searches field for text.</summary>
    Private Shared Sub Find(ByVal field As String, ByVal text As String, ByVal within As Boolean)
        Forms.MDIMain.mnufind.PerformClick()
        Pump()
        Dim find As frmFind = Forms.frmFind
        ' The field is chosen by its listed text, so in French the caller passes "Nom".
        find.cmbFields.SelectedIndex = find.cmbFields.Items.IndexOf(field)
        find.txtCond.Text = text
        find.chkSearch.Checked = within
        find.cmdFind.PerformClick()
        Pump()
    End Sub

    <Fact>
    Public Sub FindMovesTheGridToTheFirstMatchOrSaysNotFound()
        Run(Sub()
                Dim step4 As frmNameSearch4 = StepFour()
                Find("Name", "lo", False)
                ' Row 1 is Loyalist, the only name containing "lo" if case is ignored.
                Assert.Equal(1, step4.datGridResult.CurrentCell.RowIndex)
                Messages.Clear()
                ' Find stays open after a search, so its text can be changed and searched again.
                Forms.frmFind.txtCond.Text = "Kingston"
                Forms.frmFind.cmdFind.PerformClick()
                Pump()
                Assert.Equal({"Record not found!"}, Messages.ToArray())
                Forms.frmFind.cmdClose.PerformClick()
                Pump()
                ' Closing Find must leave step 4 enabled for the user.
                Assert.True(step4.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub FindAgainMovesToTheNextMatchInFrench()
        Run(Sub()
                Dim step4 As frmNameSearch4 = StepFour(CstFrancais)
                ' "o" occurs in both names, so the first match is row 0, Find Again moves to row
                ' 1, and a third search has nothing further.
                Find("Nom", "o", True)
                Forms.frmFind.cmdClose.PerformClick()
                Pump()
                Assert.Equal(0, step4.datGridResult.CurrentCell.RowIndex)
                ' Find Again is enabled once a Find has run, even with the Find form closed.
                Assert.True(Forms.MDIMain.mnufindAgain.Enabled)
                Forms.MDIMain.mnufindAgain.PerformClick()
                Pump()
                Assert.Equal(1, step4.datGridResult.CurrentCell.RowIndex)
                Messages.Clear()
                Forms.MDIMain.mnufindAgain.PerformClick()
                Pump()
                ' After the last match the search does not wrap back to row 0; it reports, in
                ' French, that nothing was found.
                Assert.Equal({"Enregistrement non trouvé!"}, Messages.ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub PrintSendsTheRowsToThePrinterChosenInPrintSetup()
        Run(Sub()
                StepFour()
                Dim folder As String = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
                ' Files already in ~/PDF are recorded, so only a PDF that appears after printing
                ' is read.
                Dim before As New HashSet(Of String)(If(IO.Directory.Exists(folder), IO.Directory.GetFiles(folder), {}))
                ' Registered before Print Setup opens the dialog modally; it sets 2 copies and
                ' accepts.
                WhenDialogOpens(Sub(part)
                                    CType(part(GetType(PrintDialog), "updown_copies"), NumericUpDown).Value = 2
                                    CType(part(GetType(PrintDialog), "accept_button"), Button).PerformClick()
                                End Sub)
                Forms.MDIMain.mnuPrintSetup.PerformClick()
                Pump()
                ' The copies chosen in Print Setup land in the global Intcopie.
                Assert.Equal(2, Intcopie)
                Forms.MDIMain.mnuPrint.PerformClick()
                ' cups-pdf writes the document to ~/PDF once the job has gone through.
                Dim printed As String = ""
                ' Up to 100 rounds of 300 ms (about 30 s), pumping the loop each time so the print
                ' job can go through.
                For i As Integer = 1 To 100
                    Pump(300)
                    For Each pdf As String In If(IO.Directory.Exists(folder), IO.Directory.GetFiles(folder, "*.pdf"), {}).Where(Function(f) Not before.Contains(f))
                        ' -layout keeps each grid row on one text line, so the regexes below can
                        ' match a UID and a name together; "-" sends the text to standard output.
                        Dim pdfToText As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.RedirectStandardOutput = True, .UseShellExecute = False})
                        Dim output As String = pdfToText.StandardOutput.ReadToEnd()
                        ' Only a new PDF whose text contains Ontario is taken as this job's
                        ' output.
                        If output.Contains("Ontario") Then printed = output
                    Next
                    If printed <> "" Then Exit For
                Next
                Assert.Matches("CSD PR Ontario", printed)
                Assert.Matches("3510020 .*South Frontenac", printed)
                Assert.Matches("3511015 .*Loyalist", printed)
            End Sub)
    End Sub

    ''' <summary>A recordset of the program's connection over sql, as the program opens them.</summary>
    Private Shared Function Query(ByVal sql As String) As ADODB.Recordset
        Dim rs As New ADODB.Recordset
        ' A client-side cursor, as the program opens its recordsets; ConnZensanix has to be open
        ' already, which StartIn ensures.
        rs.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        rs.Open(sql, ConnZensanix)
        Return rs
    End Function

    <Fact>
    Public Sub StatisticsCountNoNullsAndDivideByTheCount()
        Run(Sub()
                StartIn(CstEnglish)
                StrFenCalculer = "recherche par nom"
                ' Set by hand, because the calculator is created directly here instead of being
                ' opened from step 4's menu.
                strFenetre = ""
                Dim calc As New FrmCalcul
                calc.cmbField.Items.Add("V")
                ' "V" is the column alias used by the queries below.
                calc.cmbField.SelectedIndex = 0
                calc.Proc_calculate(Query("select 2 as V union all select 4 union all select null union all select 6"))
                ' The null is skipped: count 3, sum 2+4+6=12, min 2, max 6, mean 4.00; the squared
                ' deviations 4+0+4=8, divided by 3, give sqrt(2.67)=1.63, whereas dividing by 2
                ' would give 2.00.
                Assert.Equal({"3", "12", "2", "4.00", "6", "1.63"}, {calc.txtCount.Text, calc.txtSum.Text, calc.txtMin.Text, calc.txtAve.Text, calc.txtMax.Text, calc.txtStdDiv.Text})
                ' Every value below 0, one of them -1.
                calc.Proc_calculate(Query("select -2 as V union all select -1 union all select -6"))
                ' Sum -9, mean -3.00; the deviations 1, 2 and -3 square to 14, and
                ' sqrt(14/3)=2.16. A maximum starting from 0 would show 0 instead of -1.
                Assert.Equal({"3", "-9", "-6", "-3.00", "-1", "2.16"}, {calc.txtCount.Text, calc.txtSum.Text, calc.txtMin.Text, calc.txtAve.Text, calc.txtMax.Text, calc.txtStdDiv.Text})
            End Sub)
    End Sub

    <Fact>
    Public Sub ExportQuotesTextWithTheQualifierAndWritesNullAsTwoQuotes()
        Run(Sub()
                StartIn(CstEnglish)
                Dim path As String = IO.Path.Combine(Scratch, IO.Path.GetRandomFileName())
                StrExportSeparateur = ","
                ' Separator and qualifier are set directly, as FrmSelectType would set them,
                ' before Proc_export_rec is called without a grid.
                bolTextQualifier = True
                ' Registered before the export, which opens the save dialog.
                SaveAs(path)
                Proc_export_rec(Query("select 'Lennox, Addington' as Name, null as Type, 1128 as Pop, '' as Note, 9.99 as Area"))
                ' Header names and text are quoted, so the comma in "Lennox, Addington" stays
                ' inside one field; null is written as two quotes, an empty string as nothing, and
                ' numbers bare.
                Assert.Equal({"""Name"",""Type"",""Pop"",""Note"",""Area""", """Lennox, Addington"","""",1128,,9.99"}, IO.File.ReadAllLines(path))
            End Sub)
    End Sub

    <Fact>
    Public Sub ConditionsQuoteTextValuesAndLeaveNumbersBare()
        Run(Sub()
                Dim step3 As frmNameSearch3 = StepThree(CstEnglish)
                step3.CmdSetCondi.PerformClick()
                Pump()
                Condition("Name", "Contains", "fronten")
                Messages.Clear()
                Forms.frmSetCond.cmdAdd.PerformClick()
                ' The empty value leaves the second row incomplete.
                Condition("Pop2011", ">=", "")
                Forms.frmSetCond.cmbAndOr.SelectedIndex = Forms.frmSetCond.cmbAndOr.Items.IndexOf("Or")
                Forms.frmSetCond.cmdOK.PerformClick()
                ' OK with an empty value only shows this message, and the form stays open so the
                ' value can be typed and OK clicked again.
                Assert.Equal({"Please add a Value ! "}, Messages.ToArray())
                Forms.frmSetCond.txtValue.Text = "3148"
                Forms.frmSetCond.cmdOK.PerformClick()
                Pump()
                ' Text is matched with like and %…% inside double quotes, the number is bare, Or
                ' becomes lower-case or, and the clause ends with a closing parenthesis.
                Assert.Matches("CSD\.OFFNAME +like ""%fronten%"" +or +CSD\.POP2011 +>= 3148\)", strCondition)
                ' The three CSDs are those whose name contains "fronten" or whose Pop2011 is at
                ' least 3148.
                Assert.Equal("3510010,3510020,3510045", NextShowsCsds(step3))
            End Sub)
    End Sub

    <Fact>
    Public Sub RemoveThenCancelLeavesTheConditionInForce()
        Run(Sub()
                Dim step3 As frmNameSearch3 = StepThree(CstEnglish)
                step3.CmdSetCondi.PerformClick()
                Pump()
                ' The CD's Name, listed after the CSD's.
                Condition("Name", "Equals", "Frontenac", "CD_UID")
                Forms.frmSetCond.cmdOK.PerformClick()
                Pump()
                step3.CmdSetCondi.PerformClick()
                Pump()
                ' Row 1 of the grid is the condition added above; it is removed and then the form
                ' is cancelled.
                Forms.frmSetCond.MSFlexGrid1.Row = 1
                Forms.frmSetCond.cmdClear.PerformClick()
                Forms.frmSetCond.cmdCancel.PerformClick()
                Pump()
                ' Cancel drops the removal, so the condition still reads Name Equals Frontenac.
                Assert.Equal("Name Equals Frontenac", Trim(step3.TxtCondition.Text))
                ' The same three CSDs as the Name-or-population query show which CSDs lie in the
                ' Frontenac CD.
                Assert.Equal("3510010,3510020,3510045", NextShowsCsds(step3))
            End Sub)
    End Sub

    <Fact>
    Public Sub DeselectRemovesEveryChosenFieldAndKeepsTheOthers()
        Run(Sub()
                Dim step3 As frmNameSearch3 = StepThree(CstEnglish)
                Dim fields As ListView = step3.listselctfields2
                Dim kept As List(Of String) = fields.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToList()
                ' Cleared first, so only the three items picked below are selected.
                fields.SelectedItems.Clear()
                ' Items 1, 2 and the last are chosen, an adjacent pair plus the end of the list;
                ' each is blanked in kept, so kept ends up as the expected remainder.
                For Each i As Integer In {1, 2, kept.Count - 1}
                    fields.Items(i).Selected = True
                    kept(i) = Nothing
                Next
                step3.cmdDeSelect.PerformClick()
                Pump()
                ' The remaining texts must match kept in order, with the Nothing entries left out.
                Assert.Equal(kept.Where(Function(t) t IsNot Nothing), fields.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub FindAndFindAgainWorkOnARepeatedFieldLabel()
        Run(Sub()
                Dim step3 As frmNameSearch3 = StepThree(CstEnglish)
                step3.cmdSelectAll.PerformClick()
                step3.cmdNext.PerformClick()
                Pump()
                Dim step4 As frmNameSearch4 = Forms.frmNameSearch4
                ' With every field chosen, Name is listed twice; the label with Chr(185) appended
                ' names one of the two in Find's field list.
                Find("Name" & Chr(185), "fronten", True)
                Forms.frmFind.cmdClose.PerformClick()
                Pump()
                Assert.Equal(1, step4.datGridResult.CurrentCell.RowIndex)
                Forms.MDIMain.mnufindAgain.PerformClick()
                Pump()
                ' Find Again continues from row 1 to the next match on that same repeated field.
                Assert.Equal(2, step4.datGridResult.CurrentCell.RowIndex)
            End Sub)
    End Sub
End Class
