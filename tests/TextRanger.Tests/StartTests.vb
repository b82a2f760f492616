''' <summary>
''' Checks start-up in two ways: running the real program as a separate process, and checking the
''' settings file that Form1 writes and reads. The first test points XDG_CONFIG_HOME at a new
''' temporary folder, so that run cannot touch the settings the other tests share. The second test
''' compares the file's elements and values, and shows that a file already present is kept as it is.
''' </summary>
<Collection("Form1")>
Public Class StartTests

    <Fact>
    Public Sub TheStartedProgramEndsAtTheTrialCheckAndMakesNoSettingsFolder()
        Dim home = IO.Path.Combine(IO.Path.GetTempPath(), "TextRanger.Start." & Guid.NewGuid().ToString("N"))
        ' CodeBase is a URI, so it goes through Uri.LocalPath to become a file path, which is then
        ' quoted as mono's argument.
        Dim start As New ProcessStartInfo("mono", """" & New Uri(GetType(Form1).Assembly.CodeBase).LocalPath & """") With {.UseShellExecute = False, .RedirectStandardError = True}
        start.EnvironmentVariables("XDG_CONFIG_HOME") = home
        Using program = Process.Start(start)
            Assert.True(program.WaitForExit(60000), "the program did not end by itself")
            ' When the exit code is not 0, the program's standard error becomes the failure
            ' message.
            Assert.True(program.ExitCode = 0, program.StandardError.ReadToEnd())
        End Using
        Assert.False(IO.Directory.Exists(IO.Path.Combine(home, "BelteZo")))
    End Sub

    <Fact>
    Public Sub StartUpWritesTheDefaultSettingsReadsThemAndKeepsAFileThatIsThere()
        FreshSettings()
        Dim file = Run(Function() Form.settingsxml0)
        Assert.Equal(IO.Path.Combine(ConfigHome, "BelteZo", "TextRanger", "settings.xml"), file)
        ' The four window values come first, followed by Set01 to Set23, in that order.
        Dim names = {"WinLeft", "WinTop", "WinWidth", "WinHeight"}.Concat(Enumerable.Range(1, 23).Select(Function(n) "Set" & n.ToString("00")))
        Assert.Equal(names, XDocument.Load(file).Root.Elements().Select(Function(x) x.Name.LocalName))
        Assert.Equal({"360", "240", "780", "558", "0", "0", "0"}, Run(Function() {set0a, set0b, set0c, set0d, set001, set010, set023}))
        Settle()
        Assert.Equal({"1", "False"}, Run(Function() {Form.Opacity.ToString(), Form.TimerO.Enabled.ToString()}))

        ' The value a &amp; b is escaped XML, so after reading, set005 holds a & b.
        Dim changed = IO.File.ReadAllText(file).Replace("<WinLeft>360<", "<WinLeft>200<").Replace("<Set05>0<", "<Set05>a &amp; b<")
        IO.File.WriteAllText(file, changed)
        Run(Sub()
                CreateSettings()
                ReadSettings()
            End Sub)
        ' CreateSettings did not rewrite the edited file, as the comparison of its full text
        ' shows.
        Assert.Equal(changed, IO.File.ReadAllText(file))
        Assert.Equal({"200", "a & b"}, Run(Function() {set0a, set005}))
        FreshSettings()
    End Sub

End Class
