' A user control that assembles an EAN from digit keystrokes, looks up the article on Enter and
' shows its data in labels. A collapsible side panel offers a text search that filters the article
' grid. Digits collect in _EANCode through ProcessCmdKey. Enter clears the text search, runs
' EANSuche against the DtsMat behind BSMain, then either fills the labels and moves BSArtikel to
' the found row or shows a not-found message, and finally resets the code. Clicking a grid cell
' fills the same labels.
Option Explicit On

Public Class UCEANSuche
    ''' <summary>
    ''' Digits typed since the last Enter; starts as Nothing, which &amp;= treats as an empty
    ''' string.
    ''' </summary>
    Private _EANCode As String

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Dim blnRET As Boolean

        ' Digit keys are consumed by returning True, so they build the code instead of reaching
        ' the focused child control.
        If keyData.IsBetween(Keys.D0, Keys.D9) Then
            AddKeyValueToEAN(keyData)
            blnRET = True
        ElseIf keyData = Keys.Enter Then
            StartEANSearch()
            blnRET = True
        Else
            blnRET = MyBase.ProcessCmdKey(msg, keyData)
        End If

        Return blnRET
    End Function

    Public Sub New()
        InitializeComponent()
        BindToLoadedDataSet(BSMain, BSArtikel, "Artikel")
        KeepDGVColumnWidths(DGVArtikel, Sub(Breiten) My.Settings.DGVArtikelSpaltenBreite = Breiten)
    End Sub

    Private Sub AddKeyValueToEAN(keydata As Keys)
        Select Case keydata
            Case Keys.D1
                _EANCode &= "1"
            Case Keys.D2
                _EANCode &= "2"
            Case Keys.D3
                _EANCode &= "3"
            Case Keys.D4
                _EANCode &= "4"
            Case Keys.D5
                _EANCode &= "5"
            Case Keys.D6
                _EANCode &= "6"
            Case Keys.D7
                _EANCode &= "7"
            Case Keys.D8
                _EANCode &= "8"
            Case Keys.D9
                _EANCode &= "9"
            Case Keys.D0
                _EANCode &= "0"
            Case Else
                ' nichts tun
        End Select
    End Sub

    Private Sub StartEANSearch()
        Dim drArtikel As DtsMat.ArtikelRow
        Dim objEAN As EANSuche
        Dim dtsGlobal As DtsMat

        ' The text filter is removed before the lookup, so the found row's position is taken in
        ' the unfiltered list.
        ClearItemSearch()

        dtsGlobal = BSMain.DataSource

        objEAN = New EANSuche(_EANCode, dtsGlobal, Nothing)

        ' ReturnItemByEAN yields a pair: Item1 tells whether a match was found, Item2 holds the
        ' row.
        With objEAN.ReturnItemByEAN
            If .Item1 Then
                drArtikel = .Item2
                LoadItemData(drArtikel)
                BSArtikel.Position = objEAN.FindRowPosition(BSArtikel, drArtikel)
            Else
                SetNotFoundMessage()
            End If
        End With

        ' Reset only after the branch, so SetNotFoundMessage can still show the typed code.
        _EANCode = ""
    End Sub

    Private Sub LoadItemData(ByVal item As DtsMat.ArtikelRow)
        ClearLabels()

        With item
            LBLEAN.Text = .EAN
            LBLArtNr.Text = .ArtNr
            LBLName1.Text = .Name1
            LBLName2.Text = .Zusatz
            ' Uses the current culture's separators: 1234.5 shows as "1,234.50 €" in an English
            ' culture.
            LBLPreis.Text = .Verkaufspreis.ToString("#,#0.00" & " €")

            ' Only ever set to "A"; ClearLabels has already blanked it for other items.
            If .auslauf Then LBLAuslauf.Text = "A"
        End With
    End Sub

    Private Sub SetNotFoundMessage()
        ClearLabels()

        LBLEAN.Text = _EANCode
        LBLName1.Text = "nicht gefunden"
    End Sub

    Private Sub ClearLabels()
        LBLEAN.Text = ""
        LBLArtNr.Text = ""
        LBLName1.Text = ""
        LBLName2.Text = ""
        LBLPreis.Text = ""
        LBLAuslauf.Text = ""
    End Sub


    Private Sub BTN_Click(sender As Object, e As EventArgs) Handles BTNArtikelsuche.Click, BTNSucheLoeschen.Click
        ' Select Case True runs the first Case whose sender comparison is True.
        Select Case True

            Case sender Is BTNArtikelsuche
                ShowOrHideItemSearch()

            Case sender Is BTNSucheLoeschen
                ClearItemSearch()
        End Select
    End Sub

    Private Sub ShowOrHideItemSearch()
        ' Toggles the panel; focus goes to the search box either way.
        SplitContainer1.Panel1Collapsed = Not SplitContainer1.Panel1Collapsed
        TBArtikelSuche.Focus()
    End Sub

    Private Sub DGVArtikel_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVArtikel.CellClick
        Dim drArtikel As DtsMat.ArtikelRow                      ' ausgewählter Artikel

        drArtikel = BSArtikel.At(Of DtsMat.ArtikelRow)()

        LoadItemData(drArtikel)
    End Sub

    Private Sub TBArtikelSuche_TextChanged(sender As Object, e As EventArgs) Handles TBArtikelSuche.TextChanged
        SearchItems()
    End Sub

    Private Sub SearchItems()
        BSArtikel.Filter = GetItemSearchFilter(TBArtikelSuche.Text)
    End Sub

    ''' <summary>
    ''' The filter of the article search by Name1 or ArtNr; UCInventur's search uses it too.
    ''' </summary>
    Friend Shared Function GetItemSearchFilter(SearchText As String) As String
        Dim strSearchText As String

        strSearchText = EscapeLikeValue(SearchText)

        ' Example: "ab'c" gives Name1 Like '%ab''c%' OR ArtNr like '%ab''c%', matching the text
        ' anywhere in either column.
        Return "Name1 Like '%" & strSearchText & "%' OR ArtNr like '%" & strSearchText & "%'"
    End Function

    Private Shared Function EscapeLikeValue(value As String) As String
        Dim sb As New System.Text.StringBuilder()

        For Each c As Char In value
            Select Case c
                ' In DataColumn expressions wildcards and brackets are matched literally by
                ' wrapping them in brackets, so "50%" becomes "50[%]".
                Case "*"c, "%"c, "["c, "]"c
                    sb.Append("[").Append(c).Append("]")
                Case "'"c
                    ' A doubled quote keeps the value from ending the string literal in the
                    ' filter.
                    sb.Append("''")
                Case Else
                    sb.Append(c)
            End Select
        Next

        Return sb.ToString()
    End Function

    Private Sub ClearItemSearch()
        ' Clearing the text also raises TextChanged, which sets a match-all filter before
        ' RemoveFilter drops it.
        TBArtikelSuche.Text = ""
        BSArtikel.RemoveFilter()
    End Sub
End Class
