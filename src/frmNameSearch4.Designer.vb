<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNameSearch4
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
	Public CommonDialog1Save As System.Windows.Forms.SaveFileDialog
	Public WithEvents cmdSave As System.Windows.Forms.Button
	Public WithEvents cmdBack As System.Windows.Forms.Button
	Public WithEvents lblRecSelct As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNameSearch4))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CommonDialog1Save = New System.Windows.Forms.SaveFileDialog
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdBack = New System.Windows.Forms.Button
        Me.lblRecSelct = New System.Windows.Forms.Label
        Me.datGridResult = New System.Windows.Forms.DataGridView
        CType(Me.datGridResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSave.Location = New System.Drawing.Point(312, 322)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSave.Size = New System.Drawing.Size(185, 25)
        Me.cmdSave.TabIndex = 1
        Me.cmdSave.Text = "Command2"
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'cmdBack
        '
        Me.cmdBack.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBack.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBack.Location = New System.Drawing.Point(209, 322)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBack.Size = New System.Drawing.Size(97, 25)
        Me.cmdBack.TabIndex = 0
        Me.cmdBack.Text = "Command1"
        Me.cmdBack.UseVisualStyleBackColor = False
        '
        'lblRecSelct
        '
        Me.lblRecSelct.BackColor = System.Drawing.Color.Transparent
        Me.lblRecSelct.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRecSelct.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecSelct.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblRecSelct.Location = New System.Drawing.Point(8, 9)
        Me.lblRecSelct.Name = "lblRecSelct"
        Me.lblRecSelct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRecSelct.Size = New System.Drawing.Size(489, 33)
        Me.lblRecSelct.TabIndex = 2
        Me.lblRecSelct.Text = "Label1"
        '
        'datGridResult
        '
        Me.datGridResult.AllowUserToAddRows = False
        Me.datGridResult.AllowUserToDeleteRows = False
        Me.datGridResult.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.datGridResult.Location = New System.Drawing.Point(11, 35)
        Me.datGridResult.Name = "datGridResult"
        Me.datGridResult.ReadOnly = True
        Me.datGridResult.Size = New System.Drawing.Size(483, 281)
        Me.datGridResult.TabIndex = 4
        '
        'frmNameSearch4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(506, 420)
        Me.Controls.Add(Me.datGridResult)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdBack)
        Me.Controls.Add(Me.lblRecSelct)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MinimizeBox = False
        Me.Name = "frmNameSearch4"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form2"
        CType(Me.datGridResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents datGridResult As System.Windows.Forms.DataGridView
#End Region 
End Class
