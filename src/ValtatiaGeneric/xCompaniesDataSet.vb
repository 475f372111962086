Imports System.Data

''' <summary>The xCompanies records (Companies).</summary>
Public Class xCompaniesDataSet
    Inherits DataSet

    ''' <summary>
    ''' Data set holding the single xCompanies table.
    ''' </summary>
    Public Sub New()
        MyBase.New("xCompaniesDataSet")
        Tables.Add(New xCompaniesDataTable())
    End Sub

    Public ReadOnly Property xCompanies() As xCompaniesDataTable
        Get
            ' Looked up by the name xCompanies, given in the table constructor.
            Return CType(Tables("xCompanies"), xCompaniesDataTable)
        End Get
    End Property

    Public Class xCompaniesDataTable
        Inherits TypedDataTable(Of xCompaniesRow)

        Public Sub New()
            MyBase.New("xCompanies")
            ' CompanyID is auto-numbered. xAddresses and xContacts carry it as a Long, and their
            ' adapters filter by it.
            AutoNumber("CompanyID")
            ' Every string column of this table gets 250 as its third argument, including code and
            ' ABN.
            AddColumn("CompanyCode", GetType(String), 250)
            AddColumn("CompanyName", GetType(String), 250)
            AddColumn("CompanyABN", GetType(String), 250)
            ' CompanyDate is the only Date column here, and CompanyIsActive is the only Boolean.
            AddColumn("CompanyDate", GetType(Date))
            AddColumn("CompanyIsActive", GetType(Boolean))
            AddColumn("CompanyNote", GetType(String), 250)
            ' CompanyTypeID is the column xCompaniesDataAdapter filters by.
            AddColumn("CompanyTypeID", GetType(Long))
            AddColumn("CompanyWebsite", GetType(String), 250)
            AddColumn("CompanyEmail", GetType(String), 250)
        End Sub
    End Class

    Public Class xCompaniesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
