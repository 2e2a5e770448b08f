' Stands in for the Animation control of Microsoft Windows Common Controls-2 (AxComCtl2.AxAnimation),
' which plays an AVI clip while the program works. Windows Forms plays no AVI: while playing, the
' control shows a moving bar.
Namespace AxComCtl2

    Public Class AxAnimation
        Inherits ProgressBar
        Implements System.ComponentModel.ISupportInitialize
        Public Property OcxState As AxHost.State

        ' Raises for a missing clip, as the control does.
        Public Sub Open(ByVal bstrFileName As String)
            If Not IO.File.Exists(bstrFileName) Then Throw New IO.FileNotFoundException("File not found", bstrFileName)
        End Sub

        Public Sub Play()
            Style = ProgressBarStyle.Marquee
        End Sub

        Public Sub [Stop]()
            Style = ProgressBarStyle.Blocks
        End Sub

        Private Sub Init() Implements System.ComponentModel.ISupportInitialize.BeginInit, System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
