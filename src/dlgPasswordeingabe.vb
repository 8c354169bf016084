''' <summary>
''' Asks for a password. OK stores the text box content in _Password and closes with
''' DialogResult.OK. Cancel closes with DialogResult.Cancel and leaves _Password unchanged.
''' </summary>
Public Class dlgPasswordeingabe
    ''' <summary>
    ''' Das eingegebene Passwort, gesetzt mit OK.
    ''' </summary>
    Public Property _Password As String = String.Empty

    Private Sub BTN_Click(sender As Object, e As EventArgs) Handles BTNOK.Click, BTNAbbrechen.Click
        Select Case True
            Case sender Is BTNOK
                _Password = TBPasswort.Text
                DialogResult = DialogResult.OK
            Case sender Is BTNAbbrechen
                DialogResult = DialogResult.Cancel
        End Select
        Close()
    End Sub
End Class
