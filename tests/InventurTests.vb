Imports System.IO
Imports OfficeOpenXml

Public Class InventurTests
    ''' <summary>Gibt einen Code so ein, wie ihn der Scanner über frmHaupt an UCInventur reicht.</summary>
    Private Shared Sub Scanne(Haupt As frmHaupt, Code As String)
        ' The carriage return appended after the code ends it, as the scanner's Enter would.
        For Each Zeichen In Code & vbCr
            Haupt.UcInventur.Buttonpressed(New KeyPressEventArgs(Zeichen))
        Next
    End Sub

    Private Shared Function Menge(Haupt As frmHaupt, ArtNr As String) As Integer
        ' First throws when the article has no inventory row, which fails the test at once.
        Return Haupt.DtsMat.Inventur.First(Function(z) z.ArtNr = ArtNr).Menge
    End Function

    Private Shared Function StarteNeueInventur(Hilfe As Testhilfe, Datei As String) As frmHaupt
        Dim Haupt = Hilfe.Starte()
        ' The file name is queued before the click because the save dialog opens during it and
        ' Testhilfe's timer answers it from this queue.
        Hilfe.Dateinamen.Enqueue(Datei)
        Hilfe.Klicke(Haupt.MSInventurNeu)
        ' The tab switch happens later, so the helper waits for it instead of checking once.
        Testhilfe.WarteBis(Function() Haupt.TCMain.SelectedTab Is Haupt.TPInventur)
        Return Haupt
    End Function

    <Fact>
    Public Sub ZaehlenExportierenUndImportieren()
        Using Hilfe As New Testhilfe
            Dim Haupt = StarteNeueInventur(Hilfe, Path.Combine(Hilfe.Ordner, "Inventur.xml"))
            Assert.Equal(6, Haupt.UcInventur.BSArtikel.Count)
            Assert.All(Haupt.DtsMat.Inventur, Sub(z) Assert.Equal(0, z.Menge))

            For Each Code In {"4001234567890", "4001234567890", "4001234567890", "40123455"}
                ' Three scans of 1001 add up to 3; the 8-digit code 40123455 counts article 2002
                ' once.
                Scanne(Haupt, Code)
            Next
            Assert.Equal({3, 1}, {Menge(Haupt, "1001"), Menge(Haupt, "2002")})
            ' The current row follows the last counted article.
            Assert.Equal("2002", Haupt.UcInventur.BSArtikel.Current("ArtNr"))
            ' The file named in the dialog already exists before the inventory is closed.
            Assert.True(File.Exists(Path.Combine(Hilfe.Ordner, "Inventur.xml")))
            Scanne(Haupt, "999")
            Assert.Equal({"999", "nicht gefunden"}, {Haupt.UcInventur.LBLEAN.Text, Haupt.UcInventur.LBLName1.Text})

            ' The export goes to a fixed name on the desktop, not into the test folder, so the
            ' test deletes it itself further down.
            Dim Export = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), "Inventur Export.xlsx")
            ' Lässt sich die Datei nicht schreiben (hier steht ihr ein Ordner im Weg), meldet der Export das, und MaT läuft weiter.
            Directory.CreateDirectory(Export)
            Haupt.UcInventur.BTNExport.PerformClick()
            ' The export reports only through the status label, which is polled here until it
            ' shows the result.
            Testhilfe.WarteBis(Function() Haupt.UcInventur.TSSLStatus.Text.StartsWith("Export fehlgeschlagen"))
            Directory.Delete(Export)
            Haupt.UcInventur.BTNExport.PerformClick()
            Testhilfe.WarteBis(Function() Haupt.UcInventur.TSSLStatus.Text = "Export beendet")
            Dim Import = Path.Combine(Hilfe.Ordner, "Import.xlsx")
            Using Paket As New ExcelPackage(New FileInfo(Export))
                Dim Blatt = Paket.Workbook.Worksheets(1)
                ' Zwei gezählte Artikel, eine Leerzeile, dann die Summen: brutto und netto je Steuersatz.
                Assert.Equal({"1001", "2002", Nothing, "gesamt"}, {Blatt.Cells(2, 1).Text, Blatt.Cells(3, 1).Text, Blatt.Cells(4, 1).Value, Blatt.Cells(5, 9).Text})
                ' Columns 10 to 15 of the totals row: gross 5.66 = 3 × 1.49 + 1.19, gross per rate
                ' 1.19 and 4.47, net 5.1776 = 1.19 / 1.19 + 4.47 / 1.07, then the two net parts
                ' 1.0 and 4.1776.
                Assert.Equal({5.66, 1.19, 4.47, 5.1776, 1.0, 4.1776}, Enumerable.Range(10, 6).Select(Function(s) Math.Round(CDbl(Blatt.Cells(5, s).Value), 4)))
                ' Eine Zeile ohne Namen wird beim Import übersprungen.
                Blatt.Cells(6, 1).Value = "9999"
                Blatt.Cells(6, 8).Value = "Niemand"
                Blatt.Cells(6, 9).Value = 5
                ' Saved under a second name, so the exported file can be deleted and this copy
                ' imported.
                Paket.SaveAs(New FileInfo(Import))
            End Using
            File.Delete(Export)

            Hilfe.Dateinamen.Enqueue(Import)
            Haupt.UcInventur.BTNImport.PerformClick()
            Testhilfe.WarteBis(Function() Haupt.UcInventur.TSSLStatus.Text.EndsWith("importiert"))
            ' The import adds the file's quantities to the current counts: 3 + 3 = 6 and 1 + 1 =
            ' 2.
            Assert.Equal({6, 2}, {Menge(Haupt, "1001"), Menge(Haupt, "2002")})
            ' The row for 9999 adds no article; the list still holds six.
            Assert.Equal(6, Haupt.UcInventur.BSArtikel.Count)

            ' Keine Excel-Datei: der Import meldet den Fehler, und die Liste zeigt wieder jede Änderung.
            File.WriteAllText(Import, "kein Excel")
            Hilfe.Dateinamen.Enqueue(Import)
            Haupt.UcInventur.BTNImport.PerformClick()
            Testhilfe.WarteBis(Function() Haupt.UcInventur.TSSLStatus.Text.StartsWith("Import fehlgeschlagen"))
            Assert.True(Haupt.UcInventur.BSArtikel.RaiseListChangedEvents)
        End Using
    End Sub

    <Fact>
    Public Sub InventurWirdBeimSchliessenGespeichertUndGeladen()
        Using Hilfe As New Testhilfe
            Dim Datei = Path.Combine(Hilfe.Ordner, "Inventur.xml")
            Dim Haupt = StarteNeueInventur(Hilfe, Datei)
            Scanne(Haupt, "012345678905")
            ' Closing frmHaupt writes the inventory to its file; the next start reads it back
            ' through MSInventurLaden.
            Haupt.Close()

            Haupt = Hilfe.Starte()
            Hilfe.Dateinamen.Enqueue(Datei)
            Hilfe.Klicke(Haupt.MSInventurLaden)
            Testhilfe.WarteBis(Function() Haupt.TCMain.SelectedTab Is Haupt.TPInventur)
            Assert.Equal(1, Menge(Haupt, "2001"))
            Assert.Equal(6, Haupt.UcInventur.BSArtikel.Count)

            ' Ending the inventory returns to the EAN search and empties the inventory table while
            ' the six articles stay.
            Haupt.UcInventur.BTNInventurBeenden.PerformClick()
            Assert.Same(Haupt.TPEANSuche, Haupt.TCMain.SelectedTab)
            Assert.Equal({6, 0}, {Haupt.DtsMat.Artikel.Count, Haupt.DtsMat.Inventur.Count})
            Assert.Empty(Hilfe.Meldungen)
        End Using
    End Sub

    <Fact>
    Public Sub InventurMitAnderemPasswortWirdNichtGeladen()
        Using Hilfe As New Testhilfe
            Dim Datei = Path.Combine(Hilfe.Ordner, "Fremd.xml")
            ' Written with a password other than the data file's, so loading it must be refused.
            Testhilfe.SchreibeDatendatei(Datei, "anders")
            Dim Haupt = Hilfe.Starte()
            Hilfe.Dateinamen.Enqueue(Datei)
            Hilfe.Klicke(Haupt.MSInventurLaden)
            Testhilfe.WarteBis(Function() Hilfe.Meldungen.Count > 0)
            Assert.Equal({"Passwort von Inventurdatei stimmt nicht mit Valbetia überein"}, Hilfe.Meldungen)
            ' After the refusal the articles and the EAN search tab are left as they were.
            Assert.Equal(6, Haupt.DtsMat.Artikel.Count)
            Assert.Same(Haupt.TPEANSuche, Haupt.TCMain.SelectedTab)
        End Using
    End Sub
End Class
