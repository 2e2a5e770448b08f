''' <summary>
''' Holds no members, fields or event handlers in its class body.
''' </summary>
Public Class FrmRepViewer

End Class
