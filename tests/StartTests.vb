''' <summary>
''' Starts frmHaupt through Testhilfe, which types the password into the password dialog, and checks
''' three start outcomes: the matching password loads the six sample articles and focuses the EAN
''' search page, a wrong password gives a message and no articles, and a missing data file gives a
''' message.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartLaedtDieDatenMitDemRichtigenPasswort()
        Using Hilfe As New Testhilfe
            Dim Haupt = Hilfe.Starte()
            Assert.Same(Haupt.TPEANSuche, Haupt.TCMain.SelectedTab)
            Assert.Same(Haupt.UceanSuche, Haupt.ActiveControl)
            Assert.Equal(6, Haupt.DtsMat.Artikel.Rows.Count)
            Assert.Equal(6, Haupt.UceanSuche.BSArtikel.Count)
            Assert.Empty(Hilfe.Meldungen)
        End Using
    End Sub

    <Fact>
    Public Sub StartMitFalschemPasswortMeldetEs()
        Using Hilfe As New Testhilfe With {.Passwort = "falsch"}
            Dim Haupt = Hilfe.Starte()
            Assert.Equal({"Es wurde ein falsches Passwort eingegeben"}, Hilfe.Meldungen)
            Assert.Equal(0, Haupt.DtsMat.Artikel.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub StartOhneDatendateiMeldetEs()
        Using Hilfe As New Testhilfe(DateiPasswort:=Nothing)
            Hilfe.Starte()
            Assert.Equal({"Die Datendatei wurde nicht gefunden."}, Hilfe.Meldungen)
        End Using
    End Sub
End Class
