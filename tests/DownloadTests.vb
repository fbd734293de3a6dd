Public Class DownloadTests
    Inherits FormTest

    <Fact>
    Public Sub FailedDownloadShowsTheErrorAndCloses()
        Dim Settings As New frmSettings
        Settings.Show()
        Dim Downloading As frmDownloading = Nothing, Shown As String = Nothing
        WhenShown(Of MessageBoxForm)(Sub(Box)
                                         Downloading = Application.OpenForms("frmDownloading")
                                         Shown = Box.txtMessage.Text
                                         Box.btnOK.PerformClick()
                                     End Sub)
        Settings.btnDownloadKey.PerformClick()
        Assert.True(DownloadKeyError)
        Assert.False(String.IsNullOrEmpty(Shown))
        Assert.True(Downloading.IsDisposed)
        Assert.DoesNotContain("New key downloaded", Downloading.lblStatus.Text)
    End Sub

    <Fact>
    Public Sub NoKeyOrAnEmptyOneIsValidForNoDays()
        Assert.Equal(0, KeyValidFor())
        File.WriteAllText("SPKey.xml", "")
        Assert.Equal(0, KeyValidFor())
    End Sub

    <Fact>
    Public Sub ReminderShowsOnlyWhenItIsOn()
        Dim Shown As String = Nothing
        WhenShown(Of MessageBoxForm)(Sub(Box)
                                         Shown = Box.txtMessage.Text
                                         Box.btnOK.PerformClick()
                                     End Sub)
        RemindKeyExpiry()
        Assert.Contains("0 days", Shown)

        Shown = Nothing
        XMLSettings.WriteSettings("Program", "RemindKey", False, GetType(Boolean))
        Using Poll As Timer = WhenShown(Of MessageBoxForm)(Sub(Box)
                                                               Shown = Box.txtMessage.Text
                                                               Box.btnOK.PerformClick()
                                                           End Sub)
            RemindKeyExpiry()
        End Using
        Assert.Null(Shown)
    End Sub
End Class
