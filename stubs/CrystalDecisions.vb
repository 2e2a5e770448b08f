' Stands in for Crystal Reports (CrystalDecisions.CrystalReports.Engine and CrystalDecisions.Windows.Forms).
' The report renderer is not rebuilt: a report here is its named text objects and the rows of its data
' source in the columns it declares, and the viewer shows them plainly (text lines over a read-only grid).

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Public ReadOnly ReportDefinition As New ReportDefinition
        ''' <summary>Columns shown, in order.</summary>
        Public ReadOnly Columns As String()
        ''' <summary>The rows handed to SetDataSource, in the order given.</summary>
        Public DataSource As DataTable

        ''' <summary>layout: the report's row shape (a DataSet1 table); textObjects: the text objects the report holds.</summary>
        Protected Sub New(ByVal layout As DataTable, ByVal ParamArray textObjects() As TextObject)
            Dim names As New List(Of String)
            For Each c As DataColumn In layout.Columns
                names.Add(c.ColumnName)
            Next
            Columns = names.ToArray()
            ReportDefinition.ReportObjects.AddRange(textObjects)
        End Sub

        Public Sub SetDataSource(ByVal table As DataTable)
            DataSource = table
        End Sub
    End Class

    Public Class ReportDefinition
        Public ReadOnly ReportObjects As New ReportObjects
    End Class

    Public Class ReportObjects
        Inherits List(Of TextObject)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As TextObject
            Get
                Return Find(Function(o) String.Equals(o.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    Public Class TextObject
        Public ReadOnly Name As String
        ''' <summary>Fixed words shown before the text, as a report's caption beside a field.</summary>
        Public ReadOnly Caption As String
        Public Text As String = ""

        Public Sub New(ByVal name As String, Optional ByVal caption As String = "")
            Me.Name = name
            Me.Caption = caption
        End Sub
    End Class

End Namespace

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly lblHeader As New Label With {.Dock = DockStyle.Top, .AutoSize = True, .Padding = New Padding(6)}
        Private ReadOnly grdRows As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .BackgroundColor = Color.White}
        Private source As Object

        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean
        Public Property EnableDrillDown As Boolean
        Public Property EnableToolTips As Boolean
        Public Property SelectionFormula As String
        Public Property ShowCloseButton As Boolean
        Public Property ShowGroupTreeButton As Boolean
        Public Property ShowRefreshButton As Boolean
        Public Property ShowTextSearchButton As Boolean
        Public Property ViewTimeSelectionFormula As String

        Public Sub New()
            BackColor = Color.White
            Controls.Add(grdRows)
            Controls.Add(lblHeader)
        End Sub

        ''' <summary>Setting a report shows its text objects and its rows.</summary>
        Public Property ReportSource As Object
            Get
                Return source
            End Get
            Set(ByVal value As Object)
                source = value
                Dim rpt As CrystalReports.Engine.ReportDocument = value
                Dim lines As New List(Of String)
                For Each o As CrystalReports.Engine.TextObject In rpt.ReportDefinition.ReportObjects
                    lines.Add(If(o.Caption = "", o.Text, o.Caption & ": " & o.Text))
                Next
                lblHeader.Text = String.Join(vbCrLf, lines)
                grdRows.Rows.Clear()
                grdRows.Columns.Clear()
                For Each c As String In rpt.Columns
                    grdRows.Columns.Add(New DataGridViewTextBoxColumn With {.Name = c, .HeaderText = c, .SortMode = DataGridViewColumnSortMode.NotSortable, .AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells})
                Next
                ' Columns are found by name regardless of case, as the report's field names are.
                For Each r As DataRow In rpt.DataSource.Rows
                    grdRows.Rows.Add(Array.ConvertAll(rpt.Columns, Function(c) If(r.Table.Columns.Contains(c), r(c), Nothing)))
                Next
            End Set
        End Property
    End Class

End Namespace
