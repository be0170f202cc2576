''' <summary>
''' Writes a small library XML file of the tracks given as (name, artist, album, size) rows; the
''' track ids are 1, 2, 3... and each track's file is made beside the library.
''' </summary>
Friend Module Library

    Public Function Write(ByVal ParamArray tracks As String()()) As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Dim xml As New Text.StringBuilder("<?xml version=""1.0"" encoding=""UTF-8""?>" & vbLf & _
            "<!DOCTYPE plist PUBLIC ""-//Apple Computer//DTD PLIST 1.0//EN"" ""http://www.apple.com/DTDs/PropertyList-1.0.dtd"">" & vbLf & _
            "<plist version=""1.0""><dict><key>Major Version</key><integer>1</integer><key>Tracks</key><dict>" & vbLf)
        For i As Integer = 1 To tracks.Length
            Dim file As String = IO.Path.Combine(folder, i & ".mp3")
            IO.File.WriteAllText(file, "x")
            xml.AppendFormat("<key>{0}</key><dict><key>Track ID</key><integer>{0}</integer><key>Name</key><string>{1}</string>" & _
                "<key>Artist</key><string>{2}</string><key>Album</key><string>{3}</string><key>Size</key><integer>{4}</integer>" & _
                "<key>Total Time</key><integer>{5}</integer><key>Persistent ID</key><string>{6:X16}</string>" & _
                "<key>Location</key><string>{7}</string><key>Compilation</key><true/></dict>" & vbLf, _
                i, tracks(i - 1)(0), tracks(i - 1)(1), tracks(i - 1)(2), tracks(i - 1)(3), 1000 * i, &H8000000000000000UL + CULng(i), New Uri(file).AbsoluteUri)
        Next
        xml.Append("</dict><key>Playlists</key><array/></dict></plist>" & vbLf)
        Dim path As String = IO.Path.Combine(folder, "Library.xml")
        IO.File.WriteAllText(path, xml.ToString())
        Return path
    End Function

    ''' <summary>
    ''' Clicks an image button through its own Click event.
    ''' </summary>
    Public Sub Click(ByVal button As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(button, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Until a form other than the main window or the status dialog opens, then clicks its button
    ''' with the given text; returns the timer that waits, to be disposed by the caller.
    ''' </summary>
    Public Function Answer(ByVal main As Form, ByVal buttonText As String) As Timer
        Dim waiter As New Timer
        AddHandler waiter.Tick, Sub()
                                    For Each open As Form In Application.OpenForms
                                        If open IsNot main AndAlso Not TypeOf open Is StatusDialog Then
                                            For Each button As Control In open.Controls
                                                If button.Text = buttonText Then
                                                    waiter.Stop()
                                                    CType(button, Button).PerformClick()
                                                    Exit Sub
                                                End If
                                            Next
                                        End If
                                    Next
                                End Sub
        waiter.Interval = 200
        waiter.Start()
        Return waiter
    End Function

    ''' <summary>
    ''' The "Track ID" of each listed track, in list order.
    ''' </summary>
    Public Function ListedIds(ByVal main As MainForm) As String
        Dim ids As New List(Of String)
        For Each item As ListViewItem In main.lvTracks.Items
            ids.Add(CStr(CType(item.Tag, Dictionary(Of String, Object))("Track ID")))
        Next
        Return String.Join(",", ids.ToArray())
    End Function

End Module
