Public NotInheritable Class SplashScreen1
    ''' <summary>
    ''' Delegate used to re-enter initializeTextHandler on the form's own thread.
    ''' </summary>
    Private Delegate Sub thisDelSub()                   ' Used in initializeTextHandler to set .Invoke if required.
    Private Delegate Sub updateIntializeTextEventHandler() ' Used in updateInitializeText() to raise an event.
    Private Shared str_initializeText As String         ' String representing text to be displayed on the splash screen.
    ''' <summary>
    ''' Shared event, so every SplashScreen1 instance receives it through its Handles clause until
    ''' it is disposed.
    ''' </summary>
    Private Shared Event updateIntializeText As updateIntializeTextEventHandler ' Event that is fired by updateIntializeText.

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ' Called by another module to update the initialize text and 
    ' cause an immediate refresh of the label in SplashScreen1.
    Public Shared Sub updateInitalizeText(ByVal updateText As String)
        ' The text goes into the shared field before the event is raised, so each handler reads
        ' the latest value.
        str_initializeText = updateText
        RaiseEvent updateIntializeText()
    End Sub

    Private Sub initializeTextHandler() Handles Me.updateIntializeText
        ' The event fires on the caller's thread; Invoke runs the update on the form's thread and
        ' blocks the caller until it finishes.
        If Me.InvokeRequired Then
            Dim d As New thisDelSub(AddressOf initializeTextHandler)
            Me.Invoke(d)
            Return
        End If
        lbl_initializingText.Text = SplashScreen1.str_initializeText
        ' Repaints the label now, even while the thread that owns the form is busy starting up.
        lbl_initializingText.Update()
    End Sub

    Private Sub SplashScreen1_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        RemoveHandler updateIntializeText, AddressOf initializeTextHandler
    End Sub

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = False
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' MyBase.OnPaint is not called, so Paint handlers never run; the image is stretched to the
        ' whole form.
        e.Graphics.DrawImage(Global.iTunesDuplicatesCleaner.My.Resources.Resources.splash, New Rectangle(0, 0, Me.Width, Me.Height))
    End Sub
End Class
