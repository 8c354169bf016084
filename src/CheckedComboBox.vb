Public Class CheckedComboBox
    Inherits CheckedListBox

    Public Sub Clear()
    End Sub
End Class
