Public Class Form6

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        If NewPasswordTextBox.Text = ConfirmPasswordTextBox.Text Then
            ' Saved at once: Exit leaves through End, which skips the save at shutdown. An empty
            ' password removes the login.
            My.Settings.Password = NewPasswordTextBox.Text
            My.Settings.Save()
            Me.Close()
        Else
            MsgBox("The Two Passwords Are Not The Same!", MsgBoxStyle.Critical, "Change Password")
        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub
End Class
