''' <summary>
''' Hands links to the system.
''' </summary>
Friend Class RegisterManager

    ''' <summary>
    ''' Opens the link in the default browser.
    ''' </summary>
    Public Shared Sub NavigateURL(ByVal url As String)
        Process.Start(url)
    End Sub

End Class
