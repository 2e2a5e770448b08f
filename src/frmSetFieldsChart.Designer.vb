<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmSetFieldsChart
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
	Public WithEvents cmdSelectAll As System.Windows.Forms.Button
	Public WithEvents cmdDeSelect As System.Windows.Forms.Button
	Public WithEvents CmdDeSelectAll As System.Windows.Forms.Button
	Public WithEvents cmdSelect As System.Windows.Forms.Button
	Public WithEvents cmdOk As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents lblSelectfield As System.Windows.Forms.Label
	Public WithEvents lblSorted As System.Windows.Forms.Label
	Public WithEvents ilSmall As AxComctlLib.AxImageList
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetFieldsChart))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdSelectAll = New System.Windows.Forms.Button
        Me.cmdDeSelect = New System.Windows.Forms.Button
        Me.CmdDeSelectAll = New System.Windows.Forms.Button
        Me.cmdSelect = New System.Windows.Forms.Button
        Me.cmdOk = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.lblSelectfield = New System.Windows.Forms.Label
        Me.lblSorted = New System.Windows.Forms.Label
        Me.ilSmall = New AxComctlLib.AxImageList
        Me.listAvaibleFields2 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.listSelctFields2 = New System.Windows.Forms.ListView
        CType(Me.ilSmall, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdSelectAll
        '
        Me.cmdSelectAll.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectAll.Location = New System.Drawing.Point(296, 120)
        Me.cmdSelectAll.Name = "cmdSelectAll"
        Me.cmdSelectAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectAll.Size = New System.Drawing.Size(49, 25)
        Me.cmdSelectAll.TabIndex = 5
        Me.cmdSelectAll.Text = ">>"
        Me.cmdSelectAll.UseVisualStyleBackColor = False
        '
        'cmdDeSelect
        '
        Me.cmdDeSelect.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDeSelect.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDeSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDeSelect.Location = New System.Drawing.Point(296, 176)
        Me.cmdDeSelect.Name = "cmdDeSelect"
        Me.cmdDeSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDeSelect.Size = New System.Drawing.Size(49, 25)
        Me.cmdDeSelect.TabIndex = 4
        Me.cmdDeSelect.Text = "<"
        Me.cmdDeSelect.UseVisualStyleBackColor = False
        '
        'CmdDeSelectAll
        '
        Me.CmdDeSelectAll.BackColor = System.Drawing.SystemColors.Control
        Me.CmdDeSelectAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdDeSelectAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdDeSelectAll.Location = New System.Drawing.Point(296, 208)
        Me.CmdDeSelectAll.Name = "CmdDeSelectAll"
        Me.CmdDeSelectAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdDeSelectAll.Size = New System.Drawing.Size(49, 25)
        Me.CmdDeSelectAll.TabIndex = 3
        Me.CmdDeSelectAll.Text = "<<"
        Me.CmdDeSelectAll.UseVisualStyleBackColor = False
        '
        'cmdSelect
        '
        Me.cmdSelect.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelect.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelect.Location = New System.Drawing.Point(296, 88)
        Me.cmdSelect.Name = "cmdSelect"
        Me.cmdSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelect.Size = New System.Drawing.Size(49, 25)
        Me.cmdSelect.TabIndex = 2
        Me.cmdSelect.Text = ">"
        Me.cmdSelect.UseVisualStyleBackColor = False
        '
        'cmdOk
        '
        Me.cmdOk.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOk.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOk.Location = New System.Drawing.Point(416, 280)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOk.Size = New System.Drawing.Size(81, 25)
        Me.cmdOk.TabIndex = 1
        Me.cmdOk.Text = "Command1"
        Me.cmdOk.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(520, 280)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(81, 25)
        Me.cmdCancel.TabIndex = 0
        Me.cmdCancel.Text = "Command1"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'lblSelectfield
        '
        Me.lblSelectfield.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectfield.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSelectfield.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectfield.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblSelectfield.Location = New System.Drawing.Point(16, 48)
        Me.lblSelectfield.Name = "lblSelectfield"
        Me.lblSelectfield.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSelectfield.Size = New System.Drawing.Size(249, 25)
        Me.lblSelectfield.TabIndex = 9
        Me.lblSelectfield.Text = "Label1"
        '
        'lblSorted
        '
        Me.lblSorted.BackColor = System.Drawing.Color.Transparent
        Me.lblSorted.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSorted.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSorted.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblSorted.Location = New System.Drawing.Point(368, 48)
        Me.lblSorted.Name = "lblSorted"
        Me.lblSorted.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSorted.Size = New System.Drawing.Size(249, 25)
        Me.lblSorted.TabIndex = 8
        Me.lblSorted.Text = "Label1"
        '
        'ilSmall
        '
        Me.ilSmall.Enabled = True
        Me.ilSmall.Location = New System.Drawing.Point(0, 0)
        Me.ilSmall.Name = "ilSmall"
        Me.ilSmall.OcxState = CType(resources.GetObject("ilSmall.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ilSmall.Size = New System.Drawing.Size(38, 38)
        Me.ilSmall.TabIndex = 10
        '
        'listAvaibleFields2
        '
        Me.listAvaibleFields2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader4})
        Me.listAvaibleFields2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.listAvaibleFields2.Location = New System.Drawing.Point(8, 80)
        Me.listAvaibleFields2.Name = "listAvaibleFields2"
        Me.listAvaibleFields2.Size = New System.Drawing.Size(257, 161)
        Me.listAvaibleFields2.TabIndex = 11
        Me.listAvaibleFields2.UseCompatibleStateImageBehavior = False
        Me.listAvaibleFields2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Field"
        Me.ColumnHeader1.Width = 128
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Table"
        Me.ColumnHeader4.Width = 128
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Field"
        Me.ColumnHeader2.Width = 124
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Table"
        Me.ColumnHeader3.Width = 124
        '
        'listSelctFields2
        '
        Me.listSelctFields2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3})
        Me.listSelctFields2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.listSelctFields2.Location = New System.Drawing.Point(368, 80)
        Me.listSelctFields2.Name = "listSelctFields2"
        Me.listSelctFields2.Size = New System.Drawing.Size(249, 161)
        Me.listSelctFields2.TabIndex = 12
        Me.listSelctFields2.UseCompatibleStateImageBehavior = False
        Me.listSelctFields2.View = System.Windows.Forms.View.Details
        '
        'frmSetFieldsChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(627, 316)
        Me.ControlBox = False
        Me.Controls.Add(Me.listSelctFields2)
        Me.Controls.Add(Me.listAvaibleFields2)
        Me.Controls.Add(Me.cmdSelectAll)
        Me.Controls.Add(Me.cmdDeSelect)
        Me.Controls.Add(Me.CmdDeSelectAll)
        Me.Controls.Add(Me.cmdSelect)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.lblSelectfield)
        Me.Controls.Add(Me.lblSorted)
        Me.Controls.Add(Me.ilSmall)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetFieldsChart"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        CType(Me.ilSmall, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents listAvaibleFields2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents listSelctFields2 As System.Windows.Forms.ListView
#End Region
End Class
