Public Class UCKundenbestellung
    Public Property _BSFilteredBySupplierIsActivated As Boolean
End Class
