<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUserPref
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
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
	Public WithEvents cmdOk As System.Windows.Forms.Button
	Public WithEvents ChkDisable As System.Windows.Forms.CheckBox
	Public WithEvents OptFrancais As System.Windows.Forms.RadioButton
	Public WithEvents OptEnglish As System.Windows.Forms.RadioButton
	Public WithEvents cmdBrowse As System.Windows.Forms.Button
	Public WithEvents txtLocation As System.Windows.Forms.TextBox
	Public WithEvents lblLang As System.Windows.Forms.Label
	Public WithEvents LblDataLocation As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog
        Me.cmdOk = New System.Windows.Forms.Button
        Me.ChkDisable = New System.Windows.Forms.CheckBox
        Me.OptFrancais = New System.Windows.Forms.RadioButton
        Me.OptEnglish = New System.Windows.Forms.RadioButton
        Me.cmdBrowse = New System.Windows.Forms.Button
        Me.txtLocation = New System.Windows.Forms.TextBox
        Me.lblLang = New System.Windows.Forms.Label
        Me.LblDataLocation = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(440, 192)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(81, 25)
        Me.cmdCancel.TabIndex = 8
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOk
        '
        Me.cmdOk.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOk.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOk.Location = New System.Drawing.Point(344, 192)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOk.Size = New System.Drawing.Size(81, 25)
        Me.cmdOk.TabIndex = 0
        Me.cmdOk.Text = "OK"
        Me.cmdOk.UseVisualStyleBackColor = False
        '
        'ChkDisable
        '
        Me.ChkDisable.BackColor = System.Drawing.Color.Transparent
        Me.ChkDisable.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkDisable.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDisable.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ChkDisable.Location = New System.Drawing.Point(32, 168)
        Me.ChkDisable.Name = "ChkDisable"
        Me.ChkDisable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkDisable.Size = New System.Drawing.Size(209, 17)
        Me.ChkDisable.TabIndex = 7
        Me.ChkDisable.Text = "Disable the Tooltips"
        Me.ChkDisable.UseVisualStyleBackColor = False
        '
        'OptFrancais
        '
        Me.OptFrancais.BackColor = System.Drawing.Color.Transparent
        Me.OptFrancais.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptFrancais.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptFrancais.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.OptFrancais.Location = New System.Drawing.Point(144, 128)
        Me.OptFrancais.Name = "OptFrancais"
        Me.OptFrancais.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptFrancais.Size = New System.Drawing.Size(97, 17)
        Me.OptFrancais.TabIndex = 6
        Me.OptFrancais.Text = "Français"
        Me.OptFrancais.UseVisualStyleBackColor = False
        '
        'OptEnglish
        '
        Me.OptEnglish.BackColor = System.Drawing.Color.Transparent
        Me.OptEnglish.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptEnglish.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptEnglish.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.OptEnglish.Location = New System.Drawing.Point(144, 112)
        Me.OptEnglish.Name = "OptEnglish"
        Me.OptEnglish.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptEnglish.Size = New System.Drawing.Size(97, 17)
        Me.OptEnglish.TabIndex = 5
        Me.OptEnglish.Text = "English"
        Me.OptEnglish.UseVisualStyleBackColor = False
        '
        'cmdBrowse
        '
        Me.cmdBrowse.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBrowse.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBrowse.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBrowse.Location = New System.Drawing.Point(440, 64)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBrowse.Size = New System.Drawing.Size(81, 25)
        Me.cmdBrowse.TabIndex = 3
        Me.cmdBrowse.Text = "Browse"
        Me.cmdBrowse.UseVisualStyleBackColor = False
        '
        'txtLocation
        '
        Me.txtLocation.AcceptsReturn = True
        Me.txtLocation.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtLocation.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLocation.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLocation.ForeColor = System.Drawing.Color.Black
        Me.txtLocation.Location = New System.Drawing.Point(208, 24)
        Me.txtLocation.MaxLength = 0
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.ReadOnly = True
        Me.txtLocation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLocation.Size = New System.Drawing.Size(313, 21)
        Me.txtLocation.TabIndex = 2
        '
        'lblLang
        '
        Me.lblLang.AutoSize = True
        Me.lblLang.BackColor = System.Drawing.Color.Transparent
        Me.lblLang.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLang.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLang.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblLang.Location = New System.Drawing.Point(48, 112)
        Me.lblLang.Name = "lblLang"
        Me.lblLang.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLang.Size = New System.Drawing.Size(65, 13)
        Me.lblLang.TabIndex = 4
        Me.lblLang.Text = "Language:"
        '
        'LblDataLocation
        '
        Me.LblDataLocation.AutoSize = True
        Me.LblDataLocation.BackColor = System.Drawing.Color.Transparent
        Me.LblDataLocation.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDataLocation.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDataLocation.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.LblDataLocation.Location = New System.Drawing.Point(8, 24)
        Me.LblDataLocation.Name = "LblDataLocation"
        Me.LblDataLocation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblDataLocation.Size = New System.Drawing.Size(88, 13)
        Me.LblDataLocation.TabIndex = 1
        Me.LblDataLocation.Text = "Data Location:"
        '
        'FrmUserPref
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.BackgroundImage = Global.Prirolix.PriroLix.Resources.Resources.GEO_LOGO_ONLY___Copy
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(539, 256)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.ChkDisable)
        Me.Controls.Add(Me.OptFrancais)
        Me.Controls.Add(Me.OptEnglish)
        Me.Controls.Add(Me.cmdBrowse)
        Me.Controls.Add(Me.txtLocation)
        Me.Controls.Add(Me.lblLang)
        Me.Controls.Add(Me.LblDataLocation)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmUserPref"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "User Preferences"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
