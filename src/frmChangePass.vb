''' <summary>
''' A dialog for changing the master password: the user types the current password, then the new one
''' twice, and ClickAccept checks that the two new entries match and that the current one equals
''' MasterPass before calling ChangeMasterPass. Pressing Enter moves focus from the current-password
''' box to the new-password box to the confirmation box, and Enter in the confirmation box submits
''' just like the accept button. After the form closes, callers read Canceled and NewPass.
''' </summary>
Public Class frmChangePass
    Private _Canceled As Boolean = True
    Public ReadOnly Property Canceled() As Boolean
        Get
            Return _Canceled
        End Get
    End Property
    Public ReadOnly Property NewPass() As String
        Get
            ' Reads the confirmation box. After a successful change this equals txtPass2, because
            ' ClickAccept goes on only when the two boxes match.
            Return txtPassCheck.Text
        End Get
    End Property


    Private Sub TSbtnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSbtnAccept.Click
        ClickAccept()
    End Sub
    Private Sub ClickAccept()
        If txtPass2.Text = txtPassCheck.Text Then
            If txtPass1.Text = MasterPass Then
                ' If this returns False, the form stays open and this method shows no message.
                If ChangeMasterPass(txtPass1.Text, txtPass2.Text) Then
                    _Canceled = False
                    cMsgBox("Master password changed.", MsgBoxStyle.OkOnly, "", "")
                    Me.Close()
                End If
            Else
                cMsgBox("Master password not set or incorrect!", MsgBoxStyle.OkOnly, "", "")
            End If
        Else
            cMsgBox("Password and confirmation password does not match!", MsgBoxStyle.OkOnly, "", "")
        End If
    End Sub

    Private Sub txtControls_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassCheck.GotFocus, txtPass1.GotFocus, txtPass2.GotFocus
        ' sender is a late-bound Object, so backcolor and SelectAll are resolved at run time on
        ' whichever of the three text boxes got focus.
        sender.backcolor = SBC
        sender.SelectAll()
    End Sub
    Private Sub txtPass2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPass2.KeyPress
        If e.KeyChar = vbCr Then
            e.Handled = True
            txtPassCheck.Focus()
        End If
    End Sub
    Private Sub txtPassCheck_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPassCheck.KeyPress
        If e.KeyChar = vbCr Then
            e.Handled = True
            ClickAccept()
        End If
    End Sub
    Private Sub txtPass1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPass1.KeyPress
        If e.KeyChar = vbCr Then
            e.Handled = True
            txtPass2.Focus()
        End If
    End Sub
    Private Sub txtControls_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassCheck.LostFocus, txtPass1.LostFocus, txtPass2.LostFocus
        sender.backcolor = NSBC
    End Sub
    Private Sub frmChangePass_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Chr(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
    Private Sub TSbtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSbtnCancel.Click
        Me.Close()
    End Sub

    Private Sub frmChangePass_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TopMost = AOT
        ClearTxtBox(Me)
    End Sub
End Class
