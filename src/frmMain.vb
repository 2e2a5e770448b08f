' Main menu form that sends the user to the program's other windows: name or code search, chart
' search, loading a saved query, reports, the reference guide, or quitting. Each navigation
' handler sets shared module-level state such as ChoixMenu and EnrSave.strFonction. It then shows
' the target form as an MDI child of MDIMain, updates the toolbar and menu for that form, and
' finally closes this menu. On load the captions, tooltips and menus are set to French or English
' from Language. The two search handlers wrap the opening of the search window in an animation and
' a wait message.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmMain
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Loop counter shared by the code-search and name-search handlers when they reset
	''' VerifTabRecordeset.
	''' </summary>
	Dim intcomp As Short
	
	Dim strChemin As Object
	Dim ErrorTrap As String
	Dim CheckEroor As Boolean

	Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Long, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Long) As Long
	Private Declare Function apiFindWindow Lib "User32" Alias "FindWindowA" (ByVal lpclassname As String, ByVal lpCaption As String) As Long

	''' <summary>
	''' Opens the chart search as two MDI children, the options form and the chart form, and marks
	''' the current calculation window as "Chart" in StrFenCalculer.
	''' </summary>
	Private Sub cmdChartSearch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChartSearch.Click

        formOptionChart = New frmOptionChart
        formChart = New frmChart
        StrFenCalculer = "Chart"
        ' The chart path stores no search function name, so strFonction is set to an empty
        ' character array.
        EnrSave.strFonction = CType("", Char())

        StrFenCondition = ""
		ChoixMenu = "ChartSearch"

		' Toolbar and menu are switched to the chart context before the forms are shown, so they
		' match as soon as the windows appear.
		Proc_ActiveToolBar(frmChart)
		Proc_ActiveMenu(frmChart)
		formOptionChart.MdiParent = MDIMain
		formChart.MdiParent = MDIMain
		formOptionChart.Show()
		formChart.Show()
        Me.Close()
		
	End Sub


    Private Sub cmdCodeSearch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCodeSearch.Click

        formNameSearch1 = New frmNameSearch1
        ChoixMenu = "CodeSearch"
        ' Records which search kind opened frmNameSearch1; the same form serves both code search
        ' and name search, and ChoixMenu tells them apart.
        EnrSave.strFonction = CType(ChoixMenu, Char())

        ' Resets all 26 entries, indexes 0 to 25, of VerifTabRecordeset so the new search window
        ' starts with every entry False.
        For intcomp = 0 To 25
            VerifTabRecordeset(intcomp) = False
        Next

        ' The animation and wait message stay up while Proc_afficheFenêtre opens the search
        ' window, and proc_stop hides the animation only afterwards.
        Call proc_play()
		Call Proc_AfficheMessage_Wait()
		'UPGRADE_WARNING: Couldn't resolve default property of object MDIMain.StatusBar1.Panels(1).Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		MDIMain.StatusBar1.Panels(1).Text = ""
		Proc_afficheFenêtre(formNameSearch1)
		Call proc_stop()
		
		Me.Close()
		
	End Sub
	
	Private Sub cmdLoadQuery_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLoadQuery.Click

        formLoad = New frmLoad
        formLoad.MdiParent = MDIMain
        ' Centers formLoad inside MDIMain. Only X and Y are applied because of BoundsSpecified, so
        ' the zero width and height are ignored. Example: MDIMain 1000 px wide and formLoad 400 px
        ' wide give X = (1000 - 400) / 2 = 300, up to twip rounding.
        formLoad.SetBounds(VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(MDIMain.Width) - VB6.PixelsToTwipsX(formLoad.Width)) / 2), VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(MDIMain.Height) - VB6.PixelsToTwipsY(formLoad.Height)) / 2), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
		formLoad.MdiParent = MDIMain
		formLoad.Show()

		Proc_ActiveToolBar(formLoad)
		Proc_ActiveMenu(formLoad)
		Me.Close()
		
	End Sub
	
	Private Sub cmdNameSearch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNameSearch.Click

        formNameSearch1 = New frmNameSearch1
        ChoixMenu = "NameSearch"
		' Same flow as code search, except the string is assigned directly; Option Strict Off
		' allows the implicit conversion to strFonction.
		EnrSave.strFonction = ChoixMenu

        For intcomp = 0 To 25
            VerifTabRecordeset(intcomp) = False
        Next

        Call proc_play()
		Call Proc_AfficheMessage_Wait()
		'UPGRADE_WARNING: Couldn't resolve default property of object MDIMain.StatusBar1.Panels(1).Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		MDIMain.StatusBar1.Panels(1).Text = ""
		Proc_afficheFenêtre(formNameSearch1)
		Call proc_stop()
		
        Me.Close()
        
	End Sub

	
	Private Sub cmdQuit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdQuit.Click
		
        ' The shared frmYesNo dialog is relabelled on each use, because the same instance serves
        ' both languages; ShowDialog blocks until the user answers.
        If Language = CstFrancais Then
            frmYesNo.cmdNo.Text = "Non"
            frmYesNo.cmdYes.Text = "Oui"
            frmYesNo.Label1.Text = "Êtes-vous certain de vouloir quitter?"
            frmYesNo.ShowDialog()
        Else
            frmYesNo.cmdNo.Text = "No"
            frmYesNo.cmdYes.Text = "Yes"
            frmYesNo.Label1.Text = "Are you sure you want to quit?"
            frmYesNo.ShowDialog()
        End If

		' ChooseYes is read only after the modal dialog has closed. End stops the process at once,
		' so the connection is closed first when its State is 1.
		If ChooseYes = True Then
            If ConnZensanix.State = 1 Then ConnZensanix.Close()
            End
		End If
	End Sub
	
	
	Private Sub cmdReports_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReports.Click

        ' Uses the default instance of frmSltReport and centers it in MDIMain with the same twip
        ' arithmetic as the Load Query handler.
        With frmSltReport
            .SetBounds(VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(MDIMain.Width) - VB6.PixelsToTwipsX(.Width)) / 2), VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(MDIMain.Height) - VB6.PixelsToTwipsY(.Height)) / 2), 0, 0, Windows.Forms.BoundsSpecified.X Or Windows.Forms.BoundsSpecified.Y)
            .MdiParent = MDIMain
            .Show()
        End With

        Proc_ActiveToolBar(frmSltReport)
        Proc_ActiveMenu(frmSltReport)
        Me.Close()

    End Sub
	
	Private Sub frmMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' The form stays hidden while it is attached to MDIMain and its fonts and captions are
		' set, so the user never sees it half-configured.
		Me.Visible = False
		MdiParent = MDIMain
		
		Call Proc_ActiveHelp(Me)
		
		' With BoolLargTxt set, the three labels get fixed Tahoma bold sizes in place of their
		' designer fonts.
		If BoolLargTxt = True Then
            Label1.Font = New Font("Tahoma", 31.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Label2.Font = New Font("Tahoma", 28.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Label3.Font = New Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        End If
        Cursor = System.Windows.Forms.Cursors.Arrow

        If Language = CstFrancais Then
            Proc_LabelFrancais()
        Else
            Proc_LabelEnglish()
        End If

        Proc_ActiveMenu(Me)
        Proc_ActiveToolBar(Me)
        ' CheckEroor and BolBack are reset on every load.
        CheckEroor = False
        BolBack = False
        Me.Visible = True

    End Sub

	''' <summary>
	''' Plays Download.avi from the application directory. Any exception is swallowed so that a
	''' missing or unreadable file never stops the navigation that follows.
	''' </summary>
	Private Sub proc_play()

		'permet d'afficher l'animation de Windows
		
        Try
		    Anim.Open(My.Application.Info.DirectoryPath & "\Download.avi")
		    Anim.Visible = True
		    Anim.Play()
        Catch ex As Exception
        End Try
		
	End Sub
	
	''' <summary>
	''' Any exception is swallowed here as well, so the calling handler still goes on to close the
	''' menu.
	''' </summary>
	Private Sub proc_stop()
		
		'permet d'arrêter l'animation de Windows
		
        Try
		    Anim.Stop()
		    Anim.Visible = False
        Catch ex As Exception
        End Try
		
	End Sub
	
	
	''' <summary>
	''' Public so the captions can be set again from outside the form. Proc_mnuEnglish also switches
	''' the shared menu to English.
	''' </summary>
	Public Sub Proc_LabelEnglish()
		
        '-----------------------------------------------------------
        'This procedure set the language in English
        '-----------------------------------------------------------

        Me.Text = "Main Menu"
        Label1.Text = "ZensaNix"
        cmdNameSearch.Text = " Name Search"
        cmdCodeSearch.Text = "Code Search"
        cmdChartSearch.Text = "Chart Search"
        cmdReports.Text = "Reports"
        cmdLoadQuery.Text = "Load Query"
        cmdRefGuide.Text = "Reference Guide"
        cmdQuit.Text = "Quit"

        Proc_mnuEnglish()

        ' When DisableTooltips is set, every tooltip is replaced with an empty string. This also
        ' removes tooltips set by an earlier call.
        If DisableTooltips = False Then

            ToolTip1.SetToolTip(Me.cmdNameSearch, "Select Geography by entering the name.")
            ToolTip1.SetToolTip(Me.cmdCodeSearch, "Select Geography by entering the code.")
            ToolTip1.SetToolTip(Me.cmdChartSearch, "Open the chart of the geography hierachy.")
            ToolTip1.SetToolTip(Me.cmdReports, "Open a menu of the available reports. ")
            ToolTip1.SetToolTip(Me.cmdLoadQuery, "Load query previously created using ZensaNix.")
            ToolTip1.SetToolTip(Me.cmdRefGuide, "Open the reference guide.")
            ToolTip1.SetToolTip(Me.cmdQuit, "Exit the program.")
        Else
            ToolTip1.SetToolTip(Me.cmdNameSearch, "")
            ToolTip1.SetToolTip(Me.cmdCodeSearch, "")
            ToolTip1.SetToolTip(Me.cmdChartSearch, "")
            ToolTip1.SetToolTip(Me.cmdReports, "")
            ToolTip1.SetToolTip(Me.cmdLoadQuery, "")
            ToolTip1.SetToolTip(Me.cmdRefGuide, "")
            ToolTip1.SetToolTip(Me.cmdQuit, "")
        End If

    End Sub

    ''' <summary>
    ''' Mirror of Proc_LabelEnglish with French captions, tooltips and menu through
    ''' Proc_mnuFrancais. Both procedures set the same set of controls.
    ''' </summary>
    Public Sub Proc_LabelFrancais()

        '-----------------------------------------------------------
        'This procedure set the language in French
        '-----------------------------------------------------------

        Label1.Text = "GéoSuite"
        Me.Text = "Menu principal"
        cmdNameSearch.Text = " Recherche par nom"
        cmdCodeSearch.Text = "Recherche par code"
        cmdChartSearch.Text = "Recherche par hiérarchie"
        cmdReports.Text = "Rapports"
        cmdLoadQuery.Text = "Charger une interrogation"
        cmdRefGuide.Text = "Guide de référence"
        cmdQuit.Text = "Quitter"

        Proc_mnuFrancais()

        If DisableTooltips = False Then
            ToolTip1.SetToolTip(Me.cmdNameSearch, "Sélectionner une région en entrant son nom.")
            ToolTip1.SetToolTip(Me.cmdCodeSearch, "Sélectionner une région en entrant son code.")
            ToolTip1.SetToolTip(Me.cmdChartSearch, "Ouvrir un graphique de hiérarchie géographique.")
            ToolTip1.SetToolTip(Me.cmdReports, "Ouvrir un menu des rapports disponibles. ")
            ToolTip1.SetToolTip(Me.cmdLoadQuery, "Charger une interrogation antérieurement créée.")
            ToolTip1.SetToolTip(Me.cmdRefGuide, "Ouvrir le guide de référence.")
            ToolTip1.SetToolTip(Me.cmdQuit, "Quitter le  programme.")
        Else
            ToolTip1.SetToolTip(Me.cmdNameSearch, "")
            ToolTip1.SetToolTip(Me.cmdCodeSearch, "")
            ToolTip1.SetToolTip(Me.cmdChartSearch, "")
            ToolTip1.SetToolTip(Me.cmdReports, "")
            ToolTip1.SetToolTip(Me.cmdLoadQuery, "")
            ToolTip1.SetToolTip(Me.cmdRefGuide, "")
            ToolTip1.SetToolTip(Me.cmdQuit, "")
        End If
    End Sub

    ''' <summary>
    ''' Chooses freguide.pdf or engguide.pdf in the application directory by language. Process.Start
    ''' opens the PDF with the program associated with .pdf files.
    ''' </summary>
    Private Sub cmdRefGuide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRefGuide.Click
        Try

            Dim Refguide As String
            If Language = CstFrancais Then
                Refguide = My.Application.Info.DirectoryPath & "\freguide.pdf"
            Else
                Refguide = My.Application.Info.DirectoryPath & "\engguide.pdf"
            End If

            'Test in the selected path
            If System.IO.File.Exists(Refguide) Then
                Process.Start(Refguide)
            Else
                If Language = CstFrancais Then
                    MsgBox("Guide de référence non trouvé!", MsgBoxStyle.Critical)
                Else
                    MsgBox("Reference Guide not found", MsgBoxStyle.Critical)
                End If
            End If

        Catch ex As Exception
            ' Any exception from opening the file, such as no program being associated with PDFs,
            ' lands here and shows the Adobe Reader message.
            If Language = CstFrancais Then
                MsgBox("Must download/install Adobe Reader to open Reference Guide", MsgBoxStyle.Critical)
            Else
                MsgBox("Must download/install Adobe Reader to open Reference Guide", MsgBoxStyle.Critical)
            End If
        End Try
    End Sub

    Private Sub CommonDialog1Open_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
End Class
