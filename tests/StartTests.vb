<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    <Fact>
    Public Sub MainFormLoadReportsItsStepsOnTheSplashScreen()
        PrefSettings.pref.Reset()
        ' Showing the main window runs MainForm_Load, whose last splash text is "Starting...",
        ' whether or not it checks for updates.
        Using splash As New SplashScreen1, main As New MainForm
            splash.Show()
            main.Show()
            Assert.Equal("Starting...", splash.lbl_initializingText.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SplashScreen2PaintsTheEmbeddedPicture()
        Using splash As New SplashScreen2, picture As Image = Image.FromStream(APP.GetResource("splash.png"))
            Assert.Equal(New Size(498, 348), picture.Size)
            splash.Show()
            ' Nothing is compared; the test only requires the form to paint into a bitmap without
            ' throwing.
            Using shot As New Bitmap(splash.Width, splash.Height)
                splash.DrawToBitmap(shot, New Rectangle(Point.Empty, splash.Size))
            End Using
        End Using
    End Sub

End Class
