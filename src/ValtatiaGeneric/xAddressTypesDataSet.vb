Imports System.Data

''' <summary>The xAddressTypes records (Address Types).</summary>
Public Class xAddressTypesDataSet
    Inherits DataSet

    ''' <summary>
    ''' Data set holding the single xAddressTypes table.
    ''' </summary>
    Public Sub New()
        MyBase.New("xAddressTypesDataSet")
        Tables.Add(New xAddressTypesDataTable())
    End Sub

    Public ReadOnly Property xAddressTypes() As xAddressTypesDataTable
        Get
            ' Finds the table by the name its constructor sets, xAddressTypes.
            Return CType(Tables("xAddressTypes"), xAddressTypesDataTable)
        End Get
    End Property

    Public Class xAddressTypesDataTable
        Inherits TypedDataTable(Of xAddressTypesRow)

        Public Sub New()
            MyBase.New("xAddressTypes")
            ' AddressTypeID is declared through AutoNumber, not AddColumn, and is not repeated in
            ' the AddColumn list.
            AutoNumber("AddressTypeID")
            ' Only the string column gets a third argument, 50. The Boolean column takes none.
            AddColumn("AddressTypeName", GetType(String), 50)
            AddColumn("AddressTypeShow", GetType(Boolean))
        End Sub
    End Class

    Public Class xAddressTypesRow
        Inherits DataRow

        ''' <summary>
        ''' Friend: only this assembly can build rows, from a DataRowBuilder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
