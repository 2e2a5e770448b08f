' Stands in for the Microsoft FlexGrid ActiveX control (MSFlexGridLib) and its Windows Forms wrapper
' (AxMSFlexGridLib.AxMSFlexGrid): a grid of text cells, read-only to the user, driven through the
' current cell (Row, Col). Shown by a DataGridView; fixed rows and columns are drawn grey.
Namespace AxMSFlexGridLib

    Public Class AxMSFlexGrid
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize
        Public Event ClickEvent As EventHandler
        Private WithEvents Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .AllowUserToResizeRows = False, .RowHeadersVisible = False, .ColumnHeadersVisible = False,
            .MultiSelect = False, .BackgroundColor = SystemColors.Window}
        Private Const mFixedCols As Integer = 1 ' VB6's default, kept by the program
        Private mFixedRows As Integer = 1, mRow As Integer
        Public Property OcxState As AxHost.State
        Public Property Col As Integer
        Public Property RowSel As Integer

        ' A new grid has 2 rows and 2 columns, the first of each fixed, as in VB6.
        Public Sub New()
            Grid.ColumnCount = 2
            Grid.RowCount = 2
            Controls.Add(Grid)
            ShowFixed()
        End Sub

        ' The current row; setting it makes the selection that row alone.
        Public Property Row As Integer
            Get
                Return mRow
            End Get
            Set(ByVal value As Integer)
                mRow = value
                RowSel = value
            End Set
        End Property

        Public Property Rows As Integer
            Get
                Return Grid.RowCount
            End Get
            Set(ByVal value As Integer)
                Grid.RowCount = value
                ShowFixed()
            End Set
        End Property

        Public Property Cols As Integer
            Get
                Return Grid.ColumnCount
            End Get
            Set(ByVal value As Integer)
                Grid.ColumnCount = value
                ShowFixed()
            End Set
        End Property

        Public Property FixedRows As Integer
            Get
                Return mFixedRows
            End Get
            Set(ByVal value As Integer)
                mFixedRows = value
                ShowFixed()
            End Set
        End Property

        ' The text of the current cell.
        Public Shadows Property Text As String
            Get
                Return If(CStr(Grid(Col, Row).Value), "")
            End Get
            Set(ByVal value As String)
                Grid(Col, Row).Value = value
            End Set
        End Property

        ' MSFlexGridLib.AlignmentSettings: 0-8 are left/centre/right (value \ 3) by top/centre/bottom.
        Public WriteOnly Property ColAlignment(ByVal Index As Integer) As Short
            Set(ByVal value As Short)
                Grid.Columns(Index).DefaultCellStyle.Alignment = If(value > 8, DataGridViewContentAlignment.NotSet, CType(1 << (value \ 3 + 4 * (value Mod 3)), DataGridViewContentAlignment))
            End Set
        End Property

        ' In twips.
        Public WriteOnly Property ColWidth(ByVal Index As Integer) As Integer
            Set(ByVal value As Integer)
                Grid.Columns(Index).Width = CInt(Microsoft.VisualBasic.Compatibility.VB6.TwipsToPixelsX(value))
            End Set
        End Property

        Public WriteOnly Property HighLight As MSFlexGridLib.HighLightSettings
            Set(ByVal value As MSFlexGridLib.HighLightSettings)
                Grid.DefaultCellStyle.SelectionBackColor = If(value = MSFlexGridLib.HighLightSettings.flexHighlightNever, SystemColors.Window, SystemColors.Highlight)
                Grid.DefaultCellStyle.SelectionForeColor = If(value = MSFlexGridLib.HighLightSettings.flexHighlightNever, SystemColors.WindowText, SystemColors.HighlightText)
            End Set
        End Property

        Public Sub RemoveItem(ByVal Index As Integer)
            Grid.Rows.RemoveAt(Index)
        End Sub

        Private Sub ShowFixed()
            For Each r As DataGridViewRow In Grid.Rows
                ShowFixed(r.DefaultCellStyle, r.Index < mFixedRows)
                r.Frozen = r.Index < mFixedRows
            Next
            For Each c As DataGridViewColumn In Grid.Columns
                ShowFixed(c.DefaultCellStyle, c.Index < mFixedCols)
            Next
        End Sub

        ' Fixed cells are grey and never highlighted.
        Private Shared Sub ShowFixed(ByVal Style As DataGridViewCellStyle, ByVal Fixed As Boolean)
            Style.BackColor = If(Fixed, SystemColors.Control, Color.Empty)
            Style.SelectionBackColor = Style.BackColor
            Style.SelectionForeColor = If(Fixed, SystemColors.ControlText, Color.Empty)
        End Sub

        ' A click on a cell below the fixed rows makes it current (a fixed column gives the first
        ' column after it), then raises Click.
        Private Sub Grid_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Grid.CellClick
            If e.RowIndex >= mFixedRows Then
                Row = e.RowIndex
                Col = Math.Max(e.ColumnIndex, mFixedCols)
            End If
            RaiseEvent ClickEvent(Me, EventArgs.Empty)
        End Sub

        Private Sub Init() Implements System.ComponentModel.ISupportInitialize.BeginInit, System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace MSFlexGridLib
    Public Enum HighLightSettings
        flexHighlightNever = 0
        flexHighlightAlways = 1
        flexHighlightWithFocus = 2
    End Enum
End Namespace
