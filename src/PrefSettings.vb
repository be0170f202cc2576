''' <summary>
''' The program's preferences. pref is My.Settings, whose user-scoped pref* values are saved
''' between runs.
''' </summary>
Friend Class PrefSettings

    Public Shared ReadOnly Property pref() As My.MySettings
        Get
            Return My.Settings
        End Get
    End Property

End Class
