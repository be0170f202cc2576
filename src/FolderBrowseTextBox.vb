''' <summary>
''' Combines a text box and a browse button into one path-picking control. The button opens a folder
''' or a file dialog, seeded with the current text, and writes the chosen path back to the text box,
''' which SelectedPath also reads and writes directly.
''' </summary>
Public Class FolderBrowseTextBox

    Inherits UserControl

    Public Property SelectedPath() As String
        Get
            Return Me.TextBox1.Text
        End Get
        Set(ByVal value As String)
            Me.TextBox1.Text = value
        End Set
    End Property

    Public Property Editable() As Boolean
        Get
            Return Not Me.TextBox1.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            ' Blocks only typing; the browse button can still replace the text.
            Me.TextBox1.ReadOnly = Not value
        End Set
    End Property

    ''' <summary>
    ''' True by default, so the button browses for folders unless IsDir is set to False.
    ''' </summary>
    Private selectDir As Boolean = True

    Public Property IsDir() As Boolean
        Get
            Return Me.selectDir
        End Get
        Set(ByVal value As Boolean)
            Me.selectDir = value
        End Set
    End Property

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If selectDir Then
            Using fo As New FolderBrowserDialog
                fo.SelectedPath = Me.TextBox1.Text
                If fo.ShowDialog Then
                    Me.TextBox1.Text = fo.SelectedPath
                End If
            End Using
        Else
            ' File mode; the text is only replaced when the dialog returns OK.
            Using dlg As New OpenFileDialog
                dlg.FileName = Me.TextBox1.Text
                If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Me.TextBox1.Text = dlg.FileName
                End If
            End Using
        End If
    End Sub

End Class
