' Keeps a separate undo/redo history for several text boxes on the form. Each text change that
' undo or redo did not cause adds a snapshot of the box's text and selection to that box's table.
' Undo and redo then move a cursor back and forth through the table and restore the snapshot at
' the cursor. Each history uses TextPossitionZn, the snapshot now shown, and UndoPossitionZn, the
' newest snapshot redo may reach. It also uses TextchangeFlagZn, which undo and redo set so that
' the TextChanged raised by their own Text assignment is skipped rather than recorded. A timer
' polls focus to enable or disable the undo and redo menu items, and the menu clicks go to the
' focused box's routine.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Snapshot for history 1, the one the timer checks when LenBoxF1 has focus: the full text plus
    ''' the selection start and length, so undo restores the highlighted range along with the text.
    ''' </summary>
    Private Structure UnDnZ1
        Dim uSellengthZ1 As Long
        Dim uSelstartZ1 As Long
        Dim uTextZ1 As String
    End Structure
    ''' <summary>
    ''' Same snapshot layout, for the history the timer pairs with ReplBoxF1.
    ''' </summary>
    Private Structure UnDnZ2
        Dim uSellengthZ2 As Long
        Dim uSelstartZ2 As Long
        Dim uTextZ2 As String
    End Structure
    ''' <summary>
    ''' Same snapshot layout, for the history the timer pairs with AddBoxF1.
    ''' </summary>
    Private Structure UnDnZ3
        Dim uSellengthZ3 As Long
        Dim uSelstartZ3 As Long
        Dim uTextZ3 As String
    End Structure
    ''' <summary>
    ''' Same snapshot layout, stored by LenBoxF2_TextChanged.
    ''' </summary>
    Private Structure UnDnZ4
        Dim uSellengthZ4 As Long
        Dim uSelstartZ4 As Long
        Dim uTextZ4 As String
    End Structure
    ''' <summary>
    ''' Same snapshot layout, for ReplBoxF2.
    ''' </summary>
    Private Structure UnDnZ5
        Dim uSellengthZ5 As Long
        Dim uSelstartZ5 As Long
        Dim uTextZ5 As String
    End Structure
    ''' <summary>
    ''' Same snapshot layout, for AddBoxF2.
    ''' </summary>
    Private Structure UnDnZ6
        Dim uSellengthZ6 As Long
        Dim uSelstartZ6 As Long
        Dim uTextZ6 As String
    End Structure
    ''' <summary>
    ''' Same snapshot layout, for StartBox3.
    ''' </summary>
    Private Structure UnDnZ7
        Dim uSellengthZ7 As Long
        Dim uSelstartZ7 As Long
        Dim uTextZ7 As String
    End Structure
    ''' <summary>
    ''' Same snapshot layout, for LenBoxF3.
    ''' </summary>
    Private Structure UnDnZ8
        Dim uSellengthZ8 As Long
        Dim uSelstartZ8 As Long
        Dim uTextZ8 As String
    End Structure
    ''' <summary>
    ''' Records each change to LenBoxF2 as a new history entry, unless the change came from undo or
    ''' redo restoring a snapshot.
    ''' </summary>
    Private Sub LenBoxF2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LenBoxF2.TextChanged
        If TextchangeFlagZ4 = False Then
            ' Advances to a fresh slot. For example, edits giving "a", "ab" and "abc" leave the
            ' cursor at 3, two undos move it to 1, and typing "ax" then puts it at 2.
            TextPossitionZ4 += 1
            ' ReDim Preserve to an upper bound equal to the cursor grows the array on plain edits
            ' and shrinks it after undos; in the example the "abc" slot at 3 is dropped.
            ReDim Preserve UndoTableZ4(TextPossitionZ4)
            ' Lowering the redo limit to the cursor is what abandons the undone branch, so redo is
            ' unavailable after any new edit.
            UndoPossitionZ4 = TextPossitionZ4
            ' The selection is read after the edit, so the snapshot holds the caret where it stood
            ' once the change was made.
            UndoTableZ4(TextPossitionZ4).uSellengthZ4 = LenBoxF2.SelectionLength
            UndoTableZ4(TextPossitionZ4).uSelstartZ4 = LenBoxF2.SelectionStart
            UndoTableZ4(TextPossitionZ4).uTextZ4 = LenBoxF2.Text
        Else
            ' The change came from an undo or redo Text assignment, so it is not recorded;
            ' clearing the flag here lets the next change be recorded again.
            TextchangeFlagZ4 = False
        End If
    End Sub
    ''' <summary>
    ''' Steps ReplBoxF2 back one snapshot; at cursor 0 nothing happens, so the cursor never goes
    ''' negative.
    ''' </summary>
    Private Sub UndoZ5()
        If TextPossitionZ5 <> 0 Then
            ' Set before Text is assigned, because that assignment raises ReplBoxF2_TextChanged at
            ' once. Without it, the restored text would be stored as a new edit and the redo limit
            ' cut down to it.
            TextchangeFlagZ5 = True
            TextPossitionZ5 -= 1
            ReplBoxF2.Text = UndoTableZ5(TextPossitionZ5).uTextZ5
            ' The selection is applied after Text, so the stored start and length refer to the
            ' restored string.
            ReplBoxF2.SelectionStart = UndoTableZ5(TextPossitionZ5).uSelstartZ5
            ReplBoxF2.SelectionLength = UndoTableZ5(TextPossitionZ5).uSellengthZ5
            ' Brings the restored caret into view when the box has scrolled.
            ReplBoxF2.ScrollToCaret()
        End If
    End Sub
    ''' <summary>
    ''' Moves forward one snapshot, but never past UndoPossitionZ5, the newest entry recorded before
    ''' the undos. It uses the same flag-before-Text order as UndoZ5.
    ''' </summary>
    Private Sub RedoZ5()
        If TextPossitionZ5 < UndoPossitionZ5 Then
            TextchangeFlagZ5 = True
            TextPossitionZ5 += 1
            ReplBoxF2.Text = UndoTableZ5(TextPossitionZ5).uTextZ5
            ReplBoxF2.SelectionStart = UndoTableZ5(TextPossitionZ5).uSelstartZ5
            ReplBoxF2.SelectionLength = UndoTableZ5(TextPossitionZ5).uSellengthZ5
            ReplBoxF2.ScrollToCaret()
        End If
    End Sub
    ''' <summary>
    ''' Same recording scheme as LenBoxF2_TextChanged, applied to ReplBoxF2 with the Z5 table and
    ''' counters.
    ''' </summary>
    Private Sub ReplBoxF2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ReplBoxF2.TextChanged
        If TextchangeFlagZ5 = False Then
            TextPossitionZ5 += 1
            ReDim Preserve UndoTableZ5(TextPossitionZ5)
            UndoPossitionZ5 = TextPossitionZ5
            UndoTableZ5(TextPossitionZ5).uSellengthZ5 = ReplBoxF2.SelectionLength
            UndoTableZ5(TextPossitionZ5).uSelstartZ5 = ReplBoxF2.SelectionStart
            UndoTableZ5(TextPossitionZ5).uTextZ5 = ReplBoxF2.Text
        Else
            TextchangeFlagZ5 = False
        End If
    End Sub
    ''' <summary>
    ''' Undo for AddBoxF2; same guard and order as UndoZ5, using the Z6 history.
    ''' </summary>
    Private Sub UndoZ6()
        If TextPossitionZ6 <> 0 Then
            TextchangeFlagZ6 = True
            TextPossitionZ6 -= 1
            AddBoxF2.Text = UndoTableZ6(TextPossitionZ6).uTextZ6
            AddBoxF2.SelectionStart = UndoTableZ6(TextPossitionZ6).uSelstartZ6
            AddBoxF2.SelectionLength = UndoTableZ6(TextPossitionZ6).uSellengthZ6
            AddBoxF2.ScrollToCaret()
        End If
    End Sub
    ''' <summary>
    ''' Redo for AddBoxF2, limited by UndoPossitionZ6.
    ''' </summary>
    Private Sub RedoZ6()
        If TextPossitionZ6 < UndoPossitionZ6 Then
            TextchangeFlagZ6 = True
            TextPossitionZ6 += 1
            AddBoxF2.Text = UndoTableZ6(TextPossitionZ6).uTextZ6
            AddBoxF2.SelectionStart = UndoTableZ6(TextPossitionZ6).uSelstartZ6
            AddBoxF2.SelectionLength = UndoTableZ6(TextPossitionZ6).uSellengthZ6
            AddBoxF2.ScrollToCaret()
        End If
    End Sub
    ''' <summary>
    ''' Records AddBoxF2 changes into UndoTableZ6; a new edit truncates the table at the cursor and
    ''' drops any redo.
    ''' </summary>
    Private Sub AddBoxF2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles AddBoxF2.TextChanged
        If TextchangeFlagZ6 = False Then
            TextPossitionZ6 += 1
            ReDim Preserve UndoTableZ6(TextPossitionZ6)
            UndoPossitionZ6 = TextPossitionZ6
            UndoTableZ6(TextPossitionZ6).uSellengthZ6 = AddBoxF2.SelectionLength
            UndoTableZ6(TextPossitionZ6).uSelstartZ6 = AddBoxF2.SelectionStart
            UndoTableZ6(TextPossitionZ6).uTextZ6 = AddBoxF2.Text
        Else
            TextchangeFlagZ6 = False
        End If
    End Sub
    ''' <summary>
    ''' Undo for StartBox3 using the Z7 history; the flag must be set before Text so that restoring
    ''' is not recorded.
    ''' </summary>
    Private Sub UndoZ7()
        If TextPossitionZ7 <> 0 Then
            TextchangeFlagZ7 = True
            TextPossitionZ7 -= 1
            StartBox3.Text = UndoTableZ7(TextPossitionZ7).uTextZ7
            StartBox3.SelectionStart = UndoTableZ7(TextPossitionZ7).uSelstartZ7
            StartBox3.SelectionLength = UndoTableZ7(TextPossitionZ7).uSellengthZ7
            StartBox3.ScrollToCaret()
        End If
    End Sub
    ''' <summary>
    ''' Redo for StartBox3, stopping at UndoPossitionZ7.
    ''' </summary>
    Private Sub RedoZ7()
        If TextPossitionZ7 < UndoPossitionZ7 Then
            TextchangeFlagZ7 = True
            TextPossitionZ7 += 1
            StartBox3.Text = UndoTableZ7(TextPossitionZ7).uTextZ7
            StartBox3.SelectionStart = UndoTableZ7(TextPossitionZ7).uSelstartZ7
            StartBox3.SelectionLength = UndoTableZ7(TextPossitionZ7).uSellengthZ7
            StartBox3.ScrollToCaret()
        End If
    End Sub
    ''' <summary>
    ''' Records StartBox3 changes into UndoTableZ7, or consumes the flag left by UndoZ7/RedoZ7.
    ''' </summary>
    Private Sub StartBox3_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles StartBox3.TextChanged
        If TextchangeFlagZ7 = False Then
            TextPossitionZ7 += 1
            ReDim Preserve UndoTableZ7(TextPossitionZ7)
            UndoPossitionZ7 = TextPossitionZ7
            UndoTableZ7(TextPossitionZ7).uSellengthZ7 = StartBox3.SelectionLength
            UndoTableZ7(TextPossitionZ7).uSelstartZ7 = StartBox3.SelectionStart
            UndoTableZ7(TextPossitionZ7).uTextZ7 = StartBox3.Text
        Else
            TextchangeFlagZ7 = False
        End If
    End Sub
    ''' <summary>
    ''' Undo for LenBoxF3 using the Z8 history.
    ''' </summary>
    Private Sub UndoZ8()
        If TextPossitionZ8 <> 0 Then
            TextchangeFlagZ8 = True
            TextPossitionZ8 -= 1
            LenBoxF3.Text = UndoTableZ8(TextPossitionZ8).uTextZ8
            LenBoxF3.SelectionStart = UndoTableZ8(TextPossitionZ8).uSelstartZ8
            LenBoxF3.SelectionLength = UndoTableZ8(TextPossitionZ8).uSellengthZ8
            LenBoxF3.ScrollToCaret()
        End If
    End Sub
    ''' <summary>
    ''' Redo for LenBoxF3, stopping at UndoPossitionZ8.
    ''' </summary>
    Private Sub RedoZ8()
        If TextPossitionZ8 < UndoPossitionZ8 Then
            TextchangeFlagZ8 = True
            TextPossitionZ8 += 1
            LenBoxF3.Text = UndoTableZ8(TextPossitionZ8).uTextZ8
            LenBoxF3.SelectionStart = UndoTableZ8(TextPossitionZ8).uSelstartZ8
            LenBoxF3.SelectionLength = UndoTableZ8(TextPossitionZ8).uSellengthZ8
            LenBoxF3.ScrollToCaret()
        End If
    End Sub
    ''' <summary>
    ''' Records LenBoxF3 changes into UndoTableZ8, or consumes the flag left by UndoZ8/RedoZ8.
    ''' </summary>
    Private Sub LenBoxF3_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LenBoxF3.TextChanged
        If TextchangeFlagZ8 = False Then
            TextPossitionZ8 += 1
            ReDim Preserve UndoTableZ8(TextPossitionZ8)
            UndoPossitionZ8 = TextPossitionZ8
            UndoTableZ8(TextPossitionZ8).uSellengthZ8 = LenBoxF3.SelectionLength
            UndoTableZ8(TextPossitionZ8).uSelstartZ8 = LenBoxF3.SelectionStart
            UndoTableZ8(TextPossitionZ8).uTextZ8 = LenBoxF3.Text
        Else
            TextchangeFlagZ8 = False
        End If
    End Sub
    ''' <summary>
    ''' On each TUndoT1 tick, recomputes both undo items and both redo items from whichever tracked
    ''' box has focus. Menu state therefore follows focus and edits without the text handlers
    ''' touching the menus.
    ''' </summary>
    Private Sub TUndoT1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TUndoT1.Tick
        Try
            ' Stays 0 when no tracked box has focus or the focused box has nothing to undo; the
            ' test after the chain then disables both undo items.
            Dim MenuChangeZ2 As Integer = 0
            If LenBoxF1.Focused Then
                ' Undo is enabled while the box has a step to go back to, the same test as the
                ' guard in UndoZn, so a box that was emptied can be undone too.
                If TextPossitionZ1 <> 0 Then
                    ' Count on a table that was never allocated throws, and the Catch below then
                    ' disables undo.
                    Dim untsz1 As Integer = UndoTableZ1.Count
                    ' Count is one more than the upper bound the recording handler last set, so
                    ' this only rejects a table that exists but holds no slots.
                    If untsz1 >= 1 Then
                        UndoToolStripMenuItem.Enabled = True
                        UndoToolStripMenuItem1.Enabled = True
                        MenuChangeZ2 += 1
                    End If
                End If
            ElseIf ReplBoxF1.Focused Then
                If TextPossitionZ2 <> 0 Then
                    Dim untsz2 As Integer = UndoTableZ2.Count
                    If untsz2 >= 1 Then
                        UndoToolStripMenuItem.Enabled = True
                        UndoToolStripMenuItem1.Enabled = True
                        MenuChangeZ2 += 1
                    End If
                End If
            ElseIf AddBoxF1.Focused Then
                If TextPossitionZ3 <> 0 Then
                    Dim untsz3 As Integer = UndoTableZ3.Count
                    If untsz3 >= 1 Then
                        UndoToolStripMenuItem.Enabled = True
                        UndoToolStripMenuItem1.Enabled = True
                        MenuChangeZ2 += 1
                    End If
                End If
            ElseIf LenBoxF2.Focused Then
                If TextPossitionZ4 <> 0 Then
                    Dim untsz4 As Integer = UndoTableZ4.Count
                    If untsz4 >= 1 Then
                        UndoToolStripMenuItem.Enabled = True
                        UndoToolStripMenuItem1.Enabled = True
                        MenuChangeZ2 += 1
                    End If
                End If
            ElseIf ReplBoxF2.Focused Then
                If TextPossitionZ5 <> 0 Then
                    Dim untsz5 As Integer = UndoTableZ5.Count
                    If untsz5 >= 1 Then
                        UndoToolStripMenuItem.Enabled = True
                        UndoToolStripMenuItem1.Enabled = True
                        MenuChangeZ2 += 1
                    End If
                End If
            ElseIf AddBoxF2.Focused Then
                If TextPossitionZ6 <> 0 Then
                    Dim untsz6 As Integer = UndoTableZ6.Count
                    If untsz6 >= 1 Then
                        UndoToolStripMenuItem.Enabled = True
                        UndoToolStripMenuItem1.Enabled = True
                        MenuChangeZ2 += 1
                    End If
                End If
            ElseIf StartBox3.Focused Then
                If TextPossitionZ7 <> 0 Then
                    Dim untsz7 As Integer = UndoTableZ7.Count
                    If untsz7 >= 1 Then
                        UndoToolStripMenuItem.Enabled = True
                        UndoToolStripMenuItem1.Enabled = True
                        MenuChangeZ2 += 1
                    End If
                End If
            ElseIf LenBoxF3.Focused Then
                If TextPossitionZ8 <> 0 Then
                    Dim untsz8 As Integer = UndoTableZ8.Count
                    If untsz8 >= 1 Then
                        UndoToolStripMenuItem.Enabled = True
                        UndoToolStripMenuItem1.Enabled = True
                        MenuChangeZ2 += 1
                    End If
                End If
            End If
            If MenuChangeZ2 = 0 Then
                UndoToolStripMenuItem.Enabled = False
                UndoToolStripMenuItem1.Enabled = False
            End If
        Catch ex As Exception
            UndoToolStripMenuItem.Enabled = False
            UndoToolStripMenuItem1.Enabled = False
        End Try
        ' Redo is decided outside the Try and reads no table; it only compares the cursor with the
        ' redo limit. After three edits and two undos, for instance, the cursor is 1 and the limit
        ' 3, so redo is enabled.
        Dim MenuChangeZ1 As Integer = 0
        If LenBoxF1.Focused Then
            If TextPossitionZ1 < UndoPossitionZ1 Then
                RedoToolStripMenuItem.Enabled = True
                RedoToolStripMenuItem1.Enabled = True
                MenuChangeZ1 += 1
            End If
        ElseIf ReplBoxF1.Focused Then
            If TextPossitionZ2 < UndoPossitionZ2 Then
                RedoToolStripMenuItem.Enabled = True
                RedoToolStripMenuItem1.Enabled = True
                MenuChangeZ1 += 1
            End If
        ElseIf AddBoxF1.Focused Then
            If TextPossitionZ3 < UndoPossitionZ3 Then
                RedoToolStripMenuItem.Enabled = True
                RedoToolStripMenuItem1.Enabled = True
                MenuChangeZ1 += 1
            End If
        ElseIf LenBoxF2.Focused Then
            If TextPossitionZ4 < UndoPossitionZ4 Then
                RedoToolStripMenuItem.Enabled = True
                RedoToolStripMenuItem1.Enabled = True
                MenuChangeZ1 += 1
            End If
        ElseIf ReplBoxF2.Focused Then
            If TextPossitionZ5 < UndoPossitionZ5 Then
                RedoToolStripMenuItem.Enabled = True
                RedoToolStripMenuItem1.Enabled = True
                MenuChangeZ1 += 1
            End If
        ElseIf AddBoxF2.Focused Then
            If TextPossitionZ6 < UndoPossitionZ6 Then
                RedoToolStripMenuItem.Enabled = True
                RedoToolStripMenuItem1.Enabled = True
                MenuChangeZ1 += 1
            End If
        ElseIf StartBox3.Focused Then
            If TextPossitionZ7 < UndoPossitionZ7 Then
                RedoToolStripMenuItem.Enabled = True
                RedoToolStripMenuItem1.Enabled = True
                MenuChangeZ1 += 1
            End If
        ElseIf LenBoxF3.Focused Then
            If TextPossitionZ8 < UndoPossitionZ8 Then
                RedoToolStripMenuItem.Enabled = True
                RedoToolStripMenuItem1.Enabled = True
                MenuChangeZ1 += 1
            End If
        End If
        ' Clears both redo items when no branch enabled them, including when focus is on a box
        ' with no history here.
        If MenuChangeZ1 = 0 Then
            RedoToolStripMenuItem.Enabled = False
            RedoToolStripMenuItem1.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Sends the click to the undo routine of the focused box; if none of the listed boxes has
    ''' focus, nothing happens. The box list here must match the timer's so the enabled state agrees
    ''' with what a click does.
    ''' </summary>
    Private Sub UndoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UndoToolStripMenuItem.Click
        If LenBoxF1.Focused Then
            UndoZ1()
        ElseIf ReplBoxF1.Focused Then
            UndoZ2()
        ElseIf AddBoxF1.Focused Then
            UndoZ3()
        ElseIf LenBoxF2.Focused Then
            UndoZ4()
        ElseIf ReplBoxF2.Focused Then
            UndoZ5()
        ElseIf AddBoxF2.Focused Then
            UndoZ6()
        ElseIf StartBox3.Focused Then
            UndoZ7()
        ElseIf LenBoxF3.Focused Then
            UndoZ8()
        End If
    End Sub

    ''' <summary>
    ''' Redo counterpart of the undo dispatch, with the same box order.
    ''' </summary>
    Private Sub RedoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RedoToolStripMenuItem.Click
        If LenBoxF1.Focused Then
            RedoZ1()
        ElseIf ReplBoxF1.Focused Then
            RedoZ2()
        ElseIf AddBoxF1.Focused Then
            RedoZ3()
        ElseIf LenBoxF2.Focused Then
            RedoZ4()
        ElseIf ReplBoxF2.Focused Then
            RedoZ5()
        ElseIf AddBoxF2.Focused Then
            RedoZ6()
        ElseIf StartBox3.Focused Then
            RedoZ7()
        ElseIf LenBoxF3.Focused Then
            RedoZ8()
        End If
    End Sub

    ''' <summary>
    ''' Second undo item, with the same dispatch as UndoToolStripMenuItem_Click; the timer enables
    ''' and disables both items together.
    ''' </summary>
    Private Sub UndoToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UndoToolStripMenuItem1.Click
        If LenBoxF1.Focused Then
            UndoZ1()
        ElseIf ReplBoxF1.Focused Then
            UndoZ2()
        ElseIf AddBoxF1.Focused Then
            UndoZ3()
        ElseIf LenBoxF2.Focused Then
            UndoZ4()
        ElseIf ReplBoxF2.Focused Then
            UndoZ5()
        ElseIf AddBoxF2.Focused Then
            UndoZ6()
        ElseIf StartBox3.Focused Then
            UndoZ7()
        ElseIf LenBoxF3.Focused Then
            UndoZ8()
        End If
    End Sub

    ''' <summary>
    ''' Second redo item, with the same dispatch as RedoToolStripMenuItem_Click.
    ''' </summary>
    Private Sub RedoToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RedoToolStripMenuItem1.Click
        If LenBoxF1.Focused Then
            RedoZ1()
        ElseIf ReplBoxF1.Focused Then
            RedoZ2()
        ElseIf AddBoxF1.Focused Then
            RedoZ3()
        ElseIf LenBoxF2.Focused Then
            RedoZ4()
        ElseIf ReplBoxF2.Focused Then
            RedoZ5()
        ElseIf AddBoxF2.Focused Then
            RedoZ6()
        ElseIf StartBox3.Focused Then
            RedoZ7()
        ElseIf LenBoxF3.Focused Then
            RedoZ8()
        End If
    End Sub
End Class
