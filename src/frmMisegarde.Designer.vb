<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMisegarde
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
	Public WithEvents VScroll1 As System.Windows.Forms.VScrollBar
    Public WithEvents txtMisegarde As System.Windows.Forms.RichTextBox
    Public WithEvents cmdRefusal As System.Windows.Forms.Button
    Public WithEvents cmdAccept As System.Windows.Forms.Button
    Public WithEvents LblEntente As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMisegarde))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.VScroll1 = New System.Windows.Forms.VScrollBar
		Me.txtMisegarde = New System.Windows.Forms.RichTextBox
		Me.cmdRefusal = New System.Windows.Forms.Button
		Me.cmdAccept = New System.Windows.Forms.Button
		Me.LblEntente = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.VScroll1.Cursor = System.Windows.Forms.Cursors.Default
		Me.VScroll1.LargeChange = 1
		Me.VScroll1.Location = New System.Drawing.Point(530, 21)
		Me.VScroll1.Maximum = 32767
		Me.VScroll1.Name = "VScroll1"
		Me.VScroll1.Size = New System.Drawing.Size(17, 233)
		Me.VScroll1.TabIndex = 4
		Me.VScroll1.TabStop = True
		Me.txtMisegarde.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtMisegarde.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMisegarde.Location = New System.Drawing.Point(10, 21)
		Me.txtMisegarde.Name = "txtMisegarde"
		Me.txtMisegarde.ReadOnly = True
		Me.txtMisegarde.Size = New System.Drawing.Size(537, 233)
		Me.txtMisegarde.TabIndex = 3
		Me.txtMisegarde.Text = ""
		Me.cmdRefusal.BackColor = System.Drawing.SystemColors.Control
		Me.cmdRefusal.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdRefusal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdRefusal.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdRefusal.Location = New System.Drawing.Point(418, 270)
		Me.cmdRefusal.Name = "cmdRefusal"
		Me.cmdRefusal.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdRefusal.Size = New System.Drawing.Size(129, 25)
		Me.cmdRefusal.TabIndex = 1
		Me.cmdRefusal.Text = "Command2"
		Me.cmdRefusal.UseVisualStyleBackColor = False
		Me.cmdAccept.BackColor = System.Drawing.SystemColors.Control
		Me.cmdAccept.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdAccept.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdAccept.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdAccept.Location = New System.Drawing.Point(16, 270)
		Me.cmdAccept.Name = "cmdAccept"
		Me.cmdAccept.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdAccept.Size = New System.Drawing.Size(121, 25)
		Me.cmdAccept.TabIndex = 0
		Me.cmdAccept.Text = "Command1"
		Me.cmdAccept.UseVisualStyleBackColor = False
		Me.LblEntente.BackColor = System.Drawing.Color.Transparent
		Me.LblEntente.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblEntente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LblEntente.ForeColor = System.Drawing.SystemColors.HighlightText
		Me.LblEntente.Location = New System.Drawing.Point(16, 8)
		Me.LblEntente.Name = "LblEntente"
		Me.LblEntente.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblEntente.Size = New System.Drawing.Size(481, 33)
		Me.LblEntente.TabIndex = 2
		Me.LblEntente.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(95, Byte), Integer))
		Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
		Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
		Me.ClientSize = New System.Drawing.Size(559, 333)
		Me.ControlBox = False
		Me.Controls.Add(VScroll1)
		Me.Controls.Add(txtMisegarde)
		Me.Controls.Add(cmdRefusal)
		Me.Controls.Add(cmdAccept)
		Me.Controls.Add(LblEntente)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(336, 355)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmMisegarde"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Text"
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
