Imports System.Data

''' <summary>
''' The rows of the vwcSuburbs data provider: the ID of the suburb with this name.
''' </summary>
Public Class vwcSuburbsDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("vwcSuburbsDataSet")
        Tables.Add(New vwcSuburbsDataTable())
    End Sub

    Public ReadOnly Property vwcSuburbs() As vwcSuburbsDataTable
        Get
            Return CType(Tables("vwcSuburbs"), vwcSuburbsDataTable)
        End Get
    End Property

    Public Class vwcSuburbsDataTable
        Inherits TypedDataTable(Of vwcSuburbsRow)

        Public Sub New()
            MyBase.New("vwcSuburbs")
            AddColumn("SuburbID", GetType(Long))
        End Sub
    End Class

    Public Class vwcSuburbsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
