''' <summary>
''' Eine Liste zum Ankreuzen (hier die Lieferanten einer Kundenbestellung).
''' </summary>
Public Class CheckedComboBox
    Inherits CheckedListBox

    ''' <summary>
    ''' Nimmt jedes Häkchen weg; für jedes gesetzte feuert ItemCheck.
    ''' </summary>
    Public Sub Clear()
        For Index As Integer = 0 To Items.Count - 1
            SetItemChecked(Index, False)
        Next
    End Sub
End Class
