''' <summary>
''' Gives the user text boxes and rich text boxes whose Cut, Copy, Paste and Select All commands
''' appear in both a main menu and a context menu, and it reports its own state back to Form1 by
''' writing into Form1's text boxes. Loading writes "1" to Form1.Form3Box1; closing writes "0"
''' there, stores the window bounds as text, and then fades the window out. Timer0 polls the focused
''' control so that both menus only offer commands that would do something. Each click handler acts
''' on whichever control is active at the moment of the click. While TimerO runs, it raises the
''' opacity step by step until the form is fully opaque.
''' </summary>
Public Class Form3

    Private Sub Form3_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        QuitToolStripMenuItem.Enabled = False

        ' The title is copied from Form1 on every load, so a later change to AppTitle shows up the
        ' next time this form loads.
        Me.Text = Form1.AppTitle


        ' The flag is stored as text, so code reading Form3Box1 has to compare strings such as "1"
        ' and "0", not numbers.
        Form1.Form3Box1.Text = "1" ' Show, for futur status of Form1.

    End Sub

    Private Sub Form3_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Form1.Form3Box1.Text = "0" ' Hide, for futur status of Form1.

        ' Each Integer bound is converted to text implicitly, so a Left of 120 is stored as "120".
        Form1.Form3LBox1.Text = Me.Left
        Form1.Form3TBox1.Text = Me.Top
        Form1.Form3WBox1.Text = Me.Width
        Form1.Form3HBox1.Text = Me.Height

        ' TimerO is stopped first so that a pending fade-in tick cannot raise the opacity again
        ' while the fade-out below runs.
        TimerO.Enabled = False : Dim i As Integer
        ' i takes the values 100, 90 … 10, which sets opacity from 1.0 down to 0.1 in ten steps.
        ' The 5 ms sleep after each step blocks the UI thread for about 50 ms in total.
        For i = 100 To 10 Step -10 : Me.Opacity = i / 100 : Me.Refresh() : System.Threading.Thread.Sleep(5)
        Next i
    End Sub

    Private Sub TimerO_Tick(sender As System.Object, e As System.EventArgs) Handles TimerO.Tick
        ' This is a single-line If, so TimerO is disabled and the Sub exits only once opacity
        ' reaches 1. Starting from 0, that takes four ticks: 0.25, 0.5, 0.75, 1.0.
        Me.Opacity = Me.Opacity + 0.25 : If Me.Opacity >= 1 Then TimerO.Enabled = False : Exit Sub
    End Sub

    ''Content edit menu
    Private Sub CutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CutToolStripMenuItem.Click
        ' The two type checks are independent. RichTextBox does not derive from TextBox, so at
        ' most one branch runs, and any other focused control makes the command do nothing.
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Cut()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Cut()
        End If
    End Sub

    ''' <summary>
    ''' Copies through the same two-type dispatch as Cut. The selection requirement is enforced by
    ''' Timer0 disabling the item.
    ''' </summary>
    Private Sub CopyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Copy()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Copy()
        End If
    End Sub

    ''' <summary>
    ''' Paste relies on Timer0 to have disabled this item when the box is read-only or the clipboard
    ''' holds no text.
    ''' </summary>
    Private Sub PasteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Paste()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).SelectAll()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).SelectAll()
        End If

    End Sub

    'Context menu
    Private Sub CutToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        ' The context-menu handlers repeat the main-menu handlers line for line, so a change to
        ' one set must be made to the other.
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Cut()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Copy()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Paste()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).SelectAll()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).SelectAll()
        End If

    End Sub

    ''' <summary>
    ''' Runs on every Timer0 tick and sets the Enabled state of all eight items in both menus, so
    ''' neither menu can drift out of step with the focused control.
    ''' </summary>
    Private Sub Timer0_Tick(sender As System.Object, e As System.EventArgs) Handles Timer0.Tick

        ' This branch ends with Exit Sub, so the RichTextBox branch and the final Else are never
        ' reached while a TextBox has focus.
        If TypeOf Me.ActiveControl Is TextBox Then
            ' Copy and Cut need a selection.
            If DirectCast(Me.ActiveControl, TextBox).SelectionLength >= 1 Then
                CopyToolStripMenuItem.Enabled = True
                CopyToolStripMenuItem1.Enabled = True

                ' Cut also needs an editable box, here and in the RichTextBox branch.
                If DirectCast(Me.ActiveControl, TextBox).ReadOnly = False Then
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

            ' Paste needs both clipboard text and an editable box. For example, a read-only box
            ' with text on the clipboard still leaves Paste disabled.
            If (Clipboard.ContainsText()) Then
                If DirectCast(Me.ActiveControl, TextBox).ReadOnly = False Then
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

            ' Select All is offered only when there is at least one character, so an empty box
            ' disables it.
            If DirectCast(Me.ActiveControl, TextBox).TextLength >= 1 Then
                SelectAllToolStripMenuItem.Enabled = True
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
                SelectAllToolStripMenuItem1.Enabled = False
            End If
            Exit Sub
        End If

        If TypeOf Me.ActiveControl Is RichTextBox Then

            If DirectCast(Me.ActiveControl, RichTextBox).SelectionLength >= 1 Then
                CopyToolStripMenuItem.Enabled = True
                CopyToolStripMenuItem1.Enabled = True

                ' Assigning Not ReadOnly gives the same outcome as the If/Else used in the TextBox
                ' branch.
                CutToolStripMenuItem.Enabled = Not DirectCast(Me.ActiveControl, RichTextBox).ReadOnly
                CutToolStripMenuItem1.Enabled = Not DirectCast(Me.ActiveControl, RichTextBox).ReadOnly

            Else
                CopyToolStripMenuItem.Enabled = False
                CopyToolStripMenuItem1.Enabled = False

                CutToolStripMenuItem.Enabled = False
                CutToolStripMenuItem1.Enabled = False

            End If

            If (Clipboard.ContainsText()) Then
                If DirectCast(Me.ActiveControl, RichTextBox).ReadOnly = False Then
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

            If DirectCast(Me.ActiveControl, RichTextBox).TextLength >= 1 Then
                SelectAllToolStripMenuItem.Enabled = True
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
                SelectAllToolStripMenuItem1.Enabled = False
            End If
        Else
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

    Private Sub MenuItems1_Tick(sender As System.Object, e As System.EventArgs) Handles MenuItems1.Tick
    End Sub

End Class
