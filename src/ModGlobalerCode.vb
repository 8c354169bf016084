''' <summary>
''' Code, den mehrere Formulare und UserControls gemeinsam nutzen.
''' </summary>
Public Module ModGlobalerCode
#Region "Sound"
    ''' <summary>
    ''' Spielt den Sound (Sound1 bis Sound14 aus den Ressourcen) im Hintergrund ab, wenn Play True ist.
    ''' </summary>
    Public Sub PlaySound(Play As Boolean, Sound As String)
        If Not Play OrElse Sound.IsEmpty Then Exit Sub
        Dim SoundStream As IO.Stream = My.Resources.ResourceManager.GetStream(Sound)
        If SoundStream Is Nothing Then Exit Sub
        Dim Player As New Media.SoundPlayer(SoundStream)
        Player.Play()
    End Sub
#End Region

#Region "Meldungen"
    ''' <summary>
    ''' Zeigt eine Meldung, die sich nach Seconds Sekunden selbst schließt.
    ''' </summary>
    Public Sub ShowAutoClosingMessageBox(Text As String, Seconds As Integer, FontSize As Single)
        Using Meldung As New Form With {.Text = "MaT", .StartPosition = FormStartPosition.CenterScreen,
                                        .FormBorderStyle = FormBorderStyle.FixedDialog, .ShowInTaskbar = False,
                                        .MinimizeBox = False, .MaximizeBox = False, .AutoSize = True,
                                        .AutoSizeMode = AutoSizeMode.GrowAndShrink},
              LBLMeldung As New Label With {.Text = Text, .AutoSize = True, .Padding = New Padding(20),
                                            .Font = New Font("Microsoft Sans Serif", FontSize)},
              TimerSchliessen As New Timer With {.Interval = Math.Max(1, Seconds * 1000)}
            Meldung.Controls.Add(LBLMeldung)
            AddHandler TimerSchliessen.Tick, Sub() Meldung.Close()
            TimerSchliessen.Start()
            Meldung.ShowDialog()
        End Using
    End Sub
#End Region

#Region "Bindung"
    ''' <summary>
    ''' Mono löst den DataMember einer BindingSource auf BSMain nur richtig auf, wenn BSMain schon das
    ''' DataSet hält (vorher liest er ihn schon als leer); bis frmHaupt es setzt, bleibt er leer und wird
    ''' dann auf Tabelle gesetzt.
    ''' </summary>
    Public Sub BindToLoadedDataSet(BSMain As BindingSource, BS As BindingSource, Tabelle As String)
        BS.DataMember = ""
        AddHandler BSMain.DataSourceChanged, Sub() BS.DataMember = Tabelle
    End Sub
#End Region

#Region "DataGridView Spaltenbreiten"
    ''' <summary>
    ''' Setzt die Spaltenbreiten aus einer mit GetDGVColumnWidthsAsSaveableString gespeicherten Zeichenkette.
    ''' Eine leere Zeichenkette lässt die Breiten des Designers stehen.
    ''' </summary>
    Public Sub LoadDGVColumnwidths(DGV As DataGridView, Saved As String)
        If Saved.IsEmpty Then Exit Sub
        Dim Breiten() As String = Saved.Split(";"c)
        For Index As Integer = 0 To Math.Min(Breiten.Length, DGV.Columns.Count) - 1
            Dim Breite As Integer
            If Integer.TryParse(Breiten(Index), Breite) AndAlso Breite > 0 Then DGV.Columns(Index).Width = Breite
        Next
    End Sub

    ''' <summary>
    ''' Die Breiten aller Spalten in ihrer Reihenfolge, durch ";" getrennt, z. B. "100;150;80".
    ''' </summary>
    Public Function GetDGVColumnWidthsAsSaveableString(DGV As DataGridView) As String
        Return String.Join(";", DGV.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.Width))
    End Function

    ''' <summary>
    ''' Übergibt Speichern die Spaltenbreiten bei jeder Änderung zwischen einem Klick auf das Grid und
    ''' dessen Fokusverlust, so dass Breitenänderungen durch das Layout die Einstellung nicht ändern.
    ''' </summary>
    Public Sub KeepDGVColumnWidths(DGV As DataGridView, Speichern As Action(Of String))
        Dim SaveDGVColumnWidths As Boolean
        AddHandler DGV.Click, Sub() SaveDGVColumnWidths = True
        AddHandler DGV.LostFocus, Sub() SaveDGVColumnWidths = False
        AddHandler DGV.ColumnWidthChanged, Sub() If SaveDGVColumnWidths Then Speichern(GetDGVColumnWidthsAsSaveableString(DGV))
    End Sub
#End Region
End Module
