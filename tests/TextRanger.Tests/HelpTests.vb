''' <summary>
''' Covers the window's stored place and size, the Preferences dialog, the About box and the web
''' menu items, checking stored values through Setting. Tests that change the settings file call
''' FreshSettings so that later tests start from the defaults. Dialogs that block are driven through
''' Modal, whose callbacks read the message or dialog and press one of its buttons, so the click
''' that opened it can return.
''' </summary>
<Collection("Form1")>
Public Class HelpTests

    <Fact>
    Public Sub MovingAndResizingTheWindowWritesItsPlaceAndSize()
        FreshSettings()
        ' Moving the form writes WinLeft and WinTop straight away, and ReadSettings then loads
        ' them into set0a and set0b.
        Run(Sub() Form.Location = New Point(400, 300))
        Assert.Equal({"400", "300"}, {Setting("WinLeft"), Setting("WinTop")})
        Run(Sub() ReadSettings())
        Assert.Equal({"400", "300"}, Run(Function() {set0a, set0b}))

        ' One place lies past the left edge and one far below; in both cases the stored place
        ' becomes 360, 240, the start-up default, not 500, 400, the place the form had just
        ' before.
        For Each offArea In {New Point(-20, 300), New Point(400, 2000)}
            Run(Sub() Form.Location = New Point(500, 400))
            Run(Sub() Form.Location = offArea)
            Assert.Equal({"360", "240"}, {Setting("WinLeft"), Setting("WinTop")})
        Next

        Run(Sub()
                Form.Size = New Size(900, 600)
                ' OnResizeEnd is protected, so the test calls it through reflection, as the end of
                ' a user's drag would, to get the new size written.
                GetType(Form).GetMethod("OnResizeEnd", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Form, {EventArgs.Empty})
                ' The form goes back to its default place for the tests that follow.
                Form.Location = New Point(360, 240)
            End Sub)
        Assert.Equal({"900", "600"}, {Setting("WinWidth"), Setting("WinHeight")})
    End Sub

    <Fact>
    Public Sub PreferencesShowsTheSettingsAndCloseSavesThemAndItsPlace()
        FreshSettings()
        Dim file = Run(Function() Form.settingsxml0)
        Dim saveFolder = IO.Directory.CreateDirectory(IO.Path.Combine(ConfigHome, "save-here")).FullName
        ' The file is edited on disk before the dialog opens, so the dialog must show Set01 as
        ' checked, Set03 as the new folder and Set04 as the second radio button, with Set02 still
        ' the desktop.
        IO.File.WriteAllText(file, IO.File.ReadAllText(file).Replace("<Set01>0<", "<Set01>1<").Replace("<Set03>0<", "<Set03>" & saveFolder & "<").Replace("<Set04>0<", "<Set04>2<"))
        Dim desktop = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

        Run(Sub() Form.PreferencesToolStripMenuItem.PerformClick())
        Dim dialog = Run(Function() Global.TextRanger.My.MyProject.Forms.Preferences1)
        ' Form1 is disabled for as long as Preferences is open.
        Assert.Equal({"False", "True", desktop, saveFolder, "True", "False"},
                     Run(Function() {Form.Enabled.ToString(), dialog.CheckBox01.Checked.ToString(), dialog.PathBox1.Text, dialog.PathBoxB1.Text, dialog.RadioButtonB2.Checked.ToString(), dialog.CheckBox02.Checked.ToString()}))

        Run(Sub()
                dialog.CheckBox02.Checked = True
                dialog.TabControl1.SelectedTab = dialog.TabPage3
                ' DeskopButton2 on the third tab sets the second path to the desktop, and
                ' RadioButtonB3 makes Set04 become 3.
                dialog.DeskopButton2.PerformClick()
                dialog.RadioButtonB3.Checked = True
                dialog.Location = New Point(123, 45)
                dialog.OKButton1.PerformClick()
            End Sub)
        ' OK writes all six values at once; Set05 becomes 1 after CheckBox02 was checked.
        Assert.Equal({"1", desktop, desktop, "3", "1", "0"}, {"Set01", "Set02", "Set03", "Set04", "Set05", "Set06"}.Select(AddressOf Setting))
        Assert.True(Run(Function() Form.Enabled))

        Run(Sub() Form.PreferencesToolStripMenuItem.PerformClick())
        Dim again = Run(Function() Global.TextRanger.My.MyProject.Forms.Preferences1)
        ' Each opening creates a new dialog, yet it comes back at the place where the closed one
        ' was left.
        Assert.NotSame(dialog, again)
        Assert.Equal(New Point(123, 45), Run(Function() again.Location))
        Run(Sub() again.OKButton1.PerformClick())
    End Sub

    <Fact>
    Public Sub PreferencesCloseReportsASettingsFileWithoutItsSettingsAndLeavesIt()
        FreshSettings()
        Dim file = Run(Function() Form.settingsxml0)
        ' Only the window values are kept, so every setting Preferences writes is missing from the
        ' file.
        Dim broken = "<Data><WinLeft>360</WinLeft><WinTop>240</WinTop></Data>"
        IO.File.WriteAllText(file, broken)
        Run(Sub() Form.PreferencesToolStripMenuItem.PerformClick())
        Dim dialog = Run(Function() Global.TextRanger.My.MyProject.Forms.Preferences1)
        Dim message As String = Nothing
        Modal(Sub() dialog.OKButton1.PerformClick(),
              Sub(m)
                  message = MessageText(m)
                  Button(m, "OK").PerformClick()
              End Sub)
        Assert.Equal("Application has encountered an error in reading its file", message)
        ' After the message, the dialog is hidden, Form1 is enabled again and the file is left
        ' exactly as it was.
        Assert.Equal({"True", "False"}, Run(Function() {Form.Enabled.ToString(), dialog.Visible.ToString()}))
        Assert.Equal(broken, IO.File.ReadAllText(file))
        ' The broken file is replaced with defaults for the tests that follow.
        FreshSettings()
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramsTitleVersionCopyrightAndDescriptionModally()
        Dim texts As String() = Nothing
        Dim isModal As Boolean
        Modal(Sub() Form.AboutMyAppToolStripMenuItem.PerformClick(),
              Sub(d)
                  ' Modal is True only for a form shown with ShowDialog.
                  isModal = d.Modal
                  texts = d.Controls.OfType(Of Label).OrderBy(Function(l) l.Name).Select(Function(l) l.Text).ToArray()
                  ' The accept button closes the dialog so the menu click can return.
                  d.AcceptButton.PerformClick()
              End Sub)
        Assert.True(isModal)
        Assert.Equal(Run(Function() {Form.AppTitle, Form.AppVersion, Form.AppCopyright, Form.AppDescription}), texts)
        Assert.False(Run(Function() Global.TextRanger.My.MyProject.Forms.Startup1.Visible))
    End Sub

    <Fact>
    Public Sub WebItemsAskFirstAndOpenNothingOnNo()
        Run(Sub() set001 = "0")
        For Each item In {Form.MyAppsWebsiteToolStripMenuItem, Form.UsersGuideToolStripMenuItem, Form.VersionHistoryToolStripMenuItem, Form.SupportToolStripMenuItem}
            Dim message As String = Nothing
            Modal(Sub() item.PerformClick(),
                  Sub(m)
                      message = MessageText(m)
                      Button(m, "No").PerformClick()
                  End Sub)
            Assert.Equal("Access developer's web site?", message)
            Settle()
            ' Answering No leaves Form1 as the only visible form.
            Assert.Equal({"Form1"}, Run(Function() Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).Select(Function(f) f.Name).ToArray()))
        Next
    End Sub

End Class
