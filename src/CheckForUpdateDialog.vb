' Checks a remote feed for a newer release and shows the result in this dialog. StartCheckUpdates
' runs checkUpdate on a new worker thread. That thread probes connectivity, reads the feed's first
' enclosure element and compares its version with the running assembly, then raises UpdateSuccess
' or UpdateFailed. The handlers switch back to the UI thread before touching controls, and results
' reach them through shared fields. A manual check starts when the dialog is shown, while an
' auto-check through checkForUpdates starts before any window exists and shows the dialog only
' when a newer version is found.
Imports System.Net
Imports System.Xml
Imports System.Threading

Public Class CheckForUpdateDialog

    Private Shared newAvailable As Boolean = False
    Private Shared downloadURL As String = ""
    Private Shared updateMessage As String = ""
    Private Shared errorMessage As String = ""

    Shared configUrl As String = My.Settings.updateConfigUrl
    ''' <summary>
    ''' Chooses the auto-check path in both result handlers and in the Shown handler;
    ''' checkForUpdates sets it to True.
    ''' </summary>
    Public Shared isAutoCheck As Boolean = False
    ''' <summary>
    ''' Form used to reach the UI thread during an auto-check, when the dialog itself has no window
    ''' handle yet.
    ''' </summary>
    Private Shared modalParent As Form = Nothing

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub checkUpdate()

        ' Cleared first, so a result from an earlier run is never reported for this one.
        newAvailable = False
        If (IsConnectionAvailable()) Then
            Try
                Dim updateRequest As WebRequest = WebRequest.Create(configUrl)
                Dim updateResponse As WebResponse = updateRequest.GetResponse()
                Dim updateStream As New IO.StreamReader(updateResponse.GetResponseStream)
                Dim updateVersion As String = Nothing
                Dim fileSize As String = Nothing
                ' Reading stops at the first start element named enclosure, so any later ones are
                ' ignored. A missing attribute comes back as Nothing, which the check below treats
                ' as no update.
                Using xmlObj = New XmlTextReader(updateStream)
                    Do While (xmlObj.Read())
                        If xmlObj.IsStartElement Then
                            If xmlObj.Name = "enclosure" Then

                                ' Response XML
                                ' <item>
                                '    <title>
                                '        <enclosure url="https://www.belvato.com/download/iTunes_Duplicates_Cleaner.zip"
                                '            sparkle:version="1.7.8" 
                                '            length="2419584" 
                                '            type="application/octet-stream"/>
                                '    </title>
                                ' </item>

                                downloadURL = xmlObj.GetAttribute("url")
                                updateVersion = xmlObj.GetAttribute("sparkle:version")
                                fileSize = xmlObj.GetAttribute("length")
                                Exit Do
                            End If
                        End If
                    Loop
                End Using
                updateResponse.Close()
                updateStream.Close()

                Dim updateAvailable As Boolean = False

                ' All three attributes must be present; otherwise the check still ends in
                ' UpdateSuccess, with no update reported.
                If (Len(downloadURL) > 0 And Not updateVersion Is Nothing And Not fileSize Is Nothing) Then
                    Dim versionParts() As String = Split(updateVersion, ".")
                    ' Four slots, matching Major.Minor.Build.Revision. Missing parts stay 0 and
                    ' parts beyond the fourth are ignored, while a non-numeric part throws and is
                    ' reported through UpdateFailed.
                    Dim numberParts(3) As Integer
                    For i As Integer = 0 To Math.Min(versionParts.Length, numberParts.Length) - 1
                        numberParts(i) = Convert.ToInt32(versionParts(i))
                    Next

                    If (numberParts(0) > My.Application.Info.Version.Major) Then
                        updateAvailable = True
                    ElseIf (numberParts(0) = My.Application.Info.Version.Major) Then
                        If (numberParts(1) > My.Application.Info.Version.Minor) Then
                            updateAvailable = True
                        ElseIf (numberParts(1) = My.Application.Info.Version.Minor) Then
                            If (numberParts(2) > My.Application.Info.Version.Build) Then
                                updateAvailable = True
                            ElseIf (numberParts(2) = My.Application.Info.Version.Build) Then
                                If (numberParts(3) > My.Application.Info.Version.Revision) Then
                                    updateAvailable = True
                                End If
                            End If
                        End If
                    End If
                End If

                If updateAvailable Then
                    updateMessage = String.Format("New version {0} is available", updateVersion)
                    newAvailable = True
                End If

                ' Raised whether or not a newer version exists, because success means only that
                ' the check completed; newAvailable tells the handler which case it is.
                RaiseEvent UpdateSuccess()

            Catch ex As Exception
                ' A failed fetch or parse is reported as a failure, with its reason.
                errorMessage = "Failed to check updates. " & ex.Message
                RaiseEvent UpdateFailed()
            End Try
        Else
            errorMessage = "Failed to check updates. Please make sure that you have no availabe internet connection."
            RaiseEvent UpdateFailed()

        End If

    End Sub

    Public Event UpdateSuccess()

    Public Event UpdateFailed()

    Private Delegate Sub delegateSub()

    ''' <summary>
    ''' Invoke re-enters this method on the UI thread and blocks the worker until it returns. An
    ''' auto-check's dialog has no window yet, so it re-enters through the form given to
    ''' checkForUpdates.
    ''' </summary>
    Private Sub OnUpdateSuccess() Handles Me.UpdateSuccess

        If (Me.InvokeRequired) Then
            Me.Invoke(New delegateSub(AddressOf Me.OnUpdateSuccess))
        ElseIf (isAutoCheck AndAlso modalParent.InvokeRequired) Then
            modalParent.Invoke(New delegateSub(AddressOf Me.OnUpdateSuccess))
        Else

            ' Without a download URL, the download and info controls are hidden and only the
            ' message is shown.
            If (newAvailable) Then
                If downloadURL = "" Then
                    btnDownload.Visible = False
                    btnInfo.Visible = False
                    txtInfo.Visible = False
                Else
                    btnDownload.Visible = True
                    txtInfo.Text = "* This is feature first" & vbCrLf & "* This is second new feature"

                End If
                message.Text = updateMessage
            Else
                message.Text = String.Format("You have the latest version of {0} installed on you computer now.", _
                                             Application.ProductName)
            End If

            message.Visible = True
            ProgressBar1.Visible = False

            ' An auto-check closes silently when nothing is newer and opens the dialog modally
            ' only for an update. Because ShowDialog is reached through Invoke, the call does not
            ' return until the user closes the dialog.
            If (isAutoCheck) Then
                If (Not newAvailable) Then
                    Me.Close()
                    Exit Sub
                Else
                    Me.StartPosition = FormStartPosition.CenterScreen
                    Me.ShowDialog()
                End If
            End If
        End If
    End Sub

    Private Sub OnUpdateFailed() Handles Me.UpdateFailed
        If (Me.InvokeRequired) Then
            Me.Invoke(New delegateSub(AddressOf Me.OnUpdateFailed))
        ElseIf (isAutoCheck AndAlso modalParent.InvokeRequired) Then
            modalParent.Invoke(New delegateSub(AddressOf Me.OnUpdateFailed))
        Else
            btnDownload.Visible = False
            message.Visible = True
            message.Text = errorMessage

            ProgressBar1.Visible = False

            ' A failed auto-check is not shown to the user; the dialog, which was never displayed,
            ' is simply closed.
            If (isAutoCheck) Then
                Me.Close()
            End If
        End If
    End Sub


    Private Function IsConnectionAvailable() As Boolean
        Dim uriString As String = My.Settings.connectionCheckUrl

        ' Probe request to the configured connectivity URL. Any exception from GetResponse,
        ' including one thrown for an error status, counts as no connection.
        Dim reqFP As WebRequest = WebRequest.Create(New Uri(uriString))

        Try
            Dim rspFP As WebResponse = reqFP.GetResponse()
            rspFP.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub StartCheckUpdates()
        ' A new thread per call keeps the network requests off the UI thread, and results come
        ' back only through the two events.
        Dim _thread As New Thread(AddressOf Me.checkUpdate)
        _thread.Start()
    End Sub

    Private Sub CheckForUpdateDialog_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' An auto-check has already started its thread before ShowDialog, so Shown must not start
        ' a second one.
        If (Not isAutoCheck) Then
            StartCheckUpdates()
        End If

    End Sub

    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click
        If (downloadURL.Length > 0) Then
            RegisterManager.NavigateURL(downloadURL)
        End If
        Me.Close()
    End Sub


    ''' <summary>
    ''' Creates the dialog without showing it and records parent for marshalling. isAutoCheck is set
    ''' before the worker starts, so the handlers take the auto-check path.
    ''' </summary>
    Public Shared Sub checkForUpdates(ByRef parent As Form)
        modalParent = parent
        Dim dlg As CheckForUpdateDialog = New CheckForUpdateDialog
        isAutoCheck = True
        dlg.StartCheckUpdates()
    End Sub

    Private Sub CheckForUpdateDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The checkbox mirrors the prefUpdate preference: it is read here and written back and
        ' saved on every close.
        CheckBox1.Checked = PrefSettings.pref.prefUpdate
    End Sub

    Private Sub CheckForUpdateDialog_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        PrefSettings.pref.prefUpdate = CheckBox1.Checked
        My.Settings.Save()
    End Sub


End Class
