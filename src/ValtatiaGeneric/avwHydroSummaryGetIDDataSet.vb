Imports System.Data

''' <summary>
''' The rows of the avwHydroSummaryGetID data provider: the hydro summary record of a job for a
''' charge type.
''' </summary>
Public Class avwHydroSummaryGetIDDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwHydroSummaryGetIDDataSet")
        Tables.Add(New avwHydroSummaryGetIDDataTable())
    End Sub

    Public ReadOnly Property avwHydroSummaryGetID() As avwHydroSummaryGetIDDataTable
        Get
            Return CType(Tables("avwHydroSummaryGetID"), avwHydroSummaryGetIDDataTable)
        End Get
    End Property

    Public Class avwHydroSummaryGetIDDataTable
        Inherits TypedDataTable(Of avwHydroSummaryGetIDRow)

        Public Sub New()
            MyBase.New("avwHydroSummaryGetID")
            AddColumn("HydroSummaryID", GetType(Long))
            AddColumn("HydroSummaryCharge", GetType(Decimal))
        End Sub
    End Class

    Public Class avwHydroSummaryGetIDRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
