''' <summary>
''' Main window whose toolbar opens the password and settings dialogs. Once a dialog closes, it
''' takes the new master password unless the dialog was canceled, or it reapplies TopMost and
''' Opacity from the shared AOT and OpacityLevel, as loading the form also does.
''' </summary>
Public Class frmMain
    Private Sub TSbtnChangePass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSbtnChangePass.Click
        frmChangePass.ShowDialog()
        If Not frmChangePass.Canceled Then MasterPass = frmChangePass.NewPass
        frmChangePass.Dispose()
    End Sub

    Private Sub TSbtnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSbtnSettings.Click
        frmSettings.ShowDialog()
        frmSettings.Dispose()
        ApplySettings()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ApplySettings()
    End Sub

    Private Sub ApplySettings()
        Me.TopMost = AOT
        Me.Opacity = OpacityLevel
    End Sub
End Class
