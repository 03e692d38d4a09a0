Public Class FrmDrop

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        If TextBox1.Text = "" Then
            MsgBox("Please Choose A File Or Folder!", MsgBoxStyle.Exclamation, "LorleTia")
            Exit Sub
        End If
        Try
            ' The protection is applied as Form5's Enable button does, and the row carries the
            ' same text that Form5 and its list file use.
            If HideButton.Checked Then
                IO.File.SetAttributes(TextBox1.Text, IO.FileAttributes.Hidden)
            Else
                My.Computer.FileSystem.GetFileInfo(TextBox1.Text).IsReadOnly = True
            End If
            Dim lt As New ListViewItem(TextBox1.Text)
            lt.SubItems.Add(If(HideButton.Checked, HideButton.Text, ReadOnlyButton.Text))
            Form5.ListView1.Items.Add(lt)
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "LorleTia")
        End Try
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub
End Class
