''' <summary>
''' Form titled for deleting files, whose ListBox1 lists the game's map files found at start.
''' </summary>
Public Class deletefile

End Class
