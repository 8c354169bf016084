Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Reflection

''' <summary>
''' Die Rechnung in UCRechnung, wie frmHaupt sie über das Menü Rechnung zeigt, auf den Beispieldaten.
''' </summary>
Public Class RechnungTests
    ''' <summary>Menge und Nummer eintragen und Enter in TBArtNr drücken.</summary>
    Private Shared Sub Scanne(Rechnung As UCRechnung, Menge As String, Nummer As String)
        Rechnung.TBMenge.Text = Menge
        Rechnung.TBArtNr.Text = Nummer
        ' Invokes OnKeyDown on TBArtNr with Enter, as a real key press would.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Rechnung.TBArtNr, {New KeyEventArgs(Keys.Enter)})
    End Sub

    Private Shared Function Spalte(Rechnung As UCRechnung, Name As String) As String()
        Return Rechnung.DGVRechnung.Rows.Cast(Of DataGridViewRow).Select(Function(z) CStr(z.Cells(Name).Value)).ToArray()
    End Function

    Private Shared Function Preis(Wert As Double) As String
        ' Uses the current culture's separators, so 8.76 becomes "8.76 €" or "8,76 €".
        Return Wert.ToString("#,#0.00 €")
    End Function

    Private Shared Function OeffneRechnung(Hilfe As Testhilfe) As UCRechnung
        Hilfe.Klicke(Hilfe.Starte().MSRechnung)
        ' Starte stored the new form in Hilfe.Haupt, so this is the page of the form just opened.
        Return Hilfe.Haupt.UcRechnung
    End Function

    ''' <summary>Apfelsaft 1,49 zu 7 % und Kugelschreiber 3,99 zu 19 %.</summary>
    Private Shared Function OeffneRechnungMitZweiSaetzen(Hilfe As Testhilfe) As UCRechnung
        Dim Rechnung = OeffneRechnung(Hilfe)
        ' An empty Menge counts as 1, as the Menge column in
        ' PositionenZwischensummeEntfernenUndNeu shows.
        Scanne(Rechnung, "", "1001")
        Scanne(Rechnung, "", "2001")
        Return Rechnung
    End Function

    <Fact>
    Public Sub PositionenZwischensummeEntfernenUndNeu()
        Using Hilfe As New Testhilfe
            Dim Rechnung = OeffneRechnung(Hilfe)
            Scanne(Rechnung, "3", "1001")
            ' The number field also takes an EAN; this one resolves to 1002, Orangensaft at 1.79.
            Scanne(Rechnung, "", "4001234567906")
            Scanne(Rechnung, "", "3002")
            Rechnung.TBName.Text = "Brötchen"
            ' ToString uses the current culture's decimal separator, the form in which the price
            ' box is typed.
            Rechnung.TBPreis.Text = (2.5).ToString()
            ' The items list the full rate first ({20, 5} after the change in
            ' GeaenderteSteuersaetzeGeltenFuerDiePositionen), so index 1 taxes Brötchen at the
            ' reduced 7 %.
            Rechnung.CBSteuer.SelectedIndex = 1
            Rechnung.BTNHinzufuegen.PerformClick()
            ' Row 2 is the 3002 position; the current cell decides which row Entfernen removes.
            Rechnung.DGVRechnung.CurrentCell = Rechnung.DGVRechnung.Rows(2).Cells(0)
            Rechnung.BTNEntfernen.PerformClick()
            Rechnung.BTNLeerzeile.PerformClick()
            Rechnung.BTNLinie.PerformClick()
            Rechnung.BTNZwischensumme.PerformClick()

            Assert.Equal({"3", "1", "1", "", "", ""}, Spalte(Rechnung, "Menge"))
            Assert.Equal({"Apfelsaft", "Orangensaft", "Brötchen", "", New String("-"c, 39), "Zwischensumme:"}, Spalte(Rechnung, "Bezeichnung"))
            Assert.Equal({"7 %", "7 %", "7 %", "", "", ""}, Spalte(Rechnung, "Steuer"))
            ' Subtotal of the remaining positions: 3 × 1.49 + 1.79 + 2.50 = 8.76.
            Assert.Equal(Preis(8.76), Spalte(Rechnung, "Gesamt")(5))
            Assert.Equal("Summe: " & Preis(8.76), Rechnung.LBLSumme.Text)
            ' Focus returns to TBArtNr after the buttons, ready for the next scan.
            Assert.Same(Rechnung.TBArtNr, Rechnung.ActiveControl)
            Assert.Empty(Hilfe.Meldungen)

            Rechnung.BTNNeu.PerformClick()
            Assert.Equal(0, Rechnung.DGVRechnung.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub UnbekannteNummerWirdAbgelehnt()
        Using Hilfe As New Testhilfe
            Dim Rechnung = OeffneRechnung(Hilfe)
            Scanne(Rechnung, "", "99999")
            Assert.Equal({"Der Artikel wurde nicht gefunden."}, Hilfe.Meldungen)
            Assert.Equal(0, Rechnung.DGVRechnung.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub GeaenderteSteuersaetzeGeltenFuerDiePositionen()
        Using Hilfe As New Testhilfe
            Dim Rechnung = OeffneRechnungMitZweiSaetzen(Hilfe)
            Dim Einstellung = Hilfe.Haupt.DtsMat.Einstellung.First()
            ' Clicking the menu again applies the new rates to the existing positions: Apfelsaft
            ' moves from 7 to 5 %, Kugelschreiber from 19 to 20 %.
            Einstellung.VolleSteuer = 20
            Einstellung.ErmaessigteSteuer = 5
            Hilfe.Klicke(Hilfe.Haupt.MSRechnung)

            Assert.Equal({"5 %", "20 %"}, Spalte(Rechnung, "Steuer"))
            Assert.Equal({20, 5}, Rechnung.CBSteuer.Items.Cast(Of Integer)())
            ' Prices are gross, so the sum stays 1.49 + 3.99 = 5.48.
            Assert.Equal("Summe: " & Preis(5.48), Rechnung.LBLSumme.Text)
            ' The tax is taken out of the gross price as 3.99 − 3.99 / 1.2; column 2 of a page
            ' line holds its label and column 4 its amount.
            Assert.Contains(Rechnung.GetPageLines(), Function(z) z(2) = "MwSt 20 %:" AndAlso z(4) = Preis(3.99 - 3.99 / 1.2))
        End Using
    End Sub

    <Fact>
    Public Sub SeiteZeigtSummenJeSteuersatz()
        Using Hilfe As New Testhilfe
            Dim Rechnung = OeffneRechnungMitZweiSaetzen(Hilfe)
            Dim Vorschau As New PreviewPrintController
            ' The preview controller renders the page to an image instead of sending it to a
            ' printer.
            Rechnung.PDRechnung.PrintController = Vorschau
            Rechnung.PDRechnung.Print()

            Dim Seite As New Bitmap(Assert.Single(Vorschau.GetPreviewPageInfo()).Image)
            ' Some pixel in the row at one eighth of the page height must be dark, so something is
            ' drawn there.
            Assert.Contains(Enumerable.Range(0, Seite.Width), Function(x) Seite.GetPixel(x, Seite.Height \ 8).GetBrightness() < 0.5)
            ' After the first four page lines come the totals: net 1.49 / 1.07 + 3.99 / 1.19 =
            ' 1.3925 + 3.3529 ≈ 4.75; tax 3.99 − 3.3529 ≈ 0.64 and 1.49 − 1.3925 ≈ 0.10.
            Assert.Equal({"Summe netto:" & Preis(4.75), "MwSt 19 %:" & Preis(0.64), "MwSt 7 %:" & Preis(0.1), "Summe brutto:" & Preis(5.48)},
                         Rechnung.GetPageLines().Skip(4).Select(Function(z) z(2) & z(4)))
        End Using
    End Sub
End Class
