Imports System.Data

''' <summary>
''' The rows of the sCompanies data provider: the ID of the company with this code and name.
''' </summary>
Public Class sCompaniesDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("sCompaniesDataSet")
        Tables.Add(New sCompaniesDataTable())
    End Sub

    Public ReadOnly Property sCompanies() As sCompaniesDataTable
        Get
            Return CType(Tables("sCompanies"), sCompaniesDataTable)
        End Get
    End Property

    Public Class sCompaniesDataTable
        Inherits TypedDataTable(Of sCompaniesRow)

        Public Sub New()
            MyBase.New("sCompanies")
            AddColumn("CompanyID", GetType(Long))
        End Sub
    End Class

    Public Class sCompaniesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
