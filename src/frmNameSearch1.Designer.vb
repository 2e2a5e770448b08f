<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNameSearch1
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
    Public WithEvents txtName As System.Windows.Forms.TextBox
    Public WithEvents cmbLevel As System.Windows.Forms.ComboBox
    Public WithEvents cmdSearch As System.Windows.Forms.Button
    Public WithEvents cmdSelectCMA As System.Windows.Forms.Button
    Public WithEvents cmdAllCMA As System.Windows.Forms.Button
    Public WithEvents cmdNext As System.Windows.Forms.Button
    Public WithEvents lblDetail As System.Windows.Forms.Label
    Public WithEvents tabOption As AxComctlLib.AxTabStrip
    Public WithEvents lblName As System.Windows.Forms.Label
    Public WithEvents lblLevel As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtName = New System.Windows.Forms.TextBox
        Me.cmbLevel = New System.Windows.Forms.ComboBox
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.cmdSelectCMA = New System.Windows.Forms.Button
        Me.cmdAllCMA = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me.lblDetail = New System.Windows.Forms.Label
        Me.tabOption = New AxComctlLib.AxTabStrip
        Me.lblName = New System.Windows.Forms.Label
        Me.lblLevel = New System.Windows.Forms.Label
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        CType(Me.tabOption, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtName
        '
        Me.txtName.AcceptsReturn = True
        Me.txtName.BackColor = System.Drawing.SystemColors.Window
        Me.txtName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.Location = New System.Drawing.Point(8, 40)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtName.Size = New System.Drawing.Size(305, 23)
        Me.txtName.TabIndex = 0
        '
        'cmbLevel
        '
        Me.cmbLevel.BackColor = System.Drawing.SystemColors.Window
        Me.cmbLevel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLevel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLevel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbLevel.Location = New System.Drawing.Point(328, 40)
        Me.cmbLevel.Name = "cmbLevel"
        Me.cmbLevel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbLevel.Size = New System.Drawing.Size(297, 21)
        Me.cmbLevel.TabIndex = 1
        '
        'cmdSearch
        '
        Me.cmdSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSearch.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSearch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSearch.Location = New System.Drawing.Point(528, 72)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSearch.Size = New System.Drawing.Size(97, 25)
        Me.cmdSearch.TabIndex = 2
        Me.cmdSearch.Text = "Command1"
        Me.cmdSearch.UseVisualStyleBackColor = False
        '
        'cmdSelectCMA
        '
        Me.cmdSelectCMA.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectCMA.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectCMA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectCMA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectCMA.Location = New System.Drawing.Point(8, 355)
        Me.cmdSelectCMA.Name = "cmdSelectCMA"
        Me.cmdSelectCMA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectCMA.Size = New System.Drawing.Size(145, 25)
        Me.cmdSelectCMA.TabIndex = 4
        Me.cmdSelectCMA.Text = "Command2"
        Me.cmdSelectCMA.UseVisualStyleBackColor = False
        Me.cmdSelectCMA.Visible = False
        '
        'cmdAllCMA
        '
        Me.cmdAllCMA.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAllCMA.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAllCMA.Enabled = False
        Me.cmdAllCMA.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAllCMA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAllCMA.Location = New System.Drawing.Point(168, 355)
        Me.cmdAllCMA.Name = "cmdAllCMA"
        Me.cmdAllCMA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAllCMA.Size = New System.Drawing.Size(145, 25)
        Me.cmdAllCMA.TabIndex = 5
        Me.cmdAllCMA.Text = "Command3"
        Me.cmdAllCMA.UseVisualStyleBackColor = False
        Me.cmdAllCMA.Visible = False
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNext.Enabled = False
        Me.cmdNext.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNext.Location = New System.Drawing.Point(528, 355)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNext.Size = New System.Drawing.Size(97, 25)
        Me.cmdNext.TabIndex = 7
        Me.cmdNext.Text = "Command4"
        Me.cmdNext.UseVisualStyleBackColor = False
        '
        'lblDetail
        '
        Me.lblDetail.BackColor = System.Drawing.SystemColors.Window
        Me.lblDetail.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDetail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDetail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDetail.Location = New System.Drawing.Point(336, 136)
        Me.lblDetail.Name = "lblDetail"
        Me.lblDetail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDetail.Size = New System.Drawing.Size(281, 201)
        Me.lblDetail.TabIndex = 9
        '
        'tabOption
        '
        Me.tabOption.Location = New System.Drawing.Point(328, 104)
        Me.tabOption.Name = "tabOption"
        Me.tabOption.Size = New System.Drawing.Size(297, 241)
        Me.tabOption.TabIndex = 6
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblName.Location = New System.Drawing.Point(8, 16)
        Me.lblName.Name = "lblName"
        Me.lblName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblName.Size = New System.Drawing.Size(305, 21)
        Me.lblName.TabIndex = 8
        Me.lblName.Text = "Label1"
        '
        'lblLevel
        '
        Me.lblLevel.BackColor = System.Drawing.Color.Transparent
        Me.lblLevel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLevel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLevel.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblLevel.Location = New System.Drawing.Point(328, 16)
        Me.lblLevel.Name = "lblLevel"
        Me.lblLevel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLevel.Size = New System.Drawing.Size(297, 21)
        Me.lblLevel.TabIndex = 10
        Me.lblLevel.Text = "Label2"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(8, 104)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(305, 241)
        Me.DataGridView1.TabIndex = 3
        Me.DataGridView1.Visible = False
        '
        'frmNameSearch1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(633, 420)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblDetail)
        Me.Controls.Add(Me.tabOption)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.cmbLevel)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.cmdSelectCMA)
        Me.Controls.Add(Me.cmdAllCMA)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblLevel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNameSearch1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        CType(Me.tabOption, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
