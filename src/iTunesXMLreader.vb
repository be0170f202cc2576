Imports System.Xml

Namespace Global.Assets

    ''' <summary>
    ''' Reads the tracks of a library XML file, a property list whose top dict holds the key
    ''' "Tracks" followed by a dict of track-id keys, each with a dict of the track's keys and
    ''' values.
    ''' </summary>
    Public Class iTunesXMLreader

        Public Event evtProgress(ByVal current As Long, ByVal total As Long)
        Public Event evtMessage(ByVal msg As String, ByVal progress As Boolean)

        ''' <summary>
        ''' Returns an ArrayList of Dictionary(Of String, Object), one per track, keyed by the
        ''' property-list key names; each value is its element's text.
        ''' </summary>
        Public Function readTracks(ByVal fileName As String) As ArrayList
            Dim settings As New XmlReaderSettings
            ' The file names its DTD by URL; it is neither fetched nor checked.
            settings.DtdProcessing = DtdProcessing.Ignore
            Dim doc As New XmlDocument
            Using reader As XmlReader = XmlReader.Create(fileName, settings)
                doc.Load(reader)
            End Using

            Dim trackDicts As XmlNodeList = doc.SelectNodes("/plist/dict/key[.='Tracks']/following-sibling::dict[1]/dict")
            Dim tracks As New ArrayList
            RaiseEvent evtMessage("Reading the tracks of the library...", True)
            For Each trackDict As XmlNode In trackDicts
                Dim track As New Dictionary(Of String, Object)
                For Each key As XmlNode In trackDict.SelectNodes("key")
                    track(key.InnerText) = key.NextSibling.InnerText
                Next
                tracks.Add(track)
                RaiseEvent evtProgress(tracks.Count, trackDicts.Count)
            Next
            Return tracks
        End Function

    End Class

End Namespace
