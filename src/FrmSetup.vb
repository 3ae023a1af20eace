''' <summary>
''' Lets the user edit the shared SiteInfo list that the rotation reads. Add appends the trimmed
''' address with the spinner's seconds at the end of the list, and Remove deletes the selected
''' entry. After every change the list box is rebuilt from SiteInfo, so a row's index in the list
''' box is the SiteInfo index that Remove uses.
''' </summary>
Public Class FrmSetup

    Private Sub FrmSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowSites()
    End Sub

    Private Sub ShowSites()
        'List the sites in the order they are shown
        LbxSites.Items.Clear()
        For Each TmpWebLinks As WebSites In SiteInfo
            LbxSites.Items.Add(TmpWebLinks.WebAddress & " - " & TmpWebLinks.TimeToShow & " seconds")
        Next
    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        ' Trim makes a blank or space-only address, such as " ", count as empty, so it is refused
        ' and nothing is added.
        If Trim(TxtAddress.Text) = "" Then
            MsgBox("Please enter a web address to add.")
            Exit Sub
        End If
        Dim TmpWebLinks As WebSites
        TmpWebLinks.WebAddress = Trim(TxtAddress.Text)
        TmpWebLinks.TimeToShow = NudTimeToShow.Value
        SiteInfo.Add(TmpWebLinks)
        TxtAddress.Text = ""
        ShowSites()
    End Sub

    Private Sub BtnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemove.Click
        ' SelectedIndex is -1 when no row is selected, so the click then does nothing.
        If LbxSites.SelectedIndex >= 0 Then
            SiteInfo.RemoveAt(LbxSites.SelectedIndex)
            ShowSites()
        End If
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
