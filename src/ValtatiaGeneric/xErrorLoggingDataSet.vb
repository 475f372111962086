Imports System.Data

''' <summary>The xErrorLogging records (Error Logging).</summary>
Public Class xErrorLoggingDataSet
    Inherits DataSet

    ''' <summary>
    ''' One-table data set for xErrorLogging rows.
    ''' </summary>
    Public Sub New()
        MyBase.New("xErrorLoggingDataSet")
        Tables.Add(New xErrorLoggingDataTable())
    End Sub

    Public ReadOnly Property xErrorLogging() As xErrorLoggingDataTable
        Get
            ' Cast of the table looked up by the name xErrorLogging.
            Return CType(Tables("xErrorLogging"), xErrorLoggingDataTable)
        End Get
    End Property

    Public Class xErrorLoggingDataTable
        Inherits TypedDataTable(Of xErrorLoggingRow)

        Public Sub New()
            MyBase.New("xErrorLogging")
            ' LogId is the auto-numbered column, so it is not in the AddColumn list.
            AutoNumber("LogId")
            AddColumn("LogDescription", GetType(Integer))
            ' LogDate is a Date column, with no third argument.
            AddColumn("LogDate", GetType(Date))
            ' UserID, a Long, is the column xErrorLoggingDataAdapter filters by.
            AddColumn("UserID", GetType(Long))
        End Sub
    End Class

    Public Class xErrorLoggingRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
