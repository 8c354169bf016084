' Moves inventory rows between the DtsMat Inventur table and Excel workbooks through EPPlus, in
' the direction set by the constructor used. For export, StartExport selects the rows whose Menge
' is above zero. A worker task then writes a header, one line per row with gross and net values
' split by tax rate, a totals line and currency formats, and saves the workbook to the desktop.
' For import, Startimport opens the given workbook and, on a worker task, merges each sheet row
' into Inventur by article number and supplier. Both directions report percentages through
' ProgressReporter and announce start and end through StartEvent and FinishEvent.
Imports HelpersSmallEd
Imports OfficeOpenXml

Public Class InventurImportExport
    Event StartEvent(ByVal Text As String)
    Event FinishEvent(ByVal Text As String)
    ''' <summary>
    ''' Exposed as the concrete Progress so callers can handle ProgressChanged; reports are posted
    ''' to the synchronization context captured when this instance is created.
    ''' </summary>
    Public ReadOnly ProgressReporter As New Progress(Of Integer)
    ''' <summary>
    ''' Same object seen through IProgress, because Progress exposes Report only as an explicit
    ''' interface implementation.
    ''' </summary>
    Private ReadOnly AbstractProgressReporter As IProgress(Of Integer) = ProgressReporter
    Private _Dts As DtsMat
    Private _SettingsRow As DtsMat.EinstellungRow
    ''' <summary>
    ''' Counts processed import rows for progress and the final message; it is not reset, so a
    ''' second import on the same instance keeps counting from the first.
    ''' </summary>
    Private _ImportedItems As Integer

    Private _Filename As String
    Private _ItemsWithAmount As EnumerableRowCollection(Of DtsMat.InventurRow)
    ''' <summary>
    ''' Running sums filled by CalculateAndWriteTotals and written by WriteTotalSums; they start at
    ''' zero and are not reset, so each export adds to the sums of earlier exports on the same
    ''' instance.
    ''' </summary>
    Private _BrutTotal As Double
    Private _NetTotal As Double
    Private _BrutFullTax As Double
    Private _BrutHalfTax As Double
    Private _NetFullTax As Double
    Private _NetHalfTax As Double

    Private _ImportFilePath As String

    ''' <summary>
    ''' Sheet columns are 1-based and shared by export and import, so an exported workbook reads
    ''' back with the same layout; column 5, the purchase price, has no field and is only written on
    ''' export.
    ''' </summary>
    Private _ColArtNr As Integer = 1
    Private _ColEAN As Integer = 2
    Private _ColName As Integer = 3
    Private _ColName2 As Integer = 4
    Private _ColRetailPrice As Integer = 6
    Private _ColTaxes As Integer = 7
    Private _ColSupplier As Integer = 8
    Private _ColAmount As Integer = 9

    ''' <summary>
    ''' Export constructor: SettingsRow supplies the tax rates for headers and net values, and only
    ''' the bare file name is kept, e.g. C:\data\Inventur.dat becomes Inventur.
    ''' </summary>
    Sub New(ByVal Dts As DtsMat, ByVal SettingsRow As DtsMat.EinstellungRow, ByVal Filename As String)
        _Dts = Dts
        _SettingsRow = SettingsRow
        _Filename = System.IO.Path.GetFileNameWithoutExtension(Filename)
    End Sub
    ''' <summary>
    ''' Import constructor; it leaves _SettingsRow and _Filename unset, and the export path reads
    ''' both.
    ''' </summary>
    Sub New(ByVal ImportFilePath As String, ByVal dts As DtsMat)
        _Dts = dts
        _ImportFilePath = ImportFilePath
    End Sub
    Private Sub GetItemsWithAmount()
        ' Deferred query, evaluated anew on each enumeration: once by Count and once by WriteData,
        ' both on the worker task.
        _ItemsWithAmount = _Dts.Inventur.Where(Function(z) z.Menge > 0)
    End Sub
    Private Sub ExportCountedItemsToExcel()
        Using Package As New ExcelPackage
            Package.Workbook.Properties.Created = Date.Now
            Dim worksheet = Package.Workbook.Worksheets.Add("Seite 1")
            WriteHeader(worksheet)
            ' WriteData returns the row after the last data row, so adding one leaves a blank row
            ' before the totals; with 3 items data fills rows 2 to 4, WriteData returns 5 and
            ' totals go to row 6.
            Dim ArticleAmount = WriteData(worksheet, _ItemsWithAmount.Count)
            WriteTotalSums(worksheet, ArticleAmount + 1)
            FormatColumns(worksheet, ArticleAmount + 1)
            Dim file As New IO.FileInfo($"{Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)}\{_Filename} Export.xlsx")
            Package.SaveAs(file)
        End Using
    End Sub
    Private Sub WriteHeader(ByVal worksheet As ExcelWorksheet)
        Dim header As String
        ' Columns 1 to 9 match the data fields, and 10 to 15 hold the gross and net figures from
        ' CalculateAndWriteTotals, with the configured full and reduced rates in their headers.
        For counter = 1 To 15
            Select Case counter
                Case 1
                    header = "Art.Nr."
                Case 2
                    header = "EAN"
                Case 3
                    header = "Name"
                Case 4
                    header = "Zusatz"
                Case 5
                    header = "Einkaufspreis"
                Case 6
                    header = "Verkaufspreis"
                Case 7
                    header = "Steuer"
                Case 8
                    header = "Lieferant"
                Case 9
                    header = "Menge"
                Case 10
                    header = "Brutto gesamt"
                Case 11
                    header = $"Brutto {_SettingsRow.VolleSteuer}%"
                Case 12
                    header = $"Brutto {_SettingsRow.ErmaessigteSteuer}%"
                Case 13
                    header = "Netto gesamt"
                Case 14
                    header = $"Netto {_SettingsRow.VolleSteuer}%"
                Case 15
                    header = $"Netto {_SettingsRow.ErmaessigteSteuer}%"
            End Select
            worksheet.Cells(1, counter).Value = header
        Next
    End Sub
    Private Function WriteData(ByVal worksheet As ExcelWorksheet, ByVal articleamount As Integer) As Integer
        Dim rowcounter = 2
        For Each item As DtsMat.InventurRow In _ItemsWithAmount
            worksheet.Cells(rowcounter, _ColArtNr).Value = item.ArtNr
            worksheet.Cells(rowcounter, _ColEAN).Value = item.EAN
            worksheet.Cells(rowcounter, _ColName).Value = item.Name1
            worksheet.Cells(rowcounter, _ColName2).Value = item.Zusatz
            worksheet.Cells(rowcounter, 5).Value = item.Einkaufspreis
            worksheet.Cells(rowcounter, _ColRetailPrice).Value = item.Verkaufspreis
            worksheet.Cells(rowcounter, _ColTaxes).Value = item.Steuer
            worksheet.Cells(rowcounter, _ColSupplier).Value = item.EXPLieferant
            worksheet.Cells(rowcounter, _ColAmount).Value = item.Menge

            CalculateAndWriteTotals(worksheet, item, rowcounter)

            rowcounter += 1
            ' After the increment rowcounter - 2 equals the rows written, so 4 items report 25,
            ' 50, 75 and 100; with no items the body never runs and the division is never reached.
            AbstractProgressReporter.Report((rowcounter - 2) * 100 / articleamount)
        Next

        Return rowcounter
    End Function
    Private Sub CalculateAndWriteTotals(ByVal worksheet As ExcelWorksheet, ByVal item As DtsMat.InventurRow, ByVal rowcounter As Integer)
        Dim ColumnCounter = 0
        ' Gross is quantity times retail price; net is gross divided by (100 + rate) times 100,
        ' e.g. 2 units at 11.90 with a rate of 19 give 23.80 gross and 20.00 net.
        Dim BrutItem = item.Menge * Convert.ToDouble(item.Verkaufspreis)
        _BrutTotal += BrutItem
        worksheet.Cells(rowcounter, 10).Value = BrutItem
        Dim NettoItem As Double
        ' Only an exact match with the full rate counts as full tax; every other rate, including
        ' 0, is computed and summed as reduced.
        If item.Steuer = _SettingsRow.VolleSteuer Then
            NettoItem = (item.Menge * Convert.ToDouble(item.Verkaufspreis)) / (100 + _SettingsRow.VolleSteuer) * 100
            _BrutFullTax += BrutItem
            _NetFullTax += NettoItem
            ColumnCounter = 11
        Else
            NettoItem = (item.Menge * Convert.ToDouble(item.Verkaufspreis)) / (100 + _SettingsRow.ErmaessigteSteuer) * 100
            _BrutHalfTax += BrutItem
            _NetHalfTax += NettoItem
            ColumnCounter = 12
        End If
        _NetTotal += NettoItem
        worksheet.Cells(rowcounter, 13).Value = NettoItem
        worksheet.Cells(rowcounter, ColumnCounter).Value = BrutItem
        ' Moves from gross column 11 or 12 to its net counterpart 14 or 15.
        ColumnCounter += 3
        worksheet.Cells(rowcounter, ColumnCounter).Value = NettoItem
    End Sub
    Private Sub WriteTotalSums(ByVal worksheet As ExcelWorksheet, ByVal Rowcounter As Integer)
        worksheet.Cells(Rowcounter, 9).Value = "gesamt"
        worksheet.Cells(Rowcounter, 10).Value = _BrutTotal
        worksheet.Cells(Rowcounter, 11).Value = _BrutFullTax
        worksheet.Cells(Rowcounter, 12).Value = _BrutHalfTax
        worksheet.Cells(Rowcounter, 13).Value = _NetTotal
        worksheet.Cells(Rowcounter, 14).Value = _NetFullTax
        worksheet.Cells(Rowcounter, 15).Value = _NetHalfTax
    End Sub
    Private Sub FormatColumns(ByVal worksheet As ExcelWorksheet, ByVal Rowcounter As Integer)
        For cellcounter = 5 To 6
            ' Ranges start at row 1 and end at the totals row, so the totals get the currency
            ' format too; header text is not affected by a number format.
            worksheet.Cells(1, cellcounter, Rowcounter, cellcounter).Style.Numberformat.Format = "#,##0.00 €"
        Next
        For cellcounter = 10 To 15
            worksheet.Cells(1, cellcounter, Rowcounter, cellcounter).Style.Numberformat.Format = "#,##0.00 €"
        Next
        ' Sizes all used columns after values and formats are set, so widths fit the formatted
        ' text.
        worksheet.Cells(worksheet.Dimension.Address).AutoFitColumns()
    End Sub

    Private Sub ImportDataFromFile(ByVal worksheet As ExcelWorksheet)
        ' Row 1 is the header, so rows 2 to LastRow are data, and LastRow - 1 is used below as the
        ' data row count.
        Dim LastRow = worksheet.Dimension.End.Row
        For counter = 2 To LastRow
#Region "ungültige Artikel"
#Region "keine Artikelnummer"

            Dim ArtNr = ""
            If worksheet.Cells(counter, _ColArtNr).Value IsNot Nothing Then
                ArtNr = worksheet.Cells(counter, _ColArtNr).Value.ToString
            End If

#End Region
#Region "kein Lieferant"
            Dim Supplier = ""
            If worksheet.Cells(counter, _ColSupplier).Value IsNot Nothing Then
                Supplier = worksheet.Cells(counter, _ColSupplier).Value.ToString
            End If
#End Region

            Dim Amount As Integer = 0
            If worksheet.Cells(counter, _ColAmount).Value IsNot Nothing Then
                ' TryParse leaves Amount at 0 for text that is not a whole number, such as 2.5.
                Integer.TryParse(worksheet.Cells(counter, _ColAmount).Value.ToString, Amount)
            End If
#End Region

            Dim Item As DtsMat.InventurRow = Nothing
            ' Rows with an empty article number or supplier are never merged and always take the
            ' new item path.
            If ArtNr.IsNotEmpty AndAlso Supplier.IsNotEmpty Then
                ' Linear scan; the first row with the same article number and supplier wins, so
                ' repeated lines in the file add up on one row.
                For Each _item In _Dts.Inventur
                    If _item.ArtNr = ArtNr AndAlso _item.EXPLieferant = Supplier Then
                        'Artikel bereits vorhanden
                        Item = _item
                        Exit For
                    End If
                Next
            End If

            If Item IsNot Nothing Then 'Artikel vorhanden
                IncreaseItemAmount(Item, Amount)
            Else 'Artikel noch nicht vorhanden
                Dim EAN = ""
                If worksheet.Cells(counter, _ColEAN).Value IsNot Nothing Then
                    EAN = worksheet.Cells(counter, _ColEAN).Value.ToString
                End If
                Dim Name1 = ""
                If worksheet.Cells(counter, _ColName).Value IsNot Nothing Then
                    Name1 = worksheet.Cells(counter, _ColName).Value.ToString
                Else
                    ' A new item needs a name; rows without one are skipped without counting in
                    ' _ImportedItems or progress, so progress can end below 100.
                    Continue For
                End If
                Dim Name2 = ""
                If worksheet.Cells(counter, _ColName2).Value IsNot Nothing Then
                    Name2 = worksheet.Cells(counter, _ColName2).Value.ToString
                End If
                Dim RetailPrice As Decimal = 0
                If worksheet.Cells(counter, _ColRetailPrice).Value IsNot Nothing Then
                    Decimal.TryParse(worksheet.Cells(counter, _ColRetailPrice).Value.ToString, RetailPrice)
                End If
                Dim Taxes = 0
                If worksheet.Cells(counter, _ColTaxes).Value IsNot Nothing Then
                    ' Tax must parse as a whole number; text such as 7.5 fails and leaves 0.
                    Integer.TryParse(worksheet.Cells(counter, _ColTaxes).Value.ToString, Taxes)
                End If
                AddNewItem(ArtNr, EAN, Name1, Name2, RetailPrice, Taxes, Supplier, Amount)
            End If
            Item = Nothing
            ' Counts merged and newly added rows alike.
            _ImportedItems += 1

            ' With LastRow 11 there are 10 data rows, so each counted row adds 10 percent.
            AbstractProgressReporter.Report((_ImportedItems * 100 / (LastRow - 1)))
        Next
    End Sub
    Private Sub IncreaseItemAmount(ByVal item As DtsMat.InventurRow, ByVal amount As Double)
        ' Adds to the existing Menge instead of replacing it, so importing the same file twice
        ' doubles the counts.
        item.Menge += amount
    End Sub
    Private Sub AddNewItem(ByVal ArtNr As String, ByVal EAN As String, ByVal Name1 As String, ByVal Name2 As String, ByVal RetailPrice As Decimal, ByVal Taxes As Integer, ByVal Supplier As String, ByVal Amount As Double)
        ' The new row has the table's schema but joins Inventur only once Rows.Add runs;
        ' Einkaufspreis is not set here.
        Dim Row = _Dts.Inventur.NewInventurRow
        Row.ArtNr = ArtNr
        Row.EAN = EAN
        Row.Name1 = Name1
        Row.Zusatz = Name2
        Row.Verkaufspreis = RetailPrice
        Row.Steuer = Taxes
        Row.EXPLieferant = Supplier
        Row.Menge = Amount
        _Dts.Inventur.Rows.Add(Row)
    End Sub

    Public Async Sub StartExport()
        RaiseEvent StartEvent("Export läuft")
        GetItemsWithAmount()
        Try
            ' The workbook is built off the calling thread; awaiting it brings its exceptions back
            ' into the Catch.
            Await Task.Run(Sub() ExportCountedItemsToExcel())
            ' After the Await the method resumes on the calling context, so handlers of both
            ' events run there.
            RaiseEvent FinishEvent("Export beendet")
        Catch ex As Exception
            RaiseEvent FinishEvent($"Export fehlgeschlagen: {ex.Message}")
        End Try
    End Sub
    Public Async Sub Startimport()
        Try
            ' The Await sits inside the Using so the package stays open until the worker task has
            ' finished reading the sheet.
            Using Package As New ExcelPackage(New IO.FileInfo(_ImportFilePath))

                ' Only the sheet at index 1 of the Worksheets collection is read; other sheets are
                ' ignored.
                Dim worksheet = Package.Workbook.Worksheets(1)
                RaiseEvent StartEvent("Import läuft")
                Await Task.Run(Sub() ImportDataFromFile(worksheet))

                ' The count covers merged and added rows, not rows skipped for lacking a name.
                RaiseEvent FinishEvent($"{_ImportedItems} Artikel importiert")
            End Using
        Catch ex As Exception
            RaiseEvent FinishEvent($"Import fehlgeschlagen: {ex.Message}")
        End Try
    End Sub

End Class
