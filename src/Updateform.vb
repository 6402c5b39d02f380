''' <summary>
''' Offers an update action that depends on text held on rootform. Load enables Button2 only for two
''' exact VPTextBox strings, and applies the glass effect when the system supports it. Button2 then
''' branches on Label2: one value downloads an installer to the temp folder and runs it, and the
''' other opens UpdateTextBox's address. Button1 returns to Form1.
''' </summary>
Public Class Updateform

    Dim WithEvents Glass As New rtaGlassEffect


    Private Sub Glass_GlassEffectDisabled(ByVal sender As Object, ByVal e As System.EventArgs) Handles Glass.GlassEffectDisabled
        ' Falls back to a plain title, as Load does when glass is unavailable.
        Me.Text = "Update"
        MsgBox("The glass effect has been disabled on this system", MsgBoxStyle.Critical)
    End Sub

    Private Sub Glass_GlassEffectEnabled(ByVal sender As Object, ByVal e As System.EventArgs) Handles Glass.GlassEffectEnabled
        Glass.TopBarSize = 60
        Glass.UseHandCursorOnTitle = False

        MsgBox("The glass effect has been enabled on this system", MsgBoxStyle.Information)
    End Sub
   
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form1.Show()
        Me.Close()
    End Sub

    Private Sub Updateform_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Button2.Enabled = False
        ' Any other text, including empty, leaves Button2 disabled.
        If rootform.VPTextBox.Text = "Map cleaner for GTA IV 1.8.2 Update" Then
            Button2.Enabled = True
        End If
        If rootform.VPTextBox.Text = "Map cleaner for GTA IV New Version" Then
            Button2.Enabled = True
        End If

        If rtaGlassEffect.GlassEnabled Then
            Glass.TopBarSize = 60
            Glass.UseHandCursorOnTitle = False
            Glass.ShowEffect(Me, Label2)
        Else
            Me.Text = "Update"

        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Label2.Text = "Map cleaner for GTA IV 1.8.2 Update" Then
            Try
                ' Errors here are ignored, so the download still runs.
                My.Computer.FileSystem.WriteAllText(rootform.TextBox7.Text + "\MCUpdirectory.txt", rootform.TextBox7.Text, False)
            Catch ex As Exception
            End Try

            ' The user's temp folder is writable without administrator rights; an earlier download is overwritten.
            My.Computer.Network.DownloadFile(rootform.UpdateTextBox.Text, IO.Path.GetTempPath() + "MCUpdate.exe", "", "", False, 100000, True)
            ' DownloadFile blocks until it finishes, so the file is complete before it is started.
            System.Diagnostics.Process.Start(IO.Path.GetTempPath() + "MCUpdate.exe")
            Me.Close()
        End If
        If Label2.Text = "Map cleaner for GTA IV New Version" Then
            ' Process.Start hands the address to the shell rather than downloading it.
            System.Diagnostics.Process.Start(rootform.UpdateTextBox.Text)
        End If

    End Sub

End Class
