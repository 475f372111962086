Imports System.Data

''' <summary>The rows of the vwDefaults data provider: the default with this key.</summary>
Public Class vwDefaultsDataSet
    Inherits DataSet

    Public Sub New()
        ' Adds the single table that the property below returns.
        MyBase.New("vwDefaultsDataSet")
        Tables.Add(New vwDefaultsDataTable())
    End Sub

    Public ReadOnly Property vwDefaults() As vwDefaultsDataTable
        Get
            ' The key must equal the name the table gives its base; an unknown name returns
            ' Nothing here.
            Return CType(Tables("vwDefaults"), vwDefaultsDataTable)
        End Get
    End Property

    Public Class vwDefaultsDataTable
        Inherits TypedDataTable(Of vwDefaultsRow)

        Public Sub New()
            MyBase.New("vwDefaults")
            ' Both the key and the value are strings, so a caller converts DefaultValue to any
            ' other type itself. DefaultID is Long.
            AddColumn("DefaultID", GetType(Long))
            AddColumn("DefaultKey", GetType(String))
            AddColumn("DefaultValue", GetType(String))
        End Sub
    End Class

    Public Class vwDefaultsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' Friend keeps direct row creation within this assembly.
            MyBase.New(builder)
        End Sub
    End Class

End Class
