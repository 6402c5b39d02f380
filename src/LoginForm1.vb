Public Class LoginForm1
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' The name is checked before the password, so only the first mismatch is reported. Both
        ' come from the settings (App.config): the name, and the password as a salted PBKDF2 hash.
        If UsernameTextBox.Text = My.Settings.RootformLogin Then
            If Convert.ToBase64String(New System.Security.Cryptography.Rfc2898DeriveBytes(PasswordTextBox.Text, Convert.FromBase64String(My.Settings.RootformPasswordSalt), 10000).GetBytes(32)) = My.Settings.RootformPasswordHash Then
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
