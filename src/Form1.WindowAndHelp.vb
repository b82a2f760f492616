Imports System.Drawing.Drawing2D
Imports FocusedTBox
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        FileBox1.Select() '<--when files box is clicked, initial click does grab the focus, the click isn't needed, just the focus!
    End Sub
    ''' <summary>
    ''' Order matters: the instance check, then the trial check, then the folders, then the settings
    ''' file, and only then the layout, which reads set0a/set0b filled by ReadSettings.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '1. Test for installed app already running, more that 1 instance of this app
        If Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName).Length > 1 Then
            Application.[Exit]() 'We should exit!
        End If
        '2. Test for trial date expiration
        Dim mytoday As New DateTime(1980, 1, 1, 0, 0, 0)
        ' Seconds since local midnight, 1 Jan 1980. For example, midnight on 2 Jan 1980 gives
        ' 86400. The ULong conversion rounds away any fractional second.
        Dim mydiff As TimeSpan = DateTime.Now.Subtract(mytoday)
        Dim mytoday_seconds As ULong = mydiff.TotalSeconds
        ' The app runs only while the seconds count is in the range [1010674784, 1020351584). End
        ' stops the process at once instead of closing the form normally.
        If mytoday_seconds >= 1020351584 Then 'expiration date
            End 'force close this application
        ElseIf mytoday_seconds < 1010674784 Then 'start of trial period
            End 'force close this application
        End If
        '3. Now look for installed application folder at my user level, should we find it use it,
        '   if we do not then create it and thus other needed folders
        Dim companyFolder0 As String = Path.GetFullPath(System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\" & CompanyFolder) 'The Publisher's folder
        If Directory.Exists(companyFolder0) = False Then My.Computer.FileSystem.CreateDirectory(companyFolder0)
        Dim appFolder0 As String = Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\" & CompanyFolder & "\" & "" & AppFolder) 'The application's configuration folder
        If Directory.Exists(appFolder0) = False Then My.Computer.FileSystem.CreateDirectory(appFolder0)
        '4. OK, looks like we are running ok, let's create our settings file if missing, if it is we will rewrite it
        '   and that will allow us to update it if needed
        CreateSettings()
        Me.Text = AppTitle
        '5. Read user's preferences from settings file
        ReadSettings()
        ' Each of these assignments raises Move, which writes the new position back to the
        ' settings file.
        Me.Left = set0a
        Me.Top = set0b
        ' These offsets must stay in step with Form1_Resize. For example, a 1000-wide form gives
        ' ListView1 a width of 720 and TabControl1 a width of 474.
        ListView1.Width = Width - 280 'this control location too
        ListView1.Height = Height - 107
        TabControl1.Width = Width - 526 'this control location too
        TabControl1.Height = Height - 107
        FileBox1.Width = Width - 325
        LenBoxF1.BackColor = Color.White 'setting these gray out
        LenBoxF2.BackColor = Color.White
        StartBox3.BackColor = Color.White
        SaveAsToolStripMenuItem.Enabled = False 'these do not work as of yet
        RedoToolStripMenuItem.Enabled = False
    End Sub
    ''' <summary>
    ''' TimerO is stopped first so a pending fade-in tick cannot raise the opacity during the
    ''' fade-out. The fade takes 17 steps from 100% to 20%, each with a 5 ms sleep.
    ''' </summary>
    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        TimerO.Enabled = False
        Dim opct As Integer = 100
        Do
            Opacity = (opct / 100)
            Me.Refresh()
            System.Threading.Thread.Sleep(5)
            opct -= 5
        Loop While opct >= 20
        End
    End Sub
    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim lwidth As Integer
        lwidth = Me.Width - 280
        ListView1.Width = lwidth
        ' The two columns split what is left after subtracting 21. With lwidth 720, each gets (720
        ' - 21) / 2 = 349.5, rounded to 350 on assignment. There must be at least two columns.
        ListView1.Columns(0).Width = ((lwidth - 17) - 4) / 2 'ListView1.Columns.Item(0).Width, number of columns in listview could change!
        ListView1.Columns(1).Width = ((lwidth - 17) - 4) / 2 'ListView1.Columns.Item(1).Width
        ListView1.Height = Me.Height - 107
        TabControl1.Width = Me.Width - 526
        TabControl1.Height = Me.Height - 107 'needed, we have clickable list box in meta tab control
        FileBox1.Width = Me.Width - 325
    End Sub
    ''' <summary>
    ''' Saves the size once, when the drag ends, rather than on every Resize. If the WinWidth or
    ''' WinHeight node is missing, the resulting exception is swallowed by the general Catch.
    ''' </summary>
    Private Sub Form1_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Dim doc As Xml.XmlDocument = New Xml.XmlDocument()
        Try
            doc.Load(settingsxml0)
            Dim winwidth As Xml.XmlNode = doc.SelectSingleNode("Data/WinWidth")
            Dim winheight As Xml.XmlNode = doc.SelectSingleNode("Data/WinHeight")
            winwidth.InnerText = Me.Width
            winheight.InnerText = Me.Height
            doc.Save(settingsxml0)
        Catch ex As IO.FileNotFoundException
            MsgBox("Application has encountered an error in reading its file")
        Catch ex As Exception
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Raised repeatedly while dragging, so the settings file is loaded and saved each time. A
    ''' position off the allowed area is stored as 360,240, but the window itself is not moved.
    ''' </summary>
    Private Sub Form1_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        Dim doc As Xml.XmlDocument = New Xml.XmlDocument()
        Try
            doc.Load(settingsxml0)
            Dim winleft As Xml.XmlNode = doc.SelectSingleNode("Data/WinLeft")
            Dim wintop As Xml.XmlNode = doc.SelectSingleNode("Data/WinTop")
            If Me.Left < 0 Or Me.Top < 0 Then
                winleft.InnerText = "360"
                wintop.InnerText = "240"
            ElseIf Me.Left > 2560 Or Me.Top > 1920 Then 'allowed are 2560x1920
                winleft.InnerText = "360"
                wintop.InnerText = "240"
            Else
                winleft.InnerText = Me.Left
                wintop.InnerText = Me.Top
            End If
            doc.Save(settingsxml0)
        Catch ex As IO.FileNotFoundException
            MsgBox("Application has encountered an error in reading its file")
        Catch ex As Exception
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Each tick adds 0.25, so a form starting fully transparent is opaque after four ticks.
    ''' </summary>
    Private Sub TimerO_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerO.Tick 'fade in
        Opacity += 0.25 'increases opacity
        If Opacity >= 1 Then
            TimerO.Enabled = False 'turns off timer
        End If
    End Sub
    ''' <summary>
    ''' This fade takes 101 steps from 1.0 down to 0.0. Sleep(0) only yields the thread, so its
    ''' speed depends on how fast Refresh runs.
    ''' </summary>
    Private Sub QuitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click 'fade out
        TimerO.Enabled = False
        Dim opct As Integer = 100
        Do
            Opacity = (opct / 100)
            Me.Refresh()
            System.Threading.Thread.Sleep(0)
            opct -= 1
        Loop While opct >= 0
        End
    End Sub
    Private Sub MyAppsWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyAppsWebsiteToolStripMenuItem.Click
        ' A set001 value of "1" opens the page without asking. Any other value asks the user
        ' first.
        If set001 = "1" Then
            System.Diagnostics.Process.Start("http://www.devsite.example/quicktime/eng/textranger.php")
        Else
            If MessageBox.Show("Access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://www.devsite.example/quicktime/eng/textranger.php")
            End If
        End If
    End Sub
    Private Sub UsersGuideToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsersGuideToolStripMenuItem.Click
        If set001 = "1" Then
            System.Diagnostics.Process.Start("http://www.devsite.example/quicktime/eng/textranger/usersguide.php")
        Else
            If MessageBox.Show("Access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://www.devsite.example/quicktime/eng/textranger/usersguide.php")
            End If
        End If
    End Sub
    Private Sub VersionHistoryToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VersionHistoryToolStripMenuItem.Click
        If set001 = "1" Then
            System.Diagnostics.Process.Start("http://www.devsite.example/quicktime/eng/textranger.php#history")
        Else
            If MessageBox.Show("Access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://www.devsite.example/quicktime/eng/textranger.php#history")
            End If
        End If
    End Sub
    Private Sub SupportToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupportToolStripMenuItem.Click
        If set001 = "1" Then
            System.Diagnostics.Process.Start("http://support.devsite.example/?p=2236")
        Else
            If MessageBox.Show("Access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://support.devsite.example/?p=2236")
            End If
        End If
    End Sub
    Private Sub PreferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreferencesToolStripMenuItem.Click
        Try
            ' The settings file is loaded only to confirm it can be read. If it cannot, the dialog
            ' is not shown and a message appears instead.
            Dim doc As Xml.XmlDocument = New Xml.XmlDocument()
            doc.Load(settingsxml0)
            Preferences1.Show()
            ' An empty saved position centers the dialog horizontally over this form. For example,
            ' a 1000-wide form and a 400-wide dialog give Me.Left + 300.
            If FormPLBox1.Text = "" Or FormPTBox1.Text = "" Then
                Preferences1.Top = Me.Top 'keeps this dialog at the top of the parent
                If Me.Width >= Preferences1.Width Then 'current form is bigger than temp form
                    Preferences1.Left = Me.Left + ((Me.Width - Preferences1.Width) / 2)
                Else 'current form is smaller than temp form
                    Preferences1.Left = Me.Left - ((Preferences1.Width - Me.Width) / 2)
                End If
            Else
                ' Non-numeric text here throws, and the general Catch reports it after the dialog
                ' is already visible.
                Preferences1.Left = FormPLBox1.Text
                Preferences1.Top = FormPTBox1.Text 'keeps this dialog at the top of the parent
            End If
            Me.Enabled = False 'disable access to parent program, requires you hit Cancel/X
        Catch ex As IO.FileNotFoundException
            MsgBox("An error has occurred reading application's file")
        Catch ex As Exception
            MsgBox("An error has occurred reading application's file")
        Finally
        End Try
    End Sub
    Private Sub AboutMyAppToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutMyAppToolStripMenuItem.Click
        Startup1.Top = Me.Top + 100
        Startup1.Left = Me.Left + ((Me.Width - Startup1.Width) / 2)
        Startup1.ShowDialog()
    End Sub
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        ' RichTextBox and TextBox are separate classes, so at most one branch runs. Any other
        ' active control is ignored.
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Cut()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).Cut()
        End If
    End Sub
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Copy()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).Copy()
        End If
    End Sub
End Class
