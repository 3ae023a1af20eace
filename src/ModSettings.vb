Module ModSettings
    'One site to show and how long to show it for
    Public Structure WebSites
        Dim WebAddress As String
        Dim TimeToShow As Integer 'seconds
    End Structure

    'The sites in the order they are shown, and where the rotation is in them
    Public SiteInfo As New List(Of WebSites)
    Public SiteCount As Integer = 0
    Public Tick As Integer = 0
    ' Seconds between polls; 1 until a site sets its own, so that with no sites the poll comes round every tick.
    Public PollTime As Integer = 1
    Public StrIniFilePath As String = ""

    Public Sub ReadSettings()
        'Read the sites from the ini file, one [SiteN] section per site; no file means no sites
        SiteInfo.Clear()
        If Not System.IO.File.Exists(StrIniFilePath) Then Exit Sub
        Dim TmpSite As WebSites = Nothing
        Dim InSite As Boolean = False
        For Each StrLine As String In System.IO.File.ReadAllLines(StrIniFilePath)
            StrLine = Trim(StrLine)
            If StrLine.StartsWith("[") Then
                If InSite Then SiteInfo.Add(TmpSite)
                TmpSite = Nothing
                InSite = True
            ElseIf StrLine.StartsWith("WebAddress=") Then
                TmpSite.WebAddress = Mid(StrLine, Len("WebAddress=") + 1)
            ElseIf StrLine.StartsWith("TimeToShow=") Then
                TmpSite.TimeToShow = Val(Mid(StrLine, Len("TimeToShow=") + 1))
            End If
        Next
        If InSite Then SiteInfo.Add(TmpSite)
    End Sub

    Public Sub WriteSettings()
        'Write the sites back to the ini file in the same form
        Using IniFile As New System.IO.StreamWriter(StrIniFilePath)
            For i As Integer = 0 To SiteInfo.Count - 1
                IniFile.WriteLine("[Site" & (i + 1) & "]")
                IniFile.WriteLine("WebAddress=" & SiteInfo(i).WebAddress)
                IniFile.WriteLine("TimeToShow=" & SiteInfo(i).TimeToShow)
            Next
        End Using
    End Sub
End Module
