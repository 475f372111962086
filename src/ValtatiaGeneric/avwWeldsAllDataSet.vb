Imports System.Data

''' <summary>
''' The rows of the avwWeldsAll data provider: the welds of a spool with all their details.
''' </summary>
Public Class avwWeldsAllDataSet
    Inherits DataSet

    Public Sub New()
        MyBase.New("avwWeldsAllDataSet")
        ' Only this table is added. The property below finds it by name.
        Tables.Add(New avwWeldsAllDataTable())
    End Sub

    Public ReadOnly Property avwWeldsAll() As avwWeldsAllDataTable
        Get
            ' The property name, the table's own name and the provider's view name are all
            ' avwWeldsAll. If the table's name drifts from this one, the lookup yields Nothing.
            Return CType(Tables("avwWeldsAll"), avwWeldsAllDataTable)
        End Get
    End Property

    Public Class avwWeldsAllDataTable
        Inherits TypedDataTable(Of avwWeldsAllRow)

        Public Sub New()
            MyBase.New("avwWeldsAll")
            ' SpoolID, the provider's one filter column, sits third. The row carries 34 columns in
            ' all, in the order added here.
            AddColumn("WeldID", GetType(Long))
            AddColumn("WeldNumber", GetType(String))
            AddColumn("SpoolID", GetType(Long))
            AddColumn("WeldDate", GetType(DateTime))
            AddColumn("WeldNote", GetType(String))
            AddColumn("WeldStatus", GetType(Long))
            AddColumn("WeldHasHistory", GetType(Boolean))
            AddColumn("WeldIsActive", GetType(Boolean))
            AddColumn("WeldCompleteDate", GetType(DateTime))
            ' WeldIsInspected is a Boolean flag followed by its DateTime, WeldInspectedDate. They
            ' are separate columns, so each is read on its own.
            AddColumn("WeldIsInspected", GetType(Boolean))
            AddColumn("WeldInspectedDate", GetType(DateTime))
            AddColumn("WeldIsNDTRequired", GetType(Boolean))
            ' The NDT block holds an ID (Long), the report location and name as strings, and two
            ' Boolean result columns, Pass and DNC.
            AddColumn("WeldNDTID", GetType(Long))
            AddColumn("WeldNDTReportLocation", GetType(String))
            AddColumn("WeldNDTReportName", GetType(String))
            AddColumn("WeldNDTResultPass", GetType(Boolean))
            AddColumn("WeldNDTResultDNC", GetType(Boolean))
            AddColumn("WeldDrawing", GetType(String))
            AddColumn("WeldProcessID", GetType(Long))
            AddColumn("WeldProcedureID", GetType(Long))
            ' Heat number, heat certificate and batch number are strings for each of the two
            ' parts, in the same order for part 1 and part 2.
            AddColumn("WeldPart1HeatNumber", GetType(String))
            AddColumn("WeldPart1HeatCert", GetType(String))
            AddColumn("WeldPart1BatchNumber", GetType(String))
            AddColumn("WeldPart2HeatNumber", GetType(String))
            AddColumn("WeldPart2HeatCert", GetType(String))
            AddColumn("WeldPart2BatchNumber", GetType(String))
            ' Each part has a Long ID and an Integer index. The indexes and WeldOrder are Integer,
            ' while the IDs are Long.
            AddColumn("WeldPart1ID", GetType(Long))
            AddColumn("WeldPart1Index", GetType(Integer))
            AddColumn("WeldPart2ID", GetType(Long))
            AddColumn("WeldPart2Index", GetType(Integer))
            AddColumn("WeldOrder", GetType(Integer))
            AddColumn("WeldPart1Description", GetType(String))
            AddColumn("WeldPart2Description", GetType(String))
            AddColumn("WeldTypeID", GetType(Long))
        End Sub
    End Class

    Public Class avwWeldsAllRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

End Class
