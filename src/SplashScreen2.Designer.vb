<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashScreen2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_initializingText = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lbl_initializingText
        '
        Me.lbl_initializingText.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_initializingText.BackColor = System.Drawing.Color.Transparent
        Me.lbl_initializingText.ForeColor = System.Drawing.Color.White
        Me.lbl_initializingText.Location = New System.Drawing.Point(99, 291)
        Me.lbl_initializingText.Margin = New System.Windows.Forms.Padding(6, 0, 3, 5)
        Me.lbl_initializingText.Name = "lbl_initializingText"
        Me.lbl_initializingText.Size = New System.Drawing.Size(271, 21)
        Me.lbl_initializingText.TabIndex = 3
        Me.lbl_initializingText.Text = "Loading..."
        '
        'SplashScreen2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.iTunesDuplicatesCleaner.My.Resources.Resources.splash
        Me.ClientSize = New System.Drawing.Size(498, 348)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_initializingText)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SplashScreen2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_initializingText As System.Windows.Forms.Label

End Class
