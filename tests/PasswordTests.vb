''' <summary>
''' Checks the login against the saved password and the Change Password dialog. Tests set the
''' password in the shared settings before Start, which makes a new LoginForm1, and answer the login
''' through LogIn. Dispose then clears and saves the password so later tests run with an empty one.
''' </summary>
Public Class PasswordTests
    Implements IDisposable

    Public Sub New()
        NewFolder()
    End Sub

    ' A run leaves no password behind.
    Public Sub Dispose() Implements IDisposable.Dispose
        LorleTia.My.MySettings.Default.Password = ""
        LorleTia.My.MySettings.Default.Save()
    End Sub

    ' Answers LoginForm1 with each password in turn, noting after each whether it stayed open.
    Private Function LogIn(ByVal stayedOpen As List(Of Boolean), ByVal ParamArray passwords() As String) As Action(Of Form)
        Return Sub(d)
                   Dim dialog = CType(d, LorleTia.LoginForm1)
                   For Each password In passwords
                       dialog.PasswordTextBox.Text = password
                       ' Set before each click: a wrong password raises a modal message box that
                       ' would block the click.
                       WhenShown("MessageBoxForm", Sub(m) m.DialogResult = DialogResult.OK)
                       dialog.OK.PerformClick()
                       ' A refused try leaves the dialog up with a cleared box; the right one
                       ' closes it, which gives False.
                       stayedOpen.Add(dialog.Visible AndAlso dialog.PasswordTextBox.Text = "")
                   Next
               End Sub
    End Function

    <Fact>
    Public Sub TheRightPasswordShowsTheListAndKeepsTheFile()
        LorleTia.My.MySettings.Default.Password = "secret"
        Dim stayedOpen As New List(Of Boolean)
        ' Registered before Start, since showing Form5 brings up the login.
        WhenShown("LoginForm1", LogIn(stayedOpen, "secret"))
        Dim f = Start("/a#Hide", "/b#Normal")
        Assert.Equal({False}, stayedOpen)
        Assert.Equal(2, f.ListView1.Items.Count)
        ' Logging in must not rewrite or drop lines of the list file.
        Assert.Equal({"/a#Hide", "/b#Normal"}, File.ReadAllLines(ListFile))
    End Sub

    <Fact>
    Public Sub AWrongPasswordIsRefused()
        LorleTia.My.MySettings.Default.Password = "secret"
        Dim stayedOpen As New List(Of Boolean)
        WhenShown("LoginForm1", LogIn(stayedOpen, "wrong", "", "secret"))
        Dim f = Start("/a#Hide")
        ' An empty entry is refused like any other mismatch while a password is set.
        Assert.Equal({True, True, False}, stayedOpen)
        Assert.Equal(1, f.ListView1.Items.Count)
    End Sub

    <Fact>
    Public Sub ChangePasswordSavesItForTheNextStart()
        Dim f = Start()
        Dim change = Sub(newPassword As String, confirm As String)
                         WhenShown("Form6", Sub(d)
                                                Dim form6 = CType(d, LorleTia.Form6)
                                                form6.NewPasswordTextBox.Text = newPassword
                                                form6.ConfirmPasswordTextBox.Text = confirm
                                                WhenShown("MessageBoxForm", Sub(m) m.DialogResult = DialogResult.OK)
                                                form6.OK.PerformClick()
                                                ' A mismatch leaves Form6 open after its warning, so
                                                ' Cancel closes it.
                                                If form6.Visible Then form6.Cancel.PerformClick()
                                            End Sub)
                         f.ChangePasswordToolStripMenuItem.PerformClick()
                     End Sub
        change("new", "new")
        Assert.Equal("new", LorleTia.My.MySettings.Default.Password)
        change("other", "different")
        Assert.Equal("new", LorleTia.My.MySettings.Default.Password)

        Dim stayedOpen As New List(Of Boolean)
        WhenShown("LoginForm1", LogIn(stayedOpen, "new"))
        ' Start clears the default LoginForm1, so a fresh login checks against the newly saved
        ' password.
        Start()
        Assert.Equal({False}, stayedOpen)
    End Sub
End Class
