''' <summary>
''' Das typisierte DataSet der Datenexport-Datei MaT.xml und der Inventurdatei. Fehlt ein Element in
''' der Datei, gilt der Standardwert der Spalte ("", 0 oder False).
''' </summary>
Partial Public Class DtsMat
    Inherits DataSet

    ''' <summary>
    ''' Each table is created once together with the DataSet, and the constructor adds these same
    ''' instances to Tables, so the property and a lookup by table name reach the same object.
    ''' </summary>
    Public ReadOnly Property Artikel As New ArtikelDataTable
    Public ReadOnly Property Inventur As New InventurDataTable
    Public ReadOnly Property Lieferant As New LieferantDataTable
    Public ReadOnly Property Einstellung As New EinstellungDataTable
    Public ReadOnly Property Sonderpreis As New SonderpreisDataTable

    Public Sub New()
        DataSetName = "DtsMat"
        ' Table names come from each table's constructor, so name-based access on the DataSet
        ' resolves to these five tables.
        Tables.AddRange({Artikel, Inventur, Lieferant, Einstellung, Sonderpreis})
    End Sub

#Region "Tabellen"
    ''' <summary>Eine Tabelle mit festen Spalten; jede Spalte hat einen Standardwert.</summary>
    Public MustInherit Class Tabelle(Of TRow As DataRow)
        Inherits TypedTableBase(Of TRow)

        ''' <summary>
        ''' Each tuple gives a column name and its default value. The column's DataType is taken
        ''' from the default's runtime type: "" makes a String column, 0D a Decimal, 0 an Integer
        ''' and False a Boolean.
        ''' </summary>
        Protected Sub New(TableName As String, ParamArray Spalten() As (Name As String, Standardwert As Object))
            MyBase.New()
            Me.TableName = TableName
            For Each Spalte In Spalten
                ' DefaultValue fills a new row's column when it is not set, so the typed getters
                ' below can convert without meeting DBNull on fresh rows.
                Columns.Add(New DataColumn(Spalte.Name, Spalte.Standardwert.GetType) With {.DefaultValue = Spalte.Standardwert})
            Next
        End Sub

        ''' <summary>
        ''' Tells the table that its rows are of type TRow.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(TRow)
        End Function

        ''' <summary>
        ''' Creates TRow through its public constructor taking a DataRowBuilder; every row class
        ''' used as TRow below declares one, and the cast always holds.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            Return DirectCast(Activator.CreateInstance(GetType(TRow), builder), DataRow)
        End Function
    End Class

    Public Class ArtikelDataTable
        Inherits Tabelle(Of ArtikelRow)
        Public Sub New()
            ' Steuer and LieferantID are Integer columns, the prices Decimal, and auslauf the only
            ' Boolean.
            MyBase.New("Artikel", ("ArtNr", ""), ("EAN", ""), ("Name1", ""), ("Zusatz", ""), ("EXPLieferant", ""),
                       ("Einkaufspreis", 0D), ("Verkaufspreis", 0D), ("Steuer", 0), ("LieferantID", 0), ("auslauf", False))
        End Sub
    End Class

    Public Class InventurDataTable
        Inherits Tabelle(Of InventurRow)
        Public Sub New()
            ' Shares the first nine columns with Artikel and has Menge in place of auslauf,
            ' matching ArtikelDatenRow plus InventurRow.Menge.
            MyBase.New("Inventur", ("ArtNr", ""), ("EAN", ""), ("Name1", ""), ("Zusatz", ""), ("EXPLieferant", ""),
                       ("Einkaufspreis", 0D), ("Verkaufspreis", 0D), ("Steuer", 0), ("LieferantID", 0), ("Menge", 0))
        End Sub
        ''' <summary>
        ''' NewRow goes through NewRowFromBuilder, so the row is always an InventurRow and the cast
        ''' cannot fail.
        ''' </summary>
        Public Function NewInventurRow() As InventurRow
            Return DirectCast(NewRow(), InventurRow)
        End Function
    End Class

    Public Class LieferantDataTable
        Inherits Tabelle(Of LieferantRow)
        Public Sub New()
            ' ID matches the LieferantID column of the article tables.
            MyBase.New("Lieferant", ("ID", 0), ("Name", ""))
        End Sub
    End Class

    Public Class EinstellungDataTable
        Inherits Tabelle(Of EinstellungRow)
        Public Sub New()
            ' Two integer tax rates; the invoice shows them followed by a percent sign.
            MyBase.New("Einstellung", ("VolleSteuer", 0), ("ErmaessigteSteuer", 0))
        End Sub
    End Class

    Public Class SonderpreisDataTable
        Inherits Tabelle(Of SonderpreisRow)
        Public Sub New()
            ' The last column bears the same name as the table.
            MyBase.New("Sonderpreis", ("Kunde", ""), ("ArtNr", ""), ("Name1", ""), ("Sonderpreis", 0D))
        End Sub
    End Class
#End Region

#Region "Zeilen"
    ''' <summary>Die Spalten, die Artikel und Inventur gemeinsam haben.</summary>
    Public MustInherit Class ArtikelDatenRow
        Inherits DataRow
        ''' <summary>
        ''' Protected, reached only through the constructors of ArtikelRow and InventurRow.
        ''' </summary>
        Protected Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public Property ArtNr As String
            Get
                ' A DBNull value makes CStr throw; the other getters likewise assume the column
                ' holds a value.
                Return CStr(Me("ArtNr"))
            End Get
            Set(value As String)
                Me("ArtNr") = value
            End Set
        End Property
        Public Property EAN As String
            Get
                Return CStr(Me("EAN"))
            End Get
            Set(value As String)
                Me("EAN") = value
            End Set
        End Property
        Public Property Name1 As String
            Get
                Return CStr(Me("Name1"))
            End Get
            Set(value As String)
                Me("Name1") = value
            End Set
        End Property
        Public Property Zusatz As String
            Get
                Return CStr(Me("Zusatz"))
            End Get
            Set(value As String)
                Me("Zusatz") = value
            End Set
        End Property
        Public Property EXPLieferant As String
            Get
                Return CStr(Me("EXPLieferant"))
            End Get
            Set(value As String)
                Me("EXPLieferant") = value
            End Set
        End Property
        ''' <summary>
        ''' Decimal, so sums of prices carry no binary rounding.
        ''' </summary>
        Public Property Einkaufspreis As Decimal
            Get
                Return CDec(Me("Einkaufspreis"))
            End Get
            Set(value As Decimal)
                Me("Einkaufspreis") = value
            End Set
        End Property
        Public Property Verkaufspreis As Decimal
            Get
                Return CDec(Me("Verkaufspreis"))
            End Get
            Set(value As Decimal)
                Me("Verkaufspreis") = value
            End Set
        End Property
        ''' <summary>
        ''' Read as an Integer percentage, e.g. 19 for 19 %.
        ''' </summary>
        Public Property Steuer As Integer
            Get
                Return CInt(Me("Steuer"))
            End Get
            Set(value As Integer)
                Me("Steuer") = value
            End Set
        End Property
        ''' <summary>
        ''' Compared with LieferantRow.ID when the order view filters by supplier.
        ''' </summary>
        Public Property LieferantID As Integer
            Get
                Return CInt(Me("LieferantID"))
            End Get
            Set(value As Integer)
                Me("LieferantID") = value
            End Set
        End Property
    End Class

    Public Class ArtikelRow
        Inherits ArtikelDatenRow
        Public Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        ''' <summary>
        ''' Only Artikel has this column, so it lives here rather than in ArtikelDatenRow.
        ''' </summary>
        Public Property auslauf As Boolean
            Get
                Return CBool(Me("auslauf"))
            End Get
            Set(value As Boolean)
                Me("auslauf") = value
            End Set
        End Property
    End Class

    Public Class InventurRow
        Inherits ArtikelDatenRow
        Public Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        ''' <summary>
        ''' Raised by one on each scan in UCInventur.
        ''' </summary>
        Public Property Menge As Integer
            Get
                Return CInt(Me("Menge"))
            End Get
            Set(value As Integer)
                Me("Menge") = value
            End Set
        End Property
    End Class

    Public Class LieferantRow
        Inherits DataRow
        Public Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        ''' <summary>
        ''' Only ID is typed; the Name column is read through the indexer.
        ''' </summary>
        Public Property ID As Integer
            Get
                Return CInt(Me("ID"))
            End Get
            Set(value As Integer)
                Me("ID") = value
            End Set
        End Property
    End Class

    Public Class EinstellungRow
        Inherits DataRow
        Public Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public Property VolleSteuer As Integer
            Get
                Return CInt(Me("VolleSteuer"))
            End Get
            Set(value As Integer)
                Me("VolleSteuer") = value
            End Set
        End Property
        Public Property ErmaessigteSteuer As Integer
            Get
                Return CInt(Me("ErmaessigteSteuer"))
            End Get
            Set(value As Integer)
                Me("ErmaessigteSteuer") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Has no typed properties; its columns are read by name.
    ''' </summary>
    Public Class SonderpreisRow
        Inherits DataRow
        Public Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
#End Region
End Class
