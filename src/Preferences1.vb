''' <summary>
''' Preferences dialog that carries ten settings between the form's controls and the
''' Data/Set01–Set10 nodes of the XML file at Form1.settingsxml0. On load, after ReadSettings runs,
''' each set001–set010 string is mapped onto a checkbox, a folder text box or one of four radio
''' buttons. xSave does the reverse mapping into the file and then calls ReadSettings again. OK and
''' Restart both save first; Restart then relaunches the executable and ends this process. Closing
''' re-enables Form1, writes this window's position into Form1's text boxes and fades out, while
''' Timer0 keeps two parallel sets of Cut/Copy/Paste/Select All menu items in step with the focused
''' text control.
''' </summary>
Public Class Preferences1

    Private Sub Preferences1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Keeps the dialog above every other window, including Form1, while it is open.
        Me.TopMost = True
        ToolTip1.SetToolTip(Me.CheckBox01, "If this checkbox is enabled, " & Form1.AppTitle & " will not prompt you with confirmation when accessing developer's web site")

        ' Everything below reads the set001–set010 values, so this call must come before any of
        ' the control assignments.
        ReadSettings()

        ' Only the exact string "1" checks the box; "0", an empty string or any other value leaves
        ' it unchecked.
        If set001 = "1" Then
            Me.CheckBox01.Checked = True
        Else
            Me.CheckBox01.Checked = False
        End If

        ' An empty or "0" value falls back to the user's Desktop path. Once the dialog is saved,
        ' that Desktop path is written back literally, so the fallback then no longer applies.
        If set002 = "" Or set002 = "0" Then
            PathBox1.Text = Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)
        Else
            PathBox1.Text = set002
        End If

        ' Same fallback for the save folder. Or evaluates both comparisons, which is harmless
        ' here.
        If set003 = "" Or set003 = "0" Then
            PathBoxB1.Text = Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)
        Else
            PathBoxB1.Text = set003
        End If

        ' Values "1" to "4" select one radio button. Anything else clears all four, and xSave will
        ' then store "0" unless the user picks one.
        If set004 = "1" Then
            RadioButtonB1.Checked = True
        ElseIf set004 = "2" Then
            RadioButtonB2.Checked = True
        ElseIf set004 = "3" Then
            RadioButtonB3.Checked = True
        ElseIf set004 = "4" Then
            RadioButtonB4.Checked = True
        Else

            RadioButtonB1.Checked = False
            RadioButtonB2.Checked = False
            RadioButtonB3.Checked = False
            RadioButtonB4.Checked = False
        End If

        If set005 = "1" Then
            Me.CheckBox02.Checked = True
        Else
            Me.CheckBox02.Checked = False
        End If

        If set006 = "1" Then
            Me.CheckBox03.Checked = True
        Else
            Me.CheckBox03.Checked = False
        End If

        If set007 = "1" Then
            Me.CheckBox04.Checked = True
        Else
            Me.CheckBox04.Checked = False
        End If

        If set008 = "1" Then
            Me.CheckBox05.Checked = True
        Else
            Me.CheckBox05.Checked = False
        End If

        If set009 = "1" Then
            Me.CheckBox06.Checked = True
        Else
            Me.CheckBox06.Checked = False
        End If

        If set010 = "1" Then
            Me.CheckBox07.Checked = True
        Else
            Me.CheckBox07.Checked = False
        End If

        ' Quit is turned off while this dialog is shown.
        Me.QuitToolStripMenuItem.Enabled = False

        ' The trailing backslash matters to ShowButton1_Click: GetDirectoryName on
        ' "...\AppFolder\" returns "...\AppFolder", which is the folder itself rather than its
        ' parent.
        Me.SystemPath1.Text = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & Form1.CompanyFolder & "\" & Form1.AppFolder & "\"
    End Sub

    ''' <summary>
    ''' Loads the whole document, rewrites the inner text of the ten nodes and saves it back, so any
    ''' other content in the file is kept. If a node is missing, SelectSingleNode returns Nothing
    ''' and setting InnerText throws, which lands in the general Catch before Save is reached. In
    ''' that case nothing is written.
    ''' </summary>
    Sub xSave()

        Dim xDoc As New System.Xml.XmlDocument

        Try
            xDoc.Load(Form1.settingsxml0)

            Dim xNode01 As System.Xml.XmlNode = xDoc.SelectSingleNode("Data/Set01")
            If Me.CheckBox01.Checked = True Then
                xNode01.InnerText = "1"
            Else
                xNode01.InnerText = "0"
            End If

            Dim xNode02 As System.Xml.XmlNode = xDoc.SelectSingleNode("Data/Set02")
            ' The path is stored exactly as typed; it is not checked to exist.
            xNode02.InnerText = PathBox1.Text

            Dim xNode03 As System.Xml.XmlNode = xDoc.SelectSingleNode("Data/Set03")
            xNode03.InnerText = PathBoxB1.Text

            Dim xNode04 As System.Xml.XmlNode = xDoc.SelectSingleNode("Data/Set04")
            ' The first checked button wins. With none checked, "0" is stored, which the Load
            ' handler turns back into all four cleared.
            If RadioButtonB1.Checked = True Then
                xNode04.InnerText = "1"
            ElseIf RadioButtonB2.Checked = True Then
                xNode04.InnerText = "2"
            ElseIf RadioButtonB3.Checked = True Then
                xNode04.InnerText = "3"
            ElseIf RadioButtonB4.Checked = True Then
                xNode04.InnerText = "4"
            Else
                xNode04.InnerText = "0"
            End If

            Dim xNode05 As System.Xml.XmlNode = xDoc.SelectSingleNode("Data/Set05")
            If CheckBox02.Checked = True Then
                xNode05.InnerText = "1"
            Else
                xNode05.InnerText = "0"
            End If

            Dim xNode06 As System.Xml.XmlNode = xDoc.SelectSingleNode("Data/Set06")
            If CheckBox03.Checked = True Then
                xNode06.InnerText = "1"
            Else
                xNode06.InnerText = "0"
            End If

            Dim xNode07 As System.Xml.XmlNode = xDoc.SelectSingleNode("Data/Set07")
            If CheckBox04.Checked = True Then
                xNode07.InnerText = "1"
            Else
                xNode07.InnerText = "0"
            End If

            Dim xNode08 As System.Xml.XmlNode = xDoc.SelectSingleNode("Data/Set08")
            If CheckBox05.Checked = True Then
                xNode08.InnerText = "1"
            Else
                xNode08.InnerText = "0"
            End If

            Dim xNode09 As System.Xml.XmlNode = xDoc.SelectSingleNode("Data/Set09")
            If CheckBox06.Checked = True Then
                xNode09.InnerText = "1"
            Else
                xNode09.InnerText = "0"
            End If

            Dim xNode10 As System.Xml.XmlNode = xDoc.SelectSingleNode("Data/Set10")
            If CheckBox07.Checked = True Then
                xNode10.InnerText = "1"
            Else
                xNode10.InnerText = "0"
            End If

            ' Reached only when all ten nodes were found and updated.
            xDoc.Save(Form1.settingsxml0)

        Catch ex As System.IO.FileNotFoundException
            ' Both handlers act the same way: show a message, re-enable Form1 and close this
            ' dialog.
            MsgBox("Application has encountered an error in reading its file")
            Form1.Enabled = True
            Me.Close()
        Catch ex As Exception
            MsgBox("Application has encountered an error in reading its file")
            Form1.Enabled = True
            Me.Close()
        Finally
            ' Runs after both success and failure, so the in-memory settings are reread from
            ' whatever is now on disk.
            ReadSettings()
        End Try

    End Sub

    Private Sub OKButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton1.Click

        ' Saving comes before re-enabling Form1, so Form1 is unlocked only once the file and the
        ' reread settings are current.
        xSave()

        Form1.Enabled = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' Saves, then starts a fresh copy of the executable and ends the current process.
    ''' </summary>
    Private Sub RestartButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestartButton1.Click

        xSave()

        Form1.Enabled = True

        ' Hide removes the window without raising FormClosed. The position write-back and fade-out
        ' in Preferences1_FormClosed therefore do not run before End terminates the process.
        Me.Hide()

        Try
            ' End follows in both branches, so this process exits whether or not the new instance
            ' could be started.
            Process.Start(Application.ExecutablePath)
            End
        Catch ex As Exception
            End
        End Try

    End Sub

    Private Sub ShowButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowButton1.Click

        Try
            ' Opens Explorer on the settings folder shown in SystemPath1; see the note on its
            ' trailing backslash in the Load handler.
            System.Diagnostics.Process.Start("explorer.exe", System.IO.Path.GetDirectoryName(SystemPath1.Text))

        Catch ex As System.IO.FileNotFoundException
            MsgBox("The system file cannot be found.")
        Catch ex As Exception
            MsgBox("An unknown error has occurred.")
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Runs for the OK button, the window's close box and the Close calls in xSave's error
    ''' handlers, so Form1 is re-enabled on every closing path.
    ''' </summary>
    Private Sub Preferences1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Form1.Enabled = True

        ' Writes "0" and this dialog's Left and Top, as text, into three text boxes on Form1.
        Form1.FormPBox1.Text = "0"
        Form1.FormPLBox1.Text = CStr(Me.Left)
        Form1.FormPTBox1.Text = CStr(Me.Top)

        ' Stops the fade-in timer so it cannot raise the opacity again during the fade-out below.
        TimerO.Enabled = False

        ' i takes the values 100, 90, … 10, giving an opacity of 1.0 down to 0.1 in ten steps.
        ' Sleep blocks the message loop, so Refresh is needed to repaint each step; the fade takes
        ' roughly 50 ms or more.
        For i As Integer = 100 To 10 Step -10
            Me.Opacity = i / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(5)
        Next

    End Sub

    Private Sub TimerO_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerO.Tick

        ' Starting from 0, the opacity reaches 1 on the fourth tick, and the timer then turns
        ' itself off.
        Me.Opacity += 0.25
        If Me.Opacity >= 1 Then
            TimerO.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' TextBox and RichTextBox are separate types, so at most one of these two lines acts. Any
    ''' other focused control makes the handler do nothing.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Cut()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Cut()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Copy()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Paste()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Paste()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).SelectAll()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).SelectAll()

    End Sub

    ''' <summary>
    ''' The "1" items form a second menu that shares the same four actions as the items above.
    ''' </summary>
    Private Sub CutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Cut()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Cut()
    End Sub

    Private Sub CopyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Copy()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Copy()
    End Sub

    Private Sub PasteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Paste()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Paste()
    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).SelectAll()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).SelectAll()
    End Sub

    ''' <summary>
    ''' Polls the focused control on every tick. Copy needs a selection. Cut needs a selection and a
    ''' control that is not ReadOnly. Paste needs text on the clipboard and a control that is not
    ''' ReadOnly. Select All needs at least one character. Each rule is applied to both menu sets.
    ''' </summary>
    Private Sub Timer0_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer0.Tick
        If TypeOf Me.ActiveControl Is TextBox Then
            If CType(Me.ActiveControl, TextBox).SelectionLength >= 1 Then
                Me.CopyToolStripMenuItem.Enabled = True
                Me.CopyToolStripMenuItem1.Enabled = True
                If CType(Me.ActiveControl, TextBox).ReadOnly = False Then
                    Me.CutToolStripMenuItem.Enabled = True
                    Me.CutToolStripMenuItem1.Enabled = True
                Else
                    Me.CutToolStripMenuItem.Enabled = False
                    Me.CutToolStripMenuItem1.Enabled = False
                End If
            Else
                Me.CopyToolStripMenuItem.Enabled = False
                Me.CopyToolStripMenuItem1.Enabled = False
                Me.CutToolStripMenuItem.Enabled = False
                Me.CutToolStripMenuItem1.Enabled = False
            End If
            ' Paste does not depend on the selection; it depends only on clipboard text and on
            ' whether the box is editable.
            If Clipboard.ContainsText Then
                If CType(Me.ActiveControl, TextBox).ReadOnly = False Then
                    Me.PasteToolStripMenuItem.Enabled = True
                    Me.PasteToolStripMenuItem1.Enabled = True
                Else
                    Me.PasteToolStripMenuItem.Enabled = False
                    Me.PasteToolStripMenuItem1.Enabled = False
                End If
            Else
                Me.PasteToolStripMenuItem.Enabled = False
                Me.PasteToolStripMenuItem1.Enabled = False
            End If
            ' An empty box disables Select All even when it has focus.
            If CType(Me.ActiveControl, TextBox).TextLength >= 1 Then
                Me.SelectAllToolStripMenuItem.Enabled = True
                Me.SelectAllToolStripMenuItem1.Enabled = True
            Else
                Me.SelectAllToolStripMenuItem.Enabled = False
                Me.SelectAllToolStripMenuItem1.Enabled = False
            End If

        ElseIf TypeOf Me.ActiveControl Is RichTextBox Then
            If CType(Me.ActiveControl, RichTextBox).SelectionLength >= 1 Then
                Me.CopyToolStripMenuItem.Enabled = True
                Me.CopyToolStripMenuItem1.Enabled = True
                ' Same rule as in the TextBox branch, written as Not ReadOnly instead of an If.
                Me.CutToolStripMenuItem.Enabled = Not CType(Me.ActiveControl, RichTextBox).ReadOnly
                Me.CutToolStripMenuItem1.Enabled = Not CType(Me.ActiveControl, RichTextBox).ReadOnly
            Else
                Me.CopyToolStripMenuItem.Enabled = False
                Me.CopyToolStripMenuItem1.Enabled = False
                Me.CutToolStripMenuItem.Enabled = False
                Me.CutToolStripMenuItem1.Enabled = False
            End If
            If Clipboard.ContainsText Then
                If CType(Me.ActiveControl, RichTextBox).ReadOnly = False Then
                    Me.PasteToolStripMenuItem.Enabled = True
                    Me.PasteToolStripMenuItem1.Enabled = True
                Else
                    Me.PasteToolStripMenuItem.Enabled = False
                    Me.PasteToolStripMenuItem1.Enabled = False
                End If
            Else
                Me.PasteToolStripMenuItem.Enabled = False
                Me.PasteToolStripMenuItem1.Enabled = False
            End If
            ' As in the TextBox branch, an empty rich text box disables Select All even when it
            ' has focus.
            If CType(Me.ActiveControl, RichTextBox).TextLength >= 1 Then
                Me.SelectAllToolStripMenuItem.Enabled = True
                Me.SelectAllToolStripMenuItem1.Enabled = True
            Else
                Me.SelectAllToolStripMenuItem.Enabled = False
                Me.SelectAllToolStripMenuItem1.Enabled = False
            End If
        Else
            ' With focus on any non-text control, such as a checkbox or button, all eight items
            ' are disabled.
            Me.CopyToolStripMenuItem.Enabled = False
            Me.CutToolStripMenuItem.Enabled = False
            Me.PasteToolStripMenuItem.Enabled = False
            Me.SelectAllToolStripMenuItem.Enabled = False

            Me.CutToolStripMenuItem1.Enabled = False
            Me.CopyToolStripMenuItem1.Enabled = False
            Me.PasteToolStripMenuItem1.Enabled = False
            Me.SelectAllToolStripMenuItem1.Enabled = False

        End If
    End Sub

    Private Sub OpenButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenButton1.Click

        Dim fdFolder As New System.Windows.Forms.FolderBrowserDialog
        With fdFolder

            ' Seeds the dialog with the current path. If assigning it throws, the root becomes
            ' Desktop and SelectedPath is set to CStr(0), the string "0"; an empty box takes the
            ' same route.
            If PathBox1.Text <> "" Then
                Try
                    .SelectedPath = (PathBox1.Text)
                Catch ex As Exception
                    .RootFolder = Environment.SpecialFolder.Desktop
                    .SelectedPath = CStr(0)
                End Try
            Else
                .RootFolder = Environment.SpecialFolder.Desktop
                .SelectedPath = CStr(0)

            End If

            .Description = "Please choose a default open folder"
            ' Only OK updates the text box; Cancel leaves the previous path in place.
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                PathBox1.Text = (.SelectedPath)
            End If

        End With

    End Sub

    ''' <summary>
    ''' Resets the open folder to the Desktop. The change is stored only when the dialog is saved.
    ''' </summary>
    Private Sub DesktopButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DesktopButton1.Click
        PathBox1.Text = Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)
    End Sub

    ''' <summary>
    ''' Same seeding, fallback and OK-only update as OpenButton1_Click, applied to the save folder
    ''' in PathBoxB1.
    ''' </summary>
    Private Sub SelectButtonB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectButtonB1.Click
        Dim fdFolder As New System.Windows.Forms.FolderBrowserDialog
        With fdFolder

            If PathBoxB1.Text <> "" Then
                Try
                    .SelectedPath = (PathBoxB1.Text)
                Catch ex As Exception
                    .RootFolder = Environment.SpecialFolder.Desktop
                    .SelectedPath = CStr(0)
                End Try
            Else
                .RootFolder = Environment.SpecialFolder.Desktop
                .SelectedPath = CStr(0)
            End If

            .Description = "Please choose a default folder where to save files."
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                PathBoxB1.Text = (.SelectedPath)
            End If

        End With
    End Sub

    ''' <summary>
    ''' Resets the save folder to the Desktop; like DesktopButton1, it takes effect only when xSave
    ''' runs.
    ''' </summary>
    Private Sub DeskopButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeskopButton2.Click
        PathBoxB1.Text = Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)
    End Sub
End Class
