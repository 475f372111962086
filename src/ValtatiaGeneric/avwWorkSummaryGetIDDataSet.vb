Imports System.Data

''' <summary>
''' The rows of the avwWorkSummaryGetID data provider: the work summary record of a job for a charge
''' type.
''' </summary>
Public Class avwWorkSummaryGetIDDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwWorkSummaryGetIDDataSet")
        Tables.Add(New avwWorkSummaryGetIDDataTable())
    End Sub

    Public ReadOnly Property avwWorkSummaryGetID() As avwWorkSummaryGetIDDataTable
        Get
            Return CType(Tables("avwWorkSummaryGetID"), avwWorkSummaryGetIDDataTable)
        End Get
    End Property

    Public Class avwWorkSummaryGetIDDataTable
        Inherits TypedDataTable(Of avwWorkSummaryGetIDRow)

        Public Sub New()
            MyBase.New("avwWorkSummaryGetID")
            AddColumn("WorkSummaryID", GetType(Long))
            AddColumn("WorkSummaryCharge", GetType(Decimal))
        End Sub
    End Class

    Public Class avwWorkSummaryGetIDRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
