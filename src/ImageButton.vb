''' <summary>
''' Draws an image chosen by mouse state: normal, hovering or pressed. The mouse handlers set the
''' shared state and invalidate the control, and the paint handler then draws the matching image.
''' When the hover or pressed image is unset, the paint handler falls back to the normal image. When
''' all images are unset, nothing is drawn.
''' </summary>
Public Class ImageButton

    Private Enum eMouseState
        Normal = 0
        Over = 1
        Down = 2
    End Enum
    ''' <summary>
    ''' The mouse handlers write this state and the paint handler reads it. It starts as Normal.
    ''' </summary>
    Private theState As eMouseState = eMouseState.Normal

    Public Property Image() As Image
        Get
            Return imgNormal
        End Get
        Set(ByVal Value As Image)
            imgNormal = Value
            ' Only this setter repaints. A new hover or pressed image shows on the next mouse
            ' state change.
            Me.Refresh()
        End Set
    End Property
    Private imgNormal As Image

    Public Property HoverImage() As Image
        Get
            Return imgHOver
        End Get
        Set(ByVal Value As Image)
            imgHOver = Value
        End Set
    End Property
    Private imgHOver As Image

    Public Property PressedImage() As Image
        Get
            Return imgPressed
        End Get
        Set(ByVal Value As Image)
            imgPressed = Value
        End Set
    End Property
    Private imgPressed As Image

    Private Sub ImageButton_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Dim g As Graphics = e.Graphics

        Select Case theState

            Case eMouseState.Normal
                If imgNormal IsNot Nothing Then
                    ' The image is drawn at its own size from the top-left corner, not stretched
                    ' to the control. Any part larger than the control is clipped.
                    Dim rec1 As New Rectangle(New Point(0, 0), imgNormal.Size)
                    g.DrawImage(imgNormal, rec1)
                End If

            Case eMouseState.Over
                If imgHOver IsNot Nothing Then
                    Dim rec2 As New Rectangle(New Point(0, 0), imgHOver.Size)
                    g.DrawImage(imgHOver, rec2)

                Else
                    ' With no hover image set, hovering looks the same as the normal state.
                    If imgNormal IsNot Nothing Then
                        Dim rec1 As New Rectangle(New Point(0, 0), imgNormal.Size)
                        g.DrawImage(imgNormal, rec1)
                    End If

                End If

            Case eMouseState.Down
                If imgPressed IsNot Nothing Then
                    Dim rec3 As New Rectangle(New Point(0, 0), imgPressed.Size)
                    g.DrawImage(imgPressed, rec3)
                Else
                    If imgNormal IsNot Nothing Then
                        Dim rec1 As New Rectangle(New Point(0, 0), imgNormal.Size)
                        g.DrawImage(imgNormal, rec1)
                    End If

                End If

        End Select

    End Sub

    Private Sub ImageButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        theState = eMouseState.Down
        ' Invalidate queues a repaint, so drawing happens in the paint handler.
        Me.Invalidate()
    End Sub

    Private Sub ImageButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        theState = eMouseState.Over
        Me.Invalidate()
    End Sub

    Private Sub ImageButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        theState = eMouseState.Normal
        Me.Invalidate()
    End Sub

    Private Sub ImageButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        ' Releasing the button returns to Normal, not Over. A cursor still inside shows the normal
        ' image until it leaves and re-enters.
        theState = eMouseState.Normal
        Me.Invalidate()
    End Sub

End Class
