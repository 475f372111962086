Imports System.Data

''' <summary>
''' The rows of the avwTraceability data provider: the traceability records of a job.
''' </summary>
Public Class avwTraceabilityDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwTraceabilityDataSet")
        Tables.Add(New avwTraceabilityDataTable())
    End Sub

    Public ReadOnly Property avwTraceability() As avwTraceabilityDataTable
        Get
            ' The name must match the table's base name exactly, or this yields Nothing.
            Return CType(Tables("avwTraceability"), avwTraceabilityDataTable)
        End Get
    End Property

    Public Class avwTraceabilityDataTable
        Inherits TypedDataTable(Of avwTraceabilityRow)

        ''' <summary>
        ''' Twenty columns. TraceabilityID and JobID are Long, and TraceabilityWeldDate is the only
        ''' DateTime. The other seventeen are String, so callers get IsVisual, Pass1, RT, MP, UT and
        ''' the NDT result as text, not as Boolean or numbers, and must parse them if they need
        ''' those types.
        ''' </summary>
        Public Sub New()
            MyBase.New("avwTraceability")
            AddColumn("TraceabilityID", GetType(Long))
            AddColumn("TraceabilityWeldNumber", GetType(String))
            AddColumn("TraceabilityWelderID1", GetType(String))
            ' Typed DateTime, so a database null arrives as DBNull, not as a date; check before
            ' casting.
            AddColumn("TraceabilityWeldDate", GetType(DateTime))
            AddColumn("TraceabilityProcedure", GetType(String))
            AddColumn("TraceabilityBatch1", GetType(String))
            AddColumn("TraceabilityHeatCert", GetType(String))
            AddColumn("TraceabilityPart", GetType(String))
            AddColumn("TraceabilityHeatNo", GetType(String))
            AddColumn("TraceabilityPartUniqID", GetType(String))
            AddColumn("TraceabilityIsVisual", GetType(String))
            AddColumn("TraceabilityPass1", GetType(String))
            AddColumn("TraceabilityRT", GetType(String))
            AddColumn("TraceabilityMP", GetType(String))
            AddColumn("TraceabilityUT", GetType(String))
            AddColumn("TraceabilityNDTReportNo", GetType(String))
            AddColumn("TraceabilityNDTResult", GetType(String))
            AddColumn("TraceabilityDrawing", GetType(String))
            AddColumn("TraceabilitySpoolNumber", GetType(String))
            ' The column the provider filters on. It is placed last, after all the weld and part
            ' details.
            AddColumn("JobID", GetType(Long))
        End Sub
    End Class

    Public Class avwTraceabilityRow
        Inherits DataRow

        ''' <summary>
        ''' Rows are built only through the table's DataRowBuilder, since this constructor is
        ''' Friend.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
