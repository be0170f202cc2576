''' <summary>
''' Hands links to the system.
''' </summary>
Friend Class RegisterManager

    ''' <summary>
    ''' Opens the link in the default browser; off Windows through xdg-open, since Mono's own
    ''' shell execute does not start it.
    ''' </summary>
    Public Shared Sub NavigateURL(ByVal url As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", url)
        Else
            Process.Start(url)
        End If
    End Sub

End Class
