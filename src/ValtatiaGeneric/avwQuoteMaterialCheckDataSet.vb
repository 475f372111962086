Imports System.Data

''' <summary>
''' The rows of the avwQuoteMaterialCheck data provider: the quote material of a job section for a
''' part, if there is one.
''' </summary>
Public Class avwQuoteMaterialCheckDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwQuoteMaterialCheckDataSet")
        Tables.Add(New avwQuoteMaterialCheckDataTable())
    End Sub

    Public ReadOnly Property avwQuoteMaterialCheck() As avwQuoteMaterialCheckDataTable
        Get
            Return CType(Tables("avwQuoteMaterialCheck"), avwQuoteMaterialCheckDataTable)
        End Get
    End Property

    Public Class avwQuoteMaterialCheckDataTable
        Inherits TypedDataTable(Of avwQuoteMaterialCheckRow)

        Public Sub New()
            MyBase.New("avwQuoteMaterialCheck")
            AddColumn("QuoteMaterialID", GetType(Long))
        End Sub
    End Class

    Public Class avwQuoteMaterialCheckRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
