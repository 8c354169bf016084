Public Class UCEinstellungen

    ''' <summary>
    ''' Zentrale clickbehandlungs routine für alle Buttons
    ''' </summary>
    Private Sub BTN_Click(sender As Object, e As EventArgs) Handles BTNPfadAendern.Click, BTNSoundGefundenSpielen.Click, BTNSoundNichtGefundenSpielen.Click

        Select Case True
            Case sender Is BTNPfadAendern
                ChangexmlPath()
            Case sender Is BTNSoundGefundenSpielen
                ' The list text is bound to this setting, so the cue shown there is the one
                ' played.
                ModGlobalerCode.PlaySound(True, My.Settings.SoundEANGefunden)
            Case sender Is BTNSoundNichtGefundenSpielen
                ModGlobalerCode.PlaySound(True, My.Settings.SoundEANNichtGefunden)
        End Select
    End Sub

    Private Sub ChangexmlPath()
#Disable Warning CA2000
        Using folderdialog As New FolderBrowserDialog
#Enable Warning CA2000 ' Objekte verwerfen, bevor der Gültigkeitsbereich verloren geht
            If folderdialog.ShowDialog = DialogResult.OK Then
                Dim di As New IO.DirectoryInfo(folderdialog.SelectedPath)
                ' The bound text box shows the new path at once (Mono needs ReadValue for it);
                ' Cancel leaves the old path unchanged.
                My.Settings.xmlPfad = di.FullName
                TBxmlPfad.DataBindings("Text").ReadValue()
            End If
        End Using
    End Sub

End Class
