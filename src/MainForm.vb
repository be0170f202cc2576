''' <summary>
''' The main window: the toolbar of image buttons over the list of duplicate tracks.
''' </summary>
Public Class MainForm

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If PrefSettings.pref.prefUpdate Then
            SplashScreen1.updateInitalizeText("Checking for updates...")
            CheckForUpdateDialog.checkForUpdates(Me)
        End If

        SplashScreen1.updateInitalizeText("Starting...")
        If PrefSettings.pref.prefShowWelcome Then
            MessageBox.Show("Welcome!" & vbCrLf & vbCrLf & _
                            "1. Click Preferences, choose the library XML file and the conditions that make two tracks duplicates." & vbCrLf & _
                            "2. Click Scan to list the duplicate tracks, each group together." & vbCrLf & _
                            "3. Select the tracks to drop and click Remove.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub btnPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreferences.Click
        Dim dlg As New Preferences
        If dlg.ShowDialog(Me) = DialogResult.OK Then
            My.Settings.Save()
        End If
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Dim dlg As New CheckForUpdateDialog
        dlg.ShowDialog(Me)
    End Sub

End Class
