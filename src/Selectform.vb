''' <summary>
''' Declares the Selectform class, which has no members in this body.
''' </summary>
Public Class Selectform

End Class
