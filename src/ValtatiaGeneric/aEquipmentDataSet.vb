Imports System.Data

''' <summary>The aEquipment records (Equipment).</summary>
Public Class aEquipmentDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("aEquipmentDataSet")
        ' Adds the table that the aEquipment property looks up by name.
        Tables.Add(New aEquipmentDataTable())
    End Sub

    Public ReadOnly Property aEquipment() As aEquipmentDataTable
        Get
            ' Relies on "aEquipment" matching both the table's base-constructor argument and the
            ' name aEquipmentDataAdapter passes.
            Return CType(Tables("aEquipment"), aEquipmentDataTable)
        End Get
    End Property

    Public Class aEquipmentDataTable
        Inherits TypedDataTable(Of aEquipmentRow)

        Public Sub New()
            MyBase.New("aEquipment")
            ' The key is declared through AutoNumber. The remaining columns use AddColumn.
            AutoNumber("EquipmentID")
            ' The two String columns pass 250 as a third argument. The Boolean and Decimal columns
            ' pass none.
            AddColumn("EquipmentCode", GetType(String), 250)
            AddColumn("EquipmentDescription", GetType(String), 250)
            AddColumn("EquipmentIsActive", GetType(Boolean))
            ' A Decimal, like ChargeTypeRate in aChargeType.
            AddColumn("EquipmentRate", GetType(Decimal))
        End Sub
    End Class

    Public Class aEquipmentRow
        Inherits DataRow

        ''' <summary>
        ''' Friend constructor taking the DataRowBuilder supplied by the owning table.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
