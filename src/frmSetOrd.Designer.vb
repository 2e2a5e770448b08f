<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmSetOrd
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
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOk As System.Windows.Forms.Button
	Public WithEvents optDescend As System.Windows.Forms.RadioButton
	Public WithEvents OptAscend As System.Windows.Forms.RadioButton
	Public WithEvents frmOrder As System.Windows.Forms.GroupBox
	Public WithEvents cmdSelect As System.Windows.Forms.Button
	Public WithEvents CmdDeSelectAll As System.Windows.Forms.Button
	Public WithEvents cmdDeSelect As System.Windows.Forms.Button
	Public WithEvents cmdSelectAll As System.Windows.Forms.Button
	Public WithEvents ListSelctFields As AxComctlLib.AxListView
	Public WithEvents listAvaibleFields As AxComctlLib.AxListView
	Public WithEvents ilSmall As AxComctlLib.AxImageList
	Public WithEvents lblSorted As System.Windows.Forms.Label
	Public WithEvents lblSelectfield As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetOrd))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdOk = New System.Windows.Forms.Button
		Me.frmOrder = New System.Windows.Forms.GroupBox
		Me.optDescend = New System.Windows.Forms.RadioButton
		Me.OptAscend = New System.Windows.Forms.RadioButton
		Me.cmdSelect = New System.Windows.Forms.Button
		Me.CmdDeSelectAll = New System.Windows.Forms.Button
		Me.cmdDeSelect = New System.Windows.Forms.Button
		Me.cmdSelectAll = New System.Windows.Forms.Button
		Me.ListSelctFields = New AxComctlLib.AxListView
		Me.listAvaibleFields = New AxComctlLib.AxListView
		Me.ilSmall = New AxComctlLib.AxImageList
		Me.lblSorted = New System.Windows.Forms.Label
		Me.lblSelectfield = New System.Windows.Forms.Label
		Me.frmOrder.SuspendLayout()
		CType(Me.ListSelctFields, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.listAvaibleFields, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ilSmall, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(536, 344)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(81, 25)
		Me.cmdCancel.TabIndex = 12
		Me.cmdCancel.Text = "Command1"
		Me.cmdCancel.UseVisualStyleBackColor = False
		Me.cmdOk.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOk.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOk.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdOk.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOk.Location = New System.Drawing.Point(440, 344)
		Me.cmdOk.Name = "cmdOk"
		Me.cmdOk.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOk.Size = New System.Drawing.Size(81, 25)
		Me.cmdOk.TabIndex = 11
		Me.cmdOk.Text = "Command1"
		Me.cmdOk.UseVisualStyleBackColor = False
		Me.frmOrder.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(33, Byte), Integer))
		Me.frmOrder.Controls.Add(Me.optDescend)
		Me.frmOrder.Controls.Add(Me.OptAscend)
		Me.frmOrder.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frmOrder.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.frmOrder.Location = New System.Drawing.Point(240, 248)
		Me.frmOrder.Name = "frmOrder"
		Me.frmOrder.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmOrder.Size = New System.Drawing.Size(201, 82)
		Me.frmOrder.TabIndex = 8
		Me.frmOrder.TabStop = False
		Me.frmOrder.Text = "Frame1"
		Me.optDescend.BackColor = System.Drawing.Color.Transparent
		Me.optDescend.Cursor = System.Windows.Forms.Cursors.Default
		Me.optDescend.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optDescend.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.optDescend.Location = New System.Drawing.Point(16, 45)
		Me.optDescend.Name = "optDescend"
		Me.optDescend.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optDescend.Size = New System.Drawing.Size(137, 25)
		Me.optDescend.TabIndex = 10
		Me.optDescend.TabStop = True
		Me.optDescend.Text = "Option1"
		Me.optDescend.UseVisualStyleBackColor = False
		Me.OptAscend.BackColor = System.Drawing.Color.Transparent
		Me.OptAscend.Checked = True
		Me.OptAscend.Cursor = System.Windows.Forms.Cursors.Default
		Me.OptAscend.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OptAscend.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.OptAscend.Location = New System.Drawing.Point(16, 16)
		Me.OptAscend.Name = "OptAscend"
		Me.OptAscend.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OptAscend.Size = New System.Drawing.Size(137, 30)
		Me.OptAscend.TabIndex = 9
		Me.OptAscend.TabStop = True
		Me.OptAscend.Text = "Option1"
		Me.OptAscend.UseVisualStyleBackColor = False
		Me.cmdSelect.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSelect.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSelect.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSelect.Location = New System.Drawing.Point(296, 88)
		Me.cmdSelect.Name = "cmdSelect"
		Me.cmdSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSelect.Size = New System.Drawing.Size(49, 25)
		Me.cmdSelect.TabIndex = 5
		Me.cmdSelect.Text = ">"
		Me.cmdSelect.UseVisualStyleBackColor = False
		Me.CmdDeSelectAll.BackColor = System.Drawing.SystemColors.Control
		Me.CmdDeSelectAll.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdDeSelectAll.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdDeSelectAll.Location = New System.Drawing.Point(296, 208)
		Me.CmdDeSelectAll.Name = "CmdDeSelectAll"
		Me.CmdDeSelectAll.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdDeSelectAll.Size = New System.Drawing.Size(49, 25)
		Me.CmdDeSelectAll.TabIndex = 4
		Me.CmdDeSelectAll.Text = "<<"
		Me.CmdDeSelectAll.UseVisualStyleBackColor = False
		Me.cmdDeSelect.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDeSelect.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDeSelect.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDeSelect.Location = New System.Drawing.Point(296, 176)
		Me.cmdDeSelect.Name = "cmdDeSelect"
		Me.cmdDeSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDeSelect.Size = New System.Drawing.Size(49, 25)
		Me.cmdDeSelect.TabIndex = 3
		Me.cmdDeSelect.Text = "<"
		Me.cmdDeSelect.UseVisualStyleBackColor = False
		Me.cmdSelectAll.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSelectAll.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSelectAll.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSelectAll.Location = New System.Drawing.Point(296, 120)
		Me.cmdSelectAll.Name = "cmdSelectAll"
		Me.cmdSelectAll.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSelectAll.Size = New System.Drawing.Size(49, 25)
		Me.cmdSelectAll.TabIndex = 0
		Me.cmdSelectAll.Text = ">>"
		Me.cmdSelectAll.UseVisualStyleBackColor = False
		Me.ListSelctFields.Location = New System.Drawing.Point(368, 80)
		Me.ListSelctFields.Name = "ListSelctFields"
		Me.ListSelctFields.OcxState = CType(resources.GetObject("ListSelctFields.OcxState"), System.Windows.Forms.AxHost.State)
		Me.ListSelctFields.Size = New System.Drawing.Size(249, 161)
		Me.ListSelctFields.TabIndex = 1
		Me.ListSelctFields.View = System.Windows.Forms.View.Details
		Me.ListSelctFields.SmallImageList = Me.ilSmall.ImageList
		Me.ListSelctFields.Columns.Add("Fields", 150)
		Me.ListSelctFields.Columns.Add("Table", 90)
		Me.listAvaibleFields.Location = New System.Drawing.Point(8, 80)
		Me.listAvaibleFields.Name = "listAvaibleFields"
		Me.listAvaibleFields.OcxState = CType(resources.GetObject("listAvaibleFields.OcxState"), System.Windows.Forms.AxHost.State)
		Me.listAvaibleFields.Size = New System.Drawing.Size(257, 161)
		Me.listAvaibleFields.TabIndex = 2
		Me.listAvaibleFields.View = System.Windows.Forms.View.Details
		Me.listAvaibleFields.SmallImageList = Me.ilSmall.ImageList
		Me.listAvaibleFields.Columns.Add("Fields", 155)
		Me.listAvaibleFields.Columns.Add("Table", 90)
		Me.ilSmall.Enabled = True
		Me.ilSmall.Location = New System.Drawing.Point(0, 0)
		Me.ilSmall.Name = "ilSmall"
		Me.ilSmall.OcxState = CType(resources.GetObject("ilSmall.OcxState"), System.Windows.Forms.AxHost.State)
		Me.ilSmall.Size = New System.Drawing.Size(38, 38)
		Me.ilSmall.TabIndex = 13
		Me.ilSmall.BlankImages = 1
		Me.lblSorted.BackColor = System.Drawing.Color.Transparent
		Me.lblSorted.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSorted.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSorted.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.lblSorted.Location = New System.Drawing.Point(368, 48)
		Me.lblSorted.Name = "lblSorted"
		Me.lblSorted.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSorted.Size = New System.Drawing.Size(249, 25)
		Me.lblSorted.TabIndex = 7
		Me.lblSorted.Text = "Label1"
		Me.lblSelectfield.BackColor = System.Drawing.Color.Transparent
		Me.lblSelectfield.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSelectfield.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSelectfield.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.lblSelectfield.Location = New System.Drawing.Point(16, 48)
		Me.lblSelectfield.Name = "lblSelectfield"
		Me.lblSelectfield.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSelectfield.Size = New System.Drawing.Size(249, 25)
		Me.lblSelectfield.TabIndex = 6
		Me.lblSelectfield.Text = "Label1"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(33, Byte), Integer))
		Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.ClientSize = New System.Drawing.Size(634, 370)
		Me.ControlBox = False
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.cmdOk)
		Me.Controls.Add(Me.frmOrder)
		Me.Controls.Add(Me.cmdSelect)
		Me.Controls.Add(Me.CmdDeSelectAll)
		Me.Controls.Add(Me.cmdDeSelect)
		Me.Controls.Add(Me.cmdSelectAll)
		Me.Controls.Add(Me.ListSelctFields)
		Me.Controls.Add(Me.listAvaibleFields)
		Me.Controls.Add(Me.ilSmall)
		Me.Controls.Add(Me.lblSorted)
		Me.Controls.Add(Me.lblSelectfield)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmSetOrd"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Form2"
		Me.frmOrder.ResumeLayout(False)
		CType(Me.ListSelctFields, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.listAvaibleFields, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ilSmall, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
