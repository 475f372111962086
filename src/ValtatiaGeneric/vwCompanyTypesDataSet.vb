Imports System.Data

''' <summary>
''' The rows of the vwCompanyTypes data provider: company types by name, shown ones or all.
''' </summary>
Public Class vwCompanyTypesDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("vwCompanyTypesDataSet")
        ' Adds the only table; the property below finds it by name.
        Tables.Add(New vwCompanyTypesDataTable())
    End Sub

    Public ReadOnly Property vwCompanyTypes() As vwCompanyTypesDataTable
        Get
            ' This works only while the key equals the name given in the table constructor; an
            ' unknown name gives Nothing here.
            Return CType(Tables("vwCompanyTypes"), vwCompanyTypesDataTable)
        End Get
    End Property

    Public Class vwCompanyTypesDataTable
        Inherits TypedDataTable(Of vwCompanyTypesRow)

        Public Sub New()
            MyBase.New("vwCompanyTypes")
            ' CompanyTypeName holds the same text that vwCompaniesDataTable carries under that
            ' name, as a string.
            AddColumn("CompanyTypeID", GetType(Long))
            AddColumn("CompanyTypeName", GetType(String))
        End Sub
    End Class

    Public Class vwCompanyTypesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' Friend, so rows are built only from inside this assembly.
            MyBase.New(builder)
        End Sub
    End Class

End Class
