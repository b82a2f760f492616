''' <summary>
''' Opens Form3 from the project's form collection and checks three things: that it takes Form1's
''' title, that its own edit menus work on its boxes, and that closing it writes its state and place
''' back into Form1's fields. Form3Box1 reads 1 while the tool is open and 0 once it has closed.
''' </summary>
<Collection("Form1")>
Public Class Form3Tests

    <Fact>
    Public Sub Form3TakesTheTitleEditsItsBoxesAndLeavesItsStateAndPlaceInForm1()
        Dim tool = Run(Function()
                           Dim shown = Global.TextRanger.My.MyProject.Forms.Form3
                           shown.Show()
                           Return shown
                       End Function)
        Assert.Equal({"TextRanger", "1"}, Run(Function() {tool.Text, Form.Form3Box1.Text}))

        Run(Sub()
                tool.TextBox1.Select()
                tool.TextBox1.Text = "tool"
            End Sub)
        Settle()
        Run(Sub() tool.SelectAllToolStripMenuItem.PerformClick())
        Settle()
        Run(Sub()
                tool.CopyToolStripMenuItem.PerformClick()
                tool.RichTextBox1.Select()
            End Sub)
        Settle()
        Run(Sub()
                ' The context Paste and the main Paste each paste tool, so the rich box ends up
                ' with tooltool, eight characters long.
                tool.PasteToolStripMenuItem1.PerformClick()
                tool.PasteToolStripMenuItem.PerformClick()
            End Sub)
        Settle()
        Run(Sub() tool.SelectAllToolStripMenuItem1.PerformClick())
        Assert.Equal({"tooltool", "8"}, Run(Function() {tool.RichTextBox1.Text, tool.RichTextBox1.SelectionLength.ToString()}))
        Settle()
        Run(Sub() tool.CutToolStripMenuItem1.PerformClick())
        Assert.Equal({"", "tooltool"}, Run(Function() {tool.RichTextBox1.Text, Clipboard.GetText()}))

        Run(Sub()
                ' The new place is set just before closing, so the Left and Top boxes must show
                ' 200 and 150, while width and height are compared with the tool's own size.
                tool.Location = New Point(200, 150)
                tool.Close()
            End Sub)
        Assert.Equal({"0", "200", "150", tool.Width.ToString(), tool.Height.ToString()},
                     Run(Function() {Form.Form3Box1.Text, Form.Form3LBox1.Text, Form.Form3TBox1.Text, Form.Form3WBox1.Text, Form.Form3HBox1.Text}))
    End Sub

End Class
