<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmNameSearch3
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        frmSetOrd.listAvaibleFields.BeginInit()
        frmSetOrd.listAvaibleFields.EndInit()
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
    Public WithEvents Anim As AxComCtl2.AxAnimation
    Public WithEvents cmbLevel1 As System.Windows.Forms.ComboBox
    Public WithEvents cmdBack As System.Windows.Forms.Button
    Public WithEvents cmdNext As System.Windows.Forms.Button
    Public WithEvents TxtCondition As System.Windows.Forms.TextBox
    Public WithEvents txtOrder As System.Windows.Forms.TextBox
    Public WithEvents cmdSelectAll As System.Windows.Forms.Button
    Public WithEvents CmdSetCondi As System.Windows.Forms.Button
    Public WithEvents cmdSetOrder As System.Windows.Forms.Button
    Public WithEvents chkDuplicate As System.Windows.Forms.CheckBox
    Public WithEvents cmdDeSelect As System.Windows.Forms.Button
    Public WithEvents CmdDeSelectAll As System.Windows.Forms.Button
    Public WithEvents cmdSelect As System.Windows.Forms.Button
    Public WithEvents ilSmall As AxComctlLib.AxImageList
    Public WithEvents lblAvaField As System.Windows.Forms.Label
    Public WithEvents lblSelctField As System.Windows.Forms.Label
    Public WithEvents lblTable As System.Windows.Forms.Label
    Public WithEvents lblChose As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNameSearch3))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Anim = New AxComCtl2.AxAnimation
        Me.cmbLevel1 = New System.Windows.Forms.ComboBox
        Me.cmdBack = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me.TxtCondition = New System.Windows.Forms.TextBox
        Me.txtOrder = New System.Windows.Forms.TextBox
        Me.cmdSelectAll = New System.Windows.Forms.Button
        Me.CmdSetCondi = New System.Windows.Forms.Button
        Me.cmdSetOrder = New System.Windows.Forms.Button
        Me.chkDuplicate = New System.Windows.Forms.CheckBox
        Me.cmdDeSelect = New System.Windows.Forms.Button
        Me.CmdDeSelectAll = New System.Windows.Forms.Button
        Me.cmdSelect = New System.Windows.Forms.Button
        Me.ilSmall = New AxComctlLib.AxImageList
        Me.lblAvaField = New System.Windows.Forms.Label
        Me.lblSelctField = New System.Windows.Forms.Label
        Me.lblTable = New System.Windows.Forms.Label
        Me.lblChose = New System.Windows.Forms.Label
        Me.listselctfields2 = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.listavaiblefields2 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        CType(Me.Anim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ilSmall, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Anim
        '
        Me.Anim.Location = New System.Drawing.Point(304, 104)
        Me.Anim.Name = "Anim"
        Me.Anim.OcxState = CType(resources.GetObject("Anim.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Anim.Size = New System.Drawing.Size(25, 25)
        Me.Anim.TabIndex = 18
        Me.Anim.Visible = False
        '
        'cmbLevel1
        '
        Me.cmbLevel1.BackColor = System.Drawing.SystemColors.Window
        Me.cmbLevel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbLevel1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLevel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLevel1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbLevel1.Location = New System.Drawing.Point(328, 72)
        Me.cmbLevel1.MaxDropDownItems = 100
        Me.cmbLevel1.Name = "cmbLevel1"
        Me.cmbLevel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbLevel1.Size = New System.Drawing.Size(289, 21)
        Me.cmbLevel1.TabIndex = 17
        '
        'cmdBack
        '
        Me.cmdBack.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBack.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBack.Location = New System.Drawing.Point(416, 376)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBack.Size = New System.Drawing.Size(97, 25)
        Me.cmdBack.TabIndex = 16
        Me.cmdBack.Text = "Command1"
        Me.cmdBack.UseVisualStyleBackColor = False
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNext.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNext.Location = New System.Drawing.Point(528, 376)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNext.Size = New System.Drawing.Size(97, 25)
        Me.cmdNext.TabIndex = 15
        Me.cmdNext.Text = "cmdNext"
        Me.cmdNext.UseVisualStyleBackColor = False
        '
        'TxtCondition
        '
        Me.TxtCondition.AcceptsReturn = True
        Me.TxtCondition.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCondition.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCondition.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCondition.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCondition.Location = New System.Drawing.Point(152, 344)
        Me.TxtCondition.MaxLength = 0
        Me.TxtCondition.Name = "TxtCondition"
        Me.TxtCondition.ReadOnly = True
        Me.TxtCondition.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCondition.Size = New System.Drawing.Size(473, 21)
        Me.TxtCondition.TabIndex = 14
        '
        'txtOrder
        '
        Me.txtOrder.AcceptsReturn = True
        Me.txtOrder.BackColor = System.Drawing.SystemColors.Window
        Me.txtOrder.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOrder.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrder.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOrder.Location = New System.Drawing.Point(152, 312)
        Me.txtOrder.MaxLength = 0
        Me.txtOrder.Name = "txtOrder"
        Me.txtOrder.ReadOnly = True
        Me.txtOrder.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOrder.Size = New System.Drawing.Size(473, 21)
        Me.txtOrder.TabIndex = 13
        '
        'cmdSelectAll
        '
        Me.cmdSelectAll.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectAll.Location = New System.Drawing.Point(296, 168)
        Me.cmdSelectAll.Name = "cmdSelectAll"
        Me.cmdSelectAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectAll.Size = New System.Drawing.Size(49, 25)
        Me.cmdSelectAll.TabIndex = 12
        Me.cmdSelectAll.Text = ">>"
        Me.cmdSelectAll.UseVisualStyleBackColor = False
        '
        'CmdSetCondi
        '
        Me.CmdSetCondi.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSetCondi.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdSetCondi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSetCondi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdSetCondi.Location = New System.Drawing.Point(16, 344)
        Me.CmdSetCondi.Name = "CmdSetCondi"
        Me.CmdSetCondi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdSetCondi.Size = New System.Drawing.Size(121, 25)
        Me.CmdSetCondi.TabIndex = 11
        Me.CmdSetCondi.Text = "Command6"
        Me.CmdSetCondi.UseVisualStyleBackColor = False
        '
        'cmdSetOrder
        '
        Me.cmdSetOrder.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetOrder.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetOrder.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSetOrder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetOrder.Location = New System.Drawing.Point(16, 312)
        Me.cmdSetOrder.Name = "cmdSetOrder"
        Me.cmdSetOrder.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetOrder.Size = New System.Drawing.Size(121, 25)
        Me.cmdSetOrder.TabIndex = 10
        Me.cmdSetOrder.Text = "Command5"
        Me.cmdSetOrder.UseVisualStyleBackColor = False
        '
        'chkDuplicate
        '
        Me.chkDuplicate.BackColor = System.Drawing.Color.Transparent
        Me.chkDuplicate.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDuplicate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDuplicate.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.chkDuplicate.Location = New System.Drawing.Point(368, 295)
        Me.chkDuplicate.Name = "chkDuplicate"
        Me.chkDuplicate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDuplicate.Size = New System.Drawing.Size(249, 17)
        Me.chkDuplicate.TabIndex = 9
        Me.chkDuplicate.Text = "Check1"
        Me.chkDuplicate.UseVisualStyleBackColor = False
        '
        'cmdDeSelect
        '
        Me.cmdDeSelect.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDeSelect.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDeSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDeSelect.Location = New System.Drawing.Point(296, 224)
        Me.cmdDeSelect.Name = "cmdDeSelect"
        Me.cmdDeSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDeSelect.Size = New System.Drawing.Size(49, 25)
        Me.cmdDeSelect.TabIndex = 6
        Me.cmdDeSelect.Text = "<"
        Me.cmdDeSelect.UseVisualStyleBackColor = False
        '
        'CmdDeSelectAll
        '
        Me.CmdDeSelectAll.BackColor = System.Drawing.SystemColors.Control
        Me.CmdDeSelectAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdDeSelectAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdDeSelectAll.Location = New System.Drawing.Point(296, 256)
        Me.CmdDeSelectAll.Name = "CmdDeSelectAll"
        Me.CmdDeSelectAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdDeSelectAll.Size = New System.Drawing.Size(49, 25)
        Me.CmdDeSelectAll.TabIndex = 5
        Me.CmdDeSelectAll.Text = "<<"
        Me.CmdDeSelectAll.UseVisualStyleBackColor = False
        '
        'cmdSelect
        '
        Me.cmdSelect.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelect.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelect.Location = New System.Drawing.Point(296, 136)
        Me.cmdSelect.Name = "cmdSelect"
        Me.cmdSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelect.Size = New System.Drawing.Size(49, 25)
        Me.cmdSelect.TabIndex = 4
        Me.cmdSelect.Text = ">"
        Me.cmdSelect.UseVisualStyleBackColor = False
        '
        'ilSmall
        '
        Me.ilSmall.Enabled = True
        Me.ilSmall.Location = New System.Drawing.Point(480, 24)
        Me.ilSmall.Name = "ilSmall"
        Me.ilSmall.OcxState = CType(resources.GetObject("ilSmall.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ilSmall.Size = New System.Drawing.Size(38, 38)
        Me.ilSmall.TabIndex = 19
        '
        'lblAvaField
        '
        Me.lblAvaField.BackColor = System.Drawing.Color.Transparent
        Me.lblAvaField.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAvaField.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvaField.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblAvaField.Location = New System.Drawing.Point(8, 104)
        Me.lblAvaField.Name = "lblAvaField"
        Me.lblAvaField.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAvaField.Size = New System.Drawing.Size(177, 17)
        Me.lblAvaField.TabIndex = 3
        Me.lblAvaField.Text = "Label1"
        '
        'lblSelctField
        '
        Me.lblSelctField.BackColor = System.Drawing.Color.Transparent
        Me.lblSelctField.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSelctField.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelctField.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblSelctField.Location = New System.Drawing.Point(376, 104)
        Me.lblSelctField.Name = "lblSelctField"
        Me.lblSelctField.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSelctField.Size = New System.Drawing.Size(217, 17)
        Me.lblSelctField.TabIndex = 2
        Me.lblSelctField.Text = "Label1"
        '
        'lblTable
        '
        Me.lblTable.BackColor = System.Drawing.Color.Transparent
        Me.lblTable.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTable.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTable.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblTable.Location = New System.Drawing.Point(8, 72)
        Me.lblTable.Name = "lblTable"
        Me.lblTable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTable.Size = New System.Drawing.Size(313, 17)
        Me.lblTable.TabIndex = 1
        Me.lblTable.Text = "Label1"
        '
        'lblChose
        '
        Me.lblChose.BackColor = System.Drawing.Color.Transparent
        Me.lblChose.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblChose.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChose.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblChose.Location = New System.Drawing.Point(8, 16)
        Me.lblChose.Name = "lblChose"
        Me.lblChose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblChose.Size = New System.Drawing.Size(617, 57)
        Me.lblChose.TabIndex = 0
        Me.lblChose.Text = "Label1"
        '
        'listselctfields2
        '
        Me.listselctfields2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.listselctfields2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3})
        Me.listselctfields2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.listselctfields2.Location = New System.Drawing.Point(368, 136)
        Me.listselctfields2.Name = "listselctfields2"
        Me.listselctfields2.Size = New System.Drawing.Size(251, 154)
        Me.listselctfields2.TabIndex = 20
        Me.listselctfields2.UseCompatibleStateImageBehavior = False
        Me.listselctfields2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Field"
        Me.ColumnHeader2.Width = 117
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Table"
        Me.ColumnHeader3.Width = 123
        '
        'listavaiblefields2
        '
        Me.listavaiblefields2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.listavaiblefields2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.listavaiblefields2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.listavaiblefields2.Location = New System.Drawing.Point(11, 136)
        Me.listavaiblefields2.Name = "listavaiblefields2"
        Me.listavaiblefields2.Size = New System.Drawing.Size(251, 157)
        Me.listavaiblefields2.TabIndex = 21
        Me.listavaiblefields2.UseCompatibleStateImageBehavior = False
        Me.listavaiblefields2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 192
        '
        'frmNameSearch3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(634, 409)
        Me.ControlBox = False
        Me.Controls.Add(Me.listavaiblefields2)
        Me.Controls.Add(Me.listselctfields2)
        Me.Controls.Add(Me.Anim)
        Me.Controls.Add(Me.cmbLevel1)
        Me.Controls.Add(Me.cmdBack)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.TxtCondition)
        Me.Controls.Add(Me.txtOrder)
        Me.Controls.Add(Me.cmdSelectAll)
        Me.Controls.Add(Me.CmdSetCondi)
        Me.Controls.Add(Me.cmdSetOrder)
        Me.Controls.Add(Me.chkDuplicate)
        Me.Controls.Add(Me.cmdDeSelect)
        Me.Controls.Add(Me.CmdDeSelectAll)
        Me.Controls.Add(Me.cmdSelect)
        Me.Controls.Add(Me.ilSmall)
        Me.Controls.Add(Me.lblAvaField)
        Me.Controls.Add(Me.lblSelctField)
        Me.Controls.Add(Me.lblTable)
        Me.Controls.Add(Me.lblChose)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNameSearch3"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form2"
        CType(Me.Anim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ilSmall, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents listselctfields2 As System.Windows.Forms.ListView
    Friend WithEvents listavaiblefields2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader

#End Region 
End Class
