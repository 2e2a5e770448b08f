<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCheckData
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents cmdLocate As System.Windows.Forms.Button
    Public WithEvents cmdQuit As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdLocate = New System.Windows.Forms.Button
        Me.cmdQuit = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(336, 34)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdLocate.Location = New System.Drawing.Point(92, 62)
        Me.cmdLocate.Name = "cmdLocate"
        Me.cmdLocate.Size = New System.Drawing.Size(81, 25)
        Me.cmdLocate.TabIndex = 0
        Me.cmdQuit.Location = New System.Drawing.Point(186, 62)
        Me.cmdQuit.Name = "cmdQuit"
        Me.cmdQuit.Size = New System.Drawing.Size(81, 25)
        Me.cmdQuit.TabIndex = 1
        Me.ClientSize = New System.Drawing.Size(360, 100)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdLocate)
        Me.Controls.Add(Me.cmdQuit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCheckData"
        Me.ResumeLayout(False)
    End Sub
#End Region
End Class
