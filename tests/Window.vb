' One working folder and one UI for all tests: no parallel runs.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the program's window as the start does, and closes every dialog or message that an
''' action opens, counting them.
''' </summary>
Module Window
    Function Open() As 德语小工具.Main
        ' The Präsens setting is saved with the window's state: start each test as on a first start.
        德语小工具.My.MySettings.Default.有 = True
        Dim f As New 德语小工具.Main
        f.Show()
        Return f
    End Function

    Function Dialogs(ByVal action As Action, Optional ByVal look As Action(Of Form) = Nothing) As Integer

        Dim seen As New HashSet(Of Form)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each d As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If Not TypeOf d Is 德语小工具.Main AndAlso d.Visible AndAlso seen.Add(d) Then
                                       If look IsNot Nothing Then look(d)
                                       d.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        action()
        t.Stop()
        t.Dispose()
        Return seen.Count

    End Function

    Sub Write(ByVal file As String, ByVal ParamArray lines() As String)
        Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(file)))
        System.IO.File.WriteAllLines(file, lines)
    End Sub
End Module
