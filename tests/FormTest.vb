<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs in a new empty current folder, where Settings.xml and SPKey.xml live, with the defaults loaded.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable
    Protected Said As New List(Of String)

    Protected Sub New()
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        LoadProgramSettings()
        DownloadKeyError = False
    End Sub

    ' A form that a failed test leaves open must not answer for the next test.
    Public Sub Dispose() Implements IDisposable.Dispose
        Do While Application.OpenForms.Count > 0
            Application.OpenForms(0).Dispose()
        Loop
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
                                          ' A dialog that the answer failed to close would hang the test.
                                          If Open.Modal AndAlso Open.DialogResult = DialogResult.None Then Open.Close()
                                          Exit For
                                      End If
                                  Next
                              End Sub
        Poll.Start()
        Return Poll
    End Function

    ''' <summary>
    ''' Clicks the button of the next message box, keeping its text in Said.
    ''' </summary>
    Protected Function AnswerOK() As Timer
        Return WhenShown(Of MessageBoxForm)(Sub(Box)
                                                Said.Add(Box.txtMessage.Text)
                                                Box.btnOK.PerformClick()
                                            End Sub)
    End Function

    ''' <summary>
    ''' Presses Key on the keyboard, as a user would, into the form's focused control, and lets the form handle it.
    ''' </summary>
    Protected Sub Press(ByVal Target As Form, ByVal Key As String)
        ' Without a window manager, focus does not come back by itself after a modal dialog closes.
        Target.ActiveControl?.Focus()
        Process.Start("xdotool", "key --window " & Target.Handle.ToInt64() & " " & Key).WaitForExit()
        Dim Until As Date = Date.Now.AddSeconds(0.5)
        Do While Date.Now < Until
            Application.DoEvents()
        Loop
    End Sub
End Class
