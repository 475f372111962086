Imports System.Data

''' <summary>
''' The rows of the vwAddress data provider: the addresses of a company with their type, suburb,
''' postcode, state and country.
''' </summary>
Public Class vwAddressDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("vwAddressDataSet")
        ' One typed table, named like the view.
        Tables.Add(New vwAddressDataTable())
    End Sub

    Public ReadOnly Property vwAddress() As vwAddressDataTable
        Get
            ' Finds the table by name. The name must match the table constructor's, or this gives
            ' Nothing.
            Return CType(Tables("vwAddress"), vwAddressDataTable)
        End Get
    End Property

    Public Class vwAddressDataTable
        Inherits TypedDataTable(Of vwAddressRow)

        Public Sub New()
            MyBase.New("vwAddress")
            ' CompanyID, the provider's filter, is not among these nine columns.
            AddColumn("AddressID", GetType(Long))
            ' The address type appears twice: by name here and by ID in the last column,
            ' AddressTypeID.
            AddColumn("AddressTypeName", GetType(String))
            AddColumn("AddressLine1", GetType(String))
            AddColumn("AddressLine2", GetType(String))
            AddColumn("SuburbName", GetType(String))
            ' PostcodeNumber is a String despite its name, so leading zeros stay.
            AddColumn("PostcodeNumber", GetType(String))
            AddColumn("StateName", GetType(String))
            AddColumn("CountryName", GetType(String))
            AddColumn("AddressTypeID", GetType(Long))
        End Sub
    End Class

    Public Class vwAddressRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
