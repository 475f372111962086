Imports System.Data

''' <summary>
''' The rows of the avwChargeType data provider: charge types by description and category.
''' </summary>
Public Class avwChargeTypeDataSet
    Inherits DataSet

    ''' <summary>
    ''' Adds the one table; the avwChargeType property below depends on the name it is given.
    ''' </summary>
    Public Sub New()
        MyBase.New("avwChargeTypeDataSet")
        Tables.Add(New avwChargeTypeDataTable())
    End Sub

    Public ReadOnly Property avwChargeType() As avwChargeTypeDataTable
        Get
            ' Returns Nothing if no table named "avwChargeType" is present, because the lookup
            ' does not throw.
            Return CType(Tables("avwChargeType"), avwChargeTypeDataTable)
        End Get
    End Property

    Public Class avwChargeTypeDataTable
        Inherits TypedDataTable(Of avwChargeTypeRow)

        ''' <summary>
        ''' No AutoNumber key here, unlike the a-prefixed tables: ChargeTypeID is an ordinary Long
        ''' column. The string columns get no third argument to AddColumn, unlike the 250 given
        ''' there.
        ''' </summary>
        Public Sub New()
            MyBase.New("avwChargeType")
            AddColumn("ChargeTypeID", GetType(Long))
            AddColumn("ChargeTypeDescription", GetType(String))
            AddColumn("ChargeTypeRate", GetType(Decimal))
            ' ChargeTypeHyRate is a Decimal like ChargeTypeRate. avwHydroSummaryDataTable declares
            ' a column of the same name.
            AddColumn("ChargeTypeHyRate", GetType(Decimal))
            AddColumn("ChargeTypeCategory", GetType(String))
        End Sub
    End Class

    Public Class avwChargeTypeRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
