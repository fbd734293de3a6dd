''' <summary>
''' Checks that LoadProgramSettings carries five values written under Program into the shared
''' fields, including "R,G,B" colour strings and an opacity of 0.5. The defaults that FormTest loads
''' would otherwise leave opacity at 1 and AOT off.
''' </summary>
Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub SavedSettingsReachTheSharedState()
        XMLSettings.WriteSettings("Program", "AOT", True, GetType(Boolean))
        XMLSettings.WriteSettings("Program", "Opacity", 0.5, GetType(Double))
        XMLSettings.WriteSettings("Program", "SBC", "1,2,3", GetType(String))
        XMLSettings.WriteSettings("Program", "NSBC", "4,5,6", GetType(String))
        XMLSettings.WriteSettings("Program", "MasterPass", "secret", GetType(String))
        LoadProgramSettings()
        Assert.True(AOT)
        Assert.Equal(0.5, OpacityLevel)
        Assert.Equal(Color.FromArgb(1, 2, 3).ToArgb(), SBC.ToArgb())
        Assert.Equal(Color.FromArgb(4, 5, 6).ToArgb(), NSBC.ToArgb())
        Assert.Equal("secret", MasterPass)
    End Sub
End Class
