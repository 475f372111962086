Imports System.Data

''' <summary>
''' The rows of the vwLicenses data provider: the licence with this key and value.
''' </summary>
Public Class vwLicensesDataSet
    Inherits DataSet

    Public Sub New()
        ' Adds the single table; the data set holds nothing else.
        MyBase.New("vwLicensesDataSet")
        Tables.Add(New vwLicensesDataTable())
    End Sub

    Public ReadOnly Property vwLicenses() As vwLicensesDataTable
        Get
            ' The key must match the name the table passes to its base; otherwise this returns
            ' Nothing.
            Return CType(Tables("vwLicenses"), vwLicensesDataTable)
        End Get
    End Property

    Public Class vwLicensesDataTable
        Inherits TypedDataTable(Of vwLicensesRow)

        Public Sub New()
            MyBase.New("vwLicenses")
            ' There is no ID column, and both columns are strings. The same two columns serve as
            ' the provider's filters.
            AddColumn("LicenseKey", GetType(String))
            AddColumn("LicenseValue", GetType(String))
        End Sub
    End Class

    Public Class vwLicensesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' Friend keeps row construction inside this assembly.
            MyBase.New(builder)
        End Sub
    End Class

End Class
