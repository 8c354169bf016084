Imports HelpersSmallEd
Imports System.Reflection

Public Class BestellungTests
    ''' <summary>Löst ein geschütztes On...-Ereignis eines Steuerelements aus, wie es ein Klick oder eine Taste täte.</summary>
    Private Shared Sub Loese(Steuerelement As Control, Ereignis As String, Argumente As EventArgs)
        ' Looks the method up on Control itself, so only protected methods declared there, such as
        ' OnKeyDown or OnClick, are found; Invoke still dispatches virtually, so the override of
        ' the actual control runs.
        GetType(Control).GetMethod(Ereignis, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Steuerelement, {Argumente})
    End Sub

    Private Shared Function ArtNummern(Seite As MaT.UCKundenbestellung) As String()
        ' With Nothing as predicate, All yields every article in the BindingSource's filtered and
        ' sorted order, so the arrays below are compared in that order.
        Return Seite.BSKundenbestellung.All(Of MaT.DtsMat.ArtikelRow)(Nothing).Select(Function(a) a.ArtNr).ToArray()
    End Function

    Private Shared Sub Scanne(Seite As MaT.UCKundenbestellung, Code As String)
        Seite.TBEAN.Text = Code
        Loese(Seite.TBEAN, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        ' The page must empty the field after every scan, whether the code was found or not.
        Assert.Equal("", Seite.TBEAN.Text)
    End Sub

    <Fact>
    Public Sub BestellungenFiltertNachAngekreuztenLieferantenUndSuchtCodesUnterIhnen()
        Using Hilfe As New Testhilfe
            Dim Haupt = Hilfe.Starte()
            Dim Seite = Haupt.UcKundenbestellung
            Hilfe.Klicke(Haupt.MSKundenbestellung)
            Assert.Same(Haupt.TPKundenbestellung, Haupt.TCMain.SelectedTab)
            Assert.Equal({"Mosterei Huber", "Bürobedarf Schmidt", "Bäckerei Maier"},
                         Seite.CCBLieferant.Items.Cast(Of Object).Select(Function(x) Seite.CCBLieferant.GetItemText(x)))
            Assert.Equal(6, ArtNummern(Seite).Length)
            Assert.False(Seite._BSFilteredBySupplierIsActivated)

            ' Checking the first supplier restricts the list to its articles and turns the filter
            ' flag on.
            Seite.CCBLieferant.SetItemChecked(0, True)
            Assert.Equal({"1001", "1002"}, ArtNummern(Seite))
            Assert.True(Seite._BSFilteredBySupplierIsActivated)
            ' A second checked supplier adds its articles, so the list is the union: 1001 and 1002
            ' plus 3001 and 3002.
            Seite.CCBLieferant.SetItemChecked(2, True)
            Assert.Equal({"1001", "1002", "3001", "3002"}, ArtNummern(Seite))

            Scanne(Seite, "4009876543227")
            Assert.Equal("3002", Seite.BSKundenbestellung.At(Of MaT.DtsMat.ArtikelRow)().ArtNr)
            Assert.Empty(Hilfe.Meldungen)
            ' This code resolves to article 2001 in EANSucheTests, which is in neither checked
            ' supplier's list, so the search under the checked suppliers reports it as not found.
            Scanne(Seite, "012345678905")
            Assert.Equal({"EAN 012345678905 wurde nicht gefunden"}, Hilfe.Meldungen)

            ' Leaving the tab and coming back clears the checks and turns the filter off again.
            Hilfe.Klicke(Haupt.MSEANSuche)
            Hilfe.Klicke(Haupt.MSKundenbestellung)
            Assert.Empty(Seite.CCBLieferant.CheckedItems)
            Assert.Equal(6, ArtNummern(Seite).Length)
            Assert.False(Seite._BSFilteredBySupplierIsActivated)
        End Using
    End Sub

    <Fact>
    Public Sub SonderpreiseZeigtDieListeUndBehaeltGezogeneSpaltenbreiten()
        Using Hilfe As New Testhilfe
            Dim Haupt = Hilfe.Starte()
            Dim Grid = Haupt.UcSonderpreise.DGVSonderpreis
            Hilfe.Klicke(Haupt.MSSonderpreis)
            Assert.Same(Haupt.TPSonderpreis, Haupt.TCMain.SelectedTab)
            Assert.Equal({"Gasthaus Linde", "Gasthaus Linde", "Kindergarten Sonnenschein"},
                         Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Kunde").Value)))
            ' Formatting the expected value with N2 keeps the check independent of the culture's
            ' separators.
            Assert.Equal(5.49D.ToString("N2"), Grid.Rows(1).Cells("Sonderpreis").FormattedValue)

            ' Without this click a width change is not stored (see
            ' GezogeneSpaltenbreiteGiltBeimNaechstenStart); the setting lists the widths separated
            ' by ';', first column first.
            Loese(Grid, "OnClick", EventArgs.Empty)
            Grid.Columns(0).Width = 321
            Assert.StartsWith("321;", Global.MaT.My.MySettings.Default.DGVSonderpreiseBreite)
        End Using
    End Sub
End Class
