''' <summary>
''' Stand-in for rtaGlassEffect, the outside helper that draws the desktop's glass effect on a
''' window. The glass effect belongs to the desktop's renderer, which is not rebuilt here: this
''' machine has no desktop composition, so GlassEnabled is False and the forms set their title.
''' </summary>
Public Class rtaGlassEffect
    Public Event GlassEffectEnabled As EventHandler
    Public Event GlassEffectDisabled As EventHandler

    Public Property TopBarSize As Integer
    Public Property UseHandCursorOnTitle As Boolean

    Public Shared ReadOnly Property GlassEnabled As Boolean
        Get
            Return False
        End Get
    End Property

    Public Sub ShowEffect(ByVal form As Form, ByVal control As Control)
    End Sub
End Class
