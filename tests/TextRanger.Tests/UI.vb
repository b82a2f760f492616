''' <summary>
''' Starts the default Form1 once for all tests, behind the trial check, on a window thread of its
''' own, with the settings folder under a temporary XDG_CONFIG_HOME. Each step goes through Run.
''' </summary>
Public Module UI

    Public Form As Form1
    Public ConfigHome As String = IO.Path.Combine(IO.Path.GetTempPath(), "TextRanger.Tests." & Guid.NewGuid().ToString("N"))

    Friend Sub Start()
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", ConfigHome)
        Dim ready As New ManualResetEvent(False)
        Dim window As New Thread(
            Sub()
                Form = Global.TextRanger.My.MyProject.Forms.Form1
                Dim load = [Delegate].CreateDelegate(GetType(EventHandler), Form, GetType(Form1).GetMethod("Form1_Load", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance))
                GetType(Form).GetEvent("Load").RemoveEventHandler(Form, load)
                AddHandler Form.Load, AddressOf AfterTrialCheck
                AddHandler Form.Shown, Sub() ready.Set()
                Application.Run(Form)
            End Sub)
        window.SetApartmentState(ApartmentState.STA)
        window.IsBackground = True
        window.Start()
        ready.WaitOne()
    End Sub

    ' What Form1_Load does once the instance and trial checks have passed.
    Private Sub AfterTrialCheck(sender As Object, e As EventArgs)
        Dim appData = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        IO.Directory.CreateDirectory(IO.Path.Combine(appData, Form.CompanyFolder, Form.AppFolder))
        CreateSettings()
        Form.Text = Form.AppTitle
        ReadSettings()
        Form.Left = set0a
        Form.Top = set0b
    End Sub

    Public Sub Run(action As Action)
        Form.Invoke(action)
    End Sub

    Public Function Run(Of T)(f As Func(Of T)) As T
        Return CType(Form.Invoke(f), T)
    End Function

    ' Clicks, on the window thread, what shows modal windows, and answers each in turn as it opens.
    Public Sub Modal(click As Action, ParamArray answers As Action(Of Form)())
        Dim seen = Run(Function() Application.OpenForms.Cast(Of Form).ToList())
        Dim clicked = Form.BeginInvoke(click)
        For Each answer In answers
            Dim dialog As Form = Nothing
            For i = 1 To 100
                Thread.Sleep(100)
                dialog = Run(Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso Not seen.Contains(f)))
                If dialog IsNot Nothing Then Exit For
            Next
            Assert.NotNull(dialog)
            seen.Add(dialog)
            Run(Sub() answer(dialog))
        Next
        Form.EndInvoke(clicked)
    End Sub

    Public Function Button(dialog As Form, text As String) As Button
        Return dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = text)
    End Function

    ' Mono draws a message box's text itself and keeps it in this field.
    Public Function MessageText(box As Form) As String
        Return CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
    End Function

    ' Types a path into a file dialog's File name box and presses its Open or Save button.
    Public Sub ChooseFile(dialog As Form, path As String, buttonText As String)
        dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
        Button(dialog, buttonText).PerformClick()
    End Sub

    ' The name of the folder that a file dialog shows.
    Public Function DialogFolder(dialog As Form) As String
        Return dialog.Controls.Cast(Of Control).First(Function(c) c.GetType().Name = "DirComboBox").Text
    End Function

    ' Writes these lines, CR LF between them, to a file in a folder of the tests' own.
    Public Function TextFile(name As String, ParamArray lines As String()) As String
        Dim path = IO.Path.Combine(ConfigHome, "files", name)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
        IO.File.WriteAllText(path, String.Join(vbCrLf, lines))
        Return path
    End Function

    ' File > Open, answered with this file.
    Public Sub OpenFile(path As String)
        Modal(Sub() Form.OpenToolStripMenuItem.PerformClick(), Sub(d) ChooseFile(d, path, "Open"))
    End Sub

    Public Function Column(index As Integer) As String()
        Return Run(Function() Form.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(index).Text).ToArray())
    End Function

    ' Starts the settings file again from CreateSettings' defaults and reads it.
    Public Sub FreshSettings()
        Run(Sub()
                IO.File.Delete(Form.settingsxml0)
                CreateSettings()
                ReadSettings()
            End Sub)
    End Sub

    Public Function Setting(name As String) As String
        Return XDocument.Load(Run(Function() Form.settingsxml0)).Root.Element(name).Value
    End Function

    ' Lets the 250 ms timers (ValidL1, Timer1, TUndoT1 ...) tick.
    Public Sub Settle()
        Thread.Sleep(700)
    End Sub

End Module

Public Class Form1Fixture
    Private Shared Started As Boolean
    Public Sub New()
        If Not Started Then UI.Start() : Started = True
    End Sub
End Class

<CollectionDefinition("Form1")>
Public Class Form1Collection
    Implements ICollectionFixture(Of Form1Fixture)
End Class
