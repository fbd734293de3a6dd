Option Explicit On
Public Class MessageBoxForm
    Dim PressedButton As MsgBoxResult
    Dim LinkClick As String
    Dim ClosingForm As Boolean
    Public WriteOnly Property Prompt() As String
        Set(ByVal value As String)
            txtLinkMessage.Text = value
            txtMessage.Text = value
        End Set
    End Property
    Public WriteOnly Property Buttons() As MsgBoxStyle
        Set(ByVal value As MsgBoxStyle)
            Select Case value
                Case vbOKOnly
                    btnCancel.Visible = False
                Case vbYesNo
                    btnOK.Text = "Yes"
                    btnCancel.Text = "No"
            End Select
        End Set
    End Property
    Public WriteOnly Property Title() As String
        Set(ByVal value As String)
            Me.Text = value
        End Set
    End Property

    Public WriteOnly Property Link() As String
        Set(ByVal value As String)
            LinkClick = value
        End Set
    End Property

    Public ReadOnly Property Result() As String
        Get
            Result = PressedButton
        End Get
    End Property

    ''' <summary>
    ''' Ctrl+C copies the link label's text, which holds the prompt even when the plain label is the
    ''' one shown; Escape goes through Cancel, so it does nothing on an OK-only box.
    ''' </summary>
    Private Sub MessageBoxForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.C AndAlso e.Control Then _
            My.Computer.Clipboard.SetText(txtLinkMessage.Text)
        If e.KeyCode = Keys.Escape Then Cancel()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Accept()
    End Sub

    ''' <summary>
    ''' ClosingForm is set before closing so that a link click arriving while the form shuts does
    ''' not open the browser.
    ''' </summary>
    Private Sub Accept()
        ClosingForm = True
        ' The result is chosen by the OK button's caption: "Accept" gives vbOK and "Yes" (set by
        ' the YesNo style) gives vbYes, while any other caption leaves PressedButton unchanged.
        If btnOK.Text = "Accept" Then
            PressedButton = vbOK
        ElseIf btnOK.Text = "Yes" Then
            PressedButton = vbYes
        End If
        Me.Close()
    End Sub


    'vbOK	1	(OK button pressed)
    'vbCancel	2	(Cancel button pressed)
    'vbAbort	3	(Abort button pressed)
    'vbRetry	4	(Retry button pressed)
    'vbIgnore	5	(Ignore button pressed)
    'vbYes	6	(Yes button pressed)
    'vbNo	7	(No button pressed)
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Cancel()
    End Sub

    ''' <summary>
    ''' With the OK-only style the Cancel button is hidden, so this returns early and neither Escape
    ''' nor Cancel can close the box.
    ''' </summary>
    Private Sub Cancel()
        'Don't exit if the cancel button is the accept button
        If btnCancel.Visible = False Then Exit Sub
        ClosingForm = True
        ' As with Accept, the caption decides the result: "Cancel" gives vbCancel and "No" gives
        ' vbNo.
        If btnCancel.Text = "Cancel" Then
            PressedButton = vbCancel
        ElseIf btnCancel.Text = "No" Then
            PressedButton = vbNo
        End If
        Me.Close()
    End Sub

    Private Sub MessageBoxForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        MyBase.TopMost = AOT
        ' A Link that was never set also compares equal to "", so the plain label is shown and the
        ' link label is disabled as well as hidden.
        If LinkClick = "" Then
            txtLinkMessage.Visible = False
            txtLinkMessage.Enabled = False
            txtMessage.Visible = True
        Else
            txtLinkMessage.Visible = True
            txtLinkMessage.Enabled = True
            txtMessage.Visible = False
        End If
        ' An empty title falls back to the application's product name.
        If Me.Text = "" Then Me.Text = My.Application.Info.ProductName
    End Sub

    Private Sub txtLinkMessage_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles txtLinkMessage.LinkClicked
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Only left clicks open the link, and never once Accept or Cancel has begun closing
            ' the form.
            If LinkClick <> "" And Not ClosingForm Then RunInBrowser(LinkClick)
        End If
    End Sub

    Private Sub MessageBoxForm_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles Me.PreviewKeyDown
        ' Enter is caught in PreviewKeyDown and always routes to Accept.
        If e.KeyCode = Keys.Enter Then Accept()
    End Sub
End Class
