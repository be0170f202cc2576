''' <summary>
''' Tests of scanning that write a five-track library, set the match conditions and click Scan. Each
''' check compares the listed Track IDs with the groups expected for those conditions. They also
''' test the reader's values and progress events, and the message shown when the library file is
''' missing.
''' </summary>
Public Class ScanTests

    ''' <summary>
    ''' Each row is name, artist, album and size, so the ids run 1 to 5 in this order; 3000000000
    ''' lies beyond the Int32 range.
    ''' </summary>
    Private Shared ReadOnly tracks As String()() = { _
        New String() {"A", "X", "P", "3000000000"}, New String() {"B", "Y", "P", "100"}, New String() {"A", "Y", "Q", "3000000000"}, _
        New String() {"A", "X", "Q", "200"}, New String() {"B", "Y", "Q", "100"}}

    ''' <summary>
    ''' The Click returns only after the scan is done, because ShowDialog blocks until the reader
    ''' thread closes the status dialog.
    ''' </summary>
    Private Shared Function Scan(ByVal useName As Boolean, ByVal useArtist As Boolean, ByVal useAlbum As Boolean, ByVal useSize As Boolean, ByVal inMemory As Boolean) As String
        With PrefSettings.pref
            .prefiTunesXMLFile = Library.Write(tracks)
            .prefUseName = useName
            .prefUseArtist = useArtist
            .prefUseAlbum = useAlbum
            .prefUseSizeExact = useSize
            .prefInMemory = inMemory
        End With
        Using main As New MainForm
            main.Show()
            Library.Click(main.btnScan)
            Return Library.ListedIds(main)
        End Using
    End Function

    <Fact>
    Public Sub ScanListsEachGroupOfTheChosenConditionsTogether()
        ' Name alone gives A {1,3,4} then B {2,5}. Name with artist gives A/X {1,4} and B/Y {2,5},
        ' and drops the lone A/Y. Album gives P {1,2} and Q {3,4,5}. Size gives {1,3} and {2,5},
        ' and drops 4. All four conditions together match no two tracks.
        Assert.Equal("1,3,4,2,5", Scan(True, False, False, False, False))
        Assert.Equal("1,4,2,5", Scan(True, True, False, False, False))
        Assert.Equal("1,2,3,4,5", Scan(False, False, True, False, False))
        Assert.Equal("1,3,2,5", Scan(False, False, False, True, False))
        Assert.Equal("", Scan(True, True, True, True, False))
        PrefSettings.pref.Reset()
    End Sub

    <Fact>
    Public Sub InMemorySortGroupsTheTracksInSizeOrder()
        ' The size sort comes before grouping, so group order follows the sorted list. B appears
        ' first through 2 or 5, then A appears through 4, which puts 4 ahead of 1 and 3. The
        ' character classes allow equal sizes in either order.
        Assert.Matches("^[25],[25],4,[13],[13]$", Scan(True, False, False, False, True))
        PrefSettings.pref.Reset()
    End Sub

    <Fact>
    Public Sub ReaderGivesEachTracksKeysAndReportsProgress()
        Dim reader As New Assets.iTunesXMLreader
        Dim progress As New List(Of String)
        AddHandler reader.evtMessage, Sub(msg As String, showBar As Boolean) progress.Add(CStr(showBar))
        AddHandler reader.evtProgress, Sub(current As Long, total As Long) progress.Add(current & "/" & total)
        Dim read As ArrayList = reader.readTracks(Library.Write(tracks(0), tracks(1)))
        ' The expected output is one message with the progress flag set, followed by one progress
        ' step per track, each written as count/total.
        Assert.Equal("True,1/2,2/2", String.Join(",", progress.ToArray()))
        Dim second As Dictionary(Of String, Object) = CType(read(1), Dictionary(Of String, Object))
        Assert.Equal("B", second("Name"))
        Assert.Equal("100", second("Size"))
        ' The {6:X16} format of &H8000000000000000 plus 2 is written as "8000000000000002".
        Assert.Equal("8000000000000002", second("Persistent ID"))
        ' The <true/> element has no text, so its value is the empty string.
        Assert.Equal("", second("Compilation"))
    End Sub

    <Fact>
    Public Sub MissingFileEndsInAMessageBoxAndKeepsTheList()
        PrefSettings.pref.Reset()
        ' readTracks throws on the reader thread. scanError keeps the exception, and btnScan_Click
        ' shows it and exits before ListDuplicates.
        PrefSettings.pref.prefiTunesXMLFile = "/nonexistent/Library.xml"
        Using main As New MainForm, answer As Timer = Library.Answer(main, "OK")
            main.Show()
            main.lvTracks.Items.Add("kept")
            Library.Click(main.btnScan)
            ' The timer disables itself after clicking OK, which shows the error box appeared and
            ' was answered.
            Assert.False(answer.Enabled)
            Assert.Equal(1, main.lvTracks.Items.Count)
        End Using
        PrefSettings.pref.Reset()
    End Sub

End Class
