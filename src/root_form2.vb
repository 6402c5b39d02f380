''' <summary>
''' Declares the public class root_form2; this declaration contributes no members or behavior.
''' </summary>
Public Class root_form2

End Class
