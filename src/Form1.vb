' Partial code-behind for the main window: it declares the form's controls, timers and custom text
' boxes as WithEvents fields so handlers elsewhere in the class can attach by Handles clauses,
' holds application strings and the current file path and name, and keeps eight parallel groups of
' undo state. The constructor builds the controls through InitializeComponent, and Dispose
' releases the container's components before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means assigning a new object to any of these fields moves the Handles-bound event
    ''' handlers to that object, so replacing a control at run time keeps its handlers working.
    ''' </summary>
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TextBoxR1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ExecuteButton1a As System.Windows.Forms.Button
    Friend WithEvents LenBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ReplBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ValidL1 As System.Windows.Forms.Timer
    Friend WithEvents ReplBoxF2 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LenBoxF2 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ExecuteButton2a As System.Windows.Forms.Button
    Friend WithEvents ValidR1 As System.Windows.Forms.Timer
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents StartBox3 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LenBoxF3 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ExecuteButton3 As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents SavedT1 As System.Windows.Forms.Timer
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ValidG1 As System.Windows.Forms.Timer
    Friend WithEvents TUndoT1 As System.Windows.Forms.Timer
    Friend WithEvents FileBox1 As FocusedTBox.FocusedTexBox
    Friend WithEvents AddBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ExecuteButton1b As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents AddBoxF2 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ExecuteButton2b As System.Windows.Forms.Button

    Public CompanyFolder As String = "BelteZo"
    Public AppFolder As String = "TextRanger"
    Public AppTitle As String = "TextRanger"
    Public AppVersion As String = "1.0.0b"
    Public AppCopyright As String = "2012 © BelteZo"
    ''' <summary>
    ''' Field initializers run in declaration order, so AppTitle is already "TextRanger" here; if
    ''' AppTitle were declared below this line it would still be Nothing, and VB's &amp; would treat
    ''' it as an empty string, giving a description without the title.
    ''' </summary>
    Public AppDescription As String = AppTitle & " offers a non-destructive manner of editing formatted text.  It is especially designed to help software developers who edit text data by just removing letters in a certain way from each line."
    ''' <summary>
    ''' Unlike fPath and fName, which start as empty strings, this field starts as Nothing until
    ''' something assigns it.
    ''' </summary>
    Public settingsxml0 As String
    Private fPath As String = ""
    Private fName As String = ""
    ''' <summary>
    ''' Eight groups, suffixed Z1 to Z8, repeat the same shape: an array of their own element type,
    ''' two Long counters and a Boolean flag. The arrays are Nothing until sized, the Longs start at
    ''' 0 and the flags at False.
    ''' </summary>
    Private UndoTableZ1() As UnDnZ1
    Private UndoPossitionZ1 As Long
    Private TextPossitionZ1 As Long
    Private TextchangeFlagZ1 As Boolean
    Private UndoTableZ2() As UnDnZ2
    Private UndoPossitionZ2 As Long
    Private TextPossitionZ2 As Long
    Private TextchangeFlagZ2 As Boolean
    Private UndoTableZ3() As UnDnZ3
    Private UndoPossitionZ3 As Long
    Private TextPossitionZ3 As Long
    Private TextchangeFlagZ3 As Boolean
    Private UndoTableZ4() As UnDnZ4
    Private UndoPossitionZ4 As Long
    Private TextPossitionZ4 As Long
    Private TextchangeFlagZ4 As Boolean
    Private UndoTableZ5() As UnDnZ5
    Private UndoPossitionZ5 As Long
    Private TextPossitionZ5 As Long
    Private TextchangeFlagZ5 As Boolean
    Private UndoTableZ6() As UnDnZ6
    Private UndoPossitionZ6 As Long
    Private TextPossitionZ6 As Long
    Private TextchangeFlagZ6 As Boolean
    Private UndoTableZ7() As UnDnZ7
    Private UndoPossitionZ7 As Long
    Private TextPossitionZ7 As Long
    Private TextchangeFlagZ7 As Boolean
    Private UndoTableZ8() As UnDnZ8
    Private UndoPossitionZ8 As Long
    Private TextPossitionZ8 As Long
    Private TextchangeFlagZ8 As Boolean

    ''' <summary>
    ''' Field initializers, including the application strings, run before this body, so they are set
    ''' before InitializeComponent creates and lays out the controls; no control field may be used
    ''' before that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization and the managed components
            ' are left alone; components is Nothing when no container-tracked component was
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
