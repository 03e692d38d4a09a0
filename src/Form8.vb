''' <summary>
''' Browse fills TextBox1 with the path of the file picked in the open-file dialog, if confirmed.
''' </summary>
Public Class Form8

    Private Sub Browse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Browse.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            TextBox1.Text = OpenFileDialog1.FileName
        End If
    End Sub
End Class
