''' <summary>
''' About dialog that shows the executable's major.minor file version and opens the label's link
''' target in a browser, with a message if launching fails.
''' </summary>
Public Class FrmAbout

    Private Sub FrmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim versionInfo As FileVersionInfo = FileVersionInfo.GetVersionInfo(Application.ExecutablePath)

        ' Link spans label characters 0 through 15; its LinkData is read back as Links item 0 on
        ' click.
        LlblWelriNor.Links.Add(0, 16, "www.welrinor.com")
        LblVersion.Text = "Version " & versionInfo.FileMajorPart & "." & versionInfo.FileMinorPart
    End Sub

    Private Sub LlblWelriNor_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LlblWelriNor.LinkClicked
        Try
            ' Starting a URL string hands it to the shell's default handler.
            System.Diagnostics.Process.Start(LlblWelriNor.Links.Item(0).LinkData.ToString)
        Catch
            MsgBox("Failed to launch a browser please launch your favourite browser and go to www.welrinor.com")
        End Try
    End Sub
End Class
