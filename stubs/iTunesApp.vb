' Stand-in for the media player's COM automation server ("iTunes.Application"), which can't run
' here: there is no COM, and CreateObject makes this class through its ProgId. It has only the
' members that the Remove button calls. Its library is the XML file named in Preferences:
' deleting a track removes that track's entry from the file. Compiled in only off Windows.
Imports System.Runtime.InteropServices
Imports System.Xml

<ProgId("iTunes.Application")> _
Public Class iTunesApp

    Public ReadOnly Property LibraryPlaylist() As iTunesPlaylist
        Get
            Return New iTunesPlaylist
        End Get
    End Property

End Class

Public Class iTunesPlaylist

    Public ReadOnly Property Tracks() As iTunesPlaylist
        Get
            Return Me
        End Get
    End Property

    ''' <summary>
    ''' The track whose "Persistent ID" is the two halves as 16 hex digits, or Nothing.
    ''' </summary>
    Public Function ItemByPersistentID(ByVal high As Integer, ByVal low As Integer) As iTunesTrack
        Dim track As New iTunesTrack
        track.persistentID = String.Format("{0:X8}{1:X8}", high, low)
        If track.Find() Is Nothing Then Return Nothing
        Return track
    End Function

End Class

Public Class iTunesTrack

    Friend persistentID As String
    Private library As XmlDocument

    Friend Function Find() As XmlNode
        library = New XmlDocument
        ' The file names its DTD by URL; it is not fetched.
        library.XmlResolver = Nothing
        library.Load(PrefSettings.pref.prefiTunesXMLFile)
        Return library.SelectSingleNode("/plist/dict/key[.='Tracks']/following-sibling::dict[1]/dict[key[.='Persistent ID']/following-sibling::*[1] = '" & persistentID & "']")
    End Function

    ''' <summary>
    ''' Removes the track's key and dict from the library file.
    ''' </summary>
    Public Sub Delete()
        Dim entry As XmlNode = Find()
        entry.ParentNode.RemoveChild(entry.PreviousSibling)
        entry.ParentNode.RemoveChild(entry)
        library.Save(PrefSettings.pref.prefiTunesXMLFile)
    End Sub

End Class
