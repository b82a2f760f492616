' Handles the edit menu, file open and save, and the line-transform tools of a form whose
' ListView1 holds one row per loaded line: column 0 is the original line and column 1 the computed
' result. Opening a file fills TextBoxR1 and then rebuilds ListView1. The transform buttons always
' read column 0 and overwrite column 1, and Save As writes column 1 out. Several timers poll the
' form and enable or disable menu items and execute buttons, so the click handlers rely on those
' checks rather than checking everything themselves. Four undo/redo histories track edits in
' parameter text boxes, each with a snapshot array, a current index, a newest index and a flag
' that keeps programmatic text changes out of the history.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' RichTextBox does not derive from TextBox (both derive from TextBoxBase), so at most one of
    ''' the two tests matches. With any other control focused nothing happens, and Timer1_Tick keeps
    ''' the item disabled in that case.
    ''' </summary>
    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Paste()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Paste()
    End Sub
    ''' <summary>
    ''' Same dispatch on the focused control as the paste handler above, for Select All.
    ''' </summary>
    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).SelectAll()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).SelectAll()
    End Sub
    ''' <summary>
    ''' Same dispatch for the "1" Cut item, which Timer1_Tick enables and disables together with the
    ''' plain Cut item.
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
    ''' Polls the focused control on every tick and sets all eight edit items from its state, so the
    ''' menus follow selection, read-only state and clipboard contents without per-control events.
    ''' Copy needs only a selection, while Cut and Paste also need the control to be writable.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If TypeOf Me.ActiveControl Is TextBox Then
            ' A selection of one character or more enables Copy and Cut. Each command
            ' exists twice, as the plain item and the "1" item, and both are kept in step.
            If CType(Me.ActiveControl, TextBox).SelectionLength >= 1 Then
                CopyToolStripMenuItem.Enabled = True
                CopyToolStripMenuItem1.Enabled = True
                If CType(Me.ActiveControl, TextBox).ReadOnly = False Then
                    CutToolStripMenuItem.Enabled = True
                    CutToolStripMenuItem1.Enabled = True
                Else
                    CutToolStripMenuItem.Enabled = False
                    CutToolStripMenuItem1.Enabled = False
                End If
            Else
                CopyToolStripMenuItem.Enabled = False
                CopyToolStripMenuItem1.Enabled = False
                CutToolStripMenuItem.Enabled = False
                CutToolStripMenuItem1.Enabled = False
            End If
            ' Clipboard.ContainsText queries the system clipboard on each tick; non-text data such
            ' as an image leaves Paste disabled.
            If Clipboard.ContainsText = True Then
                If CType(Me.ActiveControl, TextBox).ReadOnly = False Then
                    PasteToolStripMenuItem.Enabled = True
                    PasteToolStripMenuItem1.Enabled = True
                Else
                    PasteToolStripMenuItem.Enabled = False
                    PasteToolStripMenuItem1.Enabled = False
                End If
            Else
                PasteToolStripMenuItem.Enabled = False
                PasteToolStripMenuItem1.Enabled = False
            End If
            If CType(Me.ActiveControl, TextBox).TextLength >= 1 Then
                SelectAllToolStripMenuItem.Enabled = True
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
                SelectAllToolStripMenuItem1.Enabled = False
            End If
        ElseIf TypeOf Me.ActiveControl Is RichTextBox Then
            If CType(Me.ActiveControl, RichTextBox).SelectionLength >= 1 Then
                CopyToolStripMenuItem.Enabled = True
                CopyToolStripMenuItem1.Enabled = True
                CutToolStripMenuItem.Enabled = Not CType(Me.ActiveControl, RichTextBox).ReadOnly
                CutToolStripMenuItem1.Enabled = Not CType(Me.ActiveControl, RichTextBox).ReadOnly
            Else
                CopyToolStripMenuItem.Enabled = False
                CopyToolStripMenuItem1.Enabled = False
                CutToolStripMenuItem.Enabled = False
                CutToolStripMenuItem1.Enabled = False
            End If
            If Clipboard.ContainsText = True Then
                If CType(Me.ActiveControl, RichTextBox).ReadOnly = False Then
                    PasteToolStripMenuItem.Enabled = True
                    PasteToolStripMenuItem1.Enabled = True
                Else
                    PasteToolStripMenuItem.Enabled = False
                    PasteToolStripMenuItem1.Enabled = False
                End If
            Else
                PasteToolStripMenuItem.Enabled = False
                PasteToolStripMenuItem1.Enabled = False
            End If
            If CType(Me.ActiveControl, RichTextBox).TextLength >= 1 Then
                SelectAllToolStripMenuItem.Enabled = True
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
                SelectAllToolStripMenuItem1.Enabled = False
            End If
        Else
            ' Any other focused control, or none, disables every edit item.
            CopyToolStripMenuItem.Enabled = False
            CutToolStripMenuItem.Enabled = False
            PasteToolStripMenuItem.Enabled = False
            SelectAllToolStripMenuItem.Enabled = False
            CutToolStripMenuItem1.Enabled = False
            CopyToolStripMenuItem1.Enabled = False
            PasteToolStripMenuItem1.Enabled = False
            SelectAllToolStripMenuItem1.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Save As is enabled only when at least one row has a non-empty result in column 1. Open
    ''' creates that column as an empty string for every line, so three loaded lines with no
    ''' transform run give filledRows 0 and keep Save As disabled.
    ''' </summary>
    Private Sub MenuItems1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItems1.Tick

        If ListView1.Items.Count >= 1 Then
            Dim filledRows As Integer = 0
            For row As Integer = 0 To ListView1.Items.Count - 1
                If ListView1.Items.Item(row).SubItems(1).Text <> "" Then filledRows += 1
            Next
            If filledRows >= 1 Then
                SaveAsToolStripMenuItem.Enabled = True
            Else
                SaveAsToolStripMenuItem.Enabled = False
            End If
        Else
            SaveAsToolStripMenuItem.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Loads settingsxml0 before anything else, so if reading it throws, this form stays enabled
    ''' and Preferences1 is never shown. Otherwise the form is disabled while the preferences window
    ''' is open.
    ''' </summary>
    Private Sub ToolButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim XML1 As New Xml.XmlDocument '-- New instance of XML file ---
            XML1.Load(settingsxml0) ' -- Load the settings.xml ---
            Me.Enabled = False
            Preferences1.Show()
            ' With no saved position, the window aligns to this form's top and is centred
            ' horizontally. Form width 800 and window width 400 give Left = form Left + 200; form
            ' 800 and window 1000 give form Left - 100, so it overhangs both sides equally. Both
            ' branches compute the same centred position.
            If FormPLBox1.Text = "" Or FormPTBox1.Text = "" Then
                Preferences1.Top = Me.Top
                If Me.Width >= Preferences1.Width Then
                    Preferences1.Left = Me.Left + ((Me.Width - Preferences1.Width) / 2)
                Else
                    Preferences1.Left = Me.Left - ((Preferences1.Width - Me.Width) / 2)
                End If
            Else
                ' The saved position is kept as text in the two boxes and converted to Integer
                ' when assigned.
                Preferences1.Left = FormPLBox1.Text
                Preferences1.Top = FormPTBox1.Text
            End If
        Catch ex As FileNotFoundException
            MsgBox("An error has occurred reading application's file")
        Catch ex As Exception
            MsgBox("An error has occurred reading application's file")
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Returns the name with its extension, for example C:\docs\list.txt gives list.txt.
    ''' </summary>
    Function xGetFName1(ByVal f As String) As String
        Return IO.Path.GetFileName(f)
    End Function
    ''' <summary>
    ''' The same path gives list. Open stores this as fName, the default name Save As offers.
    ''' </summary>
    Function xGetFName2(ByVal f As String) As String
        Return IO.Path.GetFileNameWithoutExtension(f)
    End Function
    ''' <summary>
    ''' Lets the user pick one .rtf or .txt file, loads it into TextBoxR1, then rebuilds ListView1
    ''' with one row per line. Column 0 holds the line and column 1 starts empty for the transforms
    ''' to fill. The list is cleared before reading, so a failed load leaves it empty or partly
    ''' filled.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Dim openFolder As String
        Dim openFileDialog1 As New OpenFileDialog
        With openFileDialog1
            .Filter = "Text files (rtf, txt)|*.rtf; *.txt"
            .Multiselect = False
        End With
        Dim fileLines As String()
        openFolder = set002
        If Not IO.Directory.Exists(openFolder) Then
            openFileDialog1.InitialDirectory = set002
        Else
            openFileDialog1.InitialDirectory = openFolder
        End If
        If (openFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK) Then
            Try
                ' fPath and fName are form-level state. FileBox1 shows the path, and Save As
                ' reuses fName.
                fPath = openFileDialog1.FileName
                FileBox1.Text = fPath
                fName = xGetFName2(fPath)
                ListView1.Items.Clear() 'Clear ListView before open New File..
                TextBoxR1.Text = ""
                ' Any path containing .txt, in any letter case, is read as plain text. Everything
                ' else goes through LoadFile, which reads rich text format and throws for a file
                ' that is not valid rich text; that exception lands in the general handler below.
                If LCase(fPath).Contains(".txt") Then
                    Dim reader As New StreamReader(fPath)
                    TextBoxR1.Text = reader.ReadToEnd()
                    reader.Close()
                Else
                    TextBoxR1.LoadFile(fPath)
                End If
                ' Lines builds a new array on each access; fileLines already holds the same lines.
                fileLines = TextBoxR1.Lines
                For row = 0 To fileLines.Count - 1
                    ListView1.Items.Add(TextBoxR1.Lines(row)).SubItems.Add("")
                Next
            Catch ex As FileNotFoundException
                MsgBox(AppTitle & " cannot locate the selected file.")
            Catch ex As FileLoadException
                MsgBox(AppTitle & " cannot load the selected file.")
            Catch ex As Exception
                MsgBox(AppTitle & " cannot read the selected file.")
            Finally
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Writes the column 1 results, one per row, to a file the user chooses; column 0 is never
    ''' written. Rows with an empty result become empty lines, so the output has one line per row.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim saveFolder As String
        saveFolder = set003
        ' If set003 is not an existing folder, the dialog opens on the desktop.
        If Not IO.Directory.Exists(saveFolder) Then saveFolder = IO.Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
        Dim SFDialog1 As New SaveFileDialog() ' select the 'save as' dialog
        SFDialog1.Filter = "Text file|*.txt|Rich text file|*.rtf"
        SFDialog1.InitialDirectory = saveFolder
        SFDialog1.Title = "Saving a document..."
        ' fName has no extension, so the selected filter supplies one; with the first filter
        ' selected, a plain name is saved as .txt.
        SFDialog1.FileName = fName
        If SFDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim fileName As String = SFDialog1.FileName
            ' The comparison is case-sensitive and only checks the last three characters. Both
            ' branches write the same lines; this one writes them as rich text, which Open reads
            ' back through LoadFile.
            If Strings.Right(fileName, 3) = "rtf" Then
                Using lWriter As New RichTextBox
                    For row = 0 To ListView1.Items.Count - 1
                        ' Each result is followed by a line feed, giving one paragraph per row in
                        ' the rich text.
                        lWriter.AppendText(ListView1.Items(row).SubItems(1).Text & vbLf)
                    Next
                    ' SaveFile called with only a path writes rich text format, which Open reads
                    ' back through LoadFile.
                    lWriter.SaveFile(fileName)
                    ' The label stays visible until SavedT1's next tick hides it.
                    ToolStripStatusLabel1.Visible = True
                    SavedT1.Enabled = True
                End Using
            Else
                ' StreamWriter with only a path overwrites an existing file and writes UTF-8.
                Using lWriter As New StreamWriter(fileName)
                    For row = 0 To ListView1.Items.Count - 1
                        lWriter.WriteLine(ListView1.Items(row).SubItems(1).Text)
                    Next
                    lWriter.Close()
                    ToolStripStatusLabel1.Visible = True
                    SavedT1.Enabled = True
                End Using
            End If
        End If
    End Sub
    ''' <summary>
    ''' Hides the saved label and stops its own timer, so the label shows for one interval after
    ''' each save.
    ''' </summary>
    Private Sub SavedT1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavedT1.Tick
        ToolStripStatusLabel1.Visible = False
        SavedT1.Enabled = False
    End Sub
    ''' <summary>
    ''' Polls the left-side tools. ExecuteButton1a needs loaded rows and a cut length, while
    ''' ExecuteButton1b needs only prefix text; with no rows, its loop simply does nothing.
    ''' </summary>
    Private Sub ValidL1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValidL1.Tick
        Dim ready As Integer
        Dim hasLength As Integer
        If ListView1.Items.Count >= 1 Then ready = 1 Else ready = 0
        If Len(LenBoxF1.Text) >= 1 Then hasLength = 1 Else hasLength = 0
        ' ready and hasLength are each 0 or 1, so And works here as a logical test. Both a loaded
        ' list and a cut length are needed.
        ready = ready And hasLength
        If ready = 1 Then
            ExecuteButton1a.Enabled = True
        Else
            ExecuteButton1a.Enabled = False
        End If
        If Len(AddBoxF1.Text) >= 1 Then
            ExecuteButton1b.Enabled = True
        Else
            ExecuteButton1b.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Replaces the first cutLength characters of each original line with ReplBoxF1's text. For
    ''' "abcdef" with cutLength 2 and replacement "X", Right keeps the last 4 characters, "cdef",
    ''' and the result is "Xcdef".
    ''' </summary>
    Private Sub ExecuteButton1a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExecuteButton1a.Click
        ' Text that is not a whole number (the box takes pasted text) changes nothing.
        Dim cutLength As Integer
        If Not Integer.TryParse(LenBoxF1.Text, cutLength) Then Exit Sub
        Dim original As String
        For row = 0 To ListView1.Items.Count - 1
            original = ListView1.Items(row).SubItems(0).Text 'Original text
            ' Lines of cutLength characters or fewer keep whatever result they had. A negative
            ' count passes this test and Right then returns the whole line, so the replacement is
            ' only prefixed.
            If original.Length > cutLength Then
                ListView1.Items(row).SubItems(1).Text = ReplBoxF1.Text & Strings.Right(original, Len(original) - cutLength)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Prefixes AddBoxF1's text to every line. Results are always built from column 0, so a second
    ''' click gives the same result instead of stacking prefixes, and each tool replaces what the
    ''' previous tool wrote.
    ''' </summary>
    Private Sub ExecuteButton1b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExecuteButton1b.Click
        Dim original As String
        For row = 0 To ListView1.Items.Count - 1
            original = ListView1.Items(row).SubItems(0).Text 'Original text
            ListView1.Items(row).SubItems(1).Text = AddBoxF1.Text & original
        Next
    End Sub
    ''' <summary>
    ''' Same checks as ValidL1_Tick, for the right-side tools and their boxes.
    ''' </summary>
    Private Sub ValidR1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValidR1.Tick
        Dim ready As Integer
        Dim hasLength As Integer
        If ListView1.Items.Count >= 1 Then ready = 1 Else ready = 0
        If Len(LenBoxF2.Text) >= 1 Then hasLength = 1 Else hasLength = 0
        ready = ready And hasLength
        If ready = 1 Then
            ExecuteButton2a.Enabled = True
        Else
            ExecuteButton2a.Enabled = False
        End If
        If Len(AddBoxF2.Text) >= 1 Then
            ExecuteButton2b.Enabled = True
        Else
            ExecuteButton2b.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Removes the last cutLength characters of each line and appends ReplBoxF2's text. For
    ''' "abcdef" with cutLength 2 and "X", Left keeps "abcd" and the result is "abcdX".
    ''' </summary>
    Private Sub ExecuteButton2a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExecuteButton2a.Click
        Dim cutLength As Integer
        If Not Integer.TryParse(LenBoxF2.Text, cutLength) Then Exit Sub
        Dim original As String
        For row = 0 To ListView1.Items.Count - 1
            original = ListView1.Items(row).SubItems(0).Text 'Original text
            ' Same length rule as the left-side cut. A negative count makes Left return the whole
            ' line, so the replacement is only appended.
            If original.Length > cutLength Then
                ListView1.Items(row).SubItems(1).Text = Strings.Left(original, Len(original) - cutLength) & ReplBoxF2.Text
            End If
        Next
    End Sub
    ''' <summary>
    ''' Appends AddBoxF2's text to each original line, starting again from column 0 on every click.
    ''' </summary>
    Private Sub ExecuteButton2b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExecuteButton2b.Click
        Dim original As String
        For row = 0 To ListView1.Items.Count - 1
            original = ListView1.Items(row).SubItems(0).Text 'Original text
            ListView1.Items(row).SubItems(1).Text = original & AddBoxF2.Text
        Next
    End Sub
    ''' <summary>
    ''' ExecuteButton3 needs loaded rows plus non-empty start and length boxes; whether they hold
    ''' usable numbers is checked only on click.
    ''' </summary>
    Private Sub ValidG1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValidG1.Tick
        Dim ready As Integer
        Dim hasStart As Integer
        Dim hasLength As Integer
        If ListView1.Items.Count >= 1 Then ready = 1 Else ready = 0
        If Len(StartBox3.Text) >= 1 Then hasStart = 1 Else hasStart = 0
        If Len(LenBoxF3.Text) >= 1 Then hasLength = 1 Else hasLength = 0
        ready = ready And hasStart And hasLength
        If ready = 1 Then
            ExecuteButton3.Enabled = True
        Else
            ExecuteButton3.Enabled = False
        End If
    End Sub
    Private Sub ExecuteButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExecuteButton3.Click
        Dim start As Integer
        Dim length As Integer
        ' Mid takes a start of 1 or more and a length of 0 or more; other values, or text that is
        ' not a whole number, change nothing.
        If Not Integer.TryParse(StartBox3.Text, start) Or Not Integer.TryParse(LenBoxF3.Text, length) Then Exit Sub
        If start < 1 Or length < 0 Then Exit Sub
        Dim original As String
        For row = 0 To ListView1.Items.Count - 1
            original = ListView1.Items(row).SubItems(0).Text 'Original text
            ' Mid is 1-based, so a span of length characters from start ends at start + length - 1.
            ' For example, "abcdef" with start 2 and length 3 gives "bcd" and needs a line of at
            ' least 4 characters. Shorter lines keep whatever result they had before.
            If original.Length >= start + length - 1 Then
                ' A length of 0 stores an empty result, which MenuItems1_Tick then counts as an
                ' unfilled row.
                ListView1.Items(row).SubItems(1).Text = Mid(original, start, length)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Undo for LenBoxF1. UndoTableZ1 holds snapshots of text and selection, TextPossitionZ1 is the
    ''' current snapshot and UndoPossitionZ1 the newest one redo may reach. Undo steps back one
    ''' snapshot and does nothing at index 0.
    ''' </summary>
    Private Sub UndoZ1()
        If TextPossitionZ1 = 0 Then
        Else
            ' Set before Text is assigned, so the TextChanged raised by the assignment is skipped
            ' instead of recorded as a new edit. The handler clears the flag again.
            TextchangeFlagZ1 = True
            TextPossitionZ1 -= 1
            LenBoxF1.Text = UndoTableZ1(TextPossitionZ1).uTextZ1
            LenBoxF1.SelectionStart = UndoTableZ1(TextPossitionZ1).uSelstartZ1
            LenBoxF1.SelectionLength = UndoTableZ1(TextPossitionZ1).uSellengthZ1
            LenBoxF1.ScrollToCaret()
        End If
    End Sub
    ''' <summary>
    ''' Steps forward one snapshot, stopping once TextPossitionZ1 reaches UndoPossitionZ1.
    ''' </summary>
    Private Sub RedoZ1()
        If TextPossitionZ1 >= UndoPossitionZ1 Then
        Else
            TextchangeFlagZ1 = True
            TextPossitionZ1 += 1
            LenBoxF1.Text = UndoTableZ1(TextPossitionZ1).uTextZ1
            LenBoxF1.SelectionStart = UndoTableZ1(TextPossitionZ1).uSelstartZ1
            LenBoxF1.SelectionLength = UndoTableZ1(TextPossitionZ1).uSellengthZ1
            LenBoxF1.ScrollToCaret()
        End If
    End Sub
    ''' <summary>
    ''' Records each user edit as a new snapshot. ReDim Preserve sizes the array to exactly the new
    ''' index, so after an undo the next edit drops every later snapshot, and setting
    ''' UndoPossitionZ1 to the same index leaves nothing to redo. For example, with edits at 1, 2
    ''' and 3, undoing to 2 and typing stores the new text at 3, replacing the old snapshot.
    ''' </summary>
    Private Sub LenBoxF1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LenBoxF1.TextChanged
        If TextchangeFlagZ1 = False Then
            TextPossitionZ1 += 1
            ReDim Preserve UndoTableZ1(TextPossitionZ1)
            UndoPossitionZ1 = TextPossitionZ1
            ' The selection is stored as it stands after the edit, so undo and redo put the caret
            ' back where the user left it.
            UndoTableZ1(TextPossitionZ1).uSellengthZ1 = LenBoxF1.SelectionLength
            UndoTableZ1(TextPossitionZ1).uSelstartZ1 = LenBoxF1.SelectionStart
            UndoTableZ1(TextPossitionZ1).uTextZ1 = LenBoxF1.Text
        Else
            TextchangeFlagZ1 = False
        End If
    End Sub

    ''' <summary>
    ''' Same scheme as UndoZ1, applied to ReplBoxF1 with the Z2 fields.
    ''' </summary>
    Private Sub UndoZ2()
        If TextPossitionZ2 = 0 Then
        Else
            TextchangeFlagZ2 = True
            TextPossitionZ2 -= 1
            ReplBoxF1.Text = UndoTableZ2(TextPossitionZ2).uTextZ2
            ReplBoxF1.SelectionStart = UndoTableZ2(TextPossitionZ2).uSelstartZ2
            ReplBoxF1.SelectionLength = UndoTableZ2(TextPossitionZ2).uSellengthZ2
            ReplBoxF1.ScrollToCaret()
        End If
    End Sub
    ''' <summary>
    ''' Redo for ReplBoxF1, bounded by UndoPossitionZ2.
    ''' </summary>
    Private Sub RedoZ2()
        If TextPossitionZ2 >= UndoPossitionZ2 Then
        Else
            TextchangeFlagZ2 = True
            TextPossitionZ2 += 1
            ReplBoxF1.Text = UndoTableZ2(TextPossitionZ2).uTextZ2
            ReplBoxF1.SelectionStart = UndoTableZ2(TextPossitionZ2).uSelstartZ2
            ReplBoxF1.SelectionLength = UndoTableZ2(TextPossitionZ2).uSellengthZ2
            ReplBoxF1.ScrollToCaret()
        End If
    End Sub
    ''' <summary>
    ''' Records ReplBoxF1 edits with the same truncating rule as LenBoxF1_TextChanged.
    ''' </summary>
    Private Sub ReplBoxF1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReplBoxF1.TextChanged
        If TextchangeFlagZ2 = False Then
            TextPossitionZ2 += 1
            ReDim Preserve UndoTableZ2(TextPossitionZ2)
            UndoPossitionZ2 = TextPossitionZ2
            UndoTableZ2(TextPossitionZ2).uSellengthZ2 = ReplBoxF1.SelectionLength
            UndoTableZ2(TextPossitionZ2).uSelstartZ2 = ReplBoxF1.SelectionStart
            UndoTableZ2(TextPossitionZ2).uTextZ2 = ReplBoxF1.Text
        Else
            TextchangeFlagZ2 = False
        End If
    End Sub

    ''' <summary>
    ''' Same scheme as UndoZ1, applied to AddBoxF1 with the Z3 fields.
    ''' </summary>
    Private Sub UndoZ3()
        If TextPossitionZ3 = 0 Then
        Else
            TextchangeFlagZ3 = True
            TextPossitionZ3 -= 1
            AddBoxF1.Text = UndoTableZ3(TextPossitionZ3).uTextZ3
            AddBoxF1.SelectionStart = UndoTableZ3(TextPossitionZ3).uSelstartZ3
            AddBoxF1.SelectionLength = UndoTableZ3(TextPossitionZ3).uSellengthZ3
            AddBoxF1.ScrollToCaret()
        End If
    End Sub
    ''' <summary>
    ''' Redo for AddBoxF1, bounded by UndoPossitionZ3.
    ''' </summary>
    Private Sub RedoZ3()
        If TextPossitionZ3 >= UndoPossitionZ3 Then
        Else
            TextchangeFlagZ3 = True
            TextPossitionZ3 += 1
            AddBoxF1.Text = UndoTableZ3(TextPossitionZ3).uTextZ3
            AddBoxF1.SelectionStart = UndoTableZ3(TextPossitionZ3).uSelstartZ3
            AddBoxF1.SelectionLength = UndoTableZ3(TextPossitionZ3).uSellengthZ3
            AddBoxF1.ScrollToCaret()
        End If
    End Sub
    ''' <summary>
    ''' Records AddBoxF1 edits; the Z3 flag skips the change that UndoZ3 or RedoZ3 makes itself.
    ''' </summary>
    Private Sub AddBoxF1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddBoxF1.TextChanged
        If TextchangeFlagZ3 = False Then
            TextPossitionZ3 += 1
            ReDim Preserve UndoTableZ3(TextPossitionZ3)
            UndoPossitionZ3 = TextPossitionZ3
            UndoTableZ3(TextPossitionZ3).uSellengthZ3 = AddBoxF1.SelectionLength
            UndoTableZ3(TextPossitionZ3).uSelstartZ3 = AddBoxF1.SelectionStart
            UndoTableZ3(TextPossitionZ3).uTextZ3 = AddBoxF1.Text
        Else
            TextchangeFlagZ3 = False
        End If
    End Sub

    ''' <summary>
    ''' Same scheme as UndoZ1, applied to LenBoxF2 with the Z4 fields.
    ''' </summary>
    Private Sub UndoZ4()
        If TextPossitionZ4 = 0 Then
        Else
            TextchangeFlagZ4 = True
            TextPossitionZ4 -= 1
            LenBoxF2.Text = UndoTableZ4(TextPossitionZ4).uTextZ4
            LenBoxF2.SelectionStart = UndoTableZ4(TextPossitionZ4).uSelstartZ4
            LenBoxF2.SelectionLength = UndoTableZ4(TextPossitionZ4).uSellengthZ4
            LenBoxF2.ScrollToCaret()
        End If
    End Sub
    ''' <summary>
    ''' Redo for LenBoxF2, bounded by UndoPossitionZ4; the flag is set first so the restored text is
    ''' not recorded again.
    ''' </summary>
    Private Sub RedoZ4()
        If TextPossitionZ4 >= UndoPossitionZ4 Then
        Else
            TextchangeFlagZ4 = True
            TextPossitionZ4 += 1
            LenBoxF2.Text = UndoTableZ4(TextPossitionZ4).uTextZ4
            LenBoxF2.SelectionStart = UndoTableZ4(TextPossitionZ4).uSelstartZ4
            LenBoxF2.SelectionLength = UndoTableZ4(TextPossitionZ4).uSellengthZ4
            LenBoxF2.ScrollToCaret()
        End If
    End Sub

End Class
