' Forms on several threads at once are not safe, and My.Forms default instances are per thread.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Starts Form5 as the program does, in a fresh folder, and answers its modal dialogs.
Friend Module Program
    Friend Const ListFile As String = "C:\Program Files (x86)\LorleTia\ListView.phf"

    Friend ReadOnly Property Forms As LorleTia.My.MyProject.MyForms
        Get
            Return LorleTia.My.MyProject.Forms
        End Get
    End Property

    ' Timers of dialogs that did not show; a new test stops them.
    Private ReadOnly Waiting As New List(Of Timer)

    ' A fresh temp folder made the current one, so that the list file lies in it.
    Friend Function NewFolder() As String
        Waiting.ForEach(Sub(t) t.Stop())
        Waiting.Clear()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        Return folder
    End Function

    Friend Function NewFile(ByVal name As String) As String
        Dim file As String = Path.Combine(Environment.CurrentDirectory, name)
        IO.File.WriteAllText(file, name)
        Return file
    End Function

    ' Writes the list file, then shows a new default Form5 as My.Application does.
    Friend Function Start(ByVal ParamArray lines() As String) As LorleTia.Form5
        File.WriteAllLines(ListFile, lines)
        Forms.Form5 = Nothing
        Forms.LoginForm1 = Nothing
        Forms.Form5.Show()
        Return Forms.Form5
    End Function

    ' Runs answer on the dialog of the given class once it shows: a timer started before the
    ' click that opens it finds it in Application.OpenForms.
    Friend Sub WhenShown(ByVal className As String, ByVal answer As Action(Of Form))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.GetType().Name = className AndAlso f.Visible Then
                                       t.Stop()
                                       answer(f)
                                       Exit For
                                   End If
                               Next
                           End Sub
        Waiting.Add(t)
        t.Start()
    End Sub
End Module
