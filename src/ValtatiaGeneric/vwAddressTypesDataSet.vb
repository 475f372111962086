Imports System.Data

''' <summary>
''' The rows of the vwAddressTypes data provider: address types by name, shown ones or all.
''' </summary>
Public Class vwAddressTypesDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("vwAddressTypesDataSet")
        ' Adds the one table this data set carries.
        Tables.Add(New vwAddressTypesDataTable())
    End Sub

    Public ReadOnly Property vwAddressTypes() As vwAddressTypesDataTable
        Get
            ' Looks the table up by name. Keep it equal to the constructor's name, or this returns
            ' Nothing.
            Return CType(Tables("vwAddressTypes"), vwAddressTypesDataTable)
        End Get
    End Property

    Public Class vwAddressTypesDataTable
        Inherits TypedDataTable(Of vwAddressTypesRow)

        Public Sub New()
            MyBase.New("vwAddressTypes")
            AddColumn("AddressTypeID", GetType(Long))
            ' AddressTypeName is the column the provider matches with ILIKE, and AddressTypeShow
            ' is the one its Boolean filter goes to.
            AddColumn("AddressTypeName", GetType(String))
            AddColumn("AddressTypeShow", GetType(Boolean))
        End Sub
    End Class

    Public Class vwAddressTypesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
