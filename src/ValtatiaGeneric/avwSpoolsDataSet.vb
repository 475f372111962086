Imports System.Data

''' <summary>
''' The rows of the avwSpools data provider: the spools of a job, by number and drawing.
''' </summary>
Public Class avwSpoolsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwSpoolsDataSet")
        ' The set is created holding its only table.
        Tables.Add(New avwSpoolsDataTable())
    End Sub

    Public ReadOnly Property avwSpools() As avwSpoolsDataTable
        Get
            ' Looks up the name set in the avwSpoolsDataTable constructor; the two strings must
            ' stay the same, or this returns Nothing.
            Return CType(Tables("avwSpools"), avwSpoolsDataTable)
        End Get
    End Property

    Public Class avwSpoolsDataTable
        Inherits TypedDataTable(Of avwSpoolsRow)

        Public Sub New()
            MyBase.New("avwSpools")
            ' The table has no JobID column, although the provider filters on it. SpoolDrawing
            ' comes before SpoolNumber here, the reverse of the provider's criteria.
            AddColumn("SpoolID", GetType(Long))
            AddColumn("SpoolDrawing", GetType(String))
            AddColumn("SpoolNumber", GetType(String))
            AddColumn("SpoolDate", GetType(DateTime))
            AddColumn("SpoolRevision", GetType(String))
            ' SpoolStatusID holds only the status key; no status text is carried in the row.
            AddColumn("SpoolStatusID", GetType(Long))
        End Sub
    End Class

    Public Class avwSpoolsRow
        Inherits DataRow

        ''' <summary>
        ''' DataRow has no public constructor, so this only forwards the builder supplied by the
        ''' table.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
