' Stand-in for the HelpersSmallEd library (not served by any registry): only the members MaT calls.
Imports System.Runtime.CompilerServices

Public Module Erweiterungen
    <Extension>
    Public Function IsEmpty(Text As String) As Boolean
        Return String.IsNullOrEmpty(Text)
    End Function

    <Extension>
    Public Function IsNotEmpty(Text As String) As Boolean
        Return Not String.IsNullOrEmpty(Text)
    End Function

    ''' <summary>True when Value lies between Lower and Upper, both included.</summary>
    <Extension>
    Public Function IsBetween(Of T As IComparable)(Value As T, Lower As T, Upper As T) As Boolean
        Return Value.CompareTo(Lower) >= 0 AndAlso Value.CompareTo(Upper) <= 0
    End Function

    ''' <summary>The current item of the BindingSource as T; a DataRowView gives its row.</summary>
    <Extension>
    Public Function At(Of T As Class)(BS As BindingSource) As T
        Return Unwrap(Of T)(BS.Current)
    End Function

    ''' <summary>The items in the BindingSource's own filtered and sorted order; Nothing means all.</summary>
    <Extension>
    Public Function All(Of T As Class)(BS As BindingSource, Predicate As Func(Of T, Boolean)) As IEnumerable(Of T)
        Dim Items = BS.Cast(Of Object).Select(Function(x) Unwrap(Of T)(x))
        If Predicate Is Nothing Then Return Items
        Return Items.Where(Predicate)
    End Function

    Private Function Unwrap(Of T As Class)(Item As Object) As T
        Dim View = TryCast(Item, System.Data.DataRowView)
        If View IsNot Nothing Then Return TryCast(View.Row, T)
        Return TryCast(Item, T)
    End Function
End Module
