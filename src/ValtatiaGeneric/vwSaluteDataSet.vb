Imports System.Data

''' <summary>The rows of the vwSalute data provider: salutations by name.</summary>
Public Class vwSaluteDataSet
    Inherits DataSet

    Public Sub New()
        ' Adds the single table that the property below returns.
        MyBase.New("vwSaluteDataSet")
        Tables.Add(New vwSaluteDataTable())
    End Sub

    Public ReadOnly Property vwSalute() As vwSaluteDataTable
        Get
            ' The key must match the table's constructor name; otherwise this returns Nothing.
            Return CType(Tables("vwSalute"), vwSaluteDataTable)
        End Get
    End Property

    Public Class vwSaluteDataTable
        Inherits TypedDataTable(Of vwSaluteRow)

        Public Sub New()
            MyBase.New("vwSalute")
            AddColumn("SalutationID", GetType(Long))
            ' SalutationName is the same column name that the contact tables carry for each
            ' contact's salutation.
            AddColumn("SalutationName", GetType(String))
        End Sub
    End Class

    Public Class vwSaluteRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' Friend, so code outside this assembly cannot build rows directly.
            MyBase.New(builder)
        End Sub
    End Class

End Class
