''' <summary>
''' A settings dialog that edits shared program values (opacity, always-on-top, the selected and
''' unselected colors, and the key reminder options) and stores them through XMLSettings. On load,
''' LoadSettings fills the controls from the shared variables and from stored XML values. The color
''' pickers and Reset only stage colors in tmpSBC/tmpNSBC and in the two text boxes. SaveClick runs
''' from the Save button or the Return key: it copies control values into the shared variables,
''' calls SaveSettings, then closes. Cancel and Escape close without writing, so the shared values
''' stay unchanged.
''' </summary>
Public Class frmSettings
    Dim FormLoaded As Boolean
    ''' <summary>
    ''' Pending colors chosen in this dialog; they reach SBC/NSBC only when SaveClick commits them.
    ''' </summary>
    Dim tmpSBC As System.Drawing.Color
    Dim tmpNSBC As System.Drawing.Color
    Private Sub SaveSettings()
        Try
            ' OpacityLevel is stored as a fraction, because SaveClick has already divided the
            ' percentage by 100.
            XMLSettings.WriteSettings("Program", "Opacity", OpacityLevel, GetType(Double))
            XMLSettings.WriteSettings("Program", "AOT", cbOnTop.Checked, GetType(Boolean))
            ' Colors are stored as "R,G,B" text, and alpha is dropped; for example white becomes
            ' "255,255,255".
            XMLSettings.WriteSettings("Program", "SBC", SBC.R & "," & SBC.G & "," & SBC.B, GetType(String))
            XMLSettings.WriteSettings("Program", "NSBC", NSBC.R & "," & NSBC.G & "," & NSBC.B, GetType(String))

            ' Key options are read straight from the controls, not from shared variables.
            XMLSettings.WriteSettings("Program", "RemindKeyLength", Me.NUDKeyLength.Value, GetType(Integer))
            XMLSettings.WriteSettings("Program", "RemindKey", Me.cbRemindKey.Checked, GetType(Boolean))

        Catch ex As Exception
            ' Any write failure is only shown, and SaveClick still closes the form afterwards.
            cMsgBox(ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, "", "")
        End Try
    End Sub

    Private Sub OpacityTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpacityTrackBar.Scroll
        ' Scroll is raised only by user moves, so this and the ValueChanged handler do not loop.
        Me.OpacityUpDown.Value = Me.OpacityTrackBar.Value
    End Sub

    Private Sub OpacityUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpacityUpDown.ValueChanged
        Me.OpacityTrackBar.Value = Me.OpacityUpDown.Value
    End Sub

    Private Sub TSbtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSbtnSave.Click

        SaveClick()
    End Sub
    Private Sub SaveClick()
        AOT = Me.cbOnTop.Checked
        ' A percentage of 80 becomes 0.8.
        OpacityLevel = Me.OpacityUpDown.Value / 100

        ' The colors are read from the text boxes, so they hold the picker result, the Reset
        ' colors, or the loaded colors if nothing changed.
        tmpSBC = Me.SelectedColorTextBox.BackColor
        tmpNSBC = Me.UnselectedColorTextBox.BackColor

        SBC = tmpSBC
        NSBC = tmpNSBC


        ' The shared values must be updated first, because SaveSettings reads OpacityLevel, SBC
        ' and NSBC.
        SaveSettings()
        Me.Close()
    End Sub

    Private Sub TSbtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSbtnCancel.Click
        Me.Close()
    End Sub

    Private Sub frmSettings_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

        If e.KeyCode = Keys.Return Then
            SaveClick()
        End If
    End Sub

    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadSettings()
    End Sub
    Private Sub LoadSettings()
        Me.TopMost = AOT
        ' For example, 0.8 becomes 80, which must fall within both controls' ranges.
        Me.OpacityUpDown.Value = OpacityLevel * 100
        Me.OpacityTrackBar.Value = OpacityLevel * 100
        ' The checkbox comes from the stored value, which defaults to False, not from AOT.
        Me.cbOnTop.Checked = XMLSettings.GetSettings("Program", "AOT", False, GetType(Boolean))
        FormLoaded = True
        Me.Opacity = OpacityLevel
        ApplyColors(Me)

        ' The text shows the stored string, while BackColor below uses the shared color.
        Me.SelectedColorTextBox.Text = XMLSettings.GetSettings("Program", "SBC", "255,255,225", GetType(String))
        Me.UnselectedColorTextBox.Text = XMLSettings.GetSettings("Program", "NSBC", "255,255,255", GetType(String))

        Me.SelectedColorTextBox.BackColor = SBC
        Me.UnselectedColorTextBox.BackColor = NSBC

        Me.cbRemindKey.Checked = XMLSettings.GetSettings("Program", "RemindKey", True, GetType(Boolean))
        ' If no value is stored, the default is 7.
        Me.NUDKeyLength.Value = XMLSettings.GetSettings("Program", "RemindKeyLength", 7, GetType(Integer))

    End Sub

    Private Sub btnPickColor1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPickColor1.Click
        Dim result As DialogResult

        ' The dialog opens at the committed color, not at a color staged earlier.
        ColorChooser.Color = SBC
        result = ColorChooser.ShowDialog(Me)
        If result = DialogResult.OK Then
            tmpSBC = ColorChooser.Color
            Me.SelectedColorTextBox.BackColor = tmpSBC
            Me.SelectedColorTextBox.Text = tmpSBC.R & "," & tmpSBC.G & "," & tmpSBC.B
        End If
    End Sub

    Private Sub btnPickColor2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPickColor2.Click
        Dim result As DialogResult
        ColorChooser.Color = NSBC
        result = ColorChooser.ShowDialog(Me)
        If result = DialogResult.OK Then
            tmpNSBC = ColorChooser.Color
            Me.UnselectedColorTextBox.BackColor = tmpNSBC
            Me.UnselectedColorTextBox.Text = tmpNSBC.R & "," & tmpNSBC.G & "," & tmpNSBC.B
        End If
    End Sub


    Private Sub btnReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReset.Click
        Me.cbOnTop.Checked = False
        ' These are the same defaults LoadSettings uses for missing colors.
        tmpSBC = Color.FromArgb(255, 255, 225)
        Me.SelectedColorTextBox.BackColor = tmpSBC
        Me.SelectedColorTextBox.Text = tmpSBC.R & "," & tmpSBC.G & "," & tmpSBC.B

        tmpNSBC = Color.FromArgb(255, 255, 255)
        Me.UnselectedColorTextBox.BackColor = tmpNSBC
        Me.UnselectedColorTextBox.Text = tmpNSBC.R & "," & tmpNSBC.G & "," & tmpNSBC.B

        Me.OpacityUpDown.BackColor = tmpNSBC

        Me.OpacityUpDown.Value = 100
        Me.OpacityTrackBar.Value = 100
        Me.NUDKeyLength.Value = 7
        Me.cbRemindKey.Checked = True
    End Sub

    Private Sub btnDownloadKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownloadKey.Click
        ' The dialog is shown modally and disposed once it closes.
        frmDownloading.ShowDialog()
        frmDownloading.Dispose()
    End Sub
End Class
