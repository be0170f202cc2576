''' <summary>
''' Tests of the Remove button that scan a written library, select tracks, click Remove and answer
''' its question through a timer. They then check three things: the list, the library XML as read
''' back by iTunesXMLreader, and the track files beside the library.
''' </summary>
Public Class RemoveTests

    ''' <summary>
    ''' Scans a library of three tracks of one name, selects the first two, clicks Remove and
    ''' answers the question; returns the library file. The first track's file is already gone.
    ''' </summary>
    Private Shared Function Remove(ByVal main As MainForm, ByVal answer As String) As String
        ' Only the name condition is left on, so the three tracks, all named "A", form one group
        ' listed as 1, 2, 3.
        PrefSettings.pref.prefUseArtist = False
        PrefSettings.pref.prefUseAlbum = False
        PrefSettings.pref.prefUseSizeExact = False
        PrefSettings.pref.prefiTunesXMLFile = Library.Write(New String() {"A", "X", "P", "1"}, New String() {"A", "Y", "P", "2"}, New String() {"A", "Z", "P", "3"})
        ' With track 1's file already gone, Remove must still work, because btnRemove_Click checks
        ' File.Exists before deleting.
        IO.File.Delete(TrackFile(PrefSettings.pref.prefiTunesXMLFile, 1))
        main.Show()
        Library.Click(main.btnScan)
        main.lvTracks.Items(0).Selected = True
        main.lvTracks.Items(1).Selected = True
        ' The timer has to start before the click, because Remove blocks in its modal question
        ' box; the timer ticks on this same thread's message loop and clicks the answer button.
        Using waiter As Timer = Library.Answer(main, answer)
            Library.Click(main.btnRemove)
        End Using
        Return PrefSettings.pref.prefiTunesXMLFile
    End Function

    ''' <summary>
    ''' Library.Write makes each track's file as "&lt;id&gt;.mp3" in the library's folder.
    ''' </summary>
    Private Shared Function TrackFile(ByVal libraryFile As String, ByVal id As Integer) As String
        Return IO.Path.Combine(IO.Path.GetDirectoryName(libraryFile), id & ".mp3")
    End Function

    <Theory>
    <InlineData(False, False)>
    <InlineData(True, False)>
    <InlineData(True, True)>
    Public Sub RemoveDeletesTheTracksFromTheLibraryAndTheirFilesWhenSet(ByVal deleteFile As Boolean, ByVal moveToTrash As Boolean)
        PrefSettings.pref.Reset()
        PrefSettings.pref.prefDeleteTrackFile = deleteFile
        PrefSettings.pref.prefMoveToTrash = moveToTrash
        Using main As New MainForm
            Dim libraryFile As String = Remove(main, "Yes")
            ' Selecting items 0 and 1 removes tracks 1 and 2, so only track 3 stays listed. Track
            ' 2's file survives only when file deletion is off, whether the deletion goes to the
            ' recycle bin or not.
            Assert.Equal("3", Library.ListedIds(main))
            Assert.Equal(Not deleteFile, IO.File.Exists(TrackFile(libraryFile, 2)))
            Assert.True(IO.File.Exists(TrackFile(libraryFile, 3)))
            ' The library is read back from disk to show the deletion rewrote the file, leaving
            ' only track 3.
            Dim left As ArrayList = New Assets.iTunesXMLreader().readTracks(libraryFile)
            Assert.Equal("3", CType(left(0), Dictionary(Of String, Object))("Track ID"))
            Assert.Equal(1, left.Count)
        End Using
        PrefSettings.pref.Reset()
    End Sub

    <Fact>
    Public Sub AnsweringNoChangesNothing()
        PrefSettings.pref.Reset()
        PrefSettings.pref.prefDeleteTrackFile = True
        Using main As New MainForm
            Dim libraryFile As String = Remove(main, "No")
            ' The answer No leaves the method before any change, so the list, the library and the
            ' files all keep every track.
            Assert.Equal("1,2,3", Library.ListedIds(main))
            Assert.Equal(3, New Assets.iTunesXMLreader().readTracks(libraryFile).Count)
            Assert.True(IO.File.Exists(TrackFile(libraryFile, 2)))
        End Using
        PrefSettings.pref.Reset()
    End Sub

End Class
