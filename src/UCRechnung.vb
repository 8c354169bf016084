Imports System.Drawing.Printing

''' <summary>
''' Eine Rechnung aus Positionen (Artikel, Leerzeile, Linie, Zwischensumme), ihre Summen, die
''' Druckvorschau und der Druck auf einem gewählten Drucker.
''' </summary>
Public Class UCRechnung
#Region "Variables"
    ''' <summary>
    ''' Kept in display order; grid row indexes equal list indexes, which RemoveSelectedPosition
    ''' relies on.
    ''' </summary>
    Private ReadOnly _Positionen As New List(Of RechnungsPosition)
    ''' <summary>
    ''' Rates from the previous SetTaxes call; both start at 0.
    ''' </summary>
    Private _VolleSteuer As Integer
    Private _ErmaessigteSteuer As Integer
#End Region

#Region "Aufrufe von frmHaupt"
    ''' <summary>
    ''' Füllt CBSteuer mit den Sätzen der Einstellung; Artikelpositionen zu den Sätzen des letzten
    ''' Aufrufs wechseln auf den neuen Satz ihrer Art (brutto bleibt, netto ändert sich).
    ''' </summary>
    Public Sub SetTaxes()
        ' Only the first Einstellung row counts; without one, positions and the rate list stay
        ' unchanged.
        Dim Einstellung As DtsMat.EinstellungRow = DirectCast(BSMain.DataSource, DtsMat).Einstellung.FirstOrDefault
        If Einstellung Is Nothing Then Exit Sub

        For Each Position In GetArticlePositions()
            ' Compares against the old rates, so an article with a rate matching neither old rate
            ' keeps it. If both old rates are equal, the first Case wins and such positions move
            ' to the full rate. On the first call both are 0, so only positions taxed at 0 change.
            Select Case Position._Tax
                Case _VolleSteuer
                    Position.ChangeTaxes(Einstellung.VolleSteuer)
                Case _ErmaessigteSteuer
                    Position.ChangeTaxes(Einstellung.ErmaessigteSteuer)
            End Select
        Next
        _VolleSteuer = Einstellung.VolleSteuer
        _ErmaessigteSteuer = Einstellung.ErmaessigteSteuer

        CBSteuer.Items.Clear()
        ' Exactly two entries, the full rate first; index 0 therefore preselects the full rate.
        CBSteuer.Items.AddRange({_VolleSteuer, _ErmaessigteSteuer})
        CBSteuer.SelectedIndex = 0

        ShowPositions()
    End Sub

    Public Sub GetInstalledPrinters()
        CBDrucker.Items.Clear()
        For Each Drucker As String In PrinterSettings.InstalledPrinters
            CBDrucker.Items.Add(Drucker)
        Next
        ' A new PrinterSettings carries the default printer, which becomes the preselected choice.
        CBDrucker.SelectedItem = New PrinterSettings().PrinterName
    End Sub
#End Region

#Region "Eingabe"
    Private Sub TBArtNr_KeyDown(sender As Object, e As KeyEventArgs) Handles TBArtNr.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        e.SuppressKeyPress = True
        AddArticle()
    End Sub

    ''' <summary>
    ''' Sucht TBArtNr als Artikelnummer, sonst als EAN, und fügt den Artikel mit TBMenge hinzu; nicht
    ''' gefunden bleibt der Text markiert, damit der nächste Scan ihn ersetzt.
    ''' </summary>
    Private Sub AddArticle()
        Dim dtsGlobal As DtsMat = BSMain.DataSource
        ' An exact article number wins. Only when none matches is the text tried as an EAN.
        Dim drArtikel As DtsMat.ArtikelRow = dtsGlobal.Artikel.FirstOrDefault(Function(z) z.ArtNr = TBArtNr.Text)
        If drArtikel Is Nothing Then drArtikel = New EANSuche(TBArtNr.Text, dtsGlobal).ReturnItemByEAN.ArtikelRow

        If drArtikel Is Nothing Then
            ShowAutoClosingMessageBox("Der Artikel wurde nicht gefunden.", 1, 18)
            TBArtNr.SelectAll()
        Else
            With drArtikel
                ' Quantity text and row values are handed to RechnungsPosition as they are.
                AddPosition(New RechnungsPosition(TBMenge.Text, .EAN, .ArtNr, .Name1, .Verkaufspreis, .Steuer))
            End With
        End If
        TBArtNr.Focus()
    End Sub

    Private Sub AddPosition(Position As RechnungsPosition)
        _Positionen.Add(Position)
        TBMenge.Text = ""
        TBArtNr.Text = ""
        TBName.Text = ""
        TBPreis.Text = ""
        ShowPositions()
    End Sub

    Private Sub BTN_Click(sender As Object, e As EventArgs) Handles BTNHinzufuegen.Click, BTNLeerzeile.Click,
        BTNLinie.Click, BTNZwischensumme.Click, BTNEntfernen.Click, BTNNeu.Click, BTNVorschau.Click,
        BTNDrucken.Click, BTNZurueck.Click

        Select Case True
            Case sender Is BTNHinzufuegen
                ' A manual position without an EAN, built from the text boxes and the rate shown
                ' in CBSteuer.
                AddPosition(New RechnungsPosition(TBMenge.Text, "", TBArtNr.Text, TBName.Text, TBPreis.Text, CBSteuer.Text))
            Case sender Is BTNLeerzeile
                AddPosition(New RechnungsPosition(True, False))
            Case sender Is BTNLinie
                AddPosition(New RechnungsPosition(False, True))
            Case sender Is BTNZwischensumme
                ' GetTotalBrutto sums all article positions so far, including those before an
                ' earlier subtotal. It skips subtotals themselves, so no amount is counted twice.
                AddPosition(New RechnungsPosition(True, GetTotalBrutto()))
            Case sender Is BTNEntfernen
                RemoveSelectedPosition()
            Case sender Is BTNNeu
                _Positionen.Clear()
                ShowPositions()
            Case sender Is BTNVorschau
                ' Makes the preview call PrintPage again with the current positions.
                PPCVorschau.InvalidatePreview()
                TCRechnung.SelectedTab = TPVorschau
            Case sender Is BTNDrucken
                PDRechnung.PrinterSettings.PrinterName = CBDrucker.Text
                ' Die Vorschau lässt ihren PreviewPrintController am Dokument stehen.
                PDRechnung.PrintController = New StandardPrintController
                PDRechnung.Print()
            Case sender Is BTNZurueck
                TCRechnung.SelectedTab = TPEingabe
                TBArtNr.Focus()
        End Select
    End Sub

    Private Sub RemoveSelectedPosition()
        If DGVRechnung.CurrentRow Is Nothing Then Exit Sub
        ' Works because ShowPositions adds one grid row per list entry in list order.
        _Positionen.RemoveAt(DGVRechnung.CurrentRow.Index)
        ShowPositions()
    End Sub
#End Region

#Region "Positionen und Summen"
    Private Sub ShowPositions()
        ' Rebuilt completely after every change, keeping grid and list indexes equal.
        DGVRechnung.Rows.Clear()
        For Each Position In _Positionen
            DGVRechnung.Rows.Add(GetPositionTexts(Position))
        Next
        LBLSumme.Text = "Summe: " & FormatPrice(GetTotalBrutto())
    End Sub

    ''' <summary>
    ''' Menge, Art.Nr., Name, Einzelpreis, Gesamt und Steuer einer Position, wie Tabelle und Seite sie zeigen.
    ''' </summary>
    Private Function GetPositionTexts(Position As RechnungsPosition) As String()
        With Position
            Select Case True
                Case ._EmptyLine
                    ' Six fields to fill the grid's six columns; the printed page uses only the
                    ' first five, so the rate column is not printed.
                    Return {"", "", "", "", "", ""}
                Case ._DrawLine
                    Return {"", "", ._Name, "", "", ""}
                Case ._Subtotal
                    ' A subtotal shows its amount in the Gesamt column only.
                    Return {"", "", ._Name, "", FormatPrice(._TotalPriceBrutto), ""}
                Case Else
                    ' Up to three decimals with trailing zeros dropped, e.g. 2.5 stays 2.5 and 1
                    ' shows no decimals.
                    Return {._Amount.ToString("0.###"), ._ArtNo, ._Name, FormatPrice(._PriceBrutto),
                        FormatPrice(._TotalPriceBrutto), ._Tax & " %"}
            End Select
        End With
    End Function

    Private Function GetArticlePositions() As IEnumerable(Of RechnungsPosition)
        ' Article positions are those that are neither empty line, line nor subtotal; all sums use
        ' only these.
        Return _Positionen.Where(Function(z) Not (z._EmptyLine OrElse z._DrawLine OrElse z._Subtotal))
    End Function

    Private Function GetTotalBrutto() As Double
        Return GetArticlePositions.Sum(Function(z) z._TotalPriceBrutto)
    End Function

    Private Shared Function FormatPrice(Value As Double) As String
        ' Group separators and exactly two decimals in the current culture, followed by the euro
        ' sign.
        Return Value.ToString("#,#0.00" & " €")
    End Function
#End Region

#Region "Druck"
    ''' <summary>
    ''' Die Zeilen der Seite unter der Überschrift: Spaltenköpfe, die Positionen, dann Summe netto,
    ''' die Steuer je Satz und Summe brutto.
    ''' </summary>
    Friend Function GetPageLines() As List(Of String())
        ' Header row with five columns to match the five print columns.
        Dim Zeilen As New List(Of String()) From {New String() {"Menge", "Art.Nr.", "Name", "Einzelpreis", "Gesamt"}}
        For Each Position In _Positionen
            Zeilen.Add(GetPositionTexts(Position))
        Next
        Zeilen.Add({"", "", "", "", ""})
        Zeilen.Add({"", "", "Summe netto:", "", FormatPrice(GetArticlePositions.Sum(Function(z) z._TotalPriceNetto))})
        ' One line per tax rate, highest rate first; each shows the sum of gross minus net over
        ' that rate's positions.
        For Each Satz In GetArticlePositions.GroupBy(Function(z) z._Tax).OrderByDescending(Function(z) z.Key)
            Zeilen.Add({"", "", "MwSt " & Satz.Key & " %:", "", FormatPrice(Satz.Sum(Function(z) z._TotalPriceBrutto - z._TotalPriceNetto))})
        Next
        Zeilen.Add({"", "", "Summe brutto:", "", FormatPrice(GetTotalBrutto())})
        Return Zeilen
    End Function

    Private Sub PDRechnung_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PDRechnung.PrintPage
        ' Linker bzw. rechter Rand der fünf Spalten als Anteil der Breite; Zahlen stehen rechtsbündig.
        Dim Spalten() As (X As Single, Rechts As Boolean) = {(0.08, True), (0.11, False), (0.3, False), (0.82, True), (1, True)}

        ' Mono setzt Text auf der Druckerseite nur in Punkt an die richtige Stelle; die Ränder sind in 1/100 Zoll.
        e.Graphics.PageUnit = GraphicsUnit.Point
        ' Margins come in hundredths of an inch and a point is 1/72 inch, so 0.72 converts them,
        ' e.g. 100 becomes 72.
        Dim Links As Single = e.MarginBounds.Left * 0.72F
        Dim Breite As Single = e.MarginBounds.Width * 0.72F
        Dim Y As Single = e.MarginBounds.Top * 0.72F

        Using Schrift As New Font("Microsoft Sans Serif", 10), Titel As New Font("Microsoft Sans Serif", 16, FontStyle.Bold),
              Rechtsbuendig As New StringFormat With {.Alignment = StringAlignment.Far}
            e.Graphics.DrawString("Rechnung", Titel, Brushes.Black, Links, Y)
            ' The date's right edge sits on the right margin.
            e.Graphics.DrawString(Date.Today.ToShortDateString, Schrift, Brushes.Black, Links + Breite, Y, Rechtsbuendig)
            ' Leaves a gap of two title heights before the table.
            Y += Titel.GetHeight(e.Graphics) * 2

            For Each Zeile In GetPageLines()
                For Spalte As Integer = 0 To Spalten.Length - 1
                    ' Each column's X is a fraction of the printable width; right-aligned text
                    ' ends at X instead of starting there.
                    Dim X As Single = Links + Spalten(Spalte).X * Breite
                    If Spalten(Spalte).Rechts Then
                        e.Graphics.DrawString(Zeile(Spalte), Schrift, Brushes.Black, X, Y, Rechtsbuendig)
                    Else
                        e.Graphics.DrawString(Zeile(Spalte), Schrift, Brushes.Black, X, Y)
                    End If
                Next
                Y += Schrift.GetHeight(e.Graphics)
            Next
        End Using
    End Sub
#End Region
End Class
