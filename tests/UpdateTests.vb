Imports System.Net
Imports System.Threading

''' <summary>
''' The update check against a feed served here on 127.0.0.1:8767.
''' </summary>
Public Class UpdateTests

    ''' <summary>
    ''' Points both of the dialog's addresses at this machine before any check starts.
    ''' </summary>
    Public Sub New()
        ' The connection probe address is a setting, but the feed address is a private shared
        ' field reached through reflection; both point at the local listener.
        PrefSettings.pref("connectionCheckUrl") = "http://127.0.0.1:8767/"
        GetType(CheckForUpdateDialog).GetField("configUrl", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, "http://127.0.0.1:8767/appcast.xml")
    End Sub

    ''' <summary>
    ''' Opens Check for Updates and waits until it shows its message.
    ''' </summary>
    Private Shared Function Check() As CheckForUpdateDialog
        Dim dlg As New CheckForUpdateDialog
        ' This matches btnUpdate_Click, so the dialog runs as a manual check.
        CheckForUpdateDialog.isAutoCheck = False
        dlg.Show()
        ' DoEvents lets the dialog's own work and its UI updates run on this thread while the loop
        ' polls; the loop gives up after 20 seconds.
        Dim deadline As Date = Now.AddSeconds(20)
        Do Until dlg.message.Visible OrElse Now > deadline
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return dlg
    End Function

    ''' <summary>
    ''' Serves a feed of the given version here, for the connection probe and then the feed.
    ''' </summary>
    Private Shared Function Serve(ByVal version As String) As HttpListener
        ' The feed has the smallest shape the check reads: one item whose enclosure carries
        ' sparkle:version.
        Dim feed As Byte() = Text.Encoding.UTF8.GetBytes("<rss xmlns:sparkle=""http://www.andymatuschak.org/xml-namespaces/sparkle""><channel><item>" & _
            "<enclosure url=""http://127.0.0.1:8767/new.zip"" sparkle:version=""" & version & """ length=""10""/></item></channel></rss>")
        Dim server As New HttpListener
        server.Prefixes.Add("http://127.0.0.1:8767/")
        server.Start()
        ' The thread answers exactly two requests with the same body, first the probe and then the
        ' feed. When Using stops the listener, GetContext throws and the catch ends the thread.
        Dim serving As New Thread(Sub()
                                      Try
                                          For i As Integer = 1 To 2
                                              Dim context As HttpListenerContext = server.GetContext()
                                              context.Response.OutputStream.Write(feed, 0, feed.Length)
                                              context.Response.Close()
                                          Next
                                      Catch ex As Exception
                                          ' The listener stopped.
                                      End Try
                                  End Sub)
        serving.Start()
        Return server
    End Function

    <Theory>
    <InlineData("2.0", True)>
    <InlineData("1.0.0.1", True)>
    <InlineData("1.0.0.0", False)>
    <InlineData("0.9.9", False)>
    Public Sub FeedVersionDecidesTheMessage(ByVal version As String, ByVal newer As Boolean)
        Using server As HttpListener = Serve(version), dlg As CheckForUpdateDialog = Check()
            If newer Then
                Assert.Equal("New version " & version & " is available", dlg.message.Text)
            Else
                Assert.StartsWith("You have the latest version", dlg.message.Text)
            End If
            ' The download button is expected to be visible only when a newer version is found.
            Assert.Equal(newer, dlg.btnDownload.Visible)
        End Using
    End Sub

    ''' <summary>
    ''' The check that the main window starts shows a newer version on the main window's thread.
    ''' </summary>
    <Fact>
    Public Sub StartupCheckShowsANewerVersionOnTheMainThread()
        ' prefUpdate makes MainForm_Load call checkForUpdates with the main window.
        PrefSettings.pref.prefUpdate = True
        Dim shown As CheckForUpdateDialog = Nothing
        Dim otherThread As Boolean
        ' A Forms timer ticks on this thread, so InvokeRequired being False shows the dialog
        ' belongs to the main window's thread. The check on shown keeps the handler acting only
        ' once.
        Using server As HttpListener = Serve("2.0"), main As New MainForm, waiter As New Windows.Forms.Timer
            AddHandler waiter.Tick, Sub()
                                        For Each open As Form In Application.OpenForms
                                            If TypeOf open Is CheckForUpdateDialog AndAlso shown Is Nothing Then
                                                shown = CType(open, CheckForUpdateDialog)
                                                otherThread = shown.InvokeRequired
                                                shown.Invoke(New MethodInvoker(AddressOf shown.Close))
                                                Exit For
                                            End If
                                        Next
                                    End Sub
            waiter.Start()
            main.Show()
            Dim deadline As Date = Now.AddSeconds(20)
            ' Pumping messages lets Load, the update check and the timer's ticks run while the
            ' loop waits.
            Do Until shown IsNot Nothing OrElse Now > deadline
                Application.DoEvents()
                Thread.Sleep(20)
            Loop
        End Using
        Assert.Equal("New version 2.0 is available", shown.message.Text)
        Assert.False(otherThread)
        PrefSettings.pref.Reset()
    End Sub

    ''' <summary>
    ''' No server runs here, so nothing answers on port 8767, the probe fails and the download
    ''' button stays hidden.
    ''' </summary>
    <Fact>
    Public Sub UnreachableSiteGivesTheFailureMessage()
        Using dlg As CheckForUpdateDialog = Check()
            Assert.StartsWith("Failed to check updates.", dlg.message.Text)
            Assert.False(dlg.btnDownload.Visible)
        End Using
    End Sub

End Class
