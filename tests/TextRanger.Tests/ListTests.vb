''' <summary>
''' Opens text and rich text files into ListView1 and checks the operations that fill its second
''' column: removal or addition on the left, removal or addition on the right, and Get, which takes
''' a middle part of each line. Column(0) holds the original lines and Column(1) the results. Each
''' run works on the original lines, and a row that does not qualify keeps its earlier result, as
''' the repeated runs show. Execute asserts that its button is enabled after Settle, because a timer
''' switches the buttons, not the text boxes themselves. The last test saves the results as plain
''' and rich text and reads the rich file back.
''' </summary>
<Collection("Form1")>
Public Class ListTests

    <Fact>
    Public Sub OpenListsEachLineOfATextFileWithAnEmptyModifiedColumn()
        Dim path = TextFile("open.txt", "abcdef", "ab", "abc")
        Dim shown As String = Nothing
        ' set002 is the folder the Open dialog starts in, and DialogFolder reads back files, the
        ' name of the folder that holds the test file.
        Run(Sub() set002 = IO.Path.GetDirectoryName(path))
        Modal(Sub() Form.OpenToolStripMenuItem.PerformClick(),
              Sub(d)
                  shown = DialogFolder(d)
                  ChooseFile(d, path, "Open")
              End Sub)
        Assert.Equal("files", shown)
        Assert.Equal({"abcdef", "ab", "abc"}, Column(0))
        Assert.Equal({"", "", ""}, Column(1))
        ' FileBox1 shows the full path of the opened file.
        Assert.Equal(path, Run(Function() Form.FileBox1.Text))
    End Sub

    <Fact>
    Public Sub OpenReadsRichTextThroughLoadFileAndReportsAFileItCannotRead()
        ' A minimal RTF document with one paragraph break gives two rows, which shows an .rtf file
        ' is read as rich text and not as its raw lines.
        Dim rich = TextFile("open.rtf", "{\rtf1\ansi first line\par second line}")
        OpenFile(rich)
        Assert.Equal({"first line", "second line"}, Column(0))

        Dim held = TextFile("held.txt", "locked")
        Dim message As String = Nothing
        ' FileShare.None keeps the file open with no sharing, so the program's read fails for as
        ' long as the Using block holds it.
        Using New IO.FileStream(held, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None)
            Modal(Sub() Form.OpenToolStripMenuItem.PerformClick(),
                  Sub(d) ChooseFile(d, held, "Open"),
                  Sub(m)
                      message = MessageText(m)
                      Button(m, "OK").PerformClick()
                  End Sub)
        End Using
        Assert.Equal("TextRanger cannot read the selected file.", message)
        ' After the failed read the list is empty; it does not keep the rows from the rich file.
        Assert.Empty(Column(0))
    End Sub

    <Fact>
    Public Sub LeftRemovalReplacesTheFirstLengthCharactersOfLongerLinesOnly()
        OpenFile(TextFile("left.txt", "abcdef", "ab", "abc"))
        Execute(Form.TabPage1, Sub()
                                   Form.LenBoxF1.Text = "1"
                                   Form.ReplBoxF1.Text = "Z"
                               End Sub, Form.ExecuteButton1a)
        ' The second run starts again from the original lines: abcdef and abc are longer than 2
        ' and become Ycdef and Yc, while ab is not longer and keeps Zb from the first run.
        Execute(Form.TabPage1, Sub()
                                   Form.LenBoxF1.Text = "2"
                                   Form.ReplBoxF1.Text = "Y"
                               End Sub, Form.ExecuteButton1a)
        Assert.Equal({"Ycdef", "Zb", "Yc"}, Column(1))
        ' A length that is not a number (pasted into the box) changes nothing.
        Execute(Form.TabPage1, Sub() Form.LenBoxF1.Text = "x", Form.ExecuteButton1a)
        Assert.Equal({"Ycdef", "Zb", "Yc"}, Column(1))
    End Sub

    <Fact>
    Public Sub LeftExecuteButtonsAreEnabledOnlyWithTheirFields()
        OpenFile(TextFile("left.txt", "abcdef"))
        ' Each button needs its own field, so with both fields empty both buttons are off.
        Assert.Equal({False, False}, Enabled(Form.TabPage1, Sub()
                                                                 Form.LenBoxF1.Text = ""
                                                                 Form.AddBoxF1.Text = ""
                                                             End Sub, Form.ExecuteButton1a, Form.ExecuteButton1b))
        Assert.Equal({True, True}, Enabled(Form.TabPage1, Sub()
                                                               Form.LenBoxF1.Text = "2"
                                                               Form.AddBoxF1.Text = "+"
                                                           End Sub, Form.ExecuteButton1a, Form.ExecuteButton1b))
        ' An empty file gives no rows, so removal goes off even though its length of 2 is still in
        ' the box, while addition stays on.
        OpenFile(TextFile("empty.txt"))
        Assert.Equal({False, True}, Enabled(Form.TabPage1, Sub() Return, Form.ExecuteButton1a, Form.ExecuteButton1b))
    End Sub

    <Fact>
    Public Sub LeftAdditionPutsTheTextBeforeEveryOriginalLine()
        OpenFile(TextFile("left.txt", "abcdef", "ab"))
        ' The second addition replaces the first instead of adding to it, so only the minus sign
        ' leads each row.
        Execute(Form.TabPage1, Sub() Form.AddBoxF1.Text = "+", Form.ExecuteButton1b)
        Execute(Form.TabPage1, Sub() Form.AddBoxF1.Text = "-", Form.ExecuteButton1b)
        Assert.Equal({"-abcdef", "-ab"}, Column(1))
    End Sub

    <Fact>
    Public Sub RightRemovalReplacesTheLastLengthCharactersWithTheRightTabsOwnText()
        ' ReplBoxF1 is cleared to show that right removal takes its text from ReplBoxF2 alone.
        OpenFile(TextFile("right.txt", "abcdef", "ab", "abc"))
        Execute(Form.TabPage2, Sub()
                                   Form.ReplBoxF1.Text = ""
                                   Form.LenBoxF2.Text = "1"
                                   Form.ReplBoxF2.Text = "X"
                               End Sub, Form.ExecuteButton2a)
        ' Length 2 fits abcdef and abc, which lose their last two characters to Z; ab is not
        ' longer than 2 and keeps aX from the first run.
        Execute(Form.TabPage2, Sub()
                                   Form.LenBoxF2.Text = "2"
                                   Form.ReplBoxF2.Text = "Z"
                               End Sub, Form.ExecuteButton2a)
        Assert.Equal({"abcdZ", "aX", "aZ"}, Column(1))
        Execute(Form.TabPage2, Sub() Form.LenBoxF2.Text = "x", Form.ExecuteButton2a)
        Assert.Equal({"abcdZ", "aX", "aZ"}, Column(1))
    End Sub

    <Fact>
    Public Sub RightExecuteButtonsAreEnabledOnlyWithTheirFields()
        OpenFile(TextFile("right.txt", "abcdef"))
        Assert.Equal({False, False}, Enabled(Form.TabPage2, Sub()
                                                                 Form.LenBoxF2.Text = ""
                                                                 Form.AddBoxF2.Text = ""
                                                             End Sub, Form.ExecuteButton2a, Form.ExecuteButton2b))
        Assert.Equal({True, True}, Enabled(Form.TabPage2, Sub()
                                                               Form.LenBoxF2.Text = "2"
                                                               Form.AddBoxF2.Text = "<"
                                                           End Sub, Form.ExecuteButton2a, Form.ExecuteButton2b))
        OpenFile(TextFile("empty.txt"))
        ' As on the left tab, an empty file turns only removal off.
        Assert.Equal({False, True}, Enabled(Form.TabPage2, Sub() Return, Form.ExecuteButton2a, Form.ExecuteButton2b))
    End Sub

    <Fact>
    Public Sub RightAdditionPutsTheTextAfterEveryOriginalLine()
        OpenFile(TextFile("right.txt", "abcdef", "ab"))
        Execute(Form.TabPage2, Sub() Form.AddBoxF2.Text = "<", Form.ExecuteButton2b)
        Assert.Equal({"abcdef<", "ab<"}, Column(1))
    End Sub

    <Fact>
    Public Sub GetTakesMidOfLinesLongEnoughOnly()
        OpenFile(TextFile("get.txt", "abcdef", "abc", "abcd"))
        Execute(Form.TabPage3, Sub()
                                   Form.StartBox3.Text = "1"
                                   Form.LenBoxF3.Text = "1"
                               End Sub, Form.ExecuteButton3)
        ' Start 2 and length 3 need at least four characters, so abcdef and abcd give bcd, while
        ' abc is too short and keeps a from the first run.
        Execute(Form.TabPage3, Sub()
                                   Form.StartBox3.Text = "2"
                                   Form.LenBoxF3.Text = "3"
                               End Sub, Form.ExecuteButton3)
        Assert.Equal({"bcd", "a", "bcd"}, Column(1))
        ' Mid starts at 1: a start of 0, or one that is not a number, changes nothing.
        For Each first In {"0", "x"}
            Execute(Form.TabPage3, Sub() Form.StartBox3.Text = first, Form.ExecuteButton3)
            Assert.Equal({"bcd", "a", "bcd"}, Column(1))
        Next
    End Sub

    <Fact>
    Public Sub GetExecuteIsEnabledOnlyWithRowsStartAndLength()
        OpenFile(TextFile("get.txt", "abcdef"))
        Assert.Equal({False}, Enabled(Form.TabPage3, Sub()
                                                         Form.StartBox3.Text = ""
                                                         Form.LenBoxF3.Text = "3"
                                                     End Sub, Form.ExecuteButton3))
        Assert.Equal({False}, Enabled(Form.TabPage3, Sub()
                                                         Form.StartBox3.Text = "2"
                                                         Form.LenBoxF3.Text = ""
                                                     End Sub, Form.ExecuteButton3))
        ' Only Length is filled here, because Start still holds 2 from the call before.
        Assert.Equal({True}, Enabled(Form.TabPage3, Sub() Form.LenBoxF3.Text = "3", Form.ExecuteButton3))
        OpenFile(TextFile("empty.txt"))
        ' With no rows the button stays off even though both fields are filled.
        Assert.Equal({False}, Enabled(Form.TabPage3, Sub() Return, Form.ExecuteButton3))
    End Sub

    <Fact>
    Public Sub SaveAsWritesTheModifiedColumnOneLineARowOnceAResultExists()
        OpenFile(TextFile("save.txt", "abcdef", "ab", "abc"))
        Settle()
        ' Save As stays off until an operation has filled the modified column.
        Assert.False(Run(Function() Form.SaveAsToolStripMenuItem.Enabled))
        Execute(Form.TabPage3, Sub()
                                   ' Start 3 and length 2 give cd for abcdef; ab and abc are too
                                   ' short, so their rows stay empty and are saved as empty lines.
                                   Form.StartBox3.Text = "3"
                                   Form.LenBoxF3.Text = "2"
                               End Sub, Form.ExecuteButton3)
        Settle()
        Assert.True(Run(Function() Form.SaveAsToolStripMenuItem.Enabled))

        Dim folder = IO.Directory.CreateDirectory(IO.Path.Combine(ConfigHome, "saved")).FullName
        ' set003 is the folder the Save dialog starts in, checked through its last part, saved.
        Run(Sub() set003 = folder)
        For Each name In {"out.txt", "out.rtf"}
            Dim shown As String = Nothing
            Modal(Sub() Form.SaveAsToolStripMenuItem.PerformClick(),
                  Sub(d)
                      shown = DialogFolder(d)
                      ChooseFile(d, IO.Path.Combine(folder, name), "Save")
                  End Sub)
            Assert.Equal("saved", shown)
        Next
        ' The text file holds one line for each row, empty rows included.
        Assert.Equal({"cd", "", ""}, IO.File.ReadAllLines(IO.Path.Combine(folder, "out.txt")))
        ' The rich text file is rich text, and Open reads the rows back from it (Mono's reader adds
        ' empty rows after them).
        Assert.StartsWith("{\rtf", IO.File.ReadAllText(IO.Path.Combine(folder, "out.rtf")))
        OpenFile(IO.Path.Combine(folder, "out.rtf"))
        Assert.Equal({"cd", "", ""}, Column(0).Take(3))
        ' The status label is showing at this point and must be hidden again within the 5.5
        ' seconds waited below.
        Assert.True(Run(Function() Form.ToolStripStatusLabel1.Visible))
        Thread.Sleep(5500)
        Assert.False(Run(Function() Form.ToolStripStatusLabel1.Visible))
    End Sub

    ' Selects the tab as a user does, fills its fields, lets its Valid timer tick and presses Execute.
    Private Sub Execute(tab As TabPage, fill As Action, button As Button)
        Assert.Equal({True}, Enabled(tab, fill, button))
        Run(Sub() button.PerformClick())
    End Sub

    ''' <summary>
    ''' Returns the Enabled state of each button, in the order given, after the tab is selected, its
    ''' fields are filled and the timers have had a chance to run.
    ''' </summary>
    Private Function Enabled(tab As TabPage, fill As Action, ParamArray buttons As Button()) As Boolean()
        Run(Sub()
                Form.TabControl1.SelectedTab = tab
                fill()
            End Sub)
        Settle()
        Return Run(Function() buttons.Select(Function(b) b.Enabled).ToArray())
    End Function

End Class
