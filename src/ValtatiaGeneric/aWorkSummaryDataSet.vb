Imports System.Data

''' <summary>The aWorkSummary records (Work Summary).</summary>
Public Class aWorkSummaryDataSet
    Inherits DataSet

    ''' <summary>
    ''' Adds the one table at construction so the aWorkSummary property can return it.
    ''' </summary>
    Public Sub New()
        MyBase.New("aWorkSummaryDataSet")
        Tables.Add(New aWorkSummaryDataTable())
    End Sub

    Public ReadOnly Property aWorkSummary() As aWorkSummaryDataTable
        Get
            ' A missing or renamed table makes the lookup return Nothing rather than throw.
            Return CType(Tables("aWorkSummary"), aWorkSummaryDataTable)
        End Get
    End Property

    Public Class aWorkSummaryDataTable
        Inherits TypedDataTable(Of aWorkSummaryRow)

        Public Sub New()
            MyBase.New("aWorkSummary")
            ' WorkSummaryID is the AutoNumber key. JobID and ChargeTypeID are the columns
            ' aWorkSummaryDataAdapter filters on, as the same pair does in aWorkHoursDataTable.
            AutoNumber("WorkSummaryID")
            AddColumn("JobID", GetType(Long))
            AddColumn("ChargeTypeID", GetType(Long))
            ' This constructor only declares the summary values. Charge, Total and VarianceTotal
            ' are Decimal; Quantity, QuotedUnit and Variance are Integer. Nothing in this class
            ' computes one from another.
            AddColumn("WorkSummaryCharge", GetType(Decimal))
            AddColumn("WorkSummaryQuantity", GetType(Integer))
            AddColumn("WorkSummaryQuotedUnit", GetType(Integer))
            AddColumn("WorkSummaryVariance", GetType(Integer))
            AddColumn("WorkSummaryTotal", GetType(Decimal))
            AddColumn("WorkSummaryVarianceTotal", GetType(Decimal))
        End Sub
    End Class

    ''' <summary>
    ''' The row type has no members of its own, so values are read by name, e.g.
    ''' row("WorkSummaryTotal").
    ''' </summary>
    Public Class aWorkSummaryRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
