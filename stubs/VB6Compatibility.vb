' Stands in for the members the program calls from Microsoft.VisualBasic.Compatibility (the VB6
' compatibility library, absent under Mono): module Support and the control arrays.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support
        ' Pixels per inch of the screen; a twip is 1/1440 inch (15 twips per pixel at 96 DPI).
        Private ReadOnly Dpi As SizeF = ScreenDpi()

        Private Function ScreenDpi() As SizeF
            Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                Return New SizeF(g.DpiX, g.DpiY)
            End Using
        End Function

        Public Function TwipsToPixelsX(ByVal X As Double) As Double
            Return X * Dpi.Width / 1440
        End Function

        Public Function TwipsToPixelsY(ByVal Y As Double) As Double
            Return Y * Dpi.Height / 1440
        End Function

        Public Function PixelsToTwipsX(ByVal X As Double) As Double
            Return X * 1440 / Dpi.Width
        End Function

        Public Function PixelsToTwipsY(ByVal Y As Double) As Double
            Return Y * 1440 / Dpi.Height
        End Function

        ' The text a list box or combo box shows for the item at Index.
        Public Function GetItemString(ByVal LB As Object, ByVal Index As Integer) As String
            Return LB.GetItemText(LB.Items(Index))
        End Function

        ' VB6 Format: a string holding a number is formatted as that number.
        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            If TypeOf Expression Is String AndAlso IsNumeric(Expression) Then Expression = CDbl(Expression)
            Return Strings.Format(Expression, Style)
        End Function

        Public Function FontChangeBold(ByVal CurrFont As Font, ByVal Bold As Boolean) As Font
            Return New Font(CurrFont, If(Bold, CurrFont.Style Or FontStyle.Bold, CurrFont.Style And Not FontStyle.Bold))
        End Function
    End Module

    ' A VB6 control array: controls put at their indices by SetIndex, whose events the array
    ' raises with the control as sender.
    Public MustInherit Class BaseControlArray
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize
        Private ReadOnly Controls As New Dictionary(Of Short, Control)

        Protected Sub New(ByVal Container As System.ComponentModel.IContainer)
            Container.Add(Me)
        End Sub

        Protected Sub Put(ByVal o As Control, ByVal Index As Short)
            Controls(Index) = o
        End Sub

        Protected Function At(ByVal Index As Short) As Control
            Return Controls(Index)
        End Function

        Public Function GetIndex(ByVal o As Control) As Short
            Return Controls.First(Function(p) p.Value Is o).Key
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadioButtonArray
        Inherits BaseControlArray
        Public Event CheckedChanged As EventHandler

        Public Sub New(ByVal Container As System.ComponentModel.IContainer)
            MyBase.New(Container)
        End Sub

        Public Sub SetIndex(ByVal o As RadioButton, ByVal Index As Short)
            Put(o, Index)
            AddHandler o.CheckedChanged, Sub(sender, e) RaiseEvent CheckedChanged(sender, e)
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Short) As RadioButton
            Get
                Return At(Index)
            End Get
        End Property
    End Class

    Public Class CheckBoxArray
        Inherits BaseControlArray
        Public Event CheckStateChanged As EventHandler

        Public Sub New(ByVal Container As System.ComponentModel.IContainer)
            MyBase.New(Container)
        End Sub

        Public Sub SetIndex(ByVal o As CheckBox, ByVal Index As Short)
            Put(o, Index)
            AddHandler o.CheckStateChanged, Sub(sender, e) RaiseEvent CheckStateChanged(sender, e)
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Short) As CheckBox
            Get
                Return At(Index)
            End Get
        End Property
    End Class
End Namespace
