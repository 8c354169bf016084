' Looks up an article or inventory row by a scanned EAN code, searching either a DtsMat table or
' the rows behind a BindingSource, optionally limited to a set of suppliers. A caller builds the
' object with one of the constructors, which fix the code, the data source and the supplier
' filter, and then calls a Return...ByEAN method. That method tries the code cut to 13, then 12,
' then 8 characters, returns the first match and plays the configured found or not-found sound.
' FindRowPosition stands apart and maps a DataRow back to its index in a BindingSource.
Imports System.Linq

Public Class EANSuche
    Private _EANCode As String
    Private _Dts As DtsMat
    Private _ListofCompaniesToOrder As List(Of DtsMat.LieferantRow)
    ''' <summary>
    ''' Set only when a non-empty supplier list is passed, so an empty list behaves like no list and
    ''' rows from every supplier can match.
    ''' </summary>
    Private _FilterByCompanies As Boolean
    Private _BS As BindingSource
    ''' <summary>
    ''' True only after the BindingSource constructor, and it decides which article search
    ''' ReturnItemByEAN uses.
    ''' </summary>
    Private _SearchInBs As Boolean = False
    Private _InventorySearch As Boolean = False

    Public Sub New(EANCode As String, DTS As DtsMat,
        Optional ListOfCompaniestoOrder As List(Of DtsMat.LieferantRow) = Nothing)
        _EANCode = EANCode
        _Dts = DTS
        If ListOfCompaniestoOrder IsNot Nothing Then
            If ListOfCompaniestoOrder.Count > 0 Then
                _ListofCompaniesToOrder = ListOfCompaniestoOrder
                _FilterByCompanies = True
            End If

        End If
    End Sub

    Public Sub New(EANCode As String, BS As BindingSource,
        Optional ListOfCompaniestoOrder As List(Of DtsMat.LieferantRow) = Nothing)
        _EANCode = EANCode
        If ListOfCompaniestoOrder IsNot Nothing Then
            If ListOfCompaniestoOrder.Count > 0 Then
                _ListofCompaniesToOrder = ListOfCompaniestoOrder
                _FilterByCompanies = True
            End If
        End If

        _BS = BS
        _SearchInBs = True
    End Sub

    ''' <summary>
    ''' Tries successively shorter prefixes so that extra trailing characters do not prevent a
    ''' match. For a 14-character code it tries the first 13, then the first 12, then the first 8
    ''' characters. A 10-character code skips the first two stages and tries its first 8 characters.
    ''' A code of 7 or fewer characters is never searched and reports not found.
    ''' </summary>
    Public Function ReturnItemByEAN() As (Success As Boolean, ArtikelRow As DtsMat.ArtikelRow)

        ' An empty code (as reported by IsEmpty) returns before any search, with the not-found
        ' sound.
        If _EANCode.IsEmpty Then
            PlaySound(My.Settings.PlaySoundEANNichtGefunden, My.Settings.SoundEANNichtGefunden)
            Return (False, Nothing)
        End If

        ' Each stage runs only when the code has more characters than the previous threshold, and
        ' a match at a longer prefix returns before any shorter one is tried.
        If _EANCode.Length > 12 Then
            Dim TrimmedEAN As String = TrimEANCode(13)
            Dim Result As (Success As Boolean, ArtikelRow As DtsMat.ArtikelRow)
            If _SearchInBs Then
                Result = SearchItemInBindingSource(TrimmedEAN)
            Else
                Result = SearchItemInDataRow(TrimmedEAN)
            End If
            If Result.Success = True Then
                PlaySound(My.Settings.PlaySoundEANGefunden, My.Settings.SoundEANGefunden)
                Return (Result.Success, Result.ArtikelRow)
            End If
        End If

        If _EANCode.Length > 11 Then
            Dim TrimmedEAN As String = TrimEANCode(12)
            Dim Result As (Success As Boolean, ArtikelRow As DtsMat.ArtikelRow)
            If _SearchInBs Then
                Result = SearchItemInBindingSource(TrimmedEAN)
            Else
                Result = SearchItemInDataRow(TrimmedEAN)
            End If
            If Result.Success = True Then
                PlaySound(My.Settings.PlaySoundEANGefunden, My.Settings.SoundEANGefunden)
                Return (Result.Success, Result.ArtikelRow)
            End If
        End If

        If _EANCode.Length > 7 Then
            Dim TrimmedEAN As String = TrimEANCode(8)
            Dim Result As (Success As Boolean, ArtikelRow As DtsMat.ArtikelRow)
            If _SearchInBs Then
                Result = SearchItemInBindingSource(TrimmedEAN)
            Else
                Result = SearchItemInDataRow(TrimmedEAN)
            End If
            If Result.Success = True Then
                PlaySound(My.Settings.PlaySoundEANGefunden, My.Settings.SoundEANGefunden)
                Return (Result.Success, Result.ArtikelRow)
            End If
        End If

        ' Reached when every applicable stage failed, so the not-found sound plays exactly once
        ' per call.
        PlaySound(My.Settings.PlaySoundEANNichtGefunden, My.Settings.SoundEANNichtGefunden)
        Return (False, Nothing)
    End Function


    ''' <summary>
    ''' Follows the same 13/12/8 cascade and sounds as ReturnItemByEAN. It always searches the
    ''' Inventur table of the DtsMat, whichever constructor was used.
    ''' </summary>
    Public Function ReturnInventoryItemByEAN() As (Success As Boolean, ArtikelRow As DtsMat.InventurRow)

        If _EANCode.IsEmpty Then
            PlaySound(My.Settings.PlaySoundEANNichtGefunden, My.Settings.SoundEANNichtGefunden)
            Return (False, Nothing)
        End If

        If _EANCode.Length > 12 Then
            Dim TrimmedEAN As String = TrimEANCode(13)
            Dim Result As (Success As Boolean, ArtikelRow As DtsMat.InventurRow)
            Result = SearchItemInInventoryRow(TrimmedEAN)
            If Result.Success = True Then
                PlaySound(My.Settings.PlaySoundEANGefunden, My.Settings.SoundEANGefunden)
                Return (Result.Success, Result.ArtikelRow)
            End If
        End If

        If _EANCode.Length > 11 Then
            Dim TrimmedEAN As String = TrimEANCode(12)
            Dim Result As (Success As Boolean, ArtikelRow As DtsMat.InventurRow)
            Result = SearchItemInInventoryRow(TrimmedEAN)
            If Result.Success = True Then
                PlaySound(My.Settings.PlaySoundEANGefunden, My.Settings.SoundEANGefunden)
                Return (Result.Success, Result.ArtikelRow)
            End If
        End If

        If _EANCode.Length > 7 Then
            Dim TrimmedEAN As String = TrimEANCode(8)
            Dim Result As (Success As Boolean, ArtikelRow As DtsMat.InventurRow)
            Result = SearchItemInInventoryRow(TrimmedEAN)
            If Result.Success = True Then
                PlaySound(My.Settings.PlaySoundEANGefunden, My.Settings.SoundEANGefunden)
                Return (Result.Success, Result.ArtikelRow)
            End If
        End If

        PlaySound(My.Settings.PlaySoundEANNichtGefunden, My.Settings.SoundEANNichtGefunden)
        Return (False, Nothing)

    End Function


    ''' <summary>
    ''' Returns the first Digits characters, or the whole code when it is not longer. For example,
    ''' Digits 8 on "1234567890" gives "12345678", and Digits 12 on a 12-character code gives it
    ''' unchanged.
    ''' </summary>
    Private Function TrimEANCode(Digits As Integer) As String
        If _EANCode.Length > Digits Then
            Return _EANCode.Substring(0, Digits)
        Else
            Return _EANCode
        End If
    End Function

    ''' <summary>
    ''' Finds the first Artikel row whose EAN equals the given string exactly. With the filter on,
    ''' the row's LieferantID must also be the ID of one of the supplier rows passed to the
    ''' constructor.
    ''' </summary>
    Private Function SearchItemInDataRow(EANCode As String) As (Success As Boolean, ArtikelRow As DtsMat.ArtikelRow)

        If _Dts.Artikel.Count < 1 Then
            Return (False, Nothing)
        End If
        Dim FoundRow As DtsMat.ArtikelRow
        If _FilterByCompanies Then
            FoundRow =
                _Dts.Artikel.FirstOrDefault(Function(z) _ListofCompaniesToOrder.Select(Function(x) x.ID).Contains(z.LieferantID) AndAlso
                                      z.EAN = EANCode)
        Else
            FoundRow = _Dts.Artikel.FirstOrDefault(Function(z) z.EAN = EANCode)
        End If

        ' FirstOrDefault gives Nothing when no row satisfies the condition, which is mapped to a
        ' failed result.
        If FoundRow Is Nothing Then Return (False, Nothing)

        Return (True, FoundRow)
    End Function

    Private Function SearchItemInInventoryRow(EANCode As String) As (Success As Boolean, ArtikelRow As DtsMat.InventurRow)

        ' An empty Inventur table returns a failure without running the query.
        If _Dts.Inventur.Count < 1 Then
            Return (False, Nothing)
        End If
        Dim FoundRow As DtsMat.InventurRow
        If _FilterByCompanies Then
            FoundRow =
                _Dts.Inventur.FirstOrDefault(Function(z) _ListofCompaniesToOrder.Select(Function(x) x.ID).Contains(z.LieferantID) AndAlso
                                                         z.EAN = EANCode)
        Else
            FoundRow = _Dts.Inventur.FirstOrDefault(Function(z) z.EAN = EANCode)
        End If

        If FoundRow Is Nothing Then Return (False, Nothing)

        Return (True, FoundRow)
    End Function

    ''' <summary>
    ''' Gathers the BindingSource's items into an ArtikelRow list through the All extension. It then
    ''' applies the same EAN and supplier match as SearchItemInDataRow, so the result follows
    ''' whatever rows the binding source currently exposes.
    ''' </summary>
    Private Function SearchItemInBindingSource(EANCode As String) As (Success As Boolean, ArtikelRow As DtsMat.ArtikelRow)

        ' An empty binding source returns a failure before the list is built.
        If _BS.Count < 1 Then
            Return (False, Nothing)
        End If

        Dim Liste As List(Of DtsMat.ArtikelRow) = _BS.All(Of DtsMat.ArtikelRow)(Nothing).ToList

        Dim FoundRow As DtsMat.ArtikelRow
        If _FilterByCompanies Then
            FoundRow =
                Liste.FirstOrDefault(Function(z) _ListofCompaniesToOrder.Select(Function(x) x.ID).Contains(z.LieferantID) AndAlso
                                      z.EAN = EANCode)
        Else
            FoundRow = Liste.FirstOrDefault(Function(z) z.EAN = EANCode)
        End If

        If FoundRow Is Nothing Then Return (False, Nothing)

        Return (True, FoundRow)
    End Function
    ''' <summary>
    ''' Scans the items in order and compares each row by reference with Is, so only the very same
    ''' row object matches, not one with equal values. Every item must be a DataRowView for the
    ''' DirectCast to succeed. The result is -1 when the row is absent or bs is empty.
    ''' </summary>
    Public Function FindRowPosition(bs As BindingSource, rwSearch As DataRow) As Integer

        For i As Integer = 0 To bs.Count - 1
            Dim rv = DirectCast(bs.Item(i), DataRowView)
            If rv.Row Is rwSearch Then
                Return i
            End If
        Next
        Return -1
    End Function

End Class
