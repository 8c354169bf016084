''' <summary>
''' Counts stock during an inventory. Digits forwarded from the host form collect into an EAN until
''' Enter. The matching Inventur row's Menge then rises by one, its data fills the labels and it
''' becomes the grid's current row. Search, xlsx import and export report through the status bar,
''' and the host reacts to SaveInventoryData and ExitInventoryMode. BSArtikel is bound to the
''' Inventur table only once BSMain holds the DataSet, and dtsGlobal reads that same DataSet back
''' from BSMain.
''' </summary>
Public Class UCInventur
#Region "Variables"
    ''' <summary>
    ''' Raised after every successful count and after an import has finished, so the host can
    ''' persist the counts.
    ''' </summary>
    Public Event SaveInventoryData()
    Public Event ExitInventoryMode()
    ''' <summary>
    ''' Passed to the export, which names its output after it.
    ''' </summary>
    Public Property _FileName As String

    ''' <summary>
    ''' Digits collected since the last Enter; CountItem empties it after every attempt, found or
    ''' not.
    ''' </summary>
    Private _EANCode As String = ""
#End Region

#Region "Binding"
    Public Sub New()
        InitializeComponent()
        BindToLoadedDataSet(BSMain, BSArtikel, "Inventur")
        KeepDGVColumnWidths(DGVArtikel, Sub(Breiten) My.Settings.DGVInventurSpaltenBreite = Breiten)
    End Sub

    Private ReadOnly Property dtsGlobal As DtsMat
        Get
            ' Returns Nothing until BSMain has received its DataSource; the Object value is
            ' converted to DtsMat implicitly.
            Return BSMain.DataSource
        End Get
    End Property
#End Region

#Region "Zählen"
    ''' <summary>
    ''' frmHaupt reicht jede Taste weiter. Ziffern und Enter werden hier verbraucht und erreichen das
    ''' fokussierte Steuerelement nicht, so landet ein Scan nie im Suchfeld.
    ''' </summary>
    Public Sub Buttonpressed(e As KeyPressEventArgs)
        ' The first matching Case wins; any other key is left unhandled and reaches the focused
        ' control as usual.
        Select Case True
            Case e.KeyChar.IsBetween("0"c, "9"c)
                _EANCode &= e.KeyChar
                e.Handled = True
            ' Enter with no digits collected still calls CountItem, with an empty code.
            Case e.KeyChar = ChrW(Keys.Enter)
                CountItem()
                e.Handled = True
        End Select
    End Sub

    Private Sub CountItem()
        Dim objEAN As New EANSuche(_EANCode, dtsGlobal)

        ' Ohne Filter findet FindRowPosition die gezählte Zeile immer.
        ClearItemSearch()

        With objEAN.ReturnInventoryItemByEAN
            If .Success Then
                ' Increments the stored count, e.g. Menge 4 becomes 5 on the next scan of the same
                ' EAN.
                .ArtikelRow.Menge += 1
                LoadItemData(.ArtikelRow)
                ' The filter was cleared just before, so the position is looked up in the
                ' unfiltered list.
                BSArtikel.Position = objEAN.FindRowPosition(BSArtikel, .ArtikelRow)
                RaiseEvent SaveInventoryData()
            Else
                ' Muss vor dem Leeren des Codes laufen, weil es die gescannten Ziffern zeigt.
                SetNotFoundMessage()
            End If
        End With

        _EANCode = ""
    End Sub

    Private Sub LoadItemData(ByVal item As DtsMat.InventurRow)
        With item
            LBLEAN.Text = .EAN
            LBLArtNr.Text = .ArtNr
            LBLName1.Text = .Name1
            LBLName2.Text = .Zusatz
            LBLMenge.Text = .Menge
        End With
    End Sub

    Private Sub SetNotFoundMessage()
        LBLEAN.Text = _EANCode
        LBLArtNr.Text = ""
        LBLName1.Text = "nicht gefunden"
        LBLName2.Text = ""
        LBLMenge.Text = ""
    End Sub
#End Region

#Region "Artikelsuche"
    Private Sub DGVArtikel_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVArtikel.CellClick
        ' Shows the row that the click made current, without changing its count.
        LoadItemData(BSArtikel.At(Of DtsMat.InventurRow)())
    End Sub

    Private Sub ShowOrHideItemSearch()
        ' Toggles the search panel; focus goes to the search box in both directions.
        SCArtikel.Panel1Collapsed = Not SCArtikel.Panel1Collapsed
        TBArtikelSuche.Focus()
    End Sub

    Private Sub TBArtikelSuche_TextChanged(sender As Object, e As EventArgs) Handles TBArtikelSuche.TextChanged
        BSArtikel.Filter = UCEANSuche.GetItemSearchFilter(TBArtikelSuche.Text)
    End Sub

    Private Sub ClearItemSearch()
        TBArtikelSuche.Text = ""
        BSArtikel.RemoveFilter()
    End Sub
#End Region

#Region "Buttons"
    Private Sub BTN_Click(sender As Object, e As EventArgs) Handles BTNArtikelsuche.Click, BTNSucheLoeschen.Click,
        BTNImport.Click, BTNExport.Click, BTNInventurBeenden.Click

        Select Case True
            Case sender Is BTNArtikelsuche
                ShowOrHideItemSearch()
            Case sender Is BTNSucheLoeschen
                ClearItemSearch()
            Case sender Is BTNImport
                StartImport()
            Case sender Is BTNExport
                StartExport()
            Case sender Is BTNInventurBeenden
                RaiseEvent ExitInventoryMode()
        End Select
    End Sub
#End Region

#Region "Import und Export"
    ''' <summary>
    ''' Der Import ändert die Zeilen in einem anderen Thread; bis FinishEvent meldet BSArtikel dem
    ''' Grid keine Änderungen.
    ''' </summary>
    Private Sub StartImport()
        Dim objImport As InventurImportExport

        Using ofdImport As New OpenFileDialog With {
            .Filter = "Excel Dateien (*.xlsx)|*.xlsx",
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop,
            .Multiselect = False,
            .Title = "Import auswählen"}
            If ofdImport.ShowDialog <> DialogResult.OK Then Exit Sub
            objImport = New InventurImportExport(ofdImport.FileName, dtsGlobal)
        End Using

        AddStatusHandlers(objImport)
        AddHandler objImport.FinishEvent, AddressOf ImportFinished
        ' Events stay off until ImportFinished turns them back on and resets the bindings, so the
        ' grid redraws once after the import.
        BSArtikel.RaiseListChangedEvents = False
        objImport.Startimport()
    End Sub

    Private Sub ImportFinished(Text As String)
        ShowStatus(Text)
        BSArtikel.RaiseListChangedEvents = True
        ' False re-reads the list items only, keeping the column layout.
        BSArtikel.ResetBindings(False)
        RaiseEvent SaveInventoryData()
    End Sub

    ''' <summary>
    ''' Schreibt "&lt;Name der Inventurdatei&gt; Export.xlsx" auf den Desktop.
    ''' </summary>
    Private Sub StartExport()
        ' FirstOrDefault yields Nothing when the Einstellung table has no row, and Nothing is
        ' passed on as is.
        Dim objExport As New InventurImportExport(dtsGlobal, dtsGlobal.Einstellung.FirstOrDefault, _FileName)

        AddStatusHandlers(objExport)
        AddHandler objExport.FinishEvent, AddressOf ShowStatus
        objExport.StartExport()
    End Sub

    Private Sub AddStatusHandlers(objImportExport As InventurImportExport)
        AddHandler objImportExport.StartEvent, AddressOf ShowStatus
        AddHandler objImportExport.ProgressReporter.ProgressChanged, AddressOf ShowProgress
    End Sub

    Private Sub ShowStatus(Text As String)
        StatusStrip1.Visible = True
        TSSLStatus.Text = Text
    End Sub

    Private Sub ShowProgress(sender As Object, Value As Integer)
        ' The value must lie within the progress bar's Minimum and Maximum, otherwise the
        ' assignment throws.
        TSPBFortschritt.Value = Value
    End Sub
#End Region
End Class
