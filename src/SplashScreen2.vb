Public NotInheritable Class SplashScreen2
    Private Sub SplashScreen2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Empty override skips base painting and the Paint event.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Protected Overrides Sub OnPaintBackground(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        With pevent.Graphics
            ' The picture is reloaded on each background paint and stretched over the whole form.
            Using stream As IO.Stream = APP.GetResource("splash.png"), img As Image = Image.FromStream(stream)
                .DrawImage(img, New Rectangle(0, 0, Me.Width, Me.Height))
            End Using
        End With
    End Sub


End Class
