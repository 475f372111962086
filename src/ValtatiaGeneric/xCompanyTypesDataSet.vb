Imports System.Data

''' <summary>The xCompanyTypes records (Company Types).</summary>
Public Class xCompanyTypesDataSet
    Inherits DataSet

    ''' <summary>
    ''' Data set holding the single xCompanyTypes table.
    ''' </summary>
    Public Sub New()
        MyBase.New("xCompanyTypesDataSet")
        Tables.Add(New xCompanyTypesDataTable())
    End Sub

    Public ReadOnly Property xCompanyTypes() As xCompanyTypesDataTable
        Get
            ' Returns Nothing if the name here and the table constructor's name differ.
            Return CType(Tables("xCompanyTypes"), xCompanyTypesDataTable)
        End Get
    End Property

    Public Class xCompanyTypesDataTable
        Inherits TypedDataTable(Of xCompanyTypesRow)

        Public Sub New()
            MyBase.New("xCompanyTypes")
            ' CompanyTypeID is auto-numbered here. It appears as a Long column in xCompanies,
            ' where the adapter filters by it.
            AutoNumber("CompanyTypeID")
            ' The name string gets 50 as its third argument, like the other type tables.
            AddColumn("CompanyTypeName", GetType(String), 50)
            AddColumn("CompanyTypeShow", GetType(Boolean))
        End Sub
    End Class

    Public Class xCompanyTypesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' Friend constructor, so rows come from a DataRowBuilder inside this assembly.
            MyBase.New(builder)
        End Sub
    End Class

End Class
