<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmYesNo
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Public WithEvents cmdYes As System.Windows.Forms.Button
    Public WithEvents cmdNo As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.cmdYes = New System.Windows.Forms.Button
        Me.cmdNo = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(276, 34)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdYes.Location = New System.Drawing.Point(62, 62)
        Me.cmdYes.Name = "cmdYes"
        Me.cmdYes.Size = New System.Drawing.Size(81, 25)
        Me.cmdYes.TabIndex = 0
        Me.cmdNo.Location = New System.Drawing.Point(156, 62)
        Me.cmdNo.Name = "cmdNo"
        Me.cmdNo.Size = New System.Drawing.Size(81, 25)
        Me.cmdNo.TabIndex = 1
        Me.AcceptButton = Me.cmdYes
        Me.CancelButton = Me.cmdNo
        Me.ClientSize = New System.Drawing.Size(300, 100)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdYes)
        Me.Controls.Add(Me.cmdNo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmYesNo"
        Me.Text = "Prirolix"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
    End Sub
#End Region
End Class
