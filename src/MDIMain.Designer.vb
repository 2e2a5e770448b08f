<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class MDIMain
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Toolbar1 As AxComctlLib.AxToolbar
	Public WithEvents StatusBar1 As AxComctlLib.AxStatusBar
	Public cdlOnePrint As System.Windows.Forms.PrintDialog
    Public cdlOnePrintPreview As System.Windows.Forms.PrintPreviewDialog


	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIMain))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Toolbar1 = New AxComctlLib.AxToolbar()
        Me.StatusBar1 = New AxComctlLib.AxStatusBar()
        Me.cdlOnePrint = New System.Windows.Forms.PrintDialog()
        Me.ImageList1 = New AxComctlLib.AxImageList()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrintSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSep = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTools = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMainMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuToolsSep = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCalculate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnufind = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnufindAgain = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuToggleWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUsePerference = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContents = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSampleSession = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGlossary = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpSep = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuaboutZensaNix = New System.Windows.Forms.ToolStripMenuItem()
        Me.cdlOneSave = New System.Windows.Forms.SaveFileDialog()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        CType(Me.Toolbar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageList1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Toolbar1
        '
        Me.Toolbar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Toolbar1.Location = New System.Drawing.Point(0, 24)
        Me.Toolbar1.Name = "Toolbar1"
        Me.Toolbar1.OcxState = CType(resources.GetObject("Toolbar1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Toolbar1.Size = New System.Drawing.Size(592, 32)
        Me.Toolbar1.TabIndex = 0
        Me.Toolbar1.ImageList = Me.ImageList1.ImageList
        Me.Toolbar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {New System.Windows.Forms.ToolStripButton(), New System.Windows.Forms.ToolStripSeparator(), New System.Windows.Forms.ToolStripButton(), New System.Windows.Forms.ToolStripButton(), New System.Windows.Forms.ToolStripButton(), New System.Windows.Forms.ToolStripButton(), New System.Windows.Forms.ToolStripButton(), New System.Windows.Forms.ToolStripSeparator(), New System.Windows.Forms.ToolStripButton(), New System.Windows.Forms.ToolStripButton(), New System.Windows.Forms.ToolStripSeparator(), New System.Windows.Forms.ToolStripButton()})
        '
        'StatusBar1
        '
        Me.StatusBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusBar1.Location = New System.Drawing.Point(0, 336)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.OcxState = CType(resources.GetObject("StatusBar1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.StatusBar1.Size = New System.Drawing.Size(592, 17)
        Me.StatusBar1.TabIndex = 1
        '
        'ImageList1
        '
        Me.ImageList1.Enabled = True
        Me.ImageList1.Location = New System.Drawing.Point(56, 224)
        Me.ImageList1.Name = "ImageList1"
        Me.ImageList1.OcxState = CType(resources.GetObject("ImageList1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ImageList1.Size = New System.Drawing.Size(38, 38)
        Me.ImageList1.TabIndex = 2
        Me.ImageList1.BlankImages = 18
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuTools, Me.mnuHelp})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MainMenu1.Size = New System.Drawing.Size(592, 24)
        Me.MainMenu1.TabIndex = 3
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPrintSetup, Me.mnuPrint, Me.mnuFileSep, Me.mnuExit})
        Me.mnuFile.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Padding = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.mnuFile.Size = New System.Drawing.Size(37, 27)
        Me.mnuFile.Text = "&File"
        Me.mnuFile.Visible = False
        '
        'mnuPrintSetup
        '
        Me.mnuPrintSetup.Name = "mnuPrintSetup"
        Me.mnuPrintSetup.Size = New System.Drawing.Size(141, 22)
        Me.mnuPrintSetup.Text = "Print Set&up..."
        '
        'mnuPrint
        '
        Me.mnuPrint.Enabled = False
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuPrint.Size = New System.Drawing.Size(141, 22)
        Me.mnuPrint.Text = "&Print"
        '
        'mnuFileSep
        '
        Me.mnuFileSep.Name = "mnuFileSep"
        Me.mnuFileSep.Size = New System.Drawing.Size(138, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(141, 22)
        Me.mnuExit.Text = "E&xit"
        '
        'mnuTools
        '
        Me.mnuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMainMenu, Me.mnuToolsSep, Me.mnuCalculate, Me.mnuExport, Me.mnufind, Me.mnufindAgain, Me.mnuToggleWindow, Me.mnuUsePerference})
        Me.mnuTools.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.Padding = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.mnuTools.Size = New System.Drawing.Size(48, 27)
        Me.mnuTools.Text = "&Tools"
        Me.mnuTools.Visible = False
        '
        'mnuMainMenu
        '
        Me.mnuMainMenu.Enabled = False
        Me.mnuMainMenu.Name = "mnuMainMenu"
        Me.mnuMainMenu.Size = New System.Drawing.Size(209, 22)
        Me.mnuMainMenu.Text = "&Main Menu..."
        '
        'mnuToolsSep
        '
        Me.mnuToolsSep.Name = "mnuToolsSep"
        Me.mnuToolsSep.Size = New System.Drawing.Size(206, 6)
        '
        'mnuCalculate
        '
        Me.mnuCalculate.Enabled = False
        Me.mnuCalculate.Name = "mnuCalculate"
        Me.mnuCalculate.Size = New System.Drawing.Size(209, 22)
        Me.mnuCalculate.Text = "&Calculate..."
        '
        'mnuExport
        '
        Me.mnuExport.Enabled = False
        Me.mnuExport.Name = "mnuExport"
        Me.mnuExport.Size = New System.Drawing.Size(209, 22)
        Me.mnuExport.Text = "&Export..."
        '
        'mnufind
        '
        Me.mnufind.Enabled = False
        Me.mnufind.Name = "mnufind"
        Me.mnufind.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.mnufind.Size = New System.Drawing.Size(209, 22)
        Me.mnufind.Text = "&Find..."
        '
        'mnufindAgain
        '
        Me.mnufindAgain.Enabled = False
        Me.mnufindAgain.Name = "mnufindAgain"
        Me.mnufindAgain.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.mnufindAgain.Size = New System.Drawing.Size(209, 22)
        Me.mnufindAgain.Text = "Find &Again"
        '
        'mnuToggleWindow
        '
        Me.mnuToggleWindow.Enabled = False
        Me.mnuToggleWindow.Name = "mnuToggleWindow"
        Me.mnuToggleWindow.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.mnuToggleWindow.Size = New System.Drawing.Size(209, 22)
        Me.mnuToggleWindow.Text = "&Toggle Windows"
        '
        'mnuUsePerference
        '
        Me.mnuUsePerference.Name = "mnuUsePerference"
        Me.mnuUsePerference.Size = New System.Drawing.Size(209, 22)
        Me.mnuUsePerference.Text = "&User Preferencess..."
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuContents, Me.mnuSearch, Me.mnuSampleSession, Me.mnuGlossary, Me.mnuHelpSep, Me.mnuaboutZensaNix})
        Me.mnuHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuHelp.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Padding = New System.Windows.Forms.Padding(4, 8, 4, 0)
        Me.mnuHelp.Size = New System.Drawing.Size(44, 27)
        Me.mnuHelp.Text = "&Help"
        Me.mnuHelp.Visible = False
        '
        'mnuContents
        '
        Me.mnuContents.Enabled = False
        Me.mnuContents.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuContents.Name = "mnuContents"
        Me.mnuContents.Size = New System.Drawing.Size(185, 22)
        Me.mnuContents.Text = "&Contents"
        '
        'mnuSearch
        '
        Me.mnuSearch.Enabled = False
        Me.mnuSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuSearch.Name = "mnuSearch"
        Me.mnuSearch.Size = New System.Drawing.Size(185, 22)
        Me.mnuSearch.Text = "&Search For Help On..."
        '
        'mnuSampleSession
        '
        Me.mnuSampleSession.Enabled = False
        Me.mnuSampleSession.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuSampleSession.Name = "mnuSampleSession"
        Me.mnuSampleSession.Size = New System.Drawing.Size(185, 22)
        Me.mnuSampleSession.Text = "S&ample Sessions"
        '
        'mnuGlossary
        '
        Me.mnuGlossary.Enabled = False
        Me.mnuGlossary.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuGlossary.Name = "mnuGlossary"
        Me.mnuGlossary.Size = New System.Drawing.Size(185, 22)
        Me.mnuGlossary.Text = "&Glossary"
        '
        'mnuHelpSep
        '
        Me.mnuHelpSep.Name = "mnuHelpSep"
        Me.mnuHelpSep.Size = New System.Drawing.Size(182, 6)
        '
        'mnuaboutZensaNix
        '
        Me.mnuaboutZensaNix.Enabled = False
        Me.mnuaboutZensaNix.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuaboutZensaNix.Name = "mnuaboutZensaNix"
        Me.mnuaboutZensaNix.Size = New System.Drawing.Size(185, 22)
        Me.mnuaboutZensaNix.Text = "&About ZensaNix..."
        '
        'MDIMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(592, 353)
        Me.Controls.Add(Me.Toolbar1)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.ImageList1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Location = New System.Drawing.Point(285, 216)
        Me.Name = "MDIMain"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Zensanix 2011 - version 1.3"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Toolbar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageList1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents ImageList1 As AxComctlLib.AxImageList
    Public WithEvents mnuPrintSetup As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFileSep As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuMainMenu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuToolsSep As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuCalculate As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuExport As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnufind As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnufindAgain As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuToggleWindow As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuUsePerference As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuTools As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuContents As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSearch As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSampleSession As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuGlossary As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelpSep As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuaboutZensaNix As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Friend WithEvents cdlOneSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
#End Region
End Class
