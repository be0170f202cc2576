' Opens streams for resources embedded in the running assembly, looked up by file name.
Imports System.Reflection

Friend Class APP

    Private Shared m_Assembly As Assembly = Assembly.GetExecutingAssembly()
    Private Shared m_AssemblyPath As String = m_Assembly.GetName().Name.Replace(" ", "_")

    Public Shared Function GetResource(ByVal FileName As String) As IO.Stream
        ' With an assembly named "My App", the file "x.png" resolves to the resource
        ' "My_App.x.png".
        Return m_Assembly.GetManifestResourceStream(m_AssemblyPath & "." & FileName)
    End Function

End Class
