Imports System.Data

''' <summary>The rows of the avwMaterials data provider: materials by description.</summary>
Public Class avwMaterialsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwMaterialsDataSet")
        ' Adds the single table reached through the avwMaterials property.
        Tables.Add(New avwMaterialsDataTable())
    End Sub

    Public ReadOnly Property avwMaterials() As avwMaterialsDataTable
        Get
            ' Returns Nothing if this key and the table's name differ.
            Return CType(Tables("avwMaterials"), avwMaterialsDataTable)
        End Get
    End Property

    Public Class avwMaterialsDataTable
        Inherits TypedDataTable(Of avwMaterialsRow)

        Public Sub New()
            MyBase.New("avwMaterials")
            ' Two columns: the Long ID and the description that the provider filters on.
            AddColumn("MaterialID", GetType(Long))
            AddColumn("MaterialDescription", GetType(String))
        End Sub
    End Class

    Public Class avwMaterialsRow
        Inherits DataRow

        ''' <summary>
        ''' Friend, so only the table's row creation supplies the builder.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
