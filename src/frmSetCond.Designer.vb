<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmSetCond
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
	Public WithEvents cmdAdd As System.Windows.Forms.Button
	Public WithEvents MSFlexGrid1 As AxMSFlexGridLib.AxMSFlexGrid
	Public WithEvents cmbAndOr As System.Windows.Forms.ComboBox
	Public WithEvents cmdClear As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdSelectfromList As System.Windows.Forms.Button
	Public WithEvents txtValue As System.Windows.Forms.TextBox
	Public WithEvents cmbCriter As System.Windows.Forms.ComboBox
	Public WithEvents cmbFields As System.Windows.Forms.ComboBox
	Public WithEvents lblAndOr As System.Windows.Forms.Label
	Public WithEvents LblAddCond As System.Windows.Forms.Label
	Public WithEvents lblValue As System.Windows.Forms.Label
	Public WithEvents lblCriter As System.Windows.Forms.Label
	Public WithEvents lblFields As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetCond))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.cmdAdd = New System.Windows.Forms.Button
		Me.MSFlexGrid1 = New AxMSFlexGridLib.AxMSFlexGrid
		Me.cmbAndOr = New System.Windows.Forms.ComboBox
		Me.cmdClear = New System.Windows.Forms.Button
		Me.cmdOK = New System.Windows.Forms.Button
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdSelectfromList = New System.Windows.Forms.Button
		Me.txtValue = New System.Windows.Forms.TextBox
		Me.cmbCriter = New System.Windows.Forms.ComboBox
		Me.cmbFields = New System.Windows.Forms.ComboBox
		Me.lblAndOr = New System.Windows.Forms.Label
		Me.LblAddCond = New System.Windows.Forms.Label
		Me.lblValue = New System.Windows.Forms.Label
		Me.lblCriter = New System.Windows.Forms.Label
		Me.lblFields = New System.Windows.Forms.Label
		CType(Me.MSFlexGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.cmdAdd.BackColor = System.Drawing.SystemColors.Control
		Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdAdd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdAdd.Location = New System.Drawing.Point(21, 357)
		Me.cmdAdd.Name = "cmdAdd"
		Me.cmdAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdAdd.Size = New System.Drawing.Size(76, 25)
		Me.cmdAdd.TabIndex = 14
		Me.cmdAdd.Text = "Command2"
		Me.cmdAdd.UseVisualStyleBackColor = False
		Me.MSFlexGrid1.Location = New System.Drawing.Point(16, 111)
		Me.MSFlexGrid1.Name = "MSFlexGrid1"
		Me.MSFlexGrid1.OcxState = CType(resources.GetObject("MSFlexGrid1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.MSFlexGrid1.Size = New System.Drawing.Size(600, 127)
		Me.MSFlexGrid1.TabIndex = 13
		Me.MSFlexGrid1.Cols = 6
		Me.MSFlexGrid1.FixedRows = 1
		Me.MSFlexGrid1.Rows = 2
		Me.cmbAndOr.BackColor = System.Drawing.SystemColors.Window
		Me.cmbAndOr.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbAndOr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbAndOr.Enabled = False
		Me.cmbAndOr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbAndOr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbAndOr.Location = New System.Drawing.Point(16, 46)
		Me.cmbAndOr.Name = "cmbAndOr"
		Me.cmbAndOr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbAndOr.Size = New System.Drawing.Size(81, 21)
		Me.cmbAndOr.TabIndex = 11
		Me.cmdClear.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClear.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClear.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClear.Location = New System.Drawing.Point(105, 357)
		Me.cmdClear.Name = "cmdClear"
		Me.cmdClear.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClear.Size = New System.Drawing.Size(76, 25)
		Me.cmdClear.TabIndex = 10
		Me.cmdClear.Text = "Command2"
		Me.cmdClear.UseVisualStyleBackColor = False
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(437, 357)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(81, 25)
		Me.cmdOK.TabIndex = 8
		Me.cmdOK.Text = "Command1"
		Me.cmdOK.UseVisualStyleBackColor = False
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(525, 357)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(81, 25)
		Me.cmdCancel.TabIndex = 7
		Me.cmdCancel.Text = "Command1"
		Me.cmdCancel.UseVisualStyleBackColor = False
		Me.cmdSelectfromList.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSelectfromList.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSelectfromList.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSelectfromList.Location = New System.Drawing.Point(464, 78)
		Me.cmdSelectfromList.Name = "cmdSelectfromList"
		Me.cmdSelectfromList.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSelectfromList.Size = New System.Drawing.Size(153, 25)
		Me.cmdSelectfromList.TabIndex = 6
		Me.cmdSelectfromList.Text = "Command1"
		Me.cmdSelectfromList.UseVisualStyleBackColor = False
		Me.txtValue.AcceptsReturn = True
		Me.txtValue.BackColor = System.Drawing.SystemColors.Window
		Me.txtValue.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtValue.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtValue.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtValue.Location = New System.Drawing.Point(464, 46)
		Me.txtValue.MaxLength = 0
		Me.txtValue.Name = "txtValue"
		Me.txtValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtValue.Size = New System.Drawing.Size(153, 23)
		Me.txtValue.TabIndex = 5
		Me.cmbCriter.BackColor = System.Drawing.SystemColors.Window
		Me.cmbCriter.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbCriter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbCriter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbCriter.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbCriter.Location = New System.Drawing.Point(296, 46)
		Me.cmbCriter.Name = "cmbCriter"
		Me.cmbCriter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbCriter.Size = New System.Drawing.Size(153, 21)
		Me.cmbCriter.TabIndex = 3
		Me.cmbFields.BackColor = System.Drawing.SystemColors.Window
		Me.cmbFields.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbFields.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbFields.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbFields.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbFields.Location = New System.Drawing.Point(120, 46)
		Me.cmbFields.Name = "cmbFields"
		Me.cmbFields.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbFields.Size = New System.Drawing.Size(153, 21)
		Me.cmbFields.TabIndex = 1
		Me.lblAndOr.BackColor = System.Drawing.Color.Transparent
		Me.lblAndOr.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAndOr.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.lblAndOr.Location = New System.Drawing.Point(16, 22)
		Me.lblAndOr.Name = "lblAndOr"
		Me.lblAndOr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblAndOr.Size = New System.Drawing.Size(89, 17)
		Me.lblAndOr.TabIndex = 12
		Me.lblAndOr.Text = "Label1"
		Me.LblAddCond.BackColor = System.Drawing.Color.Transparent
		Me.LblAddCond.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblAddCond.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.LblAddCond.Location = New System.Drawing.Point(16, 82)
		Me.LblAddCond.Name = "LblAddCond"
		Me.LblAddCond.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblAddCond.Size = New System.Drawing.Size(433, 17)
		Me.LblAddCond.TabIndex = 9
		Me.LblAddCond.Text = "Label1"
		Me.lblValue.BackColor = System.Drawing.Color.Transparent
		Me.lblValue.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblValue.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.lblValue.Location = New System.Drawing.Point(483, 22)
		Me.lblValue.Name = "lblValue"
		Me.lblValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblValue.Size = New System.Drawing.Size(97, 17)
		Me.lblValue.TabIndex = 4
		Me.lblValue.Text = "Label1"
		Me.lblCriter.BackColor = System.Drawing.Color.Transparent
		Me.lblCriter.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCriter.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.lblCriter.Location = New System.Drawing.Point(296, 22)
		Me.lblCriter.Name = "lblCriter"
		Me.lblCriter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCriter.Size = New System.Drawing.Size(97, 17)
		Me.lblCriter.TabIndex = 2
		Me.lblCriter.Text = "Label1"
		Me.lblFields.BackColor = System.Drawing.Color.Transparent
		Me.lblFields.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblFields.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.lblFields.Location = New System.Drawing.Point(128, 22)
		Me.lblFields.Name = "lblFields"
		Me.lblFields.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblFields.Size = New System.Drawing.Size(89, 17)
		Me.lblFields.TabIndex = 0
		Me.lblFields.Text = "Label1"
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(33, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(684, 394)
		Me.ControlBox = False
		Me.Controls.Add(Me.cmdAdd)
		Me.Controls.Add(Me.MSFlexGrid1)
		Me.Controls.Add(Me.cmbAndOr)
		Me.Controls.Add(Me.cmdClear)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.cmdSelectfromList)
		Me.Controls.Add(Me.txtValue)
		Me.Controls.Add(Me.cmbCriter)
		Me.Controls.Add(Me.cmbFields)
		Me.Controls.Add(Me.lblAndOr)
		Me.Controls.Add(Me.LblAddCond)
		Me.Controls.Add(Me.lblValue)
		Me.Controls.Add(Me.lblCriter)
		Me.Controls.Add(Me.lblFields)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "frmSetCond"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Form2"
		CType(Me.MSFlexGrid1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
