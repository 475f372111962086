Imports System.Data

''' <summary>
''' The rows of the vwCompanies data provider: companies with their type, by code, name, type,
''' active and shown type.
''' </summary>
Public Class vwCompaniesDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("vwCompaniesDataSet")
        ' Adds the single table that the property below reads; the data set holds nothing else.
        Tables.Add(New vwCompaniesDataTable())
    End Sub

    Public ReadOnly Property vwCompanies() As vwCompaniesDataTable
        Get
            ' The name must equal the one the table constructor gives its base. For an unknown
            ' name the collection yields Nothing, and so does this property.
            Return CType(Tables("vwCompanies"), vwCompaniesDataTable)
        End Get
    End Property

    Public Class vwCompaniesDataTable
        Inherits TypedDataTable(Of vwCompaniesRow)

        Public Sub New()
            MyBase.New("vwCompanies")
            ' These are the columns as read from the view. The key is Long, CompanyDate is
            ' DateTime and CompanyIsActive is Boolean; the rest are strings. CompanyTypeName holds
            ' the same text that the provider's type filter matches with ILIKE.
            AddColumn("CompanyID", GetType(Long))
            AddColumn("CompanyCode", GetType(String))
            AddColumn("CompanyName", GetType(String))
            AddColumn("CompanyABN", GetType(String))
            AddColumn("CompanyDate", GetType(DateTime))
            AddColumn("CompanyIsActive", GetType(Boolean))
            AddColumn("CompanyNote", GetType(String))
            AddColumn("CompanyTypeName", GetType(String))
            AddColumn("CompanyWebsite", GetType(String))
            AddColumn("CompanyEmail", GetType(String))
        End Sub
    End Class

    Public Class vwCompaniesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' Friend, so only code in this assembly builds rows directly.
            MyBase.New(builder)
        End Sub
    End Class

End Class
