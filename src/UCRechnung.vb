Public Class UCRechnung
    Public Sub SetTaxes()
    End Sub

    Public Sub GetInstalledPrinters()
    End Sub
End Class
