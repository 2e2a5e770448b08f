<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrintChart
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents Combo1 As System.Windows.Forms.ComboBox
    Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
    Public CommonDialog1Save As System.Windows.Forms.SaveFileDialog
    Public CommonDialog1Font As System.Windows.Forms.FontDialog
    Public CommonDialog1Color As System.Windows.Forms.ColorDialog
    Public CommonDialog1Print As System.Windows.Forms.PrintDialog
    Public WithEvents CmdCancel As System.Windows.Forms.Button
    Public WithEvents CmdOk As System.Windows.Forms.Button
    Public WithEvents CmdSetCondition As System.Windows.Forms.Button
    Public WithEvents cmdSetField As System.Windows.Forms.Button
    Public WithEvents LblChoose As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.Check1 = New System.Windows.Forms.CheckBox
        Me.Combo1 = New System.Windows.Forms.ComboBox
        Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog
        Me.CommonDialog1Save = New System.Windows.Forms.SaveFileDialog
        Me.CommonDialog1Font = New System.Windows.Forms.FontDialog
        Me.CommonDialog1Color = New System.Windows.Forms.ColorDialog
        Me.CommonDialog1Print = New System.Windows.Forms.PrintDialog
        Me.CmdCancel = New System.Windows.Forms.Button
        Me.CmdOk = New System.Windows.Forms.Button
        Me.CmdSetCondition = New System.Windows.Forms.Button
        Me.cmdSetField = New System.Windows.Forms.Button
        Me.LblChoose = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.Color.Transparent
        Me.Check1.Checked = True
        Me.Check1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check1.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Check1.Location = New System.Drawing.Point(32, 144)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(313, 41)
        Me.Check1.TabIndex = 8
        Me.Check1.Text = "Check1"
        Me.Check1.UseVisualStyleBackColor = False
        Me.Check1.Visible = False
        '
        'Combo1
        '
        Me.Combo1.BackColor = System.Drawing.SystemColors.Window
        Me.Combo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo1.Location = New System.Drawing.Point(112, 120)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo1.Size = New System.Drawing.Size(137, 21)
        Me.Combo1.TabIndex = 7
        '
        'CmdCancel
        '
        Me.CmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.CmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdCancel.Location = New System.Drawing.Point(280, 224)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdCancel.Size = New System.Drawing.Size(73, 25)
        Me.CmdCancel.TabIndex = 4
        Me.CmdCancel.Text = "Command1"
        Me.CmdCancel.UseVisualStyleBackColor = False
        '
        'CmdOk
        '
        Me.CmdOk.BackColor = System.Drawing.SystemColors.Control
        Me.CmdOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdOk.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdOk.Location = New System.Drawing.Point(192, 224)
        Me.CmdOk.Name = "CmdOk"
        Me.CmdOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdOk.Size = New System.Drawing.Size(73, 25)
        Me.CmdOk.TabIndex = 3
        Me.CmdOk.Text = "Command1"
        Me.CmdOk.UseVisualStyleBackColor = False
        '
        'CmdSetCondition
        '
        Me.CmdSetCondition.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSetCondition.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdSetCondition.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSetCondition.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdSetCondition.Location = New System.Drawing.Point(232, 192)
        Me.CmdSetCondition.Name = "CmdSetCondition"
        Me.CmdSetCondition.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdSetCondition.Size = New System.Drawing.Size(105, 25)
        Me.CmdSetCondition.TabIndex = 2
        Me.CmdSetCondition.Text = "Command1"
        Me.CmdSetCondition.UseVisualStyleBackColor = False
        '
        'cmdSetField
        '
        Me.cmdSetField.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetField.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetField.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSetField.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetField.Location = New System.Drawing.Point(40, 192)
        Me.cmdSetField.Name = "cmdSetField"
        Me.cmdSetField.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetField.Size = New System.Drawing.Size(153, 25)
        Me.cmdSetField.TabIndex = 0
        Me.cmdSetField.Text = "Command1"
        Me.cmdSetField.UseVisualStyleBackColor = False
        '
        'LblChoose
        '
        Me.LblChoose.BackColor = System.Drawing.Color.Transparent
        Me.LblChoose.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblChoose.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblChoose.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.LblChoose.Location = New System.Drawing.Point(112, 96)
        Me.LblChoose.Name = "LblChoose"
        Me.LblChoose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblChoose.Size = New System.Drawing.Size(171, 21)
        Me.LblChoose.TabIndex = 6
        Me.LblChoose.Text = "Label1"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(337, 41)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Label1"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(337, 33)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Label1"
        '
        'FrmPrintChart
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(359, 253)
        Me.ControlBox = False
        Me.Controls.Add(Me.Check1)
        Me.Controls.Add(Me.Combo1)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.CmdOk)
        Me.Controls.Add(Me.CmdSetCondition)
        Me.Controls.Add(Me.cmdSetField)
        Me.Controls.Add(Me.LblChoose)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(3, 22)
        Me.Name = "FrmPrintChart"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub

End Class
