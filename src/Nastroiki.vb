''' <summary>
''' Settings form, opened as a modal dialog; its TextBox1 shows the game folder read at start.
''' </summary>
Public Class Nastroiki

End Class
