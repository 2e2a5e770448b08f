<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFind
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
    Public WithEvents chkSearch As System.Windows.Forms.CheckBox
    Public WithEvents chkMatchCase As System.Windows.Forms.CheckBox
    Public WithEvents txtCond As System.Windows.Forms.TextBox
    Public WithEvents cmbFields As System.Windows.Forms.ComboBox
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cmdFind As System.Windows.Forms.Button
    Public WithEvents lblLookfor As System.Windows.Forms.Label
    Public WithEvents lblFields As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.chkSearch = New System.Windows.Forms.CheckBox
        Me.chkMatchCase = New System.Windows.Forms.CheckBox
        Me.txtCond = New System.Windows.Forms.TextBox
        Me.cmbFields = New System.Windows.Forms.ComboBox
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdFind = New System.Windows.Forms.Button
        Me.lblLookfor = New System.Windows.Forms.Label
        Me.lblFields = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'chkSearch
        '
        Me.chkSearch.BackColor = System.Drawing.Color.Transparent
        Me.chkSearch.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSearch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSearch.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.chkSearch.Location = New System.Drawing.Point(8, 120)
        Me.chkSearch.Name = "chkSearch"
        Me.chkSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSearch.Size = New System.Drawing.Size(201, 17)
        Me.chkSearch.TabIndex = 7
        Me.chkSearch.Text = "Check1"
        Me.chkSearch.UseVisualStyleBackColor = False
        '
        'chkMatchCase
        '
        Me.chkMatchCase.BackColor = System.Drawing.Color.Transparent
        Me.chkMatchCase.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMatchCase.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMatchCase.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.chkMatchCase.Location = New System.Drawing.Point(8, 104)
        Me.chkMatchCase.Name = "chkMatchCase"
        Me.chkMatchCase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMatchCase.Size = New System.Drawing.Size(201, 17)
        Me.chkMatchCase.TabIndex = 6
        Me.chkMatchCase.Text = "Check1"
        Me.chkMatchCase.UseVisualStyleBackColor = False
        '
        'txtCond
        '
        Me.txtCond.AcceptsReturn = True
        Me.txtCond.BackColor = System.Drawing.SystemColors.Window
        Me.txtCond.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCond.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCond.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCond.Location = New System.Drawing.Point(152, 60)
        Me.txtCond.MaxLength = 0
        Me.txtCond.Name = "txtCond"
        Me.txtCond.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCond.Size = New System.Drawing.Size(241, 21)
        Me.txtCond.TabIndex = 0
        '
        'cmbFields
        '
        Me.cmbFields.BackColor = System.Drawing.SystemColors.Window
        Me.cmbFields.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbFields.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFields.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFields.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbFields.Location = New System.Drawing.Point(152, 24)
        Me.cmbFields.Name = "cmbFields"
        Me.cmbFields.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbFields.Size = New System.Drawing.Size(241, 21)
        Me.cmbFields.TabIndex = 4
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(256, 153)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(89, 25)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "Command2"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdFind
        '
        Me.cmdFind.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFind.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFind.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFind.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFind.Location = New System.Drawing.Point(82, 153)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFind.Size = New System.Drawing.Size(89, 25)
        Me.cmdFind.TabIndex = 1
        Me.cmdFind.Text = "Command1"
        Me.cmdFind.UseVisualStyleBackColor = False
        '
        'lblLookfor
        '
        Me.lblLookfor.BackColor = System.Drawing.Color.Transparent
        Me.lblLookfor.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLookfor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLookfor.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblLookfor.Location = New System.Drawing.Point(8, 64)
        Me.lblLookfor.Name = "lblLookfor"
        Me.lblLookfor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLookfor.Size = New System.Drawing.Size(121, 17)
        Me.lblLookfor.TabIndex = 5
        Me.lblLookfor.Text = "Label1"
        '
        'lblFields
        '
        Me.lblFields.BackColor = System.Drawing.Color.Transparent
        Me.lblFields.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFields.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFields.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblFields.Location = New System.Drawing.Point(8, 32)
        Me.lblFields.Name = "lblFields"
        Me.lblFields.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFields.Size = New System.Drawing.Size(121, 17)
        Me.lblFields.TabIndex = 3
        Me.lblFields.Text = "Label1"
        '
        'frmFind
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(411, 213)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkSearch)
        Me.Controls.Add(Me.chkMatchCase)
        Me.Controls.Add(Me.txtCond)
        Me.Controls.Add(Me.cmbFields)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.lblLookfor)
        Me.Controls.Add(Me.lblFields)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFind"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
