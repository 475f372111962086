Imports System.Data

''' <summary>The xLicenseServer records (License Server).</summary>
Public Class xLicenseServerDataSet
    Inherits DataSet

    ''' <summary>
    ''' Data set holding the single xLicenseServer table.
    ''' </summary>
    Public Sub New()
        MyBase.New("xLicenseServerDataSet")
        Tables.Add(New xLicenseServerDataTable())
    End Sub

    Public ReadOnly Property xLicenseServer() As xLicenseServerDataTable
        Get
            ' Returns Nothing if the lookup name and the table constructor's name differ.
            Return CType(Tables("xLicenseServer"), xLicenseServerDataTable)
        End Get
    End Property

    Public Class xLicenseServerDataTable
        Inherits TypedDataTable(Of xLicenseServerRow)

        Public Sub New()
            MyBase.New("xLicenseServer")
            ' There is no auto-numbered column. LicenseServerKey, a string given 250, serves as
            ' the key.
            AddColumn("LicenseServerKey", GetType(String), 250)
            AddColumn("LicenseServerValue", GetType(String), 250)
            ' LicenseServerDate is the only Date column.
            AddColumn("LicenseServerDate", GetType(Date))
            ' Key comes after all three AddColumn calls, so the column it names is already
            ' present.
            Key("LicenseServerKey")
        End Sub
    End Class

    Public Class xLicenseServerRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
