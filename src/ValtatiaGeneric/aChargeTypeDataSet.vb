Imports System.Data

''' <summary>The aChargeType records (Charge Type).</summary>
Public Class aChargeTypeDataSet
    Inherits DataSet

    ''' <summary>
    ''' Names the DataSet "aChargeTypeDataSet" and then adds its single table.
    ''' </summary>
    Public Sub New()
        MyBase.New("aChargeTypeDataSet")
        ' The aChargeType property finds this table by name, so it must be added before that
        ' property is read.
        Tables.Add(New aChargeTypeDataTable())
    End Sub

    Public ReadOnly Property aChargeType() As aChargeTypeDataTable
        Get
            ' Looks up the literal "aChargeType", the same name the table's constructor passes to
            ' its base; the lookup only works while those two literals match.
            Return CType(Tables("aChargeType"), aChargeTypeDataTable)
        End Get
    End Property

    Public Class aChargeTypeDataTable
        Inherits TypedDataTable(Of aChargeTypeRow)

        Public Sub New()
            MyBase.New("aChargeType")
            ' ChargeTypeID is the column that aHydroHours and aHydroSummary carry as a Long and
            ' filter on.
            AutoNumber("ChargeTypeID")
            AddColumn("ChargeTypeDescription", GetType(String), 250)
            AddColumn("ChargeTypeRate", GetType(Decimal))
            AddColumn("ChargeTypeHyRate", GetType(Decimal))
            AddColumn("ChargeTypeGroup", GetType(String), 250)
            AddColumn("ChargeTypeOrder", GetType(Integer))
            AddColumn("ChargeTypeCategory", GetType(String), 250)
        End Sub
    End Class

    Public Class aChargeTypeRow
        Inherits DataRow

        ''' <summary>
        ''' A Friend constructor, so only code in this assembly can create rows; the DataRowBuilder
        ''' comes from the owning table.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
