''' <summary>
''' Settings.xml in the current folder: one element per section, one per key under it, values as invariant text.
''' </summary>
Module XMLSettings
    Const SettingsFile As String = "Settings.xml"

    Public Function GetSettings(ByVal Section As String, ByVal Key As String, ByVal DefaultValue As Object, ByVal ValueType As Type) As Object
        ' A missing file returns DefaultValue without converting it, so a caller that passes 1 as
        ' the default for a Double gets the Integer back.
        If Not File.Exists(SettingsFile) Then Return DefaultValue
        Dim Doc As New XmlDocument
        Doc.Load(SettingsFile)
        ' The ?. turns a missing section into Nothing. The indexer takes the first child element
        ' named Key.
        Dim KeyNode As XmlElement = Doc.DocumentElement(Section)?.Item(Key)
        If KeyNode Is Nothing Then Return DefaultValue
        ' Invariant culture reads "0.6" as 0.6 whatever the machine's locale.
        Return Convert.ChangeType(KeyNode.InnerText, ValueType, CultureInfo.InvariantCulture)
    End Function

    Public Sub WriteSettings(ByVal Section As String, ByVal Key As String, ByVal Value As Object, ByVal ValueType As Type)
        Dim Doc As New XmlDocument
        ' Each write reloads the whole file and saves it again. A new file gets a Settings root
        ' element.
        If File.Exists(SettingsFile) Then Doc.Load(SettingsFile) Else Doc.AppendChild(Doc.CreateElement("Settings"))
        Dim SectionNode As XmlElement = Doc.DocumentElement(Section)
        If SectionNode Is Nothing Then SectionNode = Doc.DocumentElement.AppendChild(Doc.CreateElement(Section))
        Dim KeyNode As XmlElement = SectionNode(Key)
        If KeyNode Is Nothing Then KeyNode = SectionNode.AppendChild(Doc.CreateElement(Key))
        ' The value is first converted to ValueType and then written as invariant text, so True is
        ' stored as "True" and 0.6 as "0.6".
        KeyNode.InnerText = Convert.ToString(Convert.ChangeType(Value, ValueType, CultureInfo.InvariantCulture), CultureInfo.InvariantCulture)
        Doc.Save(SettingsFile)
    End Sub
End Module
