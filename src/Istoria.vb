''' <summary>
''' Handles selection changes in ListBox1 without acting on them.
''' </summary>
Public Class Istoria

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub
End Class
