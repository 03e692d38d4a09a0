' Keeps a list of file and folder paths, each paired with a protection text ("Hide", "UnHide",
' "Read Only" or "Normal"), and sets file attributes to match that text. On load, the list is read
' from a '#'-separated file, and a login dialog comes first when a password is set. On close, the
' form hides to the notification area and writes the list back. The Enable and Disable buttons
' move the selected item between a protected text and its unprotected partner, and the selection
' handler sets the two buttons to opposite states. Paths come in through the Add dialog or by
' dropping files on the list.
Imports System.IO
Imports System.Runtime.InteropServices
Public Class Form5
    Private li As New ListViewItem
    Dim FileToCopy As String
    Dim NewCopy As String
    Public status As String
    Dim arr(5) As String
    ''' <summary>
    ''' Read by Form5_Load and overwritten by Form5_FormClosing; the folder must already exist for
    ''' the write to succeed.
    ''' </summary>
    Dim Listsave As String = "C:\Program Files (x86)\LorleTia\ListView.phf"
    ''' <summary>
    ''' Starts from arr(1) as the status. Only when the chosen folder path contains ".{" does it map
    ''' the status through getstatus and rename the folder to everything before the last dot, for
    ''' example "D:\Data.{x}" becomes "D:\Data".
    ''' </summary>
    Public Sub UnLock()
        status = arr(1)
        Dim name As String
        Dim path As String
        Dim source As String
        Dim destination As String
        Dim index As Integer

        If FolderBrowserDialog1.SelectedPath.LastIndexOf(".{") = -1 Then
            Exit Sub
        Else
            status = getstatus(status)
            Dim directoryInfo As New DirectoryInfo(FolderBrowserDialog1.SelectedPath)
            ' DirectoryInfo.MoveTo throws when a folder with the target name already exists.
            directoryInfo.MoveTo(FolderBrowserDialog1.SelectedPath.Substring(0, FolderBrowserDialog1.SelectedPath.LastIndexOf(".")))

        End If
    End Sub

    ' The protection text an item has once its protection is off, as the Disable button writes
    ' it; any other value comes back as it came.
    Public Function getstatus(ByVal status As String) As String
        If status = "Hide" Then Return "UnHide"
        If status = "Read Only" Then Return "Normal"
        Return status
    End Function

    Private Sub AboutDralanixFolderLockerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutDralanixFolderLockerToolStripMenuItem.Click
        Form2.ShowDialog()
    End Sub

    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Add.Click
        Form8.ShowDialog()
    End Sub

    Private Sub ListView1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView1.KeyDown
        ' Other keys, or Delete with nothing selected, do nothing.
        If e.KeyCode = Keys.Delete AndAlso ListView1.SelectedItems.Count > 0 Then
            Dim c As MsgBoxResult = MsgBox("Are You Sure You Want To Remove The Selected Item(s) From The List?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Remove Item(s) Form The Lest")
            If c = MsgBoxResult.Yes Then
                For Each line As ListViewItem In ListView1.SelectedItems
                    ' Attributes go back to Normal before the entry leaves the list, so a removed
                    ' item is not left hidden or read-only; a path that is gone just leaves the list.
                    If File.Exists(line.Text) Or Directory.Exists(line.Text) Then File.SetAttributes(line.Text, FileAttributes.Normal)
                    ListView1.Items.Remove(line)
                Next


            ElseIf c = MsgBoxResult.No Then

            End If

        End If
    End Sub

    ''' <summary>
    ''' SelectedItems(0) throws when the selection has just been cleared. The empty Catch swallows
    ''' that, so the count check below still disables all three buttons. A status outside the four
    ''' known texts leaves Enable and Disable as they were.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        Try
            If ListView1.SelectedItems(0).SubItems(1).Text = "Hide" Or ListView1.SelectedItems(0).SubItems(1).Text = "Read Only" Then
                Enable.Enabled = False
                Disable.Enabled = True
            ElseIf ListView1.SelectedItems(0).SubItems(1).Text = "UnHide" Or ListView1.SelectedItems(0).SubItems(1).Text = "Normal" Then
                Enable.Enabled = True
                Disable.Enabled = False
            End If
        Catch ex As Exception

        End Try
        If ListView1.SelectedItems.Count = 0 Then

            Enable.Enabled = False
            Disable.Enabled = False
            Remove.Enabled = False
        Else
            Remove.Enabled = True

        End If
    End Sub

    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The list is read before the password block: Me.Close() there goes through
        ' Form5_FormClosing, which rewrites the list file from ListView1.
        If File.Exists(Listsave) Then
            Dim r() As String = IO.File.ReadAllLines(Listsave)
            For Each line As String In r
                ' A stored line such as "C:\a.txt#Hide" gives the path in a(0) and the protection
                ' text in a(1), which become the item text and its first subitem.
                Dim a() As String = line.Split("#")
                Dim lt As New ListViewItem(a(0))
                lt.SubItems.Add(a(1))
                ListView1.Items.Add(lt)
            Next
        End If
        Try
            ' An empty password setting opens the form straight away. Otherwise the login dialog
            ' runs modally and the form is then closed, and any exception in either path is
            ' swallowed by the empty Catch.
            If My.Settings.Password = "" Then
                Me.Show()
            Else
                LoginForm1.ShowDialog()
                Me.Close()

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Form5_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Cancelling a user's close keeps the form and its list alive, so closing only hides it to
        ' the notification area; a logoff or shutdown is let through. The End statements in the
        ' Exit handlers are the way out of the program.
        e.Cancel = e.CloseReason = CloseReason.UserClosing
        Me.Hide()
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        NotifyIcon1.BalloonTipTitle = "LorleTia"
        NotifyIcon1.BalloonTipText = "LorleTia Is Hidden Now!"
        ' The icon is shown only while the form is hidden; every handler that shows the form again
        ' sets it invisible.
        NotifyIcon1.Visible = True
        NotifyIcon1.ShowBalloonTip(1)
        ' The whole list is rewritten on each close, one "path#protection" line per item, which is
        ' the layout Form5_Load splits on "#". The Exit handlers close before End, so they save too.
        Dim SW As New StreamWriter(Listsave)
        For Each i As ListViewItem In ListView1.Items
            SW.WriteLine(i.Text + "#" + i.SubItems(1).Text)
        Next
        SW.Close()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
        ' Hiding the icon before End stops it lingering in the notification area after the process
        ' stops.
        NotifyIcon1.Visible = False
        End
    End Sub

    Private Sub RegestrationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegestrationToolStripMenuItem.Click
        Form4.Show()
    End Sub

    Private Sub RemoveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Remove.Click

        ' Same removal as the Delete key. The button can only be clicked with a selection, because
        ' ListView1_SelectedIndexChanged disables it when nothing is selected.
        Dim c As MsgBoxResult = MsgBox("Are You Sure You Want To Remove The Selected Item(s) From The List?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Remove Item(s) Form The Lest")
        If c = MsgBoxResult.Yes Then
            For Each line As ListViewItem In ListView1.SelectedItems
                If File.Exists(line.Text) Or Directory.Exists(line.Text) Then File.SetAttributes(line.Text, FileAttributes.Normal)
                ListView1.Items.Remove(line)
            Next


        ElseIf c = MsgBoxResult.No Then


        End If
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        Me.Close()
        NotifyIcon1.Visible = False
        End
    End Sub

    ''' <summary>
    ''' Shares its steps with both notification icon mouse handlers: it shows the form, hides the
    ''' icon and raises a "shown" balloon.
    ''' </summary>
    Private Sub ResumeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResumeToolStripMenuItem.Click
        Me.Show()
        NotifyIcon1.Visible = False
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        NotifyIcon1.BalloonTipTitle = "LorleTia"
        NotifyIcon1.BalloonTipText = "LorleTia Is Shown Now"
        NotifyIcon1.ShowBalloonTip(1)
    End Sub

    Private Sub DisableButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Disable.Click
        Try
            ' FileAttributes.Normal replaces the whole attribute set, so any other flag such as
            ' read-only is cleared along with Hidden.
            If ListView1.SelectedItems(0).SubItems(1).Text = "Hide" Then
                File.SetAttributes(ListView1.SelectedItems(0).Text, FileAttributes.Normal)
                ListView1.SelectedItems(0).SubItems(1).Text = "UnHide"
                Enable.Enabled = True
                Disable.Enabled = False
            End If
            ' The first branch has already rewritten "Hide" to "UnHide", so at most one branch
            ' acts on each click.
            If ListView1.SelectedItems(0).SubItems(1).Text = "Read Only" Then
                ' Going through FileInfo.IsReadOnly clears only the read-only flag and keeps the
                ' other attributes.
                Dim inform As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(ListView1.SelectedItems(0).SubItems(0).Text)
                inform.IsReadOnly = False
                ListView1.SelectedItems(0).SubItems(1).Text = "Normal"
                Enable.Enabled = True
                Disable.Enabled = False
            End If

        Catch ex As Exception
            ' Any failure, including a path that no longer exists, is shown as the full exception
            ' text, and the item's status is left unchanged.
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub EnableButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Enable.Click
        Try
            If ListView1.SelectedItems(0).SubItems(1).Text = "UnHide" Then
                ' SetAttributes with Hidden alone replaces the existing attributes instead of
                ' adding to them.
                File.SetAttributes(ListView1.SelectedItems(0).Text, FileAttributes.Hidden)
                ListView1.SelectedItems(0).SubItems(1).Text = "Hide"
                Enable.Enabled = False
                Disable.Enabled = True
            End If
            ' After the first branch the text is "Hide", never "Normal", so a single click never
            ' applies both protections.
            If ListView1.SelectedItems(0).SubItems(1).Text = "Normal" Then
                Dim inform As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(ListView1.SelectedItems(0).SubItems(0).Text)
                inform.IsReadOnly = True
                ListView1.SelectedItems(0).SubItems(1).Text = "Read Only"
                Enable.Enabled = False
                Disable.Enabled = True
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Double-clicking the icon restores the form in the same way as a single click.
    ''' </summary>
    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Me.Show()
        NotifyIcon1.Visible = False
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        NotifyIcon1.BalloonTipTitle = "LorleTia"
        NotifyIcon1.BalloonTipText = "LorleTia Is Shown Now"
        NotifyIcon1.ShowBalloonTip(1)
    End Sub
    Private Sub ListView1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.Leave

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        ' The updater is started from a fixed install path before this form closes, which saves
        ' the list through Form5_FormClosing.
        Process.Start("C:\Program Files (x86)\LorleTia\Check For Update.exe")
        Me.Close()
    End Sub

    Private Sub AddItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddItemToolStripMenuItem.Click
        Form8.ShowDialog()
    End Sub

    Private Sub ChangePasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangePasswordToolStripMenuItem.Click
        Form6.ShowDialog()
    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Process.Start("C:\Program Files (x86)\LorleTia\Check For Update.exe")
        Me.Close()
    End Sub
    Private Sub ListView1_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles ListView1.DragDrop

        ' Only file-drop data is handled, matching the Copy effect granted in ListView1_DragEnter.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then

            ' Holds one full path per dropped item. Each path opens FrmDrop modally in turn, so
            ' dropping three files shows three dialogs one after another.
            Dim FileList() As String = e.Data.GetData(DataFormats.FileDrop)

            For Each file As String In FileList
                Dim type As String = My.Computer.FileSystem.GetFileInfo(file).Extension
                ' A folder has no length to read.
                If Not Directory.Exists(file) Then
                    ' Length in bytes is divided by 1024 and rounded to two places away from zero;
                    ' 1234 bytes gives 1.205078125, which rounds to 1.21.
                    Dim size As String = My.Computer.FileSystem.GetFileInfo(file).Length
                    size = size / 1024
                    Dim dSize As Decimal = Math.Round(CDec(size), 2, MidpointRounding.AwayFromZero)
                End If
                FrmDrop.TextBox1.Text = file
                FrmDrop.ShowDialog()

            Next


        End If
    End Sub


    Private Sub ListView1_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles ListView1.DragEnter
        ' Without the Copy effect the cursor shows a refusal and DragDrop is never raised.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' A single click restores the form and hides the icon in the same way as Resume.
    ''' </summary>
    Private Sub NotifyIcon1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseClick
        Me.Show()
        NotifyIcon1.Visible = False
        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        NotifyIcon1.BalloonTipTitle = "LorleTia"
        NotifyIcon1.BalloonTipText = "LorleTia Is Shown Now"
        NotifyIcon1.ShowBalloonTip(1)
    End Sub

End Class
