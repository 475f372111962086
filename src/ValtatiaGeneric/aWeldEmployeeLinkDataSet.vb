Imports System.Data

''' <summary>The aWeldEmployeeLink records (Weld Employee Link).</summary>
Public Class aWeldEmployeeLinkDataSet
    Inherits DataSet

    ''' <summary>
    ''' Adds aWeldEmployeeLink as the DataSet's single table.
    ''' </summary>
    Public Sub New()
        MyBase.New("aWeldEmployeeLinkDataSet")
        Tables.Add(New aWeldEmployeeLinkDataTable())
    End Sub

    Public ReadOnly Property aWeldEmployeeLink() As aWeldEmployeeLinkDataTable
        Get
            ' Finds the table by "aWeldEmployeeLink"; keep this string equal to the table
            ' constructor's name.
            Return CType(Tables("aWeldEmployeeLink"), aWeldEmployeeLinkDataTable)
        End Get
    End Property

    Public Class aWeldEmployeeLinkDataTable
        Inherits TypedDataTable(Of aWeldEmployeeLinkRow)

        Public Sub New()
            MyBase.New("aWeldEmployeeLink")
            ' Each row links one WeldID to one employee, process and pass ID, all Long. Several
            ' employees on one weld are stored as several rows, and the adapter can only select
            ' them by WeldID.
            AutoNumber("WeldEmployeeLinkID")
            AddColumn("WeldID", GetType(Long))
            AddColumn("WeldEmployeeLinkEmployeeID", GetType(Long))
            AddColumn("WeldEmployeeLinkProcessID", GetType(Long))
            AddColumn("WeldEmployeeLinkPassID", GetType(Long))
        End Sub
    End Class

    Public Class aWeldEmployeeLinkRow
        Inherits DataRow

        ''' <summary>
        ''' Rows are made by the table through DataRowBuilder, not with New from outside this
        ''' assembly.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
