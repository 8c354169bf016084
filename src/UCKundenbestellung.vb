Option Explicit On

Public Class UCKundenbestellung
#Region "Variables"
    ''' <summary>
    ''' True, solange BSKundenbestellung auf die Artikel der angekreuzten Lieferanten gefiltert ist.
    ''' </summary>
    Public Property _BSFilteredBySupplierIsActivated As Boolean
#End Region

#Region "Sub Mains"
    Public Sub New()
        InitializeComponent()
        BindToLoadedDataSet(BSMain, BSKundenbestellung, "Artikel")
        BindToLoadedDataSet(BSMain, BSLieferant, "Lieferant")
        KeepDGVColumnWidths(DGVKundenbestellung, Sub(Breiten) My.Settings.DGVKundenbestellungenBreite = Breiten)
    End Sub
#End Region

#Region "Lieferantenfilter"
    ''' <summary>
    ''' ItemCheck kommt, bevor sich das Häkchen ändert; der geänderte Lieferant wird darum selbst
    ''' hinzugefügt oder entfernt.
    ''' </summary>
    Private Sub CCBLieferant_ItemCheck(sender As Object, e As ItemCheckEventArgs) Handles CCBLieferant.ItemCheck
        Dim lstLieferanten As List(Of DtsMat.LieferantRow) = GetCheckedSuppliers()
        Dim drLieferant As DtsMat.LieferantRow = CType(CCBLieferant.Items(e.Index), DataRowView).Row

        lstLieferanten.Remove(drLieferant)
        If e.NewValue = CheckState.Checked Then lstLieferanten.Add(drLieferant)

        FilterBySuppliers(lstLieferanten)
    End Sub

    Private Function GetCheckedSuppliers() As List(Of DtsMat.LieferantRow)
        Return CCBLieferant.CheckedItems.Cast(Of DataRowView).Select(Function(x) CType(x.Row, DtsMat.LieferantRow)).ToList
    End Function

    Private Sub FilterBySuppliers(Lieferanten As List(Of DtsMat.LieferantRow))
        _BSFilteredBySupplierIsActivated = Lieferanten.Count > 0

        If _BSFilteredBySupplierIsActivated Then
            ' z. B. "LieferantID IN (1,3)"
            BSKundenbestellung.Filter = "LieferantID IN (" & String.Join(",", Lieferanten.Select(Function(x) x.ID)) & ")"
        Else
            BSKundenbestellung.RemoveFilter()
        End If
    End Sub
#End Region

#Region "EAN Suche"
    Private Sub TBEAN_KeyDown(sender As Object, e As KeyEventArgs) Handles TBEAN.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub

        e.SuppressKeyPress = True
        StartEANSearch()
    End Sub

    ''' <summary>
    ''' Sucht nur unter den Artikeln der angekreuzten Lieferanten (ohne Häkchen unter allen) und macht
    ''' den gefundenen zur aktuellen Zeile.
    ''' </summary>
    Private Sub StartEANSearch()
        Dim objEAN As New EANSuche(TBEAN.Text, BSKundenbestellung, GetCheckedSuppliers())

        With objEAN.ReturnItemByEAN
            If .Item1 Then
                BSKundenbestellung.Position = objEAN.FindRowPosition(BSKundenbestellung, .Item2)
            Else
                ShowAutoClosingMessageBox("EAN " & TBEAN.Text & " wurde nicht gefunden", 1, 18)
            End If
        End With

        ' Nach jedem Enter leer, damit der nächste Scan neu beginnt.
        TBEAN.Text = ""
    End Sub
#End Region
End Class
