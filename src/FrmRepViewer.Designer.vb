<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRepViewer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRepViewer))
        Me.CrystalRepViewer = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.SuspendLayout()
        '
        'CrystalRepViewer
        '
        Me.CrystalRepViewer.ActiveViewIndex = -1
        Me.CrystalRepViewer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalRepViewer.DisplayGroupTree = False
        Me.CrystalRepViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CrystalRepViewer.EnableDrillDown = False
        Me.CrystalRepViewer.EnableToolTips = False
        Me.CrystalRepViewer.Location = New System.Drawing.Point(0, 0)
        Me.CrystalRepViewer.Name = "CrystalRepViewer"
        Me.CrystalRepViewer.SelectionFormula = ""
        Me.CrystalRepViewer.ShowCloseButton = False
        Me.CrystalRepViewer.ShowGroupTreeButton = False
        Me.CrystalRepViewer.ShowRefreshButton = False
        Me.CrystalRepViewer.ShowTextSearchButton = False
        Me.CrystalRepViewer.Size = New System.Drawing.Size(889, 579)
        Me.CrystalRepViewer.TabIndex = 0
        Me.CrystalRepViewer.ViewTimeSelectionFormula = ""
        '
        'FrmRepViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(889, 579)
        Me.Controls.Add(Me.CrystalRepViewer)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmRepViewer"
        Me.Text = "FrmRepViewer"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CrystalRepViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer
End Class
