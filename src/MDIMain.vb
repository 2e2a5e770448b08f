' Runs the main MDI window that hosts every other screen and routes each menu and toolbar command
' to the child window that is active. At load it reads the display DPI from the registry and sets
' global large-text flags. It then shows the start screen, and switches to bold Segoe UI menu
' fonts when the DPI is above 96. Each command checks the image index of its toolbar button before
' acting, and then picks its work from the name of ActiveMdiChild. Through shared globals it
' clears recordsets, the saved search state and the form instances when the user returns to the
' main menu or quits.
Imports Microsoft.Win32
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class MDIMain
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Loop counter shared by the load routine and Proc_MainMenu.
    ''' </summary>
    Dim intcomp As Short
    ''' <summary>
    ''' Entry point; runs the default instance of this form as the application's main window.
    ''' </summary>
    <STAThread()> Public Shared Sub Main()
        Application.Run(MDIMain)
    End Sub
    Private StrErrorTrap As String
    ''' <summary>
    ''' Cleared by Resize when no child is active, so that Resize never moves a missing child; it is
    ''' set back to True at the end of each Resize.
    ''' </summary>
    Private BoolFrmOpen As Boolean
    ''' <summary>
    ''' Last location of the options or name-search child, recorded by menuToggle and Proc_find when
    ''' that child was not maximized.
    ''' </summary>
    Dim x_loc As Integer = 0
    Dim y_loc As Integer = 0

    Private Sub MDImain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Under Mono a child window keeps the size it had before it got its caption, so the caption
        ' covers its bottom row of buttons: each child grows once to hold its controls.
        For Each client As MdiClient In Controls.OfType(Of MdiClient)()
            AddHandler client.ControlAdded, Sub(sender As Object, e As ControlEventArgs)
                                                ' Undocked controls only; each counts its bottom
                                                ' plus an 8-pixel margin. A child whose lowest
                                                ' control ends at 400 with client height 380 gets
                                                ' 408 and grows by 28. A child with no undocked
                                                ' controls gives 0 and never grows.
                                                Dim bottom As Integer = e.Control.Controls.Cast(Of Control)().Where(Function(c) c.Dock = DockStyle.None).Select(Function(c) c.Bottom + 8).DefaultIfEmpty(0).Max()
                                                If bottom > e.Control.ClientSize.Height Then e.Control.Height += bottom - e.Control.ClientSize.Height
                                            End Sub
        Next

        Dim keyFontDpi As RegistryKey
        keyFontDpi = Registry.LocalMachine.OpenSubKey("software\microsoft\windows NT\CurrentVersion\fontDPI", False)

        Dim keyWindowMetrics As RegistryKey
        keyWindowMetrics = Registry.CurrentUser.OpenSubKey("Control Panel\Desktop\WindowMetrics", True)

        ' The AppliedDPI value from the user's window metrics wins; the machine-wide logPixels
        ' value is read again only if AppliedDPI is absent.
        intDPIdisplay = keyFontDpi.GetValue("logPixels")
        intDPIdisplay = keyWindowMetrics.GetValue("AppliedDPI")

        If intDPIdisplay = Nothing Then intDPIdisplay = keyFontDpi.GetValue("logPixels")
        keyFontDpi.Close()
        keyWindowMetrics.Close()

        strOS_version = Func_GetOSVersion()
        ' The XP flag needs both the WinXP version string and a DPI above 96, while BoolLargTxt
        ' below needs only the DPI.
        If strOS_version = "WinXP" And intDPIdisplay > 96 Then
            BoolXPLargTxt = True
        Else : BoolXPLargTxt = False
        End If

        If intDPIdisplay > 96 Then
            BoolLargTxt = True
        Else
            BoolLargTxt = False
        End If

        Me.Text = "ZensaNix 2011 / GéoSuite 2011"
        Toolbar1.Visible = False
        MainMenu1.Visible = False
        ' Halves the normal-state size through a twips round trip, e.g. 800 px becomes 12000
        ' twips, then 6000, then 400 px. It sets the size the window restores to, since it is
        ' maximized on the next line.
        Me.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) / 2)
        Me.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) / 2)
        WindowState = Windows.Forms.FormWindowState.Maximized

        ' The start screen is prepared by the shared display routine before it is shown.
        Call Proc_afficheFenêtre(formStart)
        formStart.Show()

        BoolFrmOpen = True
        ' Marks slots 0 to 20 of the recordset-check table as unused.
        For intcomp = 0 To 20
            VerifTabRecordeset(intcomp) = False
        Next intcomp

        Call Proc_ActiveHelp(Me)

        If BoolLargTxt = True Then

            ' Above 96 DPI the menu bar gets 8-point bold Segoe UI and each menu item 9-point
            ' bold.
            Me.MainMenu1.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

            Me.mnuFile.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.mnuTools.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.mnuHelp.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

            Me.mnuPrintSetup.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.mnuPrint.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.mnuExit.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

            Me.mnuMainMenu.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.mnuCalculate.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.mnuExport.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.mnufind.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.mnufindAgain.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.mnuToggleWindow.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.mnuUsePerference.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

            Me.mnuContents.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.mnuSearch.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.mnuSampleSession.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.mnuaboutZensaNix.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.mnuGlossary.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        End If

    End Sub

    ''' <summary>
    ''' Keeps the active child centred whenever the main window changes size.
    ''' </summary>
    Private Sub MDImain_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

        If ActiveMdiChild Is Nothing Then BoolFrmOpen = False
        If BoolFrmOpen = True Then
            ' Centres only the X and Y of the child. A parent 1000 px wide with a 600 px child
            ' gives (15000 − 9000) / 2 = 3000 twips, which is 200 px; the height is worked out the
            ' same way.
            ActiveMdiChild.SetBounds(VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(Me.Width) - VB6.PixelsToTwipsX(ActiveMdiChild.Width)) / 2), VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(Me.Height) - VB6.PixelsToTwipsY(ActiveMdiChild.Height)) / 2), 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)
        End If
        BoolFrmOpen = True

    End Sub

    Private Sub MDImain_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' The active child is closed and recordsets released before the connection is closed and
        ' its reference dropped.
        Proc_releaseMemory()
        ' The connection is closed only when it exists and its State reports 1; the reference is
        ' dropped in either case.
        If Not ConnZensanix Is Nothing AndAlso ConnZensanix.State = 1 Then ConnZensanix.Close()
        ConnZensanix = Nothing

    End Sub

    Public Sub mnuaboutZensaNix_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuaboutZensaNix.Click

        ' The splash box is centred over the main window and shown modally as the about box.
        frmSplash.SetBounds(VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(Me.Width) - VB6.PixelsToTwipsX(frmSplash.Width)) / 2), VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(Me.Height) - VB6.PixelsToTwipsY(frmSplash.Height)) / 2), 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)

        frmSplash.ShowDialog()

    End Sub

    Public Sub mnuCalculate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCalculate.Click

        proc_calculate()

    End Sub

    Public Sub mnuContents_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuContents.Click

        ' The Contents menu opens fixed help context 9000, while the toolbar help button uses the
        ' current IntHelpContext.
        Call Proc_ShowHelp(9000)

    End Sub

    Public Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click

        proc_exit()

    End Sub

    Public Sub mnuExport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExport.Click

        Proc_export()

    End Sub

    Public Sub mnufind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnufind.Click

        Proc_find()

    End Sub

    Public Sub mnufindAgain_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnufindAgain.Click

        ' Find Again goes to the name-search results screen when it is active, and to the chart
        ' screen otherwise.
        If ActiveMdiChild.Name = "frmNameSearch4" Then
            frmNameSearch4.Proc_FindAgain()
        Else
            formChart.Proc_FindAgain()
        End If

    End Sub

    Public Sub mnuGlossary_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuGlossary.Click

        Call Proc_ShowHelp(9020)

    End Sub

    Public Sub mnuMainMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMainMenu.Click

        Proc_MainMenu()

    End Sub

    Public Sub mnuPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPrint.Click

        proc_Print()
     
    End Sub

    Public Sub mnuPrintSetup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPrintSetup.Click

        ' The copy count chosen in the print setup dialog is kept in Intcopie for later printing.
        ' It is read whether the dialog was accepted or cancelled, and any exception leaves
        ' Intcopie unchanged.
        Try
            cdlOnePrint.ShowDialog()
            Intcopie = cdlOnePrint.PrinterSettings.Copies
        Catch ex As Exception
        End Try
      

    End Sub

    Public Sub mnuSampleSession_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSampleSession.Click

        Call Proc_ShowHelp(9010)

    End Sub

    Public Sub mnuSearch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSearch.Click

        Call Proc_ShowHelp(1)

    End Sub

    Public Sub mnuToggleWindow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuToggleWindow.Click

        menuToggle()

    End Sub

    Public Sub mnuUsePerference_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuUsePerference.Click

        ' The preferences screen is prepared and gets its menu state, then the main menu screen is
        ' closed before the preferences are shown.
        Call Proc_afficheFenêtre(FrmUserPref)
        Call Proc_ActiveMenu(FrmUserPref)
        frmMain.Close()
        FrmUserPref.Show()

    End Sub

    Private Sub Toolbar1_ButtonClick(ByVal eventSender As System.Object, ByVal eventArgs As AxComctlLib.IToolbarEvents_ButtonClickEvent) Handles Toolbar1.ButtonClick

        ' Button indexes map to the same routines as the menus; indexes with no case here do
        ' nothing.
        Select Case eventArgs.button.Index

            Case 1 'PRINCIPAL
                Proc_MainMenu()
            Case 3 'Imprimer
                proc_Print()
            Case 4 'Calculer
                proc_calculate()
            Case 5 'Sauvegarder
                Proc_export()
            Case 6 'Basculer
                menuToggle()
            Case 7 'Chercher
                Proc_find()
            Case 9 'AideContenu
                Call Proc_ShowHelp(IntHelpContext)
            Case 10
                ProcGlossary()
            Case 12 'Quitter
                proc_exit()

        End Select

    End Sub

    ''' <summary>
    ''' Starts a calculation for the active screen by showing frmCalcul, with strFenetre set first
    ''' to name the screen it came from.
    ''' </summary>
    Public Sub proc_calculate()

        ' An image index of 6 on button 4 blocks the calculation.
        If Toolbar1.Buttons.Item(4).Image = 6 Then : Exit Sub
        Else

            Select Case ActiveMdiChild.Name

                Case "frmNameSearch4"
                    strFenetre = "NameSearch"
                    Call Proc_afficheFenêtre(frmCalcul)

                Case formOptionChart.Name, frmChart.Name
                    ' The chart path needs a visible count label and at least one geography tab,
                    ' or it stops; with no tabs it shows a message in the current language.
                    If formOptionChart.lblcount.Visible = False Then Exit Sub

                    If formOptionChart.tabOption.Tabs.Count = 0 Then
                        If Language = CstFrancais Then
                            MsgBox("Un niveau géographique doit être sélectionné!", MsgBoxStyle.Information, "SVP Essayer une autre requête")
                        Else
                            MsgBox("A Geography Level must be selected! ", MsgBoxStyle.Information, "Please try another query")
                        End If
                        Exit Sub
                    End If

                    strFenetre = "Chart"
                    ' The options screen computes before the calculation window is shown.
                    Call formOptionChart.proc_calcul()
                    Call Proc_afficheFenêtre(frmCalcul)

            End Select

        End If

    End Sub

    Public Sub proc_Print()

        ' Printing runs only while button 3 shows image 3; the other commands check their own
        ' button and index in the same way.
        If Toolbar1.Buttons.Item(3).Image <> 3 Then Exit Sub

        Cursor = Cursors.WaitCursor

        Select Case ActiveMdiChild.Name
            Case "frmNameSearch1"
                formNameSearch1.Proc_ImpRapport()
            Case "frmNameSearch4"
                frmNameSearch4.Proc_PrintFRM_NS()
            Case "frmOptionChart", "frmChart"
                ' Printing and exporting a chart share Proc_printChart, and Export_Print, set just
                ' before the call, selects which one it does.
                Export_Print = "print"
                formOptionChart.Proc_printChart()
        End Select

        Cursor = Cursors.Arrow

    End Sub

    Public Sub Proc_export()

        If Toolbar1.Buttons.Item(5).Image <> 7 Then Exit Sub
        Cursor = Cursors.WaitCursor

        If ActiveMdiChild.Name = "frmNameSearch4" Then

            ' From the name-search results, the export type picker opens as a centred MDI child
            ' instead of exporting at once.
            FrmSelectType.SetBounds(VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(Me.Width) - VB6.PixelsToTwipsX(FrmSelectType.Width)) / 2), VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(Me.Height) - VB6.PixelsToTwipsY(FrmSelectType.Height)) / 2), 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)
           
            FrmSelectType.MdiParent = Me
            FrmSelectType.Show()
      
        ElseIf ActiveMdiChild.Name = "frmChart" Or ActiveMdiChild.Name = "frmOptionChart" Then

                Export_Print = "export"
                formOptionChart.Proc_printChart()

        End If

        Cursor = Cursors.Arrow
   
    End Sub

    ''' <summary>
    ''' Returns to the main menu: clears the saved search state, closes the active child and drops
    ''' the search and chart form instances. Setting a default form instance to Nothing makes the
    ''' next use of that form create a fresh one.
    ''' </summary>
    Public Sub Proc_MainMenu()

        If Toolbar1.Buttons.Item(1).Image <> 1 Then Exit Sub
        If ActiveMdiChild.Name = "frmNameSearch4" Then
            frmNameSearch3.Visible = False
        End If

        EnrSave.Initialize()
        ' With no table saved, step 2 of the next search clears the conditions and sort order.
        EnrSave.frmNM2_strSelectTableName = ""

        ' Rows 0 to MAX_condition, each with six text columns, are emptied so that no earlier
        ' condition is carried into the next search.
        For intcomp = 0 To MAX_condition
            EnrSave.frmSetCond_Tabcond(intcomp, 0) = ""
            EnrSave.frmSetCond_Tabcond(intcomp, 1) = ""
            EnrSave.frmSetCond_Tabcond(intcomp, 2) = ""
            EnrSave.frmSetCond_Tabcond(intcomp, 3) = ""
            EnrSave.frmSetCond_Tabcond(intcomp, 4) = ""
            EnrSave.frmSetCond_Tabcond(intcomp, 5) = ""
        Next intcomp

        BolBack = False
        ' Must run before the form references are dropped, because it closes ActiveMdiChild.
        Proc_releaseMemory()
        frmChart = Nothing
        frmSetCond = Nothing
        frmSetOrd = Nothing
        frmNameSearch1 = Nothing
        frmNameSearch2 = Nothing
        frmNameSearch3 = Nothing
        frmNameSearch4 = Nothing
        frmSetCond = Nothing
        Call Proc_afficheFenêtre(frmMain)

    End Sub

    ''' <summary>
    ''' Switches between the chart and its options screen. When the options screen is maximized, it
    ''' is first restored and placed to the right of the chart.
    ''' </summary>
    Public Sub menuToggle()

        Dim intWidth As Integer
        Dim intHeight As Integer
        Dim pPoint As Point

        If Toolbar1.Buttons.Item(6).Image <> 9 Then
            Exit Sub
        Else

            If ActiveMdiChild.Name = formChart.Name Then
                formOptionChart.Activate()
            Else
                If formOptionChart.WindowState = FormWindowState.Maximized Then
                    formOptionChart.WindowState = FormWindowState.Normal

                    ' With a parent 1200 px wide and a chart 500 px wide, the options window goes
                    ' to X = 505 with width 1200 − 505 − 30 = 665. Its height is the parent height
                    ' less 130.
                    intWidth = Me.Width - (formChart.Width + 5)
                    intHeight = Me.Height
                    pPoint.X = formChart.Width + 5
                    pPoint.Y = 0
                    formOptionChart.Height = intHeight - 130 'Condition du bouton ! 
                    formOptionChart.Width = intWidth - 30
                    formOptionChart.Location = pPoint
                    formOptionChart.Refresh()
                Else
                    x_loc = formOptionChart.Location.X
                    y_loc = formOptionChart.Location.Y
                End If
                formChart.Activate()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation in the current language. ChooseYes, which the dialog leaves behind,
    ''' decides whether the program releases its data, closes the connection and ends.
    ''' </summary>
    Public Sub proc_exit()

        Try

            If Language = CstFrancais Then
                With frmYesNo
                    .cmdNo.Text = "Non"
                    .cmdYes.Text = "Oui"
                    .Label1.Text = "Êtes-vous certain de vouloir quitter?"
                    .ShowDialog()
                End With
    
            Else
                With frmYesNo
                    .cmdNo.Text = "No"
                    .cmdYes.Text = "Yes"
                    .Label1.Text = "Are you sure you want to quit?"
                    .ShowDialog()
                End With
            End If

            ' Any exception in this block also ends the program.
            If ChooseYes = True Then
                Proc_releaseMemory()
                ConnZensanix.Close()
                End
            End If

        Catch ex As Exception
            End
        End Try
        
    End Sub

    Public Sub Proc_mnuSearch()

        If Language = CstFrancais Then
            ' The French help file is opened from the application folder; the English branch opens
            ' nothing.
            Help.ShowHelp(Nothing, My.Application.Info.DirectoryPath & "\Geohlf.hlp")
        Else
            'Appel du système d'aide en anglais
        End If

    End Sub

    ''' <summary>
    ''' Clears recordset slots 0 to 25 in both tables and chart slots 0 to maxTabCas, then closes
    ''' the active child. An exception skips the remaining steps silently; with no active child the
    ''' close throws after the arrays are cleared.
    ''' </summary>
    Public Sub Proc_releaseMemory()

        Try : RecFmNS4 = Nothing

            For intComp = 0 To 25
                TabRecordset(intComp) = Nothing
                TablRec(intComp) = Nothing
            Next intComp

            For intComp = 0 To maxTabCas
                TabRecChart(intComp) = Nothing
            Next intComp

            ActiveMdiChild.Close()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Prepares the active results screen to sit beside the find window, then shows frmFind; button
    ''' 7 must show image 17.
    ''' </summary>
    Public Sub Proc_find()
        Dim intWidth As Integer
        Dim intHeight As Integer
        Dim pPoint As Point

        If Toolbar1.Buttons.Item(7).Image <> 17 Then Exit Sub

        If ActiveMdiChild.Name = "frmNameSearch4" Then
            ' A maximized name-search screen is restored to fill the parent less 30 px of width
            ' and 130 px of height at the origin. A screen that is not maximized only has its
            ' location recorded.
            If frmNameSearch4.WindowState = FormWindowState.Maximized Then
                frmNameSearch4.WindowState = FormWindowState.Normal

                intWidth = Me.Width
                intHeight = Me.Height
                pPoint.X = 0
                pPoint.Y = 0
                frmNameSearch4.Height = intHeight - 130 'Condition du bouton ! 
                frmNameSearch4.Width = intWidth - 30
                frmNameSearch4.Location = pPoint
                frmNameSearch4.Refresh()
            Else
                x_loc = frmNameSearch4.Location.X
                y_loc = frmNameSearch4.Location.Y
            End If
        End If

        If ActiveMdiChild.Name = "frmOptionChart" Or ActiveMdiChild.Name = "frmChart" Then

            ' The chart's options screen is activated first, so the find works on the options
            ' window, which is then placed as in menuToggle.
            If ActiveMdiChild.Name = formChart.Name Then
                formOptionChart.Activate()
            End If

            If formOptionChart.WindowState = FormWindowState.Maximized Then
                formOptionChart.WindowState = FormWindowState.Normal

                intWidth = Me.Width - (formChart.Width + 5)
                intHeight = Me.Height
                pPoint.X = formChart.Width + 5
                pPoint.Y = 0
                formOptionChart.Height = intHeight - 130 'Condition du bouton ! 
                formOptionChart.Width = intWidth - 30
                formOptionChart.Location = pPoint
                formOptionChart.Refresh()
            Else
                x_loc = formOptionChart.Location.X
                y_loc = formOptionChart.Location.Y
            End If
        End If

        Call Proc_afficheFenêtre(frmFind)

    End Sub

    Private Sub ProcGlossary()

        Call Proc_ShowHelp(9020)

    End Sub

    Private Sub AboutPriroLixToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Shows the splash box centred over the main window as a modal dialog, just as the About
        ' menu does.
        frmSplash.SetBounds(VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(Me.Width) - VB6.PixelsToTwipsX(frmSplash.Width)) / 2), VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(Me.Height) - VB6.PixelsToTwipsY(frmSplash.Height)) / 2), 0, 0, BoundsSpecified.X Or BoundsSpecified.Y)
        frmSplash.ShowDialog()

    End Sub

    Private Sub ImageList1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImageList1.Enter

    End Sub

End Class
