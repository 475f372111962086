Imports System.Data

''' <summary>The aHydroSummary records (Hydro Summary).</summary>
Public Class aHydroSummaryDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aHydroSummaryDataSet")
        ' Adds the table that the aHydroSummary property looks up.
        Tables.Add(New aHydroSummaryDataTable())
    End Sub

    Public ReadOnly Property aHydroSummary() As aHydroSummaryDataTable
        Get
            ' Relies on "aHydroSummary" matching the table's base-constructor argument.
            Return CType(Tables("aHydroSummary"), aHydroSummaryDataTable)
        End Get
    End Property

    Public Class aHydroSummaryDataTable
        Inherits TypedDataTable(Of aHydroSummaryRow)

        Public Sub New()
            MyBase.New("aHydroSummary")
            AutoNumber("HydroSummaryID")
            ' JobID and ChargeTypeID are the Long columns that the adapter filters on.
            AddColumn("JobID", GetType(Long))
            AddColumn("ChargeTypeID", GetType(Long))
            ' The charge and both totals are Decimal, while the quantity, quote unit and variance
            ' are Integer.
            AddColumn("HydroSummaryCharge", GetType(Decimal))
            AddColumn("HydroSummaryQuantity", GetType(Integer))
            AddColumn("HydroSummaryQuoteUnit", GetType(Integer))
            AddColumn("HydroSummaryVariance", GetType(Integer))
            ' A stored column. This definition sets no relation between it and the charge or
            ' quantity columns, so code writing a row fills it in.
            AddColumn("HydroSummaryTotal", GetType(Decimal))
            AddColumn("HydroSummaryVarianceTotal", GetType(Decimal))
        End Sub
    End Class

    Public Class aHydroSummaryRow
        Inherits DataRow

        ''' <summary>
        ''' Friend constructor taking the table's DataRowBuilder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
