<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCalcul
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents txtCount As System.Windows.Forms.TextBox
    Public WithEvents txtStdDiv As System.Windows.Forms.TextBox
    Public WithEvents cmdDone As System.Windows.Forms.Button
    Public WithEvents txtSum As System.Windows.Forms.TextBox
    Public WithEvents txtAve As System.Windows.Forms.TextBox
    Public WithEvents txtMax As System.Windows.Forms.TextBox
    Public WithEvents txtMin As System.Windows.Forms.TextBox
    Public WithEvents cmbField As System.Windows.Forms.ComboBox
    Public WithEvents Anim As AxComCtl2.AxAnimation
    Public WithEvents lblstdrDiv As System.Windows.Forms.Label
    Public WithEvents LblMin As System.Windows.Forms.Label
    Public WithEvents lblMax As System.Windows.Forms.Label
    Public WithEvents LblAverage As System.Windows.Forms.Label
    Public WithEvents LblSum As System.Windows.Forms.Label
    Public WithEvents LblCount As System.Windows.Forms.Label
    Public WithEvents lblField As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCalcul))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtCount = New System.Windows.Forms.TextBox
        Me.txtStdDiv = New System.Windows.Forms.TextBox
        Me.cmdDone = New System.Windows.Forms.Button
        Me.txtSum = New System.Windows.Forms.TextBox
        Me.txtAve = New System.Windows.Forms.TextBox
        Me.txtMax = New System.Windows.Forms.TextBox
        Me.txtMin = New System.Windows.Forms.TextBox
        Me.cmbField = New System.Windows.Forms.ComboBox
        Me.Anim = New AxComCtl2.AxAnimation
        Me.lblstdrDiv = New System.Windows.Forms.Label
        Me.LblMin = New System.Windows.Forms.Label
        Me.lblMax = New System.Windows.Forms.Label
        Me.LblAverage = New System.Windows.Forms.Label
        Me.LblSum = New System.Windows.Forms.Label
        Me.LblCount = New System.Windows.Forms.Label
        Me.lblField = New System.Windows.Forms.Label
        CType(Me.Anim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtCount
        '
        Me.txtCount.AcceptsReturn = True
        Me.txtCount.BackColor = System.Drawing.SystemColors.Window
        Me.txtCount.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCount.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCount.Location = New System.Drawing.Point(152, 88)
        Me.txtCount.MaxLength = 0
        Me.txtCount.Name = "txtCount"
        Me.txtCount.ReadOnly = True
        Me.txtCount.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCount.Size = New System.Drawing.Size(145, 23)
        Me.txtCount.TabIndex = 14
        Me.txtCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtStdDiv
        '
        Me.txtStdDiv.AcceptsReturn = True
        Me.txtStdDiv.BackColor = System.Drawing.SystemColors.Window
        Me.txtStdDiv.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStdDiv.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStdDiv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStdDiv.Location = New System.Drawing.Point(152, 208)
        Me.txtStdDiv.MaxLength = 0
        Me.txtStdDiv.Name = "txtStdDiv"
        Me.txtStdDiv.ReadOnly = True
        Me.txtStdDiv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStdDiv.Size = New System.Drawing.Size(145, 23)
        Me.txtStdDiv.TabIndex = 13
        Me.txtStdDiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdDone
        '
        Me.cmdDone.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDone.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDone.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDone.Location = New System.Drawing.Point(96, 248)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDone.Size = New System.Drawing.Size(145, 25)
        Me.cmdDone.TabIndex = 11
        Me.cmdDone.Text = "cmdDone"
        Me.cmdDone.UseVisualStyleBackColor = False
        '
        'txtSum
        '
        Me.txtSum.AcceptsReturn = True
        Me.txtSum.BackColor = System.Drawing.SystemColors.Window
        Me.txtSum.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSum.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSum.Location = New System.Drawing.Point(152, 112)
        Me.txtSum.MaxLength = 0
        Me.txtSum.Name = "txtSum"
        Me.txtSum.ReadOnly = True
        Me.txtSum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSum.Size = New System.Drawing.Size(145, 23)
        Me.txtSum.TabIndex = 10
        Me.txtSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAve
        '
        Me.txtAve.AcceptsReturn = True
        Me.txtAve.BackColor = System.Drawing.SystemColors.Window
        Me.txtAve.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAve.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAve.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAve.Location = New System.Drawing.Point(152, 136)
        Me.txtAve.MaxLength = 0
        Me.txtAve.Name = "txtAve"
        Me.txtAve.ReadOnly = True
        Me.txtAve.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAve.Size = New System.Drawing.Size(145, 23)
        Me.txtAve.TabIndex = 9
        Me.txtAve.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMax
        '
        Me.txtMax.AcceptsReturn = True
        Me.txtMax.BackColor = System.Drawing.SystemColors.Window
        Me.txtMax.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMax.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMax.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMax.Location = New System.Drawing.Point(152, 160)
        Me.txtMax.MaxLength = 0
        Me.txtMax.Name = "txtMax"
        Me.txtMax.ReadOnly = True
        Me.txtMax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMax.Size = New System.Drawing.Size(145, 23)
        Me.txtMax.TabIndex = 8
        Me.txtMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMin
        '
        Me.txtMin.AcceptsReturn = True
        Me.txtMin.BackColor = System.Drawing.SystemColors.Window
        Me.txtMin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMin.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMin.Location = New System.Drawing.Point(152, 184)
        Me.txtMin.MaxLength = 0
        Me.txtMin.Name = "txtMin"
        Me.txtMin.ReadOnly = True
        Me.txtMin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMin.Size = New System.Drawing.Size(145, 23)
        Me.txtMin.TabIndex = 7
        Me.txtMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbField
        '
        Me.cmbField.BackColor = System.Drawing.SystemColors.Window
        Me.cmbField.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbField.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbField.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbField.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbField.Location = New System.Drawing.Point(112, 40)
        Me.cmbField.Name = "cmbField"
        Me.cmbField.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbField.Size = New System.Drawing.Size(185, 21)
        Me.cmbField.TabIndex = 1
        '
        'Anim
        '
        Me.Anim.Location = New System.Drawing.Point(168, 8)
        Me.Anim.Name = "Anim"
        Me.Anim.OcxState = CType(resources.GetObject("Anim.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Anim.Size = New System.Drawing.Size(37, 25)
        Me.Anim.TabIndex = 15
        Me.Anim.Visible = False
        '
        'lblstdrDiv
        '
        Me.lblstdrDiv.BackColor = System.Drawing.Color.Transparent
        Me.lblstdrDiv.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblstdrDiv.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstdrDiv.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblstdrDiv.Location = New System.Drawing.Point(16, 208)
        Me.lblstdrDiv.Name = "lblstdrDiv"
        Me.lblstdrDiv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblstdrDiv.Size = New System.Drawing.Size(177, 17)
        Me.lblstdrDiv.TabIndex = 12
        Me.lblstdrDiv.Text = "Label1"
        '
        'LblMin
        '
        Me.LblMin.BackColor = System.Drawing.Color.Transparent
        Me.LblMin.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMin.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMin.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.LblMin.Location = New System.Drawing.Point(16, 184)
        Me.LblMin.Name = "LblMin"
        Me.LblMin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblMin.Size = New System.Drawing.Size(137, 17)
        Me.LblMin.TabIndex = 6
        Me.LblMin.Text = "Label1"
        '
        'lblMax
        '
        Me.lblMax.BackColor = System.Drawing.Color.Transparent
        Me.lblMax.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMax.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMax.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblMax.Location = New System.Drawing.Point(16, 160)
        Me.lblMax.Name = "lblMax"
        Me.lblMax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMax.Size = New System.Drawing.Size(137, 17)
        Me.lblMax.TabIndex = 5
        Me.lblMax.Text = "Label1"
        '
        'LblAverage
        '
        Me.LblAverage.BackColor = System.Drawing.Color.Transparent
        Me.LblAverage.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblAverage.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAverage.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.LblAverage.Location = New System.Drawing.Point(16, 136)
        Me.LblAverage.Name = "LblAverage"
        Me.LblAverage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblAverage.Size = New System.Drawing.Size(137, 17)
        Me.LblAverage.TabIndex = 4
        Me.LblAverage.Text = "Label1"
        '
        'LblSum
        '
        Me.LblSum.BackColor = System.Drawing.Color.Transparent
        Me.LblSum.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSum.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSum.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.LblSum.Location = New System.Drawing.Point(16, 112)
        Me.LblSum.Name = "LblSum"
        Me.LblSum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSum.Size = New System.Drawing.Size(137, 17)
        Me.LblSum.TabIndex = 3
        Me.LblSum.Text = "Label1"
        '
        'LblCount
        '
        Me.LblCount.BackColor = System.Drawing.Color.Transparent
        Me.LblCount.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCount.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.LblCount.Location = New System.Drawing.Point(16, 88)
        Me.LblCount.Name = "LblCount"
        Me.LblCount.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCount.Size = New System.Drawing.Size(137, 17)
        Me.LblCount.TabIndex = 2
        Me.LblCount.Text = "Label1"
        '
        'lblField
        '
        Me.lblField.BackColor = System.Drawing.Color.Transparent
        Me.lblField.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblField.Location = New System.Drawing.Point(16, 48)
        Me.lblField.Name = "lblField"
        Me.lblField.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField.Size = New System.Drawing.Size(81, 17)
        Me.lblField.TabIndex = 0
        Me.lblField.Text = "Label1"
        '
        'FrmCalcul
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(327, 286)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtCount)
        Me.Controls.Add(Me.txtStdDiv)
        Me.Controls.Add(Me.cmdDone)
        Me.Controls.Add(Me.txtSum)
        Me.Controls.Add(Me.txtAve)
        Me.Controls.Add(Me.txtMax)
        Me.Controls.Add(Me.txtMin)
        Me.Controls.Add(Me.cmbField)
        Me.Controls.Add(Me.Anim)
        Me.Controls.Add(Me.lblstdrDiv)
        Me.Controls.Add(Me.LblMin)
        Me.Controls.Add(Me.lblMax)
        Me.Controls.Add(Me.LblAverage)
        Me.Controls.Add(Me.LblSum)
        Me.Controls.Add(Me.LblCount)
        Me.Controls.Add(Me.lblField)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(336, 355)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCalcul"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        CType(Me.Anim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
