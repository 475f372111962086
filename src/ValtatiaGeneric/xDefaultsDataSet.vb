Imports System.Data

''' <summary>The xDefaults records (Defaults).</summary>
Public Class xDefaultsDataSet
    Inherits DataSet

    ''' <summary>
    ''' Data set holding the single xDefaults table.
    ''' </summary>
    Public Sub New()
        MyBase.New("xDefaultsDataSet")
        Tables.Add(New xDefaultsDataTable())
    End Sub

    Public ReadOnly Property xDefaults() As xDefaultsDataTable
        Get
            ' Cast of the table named xDefaults.
            Return CType(Tables("xDefaults"), xDefaultsDataTable)
        End Get
    End Property

    Public Class xDefaultsDataTable
        Inherits TypedDataTable(Of xDefaultsRow)

        Public Sub New()
            MyBase.New("xDefaults")
            ' DefaultID is auto-numbered, unlike xConfigurations, where a string column is the
            ' key.
            AutoNumber("DefaultID")
            AddColumn("DefaultKey", GetType(String), 50)
            ' DefaultValue is the only column given 255. All other string columns take 50 or 250.
            AddColumn("DefaultValue", GetType(String), 255)
        End Sub
    End Class

    Public Class xDefaultsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
