<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChart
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
	Public WithEvents _Check1_10 As System.Windows.Forms.CheckBox
	Public WithEvents _Check1_12 As System.Windows.Forms.CheckBox
	Public WithEvents _Check1_8 As System.Windows.Forms.CheckBox
	Public WithEvents _Check1_13 As System.Windows.Forms.CheckBox
	Public WithEvents _Check1_11 As System.Windows.Forms.CheckBox
	Public WithEvents _Check1_9 As System.Windows.Forms.CheckBox
	Public WithEvents _Check1_7 As System.Windows.Forms.CheckBox
	Public WithEvents _Check1_5 As System.Windows.Forms.CheckBox
	Public WithEvents _Check1_6 As System.Windows.Forms.CheckBox
	Public WithEvents _Check1_4 As System.Windows.Forms.CheckBox
	Public WithEvents _Check1_3 As System.Windows.Forms.CheckBox
	Public WithEvents _Check1_2 As System.Windows.Forms.CheckBox
	Public WithEvents _Check1_1 As System.Windows.Forms.CheckBox
	Public WithEvents _Check1_0 As System.Windows.Forms.CheckBox
	Public WithEvents Line6 As System.Windows.Forms.Label
	Public WithEvents Line36 As System.Windows.Forms.Label
	Public WithEvents Line33 As System.Windows.Forms.Label
	Public WithEvents Line32 As System.Windows.Forms.Label
	Public WithEvents Line30 As System.Windows.Forms.Label
	Public WithEvents Line29 As System.Windows.Forms.Label
	Public WithEvents Line28 As System.Windows.Forms.Label
	Public WithEvents Line27 As System.Windows.Forms.Label
	Public WithEvents Line26 As System.Windows.Forms.Label
	Public WithEvents Line25 As System.Windows.Forms.Label
	Public WithEvents Line24 As System.Windows.Forms.Label
	Public WithEvents Line7 As System.Windows.Forms.Label
	Public WithEvents Line23 As System.Windows.Forms.Label
	Public WithEvents Line22 As System.Windows.Forms.Label
	Public WithEvents Line21 As System.Windows.Forms.Label
	Public WithEvents Line20 As System.Windows.Forms.Label
	Public WithEvents Line19 As System.Windows.Forms.Label
	Public WithEvents Line18 As System.Windows.Forms.Label
	Public WithEvents Line17 As System.Windows.Forms.Label
	Public WithEvents Line16 As System.Windows.Forms.Label
	Public WithEvents Line15 As System.Windows.Forms.Label
	Public WithEvents Line13 As System.Windows.Forms.Label
	Public WithEvents Line12 As System.Windows.Forms.Label
	Public WithEvents Line11 As System.Windows.Forms.Label
	Public WithEvents Line9 As System.Windows.Forms.Label
	Public WithEvents Line8 As System.Windows.Forms.Label
	Public WithEvents Line5 As System.Windows.Forms.Label
	Public WithEvents Line4 As System.Windows.Forms.Label
	Public WithEvents Line3 As System.Windows.Forms.Label
	Public WithEvents Line2 As System.Windows.Forms.Label
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents Check1 As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me._Check1_10 = New System.Windows.Forms.CheckBox
		Me._Check1_12 = New System.Windows.Forms.CheckBox
		Me._Check1_8 = New System.Windows.Forms.CheckBox
		Me._Check1_13 = New System.Windows.Forms.CheckBox
		Me._Check1_11 = New System.Windows.Forms.CheckBox
		Me._Check1_9 = New System.Windows.Forms.CheckBox
		Me._Check1_7 = New System.Windows.Forms.CheckBox
		Me._Check1_5 = New System.Windows.Forms.CheckBox
		Me._Check1_6 = New System.Windows.Forms.CheckBox
		Me._Check1_4 = New System.Windows.Forms.CheckBox
		Me._Check1_3 = New System.Windows.Forms.CheckBox
		Me._Check1_2 = New System.Windows.Forms.CheckBox
		Me._Check1_1 = New System.Windows.Forms.CheckBox
		Me._Check1_0 = New System.Windows.Forms.CheckBox
		Me.Line6 = New System.Windows.Forms.Label
		Me.Line36 = New System.Windows.Forms.Label
		Me.Line33 = New System.Windows.Forms.Label
		Me.Line32 = New System.Windows.Forms.Label
		Me.Line30 = New System.Windows.Forms.Label
		Me.Line29 = New System.Windows.Forms.Label
		Me.Line28 = New System.Windows.Forms.Label
		Me.Line27 = New System.Windows.Forms.Label
		Me.Line26 = New System.Windows.Forms.Label
		Me.Line25 = New System.Windows.Forms.Label
		Me.Line24 = New System.Windows.Forms.Label
		Me.Line7 = New System.Windows.Forms.Label
		Me.Line23 = New System.Windows.Forms.Label
		Me.Line22 = New System.Windows.Forms.Label
		Me.Line21 = New System.Windows.Forms.Label
		Me.Line20 = New System.Windows.Forms.Label
		Me.Line19 = New System.Windows.Forms.Label
		Me.Line18 = New System.Windows.Forms.Label
		Me.Line17 = New System.Windows.Forms.Label
		Me.Line16 = New System.Windows.Forms.Label
		Me.Line15 = New System.Windows.Forms.Label
		Me.Line13 = New System.Windows.Forms.Label
		Me.Line12 = New System.Windows.Forms.Label
		Me.Line11 = New System.Windows.Forms.Label
		Me.Line9 = New System.Windows.Forms.Label
		Me.Line8 = New System.Windows.Forms.Label
		Me.Line5 = New System.Windows.Forms.Label
		Me.Line4 = New System.Windows.Forms.Label
		Me.Line3 = New System.Windows.Forms.Label
		Me.Line2 = New System.Windows.Forms.Label
		Me.Line1 = New System.Windows.Forms.Label
		Me.Check1 = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		CType(Me.Check1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'_Check1_10
		'
		Me._Check1_10.Appearance = System.Windows.Forms.Appearance.Button
		Me._Check1_10.BackColor = System.Drawing.SystemColors.Control
		Me._Check1_10.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check1_10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Check1_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1.SetIndex(Me._Check1_10, CType(10, Short))
		Me._Check1_10.Location = New System.Drawing.Point(40, 220)
		Me._Check1_10.Name = "_Check1_10"
		Me._Check1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check1_10.Size = New System.Drawing.Size(49, 20)
		Me._Check1_10.TabIndex = 13
		Me._Check1_10.Text = "DPL"
		Me._Check1_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._Check1_10.UseVisualStyleBackColor = False
		'
		'_Check1_12
		'
		Me._Check1_12.Appearance = System.Windows.Forms.Appearance.Button
		Me._Check1_12.BackColor = System.Drawing.SystemColors.Control
		Me._Check1_12.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check1_12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Check1_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1.SetIndex(Me._Check1_12, CType(12, Short))
		Me._Check1_12.Location = New System.Drawing.Point(143, 220)
		Me._Check1_12.Name = "_Check1_12"
		Me._Check1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check1_12.Size = New System.Drawing.Size(49, 20)
		Me._Check1_12.TabIndex = 12
		Me._Check1_12.Text = "DA"
		Me._Check1_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._Check1_12.UseVisualStyleBackColor = False
		'
		'_Check1_8
		'
		Me._Check1_8.Appearance = System.Windows.Forms.Appearance.Button
		Me._Check1_8.BackColor = System.Drawing.SystemColors.Control
		Me._Check1_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check1_8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Check1_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1.SetIndex(Me._Check1_8, CType(8, Short))
		Me._Check1_8.Location = New System.Drawing.Point(276, 186)
		Me._Check1_8.Name = "_Check1_8"
		Me._Check1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check1_8.Size = New System.Drawing.Size(64, 34)
		Me._Check1_8.TabIndex = 11
		Me._Check1_8.Text = "POPCTR/RA"
		Me._Check1_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._Check1_8.UseVisualStyleBackColor = False
		'
		'_Check1_13
		'
		Me._Check1_13.Appearance = System.Windows.Forms.Appearance.Button
		Me._Check1_13.BackColor = System.Drawing.SystemColors.Control
		Me._Check1_13.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check1_13.Enabled = False
		Me._Check1_13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Check1_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1.SetIndex(Me._Check1_13, CType(13, Short))
		Me._Check1_13.Location = New System.Drawing.Point(8, 257)
		Me._Check1_13.Name = "_Check1_13"
		Me._Check1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check1_13.Size = New System.Drawing.Size(337, 20)
		Me._Check1_13.TabIndex = 10
		Me._Check1_13.Text = "DB"
		Me._Check1_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._Check1_13.UseVisualStyleBackColor = False
		'
		'_Check1_11
		'
		Me._Check1_11.Appearance = System.Windows.Forms.Appearance.Button
		Me._Check1_11.BackColor = System.Drawing.SystemColors.Control
		Me._Check1_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check1_11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Check1_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1.SetIndex(Me._Check1_11, CType(11, Short))
		Me._Check1_11.Location = New System.Drawing.Point(184, 144)
		Me._Check1_11.Name = "_Check1_11"
		Me._Check1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check1_11.Size = New System.Drawing.Size(49, 20)
		Me._Check1_11.TabIndex = 9
		Me._Check1_11.Text = "CT"
		Me._Check1_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._Check1_11.UseVisualStyleBackColor = False
		'
		'_Check1_9
		'
		Me._Check1_9.Appearance = System.Windows.Forms.Appearance.Button
		Me._Check1_9.BackColor = System.Drawing.SystemColors.Control
		Me._Check1_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check1_9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Check1_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1.SetIndex(Me._Check1_9, CType(9, Short))
		Me._Check1_9.Location = New System.Drawing.Point(112, 144)
		Me._Check1_9.Name = "_Check1_9"
		Me._Check1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check1_9.Size = New System.Drawing.Size(49, 20)
		Me._Check1_9.TabIndex = 8
		Me._Check1_9.Text = "CSD"
		Me._Check1_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._Check1_9.UseVisualStyleBackColor = False
		'
		'_Check1_7
		'
		Me._Check1_7.Appearance = System.Windows.Forms.Appearance.Button
		Me._Check1_7.BackColor = System.Drawing.SystemColors.Control
		Me._Check1_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check1_7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Check1_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1.SetIndex(Me._Check1_7, CType(7, Short))
		Me._Check1_7.Location = New System.Drawing.Point(208, 190)
		Me._Check1_7.Name = "_Check1_7"
		Me._Check1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check1_7.Size = New System.Drawing.Size(64, 20)
		Me._Check1_7.TabIndex = 7
		Me._Check1_7.Text = "POPCTR"
		Me._Check1_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._Check1_7.UseVisualStyleBackColor = False
		'
		'_Check1_5
		'
		Me._Check1_5.Appearance = System.Windows.Forms.Appearance.Button
		Me._Check1_5.BackColor = System.Drawing.SystemColors.Control
		Me._Check1_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check1_5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Check1_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1.SetIndex(Me._Check1_5, CType(5, Short))
		Me._Check1_5.Location = New System.Drawing.Point(235, 68)
		Me._Check1_5.Name = "_Check1_5"
		Me._Check1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check1_5.Size = New System.Drawing.Size(89, 34)
		Me._Check1_5.TabIndex = 6
		Me._Check1_5.Text = " CMA/CA And Non CMA/CA"
		Me._Check1_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._Check1_5.UseVisualStyleBackColor = False
		'
		'_Check1_6
		'
		Me._Check1_6.Appearance = System.Windows.Forms.Appearance.Button
		Me._Check1_6.BackColor = System.Drawing.SystemColors.Control
		Me._Check1_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check1_6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Check1_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1.SetIndex(Me._Check1_6, CType(6, Short))
		Me._Check1_6.Location = New System.Drawing.Point(64, 112)
		Me._Check1_6.Name = "_Check1_6"
		Me._Check1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check1_6.Size = New System.Drawing.Size(49, 20)
		Me._Check1_6.TabIndex = 5
		Me._Check1_6.Text = "CCS"
		Me._Check1_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._Check1_6.UseVisualStyleBackColor = False
		'
		'_Check1_4
		'
		Me._Check1_4.Appearance = System.Windows.Forms.Appearance.Button
		Me._Check1_4.BackColor = System.Drawing.SystemColors.Control
		Me._Check1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check1_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Check1_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1.SetIndex(Me._Check1_4, CType(4, Short))
		Me._Check1_4.Location = New System.Drawing.Point(164, 72)
		Me._Check1_4.Name = "_Check1_4"
		Me._Check1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check1_4.Size = New System.Drawing.Size(62, 20)
		Me._Check1_4.TabIndex = 4
		Me._Check1_4.Text = "CMA/CA"
		Me._Check1_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._Check1_4.UseVisualStyleBackColor = False
		'
		'_Check1_3
		'
		Me._Check1_3.Appearance = System.Windows.Forms.Appearance.Button
		Me._Check1_3.BackColor = System.Drawing.SystemColors.Control
		Me._Check1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check1_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Check1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1.SetIndex(Me._Check1_3, CType(3, Short))
		Me._Check1_3.Location = New System.Drawing.Point(112, 72)
		Me._Check1_3.Name = "_Check1_3"
		Me._Check1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check1_3.Size = New System.Drawing.Size(41, 20)
		Me._Check1_3.TabIndex = 3
		Me._Check1_3.Text = "ER"
		Me._Check1_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._Check1_3.UseVisualStyleBackColor = False
		'
		'_Check1_2
		'
		Me._Check1_2.Appearance = System.Windows.Forms.Appearance.Button
		Me._Check1_2.BackColor = System.Drawing.SystemColors.Control
		Me._Check1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check1_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Check1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1.SetIndex(Me._Check1_2, CType(2, Short))
		Me._Check1_2.Location = New System.Drawing.Point(64, 72)
		Me._Check1_2.Name = "_Check1_2"
		Me._Check1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check1_2.Size = New System.Drawing.Size(41, 20)
		Me._Check1_2.TabIndex = 2
		Me._Check1_2.Text = "CD"
		Me._Check1_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._Check1_2.UseVisualStyleBackColor = False
		'
		'_Check1_1
		'
		Me._Check1_1.Appearance = System.Windows.Forms.Appearance.Button
		Me._Check1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Check1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check1_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Check1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Check1.SetIndex(Me._Check1_1, CType(1, Short))
		Me._Check1_1.Location = New System.Drawing.Point(8, 72)
		Me._Check1_1.Name = "_Check1_1"
		Me._Check1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check1_1.Size = New System.Drawing.Size(49, 20)
		Me._Check1_1.TabIndex = 1
		Me._Check1_1.Text = "FED"
		Me._Check1_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._Check1_1.UseVisualStyleBackColor = False
		'
		'_Check1_0
		'
		Me._Check1_0.Appearance = System.Windows.Forms.Appearance.Button
		Me._Check1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Check1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Check1_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Check1_0.ForeColor = System.Drawing.SystemColors.MenuText
		Me.Check1.SetIndex(Me._Check1_0, CType(0, Short))
		Me._Check1_0.Location = New System.Drawing.Point(136, 16)
		Me._Check1_0.Name = "_Check1_0"
		Me._Check1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Check1_0.Size = New System.Drawing.Size(105, 33)
		Me._Check1_0.TabIndex = 0
		Me._Check1_0.Text = "PROV/TERR"
		Me._Check1_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._Check1_0.UseVisualStyleBackColor = False
		'
		'Line6
		'
		Me.Line6.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Line6.Location = New System.Drawing.Point(336, 24)
		Me.Line6.Name = "Line6"
		Me.Line6.Size = New System.Drawing.Size(2, 156)
		Me.Line6.TabIndex = 14
		'
		'Line36
		'
		Me.Line36.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Line36.Location = New System.Drawing.Point(168, 230)
		Me.Line36.Name = "Line36"
		Me.Line36.Size = New System.Drawing.Size(2, 32)
		Me.Line36.TabIndex = 15
		'
		'Line33
		'
		Me.Line33.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Line33.Location = New System.Drawing.Point(136, 194)
		Me.Line33.Name = "Line33"
		Me.Line33.Size = New System.Drawing.Size(60, 2)
		Me.Line33.TabIndex = 16
		'
		'Line32
		'
		Me.Line32.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Line32.Location = New System.Drawing.Point(136, 160)
		Me.Line32.Name = "Line32"
		Me.Line32.Size = New System.Drawing.Size(2, 36)
		Me.Line32.TabIndex = 17
		'
		'Line30
		'
		Me.Line30.BackColor = System.Drawing.SystemColors.ControlLight
		Me.Line30.Location = New System.Drawing.Point(342, 181)
		Me.Line30.Name = "Line30"
		Me.Line30.Size = New System.Drawing.Size(2, 44)
		Me.Line30.TabIndex = 18
		'
		'Line29
		'
		Me.Line29.BackColor = System.Drawing.SystemColors.ControlLight
		Me.Line29.Location = New System.Drawing.Point(203, 223)
		Me.Line29.Name = "Line29"
		Me.Line29.Size = New System.Drawing.Size(140, 2)
		Me.Line29.TabIndex = 19
		'
		'Line28
		'
		Me.Line28.BackColor = System.Drawing.SystemColors.ControlLight
		Me.Line28.Location = New System.Drawing.Point(205, 181)
		Me.Line28.Name = "Line28"
		Me.Line28.Size = New System.Drawing.Size(139, 2)
		Me.Line28.TabIndex = 20
		'
		'Line27
		'
		Me.Line27.BackColor = System.Drawing.SystemColors.ControlLight
		Me.Line27.Location = New System.Drawing.Point(203, 181)
		Me.Line27.Name = "Line27"
		Me.Line27.Size = New System.Drawing.Size(2, 44)
		Me.Line27.TabIndex = 21
		'
		'Line26
		'
		Me.Line26.BackColor = System.Drawing.SystemColors.ControlLight
		Me.Line26.Location = New System.Drawing.Point(328, 64)
		Me.Line26.Name = "Line26"
		Me.Line26.Size = New System.Drawing.Size(2, 42)
		Me.Line26.TabIndex = 22
		'
		'Line25
		'
		Me.Line25.BackColor = System.Drawing.SystemColors.ControlLight
		Me.Line25.Location = New System.Drawing.Point(160, 104)
		Me.Line25.Name = "Line25"
		Me.Line25.Size = New System.Drawing.Size(168, 2)
		Me.Line25.TabIndex = 23
		'
		'Line24
		'
		Me.Line24.BackColor = System.Drawing.SystemColors.ControlLight
		Me.Line24.Location = New System.Drawing.Point(160, 64)
		Me.Line24.Name = "Line24"
		Me.Line24.Size = New System.Drawing.Size(168, 2)
		Me.Line24.TabIndex = 24
		'
		'Line7
		'
		Me.Line7.BackColor = System.Drawing.SystemColors.ControlLight
		Me.Line7.Location = New System.Drawing.Point(160, 64)
		Me.Line7.Name = "Line7"
		Me.Line7.Size = New System.Drawing.Size(2, 40)
		Me.Line7.TabIndex = 25
		'
		'Line23
		'
		Me.Line23.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Line23.Location = New System.Drawing.Point(195, 160)
		Me.Line23.Name = "Line23"
		Me.Line23.Size = New System.Drawing.Size(2, 36)
		Me.Line23.TabIndex = 26
		'
		'Line22
		'
		Me.Line22.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Line22.Location = New System.Drawing.Point(32, 88)
		Me.Line22.Name = "Line22"
		Me.Line22.Size = New System.Drawing.Size(2, 170)
		Me.Line22.TabIndex = 27
		'
		'Line21
		'
		Me.Line21.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Line21.Location = New System.Drawing.Point(290, 224)
		Me.Line21.Name = "Line21"
		Me.Line21.Size = New System.Drawing.Size(2, 44)
		Me.Line21.TabIndex = 28
		'
		'Line20
		'
		Me.Line20.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Line20.Location = New System.Drawing.Point(208, 104)
		Me.Line20.Name = "Line20"
		Me.Line20.Size = New System.Drawing.Size(2, 50)
		Me.Line20.TabIndex = 29
		'
		'Line19
		'
		Me.Line19.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Line19.Location = New System.Drawing.Point(88, 152)
		Me.Line19.Name = "Line19"
		Me.Line19.Size = New System.Drawing.Size(72, 2)
		Me.Line19.TabIndex = 30
		'
		'Line18
		'
		Me.Line18.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Line18.Location = New System.Drawing.Point(88, 128)
		Me.Line18.Name = "Line18"
		Me.Line18.Size = New System.Drawing.Size(2, 24)
		Me.Line18.TabIndex = 31
		'
		'Line17
		'
		Me.Line17.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Line17.Location = New System.Drawing.Point(152, 152)
		Me.Line17.Name = "Line17"
		Me.Line17.Size = New System.Drawing.Size(24, 2)
		Me.Line17.TabIndex = 32
		'
		'Line16
		'
		Me.Line16.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Line16.Location = New System.Drawing.Point(176, 104)
		Me.Line16.Name = "Line16"
		Me.Line16.Size = New System.Drawing.Size(2, 50)
		Me.Line16.TabIndex = 33
		'
		'Line15
		'
		Me.Line15.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Line15.Location = New System.Drawing.Point(59, 228)
		Me.Line15.Name = "Line15"
		Me.Line15.Size = New System.Drawing.Size(2, 30)
		Me.Line15.TabIndex = 34
		'
		'Line13
		'
		Me.Line13.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Line13.Location = New System.Drawing.Point(136, 88)
		Me.Line13.Name = "Line13"
		Me.Line13.Size = New System.Drawing.Size(2, 56)
		Me.Line13.TabIndex = 36
		'
		'Line12
		'
		Me.Line12.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Line12.Location = New System.Drawing.Point(88, 88)
		Me.Line12.Name = "Line12"
		Me.Line12.Size = New System.Drawing.Size(2, 24)
		Me.Line12.TabIndex = 37
		'
		'Line11
		'
		Me.Line11.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Line11.Location = New System.Drawing.Point(224, 40)
		Me.Line11.Name = "Line11"
		Me.Line11.Size = New System.Drawing.Size(2, 24)
		Me.Line11.TabIndex = 38
		'
		'Line9
		'
		Me.Line9.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Line9.Location = New System.Drawing.Point(288, 104)
		Me.Line9.Name = "Line9"
		Me.Line9.Size = New System.Drawing.Size(2, 76)
		Me.Line9.TabIndex = 39
		'
		'Line8
		'
		Me.Line8.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Line8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Line8.Location = New System.Drawing.Point(240, 24)
		Me.Line8.Name = "Line8"
		Me.Line8.Size = New System.Drawing.Size(96, 2)
		Me.Line8.TabIndex = 40
		'
		'Line5
		'
		Me.Line5.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Line5.Location = New System.Drawing.Point(128, 40)
		Me.Line5.Name = "Line5"
		Me.Line5.Size = New System.Drawing.Size(2, 32)
		Me.Line5.TabIndex = 41
		'
		'Line4
		'
		Me.Line4.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Line4.Location = New System.Drawing.Point(88, 40)
		Me.Line4.Name = "Line4"
		Me.Line4.Size = New System.Drawing.Size(2, 32)
		Me.Line4.TabIndex = 42
		'
		'Line3
		'
		Me.Line3.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Line3.Location = New System.Drawing.Point(88, 40)
		Me.Line3.Name = "Line3"
		Me.Line3.Size = New System.Drawing.Size(88, 2)
		Me.Line3.TabIndex = 43
		'
		'Line2
		'
		Me.Line2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Line2.Location = New System.Drawing.Point(32, 24)
		Me.Line2.Name = "Line2"
		Me.Line2.Size = New System.Drawing.Size(2, 48)
		Me.Line2.TabIndex = 44
		'
		'Line1
		'
		Me.Line1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Line1.Location = New System.Drawing.Point(32, 24)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(184, 2)
		Me.Line1.TabIndex = 45
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Label1.Location = New System.Drawing.Point(59, 33)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(100, 2)
		Me.Label1.TabIndex = 46
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Label2.Location = New System.Drawing.Point(59, 34)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(2, 185)
		Me.Label2.TabIndex = 47
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.Label3.Location = New System.Drawing.Point(168, 194)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(2, 35)
		Me.Label3.TabIndex = 48
		'
		'frmChart
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(33, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(349, 286)
		Me.ControlBox = False
		Me.Controls.Add(Me._Check1_10)
		Me.Controls.Add(Me._Check1_12)
		Me.Controls.Add(Me._Check1_8)
		Me.Controls.Add(Me._Check1_13)
		Me.Controls.Add(Me._Check1_11)
		Me.Controls.Add(Me._Check1_9)
		Me.Controls.Add(Me._Check1_7)
		Me.Controls.Add(Me._Check1_5)
		Me.Controls.Add(Me._Check1_6)
		Me.Controls.Add(Me._Check1_4)
		Me.Controls.Add(Me._Check1_3)
		Me.Controls.Add(Me._Check1_2)
		Me.Controls.Add(Me._Check1_1)
		Me.Controls.Add(Me._Check1_0)
		Me.Controls.Add(Me.Line6)
		Me.Controls.Add(Me.Line36)
		Me.Controls.Add(Me.Line33)
		Me.Controls.Add(Me.Line32)
		Me.Controls.Add(Me.Line30)
		Me.Controls.Add(Me.Line29)
		Me.Controls.Add(Me.Line28)
		Me.Controls.Add(Me.Line27)
		Me.Controls.Add(Me.Line26)
		Me.Controls.Add(Me.Line25)
		Me.Controls.Add(Me.Line24)
		Me.Controls.Add(Me.Line7)
		Me.Controls.Add(Me.Line23)
		Me.Controls.Add(Me.Line22)
		Me.Controls.Add(Me.Line21)
		Me.Controls.Add(Me.Line20)
		Me.Controls.Add(Me.Line19)
		Me.Controls.Add(Me.Line18)
		Me.Controls.Add(Me.Line17)
		Me.Controls.Add(Me.Line16)
		Me.Controls.Add(Me.Line15)
		Me.Controls.Add(Me.Line13)
		Me.Controls.Add(Me.Line12)
		Me.Controls.Add(Me.Line11)
		Me.Controls.Add(Me.Line9)
		Me.Controls.Add(Me.Line8)
		Me.Controls.Add(Me.Line5)
		Me.Controls.Add(Me.Line4)
		Me.Controls.Add(Me.Line3)
		Me.Controls.Add(Me.Line2)
		Me.Controls.Add(Me.Line1)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label3)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(18, 51)
		Me.Name = "frmChart"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Form1"
		CType(Me.Check1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
#End Region 
End Class
