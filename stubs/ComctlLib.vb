' Stands in for the Microsoft Windows Common Controls ActiveX controls (ComctlLib) and their
' Windows Forms wrappers (AxComctlLib): Toolbar, StatusBar, ImageList, ListView and TabStrip, each
' on the Windows Forms control that does the same work. Indices are 1-based, as in VB6.
Namespace AxComctlLib

    Public Class AxToolbar
        Inherits ToolStrip
        Implements System.ComponentModel.ISupportInitialize
        Public Event ButtonClick(ByVal sender As Object, ByVal e As IToolbarEvents_ButtonClickEvent)
        ''' <summary>
        ''' Unlike AxHost, where OcxState carries the control's saved state and applies it to the
        ''' control, this stub and the other controls in this file only store the value, and nothing
        ''' reads it.
        ''' </summary>
        Public Property OcxState As AxHost.State
        Public ReadOnly Property Buttons As New ComctlLib.Buttons(Me)

        ' A VB6 toolbar has no grip.
        Public Sub New()
            MyBase.New()
            GripStyle = ToolStripGripStyle.Hidden
        End Sub

        Protected Overrides Sub OnItemAdded(ByVal e As ToolStripItemEventArgs)
            MyBase.OnItemAdded(e)
            AddHandler e.Item.Click, Sub() RaiseEvent ButtonClick(Me, New IToolbarEvents_ButtonClickEvent(New ComctlLib.Button(e.Item)))
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, while AxHost uses them to create the
        ''' ActiveX control and apply its saved state.
        ''' </summary>
        Private Sub Init() Implements System.ComponentModel.ISupportInitialize.BeginInit, System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class IToolbarEvents_ButtonClickEvent
        Public button As ComctlLib.Button

        Public Sub New(ByVal button As ComctlLib.Button)
            Me.button = button
        End Sub
    End Class

    Public Class AxStatusBar
        Inherits StatusStrip
        Implements System.ComponentModel.ISupportInitialize
        Public Property OcxState As AxHost.State
        Public ReadOnly Property Panels As New ComctlLib.OneBasedList(Of ToolStripItem)(Items)

        ' A new status bar has one panel as wide as the bar. Its text is drawn at once (and sent to
        ' the display), so that it shows while the program is busy.
        Public Sub New()
            Dim Panel As New ToolStripStatusLabel With {.Spring = True, .TextAlign = ContentAlignment.MiddleLeft}
            AddHandler Panel.TextChanged, AddressOf ShowNow
            Items.Add(Panel)
        End Sub

        Private Sub ShowNow(ByVal sender As Object, ByVal e As EventArgs)
            If Not IsHandleCreated Then Return
            Refresh()
            Using g As Graphics = CreateGraphics()
                g.Flush(Drawing2D.FlushIntention.Sync)
            End Using
        End Sub

        Private Sub Init() Implements System.ComponentModel.ISupportInitialize.BeginInit, System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ' Holds images for other controls and is not seen at run time.
    Public Class AxImageList
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize
        Public Property OcxState As AxHost.State
        Public ReadOnly Property ImageList As New ImageList

        Public Sub New()
            Visible = False
        End Sub

        ' The pictures are missing art: this adds that many blank placeholders.
        Public WriteOnly Property BlankImages As Integer
            Set(ByVal value As Integer)
                For i As Integer = 1 To value
                    Dim Blank As New Bitmap(16, 16)
                    Using g As Graphics = Graphics.FromImage(Blank)
                        g.DrawRectangle(Pens.Gray, 0, 0, 15, 15)
                    End Using
                    ImageList.Images.Add(Blank)
                Next
            End Set
        End Property

        Private Sub Init() Implements System.ComponentModel.ISupportInitialize.BeginInit, System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class AxListView
        Inherits ListView
        Implements System.ComponentModel.ISupportInitialize
        Public Event DblClick As EventHandler
        Public Property OcxState As AxHost.State
        Public ReadOnly Property ListItems As New ComctlLib.ListItems(Me)
        Public ReadOnly Property ColumnHeaders As New ComctlLib.OneBasedList(Of ColumnHeader)(Columns)

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            RaiseEvent DblClick(Me, e)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ' A strip of tabs with no pages of its own: the form places its controls over it.
    Public Class AxTabStrip
        Inherits TabControl
        Implements System.ComponentModel.ISupportInitialize
        Public Event ClickEvent As EventHandler
        Private Quiet As Boolean
        Public Property OcxState As AxHost.State
        Public ReadOnly Property Tabs As New ComctlLib.Tabs(Me)

        Public ReadOnly Property SelectedItem As ComctlLib.Tab
            Get
                Return If(SelectedTab Is Nothing, Nothing, New ComctlLib.Tab(Me, SelectedTab))
            End Get
        End Property

        ' Tabs added or removed in code raise no Click; a tab selected in code raises it, as a
        ' click on it does.
        Friend Sub Change(ByVal Action As Action, ByVal Click As Boolean)
            Quiet = True
            Action()
            Quiet = False
            If Click Then RaiseEvent ClickEvent(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not Quiet Then RaiseEvent ClickEvent(Me, e)
        End Sub

        Private Sub Init() Implements System.ComponentModel.ISupportInitialize.BeginInit, System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace ComctlLib

    Public Class OneBasedList(Of T)
        Private ReadOnly List As IList

        Public Sub New(ByVal List As IList)
            Me.List = List
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Integer) As T
            Get
                Return List(Index - 1)
            End Get
        End Property
    End Class

    Public Class Buttons
        Private ReadOnly Bar As ToolStrip

        Public Sub New(ByVal Bar As ToolStrip)
            Me.Bar = Bar
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Integer) As Button
            Get
                Return New Button(Bar.Items(Index - 1))
            End Get
        End Property
    End Class

    Public Class Button
        Private ReadOnly Tool As ToolStripItem

        Public Sub New(ByVal Tool As ToolStripItem)
            Me.Tool = Tool
        End Sub

        ' The index in the toolbar's image list of the image the button shows.
        Public Property Image As Integer
            Get
                Return CInt(Tool.Tag)
            End Get
            Set(ByVal value As Integer)
                Tool.Tag = value
                Tool.ImageIndex = value - 1
            End Set
        End Property

        Public Property ToolTipText As String
            Get
                Return Tool.ToolTipText
            End Get
            Set(ByVal value As String)
                Tool.ToolTipText = value
            End Set
        End Property

        Public ReadOnly Property Index As Integer
            Get
                Return Tool.Owner.Items.IndexOf(Tool) + 1
            End Get
        End Property
    End Class

    Public Class ListItems
        Private ReadOnly View As ListView

        Public Sub New(ByVal View As ListView)
            Me.View = View
        End Sub

        Public Function Add() As ListItem
            Return New ListItem(View.Items.Add(""))
        End Function

        Public Sub Clear()
            View.Items.Clear()
        End Sub

        Public Sub Remove(ByVal Index As Integer)
            View.Items.RemoveAt(Index - 1)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return View.Items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Integer) As ListItem
            Get
                Return New ListItem(View.Items(Index - 1))
            End Get
        End Property
    End Class

    Public Class ListItem
        Private ReadOnly Row As ListViewItem

        Public Sub New(ByVal Row As ListViewItem)
            Me.Row = Row
        End Sub

        Public Property Text As String
            Get
                Return Row.Text
            End Get
            Set(ByVal value As String)
                Row.Text = value
            End Set
        End Property

        ' The default property of a list item: its text.
        Public ReadOnly Property [Default] As String
            Get
                Return Row.Text
            End Get
        End Property

        Public Property Selected As Boolean
            Get
                Return Row.Selected
            End Get
            Set(ByVal value As Boolean)
                Row.Selected = value
            End Set
        End Property

        ' Icon and SmallIcon are indices in the list view's image lists.
        Public WriteOnly Property Icon As Integer
            Set(ByVal value As Integer)
                Row.ImageIndex = value - 1
            End Set
        End Property

        ''' <summary>
        ''' In VB6, Icon and SmallIcon are separate indices into the Icons and SmallIcons image
        ''' lists. In this stub both set the one ImageIndex, so whichever is set last applies in
        ''' every view.
        ''' </summary>
        Public WriteOnly Property SmallIcon As Integer
            Set(ByVal value As Integer)
                Row.ImageIndex = value - 1
            End Set
        End Property

        ' The text in column Index + 1 of the row.
        Public Property SubItems(ByVal Index As Integer) As String
            Get
                Return If(Index < Row.SubItems.Count, Row.SubItems(Index).Text, "")
            End Get
            Set(ByVal value As String)
                Do While Row.SubItems.Count <= Index
                    Row.SubItems.Add("")
                Loop
                Row.SubItems(Index).Text = value
            End Set
        End Property
    End Class

    Public Class Tabs
        Private ReadOnly Strip As AxComctlLib.AxTabStrip

        Public Sub New(ByVal Strip As AxComctlLib.AxTabStrip)
            Me.Strip = Strip
        End Sub

        Public Function Add() As Tab
            Strip.Change(Sub() Strip.TabPages.Add(New TabPage()), False)
            Return Item(Count)
        End Function

        Public Sub Remove(ByVal Index As Integer)
            Strip.Change(Sub() Strip.TabPages.RemoveAt(Index - 1), False)
        End Sub

        Public Sub Clear()
            Strip.Change(Sub() Strip.TabPages.Clear(), False)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Strip.TabPages.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Integer) As Tab
            Get
                Return New Tab(Strip, Strip.TabPages(Index - 1))
            End Get
        End Property

        Public ReadOnly Property ControlDefault(ByVal Index As Integer) As Tab
            Get
                Return Item(Index)
            End Get
        End Property
    End Class

    Public Class Tab
        Private ReadOnly Strip As AxComctlLib.AxTabStrip
        Private ReadOnly Page As TabPage

        Public Sub New(ByVal Strip As AxComctlLib.AxTabStrip, ByVal Page As TabPage)
            Me.Strip = Strip
            Me.Page = Page
        End Sub

        Public Property Caption As String
            Get
                Return Page.Text
            End Get
            Set(ByVal value As String)
                Page.Text = value
            End Set
        End Property

        Public ReadOnly Property Index As Integer
            Get
                Return Strip.TabPages.IndexOf(Page) + 1
            End Get
        End Property

        Public Property Selected As Boolean
            Get
                Return Strip.SelectedTab Is Page
            End Get
            Set(ByVal value As Boolean)
                If value Then Strip.Change(Sub() Strip.SelectedTab = Page, True)
            End Set
        End Property
    End Class
End Namespace
