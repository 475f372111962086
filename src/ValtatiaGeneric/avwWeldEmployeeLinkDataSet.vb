Imports System.Data

''' <summary>
''' The rows of the avwWeldEmployeeLink data provider: the employees, processes and passes of a
''' weld.
''' </summary>
Public Class avwWeldEmployeeLinkDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwWeldEmployeeLinkDataSet")
        Tables.Add(New avwWeldEmployeeLinkDataTable())
    End Sub

    Public ReadOnly Property avwWeldEmployeeLink() As avwWeldEmployeeLinkDataTable
        Get
            ' Gives Nothing if the table's base name no longer matches this string.
            Return CType(Tables("avwWeldEmployeeLink"), avwWeldEmployeeLinkDataTable)
        End Get
    End Property

    Public Class avwWeldEmployeeLinkDataTable
        Inherits TypedDataTable(Of avwWeldEmployeeLinkRow)

        ''' <summary>
        ''' All five columns are Long. The employee, process and pass are held only as IDs, so
        ''' showing names or descriptions needs another lookup. WeldID, the provider's filter, comes
        ''' last.
        ''' </summary>
        Public Sub New()
            MyBase.New("avwWeldEmployeeLink")
            AddColumn("WeldEmployeeLinkID", GetType(Long))
            AddColumn("WeldEmployeeLinkEmployeeID", GetType(Long))
            AddColumn("WeldEmployeeLinkProcessID", GetType(Long))
            AddColumn("WeldEmployeeLinkPassID", GetType(Long))
            AddColumn("WeldID", GetType(Long))
        End Sub
    End Class

    Public Class avwWeldEmployeeLinkRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            ' Friend, so rows come only from the table's DataRowBuilder.
            MyBase.New(builder)
        End Sub
    End Class

End Class
