<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSltReport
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
	Public WithEvents cmdSelect As System.Windows.Forms.Button
	Public WithEvents CmdCancel As System.Windows.Forms.Button
	Public WithEvents _opbChoix_0 As System.Windows.Forms.RadioButton
	Public WithEvents _opbChoix_1 As System.Windows.Forms.RadioButton
	Public WithEvents _opbChoix_2 As System.Windows.Forms.RadioButton
	Public WithEvents _opbChoix_3 As System.Windows.Forms.RadioButton
	Public WithEvents _opbChoix_4 As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents opbChoix As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdSelect = New System.Windows.Forms.Button
        Me.CmdCancel = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me._opbChoix_0 = New System.Windows.Forms.RadioButton
        Me._opbChoix_1 = New System.Windows.Forms.RadioButton
        Me._opbChoix_2 = New System.Windows.Forms.RadioButton
        Me._opbChoix_3 = New System.Windows.Forms.RadioButton
        Me._opbChoix_4 = New System.Windows.Forms.RadioButton
        Me.opbChoix = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Frame1.SuspendLayout()
        CType(Me.opbChoix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdSelect
        '
        Me.cmdSelect.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelect.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelect.Location = New System.Drawing.Point(196, 232)
        Me.cmdSelect.Name = "cmdSelect"
        Me.cmdSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelect.Size = New System.Drawing.Size(137, 25)
        Me.cmdSelect.TabIndex = 2
        Me.cmdSelect.Text = "Select Area..."
        Me.cmdSelect.UseVisualStyleBackColor = False
        '
        'CmdCancel
        '
        Me.CmdCancel.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.CmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdCancel.Location = New System.Drawing.Point(351, 232)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdCancel.Size = New System.Drawing.Size(81, 25)
        Me.CmdCancel.TabIndex = 1
        Me.CmdCancel.Text = "Cancel"
        Me.CmdCancel.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.Frame1.Controls.Add(Me._opbChoix_0)
        Me.Frame1.Controls.Add(Me._opbChoix_1)
        Me.Frame1.Controls.Add(Me._opbChoix_2)
        Me.Frame1.Controls.Add(Me._opbChoix_3)
        Me.Frame1.Controls.Add(Me._opbChoix_4)
        Me.Frame1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Frame1.Location = New System.Drawing.Point(39, 12)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(393, 201)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Select one of the reports"
        '
        '_opbChoix_0
        '
        Me._opbChoix_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(33, Byte), Integer))
        Me._opbChoix_0.Checked = True
        Me._opbChoix_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._opbChoix_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._opbChoix_0.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.opbChoix.SetIndex(Me._opbChoix_0, CType(0, Short))
        Me._opbChoix_0.Location = New System.Drawing.Point(32, 40)
        Me._opbChoix_0.Name = "_opbChoix_0"
        Me._opbChoix_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opbChoix_0.Size = New System.Drawing.Size(329, 17)
        Me._opbChoix_0.TabIndex = 7
        Me._opbChoix_0.TabStop = True
        Me._opbChoix_0.Text = "CMA/CA: EA Reference list by CT"
        Me._opbChoix_0.UseVisualStyleBackColor = False
        '
        '_opbChoix_1
        '
        Me._opbChoix_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(33, Byte), Integer))
        Me._opbChoix_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._opbChoix_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._opbChoix_1.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.opbChoix.SetIndex(Me._opbChoix_1, CType(1, Short))
        Me._opbChoix_1.Location = New System.Drawing.Point(32, 72)
        Me._opbChoix_1.Name = "_opbChoix_1"
        Me._opbChoix_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opbChoix_1.Size = New System.Drawing.Size(345, 17)
        Me._opbChoix_1.TabIndex = 6
        Me._opbChoix_1.TabStop = True
        Me._opbChoix_1.UseVisualStyleBackColor = False
        '
        '_opbChoix_2
        '
        Me._opbChoix_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(33, Byte), Integer))
        Me._opbChoix_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._opbChoix_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._opbChoix_2.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.opbChoix.SetIndex(Me._opbChoix_2, CType(2, Short))
        Me._opbChoix_2.Location = New System.Drawing.Point(32, 104)
        Me._opbChoix_2.Name = "_opbChoix_2"
        Me._opbChoix_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opbChoix_2.Size = New System.Drawing.Size(329, 17)
        Me._opbChoix_2.TabIndex = 5
        Me._opbChoix_2.TabStop = True
        Me._opbChoix_2.Text = "CD: EA reference list by CSD"
        Me._opbChoix_2.UseVisualStyleBackColor = False
        '
        '_opbChoix_3
        '
        Me._opbChoix_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(33, Byte), Integer))
        Me._opbChoix_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._opbChoix_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._opbChoix_3.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.opbChoix.SetIndex(Me._opbChoix_3, CType(3, Short))
        Me._opbChoix_3.Location = New System.Drawing.Point(32, 136)
        Me._opbChoix_3.Name = "_opbChoix_3"
        Me._opbChoix_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opbChoix_3.Size = New System.Drawing.Size(329, 17)
        Me._opbChoix_3.TabIndex = 4
        Me._opbChoix_3.TabStop = True
        Me._opbChoix_3.UseVisualStyleBackColor = False
        '
        '_opbChoix_4
        '
        Me._opbChoix_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(33, Byte), Integer))
        Me._opbChoix_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._opbChoix_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._opbChoix_4.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.opbChoix.SetIndex(Me._opbChoix_4, CType(4, Short))
        Me._opbChoix_4.Location = New System.Drawing.Point(32, 168)
        Me._opbChoix_4.Name = "_opbChoix_4"
        Me._opbChoix_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._opbChoix_4.Size = New System.Drawing.Size(321, 17)
        Me._opbChoix_4.TabIndex = 3
        Me._opbChoix_4.TabStop = True
        Me._opbChoix_4.UseVisualStyleBackColor = False
        '
        'frmSltReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.CancelButton = Me.CmdCancel
        Me.ClientSize = New System.Drawing.Size(470, 297)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdSelect)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSltReport"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "test"
        Me.Frame1.ResumeLayout(False)
        CType(Me.opbChoix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
