<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNameSearch2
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
	Public WithEvents _optLevel_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optLevel_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optLevel_2 As System.Windows.Forms.RadioButton
	Public WithEvents _optLevel_3 As System.Windows.Forms.RadioButton
	Public WithEvents _optLevel_4 As System.Windows.Forms.RadioButton
	Public WithEvents _optLevel_5 As System.Windows.Forms.RadioButton
	Public WithEvents _optLevel_6 As System.Windows.Forms.RadioButton
	Public WithEvents _optLevel_7 As System.Windows.Forms.RadioButton
	Public WithEvents _optLevel_8 As System.Windows.Forms.RadioButton
	Public WithEvents _optLevel_9 As System.Windows.Forms.RadioButton
	Public WithEvents _optLevel_10 As System.Windows.Forms.RadioButton
	Public WithEvents _optLevel_11 As System.Windows.Forms.RadioButton
	Public WithEvents _optLevel_12 As System.Windows.Forms.RadioButton
	Public WithEvents _optLevel_13 As System.Windows.Forms.RadioButton
	Public WithEvents _optLevel_14 As System.Windows.Forms.RadioButton
	Public WithEvents _optLevel_15 As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.Panel
	Public WithEvents txtLoc As System.Windows.Forms.TextBox
	Public WithEvents cmdNext As System.Windows.Forms.Button
	Public WithEvents cmdBack As System.Windows.Forms.Button
	Public WithEvents txtNameselected As System.Windows.Forms.Label
	Public WithEvents lblLoc As System.Windows.Forms.Label
	Public WithEvents lblLevel As System.Windows.Forms.Label
	Public WithEvents lblSelected As System.Windows.Forms.Label
	Public WithEvents optLevel As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.Panel
        Me._optLevel_0 = New System.Windows.Forms.RadioButton
        Me._optLevel_1 = New System.Windows.Forms.RadioButton
        Me._optLevel_2 = New System.Windows.Forms.RadioButton
        Me._optLevel_3 = New System.Windows.Forms.RadioButton
        Me._optLevel_4 = New System.Windows.Forms.RadioButton
        Me._optLevel_5 = New System.Windows.Forms.RadioButton
        Me._optLevel_6 = New System.Windows.Forms.RadioButton
        Me._optLevel_7 = New System.Windows.Forms.RadioButton
        Me._optLevel_8 = New System.Windows.Forms.RadioButton
        Me._optLevel_9 = New System.Windows.Forms.RadioButton
        Me._optLevel_10 = New System.Windows.Forms.RadioButton
        Me._optLevel_11 = New System.Windows.Forms.RadioButton
        Me._optLevel_12 = New System.Windows.Forms.RadioButton
        Me._optLevel_13 = New System.Windows.Forms.RadioButton
        Me._optLevel_14 = New System.Windows.Forms.RadioButton
        Me._optLevel_15 = New System.Windows.Forms.RadioButton
        Me.txtLoc = New System.Windows.Forms.TextBox
        Me.cmdNext = New System.Windows.Forms.Button
        Me.cmdBack = New System.Windows.Forms.Button
        Me.txtNameselected = New System.Windows.Forms.Label
        Me.lblLoc = New System.Windows.Forms.Label
        Me.lblLevel = New System.Windows.Forms.Label
        Me.lblSelected = New System.Windows.Forms.Label
        Me.optLevel = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Frame1.SuspendLayout()
        CType(Me.optLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.Frame1.Controls.Add(Me._optLevel_0)
        Me.Frame1.Controls.Add(Me._optLevel_1)
        Me.Frame1.Controls.Add(Me._optLevel_2)
        Me.Frame1.Controls.Add(Me._optLevel_3)
        Me.Frame1.Controls.Add(Me._optLevel_4)
        Me.Frame1.Controls.Add(Me._optLevel_5)
        Me.Frame1.Controls.Add(Me._optLevel_6)
        Me.Frame1.Controls.Add(Me._optLevel_7)
        Me.Frame1.Controls.Add(Me._optLevel_8)
        Me.Frame1.Controls.Add(Me._optLevel_9)
        Me.Frame1.Controls.Add(Me._optLevel_10)
        Me.Frame1.Controls.Add(Me._optLevel_11)
        Me.Frame1.Controls.Add(Me._optLevel_12)
        Me.Frame1.Controls.Add(Me._optLevel_13)
        Me.Frame1.Controls.Add(Me._optLevel_14)
        Me.Frame1.Controls.Add(Me._optLevel_15)
        Me.Frame1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Frame1.Location = New System.Drawing.Point(8, 138)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(617, 201)
        Me.Frame1.TabIndex = 7
        '
        '_optLevel_0
        '
        Me._optLevel_0.BackColor = System.Drawing.SystemColors.Control
        Me._optLevel_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLevel_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optLevel_0.ForeColor = System.Drawing.SystemColors.MenuText
        Me.optLevel.SetIndex(Me._optLevel_0, CType(0, Short))
        Me._optLevel_0.Location = New System.Drawing.Point(8, 9)
        Me._optLevel_0.Name = "_optLevel_0"
        Me._optLevel_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLevel_0.Size = New System.Drawing.Size(313, 17)
        Me._optLevel_0.TabIndex = 23
        Me._optLevel_0.TabStop = True
        Me._optLevel_0.Text = "Option1"
        Me._optLevel_0.UseVisualStyleBackColor = False
        '
        '_optLevel_1
        '
        Me._optLevel_1.BackColor = System.Drawing.SystemColors.Control
        Me._optLevel_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLevel_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optLevel_1.ForeColor = System.Drawing.SystemColors.MenuText
        Me.optLevel.SetIndex(Me._optLevel_1, CType(1, Short))
        Me._optLevel_1.Location = New System.Drawing.Point(8, 32)
        Me._optLevel_1.Name = "_optLevel_1"
        Me._optLevel_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLevel_1.Size = New System.Drawing.Size(313, 17)
        Me._optLevel_1.TabIndex = 22
        Me._optLevel_1.TabStop = True
        Me._optLevel_1.Text = "Option1"
        Me._optLevel_1.UseVisualStyleBackColor = False
        '
        '_optLevel_2
        '
        Me._optLevel_2.BackColor = System.Drawing.SystemColors.Control
        Me._optLevel_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLevel_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optLevel_2.ForeColor = System.Drawing.SystemColors.MenuText
        Me.optLevel.SetIndex(Me._optLevel_2, CType(2, Short))
        Me._optLevel_2.Location = New System.Drawing.Point(8, 56)
        Me._optLevel_2.Name = "_optLevel_2"
        Me._optLevel_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLevel_2.Size = New System.Drawing.Size(313, 17)
        Me._optLevel_2.TabIndex = 21
        Me._optLevel_2.TabStop = True
        Me._optLevel_2.Text = "Option1"
        Me._optLevel_2.UseVisualStyleBackColor = False
        '
        '_optLevel_3
        '
        Me._optLevel_3.BackColor = System.Drawing.SystemColors.Control
        Me._optLevel_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLevel_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optLevel_3.ForeColor = System.Drawing.SystemColors.MenuText
        Me.optLevel.SetIndex(Me._optLevel_3, CType(3, Short))
        Me._optLevel_3.Location = New System.Drawing.Point(8, 80)
        Me._optLevel_3.Name = "_optLevel_3"
        Me._optLevel_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLevel_3.Size = New System.Drawing.Size(313, 17)
        Me._optLevel_3.TabIndex = 20
        Me._optLevel_3.TabStop = True
        Me._optLevel_3.Text = "Option1"
        Me._optLevel_3.UseVisualStyleBackColor = False
        '
        '_optLevel_4
        '
        Me._optLevel_4.BackColor = System.Drawing.SystemColors.Control
        Me._optLevel_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLevel_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optLevel_4.ForeColor = System.Drawing.SystemColors.MenuText
        Me.optLevel.SetIndex(Me._optLevel_4, CType(4, Short))
        Me._optLevel_4.Location = New System.Drawing.Point(8, 104)
        Me._optLevel_4.Name = "_optLevel_4"
        Me._optLevel_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLevel_4.Size = New System.Drawing.Size(313, 17)
        Me._optLevel_4.TabIndex = 19
        Me._optLevel_4.TabStop = True
        Me._optLevel_4.Text = "Option1"
        Me._optLevel_4.UseVisualStyleBackColor = False
        '
        '_optLevel_5
        '
        Me._optLevel_5.BackColor = System.Drawing.SystemColors.Control
        Me._optLevel_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLevel_5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optLevel_5.ForeColor = System.Drawing.SystemColors.MenuText
        Me.optLevel.SetIndex(Me._optLevel_5, CType(5, Short))
        Me._optLevel_5.Location = New System.Drawing.Point(8, 128)
        Me._optLevel_5.Name = "_optLevel_5"
        Me._optLevel_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLevel_5.Size = New System.Drawing.Size(313, 17)
        Me._optLevel_5.TabIndex = 18
        Me._optLevel_5.TabStop = True
        Me._optLevel_5.Text = "Option1"
        Me._optLevel_5.UseVisualStyleBackColor = False
        '
        '_optLevel_6
        '
        Me._optLevel_6.BackColor = System.Drawing.SystemColors.Control
        Me._optLevel_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLevel_6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optLevel_6.ForeColor = System.Drawing.SystemColors.MenuText
        Me.optLevel.SetIndex(Me._optLevel_6, CType(6, Short))
        Me._optLevel_6.Location = New System.Drawing.Point(8, 152)
        Me._optLevel_6.Name = "_optLevel_6"
        Me._optLevel_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLevel_6.Size = New System.Drawing.Size(313, 17)
        Me._optLevel_6.TabIndex = 17
        Me._optLevel_6.TabStop = True
        Me._optLevel_6.Text = "Option1"
        Me._optLevel_6.UseVisualStyleBackColor = False
        '
        '_optLevel_7
        '
        Me._optLevel_7.BackColor = System.Drawing.SystemColors.Control
        Me._optLevel_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLevel_7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optLevel_7.ForeColor = System.Drawing.SystemColors.MenuText
        Me.optLevel.SetIndex(Me._optLevel_7, CType(7, Short))
        Me._optLevel_7.Location = New System.Drawing.Point(8, 176)
        Me._optLevel_7.Name = "_optLevel_7"
        Me._optLevel_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLevel_7.Size = New System.Drawing.Size(313, 17)
        Me._optLevel_7.TabIndex = 16
        Me._optLevel_7.TabStop = True
        Me._optLevel_7.Text = "Option1"
        Me._optLevel_7.UseVisualStyleBackColor = False
        '
        '_optLevel_8
        '
        Me._optLevel_8.BackColor = System.Drawing.SystemColors.Control
        Me._optLevel_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLevel_8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optLevel_8.ForeColor = System.Drawing.SystemColors.MenuText
        Me.optLevel.SetIndex(Me._optLevel_8, CType(8, Short))
        Me._optLevel_8.Location = New System.Drawing.Point(344, 8)
        Me._optLevel_8.Name = "_optLevel_8"
        Me._optLevel_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLevel_8.Size = New System.Drawing.Size(273, 17)
        Me._optLevel_8.TabIndex = 15
        Me._optLevel_8.TabStop = True
        Me._optLevel_8.Text = "Option1"
        Me._optLevel_8.UseVisualStyleBackColor = False
        '
        '_optLevel_9
        '
        Me._optLevel_9.BackColor = System.Drawing.SystemColors.Control
        Me._optLevel_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLevel_9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optLevel_9.ForeColor = System.Drawing.SystemColors.MenuText
        Me.optLevel.SetIndex(Me._optLevel_9, CType(9, Short))
        Me._optLevel_9.Location = New System.Drawing.Point(344, 32)
        Me._optLevel_9.Name = "_optLevel_9"
        Me._optLevel_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLevel_9.Size = New System.Drawing.Size(273, 17)
        Me._optLevel_9.TabIndex = 14
        Me._optLevel_9.TabStop = True
        Me._optLevel_9.Text = "Option1"
        Me._optLevel_9.UseVisualStyleBackColor = False
        '
        '_optLevel_10
        '
        Me._optLevel_10.BackColor = System.Drawing.SystemColors.Control
        Me._optLevel_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLevel_10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optLevel_10.ForeColor = System.Drawing.SystemColors.MenuText
        Me.optLevel.SetIndex(Me._optLevel_10, CType(10, Short))
        Me._optLevel_10.Location = New System.Drawing.Point(344, 56)
        Me._optLevel_10.Name = "_optLevel_10"
        Me._optLevel_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLevel_10.Size = New System.Drawing.Size(273, 17)
        Me._optLevel_10.TabIndex = 13
        Me._optLevel_10.TabStop = True
        Me._optLevel_10.Text = "Option1"
        Me._optLevel_10.UseVisualStyleBackColor = False
        '
        '_optLevel_11
        '
        Me._optLevel_11.BackColor = System.Drawing.SystemColors.Control
        Me._optLevel_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLevel_11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optLevel_11.ForeColor = System.Drawing.SystemColors.MenuText
        Me.optLevel.SetIndex(Me._optLevel_11, CType(11, Short))
        Me._optLevel_11.Location = New System.Drawing.Point(344, 80)
        Me._optLevel_11.Name = "_optLevel_11"
        Me._optLevel_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLevel_11.Size = New System.Drawing.Size(273, 17)
        Me._optLevel_11.TabIndex = 12
        Me._optLevel_11.TabStop = True
        Me._optLevel_11.Text = "Option1"
        Me._optLevel_11.UseVisualStyleBackColor = False
        '
        '_optLevel_12
        '
        Me._optLevel_12.BackColor = System.Drawing.SystemColors.Control
        Me._optLevel_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLevel_12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optLevel_12.ForeColor = System.Drawing.SystemColors.MenuText
        Me.optLevel.SetIndex(Me._optLevel_12, CType(12, Short))
        Me._optLevel_12.Location = New System.Drawing.Point(344, 104)
        Me._optLevel_12.Name = "_optLevel_12"
        Me._optLevel_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLevel_12.Size = New System.Drawing.Size(273, 17)
        Me._optLevel_12.TabIndex = 11
        Me._optLevel_12.TabStop = True
        Me._optLevel_12.Text = "Option1"
        Me._optLevel_12.UseVisualStyleBackColor = False
        '
        '_optLevel_13
        '
        Me._optLevel_13.BackColor = System.Drawing.SystemColors.Control
        Me._optLevel_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLevel_13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optLevel_13.ForeColor = System.Drawing.SystemColors.MenuText
        Me.optLevel.SetIndex(Me._optLevel_13, CType(13, Short))
        Me._optLevel_13.Location = New System.Drawing.Point(344, 128)
        Me._optLevel_13.Name = "_optLevel_13"
        Me._optLevel_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLevel_13.Size = New System.Drawing.Size(273, 17)
        Me._optLevel_13.TabIndex = 10
        Me._optLevel_13.TabStop = True
        Me._optLevel_13.Text = "Option1"
        Me._optLevel_13.UseVisualStyleBackColor = False
        '
        '_optLevel_14
        '
        Me._optLevel_14.BackColor = System.Drawing.SystemColors.Control
        Me._optLevel_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLevel_14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optLevel_14.ForeColor = System.Drawing.SystemColors.MenuText
        Me.optLevel.SetIndex(Me._optLevel_14, CType(14, Short))
        Me._optLevel_14.Location = New System.Drawing.Point(344, 152)
        Me._optLevel_14.Name = "_optLevel_14"
        Me._optLevel_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLevel_14.Size = New System.Drawing.Size(273, 17)
        Me._optLevel_14.TabIndex = 9
        Me._optLevel_14.TabStop = True
        Me._optLevel_14.Text = "Option1"
        Me._optLevel_14.UseVisualStyleBackColor = False
        '
        '_optLevel_15
        '
        Me._optLevel_15.BackColor = System.Drawing.SystemColors.Control
        Me._optLevel_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._optLevel_15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optLevel_15.ForeColor = System.Drawing.SystemColors.MenuText
        Me.optLevel.SetIndex(Me._optLevel_15, CType(15, Short))
        Me._optLevel_15.Location = New System.Drawing.Point(344, 176)
        Me._optLevel_15.Name = "_optLevel_15"
        Me._optLevel_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optLevel_15.Size = New System.Drawing.Size(273, 17)
        Me._optLevel_15.TabIndex = 8
        Me._optLevel_15.TabStop = True
        Me._optLevel_15.Text = "Option1"
        Me._optLevel_15.UseVisualStyleBackColor = False
        '
        'txtLoc
        '
        Me.txtLoc.AcceptsReturn = True
        Me.txtLoc.BackColor = System.Drawing.SystemColors.Window
        Me.txtLoc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLoc.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLoc.Location = New System.Drawing.Point(256, 61)
        Me.txtLoc.MaxLength = 0
        Me.txtLoc.Name = "txtLoc"
        Me.txtLoc.ReadOnly = True
        Me.txtLoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLoc.Size = New System.Drawing.Size(369, 23)
        Me.txtLoc.TabIndex = 5
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNext.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNext.Location = New System.Drawing.Point(528, 355)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNext.Size = New System.Drawing.Size(97, 25)
        Me.cmdNext.TabIndex = 3
        Me.cmdNext.Text = "Command2"
        Me.cmdNext.UseVisualStyleBackColor = False
        '
        'cmdBack
        '
        Me.cmdBack.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBack.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBack.Location = New System.Drawing.Point(408, 355)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBack.Size = New System.Drawing.Size(97, 25)
        Me.cmdBack.TabIndex = 2
        Me.cmdBack.Text = "Command1"
        Me.cmdBack.UseVisualStyleBackColor = False
        '
        'txtNameselected
        '
        Me.txtNameselected.BackColor = System.Drawing.Color.Transparent
        Me.txtNameselected.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtNameselected.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameselected.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.txtNameselected.Location = New System.Drawing.Point(176, 16)
        Me.txtNameselected.Name = "txtNameselected"
        Me.txtNameselected.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameselected.Size = New System.Drawing.Size(449, 73)
        Me.txtNameselected.TabIndex = 6
        Me.txtNameselected.Text = "Label1"
        '
        'lblLoc
        '
        Me.lblLoc.BackColor = System.Drawing.Color.Transparent
        Me.lblLoc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLoc.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoc.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblLoc.Location = New System.Drawing.Point(8, 64)
        Me.lblLoc.Name = "lblLoc"
        Me.lblLoc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLoc.Size = New System.Drawing.Size(249, 25)
        Me.lblLoc.TabIndex = 4
        Me.lblLoc.Text = "Label1"
        '
        'lblLevel
        '
        Me.lblLevel.BackColor = System.Drawing.Color.Transparent
        Me.lblLevel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLevel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLevel.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblLevel.Location = New System.Drawing.Point(8, 110)
        Me.lblLevel.Name = "lblLevel"
        Me.lblLevel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLevel.Size = New System.Drawing.Size(585, 25)
        Me.lblLevel.TabIndex = 1
        Me.lblLevel.Text = "Label1"
        '
        'lblSelected
        '
        Me.lblSelected.BackColor = System.Drawing.Color.Transparent
        Me.lblSelected.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSelected.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelected.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblSelected.Location = New System.Drawing.Point(8, 16)
        Me.lblSelected.Name = "lblSelected"
        Me.lblSelected.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSelected.Size = New System.Drawing.Size(162, 25)
        Me.lblSelected.TabIndex = 0
        Me.lblSelected.Text = "Label1"
        '
        'frmNameSearch2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(633, 420)
        Me.ControlBox = False
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.txtLoc)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cmdBack)
        Me.Controls.Add(Me.txtNameselected)
        Me.Controls.Add(Me.lblLoc)
        Me.Controls.Add(Me.lblLevel)
        Me.Controls.Add(Me.lblSelected)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNameSearch2"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form2"
        Me.Frame1.ResumeLayout(False)
        CType(Me.optLevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
