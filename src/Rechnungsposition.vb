' Holds one invoice line, chosen by constructor: an article line with gross and derived net
' prices, an empty or dashed separator line, or a subtotal line. Article prices are stored as
' gross and turned into net values by CalculatePrices, which ChangeTaxes reruns.
Imports HelpersSmallEd

Public Class RechnungsPosition
    Public Property _Amount As Double
    Public Property _EANCode As String
    Public Property _ArtNo As String
    Public Property _Name As String
    Public Property _PriceBrutto As Double
    Public Property _PriceNetto As Double
    Public Property _TotalPriceBrutto As Double
    Public Property _TotalPriceNetto As Double
    Public Property _Tax As Double
    Public Property _EmptyLine As Boolean
    Public Property _DrawLine As Boolean
    Public Property _Subtotal As Boolean
    ''' <summary>
    ''' Amount and Price fall back to 1 and 0 when empty, but Tax is converted without a check, so
    ''' CDbl throws on empty or non-numeric tax text; conversions follow the current culture.
    ''' </summary>
    Public Sub New(ByVal Amount As String, ByVal EANCode As String, ByVal ArtNo As String, ByVal Name As String, ByVal Price As String, ByVal Tax As String)
        If Amount.IsEmpty Then
            _Amount = 1
        Else
            _Amount = CDbl(Amount)
        End If
        _EANCode = EANCode
        _ArtNo = ArtNo
        _Name = Name
        If Price.IsEmpty Then
            _PriceBrutto = 0
        Else
            _PriceBrutto = CDbl(Price)
        End If
        _Tax = CDbl(Tax)
        CalculatePrices()
    End Sub
    ''' <summary>
    ''' True gives a blank line, False a line whose name is a row of dashes; the DrawLine argument
    ''' itself is not read.
    ''' </summary>
    Public Sub New(ByVal EmptyItem As Boolean, ByVal DrawLine As Boolean)
        If EmptyItem Then
            _EmptyLine = True
        Else
            _DrawLine = True
            _Name = "---------------------------------------"
        End If
    End Sub
    ''' <summary>
    ''' Only SubTotalValue is used; the Boolean just selects this overload over the separator one.
    ''' </summary>
    Public Sub New(ByVal SubTotal As Boolean, ByVal SubTotalValue As Double)
        _Subtotal = True
        _TotalPriceBrutto = SubTotalValue
        _Name = "Zwischensumme:"
    End Sub
    Public Sub CalculatePrices()
        ' E.g. 3 units at 10.70 gross with tax 7: total gross 32.10, unit net 10.70 / 107 * 100 =
        ' 10.00, total net 30.00.
        _TotalPriceBrutto = _Amount * _PriceBrutto
        _PriceNetto = _PriceBrutto / (_Tax + 100) * 100
        _TotalPriceNetto = _Amount * _PriceNetto
    End Sub
    Public Sub ChangeTaxes(ByVal Tax As Double)
        _Tax = Tax
        CalculatePrices()
    End Sub
End Class
