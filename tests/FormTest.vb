<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs in a new empty current folder, where Settings.xml and SPKey.xml live, with the defaults loaded.
''' </summary>
Public MustInherit Class FormTest
    Protected Sub New()
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        LoadProgramSettings()
        DownloadKeyError = False
    End Sub

    ''' <summary>
    ''' Runs Answer on the first visible form of type T, from the message loop of the modal dialog that the test opens.
    ''' </summary>
    Protected Function WhenShown(Of T As Form)(ByVal Answer As Action(Of T)) As Timer
        Dim Poll As New Timer With {.Interval = 100}
        AddHandler Poll.Tick, Sub()
                                  For Each Open As Form In Application.OpenForms
                                      If TypeOf Open Is T AndAlso Open.Visible Then
                                          Poll.Stop()
                                          Answer(Open)
                                          Exit For
                                      End If
                                  Next
                              End Sub
        Poll.Start()
        Return Poll
    End Function

    ''' <summary>
    ''' Presses Key on the keyboard, as a user would, into the form's focused control, and lets the form handle it.
    ''' </summary>
    Protected Sub Press(ByVal Target As Form, ByVal Key As String)
        Process.Start("xdotool", "key --window " & Target.Handle.ToInt64() & " " & Key).WaitForExit()
        Dim Until As Date = Date.Now.AddSeconds(0.5)
        Do While Date.Now < Until
            Application.DoEvents()
        Loop
    End Sub
End Class
