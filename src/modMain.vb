''' <summary>
''' Holds the state that every screen shares and runs the start-up order. Main loads Settings.xml
''' into the shared fields, then runs the key reminder, then the main form, so the fields are set
''' before any form reads them. The reminder reads RemindKey and RemindKeyLength on each call and
''' compares them with KeyValidFor. KeyValidFor gives 0 for a missing, unreadable or expired key, so
''' with the defaults and no key the box says 0 days. cMsgBox returns the message form's Result once
''' its modal loop ends. ClearTxtBox and ApplyColors recurse through every nested control.
''' ChangeMasterPass shows any write exception and returns False.
''' </summary>
Module modMain
    ' The state that every screen shares, loaded from Settings.xml at start.
    Public AOT As Boolean
    Public OpacityLevel As Double
    Public SBC As Color
    Public NSBC As Color
    Public MasterPass As String
    Public DownloadKeyError As Boolean

    Public Sub Main()
        LoadProgramSettings()
        RemindKeyExpiry()
        Application.Run(frmMain)
    End Sub

    Public Sub LoadProgramSettings()
        AOT = XMLSettings.GetSettings("Program", "AOT", False, GetType(Boolean))
        OpacityLevel = XMLSettings.GetSettings("Program", "Opacity", 1, GetType(Double))
        ' Colours are stored as "R,G,B", which the colour converter reads as it is.
        SBC = New ColorConverter().ConvertFromInvariantString(XMLSettings.GetSettings("Program", "SBC", "255,255,225", GetType(String)))
        NSBC = New ColorConverter().ConvertFromInvariantString(XMLSettings.GetSettings("Program", "NSBC", "255,255,255", GetType(String)))
        MasterPass = XMLSettings.GetSettings("Program", "MasterPass", "", GetType(String))
    End Sub

    Public Sub RemindKeyExpiry()
        If XMLSettings.GetSettings("Program", "RemindKey", True, GetType(Boolean)) Then
            Dim Days As Integer = KeyValidFor()
            If Days <= XMLSettings.GetSettings("Program", "RemindKeyLength", 7, GetType(Integer)) Then
                cMsgBox("Your key is valid for next " & Days & " days.", MsgBoxStyle.OkOnly, "", "")
            End If
        End If
    End Sub

    Public Function cMsgBox(ByVal Prompt As String, ByVal Buttons As MsgBoxStyle, ByVal Title As String, ByVal Link As String) As MsgBoxResult
        Dim Box As New MessageBoxForm
        Box.Prompt = Prompt
        Box.Buttons = Buttons
        Box.Title = Title
        Box.Link = Link
        Box.ShowDialog()
        cMsgBox = Box.Result
        Box.Dispose()
    End Function

    Public Sub ClearTxtBox(ByVal Parent As Control)
        For Each Child As Control In Parent.Controls
            If TypeOf Child Is TextBox Then Child.Text = ""
            ClearTxtBox(Child)
        Next
    End Sub

    Public Sub ApplyColors(ByVal Parent As Control)
        For Each Child As Control In Parent.Controls
            If TypeOf Child Is TextBox Or TypeOf Child Is NumericUpDown Then Child.BackColor = NSBC
            ApplyColors(Child)
        Next
    End Sub

    Public Sub RunInBrowser(ByVal Url As String)
        Process.Start("xdg-open", Url)
    End Sub

    ''' <summary>
    ''' Whole days until the key in SPKey.xml expires; 0 where there is no readable key or it has expired.
    ''' </summary>
    Public Function KeyValidFor() As Integer
        Try
            Dim Key As New XmlDocument
            Key.Load("SPKey.xml")
            Return Math.Max(0, (Date.Parse(Key.DocumentElement("Expires").InnerText, CultureInfo.InvariantCulture) - Date.Today).Days)
        Catch
            Return 0
        End Try
    End Function

    Public Function ChangeMasterPass(ByVal OldPass As String, ByVal NewPass As String) As Boolean
        Try
            XMLSettings.WriteSettings("Program", "MasterPass", NewPass, GetType(String))
            Return True
        Catch ex As Exception
            cMsgBox(ex.Message, MsgBoxStyle.OkOnly, "", "")
            Return False
        End Try
    End Function
End Module
