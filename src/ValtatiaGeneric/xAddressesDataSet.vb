Imports System.Data

''' <summary>The xAddresses records (Addresses).</summary>
Public Class xAddressesDataSet
    Inherits DataSet

    ''' <summary>
    ''' Data set holding the single xAddresses table.
    ''' </summary>
    Public Sub New()
        MyBase.New("xAddressesDataSet")
        Tables.Add(New xAddressesDataTable())
    End Sub

    Public ReadOnly Property xAddresses() As xAddressesDataTable
        Get
            ' Casts the table named xAddresses. It returns Nothing if this name and the table
            ' constructor's name drift apart.
            Return CType(Tables("xAddresses"), xAddressesDataTable)
        End Get
    End Property

    Public Class xAddressesDataTable
        Inherits TypedDataTable(Of xAddressesRow)

        Public Sub New()
            MyBase.New("xAddresses")
            ' AddressID is the auto-numbered column, so it is not in the AddColumn list.
            AutoNumber("AddressID")
            ' The two address lines are strings given 50 as a third argument. The six ID columns
            ' after them are Long and take none.
            AddColumn("AddressLine1", GetType(String), 50)
            AddColumn("AddressLine2", GetType(String), 50)
            ' Each Long column from here on is the column that one method group of
            ' xAddressesDataAdapter filters by.
            AddColumn("AddressTypeID", GetType(Long))
            AddColumn("SuburbID", GetType(Long))
            AddColumn("StateID", GetType(Long))
            AddColumn("PostcodeID", GetType(Long))
            AddColumn("CountryID", GetType(Long))
            AddColumn("CompanyID", GetType(Long))
        End Sub
    End Class

    Public Class xAddressesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
