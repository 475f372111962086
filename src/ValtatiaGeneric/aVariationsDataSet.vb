Imports System.Data

''' <summary>The aVariations records (Variations).</summary>
Public Class aVariationsDataSet
    Inherits DataSet

    ''' <summary>
    ''' Adds the aVariations table, the only table this DataSet holds.
    ''' </summary>
    Public Sub New()
        MyBase.New("aVariationsDataSet")
        Tables.Add(New aVariationsDataTable())
    End Sub

    Public ReadOnly Property aVariations() As aVariationsDataTable
        Get
            ' Looks the table up by "aVariations", which must match the table constructor.
            Return CType(Tables("aVariations"), aVariationsDataTable)
        End Get
    End Property

    Public Class aVariationsDataTable
        Inherits TypedDataTable(Of aVariationsRow)

        Public Sub New()
            MyBase.New("aVariations")
            ' VariationNumber, ChargeTypeID and JobID are the three columns aVariationsDataAdapter
            ' filters on. VariationName is added last, so it comes after JobID in column order.
            AutoNumber("VariationID")
            AddColumn("VariationNumber", GetType(Integer))
            AddColumn("VariationDate", GetType(Date))
            AddColumn("VariationDescription", GetType(String), 250)
            AddColumn("VariationQuantity", GetType(Integer))
            AddColumn("ChargeTypeID", GetType(Long))
            AddColumn("JobID", GetType(Long))
            AddColumn("VariationName", GetType(String), 250)
        End Sub
    End Class

    Public Class aVariationsRow
        Inherits DataRow

        ''' <summary>
        ''' The Friend constructor limits row creation to the table's own DataRowBuilder path.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
