''' <summary>
''' Checks the typed text against the saved password in the settings: a match closes the dialog and
''' lets the program go on, while a mismatch warns and clears the box.
''' </summary>
Public Class LoginForm1

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        If PasswordTextBox.Text = My.Settings.Password Then
            Me.Close()
        Else
            MsgBox("Wrong Password!", MsgBoxStyle.Critical, "LorleTia")
            ' The cleared box keeps the dialog open for another try; with a non-empty saved
            ' password, closing it now ends the program.
            PasswordTextBox.Clear()
        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub LoginForm1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Leaving without the right password, by Cancel or any other way, ends the program.
        If PasswordTextBox.Text <> My.Settings.Password Then
            End
        End If
    End Sub
End Class
