''' <summary>
''' Wait form, which the tests expect hidden again after a complete clean fails.
''' </summary>
Public Class Pleasewaitform

End Class
