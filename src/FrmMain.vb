Imports System.Runtime.InteropServices
Imports AxSHDocVw

Public Class FrmMain
    'Window API
    Private Declare Function GetSystemMetrics Lib "user32.dll" (ByVal Which As Integer) As Integer
    Private Declare Function SetWindowPos Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal hWndInsertAfter As IntPtr, ByVal X As Int32, ByVal Y As Int32, ByVal cx As Int32, ByVal cy As Int32, ByVal uFlags As Int32) As Boolean
    Const SM_CXSCREEN As Integer = 0 'Get Screen X Resolution
    Const SM_CYSCREEN As Integer = 1 'Get Screen Y Resolution
    Const SWP_SHOWWINDOW As Integer = &H40
    Dim InitialRun As Boolean = True
    Dim CurrentTitle As String = ""
    Shared HWND_TOP As IntPtr = IntPtr.Zero

    Public ReadOnly Property ScreenX() As Integer
        Get
            Return GetSystemMetrics(SM_CXSCREEN)
        End Get
    End Property

    Public ReadOnly Property ScreenY() As Integer
        Get
            Return GetSystemMetrics(SM_CYSCREEN)
        End Get
    End Property

    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Write settings to file on exit
        WriteSettings()
    End Sub

    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The settings file sits next to the executable. This path must be set before ReadSettings
        ' here and is reused by WriteSettings on close.
        StrIniFilePath = System.IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath) & "\AutoBrowse.ini"
        'Set the Form to Full screen default (mainly so wallpapers fill entire screen
        Me.WindowState = FormWindowState.Maximized
        'Read In The Settings
        ReadSettings()
        'Setup the Form so it captures key down events
        Me.KeyPreview = True
    End Sub

    Private Sub TmrPoll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrPoll.Tick
        'Simple Timer for tick and polling of the browser to decide what to do with it.
        Tick = Tick + 1
        ' TmrPoll ticks every 1000 ms, so Tick counts seconds. InitialRun makes the first tick
        ' show a site at once instead of waiting a full PollTime.
        If Tick = PollTime Or InitialRun Then
            'if we have waited an appropriate time or have just started run
            Tick = 0
            InitialRun = False
            If SiteInfo.Count > 0 Then
                'we have info now get it and try to fire it at the browser
                Try
                    AxWebBrowser1.Stop()
                    Dim TmpWebLinks As WebSites
                    Dim TmpAddress As String
                    TmpWebLinks = SiteInfo.Item(SiteCount)
                    With TmpWebLinks
                        TmpAddress = .WebAddress
                        ' PollTime comes from the site just loaded, so each site sets its own
                        ' display time in seconds.
                        PollTime = .TimeToShow
                    End With
                    AxWebBrowser1.Navigate(TmpAddress)
                    If InStr(TmpAddress, "http:") <> 0 Then
                        CurrentTitle = Mid(TmpAddress, InStr(TmpAddress, "http:") + 7)
                    Else
                        CurrentTitle = TmpAddress
                    End If
                Catch 'Discard whatever error is returned as we just want to pass to the next site or reset
                End Try
                ' The index advances even if navigation threw, so a failing site is passed over on
                ' the next poll.
                SiteCount = SiteCount + 1
                ' After the last site the index wraps to 0 and the list repeats.
                If SiteCount > SiteInfo.Count - 1 Then
                    SiteCount = 0
                End If
            Else
                'We have no sites load welrinor by default
                Try
                    ' Navigate only when not already on the default page, so it is not reloaded
                    ' every tick.
                    If AxWebBrowser1.LocationURL <> "http://www.welrinor.example/" Then
                        AxWebBrowser1.Navigate("www.welrinor.example")
                    End If
                Catch
                End Try
            End If
        End If
        'Show the form title with a countdown timer until the page is refreshed (mainly for testing the wallpapers work
        If SiteInfo.Count > 0 Then
            ' Countdown in seconds. For example, PollTime 30 and Tick 5 show 25.
            Me.Text = " " & CurrentTitle & " - " & (PollTime - Tick)
        Else
            Me.Text = "No sites set up defaulting to WelriNor - use file and setup up to set sites."
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        'Exit the program
        Me.Close()
    End Sub

    Private Sub SetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetupToolStripMenuItem.Click
        'Setup the program
        Dim FrmSetup As New FrmSetup
        ' Stop the timer while the dialog is open so the rotation pauses. ShowDialog blocks until
        ' the dialog is closed.
        TmrPoll.Enabled = False
        Me.Text = "Paused"
        FrmSetup.StartPosition = FormStartPosition.CenterParent
        FrmSetup.ShowDialog()
        TmrPoll.Enabled = True
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        'about the program
        Dim FrmAbout As New FrmAbout
        TmrPoll.Enabled = False
        Me.Text = "Paused"
        FrmAbout.StartPosition = FormStartPosition.CenterParent
        FrmAbout.ShowDialog()
        TmrPoll.Enabled = True
    End Sub

    Private Sub ToggleFullScreenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToggleFullScreenToolStripMenuItem.Click
        FullScreen()
    End Sub

    Private Sub IEOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IEOptions.Click
        Shell("Rundll32.exe shell32.dll,Control_RunDLL Inetcpl.cpl", vbNormalFocus)
    End Sub

    Private Sub FullScreen()
        ' The Sizable border doubles as the windowed or full-screen flag for this toggle.
        If Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable Then
            Me.WindowState = FormWindowState.Maximized
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            Me.TopMost = True
            ' GetSystemMetrics gives the primary screen size, so full screen covers only that
            ' display.
            SetWindowPos(Me.Handle, HWND_TOP, 0, 0, ScreenX, ScreenY, SWP_SHOWWINDOW) 'position and resize form
            Me.MSMain.Visible = False
        Else
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            Me.TopMost = False
            Me.MSMain.Visible = True
        End If
    End Sub
End Class
