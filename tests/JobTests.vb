'One test a job the program offers, through FrmMain as the program starts it; run under Xvfb and Mono.
Public Class JobTests
    ''' <summary>
    ''' The tests write the ini file here before starting FrmMain, and StartReadsTheIniFile checks
    ''' that the started form has read it.
    ''' </summary>
    Private ReadOnly IniPath As String = System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\AutoBrowse.ini"

    ''' <summary>
    ''' This is captured once, before any test ticks the timer, because the module's PollTime is
    ''' shared by every test in the process and can be changed by a tick.
    ''' </summary>
    Private Shared ReadOnly FirstPollTime As Integer = PollTime 'as the program starts, before any test ticks

    'Start FrmMain as the program does, from a fresh rotation and with IniText (Nothing: no file) beside the executable
    Private Function StartMain(ByVal IniText As String) As FrmMain
        ' Deleting the file means the start finds no file, so there are no sites to read.
        If IniText Is Nothing Then System.IO.File.Delete(IniPath) Else System.IO.File.WriteAllText(IniPath, IniText)
        ' The module fields outlive each form, so the rotation counters are reset by hand to give
        ' each test a fresh start.
        SiteCount = 0 : Tick = 0 : PollTime = FirstPollTime
        Dim Main As New FrmMain
        Main.Show()
        ' The timer is disabled after Show so the real timer cannot fire between the ticks that a
        ' test drives itself.
        Main.TmrPoll.Enabled = False 'the tests tick it themselves
        Return Main
    End Function

    Private Sub TickOnce(ByVal Main As FrmMain)
        ' OnTick is not public, so it is called by reflection; this raises the Tick event at once
        ' on this thread as one poll.
        GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main.TmrPoll, New Object() {EventArgs.Empty})
    End Sub

    Private Const TwoSites As String = "[Site1]" & vbCrLf & "WebAddress=http://www.example.org/" & vbCrLf & "TimeToShow=3" & vbCrLf & _
        "[Site2]" & vbCrLf & "WebAddress=www.example.net" & vbCrLf & "TimeToShow=2" & vbCrLf

    <Fact()> Public Sub StartReadsTheIniFile()
        Using Main As FrmMain = StartMain(TwoSites)
            Assert.Equal("AutoBrowse", Main.Text)
            Assert.Equal(2, SiteInfo.Count)
            Assert.Equal("www.example.net", SiteInfo(1).WebAddress)
            Assert.Equal(2, SiteInfo(1).TimeToShow)
        End Using
    End Sub

    <Fact()> Public Sub SitesRotateEachForItsOwnSeconds()
        Using Main As FrmMain = StartMain(TwoSites)
            Dim Seen As New List(Of String)
            For i As Integer = 1 To 6
                TickOnce(Main)
                Seen.Add(Main.Text & " @ " & Main.AxWebBrowser1.LocationURL)
            Next
            ' Site1 stays up for three ticks, counting 3, 2, 1 in the title. Site2 then stays up
            ' for two ticks, counting 2, 1, and the sixth tick wraps back to Site1 at 3.
            Assert.Equal(New String() { _
                " www.example.org/ - 3 @ http://www.example.org/", " www.example.org/ - 2 @ http://www.example.org/", _
                " www.example.org/ - 1 @ http://www.example.org/", " www.example.net - 2 @ http://www.example.net/", _
                " www.example.net - 1 @ http://www.example.net/", " www.example.org/ - 3 @ http://www.example.org/"}, Seen)
        End Using
    End Sub

    <Fact()> Public Sub NoSitesShowTheDefaultPage()
        Using Main As FrmMain = StartMain(Nothing)
            TickOnce(Main)
            TickOnce(Main)
            ' With no sites, the browser is sent to a fixed default address, and the title tells
            ' the user how to set sites up.
            Assert.Equal("http://www.welrinor.example/", Main.AxWebBrowser1.LocationURL)
            Assert.Equal("No sites set up defaulting to WelriNor - use file and setup up to set sites.", Main.Text)
        End Using
    End Sub

    <Fact()> Public Sub SetupPausesAndEditsTheSites()
        Using Main As FrmMain = StartMain(Nothing)
            Dim TitleWhileOpen As String = "", TimerWhileOpen As Boolean = True, SitesAfterEmptyAdd As Integer = -1
            ' BeginInvoke queues this code, so it runs only once the setup dialog opened by the
            ' menu click below is pumping messages. It can therefore inspect and drive the form
            ' while it is open.
            Main.BeginInvoke(New MethodInvoker(Sub()
                Dim Setup As FrmSetup = Application.OpenForms.OfType(Of FrmSetup)().Single()
                TitleWhileOpen = Main.Text
                TimerWhileOpen = Main.TmrPoll.Enabled
                Setup.TxtAddress.Text = "www.example.org"
                Setup.BtnAdd.PerformClick()
                Setup.TxtAddress.Text = "www.example.net"
                Setup.NudTimeToShow.Value = 5
                Setup.BtnAdd.PerformClick()
                Setup.LbxSites.SelectedIndex = 0
                Setup.BtnRemove.PerformClick()
                'An empty address is refused with a message, which is answered here
                Main.BeginInvoke(New MethodInvoker(Sub() Application.OpenForms.Cast(Of Form)().Last().Close()))
                Setup.TxtAddress.Text = " "
                Setup.BtnAdd.PerformClick()
                SitesAfterEmptyAdd = SiteInfo.Count
                Setup.BtnClose.PerformClick()
            End Sub))
            TickOnce(Main)
            Main.SetupToolStripMenuItem.PerformClick()
            ' After setup closes, a single tick shows the one remaining site.
            TickOnce(Main)
            Assert.Equal("http://www.example.net/", Main.AxWebBrowser1.LocationURL)
            Assert.Equal("Paused", TitleWhileOpen)
            Assert.False(TimerWhileOpen)
            Assert.True(Main.TmrPoll.Enabled)
            Assert.Equal(1, SitesAfterEmptyAdd)
            Assert.Equal("www.example.net", SiteInfo.Single().WebAddress)
            Assert.Equal(5, SiteInfo.Single().TimeToShow)
        End Using
    End Sub

    <Fact()> Public Sub InternetOptionsRunsRundll32()
        ' A shell script named Rundll32.exe is put first on PATH and writes its arguments to a
        ' .args file, so the menu's process launch can be checked under Mono.
        Dim Folder As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "AutoBrowseRundll32")
        Dim Script As String = System.IO.Path.Combine(Folder, "Rundll32.exe")
        System.IO.Directory.CreateDirectory(Folder)
        System.IO.File.Delete(Script & ".args")
        System.IO.File.WriteAllText(Script, "#!/bin/sh" & vbLf & "echo ""$*"" > ""$0.args""" & vbLf)
        Process.Start("chmod", "+x " & Script).WaitForExit()
        Dim OldPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Folder & ":" & OldPath)
        Try
            Using Main As FrmMain = StartMain(Nothing)
                Main.IEOptions.PerformClick()
                Dim Waited As Integer = 0
                ' The process starts asynchronously, so this waits up to about ten seconds for the
                ' file to appear.
                Do Until System.IO.File.Exists(Script & ".args") OrElse Waited > 100
                    Threading.Thread.Sleep(100) : Waited += 1
                Loop
                ' This extra wait lets the script finish writing the file after it has been
                ' created.
                Threading.Thread.Sleep(100)
                Assert.Equal("shell32.dll,Control_RunDLL Inetcpl.cpl", System.IO.File.ReadAllText(Script & ".args").Trim())
                Assert.True(Main.Visible)
            End Using
        Finally
            Environment.SetEnvironmentVariable("PATH", OldPath)
        End Try
    End Sub

    <Fact()> Public Sub ToggleFullScreenCoversTheScreenAndBack()
        Using Main As FrmMain = StartMain(Nothing)
            Main.ToggleFullScreenToolStripMenuItem.PerformClick()
            Dim Waited As Integer = 0
            ' The new bounds can arrive only after messages are pumped, so this polls for up to
            ' about five seconds.
            Do Until Main.Bounds = Screen.PrimaryScreen.Bounds OrElse Waited > 50
                Application.DoEvents() : Threading.Thread.Sleep(100) : Waited += 1
            Loop
            Assert.Equal(Screen.PrimaryScreen.Bounds, Main.Bounds)
            Assert.Equal(FormBorderStyle.None, Main.FormBorderStyle)
            Assert.True(Main.TopMost)
            Assert.False(Main.MSMain.Visible)
            Main.ToggleFullScreenToolStripMenuItem.PerformClick()
            Assert.Equal(FormBorderStyle.Sizable, Main.FormBorderStyle)
            Assert.False(Main.TopMost)
            Assert.True(Main.MSMain.Visible)
        End Using
    End Sub

    <Fact()> Public Sub ExitWritesTheSitesForTheNextStart()
        ' Using is not needed here, because Exit disposes the form, as the assert below checks.
        Dim Main As FrmMain = StartMain(Nothing)
        Dim Site As ModSettings.WebSites
        Site.WebAddress = "www.example.com"
        Site.TimeToShow = 7
        SiteInfo.Add(Site)
        Main.ExitToolStripMenuItem.PerformClick()
        Assert.True(Main.IsDisposed)
        ' The list is cleared so that the next start can only get the site back from the file that
        ' Exit wrote.
        SiteInfo.Clear()
        Using NextMain As FrmMain = StartMain(System.IO.File.ReadAllText(IniPath))
            Assert.Equal("www.example.com", SiteInfo.Single().WebAddress)
            Assert.Equal(7, SiteInfo.Single().TimeToShow)
        End Using
    End Sub

    <Fact()> Public Sub AboutShowsTheVersionAndTheWholeLink()
        Using Main As FrmMain = StartMain(Nothing)
            Dim Version As String = "", Link As LinkLabel.Link = Nothing, LinkText As String = "", TitleWhileOpen As String = ""
            ' Here too, the code is queued so that it runs inside the modal About form, which it
            ' closes to let the menu click return.
            Main.BeginInvoke(New MethodInvoker(Sub()
                Dim About As FrmAbout = Application.OpenForms.OfType(Of FrmAbout)().Single()
                TitleWhileOpen = Main.Text
                Version = About.LblVersion.Text
                Link = About.LlblWelriNor.Links(0)
                LinkText = About.LlblWelriNor.Text
                About.Close()
            End Sub))
            Main.AboutToolStripMenuItem.PerformClick()
            Dim Info As FileVersionInfo = FileVersionInfo.GetVersionInfo(Application.ExecutablePath)
            Assert.Equal("Paused", TitleWhileOpen)
            Assert.Equal("Version " & Info.FileMajorPart & "." & Info.FileMinorPart, Version)
            Assert.Equal(0, Link.Start)
            ' The link must cover the whole label text, from 0 to its full length.
            Assert.Equal(Len(LinkText), Link.Length)
            Assert.Equal("www.welrinor.com", Link.LinkData)
        End Using
    End Sub
End Class
