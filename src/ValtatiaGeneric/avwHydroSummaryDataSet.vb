Imports System.Data

''' <summary>
''' The rows of the avwHydroSummary data provider: the hydro test summary of a job by charge type.
''' </summary>
Public Class avwHydroSummaryDataSet
    Inherits DataSet

    ''' <summary>
    ''' Adds the one table at construction.
    ''' </summary>
    Public Sub New()
        MyBase.New("avwHydroSummaryDataSet")
        Tables.Add(New avwHydroSummaryDataTable())
    End Sub

    Public ReadOnly Property avwHydroSummary() As avwHydroSummaryDataTable
        Get
            ' Returns Nothing if the table is not named "avwHydroSummary".
            Return CType(Tables("avwHydroSummary"), avwHydroSummaryDataTable)
        End Get
    End Property

    Public Class avwHydroSummaryDataTable
        Inherits TypedDataTable(Of avwHydroSummaryRow)

        ''' <summary>
        ''' Nine columns, keyed by a plain Long HydroSummaryID. The charge type appears as a
        ''' description and its HyRate, not as an id.
        ''' </summary>
        Public Sub New()
            MyBase.New("avwHydroSummary")
            AddColumn("HydroSummaryID", GetType(Long))
            AddColumn("ChargeTypeDescription", GetType(String))
            ' ChargeTypeHyRate has the same name and Decimal type as the column in
            ' avwChargeTypeDataTable.
            AddColumn("ChargeTypeHyRate", GetType(Decimal))
            AddColumn("HydroSummaryCharge", GetType(Decimal))
            AddColumn("HydroSummaryQuantity", GetType(Integer))
            ' Spelled QuoteUnit here, while aWorkSummaryDataTable uses WorkSummaryQuotedUnit. Each
            ' spelling must match its own view's column.
            AddColumn("HydroSummaryQuoteUnit", GetType(Integer))
            AddColumn("HydroSummaryVariance", GetType(Integer))
            AddColumn("HydroSummaryTotal", GetType(Decimal))
            AddColumn("HydroSummaryVarianceTotal", GetType(Decimal))
        End Sub
    End Class

    ''' <summary>
    ''' No typed accessors are declared, so values are reached by name, e.g.
    ''' row("HydroSummaryTotal").
    ''' </summary>
    Public Class avwHydroSummaryRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
