''' <summary>
''' Drives cMsgBox through the real message form. For YesNo, btnOK gives Yes and btnCancel gives No.
''' Escape gives Cancel for OkCancel but leaves an OkOnly box open until OK is clicked. The link
''' test puts a stubs folder first on PATH, so its xdg-open is expected to write the URL it gets
''' into xdg-open.txt. The test clicks inside the link text with xdotool and pumps messages for up
''' to three seconds while that file appears. It then checks that the file holds the URL.
''' </summary>
Public Class MessageBoxTests
    Inherits FormTest

    <Fact>
    Public Sub YesNoBoxGivesTheAnswer()
        WhenShown(Of MessageBoxForm)(Sub(Box) Box.btnOK.PerformClick())
        Assert.Equal(MsgBoxResult.Yes, cMsgBox("Delete?", MsgBoxStyle.YesNo, "", ""))
        WhenShown(Of MessageBoxForm)(Sub(Box) Box.btnCancel.PerformClick())
        Assert.Equal(MsgBoxResult.No, cMsgBox("Delete?", MsgBoxStyle.YesNo, "", ""))
    End Sub

    <Fact>
    Public Sub EscapeCancelsOnlyWhereThereIsACancelButton()
        WhenShown(Of MessageBoxForm)(Sub(Box) Press(Box, "Escape"))
        Assert.Equal(MsgBoxResult.Cancel, cMsgBox("Close?", MsgBoxStyle.OkCancel, "", ""))

        Dim OpenAfterEscape As Boolean
        WhenShown(Of MessageBoxForm)(Sub(Box)
                                         Press(Box, "Escape")
                                         OpenAfterEscape = Box.Visible
                                         Box.btnOK.PerformClick()
                                     End Sub)
        Assert.Equal(MsgBoxResult.Ok, cMsgBox("Saved.", MsgBoxStyle.OkOnly, "", ""))
        Assert.True(OpenAfterEscape)
    End Sub

    <Fact>
    Public Sub LinkClickOpensTheUrlInTheBrowser()
        Dim Stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs"))
        Environment.SetEnvironmentVariable("PATH", Stubs & ":" & Environment.GetEnvironmentVariable("PATH"))
        WhenShown(Of MessageBoxForm)(Sub(Box)
                                         Dim OnLink As Drawing.Point = Box.txtLinkMessage.PointToScreen(New Drawing.Point(20, 8))
                                         Process.Start("xdotool", "mousemove " & OnLink.X & " " & OnLink.Y & " click 1").WaitForExit()
                                         Dim Until As Date = Date.Now.AddSeconds(3)
                                         Do Until File.Exists("xdg-open.txt") OrElse Date.Now > Until
                                             Application.DoEvents()
                                         Loop
                                         Box.btnOK.PerformClick()
                                     End Sub)
        cMsgBox("http://localhost/help", MsgBoxStyle.OkOnly, "", "http://localhost/help")
        Assert.Equal("http://localhost/help", File.ReadAllText("xdg-open.txt").Trim())
    End Sub
End Class
