Imports System.Data

''' <summary>The xSuburbs records (Suburbs).</summary>
Public Class xSuburbsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("xSuburbsDataSet")
        Tables.Add(New xSuburbsDataTable())
    End Sub

    Public ReadOnly Property xSuburbs() As xSuburbsDataTable
        Get
            ' Gives Nothing, with no exception, when no table named xSuburbs is in the set, for
            ' example after a Tables.Remove.
            Return CType(Tables("xSuburbs"), xSuburbsDataTable)
        End Get
    End Property

    Public Class xSuburbsDataTable
        Inherits TypedDataTable(Of xSuburbsRow)

        Public Sub New()
            MyBase.New("xSuburbs")
            AutoNumber("SuburbID")
            AddColumn("SuburbName", GetType(String), 50)
        End Sub
    End Class

    Public Class xSuburbsRow
        Inherits DataRow

        ''' <summary>
        ''' Called with the builder a DataTable supplies when it makes a row; code outside this
        ''' assembly cannot call it.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
