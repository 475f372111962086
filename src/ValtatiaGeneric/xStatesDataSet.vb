Imports System.Data

''' <summary>The xStates records (States).</summary>
Public Class xStatesDataSet
    Inherits DataSet

    Public Sub New()
        ' The DataSetName becomes xStatesDataSet, which ADO.NET uses as the root element when the
        ' set is written as XML.
        MyBase.New("xStatesDataSet")
        Tables.Add(New xStatesDataTable())
    End Sub

    Public ReadOnly Property xStates() As xStatesDataTable
        Get
            ' CType of a missing table gives Nothing, so a renamed table would show up later as a
            ' null reference rather than here.
            Return CType(Tables("xStates"), xStatesDataTable)
        End Get
    End Property

    Public Class xStatesDataTable
        Inherits TypedDataTable(Of xStatesRow)

        Public Sub New()
            MyBase.New("xStates")
            AutoNumber("StateID")
            AddColumn("StateName", GetType(String), 50)
        End Sub
    End Class

    Public Class xStatesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
