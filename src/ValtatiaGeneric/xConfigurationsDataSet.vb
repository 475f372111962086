Imports System.Data

''' <summary>The xConfigurations records (Configurations).</summary>
Public Class xConfigurationsDataSet
    Inherits DataSet

    ''' <summary>
    ''' Data set holding the single xConfigurations table.
    ''' </summary>
    Public Sub New()
        MyBase.New("xConfigurationsDataSet")
        Tables.Add(New xConfigurationsDataTable())
    End Sub

    Public ReadOnly Property xConfigurations() As xConfigurationsDataTable
        Get
            ' Cast of the table found under the name xConfigurations.
            Return CType(Tables("xConfigurations"), xConfigurationsDataTable)
        End Get
    End Property

    Public Class xConfigurationsDataTable
        Inherits TypedDataTable(Of xConfigurationsRow)

        Public Sub New()
            MyBase.New("xConfigurations")
            ' There is no auto-numbered column. ConfigurationKey, a string given 50, serves as the
            ' key instead.
            AddColumn("ConfigurationKey", GetType(String), 50)
            ' The value column takes 250, five times the key's 50.
            AddColumn("ConfigurationValue", GetType(String), 250)
            AddColumn("ConfigurationPC", GetType(String), 50)
            ' Key is called after the three AddColumn calls, once the column it names exists.
            Key("ConfigurationKey")
        End Sub
    End Class

    Public Class xConfigurationsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
