''' <summary>
''' Tests of the Preferences dialog that set its controls directly, click its buttons and then read
''' the saved values back through PrefSettings.pref. Every test first calls Reset, and most call it
''' again at the end, because all tests share the same stored settings.
''' </summary>
Public Class PreferencesTests

    ''' <summary>
    ''' Show is used instead of ShowDialog so the call returns at once, letting the test change
    ''' controls and click buttons while the dialog is open; the caller disposes it with Using.
    ''' </summary>
    Private Shared Function OpenPreferences() As Preferences
        Dim dlg As New Preferences
        dlg.Show()
        Return dlg
    End Function

    <Fact>
    Public Sub OkSavesTheChoicesAndNoConditionMeansName()
        PrefSettings.pref.Reset()
        Using dlg As Preferences = OpenPreferences()
            dlg.CheckBox1.Checked = False
            dlg.CheckBox2.Checked = False
            dlg.CheckBox3.Checked = False
            dlg.CheckBox4.Checked = False
            dlg.ckDelete.Checked = True
            ' The path given here is expected back as prefiTunesXMLFile once OK is clicked.
            dlg.FolderBrowseTextBox1.SelectedPath = "/tmp/Library.xml"
            dlg.OK_Button.PerformClick()
            Assert.Equal(DialogResult.OK, dlg.DialogResult)
        End Using
        ' Save then Reload sends the values through the stored user settings, so the assertions
        ' check what persists rather than only what is held in memory.
        PrefSettings.pref.Save()
        PrefSettings.pref.Reload()
        With PrefSettings.pref
            ' With all four condition boxes cleared, OK is expected to fall back to matching by
            ' name alone.
            Assert.True(.prefUseName)
            Assert.False(.prefUseArtist Or .prefUseAlbum Or .prefUseSizeExact Or .prefUseSizeApprox)
            Assert.True(.prefDeleteTrackFile)
            Assert.Equal("/tmp/Library.xml", .prefiTunesXMLFile)
        End With
        PrefSettings.pref.Reset()
    End Sub

    <Fact>
    Public Sub CancelKeepsTheSavedValues()
        PrefSettings.pref.Reset()
        Using dlg As Preferences = OpenPreferences()
            ' After Reset the defaults are expected to have the size condition checked with
            ' RadioButton1 selected.
            Assert.True(dlg.CheckBox4.Checked And dlg.RadioButton1.Checked)
            dlg.CheckBox1.Checked = False
            dlg.ckInMemory.Checked = True
            dlg.Cancel_Button.PerformClick()
        End Using
        Assert.True(PrefSettings.pref.prefUseName)
        Assert.False(PrefSettings.pref.prefInMemory)
    End Sub

    <Fact>
    Public Sub SizeWithNoModeBecomesExactAndDeleteEnablesRecycleBin()
        PrefSettings.pref.Reset()
        ' Turning exact size off first sets up the case of size checked with no mode chosen.
        PrefSettings.pref.prefUseSizeExact = False
        Using dlg As Preferences = OpenPreferences()
            Assert.False(dlg.ckRecycle.Enabled)
            dlg.ckDelete.Checked = True
            Assert.True(dlg.ckRecycle.Enabled)
            dlg.RadioButton1.Checked = False
            ' Checking size with no mode is expected to select RadioButton1 and write
            ' prefUseSizeExact at once, before any OK.
            dlg.CheckBox4.Checked = True
            Assert.True(dlg.RadioButton1.Checked)
            Assert.True(PrefSettings.pref.prefUseSizeExact)
        End Using
        PrefSettings.pref.Reset()
    End Sub

End Class
