' Stand-in for the FocusedTBox control library, which can't be had here: a TextBox with only the
' members that Form1's designer sets.
Namespace FocusedTBox

    Public Class FocusedTexBox
        Inherits TextBox

        Public Property EnterFocusColor As Color
        Public Property Mandatory As Boolean
        Public Property MandatoryColor As Color
        Public Property NumbersOnly As Boolean

        Private LeaveColor As Color

        ' The box takes EnterFocusColor while it has the focus, and its own colour comes back when
        ' it leaves.
        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            LeaveColor = BackColor
            BackColor = EnterFocusColor
            MyBase.OnEnter(e)
        End Sub

        ' A mandatory box that is left empty shows MandatoryColor.
        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            If Mandatory And Text = "" Then BackColor = MandatoryColor Else BackColor = LeaveColor
            MyBase.OnLeave(e)
        End Sub

        ' Only digits and control keys such as Backspace may be typed into a NumbersOnly box.
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If NumbersOnly And Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

    End Class

End Namespace
