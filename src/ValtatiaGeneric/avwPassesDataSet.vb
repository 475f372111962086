Imports System.Data

''' <summary>The rows of the avwPasses data provider: weld passes by description.</summary>
Public Class avwPassesDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwPassesDataSet")
        ' The set is created holding its only table, avwPasses.
        Tables.Add(New avwPassesDataTable())
    End Sub

    Public ReadOnly Property avwPasses() As avwPassesDataTable
        Get
            ' Finds the table by the name set in the avwPassesDataTable constructor. If that name
            ' is changed alone, this property returns Nothing.
            Return CType(Tables("avwPasses"), avwPassesDataTable)
        End Get
    End Property

    Public Class avwPassesDataTable
        Inherits TypedDataTable(Of avwPassesRow)

        Public Sub New()
            MyBase.New("avwPasses")
            AddColumn("PassID", GetType(Long))
            ' PassDescription is both a row value and the column the provider's ILIKE criterion is
            ' written against.
            AddColumn("PassDescription", GetType(String))
        End Sub
    End Class

    Public Class avwPassesRow
        Inherits DataRow

        ''' <summary>
        ''' Only forwards the builder that the table supplies; DataRow cannot be constructed any
        ''' other way.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
