Imports System.Data

''' <summary>The rows of the vwStates data provider: states by name.</summary>
Public Class vwStatesDataSet
    Inherits DataSet

    Public Sub New()
        ' Adds the one table that the vwStates property reads back.
        MyBase.New("vwStatesDataSet")
        Tables.Add(New vwStatesDataTable())
    End Sub

    Public ReadOnly Property vwStates() As vwStatesDataTable
        Get
            ' The key must equal the name given in the table constructor, or the result is
            ' Nothing.
            Return CType(Tables("vwStates"), vwStatesDataTable)
        End Get
    End Property

    Public Class vwStatesDataTable
        Inherits TypedDataTable(Of vwStatesRow)

        Public Sub New()
            MyBase.New("vwStates")
            ' StateID is Long and StateName is the string the provider's filter matches.
            AddColumn("StateID", GetType(Long))
            AddColumn("StateName", GetType(String))
        End Sub
    End Class

    Public Class vwStatesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' Friend keeps row construction inside this assembly.
            MyBase.New(builder)
        End Sub
    End Class

End Class
