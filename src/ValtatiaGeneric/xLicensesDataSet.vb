Imports System.Data

''' <summary>The xLicenses records (Licenses).</summary>
Public Class xLicensesDataSet
    Inherits DataSet

    ''' <summary>
    ''' Single-table data set.
    ''' </summary>
    Public Sub New()
        MyBase.New("xLicensesDataSet")
        Tables.Add(New xLicensesDataTable())
    End Sub

    Public ReadOnly Property xLicenses() As xLicensesDataTable
        Get
            ' Typed view of the table named xLicenses.
            Return CType(Tables("xLicenses"), xLicensesDataTable)
        End Get
    End Property

    Public Class xLicensesDataTable
        Inherits TypedDataTable(Of xLicensesRow)

        Public Sub New()
            MyBase.New("xLicenses")
            ' Same layout as xLicenseServer: a string key and a string value, both given 250, and
            ' a Date.
            AddColumn("LicenseKey", GetType(String), 250)
            AddColumn("LicenseValue", GetType(String), 250)
            AddColumn("LicenseDate", GetType(Date))
            ' LicenseKey is the key, set after the columns exist. This table calls no AutoNumber.
            Key("LicenseKey")
        End Sub
    End Class

    Public Class xLicensesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
