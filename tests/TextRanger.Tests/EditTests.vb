''' <summary>
''' Drives Form1's Edit menu and its context-menu twins against whichever text box has the focus,
''' checking both what each item does and when it is enabled. Every touch of the form happens inside
''' Run, and the helpers UndoRedo, CopyCutSelectAll and PasteEnabled call Settle before reading
''' Enabled flags, because the form's timers switch the items rather than the clicks themselves.
''' CopyCutSelectAll also fails the test whenever a main item and its context twin disagree. The
''' class shares the Form1 collection with other tests, so history or clipboard content that earlier
''' tests left behind is rewound or overwritten rather than assumed empty.
''' </summary>
<Collection("Form1")>
Public Class EditTests

    <Fact>
    Public Sub UndoAndRedoWalkTheFocusedBoxsOwnHistoryAndStopAtBothEnds()
        ' ReplBoxF2 gets its own text first so that the later check can show that undoing in
        ' AddBoxF2 never reaches another box; AddBoxF2 then takes the focus because the menu works
        ' on the focused box.
        Run(Sub()
                Form.TabControl1.SelectedTab = Form.TabPage2
                Form.ReplBoxF2.Text = "x"
                Form.AddBoxF2.Select()
            End Sub)
        ' Back to the start of the history that other tests may have left in the box.
        While UndoRedo()(0)
            Run(Sub() Form.UndoToolStripMenuItem.PerformClick())
        End While
        Run(Sub()
                ' Three assignments after the rewound start make three history steps, so the undos
                ' below walk back through ab, a and the empty start.
                For Each typed In {"a", "ab", "abc"}
                    Form.AddBoxF2.Text = typed
                Next
            End Sub)
        Assert.Equal({True, True, False, False}, UndoRedo())
        Run(Sub() Form.UndoToolStripMenuItem.PerformClick())
        Assert.Equal("ab", Run(Function() Form.AddBoxF2.Text))
        ' The context Undo, with the 1 suffix, steps the same history as the main item: ab becomes
        ' a.
        Run(Sub() Form.UndoToolStripMenuItem1.PerformClick())
        Assert.Equal("a", Run(Function() Form.AddBoxF2.Text))
        Run(Sub() Form.UndoToolStripMenuItem.PerformClick())
        ' The third undo reaches the empty start while ReplBoxF2 still holds x, and from here both
        ' Undo items are off and both Redo items are on.
        Assert.Equal({"", "x"}, Run(Function() {Form.AddBoxF2.Text, Form.ReplBoxF2.Text}))
        Assert.Equal({False, False, True, True}, UndoRedo())

        ' One main Redo and one context Redo together move two steps, from empty through a to ab.
        Run(Sub() Form.RedoToolStripMenuItem.PerformClick())
        Run(Sub() Form.RedoToolStripMenuItem1.PerformClick())
        Assert.Equal("ab", Run(Function() Form.AddBoxF2.Text))
        Run(Sub() Form.RedoToolStripMenuItem.PerformClick())
        Assert.Equal("abc", Run(Function() Form.AddBoxF2.Text))
        ' Once the newest text abc is back, Redo turns off again and Undo stays on.
        Assert.Equal({True, True, False, False}, UndoRedo())

        ' Emptying the box is undone too.
        Run(Sub() Form.AddBoxF2.Text = "")
        ' Emptying the box is a new step, so Undo is on and Redo off, and one undo brings abc
        ' back.
        Assert.Equal({True, True, False, False}, UndoRedo())
        Run(Sub() Form.UndoToolStripMenuItem.PerformClick())
        Assert.Equal("abc", Run(Function() Form.AddBoxF2.Text))
    End Sub

    <Fact>
    Public Sub EditMenuCutsCopiesPastesAndSelectsInTheFocusedBoxAsTimer1Allows()
        OpenFile(TextFile("edit.txt", "abc"))
        Run(Sub()
                Form.TabControl1.SelectedTab = Form.TabPage1
                Form.AddBoxF1.Select()
                Form.AddBoxF1.Text = "hello"
                Form.AddBoxF1.Select(0, 0)
            End Sub)
        ' With the caret at 0 and nothing selected, Copy and Cut are off and only Select All is
        ' on.
        Assert.Equal({False, False, True}, CopyCutSelectAll())
        Run(Sub() Form.SelectAllToolStripMenuItem.PerformClick())
        Assert.Equal(5, Run(Function() Form.AddBoxF1.SelectionLength))
        ' Selecting all five characters turns Copy and Cut on as well.
        Assert.Equal({True, True, True}, CopyCutSelectAll())
        Run(Sub()
                Form.CopyToolStripMenuItem.PerformClick()
                Form.AddBoxF1.Select(5, 0)
            End Sub)
        ' Copy put hello on the clipboard, and the caret was moved to the end, so Paste appends to
        ' the text instead of replacing it.
        Assert.Equal("hello", Run(Function() Clipboard.GetText()))
        Assert.True(PasteEnabled())
        Run(Sub()
                Form.PasteToolStripMenuItem.PerformClick()
                Form.AddBoxF1.SelectAll()
            End Sub)
        ' A disabled item ignores PerformClick, so the timer has to see the new full selection
        ' before Cut can act; Cut then empties the box and puts the pasted hellohello on the
        ' clipboard.
        Settle()
        Run(Sub() Form.CutToolStripMenuItem.PerformClick())
        Assert.Equal({"", "hellohello"}, Run(Function() {Form.AddBoxF1.Text, Clipboard.GetText()}))

        ' A read-only box may be copied from, not cut or pasted into.
        Run(Sub()
                Form.FileBox1.Select()
                Form.FileBox1.SelectAll()
            End Sub)
        ' With all of FileBox1 selected, Copy and Select All are on and only Cut stays off.
        Assert.Equal({True, False, True}, CopyCutSelectAll())
        Assert.False(PasteEnabled())

        Run(Sub()
                ' Once the clipboard is cleared, Paste is off even in the editable AddBoxF1.
                Clipboard.Clear()
                Form.AddBoxF1.Select()
            End Sub)
        Assert.False(PasteEnabled())
        Run(Sub() Form.ListView1.Select())
        ' When the list view has the focus, no text box is focused, so all three items go off.
        Assert.Equal({False, False, False}, CopyCutSelectAll())
    End Sub

    <Fact>
    Public Sub ContextMenuCutsCopiesPastesAndSelectsInTheFocusedBox()
        ' The clipboard starts with other text so that the final check proves Copy replaced it.
        Run(Sub()
                Clipboard.SetText("before")
                Form.TabControl1.SelectedTab = Form.TabPage1
                Form.ReplBoxF1.Select()
                Form.ReplBoxF1.Text = "abc"
            End Sub)
        Settle()
        Run(Sub() Form.SelectAllToolStripMenuItem1.PerformClick())
        ' Each Settle lets the timer enable the next context item before it is clicked, since a
        ' disabled item ignores PerformClick.
        Settle()
        Run(Sub()
                Form.CopyToolStripMenuItem1.PerformClick()
                ' Pasting at position 3, the end of abc, doubles the text to abcabc, which Select
                ' All and Cut then move to the clipboard.
                Form.ReplBoxF1.Select(3, 0)
                Form.PasteToolStripMenuItem1.PerformClick()
                Form.SelectAllToolStripMenuItem1.PerformClick()
            End Sub)
        Settle()
        Run(Sub() Form.CutToolStripMenuItem1.PerformClick())
        Assert.Equal({"", "abcabc"}, Run(Function() {Form.ReplBoxF1.Text, Clipboard.GetText()}))
    End Sub

    ' Undo, its context twin, Redo and its context twin, once TUndoT1 has ticked.
    Private Function UndoRedo() As Boolean()
        Settle()
        Return Run(Function() {Form.UndoToolStripMenuItem.Enabled, Form.UndoToolStripMenuItem1.Enabled, Form.RedoToolStripMenuItem.Enabled, Form.RedoToolStripMenuItem1.Enabled})
    End Function

    ' Copy, Cut and Select All once Timer1 has ticked; each context twin must agree.
    Private Function CopyCutSelectAll() As Boolean()
        Settle()
        Return Run(Function()
                       ' Fails the calling test at once if any context item differs from its main
                       ' item.
                       Assert.Equal({Form.CopyToolStripMenuItem.Enabled, Form.CutToolStripMenuItem.Enabled, Form.SelectAllToolStripMenuItem.Enabled},
                                    {Form.CopyToolStripMenuItem1.Enabled, Form.CutToolStripMenuItem1.Enabled, Form.SelectAllToolStripMenuItem1.Enabled})
                       Return {Form.CopyToolStripMenuItem.Enabled, Form.CutToolStripMenuItem.Enabled, Form.SelectAllToolStripMenuItem.Enabled}
                   End Function)
    End Function

    Private Function PasteEnabled() As Boolean
        Settle()
        ' And makes this True only when both Paste items are on, so a mismatch between the twins
        ' shows up as False.
        Return Run(Function() Form.PasteToolStripMenuItem.Enabled And Form.PasteToolStripMenuItem1.Enabled)
    End Function

End Class
