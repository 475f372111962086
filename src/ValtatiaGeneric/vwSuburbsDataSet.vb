Imports System.Data

''' <summary>The rows of the vwSuburbs data provider: suburbs by name.</summary>
Public Class vwSuburbsDataSet
    Inherits DataSet

    Public Sub New()
        ' Adds the one table that the vwSuburbs property reads by name.
        MyBase.New("vwSuburbsDataSet")
        Tables.Add(New vwSuburbsDataTable())
    End Sub

    Public ReadOnly Property vwSuburbs() As vwSuburbsDataTable
        Get
            ' The key must equal the table's constructor name, or this returns Nothing.
            Return CType(Tables("vwSuburbs"), vwSuburbsDataTable)
        End Get
    End Property

    Public Class vwSuburbsDataTable
        Inherits TypedDataTable(Of vwSuburbsRow)

        Public Sub New()
            MyBase.New("vwSuburbs")
            ' SuburbID is Long and SuburbName is the string the provider's filter matches.
            AddColumn("SuburbID", GetType(Long))
            AddColumn("SuburbName", GetType(String))
        End Sub
    End Class

    Public Class vwSuburbsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' Friend keeps direct row creation within this assembly.
            MyBase.New(builder)
        End Sub
    End Class

End Class
