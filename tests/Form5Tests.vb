''' <summary>
''' Checks Form5 against the list file it loads and saves, where each line is a path and a
''' protection text joined by '#'. Each test writes that file through Start in a fresh folder, then
''' drives buttons, menu items and selection. It checks both the rows and the real file attributes.
''' Message boxes are answered by timers set before the click.
''' </summary>
Public Class Form5Tests
    Public Sub New()
        NewFolder()
    End Sub

    <Fact>
    Public Sub LoadShowsOneRowALine()
        Dim f = Start("/a#Hide", "/b#Read Only")
        Assert.Equal(2, f.ListView1.Items.Count)
        Assert.Equal("/a", f.ListView1.Items(0).Text)
        Assert.Equal("Hide", f.ListView1.Items(0).SubItems(1).Text)
        Assert.Equal("/b", f.ListView1.Items(1).Text)
        Assert.Equal("Read Only", f.ListView1.Items(1).SubItems(1).Text)
    End Sub

    <Fact>
    Public Sub RemoveAsksThenResetsAndDropsTheRows()
        Dim a = NewFile("a"), b = NewFile("b")
        ' The third row names a file that does not exist, yet Remove must still drop every row.
        Dim f = Start(a & "#Read Only", b & "#Hide", Path.Combine(Environment.CurrentDirectory, "gone") & "#Hide")
        File.SetAttributes(a, FileAttributes.ReadOnly)
        For Each i As ListViewItem In f.ListView1.Items
            i.Selected = True
        Next

        ' Answering No must leave every row and the read-only attribute as they were.
        WhenShown("MessageBoxForm", Sub(m) m.DialogResult = DialogResult.No)
        f.Remove.PerformClick()
        Assert.Equal(3, f.ListView1.Items.Count)
        Assert.True(New FileInfo(a).IsReadOnly)

        WhenShown("MessageBoxForm", Sub(m) m.DialogResult = DialogResult.Yes)
        f.Remove.PerformClick()
        Assert.Equal(0, f.ListView1.Items.Count)
        ' Yes resets the protection before dropping the rows, so the read-only file is writable
        ' again.
        Assert.False(New FileInfo(a).IsReadOnly)
    End Sub

    <Fact>
    Public Sub EnableAndDisableSwitchTheProtection()
        Dim a = NewFile("a"), b = NewFile("b")
        ' Normal pairs with Read Only and UnHide with Hide: Enable and Disable switch a row
        ' between its two texts.
        Dim f = Start(a & "#Normal", b & "#UnHide")
        f.ListView1.Items(0).Selected = True
        f.Enable.PerformClick()
        Assert.Equal("Read Only", f.ListView1.Items(0).SubItems(1).Text)
        Assert.True(New FileInfo(a).IsReadOnly)
        f.Disable.PerformClick()
        Assert.Equal("Normal", f.ListView1.Items(0).SubItems(1).Text)
        Assert.False(New FileInfo(a).IsReadOnly)

        f.ListView1.Items(0).Selected = False
        f.ListView1.Items(1).Selected = True
        f.Enable.PerformClick()
        Assert.Equal("Hide", f.ListView1.Items(1).SubItems(1).Text)
        f.Disable.PerformClick()
        Assert.Equal("UnHide", f.ListView1.Items(1).SubItems(1).Text)
    End Sub

    <Fact>
    Public Sub SelectionSwitchesTheButtons()
        Dim f = Start("/a#Hide", "/b#Normal")
        f.ListView1.Items(0).Selected = True
        ' Order is Enable, Disable, Remove: a protected row allows only Disable, a Normal row only
        ' Enable, and no selection none.
        Assert.Equal({False, True, True}, {f.Enable.Enabled, f.Disable.Enabled, f.Remove.Enabled})
        f.ListView1.Items(0).Selected = False
        Assert.Equal({False, False, False}, {f.Enable.Enabled, f.Disable.Enabled, f.Remove.Enabled})
        f.ListView1.Items(1).Selected = True
        Assert.Equal({True, False, True}, {f.Enable.Enabled, f.Disable.Enabled, f.Remove.Enabled})
    End Sub

    <Fact>
    Public Sub CloseHidesToTheTrayAndSavesAndResumeShows()
        Dim f = Start("/a#Hide", "/b#Normal")
        f.ListView1.Items.Add(New ListViewItem({"/c", "UnHide"}))
        ' Closing becomes hiding to the tray, and the rows, including one added in code, are
        ' written back as path#text lines.
        f.Close()
        Assert.False(f.IsDisposed)
        Assert.False(f.Visible)
        Assert.True(f.NotifyIcon1.Visible)
        Assert.Equal({"/a#Hide", "/b#Normal", "/c#UnHide"}, File.ReadAllLines(ListFile))

        f.ResumeToolStripMenuItem.PerformClick()
        Assert.True(f.Visible)
        Assert.False(f.NotifyIcon1.Visible)
    End Sub

    <Fact>
    Public Sub UnLockRenamesOnlyALockedFolder()
        ' Only a folder whose name ends with this braced suffix counts as locked; UnLock renames
        ' it to the part before the suffix.
        Dim locked = Directory.CreateDirectory("X.{21EC2020-3AEA-1069-A2DD-08002B30309D}").FullName
        Dim plain = Directory.CreateDirectory("Y").FullName
        Dim f = Start()
        f.FolderBrowserDialog1.SelectedPath = locked
        f.UnLock()
        Assert.False(Directory.Exists(locked))
        Assert.True(Directory.Exists("X"))
        ' A folder without the suffix stays in place.
        f.FolderBrowserDialog1.SelectedPath = plain
        f.UnLock()
        Assert.True(Directory.Exists(plain))
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersion()
        Dim f = Start()
        Dim shown As String = Nothing
        WhenShown("Form2", Sub(d)
                               shown = CType(d, LorleTia.Form2).Label1.Text
                               CType(d, LorleTia.Form2).OK.PerformClick()
                           End Sub)
        f.AboutDralanixFolderLockerToolStripMenuItem.PerformClick()
        Assert.Equal("LorleTia V 5.0.4.8", shown)
    End Sub
End Class
