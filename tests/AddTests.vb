''' <summary>
''' Drives Form5's add and drop paths through their dialogs and checks the rows and file attributes
''' they leave. The constructor gives each test a fresh temp folder, and modal dialogs are answered
''' by timers registered before the click that opens them. Each row carries the path and the text of
''' the chosen protection button.
''' </summary>
Public Class AddTests
    Public Sub New()
        NewFolder()
    End Sub

    ' Fills the dialog with the path and protection and clicks OK; notes whether it stayed open.
    Private Function Fill(ByVal path As String, ByVal readOnlyFile As Boolean, Optional ByVal stayedOpen As List(Of Boolean) = Nothing) As Action(Of Form)
        Return Sub(d)
                   Dim dialog = CType(d, LorleTia.FrmDrop)
                   dialog.TextBox1.Text = path
                   dialog.ReadOnlyButton.Checked = readOnlyFile
                   dialog.HideButton.Checked = Not readOnlyFile
                   ' Registered before OK, since the message box is modal and would block the
                   ' click until answered.
                   WhenShown("MessageBoxForm", Sub(m) m.DialogResult = DialogResult.OK)
                   dialog.OK.PerformClick()
                   ' OK closes the dialog only on success, so a still visible dialog means the
                   ' path was refused.
                   If dialog.Visible Then
                       stayedOpen?.Add(True)
                       dialog.Cancel.PerformClick()
                   End If
               End Sub
    End Function

    <Fact>
    Public Sub AddAndAddItemListAndProtectTheFiles()
        Dim a = NewFile("a"), b = NewFile("b")
        Dim f = Start()
        WhenShown("Form8", Fill(a, False))
        f.Add.PerformClick()
        WhenShown("Form8", Fill(b, True))
        f.AddItemToolStripMenuItem.PerformClick()
        Assert.Equal({a, "Hide", b, "Read Only"},
                     {f.ListView1.Items(0).Text, f.ListView1.Items(0).SubItems(1).Text, f.ListView1.Items(1).Text, f.ListView1.Items(1).SubItems(1).Text})
        Assert.True(New FileInfo(b).IsReadOnly)
    End Sub

    <Fact>
    Public Sub DroppedFilesAndFoldersGoThroughFrmDropOneByOne()
        Dim a = NewFile("a"), b = Directory.CreateDirectory("b").FullName
        Dim f = Start()
        Dim seen As New List(Of String)
        Dim answer As Action(Of Form) = Nothing
        answer = Sub(d)
                     seen.Add(CType(d, LorleTia.FrmDrop).TextBox1.Text)
                     ' Registers itself again after the first dialog so the second one is answered
                     ' too; the first timer has already stopped.
                     If seen.Count = 1 Then WhenShown("FrmDrop", answer)
                     CType(d, LorleTia.FrmDrop).OK.PerformClick()
                 End Sub
        WhenShown("FrmDrop", answer)
        Dim drop As New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {a, b}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
        ' OnDragDrop is protected, so reflection raises the list's DragDrop as a real drop would.
        GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.ListView1, {drop})
        Assert.Equal({a, b}, seen)
        Assert.Equal(2, f.ListView1.Items.Count)
    End Sub

    <Fact>
    Public Sub AnEmptyOrMissingPathIsRefused()
        Dim f = Start()
        Dim stayedOpen As New List(Of Boolean)
        WhenShown("Form8", Fill("", False, stayedOpen))
        f.Add.PerformClick()
        ' Setting Read Only on a missing path fails in FrmDrop's OK and is shown as an error,
        ' which leaves the dialog open.
        WhenShown("Form8", Fill(Path.Combine(Environment.CurrentDirectory, "missing"), True, stayedOpen))
        f.Add.PerformClick()
        Assert.Equal({True, True}, stayedOpen)
        Assert.Equal(0, f.ListView1.Items.Count)
    End Sub
End Class
