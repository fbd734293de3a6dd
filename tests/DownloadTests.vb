''' <summary>
''' Tests the key download and the reminder in an empty temp folder. A failed download sets
''' DownloadKeyError and shows a non-empty message while the progress form is still open. It then
''' disposes that form without a success status. Both a missing and an empty SPKey.xml give 0 days.
''' With default settings the reminder says 0 days, but once RemindKey is stored as False, a second
''' call adds no message.
''' </summary>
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
        AnswerOK()
        RemindKeyExpiry()
        Assert.Equal({"Your key is valid for next 0 days."}, Said)

        XMLSettings.WriteSettings("Program", "RemindKey", False, GetType(Boolean))
        Using Poll As Timer = AnswerOK()
            RemindKeyExpiry()
        End Using
        Assert.Single(Said)
    End Sub
End Class
