<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdQuit As System.Windows.Forms.Button
    Public WithEvents cmdLoadQuery As System.Windows.Forms.Button
    Public WithEvents cmdReports As System.Windows.Forms.Button
    Public WithEvents cmdChartSearch As System.Windows.Forms.Button
    Public WithEvents cmdCodeSearch As System.Windows.Forms.Button
    Public WithEvents cmdNameSearch As System.Windows.Forms.Button
    'REQUIRED BY THE WINDOWS FORM DESIGNER
    Private components As System.ComponentModel.IContainer
    'NOTE: THE FOLLOWING PROCEDURE IS REQUIRED BY THE WINDOWS FORM DESIGNER
    'IT CAN BE MODIFIED USING THE WINDOWS FORM DESIGNER.
    'DO NOT MODIFY IT USING THE CODE EDITOR.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdQuit = New System.Windows.Forms.Button
        Me.cmdLoadQuery = New System.Windows.Forms.Button
        Me.cmdReports = New System.Windows.Forms.Button
        Me.cmdChartSearch = New System.Windows.Forms.Button
        Me.cmdCodeSearch = New System.Windows.Forms.Button
        Me.cmdNameSearch = New System.Windows.Forms.Button
        Me.Anim = New AxComCtl2.AxAnimation
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmdRefGuide = New System.Windows.Forms.Button
        CType(Me.Anim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdQuit
        '
        Me.cmdQuit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdQuit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdQuit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdQuit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdQuit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdQuit.Location = New System.Drawing.Point(200, 427)
        Me.cmdQuit.Name = "cmdQuit"
        Me.cmdQuit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdQuit.Size = New System.Drawing.Size(217, 25)
        Me.cmdQuit.TabIndex = 5
        Me.cmdQuit.Text = "Command6"
        Me.cmdQuit.UseVisualStyleBackColor = False
        '
        'cmdLoadQuery
        '
        Me.cmdLoadQuery.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLoadQuery.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLoadQuery.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdLoadQuery.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLoadQuery.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLoadQuery.Location = New System.Drawing.Point(200, 344)
        Me.cmdLoadQuery.Name = "cmdLoadQuery"
        Me.cmdLoadQuery.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLoadQuery.Size = New System.Drawing.Size(217, 25)
        Me.cmdLoadQuery.TabIndex = 4
        Me.cmdLoadQuery.Text = "Command5"
        Me.cmdLoadQuery.UseVisualStyleBackColor = False
        '
        'cmdReports
        '
        Me.cmdReports.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReports.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReports.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdReports.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReports.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReports.Location = New System.Drawing.Point(200, 304)
        Me.cmdReports.Name = "cmdReports"
        Me.cmdReports.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReports.Size = New System.Drawing.Size(217, 25)
        Me.cmdReports.TabIndex = 3
        Me.cmdReports.Text = "Command4"
        Me.cmdReports.UseVisualStyleBackColor = False
        '
        'cmdChartSearch
        '
        Me.cmdChartSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cmdChartSearch.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdChartSearch.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdChartSearch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChartSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdChartSearch.Location = New System.Drawing.Point(200, 264)
        Me.cmdChartSearch.Name = "cmdChartSearch"
        Me.cmdChartSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdChartSearch.Size = New System.Drawing.Size(217, 25)
        Me.cmdChartSearch.TabIndex = 2
        Me.cmdChartSearch.Text = "Command3"
        Me.cmdChartSearch.UseVisualStyleBackColor = False
        '
        'cmdCodeSearch
        '
        Me.cmdCodeSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCodeSearch.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCodeSearch.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdCodeSearch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCodeSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCodeSearch.Location = New System.Drawing.Point(200, 224)
        Me.cmdCodeSearch.Name = "cmdCodeSearch"
        Me.cmdCodeSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCodeSearch.Size = New System.Drawing.Size(217, 25)
        Me.cmdCodeSearch.TabIndex = 1
        Me.cmdCodeSearch.Text = "Command2"
        Me.cmdCodeSearch.UseVisualStyleBackColor = False
        '
        'cmdNameSearch
        '
        Me.cmdNameSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNameSearch.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNameSearch.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.cmdNameSearch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.cmdNameSearch.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdNameSearch.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNameSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNameSearch.Location = New System.Drawing.Point(200, 184)
        Me.cmdNameSearch.Name = "cmdNameSearch"
        Me.cmdNameSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNameSearch.Size = New System.Drawing.Size(217, 25)
        Me.cmdNameSearch.TabIndex = 0
        Me.cmdNameSearch.Text = "Command1"
        Me.cmdNameSearch.UseVisualStyleBackColor = False
        '
        'Anim
        '
        Me.Anim.Location = New System.Drawing.Point(308, 143)
        Me.Anim.Name = "Anim"
        Me.Anim.OcxState = CType(resources.GetObject("Anim.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Anim.Size = New System.Drawing.Size(22, 25)
        Me.Anim.TabIndex = 6
        Me.Anim.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 39.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(20, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(406, 97)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "ZensaNix"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(483, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(221, 87)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "2011"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(488, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(202, 21)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Recensement · Census"
        '
        'cmdRefGuide
        '
        Me.cmdRefGuide.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRefGuide.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdRefGuide.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRefGuide.ForeColor = System.Drawing.Color.Black
        Me.cmdRefGuide.Location = New System.Drawing.Point(200, 389)
        Me.cmdRefGuide.Name = "cmdRefGuide"
        Me.cmdRefGuide.Size = New System.Drawing.Size(217, 25)
        Me.cmdRefGuide.TabIndex = 10
        Me.cmdRefGuide.Text = "Command7"
        Me.cmdRefGuide.UseVisualStyleBackColor = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(636, 492)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdRefGuide)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Anim)
        Me.Controls.Add(Me.cmdQuit)
        Me.Controls.Add(Me.cmdLoadQuery)
        Me.Controls.Add(Me.cmdReports)
        Me.Controls.Add(Me.cmdChartSearch)
        Me.Controls.Add(Me.cmdCodeSearch)
        Me.Controls.Add(Me.cmdNameSearch)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(536, 489)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(95, Byte), Integer))
        CType(Me.Anim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Anim As AxComCtl2.AxAnimation
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdRefGuide As System.Windows.Forms.Button
End Class
