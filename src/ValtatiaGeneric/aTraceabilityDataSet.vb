Imports System.Data

''' <summary>The aTraceability records (Traceability).</summary>
Public Class aTraceabilityDataSet
    Inherits DataSet

    ''' <summary>
    ''' Adds aTraceability, the only table in this DataSet.
    ''' </summary>
    Public Sub New()
        MyBase.New("aTraceabilityDataSet")
        Tables.Add(New aTraceabilityDataTable())
    End Sub

    Public ReadOnly Property aTraceability() As aTraceabilityDataTable
        Get
            ' Finds the table by the string "aTraceability", which must equal the name the table
            ' constructor passes to MyBase.New.
            Return CType(Tables("aTraceability"), aTraceabilityDataTable)
        End Get
    End Property

    Public Class aTraceabilityDataTable
        Inherits TypedDataTable(Of aTraceabilityRow)

        Public Sub New()
            MyBase.New("aTraceability")
            ' Apart from the TraceabilityID auto-number, JobID as Long and TraceabilityWeldDate as
            ' Date, every column is a String limited to 250. This includes the heat, NDT and
            ' visual fields, so TraceabilityIsVisual holds text rather than the Boolean that
            ' aSpools uses for its check flags, and numeric-looking values are not checked by
            ' type.
            AutoNumber("TraceabilityID")
            AddColumn("JobID", GetType(Long))
            AddColumn("TraceabilityWeldNumber", GetType(String), 250)
            AddColumn("TraceabilityWeldDate", GetType(Date))
            AddColumn("TraceabilityHeatCert", GetType(String), 250)
            AddColumn("TraceabilityPart", GetType(String), 250)
            AddColumn("TraceabilityHeatNo", GetType(String), 250)
            AddColumn("TraceabilityPartUniqID", GetType(String), 250)
            AddColumn("TraceabilityHeatIndex", GetType(String), 250)
            AddColumn("TraceabilityIsVisual", GetType(String), 250)
            AddColumn("TraceabilityRT", GetType(String), 250)
            AddColumn("TraceabilityMP", GetType(String), 250)
            AddColumn("TraceabilityUT", GetType(String), 250)
            AddColumn("TraceabilityNDTReportNo", GetType(String), 250)
            AddColumn("TraceabilityNDTResult", GetType(String), 250)
            AddColumn("TraceabilityDrawing", GetType(String), 250)
            AddColumn("TraceabilitySpoolNumber", GetType(String), 250)
            ' Welder, pass, process and batch each have four numbered String columns, 1 through 4,
            ' so one row stores at most four entries of each. A fifth would need new columns here,
            ' and any code that reads the slots by name would have to follow.
            AddColumn("TraceabilityWelderID1", GetType(String), 250)
            AddColumn("TraceabilityWelderID2", GetType(String), 250)
            AddColumn("TraceabilityWelderID3", GetType(String), 250)
            AddColumn("TraceabilityWelderID4", GetType(String), 250)
            AddColumn("TraceabilityPass1", GetType(String), 250)
            AddColumn("TraceabilityPass2", GetType(String), 250)
            AddColumn("TraceabilityPass3", GetType(String), 250)
            AddColumn("TraceabilityPass4", GetType(String), 250)
            AddColumn("TraceabilityProcess1", GetType(String), 250)
            AddColumn("TraceabilityProcess2", GetType(String), 250)
            AddColumn("TraceabilityProcess3", GetType(String), 250)
            AddColumn("TraceabilityProcess4", GetType(String), 250)
            AddColumn("TraceabilityBatch1", GetType(String), 250)
            AddColumn("TraceabilityBatch2", GetType(String), 250)
            AddColumn("TraceabilityBatch3", GetType(String), 250)
            AddColumn("TraceabilityBatch4", GetType(String), 250)
            ' TraceabilityProcedure is added last, after the numbered groups. Columns appear in
            ' the order the AddColumn calls run.
            AddColumn("TraceabilityProcedure", GetType(String), 250)
        End Sub
    End Class

    Public Class aTraceabilityRow
        Inherits DataRow

        ''' <summary>
        ''' Rows can only be made through the table, using the DataRowBuilder that DataTable
        ''' supplies.
        ''' </summary>
        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
