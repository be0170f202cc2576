''' <summary>
''' Modal preferences dialog: on Load it copies the shared PrefSettings.pref values into its
''' controls, and only OK copies them back through ApplyChanges, while Cancel closes without
''' writing. CheckBox4 together with RadioButton1 and RadioButton2 stores one size option, saved as
''' either exact or approximate size, and ckRecycle is enabled only while ckDelete is checked.
''' </summary>
Public Class Preferences

    Private Sub ApplyChanges()
        With PrefSettings.pref
            .prefShowWelcome = ckWelcome.Checked
            .prefUpdate = ckUpdates.Checked
            .prefDeleteTrackFile = ckDelete.Checked
            .prefMoveToTrash = ckRecycle.Checked
            .prefInMemory = ckInMemory.Checked
            .prefUseName = CheckBox1.Checked
            .prefUseArtist = CheckBox2.Checked
            .prefUseAlbum = CheckBox3.Checked
            ' The size option counts only when CheckBox4 is on, and the selected radio button
            ' decides between exact and approximate, so at most one of them is true.
            .prefUseSizeApprox = CheckBox4.Checked And RadioButton2.Checked
            .prefUseSizeExact = CheckBox4.Checked And RadioButton1.Checked
            ' Approximate size is not counted here, so choosing only CheckBox4 with RadioButton2
            ' still forces prefUseName on.
            If Not .prefUseName And Not .prefUseArtist And Not .prefUseAlbum And Not .prefUseSizeExact Then
                .prefUseName = True
            End If
            .prefiTunesXMLFile = FolderBrowseTextBox1.SelectedPath
        End With
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ApplyChanges()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Preferences_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.Parent IsNot Nothing Then
            Me.CenterToParent()
        Else
            Me.CenterToScreen()
        End If
        With PrefSettings.pref
            ckWelcome.Checked = .prefShowWelcome
            ckUpdates.Checked = .prefUpdate
            ckDelete.Checked = .prefDeleteTrackFile
            ckRecycle.Checked = .prefMoveToTrash
            ' Set here too, because assigning ckDelete an unchanged value raises no CheckedChanged
            ' event.
            ckRecycle.Enabled = ckDelete.Checked
            ckInMemory.Checked = .prefInMemory
            CheckBox1.Checked = .prefUseName
            CheckBox2.Checked = .prefUseArtist
            CheckBox3.Checked = .prefUseAlbum
            CheckBox4.Checked = .prefUseSizeExact Or .prefUseSizeApprox
            RadioButton1.Checked = .prefUseSizeExact
            RadioButton2.Checked = .prefUseSizeApprox
            FolderBrowseTextBox1.SelectedPath = .prefiTunesXMLFile
        End With
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        ' Turning on the size option with neither radio button selected defaults to exact and
        ' writes that to the preferences at once.
        If CheckBox4.Checked = True AndAlso RadioButton1.Checked = False And RadioButton2.Checked = False Then
            RadioButton1.Checked = True
            PrefSettings.pref.prefUseSizeExact = True
        End If
    End Sub

    Private Sub ckDelete_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckDelete.CheckedChanged
        ckRecycle.Enabled = ckDelete.Checked
    End Sub
End Class
