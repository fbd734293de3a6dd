Option Explicit On
Imports System.Net
Imports System.ComponentModel

Public Class frmDownloading

    Public Sub DownloadKey()
        Dim inet As WebClient, keyUri As Uri
        ' Row order matters: DownloadProgress writes the Size and Downloaded values by index, to
        ' rows 2 and 3.
        DGrid1.Rows.Add("File", "SPKey.xml")
        DGrid1.Rows.Add("URL", "http://www.vendorsite.example/download/app/SPKey.xml")
        DGrid1.Rows.Add("Size", "0")
        DGrid1.Rows.Add("Downloaded", "0")
        MyBase.TopMost = AOT
        lblStatus.Text = "Connecting to http://www.vendorsite.example"
        Me.Refresh()
        inet = New Net.WebClient
        AddHandler inet.DownloadFileCompleted, AddressOf CompletedDownload
        AddHandler inet.DownloadProgressChanged, AddressOf DownloadProgress
        ' The cache is bypassed so a fresh key file is fetched rather than a cached copy.
        inet.CachePolicy = New System.Net.Cache.RequestCachePolicy(Net.Cache.RequestCacheLevel.BypassCache)
        keyUri = New Uri("http://www.vendorsite.example/download/app/SPKey.xml")
        ' The download runs asynchronously and saves to SPKey.xml in the current directory; the
        ' completion and progress handlers take over from here.
        inet.DownloadFileAsync(keyUri, "SPKey.xml")
    End Sub

    Sub CompletedDownload(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        If Not IsNothing(e.Error) Then
            cMsgBox(e.Error.Message, MsgBoxStyle.OkOnly, "", "")
            ' On failure the error is shown and the shared DownloadKeyError flag is set for other
            ' code to check.
            DownloadKeyError = True
        Else
            lblStatus.Text = "New key downloaded and valid for next " & KeyValidFor() & " days"
        End If
        ' The WebClient is disposed here, after it reports completion, whether the download
        ' succeeded or failed.
        DirectCast(sender, WebClient).Dispose()
        ' The form closes on the timer's tick instead of at once.
        tmrUnload.Start()
    End Sub
    Private Sub DownloadProgress(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs)
        lblStatus.Text = "Downloading SPKey.xml"
        DGrid1.Rows(2).Cells(1).Value = e.TotalBytesToReceive
        DGrid1.Rows(3).Cells(1).Value = e.BytesReceived
        DownloadProgressBar.Value = e.ProgressPercentage

    End Sub

    Private Sub frmDownloading_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyBase.TopMost = AOT
        DownloadKey()
    End Sub


    Private Sub tmrUnload_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUnload.Tick
        ' The timer is stopped before closing so that Close runs only once.
        tmrUnload.Stop()
        tmrUnload.Enabled = False
        Me.Close()
    End Sub
End Class
