''' <summary>
''' Declares the rootform class, which has no members in this body.
''' </summary>
Public Class rootform

End Class
