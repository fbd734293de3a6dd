''' <summary>
''' Tests the settings dialog. The opacity up-down and track bar follow each other: 61 set on one
''' shows on the other, and Left on the track bar takes both to 60. Return saves the settings, and
''' the main window then has TopMost and Opacity 0.6. Reloading returns those values, the boxes'
''' back colours and the reminder settings. Escape leaves Settings.xml byte for byte unchanged and
''' the shared state too. Reset fills only the form with the defaults, leaving the file unchanged. A
''' missing file, section or key gives the caller's default.
''' </summary>
Public Class SettingsTests
    Inherits FormTest

    <Fact>
    Public Sub SaveWritesTheSettingsAndTheMainWindowTakesThem()
        Dim Main As New frmMain
        Main.Show()
        Dim TrackBarFollowed As Boolean, UpDownFollowed As Boolean
        WhenShown(Of frmSettings)(Sub(Settings)
                                      Settings.OpacityUpDown.Value = 61
                                      TrackBarFollowed = Settings.OpacityTrackBar.Value = 61
                                      Settings.OpacityTrackBar.Focus()
                                      Press(Settings, "Left")
                                      UpDownFollowed = Settings.OpacityUpDown.Value = 60
                                      Settings.cbOnTop.Checked = True
                                      ' The colour picker leaves the picked colours as the boxes' back colours.
                                      Settings.SelectedColorTextBox.BackColor = Color.FromArgb(1, 2, 3)
                                      Settings.UnselectedColorTextBox.BackColor = Color.FromArgb(4, 5, 6)
                                      Settings.cbRemindKey.Checked = False
                                      Settings.NUDKeyLength.Value = 30
                                      Press(Settings, "Return")
                                  End Sub)
        Main.TSbtnSettings.PerformClick()
        Assert.True(TrackBarFollowed)
        Assert.True(UpDownFollowed)
        Assert.True(Main.TopMost)
        Assert.Equal(0.6, Main.Opacity, 2)

        LoadProgramSettings()
        Assert.True(AOT)
        Assert.Equal(0.6, OpacityLevel, 2)
        Assert.Equal(Color.FromArgb(1, 2, 3).ToArgb(), SBC.ToArgb())
        Assert.Equal(Color.FromArgb(4, 5, 6).ToArgb(), NSBC.ToArgb())
        Assert.False(XMLSettings.GetSettings("Program", "RemindKey", True, GetType(Boolean)))
        Assert.Equal(30, XMLSettings.GetSettings("Program", "RemindKeyLength", 7, GetType(Integer)))
    End Sub

    <Fact>
    Public Sub EscapeKeepsTheOldValues()
        XMLSettings.WriteSettings("Program", "Opacity", 0.5, GetType(Double))
        LoadProgramSettings()
        Dim Saved As String = File.ReadAllText("Settings.xml")
        Dim Settings As New frmSettings
        Settings.Show()
        Settings.cbOnTop.Checked = True
        Settings.OpacityUpDown.Value = 90
        Settings.SelectedColorTextBox.BackColor = Color.FromArgb(1, 2, 3)
        Press(Settings, "Escape")
        Assert.True(Settings.IsDisposed)
        Assert.Equal(Saved, File.ReadAllText("Settings.xml"))
        Assert.False(AOT)
        Assert.Equal(0.5, OpacityLevel)
        Assert.Equal(Color.FromArgb(255, 255, 225).ToArgb(), SBC.ToArgb())
    End Sub

    <Fact>
    Public Sub ResetPutsTheDefaultsOnTheFormOnly()
        XMLSettings.WriteSettings("Program", "AOT", True, GetType(Boolean))
        XMLSettings.WriteSettings("Program", "Opacity", 0.5, GetType(Double))
        XMLSettings.WriteSettings("Program", "SBC", "1,2,3", GetType(String))
        XMLSettings.WriteSettings("Program", "RemindKey", False, GetType(Boolean))
        XMLSettings.WriteSettings("Program", "RemindKeyLength", 30, GetType(Integer))
        LoadProgramSettings()
        Dim Saved As String = File.ReadAllText("Settings.xml")
        Dim Settings As New frmSettings
        Settings.Show()
        Settings.btnReset.PerformClick()
        Assert.False(Settings.cbOnTop.Checked)
        Assert.Equal(100, Settings.OpacityUpDown.Value)
        Assert.Equal(100, Settings.OpacityTrackBar.Value)
        Assert.Equal("255,255,225", Settings.SelectedColorTextBox.Text)
        Assert.Equal(Color.FromArgb(255, 255, 225).ToArgb(), Settings.SelectedColorTextBox.BackColor.ToArgb())
        Assert.Equal("255,255,255", Settings.UnselectedColorTextBox.Text)
        Assert.True(Settings.cbRemindKey.Checked)
        Assert.Equal(7, Settings.NUDKeyLength.Value)
        Assert.Equal(Saved, File.ReadAllText("Settings.xml"))
    End Sub

    <Fact>
    Public Sub AMissingFileSectionOrKeyGivesTheDefault()
        Assert.Equal(7, XMLSettings.GetSettings("Program", "RemindKeyLength", 7, GetType(Integer)))
        XMLSettings.WriteSettings("Program", "AOT", True, GetType(Boolean))
        Assert.Equal(7, XMLSettings.GetSettings("Program", "RemindKeyLength", 7, GetType(Integer)))
        Assert.Equal("x", XMLSettings.GetSettings("Other", "AOT", "x", GetType(String)))
    End Sub
End Class
