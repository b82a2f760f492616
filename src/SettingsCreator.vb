Module SettingsCreator

    ' Window position and size first, then Set01..Set23, in the order ReadSettings reads them.
    ' 360,240 is the position Form1_Move itself falls back to; the size is Form1's MinimumSize.
    ' A SetNN of "0" is read as unchecked, as the Desktop folder or as no format.
    Public Sub CreateSettings()

        Form1.settingsxml0 = IO.Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\" & Form1.CompanyFolder & "\" & Form1.AppFolder & "\" & "settings.xml")

        ' A file that is already there keeps its values.
        If IO.File.Exists(Form1.settingsxml0) Then Exit Sub

        Dim writer As New Xml.XmlTextWriter(Form1.settingsxml0, System.Text.Encoding.UTF8)
        writer.Formatting = Xml.Formatting.Indented
        writer.WriteStartDocument()
        writer.WriteStartElement("Data")
        writer.WriteElementString("WinLeft", "360")
        writer.WriteElementString("WinTop", "240")
        writer.WriteElementString("WinWidth", Form1.MinimumSize.Width)
        writer.WriteElementString("WinHeight", Form1.MinimumSize.Height)
        For setNumber As Integer = 1 To 23
            writer.WriteElementString("Set" & Format(setNumber, "00"), "0")
        Next
        writer.WriteEndElement()
        writer.WriteEndDocument()
        writer.Close()

    End Sub


End Module
