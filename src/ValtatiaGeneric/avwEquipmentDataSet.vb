Imports System.Data

''' <summary>
''' The rows of the avwEquipment data provider: equipment by code, description and whether it is
''' active.
''' </summary>
Public Class avwEquipmentDataSet
    Inherits DataSet

    ''' <summary>
    ''' Adds the one table at construction.
    ''' </summary>
    Public Sub New()
        MyBase.New("avwEquipmentDataSet")
        Tables.Add(New avwEquipmentDataTable())
    End Sub

    Public ReadOnly Property avwEquipment() As avwEquipmentDataTable
        Get
            ' Returns Nothing if no table under this name exists.
            Return CType(Tables("avwEquipment"), avwEquipmentDataTable)
        End Get
    End Property

    Public Class avwEquipmentDataTable
        Inherits TypedDataTable(Of avwEquipmentRow)

        ''' <summary>
        ''' EquipmentID is a plain Long, not an AutoNumber key. The code, description and active
        ''' columns are the three the provider filters on.
        ''' </summary>
        Public Sub New()
            MyBase.New("avwEquipment")
            AddColumn("EquipmentID", GetType(Long))
            AddColumn("EquipmentCode", GetType(String))
            AddColumn("EquipmentDescription", GetType(String))
            ' EquipmentRate is a Decimal, like the rate columns in avwChargeTypeDataTable.
            AddColumn("EquipmentRate", GetType(Decimal))
            AddColumn("EquipmentIsActive", GetType(Boolean))
        End Sub
    End Class

    ''' <summary>
    ''' The row class declares no accessors, so values are read by name, e.g. row("EquipmentRate").
    ''' </summary>
    Public Class avwEquipmentRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
