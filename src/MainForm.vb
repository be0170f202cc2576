Imports System.Threading

''' <summary>
''' The main window: the toolbar of image buttons over the list of duplicate tracks.
''' </summary>
Public Class MainForm

    ''' <summary>
    ''' The scan's dialog, and what its reader thread hands back: the tracks or the error.
    ''' </summary>
    Private WithEvents scanStatus As StatusDialog
    Private scanTracks As ArrayList
    Private scanError As Exception

    Private sortColumn As Integer = -1
    Private sortOrder As Integer = 0

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If PrefSettings.pref.prefUpdate Then
            SplashScreen1.updateInitalizeText("Checking for updates...")
            CheckForUpdateDialog.checkForUpdates(Me)
        End If

        SplashScreen1.updateInitalizeText("Starting...")
        If PrefSettings.pref.prefShowWelcome Then
            MessageBox.Show("Welcome!" & vbCrLf & vbCrLf & _
                            "1. Click Preferences, choose the library XML file and the conditions that make two tracks duplicates." & vbCrLf & _
                            "2. Click Scan to list the duplicate tracks, each group together." & vbCrLf & _
                            "3. Select the tracks to drop and click Remove.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub btnScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScan.Click
        scanStatus = New StatusDialog
        scanError = Nothing
        scanStatus.ShowDialog(Me)
        If scanError IsNot Nothing Then
            MessageBox.Show(scanError.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If PrefSettings.pref.prefInMemory Then
            scanTracks.Sort(New TrackSizeComparator)
        End If
        ListDuplicates(scanTracks)
    End Sub

    ''' <summary>
    ''' The reader starts once the dialog is on screen, so that the thread can close it.
    ''' </summary>
    Private Sub scanStatus_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles scanStatus.Shown
        Dim reader As New Thread(AddressOf readLibrary)
        reader.Start()
    End Sub

    ''' <summary>
    ''' Runs on the thread made by scanStatus_Shown.
    ''' </summary>
    Private Sub readLibrary()
        Try
            scanTracks = scanStatus.theParser.readTracks(PrefSettings.pref.prefiTunesXMLFile)
        Catch ex As Exception
            scanError = ex
        End Try
        scanStatus.Invoke(New MethodInvoker(AddressOf scanStatus.CloseWindow))
    End Sub

    ''' <summary>
    ''' Lists the groups of two or more tracks whose chosen fields are all equal, each group's
    ''' tracks together, in the order the groups first appear.
    ''' </summary>
    Private Sub ListDuplicates(ByVal tracks As ArrayList)
        Dim fields As New List(Of String)
        If PrefSettings.pref.prefUseName Then fields.Add("Name")
        If PrefSettings.pref.prefUseArtist Then fields.Add("Artist")
        If PrefSettings.pref.prefUseAlbum Then fields.Add("Album")
        If PrefSettings.pref.prefUseSizeExact Then fields.Add("Size")

        Dim groups As New List(Of List(Of Dictionary(Of String, Object)))
        Dim groupByKey As New Dictionary(Of String, List(Of Dictionary(Of String, Object)))
        For Each track As Dictionary(Of String, Object) In tracks
            Dim key As String = ""
            For Each field As String In fields
                key &= TrackValue(track, field) & vbNullChar
            Next
            If Not groupByKey.ContainsKey(key) Then
                groupByKey(key) = New List(Of Dictionary(Of String, Object))
                groups.Add(groupByKey(key))
            End If
            groupByKey(key).Add(track)
        Next

        lvTracks.ListViewItemSorter = Nothing
        sortColumn = -1
        lvTracks.BeginUpdate()
        lvTracks.Items.Clear()
        For Each group As List(Of Dictionary(Of String, Object)) In groups
            If group.Count > 1 Then
                For Each track As Dictionary(Of String, Object) In group
                    lvTracks.Items.Add(TrackItem(track))
                Next
            End If
        Next
        lvTracks.EndUpdate()
    End Sub

    ''' <summary>
    ''' One list item in the column order ListViewComparator expects; its Tag is the track.
    ''' </summary>
    Private Shared Function TrackItem(ByVal track As Dictionary(Of String, Object)) As ListViewItem
        Dim totalTime As Long = CLng(Val(TrackValue(track, "Total Time")))
        Dim bitRate As Long = CLng(Val(TrackValue(track, "Bit Rate")))
        Dim item As New ListViewItem(New String() { _
            TrackValue(track, "Name"), TrackValue(track, "Artist"), TrackValue(track, "Album"), _
            CStr(Val(TrackValue(track, "Size"))), CStr(Val(TrackValue(track, "Play Count"))), _
            String.Format("{0}:{1:00}", totalTime \ 60000, (totalTime \ 1000) Mod 60), _
            bitRate & " kbps", TrackValue(track, "Location"), _
            CStr(bitRate), TimeSpan.FromSeconds(totalTime \ 1000).ToString()})
        item.Tag = track
        Return item
    End Function

    ''' <summary>
    ''' The track's text for the key, or "" when the track has no such key.
    ''' </summary>
    Private Shared Function TrackValue(ByVal track As Dictionary(Of String, Object), ByVal key As String) As String
        If track.ContainsKey(key) Then
            Return CStr(track(key))
        End If
        Return ""
    End Function

    ''' <summary>
    ''' A new column sorts ascending; clicking the same one again flips the order.
    ''' </summary>
    Private Sub lvTracks_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvTracks.ColumnClick
        If e.Column = sortColumn Then
            sortOrder = 1 - sortOrder
        Else
            sortColumn = e.Column
            sortOrder = 0
        End If
        lvTracks.ListViewItemSorter = New ListViewComparator(sortColumn, sortOrder)
        lvTracks.Sort()
    End Sub

    ''' <summary>
    ''' Deletes each selected track from the player's library, and its file when set in Preferences.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If MessageBox.Show(String.Format("Remove the {0} selected tracks from the library?", lvTracks.SelectedItems.Count), _
                           Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
            Exit Sub
        End If
        Dim player As Object = CreateObject("iTunes.Application")
        For Each item As ListViewItem In New ArrayList(lvTracks.SelectedItems)
            Dim track As Dictionary(Of String, Object) = CType(item.Tag, Dictionary(Of String, Object))
            ' The 16 hex digits of the persistent ID are its high and low 32-bit halves.
            Dim persistentID As String = CStr(track("Persistent ID"))
            player.LibraryPlaylist.Tracks.ItemByPersistentID(Convert.ToInt32(persistentID.Substring(0, 8), 16), _
                                                             Convert.ToInt32(persistentID.Substring(8, 8), 16)).Delete()
            If PrefSettings.pref.prefDeleteTrackFile Then
                Dim path As String = New Uri(TrackValue(track, "Location")).LocalPath
                If IO.File.Exists(path) Then
                    If PrefSettings.pref.prefMoveToTrash Then
                        FileIO.FileSystem.DeleteFile(path, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                    Else
                        IO.File.Delete(path)
                    End If
                End If
            End If
            lvTracks.Items.Remove(item)
        Next
    End Sub

    Private Sub btnPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreferences.Click
        Dim dlg As New Preferences
        If dlg.ShowDialog(Me) = DialogResult.OK Then
            My.Settings.Save()
        End If
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Dim dlg As New CheckForUpdateDialog
        ' The startup check leaves the dialog in auto-check mode.
        CheckForUpdateDialog.isAutoCheck = False
        dlg.ShowDialog(Me)
    End Sub

End Class
