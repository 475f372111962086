Imports System.Data

''' <summary>The rows of the vwStatus data provider: statuses by name.</summary>
Public Class vwStatusDataSet
    Inherits DataSet

    Public Sub New()
        ' Adds the single table that the property below returns.
        MyBase.New("vwStatusDataSet")
        Tables.Add(New vwStatusDataTable())
    End Sub

    Public ReadOnly Property vwStatus() As vwStatusDataTable
        Get
            ' The key must match the table's constructor name; an unknown name makes this return
            ' Nothing.
            Return CType(Tables("vwStatus"), vwStatusDataTable)
        End Get
    End Property

    Public Class vwStatusDataTable
        Inherits TypedDataTable(Of vwStatusRow)

        Public Sub New()
            MyBase.New("vwStatus")
            ' StatusID is Long and StatusName is the string the provider's filter matches.
            AddColumn("StatusID", GetType(Long))
            AddColumn("StatusName", GetType(String))
        End Sub
    End Class

    Public Class vwStatusRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' Friend, so only this assembly builds rows directly.
            MyBase.New(builder)
        End Sub
    End Class

End Class
