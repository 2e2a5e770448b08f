' The project's own resources. The logo image is missing art: a blank placeholder stands in for it.
Namespace PriroLix.Resources
    Friend Class Resources
        Friend Shared ReadOnly Property GEO_LOGO_ONLY___Copy() As Bitmap
            Get
                Return New Bitmap(1, 1)
            End Get
        End Property
    End Class
End Namespace
