<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnScan = New ImageButton
        Me.lblScan = New System.Windows.Forms.Label
        Me.btnRemove = New ImageButton
        Me.lblRemove = New System.Windows.Forms.Label
        Me.btnPreferences = New ImageButton
        Me.lblPreferences = New System.Windows.Forms.Label
        Me.btnUpdate = New ImageButton
        Me.lblUpdate = New System.Windows.Forms.Label
        Me.lvTracks = New System.Windows.Forms.ListView
        Me.colName = New System.Windows.Forms.ColumnHeader
        Me.colArtist = New System.Windows.Forms.ColumnHeader
        Me.colAlbum = New System.Windows.Forms.ColumnHeader
        Me.colSize = New System.Windows.Forms.ColumnHeader
        Me.colPlayCount = New System.Windows.Forms.ColumnHeader
        Me.colLength = New System.Windows.Forms.ColumnHeader
        Me.colKBits = New System.Windows.Forms.ColumnHeader
        Me.colLocation = New System.Windows.Forms.ColumnHeader
        Me.colBitRate = New System.Windows.Forms.ColumnHeader
        Me.colTotalTime = New System.Windows.Forms.ColumnHeader
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnScan)
        Me.Panel1.Controls.Add(Me.lblScan)
        Me.Panel1.Controls.Add(Me.btnRemove)
        Me.Panel1.Controls.Add(Me.lblRemove)
        Me.Panel1.Controls.Add(Me.btnPreferences)
        Me.Panel1.Controls.Add(Me.lblPreferences)
        Me.Panel1.Controls.Add(Me.btnUpdate)
        Me.Panel1.Controls.Add(Me.lblUpdate)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(800, 84)
        Me.Panel1.TabIndex = 0
        '
        'btnScan
        '
        Me.btnScan.HoverImage = Global.iTunesDuplicatesCleaner.My.Resources.Resources.ButtonHover
        Me.btnScan.Image = Global.iTunesDuplicatesCleaner.My.Resources.Resources.ButtonNormal
        Me.btnScan.Location = New System.Drawing.Point(38, 8)
        Me.btnScan.Name = "btnScan"
        Me.btnScan.PressedImage = Global.iTunesDuplicatesCleaner.My.Resources.Resources.ButtonPressed
        Me.btnScan.Size = New System.Drawing.Size(48, 48)
        Me.btnScan.TabIndex = 0
        '
        'lblScan
        '
        Me.lblScan.Location = New System.Drawing.Point(12, 60)
        Me.lblScan.Name = "lblScan"
        Me.lblScan.Size = New System.Drawing.Size(100, 18)
        Me.lblScan.TabIndex = 1
        Me.lblScan.Text = "Scan"
        Me.lblScan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRemove
        '
        Me.btnRemove.HoverImage = Global.iTunesDuplicatesCleaner.My.Resources.Resources.ButtonHover
        Me.btnRemove.Image = Global.iTunesDuplicatesCleaner.My.Resources.Resources.ButtonNormal
        Me.btnRemove.Location = New System.Drawing.Point(148, 8)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.PressedImage = Global.iTunesDuplicatesCleaner.My.Resources.Resources.ButtonPressed
        Me.btnRemove.Size = New System.Drawing.Size(48, 48)
        Me.btnRemove.TabIndex = 2
        '
        'lblRemove
        '
        Me.lblRemove.Location = New System.Drawing.Point(122, 60)
        Me.lblRemove.Name = "lblRemove"
        Me.lblRemove.Size = New System.Drawing.Size(100, 18)
        Me.lblRemove.TabIndex = 3
        Me.lblRemove.Text = "Remove"
        Me.lblRemove.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPreferences
        '
        Me.btnPreferences.HoverImage = Global.iTunesDuplicatesCleaner.My.Resources.Resources.ButtonHover
        Me.btnPreferences.Image = Global.iTunesDuplicatesCleaner.My.Resources.Resources.ButtonNormal
        Me.btnPreferences.Location = New System.Drawing.Point(258, 8)
        Me.btnPreferences.Name = "btnPreferences"
        Me.btnPreferences.PressedImage = Global.iTunesDuplicatesCleaner.My.Resources.Resources.ButtonPressed
        Me.btnPreferences.Size = New System.Drawing.Size(48, 48)
        Me.btnPreferences.TabIndex = 4
        '
        'lblPreferences
        '
        Me.lblPreferences.Location = New System.Drawing.Point(232, 60)
        Me.lblPreferences.Name = "lblPreferences"
        Me.lblPreferences.Size = New System.Drawing.Size(100, 18)
        Me.lblPreferences.TabIndex = 5
        Me.lblPreferences.Text = "Preferences"
        Me.lblPreferences.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnUpdate
        '
        Me.btnUpdate.HoverImage = Global.iTunesDuplicatesCleaner.My.Resources.Resources.ButtonHover
        Me.btnUpdate.Image = Global.iTunesDuplicatesCleaner.My.Resources.Resources.ButtonNormal
        Me.btnUpdate.Location = New System.Drawing.Point(368, 8)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.PressedImage = Global.iTunesDuplicatesCleaner.My.Resources.Resources.ButtonPressed
        Me.btnUpdate.Size = New System.Drawing.Size(48, 48)
        Me.btnUpdate.TabIndex = 6
        '
        'lblUpdate
        '
        Me.lblUpdate.Location = New System.Drawing.Point(342, 60)
        Me.lblUpdate.Name = "lblUpdate"
        Me.lblUpdate.Size = New System.Drawing.Size(100, 18)
        Me.lblUpdate.TabIndex = 7
        Me.lblUpdate.Text = "Check for Updates"
        Me.lblUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lvTracks
        '
        Me.lvTracks.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colName, Me.colArtist, Me.colAlbum, Me.colSize, Me.colPlayCount, Me.colLength, Me.colKBits, Me.colLocation, Me.colBitRate, Me.colTotalTime})
        Me.lvTracks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvTracks.FullRowSelect = True
        Me.lvTracks.HideSelection = False
        Me.lvTracks.Location = New System.Drawing.Point(0, 84)
        Me.lvTracks.MultiSelect = True
        Me.lvTracks.Name = "lvTracks"
        Me.lvTracks.Size = New System.Drawing.Size(800, 416)
        Me.lvTracks.TabIndex = 1
        Me.lvTracks.UseCompatibleStateImageBehavior = False
        Me.lvTracks.View = System.Windows.Forms.View.Details
        '
        'colName
        '
        Me.colName.Text = "Name"
        Me.colName.Width = 160
        '
        'colArtist
        '
        Me.colArtist.Text = "Artist"
        Me.colArtist.Width = 120
        '
        'colAlbum
        '
        Me.colAlbum.Text = "Album"
        Me.colAlbum.Width = 120
        '
        'colSize
        '
        Me.colSize.Text = "Size"
        Me.colSize.Width = 80
        '
        'colPlayCount
        '
        Me.colPlayCount.Text = "Play Count"
        Me.colPlayCount.Width = 70
        '
        'colLength
        '
        Me.colLength.Text = "Length"
        Me.colLength.Width = 60
        '
        'colKBits
        '
        Me.colKBits.Text = "KBits"
        Me.colKBits.Width = 70
        '
        'colLocation
        '
        Me.colLocation.Text = "Location"
        Me.colLocation.Width = 250
        '
        'colBitRate
        '
        Me.colBitRate.Text = "Bit Rate"
        Me.colBitRate.Width = 0
        '
        'colTotalTime
        '
        Me.colTotalTime.Text = "Total Time"
        Me.colTotalTime.Width = 0
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.lvTracks)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Duplicates Cleaner"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnScan As ImageButton
    Friend WithEvents lblScan As System.Windows.Forms.Label
    Friend WithEvents btnRemove As ImageButton
    Friend WithEvents lblRemove As System.Windows.Forms.Label
    Friend WithEvents btnPreferences As ImageButton
    Friend WithEvents lblPreferences As System.Windows.Forms.Label
    Friend WithEvents btnUpdate As ImageButton
    Friend WithEvents lblUpdate As System.Windows.Forms.Label
    Friend WithEvents lvTracks As System.Windows.Forms.ListView
    Friend WithEvents colName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colArtist As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAlbum As System.Windows.Forms.ColumnHeader
    Friend WithEvents colSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents colPlayCount As System.Windows.Forms.ColumnHeader
    Friend WithEvents colLength As System.Windows.Forms.ColumnHeader
    Friend WithEvents colKBits As System.Windows.Forms.ColumnHeader
    Friend WithEvents colLocation As System.Windows.Forms.ColumnHeader
    Friend WithEvents colBitRate As System.Windows.Forms.ColumnHeader
    Friend WithEvents colTotalTime As System.Windows.Forms.ColumnHeader

End Class
