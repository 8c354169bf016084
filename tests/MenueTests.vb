Imports System.IO
Imports MaT.My

Public Class MenueTests
    <Fact>
    Public Sub EinstellungenPfadUndSoundsBleibenGespeichert()
        Using Hilfe As New Testhilfe
            Dim Haupt = Hilfe.Starte()
            Hilfe.Klicke(Haupt.MSEinstellungen)
            Dim Seite = Haupt.UcEinstellungen
            ' Answers the folder dialog that BTNPfadAendern opens; the new path must reach both
            ' the setting and the text box.
            Hilfe.Dateinamen.Enqueue(Testhilfe.StubsOrdner)
            Seite.BTNPfadAendern.PerformClick()
            Assert.Equal({Testhilfe.StubsOrdner, Testhilfe.StubsOrdner}, {MySettings.Default.xmlPfad, Seite.TBxmlPfad.Text})
            ' Both controls write to the settings as soon as they change, with no separate save
            ' step.
            Seite.CBSoundEANGefunden.Checked = False
            Seite.CBTonNichtGefunden.SelectedItem = "Sound14"
            Assert.Equal({"False", "Sound14"}, {MySettings.Default.PlaySoundEANGefunden.ToString, MySettings.Default.SoundEANNichtGefunden})
            Seite.BTNSoundNichtGefundenSpielen.PerformClick()
            ' Save and Reload read the values back from the stored settings; SoundEANGefunden
            ' keeps its default.
            MySettings.Default.Save()
            MySettings.Default.Reload()
            Assert.Equal({Testhilfe.StubsOrdner, "Sound1", "Sound14"}, {MySettings.Default.xmlPfad, MySettings.Default.SoundEANGefunden, MySettings.Default.SoundEANNichtGefunden})
        End Using
    End Sub

    <Fact>
    Public Sub NeuLadenLiestDieDatenWiederUndKehrtZurSeiteZurueck()
        Using Hilfe As New Testhilfe
            Dim Haupt = Hilfe.Starte()
            Hilfe.Klicke(Haupt.MSEinstellungen)
            ' Deletes a row only in memory; reloading reads the file again, restores six rows and
            ' returns to the tab that was open.
            Haupt.DtsMat.Artikel.Rows(0).Delete()
            Hilfe.Klicke(Haupt.MSNeuLaden)
            Testhilfe.WarteBis(Function() Haupt.TCMain.SelectedTab Is Haupt.TPEinstellungen)
            Assert.Equal(6, Haupt.DtsMat.Artikel.Rows.Count)
            Hilfe.Klicke(Haupt.MSEANSuche)
            Dim AusAnderemThread As Boolean
            ' Becomes true once any ListChanged arrives while InvokeRequired is true, that is, on
            ' a thread other than the form's; OrElse keeps it true.
            AddHandler Haupt.UceanSuche.BSArtikel.ListChanged, Sub() AusAnderemThread = AusAnderemThread OrElse Haupt.InvokeRequired
            Hilfe.Klicke(Haupt.MSNeuLaden)
            Testhilfe.WarteBis(Function() Haupt.TCMain.SelectedTab Is Haupt.TPEANSuche)
            ' After reloading, the page gets the focus back.
            Assert.Same(Haupt.UceanSuche, Haupt.ActiveControl)
            Assert.False(AusAnderemThread)

            ' Der Datenexport hat die Datei inzwischen mit einem anderen Passwort geschrieben.
            Testhilfe.SchreibeDatendatei(Path.Combine(Hilfe.Ordner, "MaT.xml"), "anders")
            ' Reloading a file written with another password ends in a message and leaves the tab
            ' as it was.
            Hilfe.Klicke(Haupt.MSNeuLaden)
            Testhilfe.WarteBis(Function() Haupt.TCMain.SelectedTab Is Haupt.TPEANSuche)
            Assert.Equal({"Das Passwort wurde geändert, bitte Neustarten"}, Hilfe.Meldungen)
        End Using
    End Sub

    <Fact>
    Public Sub SperrenErreichtDenStandInUndMaTLaeuftWeiter()
        Using Hilfe As New Testhilfe
            Dim Haupt = Hilfe.Starte()
            Hilfe.Klicke(Haupt.MSsperren)
            Assert.True(Haupt.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub UpdateSagtWasDerUpdateServerHat()
        Using Hilfe As New Testhilfe
            Dim Haupt = Hilfe.Starte()
            Hilfe.Klicke(Haupt.MSUpdate)
            ' No server listens yet, so the download in SearchForUpdates fails and UpdaterUI shows
            ' its failure text.
            Assert.Contains("fehlgeschlagen", Hilfe.Meldungen.Last())
            ' Serves the updateserver folder over HTTP on loopback port 80 with Python's
            ' http.server; this needs python3 on the path and the right to bind port 80.
            Dim Start As New ProcessStartInfo("python3", $"-m http.server 80 --bind 127.0.0.1 --directory ""{Path.Combine(Testhilfe.StubsOrdner, "updateserver")}""") With {.UseShellExecute = False}
            Using Server = Process.Start(Start)
                Try
                    ' Polls until the port accepts a connection, at most 30 seconds.
                    Testhilfe.WarteBis(Function() Erreichbar())
                    Hilfe.Klicke(Haupt.MSUpdate)
                    Assert.Contains("neue Version 1.1.0.0", Hilfe.Meldungen.Last())
                Finally
                    ' Kill in Finally stops the server even when an assertion fails.
                    Server.Kill()
                End Try
            End Using
        End Using
    End Sub

    Private Shared Function Erreichbar() As Boolean
        Try
            ' The TcpClient constructor connects at once; a SocketException means nothing is
            ' listening yet.
            Using Verbindung As New Net.Sockets.TcpClient("127.0.0.1", 80)
                Return True
            End Using
        Catch ex As Net.Sockets.SocketException
            Return False
        End Try
    End Function
End Class
