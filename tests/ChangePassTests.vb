''' <summary>
''' Tests the password dialog end to end. The first test answers the dialog from inside its modal
''' loop and expects one confirmation message. It then checks that the new password reaches both
''' MasterPass and Settings.xml, by clearing the field and reloading it. The second test stores
''' "old" first. It expects a mismatched confirmation and then a wrong current password to be
''' refused, each with its own message, while the dialog stays open and the stored value stays
''' "old". Escape then closes the dialog as canceled.
''' </summary>
Public Class ChangePassTests
    Inherits FormTest

    <Fact>
    Public Sub ChangeIsStoredAndLoadedAtTheNextStart()
        Dim Main As New frmMain
        Main.Show()
        WhenShown(Of frmChangePass)(Sub(Dialog)
                                        AnswerOK()
                                        Dialog.txtPass2.Text = "new"
                                        Dialog.txtPassCheck.Text = "new"
                                        Dialog.TSbtnAccept.PerformClick()
                                    End Sub)
        Main.TSbtnChangePass.PerformClick()
        Assert.Equal({"Master password changed."}, Said)
        Assert.Equal("new", MasterPass)
        MasterPass = ""
        LoadProgramSettings()
        Assert.Equal("new", MasterPass)
    End Sub

    <Fact>
    Public Sub MismatchOrWrongPasswordIsRefusedAndTheDialogStaysOpen()
        ChangeMasterPass("", "old")
        MasterPass = "old"
        Dim Dialog As New frmChangePass
        Dialog.Show()
        Dialog.txtPass1.Text = "old"
        Dialog.txtPass2.Text = "a"
        Dialog.txtPassCheck.Text = "b"
        AnswerOK()
        Dialog.TSbtnAccept.PerformClick()

        Dialog.txtPass1.Text = "wrong"
        Dialog.txtPassCheck.Text = "a"
        AnswerOK()
        Dialog.txtPassCheck.Focus()
        Press(Dialog, "Return")
        Assert.Equal({"Password and confirmation password does not match!", "Master password not set or incorrect!"}, Said)
        Assert.True(Dialog.Visible)
        Assert.Equal("old", XMLSettings.GetSettings("Program", "MasterPass", "", GetType(String)))

        Press(Dialog, "Escape")
        Assert.True(Dialog.IsDisposed)
        Assert.True(Dialog.Canceled)
    End Sub
End Class
