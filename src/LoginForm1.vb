Public Class LoginForm1
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' The name is checked before the password, so only the first mismatch is reported.
        If UsernameTextBox.Text = "ВладимирВладимировичПутин" Then
            If PasswordTextBox.Text = "system.rootform.mapcleanerRAGE" Then
                My.Forms.rootform.ShowDialog()
            Else
                MessageBox.Show("неправильно введён пароль!",
                                 "Map cleaner RAGE",
                                 MessageBoxButtons.OK,
                                 MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("неправильно введён логин!",
                             "Map cleaner RAGE",
                             MessageBoxButtons.OK,
                             MessageBoxIcon.Error)
        End If

        ' Runs after every branch, so each OK press ends the dialog; on success it waits until the
        ' modal rootform closes.
        Me.Close()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub
End Class
