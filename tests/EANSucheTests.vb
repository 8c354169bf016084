Imports MaT.My

Public Class EANSucheTests
    <Fact>
    Public Sub ScanZeigtArtikelNachPraefix13Dann12Dann8()
        Using Hilfe As New Testhilfe
            Dim Seite = Hilfe.Starte().UceanSuche
            ' The 14-digit code is found by its first 13 digits, which the EAN label then shows.
            Testhilfe.Scanne(Seite, "40012345679069")
            ' Replacing ',' by '.' makes the price check independent of the culture; this article
            ' has an empty LBLAuslauf.
            Assert.Equal({"4001234567906", "1002", "Orangensaft", "1 l Flasche", "1.79 €", ""},
                         {Seite.LBLEAN.Text, Seite.LBLArtNr.Text, Seite.LBLName1.Text, Seite.LBLName2.Text, Seite.LBLPreis.Text.Replace(",", "."), Seite.LBLAuslauf.Text})
            Assert.Equal("1002", Seite.BSArtikel.At(Of DtsMat.ArtikelRow).ArtNr)
            ' The 13-digit code has no 13-digit match and is found by its first 12 digits,
            ' 012345678905.
            Testhilfe.Scanne(Seite, "0123456789051")
            Assert.Equal("Kugelschreiber blau", Seite.LBLName1.Text)
            ' Ten digits fall through to the 8-digit prefix 40123455, the code InventurTests
            ' counts for article 2002.
            Testhilfe.Scanne(Seite, "4012345599")
            Assert.Equal({"Notizblock A5", "A"}, {Seite.LBLName1.Text, Seite.LBLAuslauf.Text})
            ' Seven digits match no prefix: the label keeps the raw code and the article number
            ' stays empty.
            Testhilfe.Scanne(Seite, "4012345")
            Assert.Equal({"4012345", "nicht gefunden", ""}, {Seite.LBLEAN.Text, Seite.LBLName1.Text, Seite.LBLArtNr.Text})
        End Using
    End Sub

    <Fact>
    Public Sub LieferantenfilterFindetNurArtikelDerGewaehltenLieferanten()
        Using Hilfe As New Testhilfe
            Dim Dts = Hilfe.Starte().DtsMat
            Dim Buero = Dts.Lieferant.Where(Function(l) l.ID = 2).ToList()
            Assert.Equal("2001", New EANSuche("012345678905", Dts, Buero).ReturnItemByEAN.ArtikelRow.ArtNr)
            ' With only supplier 2 allowed, another supplier's code is not found; the last
            ' assertion shows that an empty list puts no restriction on the search.
            Assert.False(New EANSuche("4001234567890", Dts, Buero).ReturnItemByEAN.Success)
            Assert.True(New EANSuche("4001234567890", Dts, New List(Of DtsMat.LieferantRow)).ReturnItemByEAN.Success)
        End Using
    End Sub

    <Fact>
    Public Sub ArtikelsucheFiltertLeertUndZeigtDenGeklicktenArtikel()
        Using Hilfe As New Testhilfe
            Dim Seite = Hilfe.Starte().UceanSuche
            Seite.BTNArtikelsuche.PerformClick()
            Assert.False(Seite.SplitContainer1.Panel1Collapsed)
            Seite.TBArtikelSuche.Text = "saft"
            Assert.Equal(2, Seite.BSArtikel.Count)
            Seite.TBArtikelSuche.Text = "300"
            Assert.Equal({"3001", "3002"}, Seite.BSArtikel.All(Of DtsMat.ArtikelRow)(Nothing).Select(Function(a) a.ArtNr))
            ' These characters have a meaning in DataView filter patterns; the test expects no row
            ' and no exception.
            Seite.TBArtikelSuche.Text = "[%'*"
            Assert.Equal(0, Seite.BSArtikel.Count)
            Seite.BTNSucheLoeschen.PerformClick()
            Assert.Equal({"", "6"}, {Seite.TBArtikelSuche.Text, Seite.BSArtikel.Count.ToString})
            ' Position and the clicked row both point to index 4, so the label shows that article
            ' whichever of the two the page reads.
            Seite.BSArtikel.Position = 4
            Testhilfe.Loese(Seite.DGVArtikel, "OnCellClick", New DataGridViewCellEventArgs(0, 4))
            Assert.Equal("Vollkornbrot", Seite.LBLName1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub GezogeneSpaltenbreiteGiltBeimNaechstenStart()
        Using Hilfe As New Testhilfe
            Dim Raster = Hilfe.Starte().UceanSuche.DGVArtikel
            Raster.Columns(1).Width = 90
            ' A width dragged before any click on the grid is not stored.
            Assert.Equal("", MySettings.Default.DGVArtikelSpaltenBreite)
            Testhilfe.Loese(Raster, "OnClick", EventArgs.Empty)
            Raster.Columns(1).Width = 222
            Assert.Equal("222", MySettings.Default.DGVArtikelSpaltenBreite.Split(";"c)(1))
            Hilfe.Haupt.Dispose()
            ' A new frmHaupt reads the stored widths back, with index 1 as the second column.
            Assert.Equal(222, Hilfe.Starte().UceanSuche.DGVArtikel.Columns(1).Width)
        End Using
    End Sub
End Class
