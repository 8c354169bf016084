Public Class UCInventur
    Public Event SaveInventoryData()
    Public Event ExitInventoryMode()
    Public Property _FileName As String

    Public Sub Buttonpressed(e As KeyPressEventArgs)
    End Sub
End Class
